Namespace ValriLio
Partial Class GNewInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.TxtcIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcIGST.Location = New System.Drawing.Point(339, 191)
        Me.TxtcIGST.MaxValue = 999999999999999.0R
        Me.TxtcIGST.MinValue = 0R
        Me.TxtcIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtcIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtcIGST.Name = "TxtcIGST"
        Me.TxtcIGST.OpenHelpUp = False
        Me.TxtcIGST.PinCode = False
        Me.TxtcIGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtcIGST.TabIndex = 35
        Me.TxtcIGST.TableName = ""
        Me.TxtcIGST.Text = "0"
        Me.TxtcIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtcCGST
        '
        Me.TxtcCGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcCGST.AllowHelp = False
        Me.TxtcCGST.AllowsNegative = False
        Me.TxtcCGST.AllowsSpaces = True
        Me.TxtcCGST.AllowType = False
        Me.TxtcCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtcCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcCGST.CharCase = False
        Me.TxtcCGST.conStr = Nothing
        Me.TxtcCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtcCGST.Enabled = False
        Me.TxtcCGST.EnableHelpButton = False
        Me.TxtcCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtcCGST.HasParentCntrl = True
        Me.TxtcCGST.HelpFieldName = ""
        Me.TxtcCGST.HelpImage = Nothing
        Me.TxtcCGST.HelpKeyField = ""
        Me.TxtcCGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcCGST.Location = New System.Drawing.Point(494, 191)
        Me.TxtcCGST.MaxValue = 999999999999999.0R
        Me.TxtcCGST.MinValue = 0R
        Me.TxtcCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtcCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtcCGST.Name = "TxtcCGST"
        Me.TxtcCGST.OpenHelpUp = False
        Me.TxtcCGST.PinCode = False
        Me.TxtcCGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtcCGST.TabIndex = 37
        Me.TxtcCGST.TableName = ""
        Me.TxtcCGST.Text = "0"
        Me.TxtcCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtcSGST
        '
        Me.TxtcSGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcSGST.AllowHelp = False
        Me.TxtcSGST.AllowsNegative = False
        Me.TxtcSGST.AllowsSpaces = True
        Me.TxtcSGST.AllowType = False
        Me.TxtcSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtcSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcSGST.CharCase = False
        Me.TxtcSGST.conStr = Nothing
        Me.TxtcSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtcSGST.Enabled = False
        Me.TxtcSGST.EnableHelpButton = False
        Me.TxtcSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtcSGST.HasParentCntrl = True
        Me.TxtcSGST.HelpFieldName = ""
        Me.TxtcSGST.HelpImage = Nothing
        Me.TxtcSGST.HelpKeyField = ""
        Me.TxtcSGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcSGST.Location = New System.Drawing.Point(417, 191)
        Me.TxtcSGST.MaxValue = 999999999999999.0R
        Me.TxtcSGST.MinValue = 0R
        Me.TxtcSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtcSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtcSGST.Name = "TxtcSGST"
        Me.TxtcSGST.OpenHelpUp = False
        Me.TxtcSGST.PinCode = False
        Me.TxtcSGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtcSGST.TabIndex = 36
        Me.TxtcSGST.TableName = ""
        Me.TxtcSGST.Text = "0"
        Me.TxtcSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAmtAftInvDisc
        '
        Me.TxtAmtAftInvDisc.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftInvDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftInvDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftInvDisc.AllowHelp = False
        Me.TxtAmtAftInvDisc.AllowsNegative = False
        Me.TxtAmtAftInvDisc.AllowsSpaces = True
        Me.TxtAmtAftInvDisc.AllowType = False
        Me.TxtAmtAftInvDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAmtAftInvDisc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftInvDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtAftInvDisc.CharCase = False
        Me.TxtAmtAftInvDisc.conStr = Nothing
        Me.TxtAmtAftInvDisc.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtAftInvDisc.Enabled = False
        Me.TxtAmtAftInvDisc.EnableHelpButton = False
        Me.TxtAmtAftInvDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtAftInvDisc.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftInvDisc.HasParentCntrl = True
        Me.TxtAmtAftInvDisc.HelpFieldName = ""
        Me.TxtAmtAftInvDisc.HelpImage = Nothing
        Me.TxtAmtAftInvDisc.HelpKeyField = ""
        Me.TxtAmtAftInvDisc.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftInvDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftInvDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftInvDisc.Location = New System.Drawing.Point(182, 146)
        Me.TxtAmtAftInvDisc.MaxValue = 999999999999999.0R
        Me.TxtAmtAftInvDisc.MinValue = 0R
        Me.TxtAmtAftInvDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtAmtAftInvDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtAmtAftInvDisc.Name = "TxtAmtAftInvDisc"
        Me.TxtAmtAftInvDisc.OpenHelpUp = False
        Me.TxtAmtAftInvDisc.PinCode = False
        Me.TxtAmtAftInvDisc.Size = New System.Drawing.Size(109, 21)
        Me.TxtAmtAftInvDisc.TabIndex = 31
        Me.TxtAmtAftInvDisc.TableName = ""
        Me.TxtAmtAftInvDisc.Text = "0"
        Me.TxtAmtAftInvDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(13, 149)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(116, 15)
        Me.Label45.TabIndex = 416
        Me.Label45.Text = "Value after Discount"
        '
        'TxtdIGST
        '
        Me.TxtdIGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtdIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtdIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtdIGST.AllowHelp = False
        Me.TxtdIGST.AllowsNegative = False
        Me.TxtdIGST.AllowsSpaces = True
        Me.TxtdIGST.AllowType = False
        Me.TxtdIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtdIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtdIGST.CharCase = False
        Me.TxtdIGST.conStr = Nothing
        Me.TxtdIGST.DecimalsPlaces = CType(2, Short)
        Me.TxtdIGST.Enabled = False
        Me.TxtdIGST.EnableHelpButton = False
        Me.TxtdIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtdIGST.ForeColor = System.Drawing.Color.Black
        Me.TxtdIGST.HasParentCntrl = True
        Me.TxtdIGST.HelpFieldName = ""
        Me.TxtdIGST.HelpImage = Nothing
        Me.TxtdIGST.HelpKeyField = ""
        Me.TxtdIGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtdIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtdIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtdIGST.Location = New System.Drawing.Point(339, 122)
        Me.TxtdIGST.MaxValue = 999999999999999.0R
        Me.TxtdIGST.MinValue = 0R
        Me.TxtdIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtdIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtdIGST.Name = "TxtdIGST"
        Me.TxtdIGST.OpenHelpUp = False
        Me.TxtdIGST.PinCode = False
        Me.TxtdIGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtdIGST.TabIndex = 28
        Me.TxtdIGST.TableName = ""
        Me.TxtdIGST.Text = "0"
        Me.TxtdIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtdCGST
        '
        Me.TxtdCGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtdCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtdCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtdCGST.AllowHelp = False
        Me.TxtdCGST.AllowsNegative = False
        Me.TxtdCGST.AllowsSpaces = True
        Me.TxtdCGST.AllowType = False
        Me.TxtdCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtdCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtdCGST.CharCase = False
        Me.TxtdCGST.conStr = Nothing
        Me.TxtdCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtdCGST.Enabled = False
        Me.TxtdCGST.EnableHelpButton = False
        Me.TxtdCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtdCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtdCGST.HasParentCntrl = True
        Me.TxtdCGST.HelpFieldName = ""
        Me.TxtdCGST.HelpImage = Nothing
        Me.TxtdCGST.HelpKeyField = ""
        Me.TxtdCGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtdCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtdCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtdCGST.Location = New System.Drawing.Point(494, 122)
        Me.TxtdCGST.MaxValue = 999999999999999.0R
        Me.TxtdCGST.MinValue = 0R
        Me.TxtdCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtdCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtdCGST.Name = "TxtdCGST"
        Me.TxtdCGST.OpenHelpUp = False
        Me.TxtdCGST.PinCode = False
        Me.TxtdCGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtdCGST.TabIndex = 30
        Me.TxtdCGST.TableName = ""
        Me.TxtdCGST.Text = "0"
        Me.TxtdCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtdSGST
        '
        Me.TxtdSGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtdSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtdSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtdSGST.AllowHelp = False
        Me.TxtdSGST.AllowsNegative = False
        Me.TxtdSGST.AllowsSpaces = True
        Me.TxtdSGST.AllowType = False
        Me.TxtdSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtdSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtdSGST.CharCase = False
        Me.TxtdSGST.conStr = Nothing
        Me.TxtdSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtdSGST.Enabled = False
        Me.TxtdSGST.EnableHelpButton = False
        Me.TxtdSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtdSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtdSGST.HasParentCntrl = True
        Me.TxtdSGST.HelpFieldName = ""
        Me.TxtdSGST.HelpImage = Nothing
        Me.TxtdSGST.HelpKeyField = ""
        Me.TxtdSGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtdSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtdSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtdSGST.Location = New System.Drawing.Point(417, 122)
        Me.TxtdSGST.MaxValue = 999999999999999.0R
        Me.TxtdSGST.MinValue = 0R
        Me.TxtdSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtdSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtdSGST.Name = "TxtdSGST"
        Me.TxtdSGST.OpenHelpUp = False
        Me.TxtdSGST.PinCode = False
        Me.TxtdSGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtdSGST.TabIndex = 29
        Me.TxtdSGST.TableName = ""
        Me.TxtdSGST.Text = "0"
        Me.TxtdSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAmtWithTax
        '
        Me.TxtAmtWithTax.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtWithTax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtWithTax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtWithTax.AllowHelp = False
        Me.TxtAmtWithTax.AllowsNegative = False
        Me.TxtAmtWithTax.AllowsSpaces = True
        Me.TxtAmtWithTax.AllowType = False
        Me.TxtAmtWithTax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAmtWithTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtWithTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtWithTax.CharCase = False
        Me.TxtAmtWithTax.conStr = Nothing
        Me.TxtAmtWithTax.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtWithTax.Enabled = False
        Me.TxtAmtWithTax.EnableHelpButton = False
        Me.TxtAmtWithTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtWithTax.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtWithTax.HasParentCntrl = True
        Me.TxtAmtWithTax.HelpFieldName = ""
        Me.TxtAmtWithTax.HelpImage = Nothing
        Me.TxtAmtWithTax.HelpKeyField = ""
        Me.TxtAmtWithTax.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtWithTax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtWithTax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtWithTax.Location = New System.Drawing.Point(182, 99)
        Me.TxtAmtWithTax.MaxValue = 999999999999999.0R
        Me.TxtAmtWithTax.MinValue = 0R
        Me.TxtAmtWithTax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtAmtWithTax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtAmtWithTax.Name = "TxtAmtWithTax"
        Me.TxtAmtWithTax.OpenHelpUp = False
        Me.TxtAmtWithTax.PinCode = False
        Me.TxtAmtWithTax.Size = New System.Drawing.Size(109, 21)
        Me.TxtAmtWithTax.TabIndex = 25
        Me.TxtAmtWithTax.TableName = ""
        Me.TxtAmtWithTax.Text = "0"
        Me.TxtAmtWithTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotTax
        '
        Me.TxtTotTax.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotTax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotTax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotTax.AllowHelp = False
        Me.TxtTotTax.AllowsNegative = False
        Me.TxtTotTax.AllowsSpaces = True
        Me.TxtTotTax.AllowType = False
        Me.TxtTotTax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtTotTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotTax.CharCase = False
        Me.TxtTotTax.conStr = Nothing
        Me.TxtTotTax.DecimalsPlaces = CType(2, Short)
        Me.TxtTotTax.Enabled = False
        Me.TxtTotTax.EnableHelpButton = False
        Me.TxtTotTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotTax.ForeColor = System.Drawing.Color.Black
        Me.TxtTotTax.HasParentCntrl = True
        Me.TxtTotTax.HelpFieldName = ""
        Me.TxtTotTax.HelpImage = Nothing
        Me.TxtTotTax.HelpKeyField = ""
        Me.TxtTotTax.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotTax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotTax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotTax.Location = New System.Drawing.Point(182, 75)
        Me.TxtTotTax.MaxValue = 999999999999999.0R
        Me.TxtTotTax.MinValue = 0R
        Me.TxtTotTax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtTotTax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtTotTax.Name = "TxtTotTax"
        Me.TxtTotTax.OpenHelpUp = False
        Me.TxtTotTax.PinCode = False
        Me.TxtTotTax.Size = New System.Drawing.Size(109, 21)
        Me.TxtTotTax.TabIndex = 20
        Me.TxtTotTax.TableName = ""
        Me.TxtTotTax.Text = "0"
        Me.TxtTotTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(13, 78)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 15)
        Me.Label18.TabIndex = 408
        Me.Label18.Text = "Total GST "
        '
        'TxtTaxonChrg
        '
        Me.TxtTaxonChrg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTaxonChrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTaxonChrg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTaxonChrg.AllowHelp = False
        Me.TxtTaxonChrg.AllowsNegative = False
        Me.TxtTaxonChrg.AllowsSpaces = True
        Me.TxtTaxonChrg.AllowType = False
        Me.TxtTaxonChrg.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtTaxonChrg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTaxonChrg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTaxonChrg.CharCase = False
        Me.TxtTaxonChrg.conStr = Nothing
        Me.TxtTaxonChrg.DecimalsPlaces = CType(2, Short)
        Me.TxtTaxonChrg.Enabled = False
        Me.TxtTaxonChrg.EnableHelpButton = False
        Me.TxtTaxonChrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTaxonChrg.ForeColor = System.Drawing.Color.Black
        Me.TxtTaxonChrg.HasParentCntrl = True
        Me.TxtTaxonChrg.HelpFieldName = ""
        Me.TxtTaxonChrg.HelpImage = Nothing
        Me.TxtTaxonChrg.HelpKeyField = ""
        Me.TxtTaxonChrg.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTaxonChrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTaxonChrg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTaxonChrg.Location = New System.Drawing.Point(182, 192)
        Me.TxtTaxonChrg.MaxValue = 999999999999999.0R
        Me.TxtTaxonChrg.MinValue = 0R
        Me.TxtTaxonChrg.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtTaxonChrg.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtTaxonChrg.Name = "TxtTaxonChrg"
        Me.TxtTaxonChrg.OpenHelpUp = False
        Me.TxtTaxonChrg.PinCode = False
        Me.TxtTaxonChrg.Size = New System.Drawing.Size(109, 21)
        Me.TxtTaxonChrg.TabIndex = 33
        Me.TxtTaxonChrg.TableName = ""
        Me.TxtTaxonChrg.Text = "0"
        Me.TxtTaxonChrg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(13, 195)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(153, 15)
        Me.Label32.TabIndex = 406
        Me.Label32.Text = "GST on additional charges"
        '
        'TxtAddChrg
        '
        Me.TxtAddChrg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAddChrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddChrg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddChrg.AllowHelp = False
        Me.TxtAddChrg.AllowsNegative = False
        Me.TxtAddChrg.AllowsSpaces = True
        Me.TxtAddChrg.AllowType = False
        Me.TxtAddChrg.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAddChrg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAddChrg.CharCase = False
        Me.TxtAddChrg.conStr = Nothing
        Me.TxtAddChrg.DecimalsPlaces = CType(2, Short)
        Me.TxtAddChrg.EnableHelpButton = False
        Me.TxtAddChrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddChrg.ForeColor = System.Drawing.Color.Black
        Me.TxtAddChrg.HasParentCntrl = True
        Me.TxtAddChrg.HelpFieldName = ""
        Me.TxtAddChrg.HelpImage = Nothing
        Me.TxtAddChrg.HelpKeyField = ""
        Me.TxtAddChrg.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAddChrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddChrg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddChrg.Location = New System.Drawing.Point(182, 169)
        Me.TxtAddChrg.MaxValue = 999999999999999.0R
        Me.TxtAddChrg.MinValue = 0R
        Me.TxtAddChrg.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtAddChrg.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtAddChrg.Name = "TxtAddChrg"
        Me.TxtAddChrg.OpenHelpUp = False
        Me.TxtAddChrg.PinCode = False
        Me.TxtAddChrg.Size = New System.Drawing.Size(109, 21)
        Me.TxtAddChrg.TabIndex = 32
        Me.TxtAddChrg.TableName = ""
        Me.TxtAddChrg.Text = "0"
        Me.TxtAddChrg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(13, 172)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(151, 15)
        Me.Label26.TabIndex = 404
        Me.Label26.Text = "Additional Charges (if any)"
        '
        'TxtDiscR
        '
        Me.TxtDiscR.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDiscR.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscR.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscR.AllowHelp = False
        Me.TxtDiscR.AllowsNegative = False
        Me.TxtDiscR.AllowsSpaces = True
        Me.TxtDiscR.AllowType = False
        Me.TxtDiscR.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtDiscR.BackColor = System.Drawing.Color.White
        Me.TxtDiscR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDiscR.CharCase = False
        Me.TxtDiscR.conStr = Nothing
        Me.TxtDiscR.DecimalsPlaces = CType(2, Short)
        Me.TxtDiscR.EnableHelpButton = False
        Me.TxtDiscR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscR.ForeColor = System.Drawing.Color.Black
        Me.TxtDiscR.HasParentCntrl = True
        Me.TxtDiscR.HelpFieldName = ""
        Me.TxtDiscR.HelpImage = Nothing
        Me.TxtDiscR.HelpKeyField = ""
        Me.TxtDiscR.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDiscR.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscR.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscR.Location = New System.Drawing.Point(137, 123)
        Me.TxtDiscR.MaxLength = 5
        Me.TxtDiscR.MaxValue = 999999999999999.0R
        Me.TxtDiscR.MinValue = 0R
        Me.TxtDiscR.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtDiscR.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtDiscR.Name = "TxtDiscR"
        Me.TxtDiscR.OpenHelpUp = False
        Me.TxtDiscR.PinCode = False
        Me.TxtDiscR.Size = New System.Drawing.Size(28, 21)
        Me.TxtDiscR.TabIndex = 26
        Me.TxtDiscR.TableName = ""
        Me.TxtDiscR.Text = "0"
        Me.TxtDiscR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(165, 126)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(18, 15)
        Me.Label101.TabIndex = 381
        Me.Label101.Text = "%"
        '
        'LblRNDOFF
        '
        Me.LblRNDOFF.AutoSize = True
        Me.LblRNDOFF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRNDOFF.Location = New System.Drawing.Point(13, 220)
        Me.LblRNDOFF.Name = "LblRNDOFF"
        Me.LblRNDOFF.Size = New System.Drawing.Size(74, 15)
        Me.LblRNDOFF.TabIndex = 58
        Me.LblRNDOFF.Text = "Rounded off"
        '
        'TxtRNDOFF
        '
        Me.TxtRNDOFF.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRNDOFF.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.AllowHelp = False
        Me.TxtRNDOFF.AllowsNegative = True
        Me.TxtRNDOFF.AllowsSpaces = True
        Me.TxtRNDOFF.AllowType = False
        Me.TxtRNDOFF.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtRNDOFF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRNDOFF.CharCase = False
        Me.TxtRNDOFF.conStr = Nothing
        Me.TxtRNDOFF.DecimalsPlaces = CType(2, Short)
        Me.TxtRNDOFF.Enabled = False
        Me.TxtRNDOFF.EnableHelpButton = False
        Me.TxtRNDOFF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRNDOFF.ForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.HasParentCntrl = True
        Me.TxtRNDOFF.HelpFieldName = ""
        Me.TxtRNDOFF.HelpImage = Nothing
        Me.TxtRNDOFF.HelpKeyField = ""
        Me.TxtRNDOFF.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRNDOFF.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.Location = New System.Drawing.Point(260, 217)
        Me.TxtRNDOFF.MaxValue = 999999999999999.0R
        Me.TxtRNDOFF.MinValue = 0R
        Me.TxtRNDOFF.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtRNDOFF.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtRNDOFF.Name = "TxtRNDOFF"
        Me.TxtRNDOFF.OpenHelpUp = False
        Me.TxtRNDOFF.PinCode = False
        Me.TxtRNDOFF.Size = New System.Drawing.Size(31, 21)
        Me.TxtRNDOFF.TabIndex = 39
        Me.TxtRNDOFF.TableName = ""
        Me.TxtRNDOFF.Text = "0"
        Me.TxtRNDOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDISCV
        '
        Me.TxtDISCV.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCV.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCV.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.AllowHelp = False
        Me.TxtDISCV.AllowsNegative = False
        Me.TxtDISCV.AllowsSpaces = True
        Me.TxtDISCV.AllowType = False
        Me.TxtDISCV.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtDISCV.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCV.CharCase = False
        Me.TxtDISCV.conStr = Nothing
        Me.TxtDISCV.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCV.Enabled = False
        Me.TxtDISCV.EnableHelpButton = False
        Me.TxtDISCV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCV.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.HasParentCntrl = True
        Me.TxtDISCV.HelpFieldName = ""
        Me.TxtDISCV.HelpImage = Nothing
        Me.TxtDISCV.HelpKeyField = ""
        Me.TxtDISCV.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCV.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCV.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.Location = New System.Drawing.Point(182, 2)
        Me.TxtDISCV.MaxValue = 999999999999999.0R
        Me.TxtDISCV.MinValue = 0R
        Me.TxtDISCV.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtDISCV.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtDISCV.Name = "TxtDISCV"
        Me.TxtDISCV.OpenHelpUp = False
        Me.TxtDISCV.PinCode = False
        Me.TxtDISCV.Size = New System.Drawing.Size(109, 21)
        Me.TxtDISCV.TabIndex = 17
        Me.TxtDISCV.TableName = ""
        Me.TxtDISCV.Text = "0"
        Me.TxtDISCV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDISCA
        '
        Me.TxtDISCA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.AllowHelp = False
        Me.TxtDISCA.AllowsNegative = True
        Me.TxtDISCA.AllowsSpaces = True
        Me.TxtDISCA.AllowType = False
        Me.TxtDISCA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtDISCA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCA.CharCase = False
        Me.TxtDISCA.conStr = Nothing
        Me.TxtDISCA.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCA.Enabled = False
        Me.TxtDISCA.EnableHelpButton = False
        Me.TxtDISCA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCA.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.HasParentCntrl = True
        Me.TxtDISCA.HelpFieldName = ""
        Me.TxtDISCA.HelpImage = Nothing
        Me.TxtDISCA.HelpKeyField = ""
        Me.TxtDISCA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.Location = New System.Drawing.Point(182, 27)
        Me.TxtDISCA.MaxValue = 999999999999999.0R
        Me.TxtDISCA.MinValue = 0R
        Me.TxtDISCA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtDISCA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtDISCA.Name = "TxtDISCA"
        Me.TxtDISCA.OpenHelpUp = False
        Me.TxtDISCA.PinCode = False
        Me.TxtDISCA.Size = New System.Drawing.Size(109, 21)
        Me.TxtDISCA.TabIndex = 18
        Me.TxtDISCA.TableName = ""
        Me.TxtDISCA.Text = "0"
        Me.TxtDISCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAmtAftDisc
        '
        Me.TxtAmtAftDisc.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.AllowHelp = False
        Me.TxtAmtAftDisc.AllowsNegative = False
        Me.TxtAmtAftDisc.AllowsSpaces = True
        Me.TxtAmtAftDisc.AllowType = False
        Me.TxtAmtAftDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAmtAftDisc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtAftDisc.CharCase = False
        Me.TxtAmtAftDisc.conStr = Nothing
        Me.TxtAmtAftDisc.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtAftDisc.Enabled = False
        Me.TxtAmtAftDisc.EnableHelpButton = False
        Me.TxtAmtAftDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtAftDisc.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.HasParentCntrl = True
        Me.TxtAmtAftDisc.HelpFieldName = ""
        Me.TxtAmtAftDisc.HelpImage = Nothing
        Me.TxtAmtAftDisc.HelpKeyField = ""
        Me.TxtAmtAftDisc.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.Location = New System.Drawing.Point(182, 51)
        Me.TxtAmtAftDisc.MaxValue = 999999999999999.0R
        Me.TxtAmtAftDisc.MinValue = 0R
        Me.TxtAmtAftDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtAmtAftDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtAmtAftDisc.Name = "TxtAmtAftDisc"
        Me.TxtAmtAftDisc.OpenHelpUp = False
        Me.TxtAmtAftDisc.PinCode = False
        Me.TxtAmtAftDisc.Size = New System.Drawing.Size(109, 21)
        Me.TxtAmtAftDisc.TabIndex = 19
        Me.TxtAmtAftDisc.TableName = ""
        Me.TxtAmtAftDisc.Text = "0"
        Me.TxtAmtAftDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIGST
        '
        Me.TxtIGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.AllowHelp = False
        Me.TxtIGST.AllowsNegative = False
        Me.TxtIGST.AllowsSpaces = True
        Me.TxtIGST.AllowType = False
        Me.TxtIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGST.CharCase = False
        Me.TxtIGST.conStr = Nothing
        Me.TxtIGST.DecimalsPlaces = CType(2, Short)
        Me.TxtIGST.Enabled = False
        Me.TxtIGST.EnableHelpButton = False
        Me.TxtIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGST.ForeColor = System.Drawing.Color.Black
        Me.TxtIGST.HasParentCntrl = True
        Me.TxtIGST.HelpFieldName = ""
        Me.TxtIGST.HelpImage = Nothing
        Me.TxtIGST.HelpKeyField = ""
        Me.TxtIGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.Location = New System.Drawing.Point(339, 74)
        Me.TxtIGST.MaxValue = 999999999999999.0R
        Me.TxtIGST.MinValue = 0R
        Me.TxtIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtIGST.Name = "TxtIGST"
        Me.TxtIGST.OpenHelpUp = False
        Me.TxtIGST.PinCode = False
        Me.TxtIGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtIGST.TabIndex = 22
        Me.TxtIGST.TableName = ""
        Me.TxtIGST.Text = "0"
        Me.TxtIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAMOUNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.Enabled = False
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(182, 241)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(109, 21)
        Me.TxtAMOUNT.TabIndex = 40
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCGST
        '
        Me.TxtCGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.AllowHelp = False
        Me.TxtCGST.AllowsNegative = False
        Me.TxtCGST.AllowsSpaces = True
        Me.TxtCGST.AllowType = False
        Me.TxtCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGST.CharCase = False
        Me.TxtCGST.conStr = Nothing
        Me.TxtCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtCGST.Enabled = False
        Me.TxtCGST.EnableHelpButton = False
        Me.TxtCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtCGST.HasParentCntrl = True
        Me.TxtCGST.HelpFieldName = ""
        Me.TxtCGST.HelpImage = Nothing
        Me.TxtCGST.HelpKeyField = ""
        Me.TxtCGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.Location = New System.Drawing.Point(494, 74)
        Me.TxtCGST.MaxValue = 999999999999999.0R
        Me.TxtCGST.MinValue = 0R
        Me.TxtCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtCGST.Name = "TxtCGST"
        Me.TxtCGST.OpenHelpUp = False
        Me.TxtCGST.PinCode = False
        Me.TxtCGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtCGST.TabIndex = 24
        Me.TxtCGST.TableName = ""
        Me.TxtCGST.Text = "0"
        Me.TxtCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSGST
        '
        Me.TxtSGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.AllowHelp = False
        Me.TxtSGST.AllowsNegative = False
        Me.TxtSGST.AllowsSpaces = True
        Me.TxtSGST.AllowType = False
        Me.TxtSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGST.CharCase = False
        Me.TxtSGST.conStr = Nothing
        Me.TxtSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtSGST.Enabled = False
        Me.TxtSGST.EnableHelpButton = False
        Me.TxtSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtSGST.HasParentCntrl = True
        Me.TxtSGST.HelpFieldName = ""
        Me.TxtSGST.HelpImage = Nothing
        Me.TxtSGST.HelpKeyField = ""
        Me.TxtSGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.Location = New System.Drawing.Point(417, 74)
        Me.TxtSGST.MaxValue = 999999999999999.0R
        Me.TxtSGST.MinValue = 0R
        Me.TxtSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtSGST.Name = "TxtSGST"
        Me.TxtSGST.OpenHelpUp = False
        Me.TxtSGST.PinCode = False
        Me.TxtSGST.Size = New System.Drawing.Size(73, 22)
        Me.TxtSGST.TabIndex = 23
        Me.TxtSGST.TableName = ""
        Me.TxtSGST.Text = "0"
        Me.TxtSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGSTRate1
        '
        Me.LblGSTRate1.AutoSize = True
        Me.LblGSTRate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate1.ForeColor = System.Drawing.Color.Black
        Me.LblGSTRate1.Location = New System.Drawing.Point(297, 54)
        Me.LblGSTRate1.Name = "LblGSTRate1"
        Me.LblGSTRate1.Size = New System.Drawing.Size(45, 15)
        Me.LblGSTRate1.TabIndex = 356
        Me.LblGSTRate1.Text = "GST %"
        Me.LblGSTRate1.Visible = False
        '
        'TxtGSTRate1
        '
        Me.TxtGSTRate1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTRate1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate1.AllowHelp = False
        Me.TxtGSTRate1.AllowsNegative = False
        Me.TxtGSTRate1.AllowsSpaces = True
        Me.TxtGSTRate1.AllowType = False
        Me.TxtGSTRate1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGSTRate1.BackColor = System.Drawing.Color.White
        Me.TxtGSTRate1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGSTRate1.CharCase = False
        Me.TxtGSTRate1.conStr = Nothing
        Me.TxtGSTRate1.DecimalsPlaces = CType(2, Short)
        Me.TxtGSTRate1.EnableHelpButton = False
        Me.TxtGSTRate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSTRate1.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate1.HasParentCntrl = True
        Me.TxtGSTRate1.HelpFieldName = ""
        Me.TxtGSTRate1.HelpImage = Nothing
        Me.TxtGSTRate1.HelpKeyField = ""
        Me.TxtGSTRate1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTRate1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate1.Location = New System.Drawing.Point(300, 75)
        Me.TxtGSTRate1.MaxLength = 5
        Me.TxtGSTRate1.MaxValue = 999999999999999.0R
        Me.TxtGSTRate1.MinValue = 0R
        Me.TxtGSTRate1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
        Me.TxtGSTRate1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.eNone
        Me.TxtGSTRate1.Name = "TxtGSTRate1"
        Me.TxtGSTRate1.OpenHelpUp = False
        Me.TxtGSTRate1.PinCode = False
        Me.TxtGSTRate1.Size = New System.Drawing.Size(32, 21)
        Me.TxtGSTRate1.TabIndex = 21
        Me.TxtGSTRate1.TableName = ""
        Me.TxtGSTRate1.Text = "0"
        Me.TxtGSTRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(347, 54)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(56, 15)
        Me.Label76.TabIndex = 328
        Me.Label76.Text = "Net IGST"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(423, 54)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(61, 15)
        Me.Label77.TabIndex = 327
        Me.Label77.Text = "Net SGST"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(499, 54)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(62, 15)
        Me.Label78.TabIndex = 326
        Me.Label78.Text = "Net CGST"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(13, 54)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 15)
        Me.Label33.TabIndex = 249
        Me.Label33.Text = "GST Taxable Value"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(13, 244)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(107, 15)
        Me.LblAMOUNT.TabIndex = 10
        Me.LblAMOUNT.Text = "Total Invoice Value"
        '
        'LblDISCV
        '
        Me.LblDISCV.AutoSize = True
        Me.LblDISCV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCV.Location = New System.Drawing.Point(13, 5)
        Me.LblDISCV.Name = "LblDISCV"
        Me.LblDISCV.Size = New System.Drawing.Size(106, 15)
        Me.LblDISCV.TabIndex = 114
        Me.LblDISCV.Text = "Total Goods Value"
        '
        'LblDISCP
        '
        Me.LblDISCP.AutoSize = True
        Me.LblDISCP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCP.Location = New System.Drawing.Point(13, 30)
        Me.LblDISCP.Name = "LblDISCP"
        Me.LblDISCP.Size = New System.Drawing.Size(122, 15)
    End Sub

End Class
End Namespace
