Namespace ValriLio
Partial Class SoftSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(305, 86)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 305
        Me.Label25.Text = "Lines"
        '
        'TxtAdjLine
        '
        Me.TxtAdjLine.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdjLine.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdjLine.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdjLine.AllowHelp = False
        Me.TxtAdjLine.AllowsNegative = False
        Me.TxtAdjLine.AllowsSpaces = True
        Me.TxtAdjLine.AllowType = False
        Me.TxtAdjLine.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAdjLine.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAdjLine.CharCase = False
        Me.TxtAdjLine.conStr = Nothing
        Me.TxtAdjLine.DecimalsPlaces = CType(0, Short)
        Me.TxtAdjLine.EnableHelpButton = False
        Me.TxtAdjLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdjLine.ForeColor = System.Drawing.Color.Black
        Me.TxtAdjLine.HasParentCntrl = True
        Me.TxtAdjLine.HelpFieldName = ""
        Me.TxtAdjLine.HelpImage = Nothing
        Me.TxtAdjLine.HelpKeyField = ""
        Me.TxtAdjLine.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdjLine.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdjLine.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdjLine.Location = New System.Drawing.Point(254, 84)
        Me.TxtAdjLine.MaxLength = 11
        Me.TxtAdjLine.MaxValue = 999999999999999.0R
        Me.TxtAdjLine.MinValue = 0.0R
        Me.TxtAdjLine.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Num
        Me.TxtAdjLine.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtAdjLine.Name = "TxtAdjLine"
        Me.TxtAdjLine.OpenHelpUp = False
        Me.TxtAdjLine.PinCode = False
        Me.TxtAdjLine.Size = New System.Drawing.Size(39, 21)
        Me.TxtAdjLine.TabIndex = 4
        Me.TxtAdjLine.TableName = ""
        Me.TxtAdjLine.Text = "0"
        Me.TxtAdjLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblAdjLine
        '
        Me.LblAdjLine.AutoSize = True
        Me.LblAdjLine.BackColor = System.Drawing.Color.Transparent
        Me.LblAdjLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAdjLine.Location = New System.Drawing.Point(27, 86)
        Me.LblAdjLine.Name = "LblAdjLine"
        Me.LblAdjLine.Size = New System.Drawing.Size(175, 15)
        Me.LblAdjLine.TabIndex = 304
        Me.LblAdjLine.Text = "Adjust Length After Two Invoice"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(305, 58)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 15)
        Me.Label23.TabIndex = 302
        Me.Label23.Text = "Chars"
        '
        'TxtGapLine
        '
        Me.TxtGapLine.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGapLine.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGapLine.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGapLine.AllowHelp = False
        Me.TxtGapLine.AllowsNegative = False
        Me.TxtGapLine.AllowsSpaces = True
        Me.TxtGapLine.AllowType = False
        Me.TxtGapLine.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGapLine.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGapLine.CharCase = False
        Me.TxtGapLine.conStr = Nothing
        Me.TxtGapLine.DecimalsPlaces = CType(0, Short)
        Me.TxtGapLine.EnableHelpButton = False
        Me.TxtGapLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGapLine.ForeColor = System.Drawing.Color.Black
        Me.TxtGapLine.HasParentCntrl = True
        Me.TxtGapLine.HelpFieldName = ""
        Me.TxtGapLine.HelpImage = Nothing
        Me.TxtGapLine.HelpKeyField = ""
        Me.TxtGapLine.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGapLine.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGapLine.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGapLine.Location = New System.Drawing.Point(254, 56)
        Me.TxtGapLine.MaxLength = 11
        Me.TxtGapLine.MaxValue = 999999999999999.0R
        Me.TxtGapLine.MinValue = 0.0R
        Me.TxtGapLine.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Num
        Me.TxtGapLine.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtGapLine.Name = "TxtGapLine"
        Me.TxtGapLine.OpenHelpUp = False
        Me.TxtGapLine.PinCode = False
        Me.TxtGapLine.Size = New System.Drawing.Size(39, 21)
        Me.TxtGapLine.TabIndex = 3
        Me.TxtGapLine.TableName = ""
        Me.TxtGapLine.Text = "0"
        Me.TxtGapLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGapLine
        '
        Me.LblGapLine.AutoSize = True
        Me.LblGapLine.BackColor = System.Drawing.Color.Transparent
        Me.LblGapLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGapLine.Location = New System.Drawing.Point(27, 58)
        Me.LblGapLine.Name = "LblGapLine"
        Me.LblGapLine.Size = New System.Drawing.Size(203, 15)
        Me.LblGapLine.TabIndex = 301
        Me.LblGapLine.Text = "Width BetWeen Two Parallel Invoice"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(305, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 15)
        Me.Label21.TabIndex = 299
        Me.Label21.Text = "Lines"
        '
        'TxtTotLine
        '
        Me.TxtTotLine.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTotLine.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotLine.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotLine.AllowHelp = False
        Me.TxtTotLine.AllowsNegative = False
        Me.TxtTotLine.AllowsSpaces = True
        Me.TxtTotLine.AllowType = False
        Me.TxtTotLine.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtTotLine.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotLine.CharCase = False
        Me.TxtTotLine.conStr = Nothing
        Me.TxtTotLine.DecimalsPlaces = CType(0, Short)
        Me.TxtTotLine.EnableHelpButton = False
        Me.TxtTotLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotLine.ForeColor = System.Drawing.Color.Black
        Me.TxtTotLine.HasParentCntrl = True
        Me.TxtTotLine.HelpFieldName = ""
        Me.TxtTotLine.HelpImage = Nothing
        Me.TxtTotLine.HelpKeyField = ""
        Me.TxtTotLine.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTotLine.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotLine.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotLine.Location = New System.Drawing.Point(254, 29)
        Me.TxtTotLine.MaxLength = 11
        Me.TxtTotLine.MaxValue = 999999999999999.0R
        Me.TxtTotLine.MinValue = 0.0R
        Me.TxtTotLine.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Num
        Me.TxtTotLine.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtTotLine.Name = "TxtTotLine"
        Me.TxtTotLine.OpenHelpUp = False
        Me.TxtTotLine.PinCode = False
        Me.TxtTotLine.Size = New System.Drawing.Size(39, 21)
        Me.TxtTotLine.TabIndex = 2
        Me.TxtTotLine.TableName = ""
        Me.TxtTotLine.Text = "0"
        Me.TxtTotLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblTotLine
        '
        Me.LblTotLine.AutoSize = True
        Me.LblTotLine.BackColor = System.Drawing.Color.Transparent
        Me.LblTotLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotLine.Location = New System.Drawing.Point(27, 31)
        Me.LblTotLine.Name = "LblTotLine"
        Me.LblTotLine.Size = New System.Drawing.Size(170, 15)
        Me.LblTotLine.TabIndex = 298
        Me.LblTotLine.Text = "Length of User Format Invoice"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(305, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 15)
        Me.Label5.TabIndex = 296
        Me.Label5.Text = "Zeros"
        '
        'TxtBillPad
        '
        Me.TxtBillPad.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBillPad.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBillPad.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBillPad.AllowHelp = False
        Me.TxtBillPad.AllowsNegative = False
        Me.TxtBillPad.AllowsSpaces = True
        Me.TxtBillPad.AllowType = False
        Me.TxtBillPad.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtBillPad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBillPad.CharCase = False
        Me.TxtBillPad.conStr = Nothing
        Me.TxtBillPad.DecimalsPlaces = CType(0, Short)
        Me.TxtBillPad.EnableHelpButton = False
        Me.TxtBillPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBillPad.ForeColor = System.Drawing.Color.Black
        Me.TxtBillPad.HasParentCntrl = True
        Me.TxtBillPad.HelpFieldName = ""
        Me.TxtBillPad.HelpImage = Nothing
        Me.TxtBillPad.HelpKeyField = ""
        Me.TxtBillPad.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBillPad.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBillPad.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBillPad.Location = New System.Drawing.Point(254, 5)
        Me.TxtBillPad.MaxLength = 11
        Me.TxtBillPad.MaxValue = 999999999999999.0R
        Me.TxtBillPad.MinValue = 0.0R
        Me.TxtBillPad.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Num
        Me.TxtBillPad.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtBillPad.Name = "TxtBillPad"
        Me.TxtBillPad.OpenHelpUp = False
        Me.TxtBillPad.PinCode = False
        Me.TxtBillPad.Size = New System.Drawing.Size(39, 21)
        Me.TxtBillPad.TabIndex = 1
        Me.TxtBillPad.TableName = ""
        Me.TxtBillPad.Text = "0"
        Me.TxtBillPad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblBillPad
        '
        Me.LblBillPad.AutoSize = True
        Me.LblBillPad.BackColor = System.Drawing.Color.Transparent
        Me.LblBillPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBillPad.Location = New System.Drawing.Point(27, 7)
        Me.LblBillPad.Name = "LblBillPad"
        Me.LblBillPad.Size = New System.Drawing.Size(131, 15)
        Me.LblBillPad.TabIndex = 295
        Me.LblBillPad.Text = "Padding Invoice # With"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.SeaShell
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 337)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 15)
        Me.Label7.TabIndex = 292
        Me.Label7.Text = "7."
        '
        'Txttc7
        '
        Me.Txttc7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txttc7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc7.ActiveForeColor = System.Drawing.Color.Black
        Me.Txttc7.AllowHelp = False
        Me.Txttc7.AllowsNegative = False
        Me.Txttc7.AllowsSpaces = True
        Me.Txttc7.AllowType = False
        Me.Txttc7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.Txttc7.CharCase = True
        Me.Txttc7.conStr = Nothing
        Me.Txttc7.DecimalsPlaces = CType(0, Short)
        Me.Txttc7.EnableHelpButton = False
        Me.Txttc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttc7.ForeColor = System.Drawing.Color.Black
        Me.Txttc7.HasParentCntrl = True
        Me.Txttc7.HelpFieldName = ""
        Me.Txttc7.HelpImage = Nothing
        Me.Txttc7.HelpKeyField = ""
        Me.Txttc7.InActiveBackColor = System.Drawing.Color.White
        Me.Txttc7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc7.InActiveForeColor = System.Drawing.Color.Black
        Me.Txttc7.Location = New System.Drawing.Point(44, 334)
        Me.Txttc7.MaxValue = 999999999999999.0R
        Me.Txttc7.MinValue = 0.0R
        Me.Txttc7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Txttc7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txttc7.Name = "Txttc7"
        Me.Txttc7.OpenHelpUp = False
        Me.Txttc7.PinCode = False
        Me.Txttc7.Size = New System.Drawing.Size(637, 21)
        Me.Txttc7.TabIndex = 17
        Me.Txttc7.TableName = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.SeaShell
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 313)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 15)
        Me.Label11.TabIndex = 291
        Me.Label11.Text = "6."
        '
        'Txttc6
        '
        Me.Txttc6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txttc6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc6.ActiveForeColor = System.Drawing.Color.Black
        Me.Txttc6.AllowHelp = False
        Me.Txttc6.AllowsNegative = False
        Me.Txttc6.AllowsSpaces = True
        Me.Txttc6.AllowType = False
        Me.Txttc6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.Txttc6.CharCase = True
        Me.Txttc6.conStr = Nothing
        Me.Txttc6.DecimalsPlaces = CType(0, Short)
        Me.Txttc6.EnableHelpButton = False
        Me.Txttc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttc6.ForeColor = System.Drawing.Color.Black
        Me.Txttc6.HasParentCntrl = True
        Me.Txttc6.HelpFieldName = ""
        Me.Txttc6.HelpImage = Nothing
        Me.Txttc6.HelpKeyField = ""
        Me.Txttc6.InActiveBackColor = System.Drawing.Color.White
        Me.Txttc6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc6.InActiveForeColor = System.Drawing.Color.Black
        Me.Txttc6.Location = New System.Drawing.Point(44, 310)
        Me.Txttc6.MaxValue = 999999999999999.0R
        Me.Txttc6.MinValue = 0.0R
        Me.Txttc6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Txttc6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txttc6.Name = "Txttc6"
        Me.Txttc6.OpenHelpUp = False
        Me.Txttc6.PinCode = False
        Me.Txttc6.Size = New System.Drawing.Size(637, 21)
        Me.Txttc6.TabIndex = 16
        Me.Txttc6.TableName = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.SeaShell
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(21, 289)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 15)
        Me.Label13.TabIndex = 290
        Me.Label13.Text = "5."
        '
        'Txttc5
        '
        Me.Txttc5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txttc5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc5.ActiveForeColor = System.Drawing.Color.Black
        Me.Txttc5.AllowHelp = False
        Me.Txttc5.AllowsNegative = False
        Me.Txttc5.AllowsSpaces = True
        Me.Txttc5.AllowType = False
        Me.Txttc5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.Txttc5.CharCase = True
        Me.Txttc5.conStr = Nothing
        Me.Txttc5.DecimalsPlaces = CType(0, Short)
        Me.Txttc5.EnableHelpButton = False
        Me.Txttc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttc5.ForeColor = System.Drawing.Color.Black
        Me.Txttc5.HasParentCntrl = True
        Me.Txttc5.HelpFieldName = ""
        Me.Txttc5.HelpImage = Nothing
        Me.Txttc5.HelpKeyField = ""
        Me.Txttc5.InActiveBackColor = System.Drawing.Color.White
        Me.Txttc5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc5.InActiveForeColor = System.Drawing.Color.Black
        Me.Txttc5.Location = New System.Drawing.Point(44, 286)
        Me.Txttc5.MaxValue = 999999999999999.0R
        Me.Txttc5.MinValue = 0.0R
        Me.Txttc5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Txttc5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txttc5.Name = "Txttc5"
        Me.Txttc5.OpenHelpUp = False
        Me.Txttc5.PinCode = False
        Me.Txttc5.Size = New System.Drawing.Size(637, 21)
        Me.Txttc5.TabIndex = 15
        Me.Txttc5.TableName = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.SeaShell
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(21, 265)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 15)
        Me.Label14.TabIndex = 289
        Me.Label14.Text = "4."
        '
        'Txttc4
        '
        Me.Txttc4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txttc4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc4.ActiveForeColor = System.Drawing.Color.Black
        Me.Txttc4.AllowHelp = False
        Me.Txttc4.AllowsNegative = False
        Me.Txttc4.AllowsSpaces = True
        Me.Txttc4.AllowType = False
        Me.Txttc4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.Txttc4.CharCase = True
        Me.Txttc4.conStr = Nothing
        Me.Txttc4.DecimalsPlaces = CType(0, Short)
        Me.Txttc4.EnableHelpButton = False
        Me.Txttc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttc4.ForeColor = System.Drawing.Color.Black
        Me.Txttc4.HasParentCntrl = True
        Me.Txttc4.HelpFieldName = ""
        Me.Txttc4.HelpImage = Nothing
        Me.Txttc4.HelpKeyField = ""
        Me.Txttc4.InActiveBackColor = System.Drawing.Color.White
        Me.Txttc4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc4.InActiveForeColor = System.Drawing.Color.Black
        Me.Txttc4.Location = New System.Drawing.Point(44, 262)
        Me.Txttc4.MaxValue = 999999999999999.0R
        Me.Txttc4.MinValue = 0.0R
        Me.Txttc4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Txttc4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txttc4.Name = "Txttc4"
        Me.Txttc4.OpenHelpUp = False
        Me.Txttc4.PinCode = False
        Me.Txttc4.Size = New System.Drawing.Size(637, 21)
        Me.Txttc4.TabIndex = 14
        Me.Txttc4.TableName = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.SeaShell
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(21, 241)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 15)
        Me.Label15.TabIndex = 288
        Me.Label15.Text = "3."
        '
        'Txttc3
        '
        Me.Txttc3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txttc3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc3.ActiveForeColor = System.Drawing.Color.Black
        Me.Txttc3.AllowHelp = False
        Me.Txttc3.AllowsNegative = False
        Me.Txttc3.AllowsSpaces = True
        Me.Txttc3.AllowType = False
        Me.Txttc3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.Txttc3.CharCase = True
        Me.Txttc3.conStr = Nothing
        Me.Txttc3.DecimalsPlaces = CType(0, Short)
        Me.Txttc3.EnableHelpButton = False
        Me.Txttc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttc3.ForeColor = System.Drawing.Color.Black
        Me.Txttc3.HasParentCntrl = True
        Me.Txttc3.HelpFieldName = ""
        Me.Txttc3.HelpImage = Nothing
        Me.Txttc3.HelpKeyField = ""
        Me.Txttc3.InActiveBackColor = System.Drawing.Color.White
        Me.Txttc3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc3.InActiveForeColor = System.Drawing.Color.Black
        Me.Txttc3.Location = New System.Drawing.Point(44, 238)
        Me.Txttc3.MaxValue = 999999999999999.0R
        Me.Txttc3.MinValue = 0.0R
        Me.Txttc3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Txttc3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txttc3.Name = "Txttc3"
        Me.Txttc3.OpenHelpUp = False
        Me.Txttc3.PinCode = False
        Me.Txttc3.Size = New System.Drawing.Size(637, 21)
        Me.Txttc3.TabIndex = 13
        Me.Txttc3.TableName = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.SeaShell
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(21, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 15)
        Me.Label16.TabIndex = 287
        Me.Label16.Text = "2."
        '
        'Txttc2
        '
        Me.Txttc2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txttc2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc2.ActiveForeColor = System.Drawing.Color.Black
        Me.Txttc2.AllowHelp = False
        Me.Txttc2.AllowsNegative = False
        Me.Txttc2.AllowsSpaces = True
        Me.Txttc2.AllowType = False
        Me.Txttc2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.Txttc2.CharCase = True
        Me.Txttc2.conStr = Nothing
        Me.Txttc2.DecimalsPlaces = CType(0, Short)
        Me.Txttc2.EnableHelpButton = False
        Me.Txttc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttc2.ForeColor = System.Drawing.Color.Black
        Me.Txttc2.HasParentCntrl = True
        Me.Txttc2.HelpFieldName = ""
        Me.Txttc2.HelpImage = Nothing
        Me.Txttc2.HelpKeyField = ""
        Me.Txttc2.InActiveBackColor = System.Drawing.Color.White
        Me.Txttc2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc2.InActiveForeColor = System.Drawing.Color.Black
        Me.Txttc2.Location = New System.Drawing.Point(44, 214)
        Me.Txttc2.MaxValue = 999999999999999.0R
        Me.Txttc2.MinValue = 0.0R
        Me.Txttc2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Txttc2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txttc2.Name = "Txttc2"
        Me.Txttc2.OpenHelpUp = False
        Me.Txttc2.PinCode = False
        Me.Txttc2.Size = New System.Drawing.Size(637, 21)
        Me.Txttc2.TabIndex = 12
        Me.Txttc2.TableName = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.SeaShell
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(21, 193)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 15)
        Me.Label18.TabIndex = 286
        Me.Label18.Text = "1."
        '
        'Txttc1
        '
        Me.Txttc1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txttc1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc1.ActiveForeColor = System.Drawing.Color.Black
        Me.Txttc1.AllowHelp = False
        Me.Txttc1.AllowsNegative = False
        Me.Txttc1.AllowsSpaces = True
        Me.Txttc1.AllowType = False
        Me.Txttc1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.Txttc1.CharCase = True
        Me.Txttc1.conStr = Nothing
        Me.Txttc1.DecimalsPlaces = CType(0, Short)
        Me.Txttc1.EnableHelpButton = False
        Me.Txttc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txttc1.ForeColor = System.Drawing.Color.Black
        Me.Txttc1.HasParentCntrl = True
        Me.Txttc1.HelpFieldName = ""
        Me.Txttc1.HelpImage = Nothing
        Me.Txttc1.HelpKeyField = ""
        Me.Txttc1.InActiveBackColor = System.Drawing.Color.White
        Me.Txttc1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txttc1.InActiveForeColor = System.Drawing.Color.Black
        Me.Txttc1.Location = New System.Drawing.Point(44, 190)
        Me.Txttc1.MaxValue = 999999999999999.0R
        Me.Txttc1.MinValue = 0.0R
        Me.Txttc1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.Txttc1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Txttc1.Name = "Txttc1"
        Me.Txttc1.OpenHelpUp = False
        Me.Txttc1.PinCode = False
        Me.Txttc1.Size = New System.Drawing.Size(637, 21)
        Me.Txttc1.TabIndex = 11
        Me.Txttc1.TableName = ""
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.OldLace
        Me.Panel3.Controls.Add(Me.cboUFormat)
        Me.Panel3.Controls.Add(Me.RdBPrntS)
        Me.Panel3.Controls.Add(Me.RdBPrntU)
        Me.Panel3.Controls.Add(Me.BtnUsrDefBil)
        Me.Panel3.Location = New System.Drawing.Point(373, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(386, 72)
        Me.Panel3.TabIndex = 24
        '
        'cboUFormat
        '
        Me.cboUFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUFormat.FormattingEnabled = True
        Me.cboUFormat.Location = New System.Drawing.Point(215, 7)
        Me.cboUFormat.Name = "cboUFormat"
        Me.cboUFormat.Size = New System.Drawing.Size(160, 21)
        Me.cboUFormat.TabIndex = 284
        Me.cboUFormat.Visible = False
        '
        'RdBPrntS
        '
        Me.RdBPrntS.AutoSize = True
        Me.RdBPrntS.Checked = True
        Me.RdBPrntS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBPrntS.Location = New System.Drawing.Point(17, 6)
        Me.RdBPrntS.Name = "RdBPrntS"
        Me.RdBPrntS.Size = New System.Drawing.Size(75, 19)
        Me.RdBPrntS.TabIndex = 1
        Me.RdBPrntS.TabStop = True
        Me.RdBPrntS.Text = "Standard"
        Me.RdBPrntS.UseVisualStyleBackColor = True
        '
        'RdBPrntU
        '
        Me.RdBPrntU.AutoSize = True
        Me.RdBPrntU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBPrntU.Location = New System.Drawing.Point(107, 6)
        Me.RdBPrntU.Name = "RdBPrntU"
        Me.RdBPrntU.Size = New System.Drawing.Size(96, 19)
        Me.RdBPrntU.TabIndex = 2
        Me.RdBPrntU.Text = "User-defined"
        Me.RdBPrntU.UseVisualStyleBackColor = True
        '
        'BtnUsrDefBil
        '
        Me.BtnUsrDefBil.BackColor = System.Drawing.Color.White
        Me.BtnUsrDefBil.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUsrDefBil.FlatAppearance.BorderSize = 2
        Me.BtnUsrDefBil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUsrDefBil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUsrDefBil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUsrDefBil.ImageKey = "(none)"
        Me.BtnUsrDefBil.Location = New System.Drawing.Point(107, 33)
        Me.BtnUsrDefBil.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUsrDefBil.Name = "BtnUsrDefBil"
        Me.BtnUsrDefBil.Size = New System.Drawing.Size(268, 31)
        Me.BtnUsrDefBil.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnUsrDefBil.TabIndex = 283
        Me.BtnUsrDefBil.Text = "F9. Prepare new Invoice Format"
        Me.BtnUsrDefBil.UseVisualStyleBackColor = False
        '
        'BtnSaveInvc
        '
        Me.BtnSaveInvc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSaveInvc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSaveInvc.FlatAppearance.BorderSize = 2
        Me.BtnSaveInvc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveInvc.ForeColor = System.Drawing.Color.Maroon
        Me.BtnSaveInvc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSaveInvc.ImageKey = "(none)"
        Me.BtnSaveInvc.Location = New System.Drawing.Point(698, 314)
        Me.BtnSaveInvc.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSaveInvc.Name = "BtnSaveInvc"
        Me.BtnSaveInvc.Size = New System.Drawing.Size(73, 39)
        Me.BtnSaveInvc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnSaveInvc.TabIndex = 25
        Me.BtnSaveInvc.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnSaveInvc.UseVisualStyleBackColor = False
        '
        'BtnBackInvc
        '
        Me.BtnBackInvc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackInvc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackInvc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackInvc.FlatAppearance.BorderSize = 2
        Me.BtnBackInvc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackInvc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackInvc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackInvc.ImageKey = "(none)"
        Me.BtnBackInvc.Location = New System.Drawing.Point(702, 258)
        Me.BtnBackInvc.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackInvc.Name = "BtnBackInvc"
        Me.BtnBackInvc.Size = New System.Drawing.Size(64, 39)
        Me.BtnBackInvc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnBackInvc.TabIndex = 26
        Me.BtnBackInvc.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBackInvc.UseVisualStyleBackColor = False
        Me.BtnBackInvc.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(370, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(147, 15)
        Me.Label19.TabIndex = 285
        Me.Label19.Text = "Word Invoice Print Format"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.SeaShell
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(18, 168)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.Label20.Size = New System.Drawing.Size(668, 192)
        Me.Label20.TabIndex = 294
        Me.Label20.Text = "Terms && Conditions of Standard Bill"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 366)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(2, 5, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(747, 83)
        Me.Label8.TabIndex = 337
        Me.Label8.Text = "Logo in Invoice Printing"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(27, 114)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 15)
        Me.Label47.TabIndex = 342
        Me.Label47.Text = "Invoice Number"
        '
        'PnlUForm
        '
        Me.PnlUForm.BackColor = System.Drawing.Color.White
        Me.PnlUForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlUForm.Controls.Add(Me.PnlUEnt)
        Me.PnlUForm.Controls.Add(Me.PnlUGrd)
        Me.PnlUForm.Controls.Add(Me.BtnUBack)
        Me.PnlUForm.Controls.Add(Me.LblDetText)
        Me.PnlUForm.Location = New System.Drawing.Point(0, 31)
        Me.PnlUForm.Name = "PnlUForm"
        Me.PnlUForm.Size = New System.Drawing.Size(800, 486)
        Me.PnlUForm.TabIndex = 342
        Me.PnlUForm.Visible = False
        '
        'PnlUEnt
        '
        Me.PnlUEnt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlUEnt.Controls.Add(Me.Panel2)
        Me.PnlUEnt.Controls.Add(Me.Label63)
        Me.PnlUEnt.Controls.Add(Me.TxtUFormNm)
        Me.PnlUEnt.Controls.Add(Me.BtnUEntBack)
        Me.PnlUEnt.Controls.Add(Me.BtnUSave)
        Me.PnlUEnt.Controls.Add(Me.Label59)
        Me.PnlUEnt.Controls.Add(Me.TxtUDescr)
        Me.PnlUEnt.Enabled = False
        Me.PnlUEnt.Location = New System.Drawing.Point(21, 299)
        Me.PnlUEnt.Name = "PnlUEnt"
        Me.PnlUEnt.Size = New System.Drawing.Size(756, 161)
        Me.PnlUEnt.TabIndex = 286
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.OldLace
        Me.Panel2.Controls.Add(Me.RdUStdForm)
        Me.Panel2.Controls.Add(Me.RdUOthForm)
        Me.Panel2.Controls.Add(Me.Label62)
        Me.Panel2.Controls.Add(Me.CboUForm)
        Me.Panel2.Location = New System.Drawing.Point(566, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(179, 102)
        Me.Panel2.TabIndex = 2
        Me.Panel2.Visible = False
        '
        'RdUStdForm
        '
        Me.RdUStdForm.AutoSize = True
        Me.RdUStdForm.Checked = True
        Me.RdUStdForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdUStdForm.Location = New System.Drawing.Point(12, 27)
        Me.RdUStdForm.Name = "RdUStdForm"
        Me.RdUStdForm.Size = New System.Drawing.Size(75, 19)
        Me.RdUStdForm.TabIndex = 1
        Me.RdUStdForm.TabStop = True
        Me.RdUStdForm.Text = "Standard"
        Me.RdUStdForm.UseVisualStyleBackColor = True
        '
        'RdUOthForm
        '
        Me.RdUOthForm.AutoSize = True
        Me.RdUOthForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdUOthForm.Location = New System.Drawing.Point(11, 50)
        Me.RdUOthForm.Name = "RdUOthForm"
        Me.RdUOthForm.Size = New System.Drawing.Size(55, 19)
        Me.RdUOthForm.TabIndex = 2
        Me.RdUOthForm.Text = "Other"
        Me.RdUOthForm.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(8, 8)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(67, 15)
        Me.Label62.TabIndex = 311
        Me.Label62.Text = "Copy From"
        '
        'CboUForm
        '
        Me.CboUForm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUForm.FormattingEnabled = True
        Me.CboUForm.Location = New System.Drawing.Point(11, 76)
        Me.CboUForm.Name = "CboUForm"
        Me.CboUForm.Size = New System.Drawing.Size(160, 21)
        Me.CboUForm.TabIndex = 4
        Me.CboUForm.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(28, 18)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(83, 15)
        Me.Label63.TabIndex = 315
        Me.Label63.Text = "Format Name"
        '
        'TxtUFormNm
        '
        Me.TxtUFormNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtUFormNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUFormNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtUFormNm.AllowHelp = False
        Me.TxtUFormNm.AllowsNegative = False
        Me.TxtUFormNm.AllowsSpaces = True
        Me.TxtUFormNm.AllowType = False
        Me.TxtUFormNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtUFormNm.CharCase = True
        Me.TxtUFormNm.conStr = Nothing
        Me.TxtUFormNm.DecimalsPlaces = CType(0, Short)
        Me.TxtUFormNm.EnableHelpButton = False
        Me.TxtUFormNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUFormNm.ForeColor = System.Drawing.Color.Black
        Me.TxtUFormNm.HasParentCntrl = True
        Me.TxtUFormNm.HelpFieldName = ""
        Me.TxtUFormNm.HelpImage = Nothing
        Me.TxtUFormNm.HelpKeyField = ""
        Me.TxtUFormNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtUFormNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUFormNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtUFormNm.Location = New System.Drawing.Point(119, 15)
        Me.TxtUFormNm.MaxLength = 15
        Me.TxtUFormNm.MaxValue = 999999999999999.0R
        Me.TxtUFormNm.MinValue = 0.0R
        Me.TxtUFormNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtUFormNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtUFormNm.Name = "TxtUFormNm"
        Me.TxtUFormNm.OpenHelpUp = False
        Me.TxtUFormNm.PinCode = False
        Me.TxtUFormNm.Size = New System.Drawing.Size(150, 21)
        Me.TxtUFormNm.TabIndex = 1
        Me.TxtUFormNm.TableName = ""
        '
        'BtnUEntBack
        '
        Me.BtnUEntBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUEntBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUEntBack.FlatAppearance.BorderSize = 2
        Me.BtnUEntBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUEntBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUEntBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUEntBack.ImageKey = "(none)"
        Me.BtnUEntBack.Location = New System.Drawing.Point(28, 129)
        Me.BtnUEntBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUEntBack.Name = "BtnUEntBack"
        Me.BtnUEntBack.Size = New System.Drawing.Size(82, 27)
        Me.BtnUEntBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnUEntBack.TabIndex = 11
        Me.BtnUEntBack.Text = "F6. Back"
        Me.BtnUEntBack.UseVisualStyleBackColor = False
        '
        'BtnUSave
        '
        Me.BtnUSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUSave.FlatAppearance.BorderSize = 2
        Me.BtnUSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUSave.ImageKey = "(none)"
        Me.BtnUSave.Location = New System.Drawing.Point(663, 128)
        Me.BtnUSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUSave.Name = "BtnUSave"
        Me.BtnUSave.Size = New System.Drawing.Size(82, 27)
        Me.BtnUSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnUSave.TabIndex = 10
        Me.BtnUSave.Text = "F10. Save"
        Me.BtnUSave.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(28, 45)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 15)
        Me.Label59.TabIndex = 309
        Me.Label59.Text = "Description"
        '
        'TxtUDescr
        '
        Me.TxtUDescr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtUDescr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUDescr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtUDescr.AllowHelp = False
        Me.TxtUDescr.AllowsNegative = False
        Me.TxtUDescr.AllowsSpaces = True
        Me.TxtUDescr.AllowType = False
        Me.TxtUDescr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtUDescr.CharCase = True
        Me.TxtUDescr.conStr = Nothing
        Me.TxtUDescr.DecimalsPlaces = CType(0, Short)
        Me.TxtUDescr.EnableHelpButton = False
        Me.TxtUDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUDescr.ForeColor = System.Drawing.Color.Black
        Me.TxtUDescr.HasParentCntrl = True
        Me.TxtUDescr.HelpFieldName = ""
        Me.TxtUDescr.HelpImage = Nothing
        Me.TxtUDescr.HelpKeyField = ""
        Me.TxtUDescr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtUDescr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUDescr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtUDescr.Location = New System.Drawing.Point(117, 45)
        Me.TxtUDescr.MaxValue = 999999999999999.0R
        Me.TxtUDescr.MinValue = 0.0R
        Me.TxtUDescr.Multiline = True
        Me.TxtUDescr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtUDescr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtUDescr.Name = "TxtUDescr"
        Me.TxtUDescr.OpenHelpUp = False
        Me.TxtUDescr.PinCode = False
        Me.TxtUDescr.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtUDescr.Size = New System.Drawing.Size(429, 67)
        Me.TxtUDescr.TabIndex = 3
        Me.TxtUDescr.TableName = ""
        '
        'PnlUGrd
        '
        Me.PnlUGrd.BackColor = System.Drawing.Color.White
        Me.PnlUGrd.Controls.Add(Me.BtnBHelp)
        Me.PnlUGrd.Controls.Add(Me.BtnUMod)
        Me.PnlUGrd.Controls.Add(Me.BtnUNew)
        Me.PnlUGrd.Controls.Add(Me.BtnUDel)
        Me.PnlUGrd.Controls.Add(Me.BtnUView)
        Me.PnlUGrd.Controls.Add(Me.DgUForm)
        Me.PnlUGrd.Location = New System.Drawing.Point(21, 60)
        Me.PnlUGrd.Name = "PnlUGrd"
        Me.PnlUGrd.Size = New System.Drawing.Size(756, 240)
        Me.PnlUGrd.TabIndex = 287
        '
        'BtnBHelp
        '
        Me.BtnBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBHelp.FlatAppearance.BorderSize = 2
        Me.BtnBHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBHelp.ImageKey = "(none)"
        Me.BtnBHelp.Location = New System.Drawing.Point(288, 205)
        Me.BtnBHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBHelp.Name = "BtnBHelp"
        Me.BtnBHelp.Size = New System.Drawing.Size(152, 27)
        Me.BtnBHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnBHelp.TabIndex = 365
        Me.BtnBHelp.Text = "Invoice MACRO Help"
        Me.BtnBHelp.UseVisualStyleBackColor = False
        '
        'BtnUMod
        '
        Me.BtnUMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnUMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUMod.FlatAppearance.BorderSize = 2
        Me.BtnUMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUMod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUMod.ImageKey = "(none)"
        Me.BtnUMod.Location = New System.Drawing.Point(603, 205)
        Me.BtnUMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUMod.Name = "BtnUMod"
        Me.BtnUMod.Size = New System.Drawing.Size(65, 27)
        Me.BtnUMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnUMod.TabIndex = 288
        Me.BtnUMod.Text = "F3. Modify"
        Me.BtnUMod.UseVisualStyleBackColor = False
        '
        'BtnUNew
        '
        Me.BtnUNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnUNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUNew.FlatAppearance.BorderSize = 2
        Me.BtnUNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUNew.ImageKey = "(none)"
        Me.BtnUNew.Location = New System.Drawing.Point(537, 205)
        Me.BtnUNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(65, 27)
        Me.BtnUNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Latest
        Me.BtnUNew.TabIndex = 287
        Me.BtnUNew.Text = "F2. New"
        Me.BtnUNew.UseVisualStyleBackColor = False
        '
        'BtnUDel
        '
        Me.BtnUDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUDel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUDel.FlatAppearance.BorderSize = 2
        Me.BtnUDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUDel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUDel.ImageKey = "(none)"
    End Sub
End Class
End Namespace
