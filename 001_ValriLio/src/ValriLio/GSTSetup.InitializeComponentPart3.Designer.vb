Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TxtBillPad
        '
        Me.TxtBillPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBillPad.ForeColor = System.Drawing.Color.Black
        Me.TxtBillPad.HasParentCntrl = True
        Me.TxtBillPad.HelpFieldName = ""
        Me.TxtBillPad.HelpImage = Nothing
        Me.TxtBillPad.HelpKeyField = ""
        Me.TxtBillPad.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBillPad.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBillPad.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBillPad.Location = New System.Drawing.Point(178, 2)
        Me.TxtBillPad.MaxLength = 1
        Me.TxtBillPad.MaxValue = 999999999999999.0R
        Me.TxtBillPad.MinValue = 0R
        Me.TxtBillPad.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtBillPad.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtBillPad.Name = "TxtBillPad"
        Me.TxtBillPad.OpenHelpUp = False
        Me.TxtBillPad.PinCode = False
        Me.TxtBillPad.Size = New System.Drawing.Size(39, 21)
        Me.TxtBillPad.TabIndex = 1
        Me.TxtBillPad.TableName = ""
        Me.TxtBillPad.Text = "0"
        Me.TxtBillPad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.SeaShell
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 257)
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
        Me.Txttc7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txttc7.CharCase = True
        Me.Txttc7.conStr = Nothing
        Me.Txttc7.DecimalsPlaces = 0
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
        Me.Txttc7.Location = New System.Drawing.Point(40, 254)
        Me.Txttc7.MaxLength = 75
        Me.Txttc7.MaxValue = 999999999999999.0R
        Me.Txttc7.MinValue = 0R
        Me.Txttc7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.Txttc7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txttc7.Name = "Txttc7"
        Me.Txttc7.OpenHelpUp = False
        Me.Txttc7.PinCode = False
        Me.Txttc7.Size = New System.Drawing.Size(373, 21)
        Me.Txttc7.TabIndex = 17
        Me.Txttc7.TableName = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.SeaShell
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 234)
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
        Me.Txttc6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txttc6.CharCase = True
        Me.Txttc6.conStr = Nothing
        Me.Txttc6.DecimalsPlaces = 0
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
        Me.Txttc6.Location = New System.Drawing.Point(40, 231)
        Me.Txttc6.MaxLength = 75
        Me.Txttc6.MaxValue = 999999999999999.0R
        Me.Txttc6.MinValue = 0R
        Me.Txttc6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.Txttc6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txttc6.Name = "Txttc6"
        Me.Txttc6.OpenHelpUp = False
        Me.Txttc6.PinCode = False
        Me.Txttc6.Size = New System.Drawing.Size(373, 21)
        Me.Txttc6.TabIndex = 16
        Me.Txttc6.TableName = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.SeaShell
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 211)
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
        Me.Txttc5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txttc5.CharCase = True
        Me.Txttc5.conStr = Nothing
        Me.Txttc5.DecimalsPlaces = 0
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
        Me.Txttc5.Location = New System.Drawing.Point(40, 208)
        Me.Txttc5.MaxLength = 75
        Me.Txttc5.MaxValue = 999999999999999.0R
        Me.Txttc5.MinValue = 0R
        Me.Txttc5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.Txttc5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txttc5.Name = "Txttc5"
        Me.Txttc5.OpenHelpUp = False
        Me.Txttc5.PinCode = False
        Me.Txttc5.Size = New System.Drawing.Size(373, 21)
        Me.Txttc5.TabIndex = 15
        Me.Txttc5.TableName = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.SeaShell
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(12, 188)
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
        Me.Txttc4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txttc4.CharCase = True
        Me.Txttc4.conStr = Nothing
        Me.Txttc4.DecimalsPlaces = 0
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
        Me.Txttc4.Location = New System.Drawing.Point(40, 185)
        Me.Txttc4.MaxLength = 75
        Me.Txttc4.MaxValue = 999999999999999.0R
        Me.Txttc4.MinValue = 0R
        Me.Txttc4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.Txttc4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txttc4.Name = "Txttc4"
        Me.Txttc4.OpenHelpUp = False
        Me.Txttc4.PinCode = False
        Me.Txttc4.Size = New System.Drawing.Size(373, 21)
        Me.Txttc4.TabIndex = 14
        Me.Txttc4.TableName = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.SeaShell
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 165)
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
        Me.Txttc3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txttc3.CharCase = True
        Me.Txttc3.conStr = Nothing
        Me.Txttc3.DecimalsPlaces = 0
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
        Me.Txttc3.Location = New System.Drawing.Point(40, 162)
        Me.Txttc3.MaxLength = 75
        Me.Txttc3.MaxValue = 999999999999999.0R
        Me.Txttc3.MinValue = 0R
        Me.Txttc3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.Txttc3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txttc3.Name = "Txttc3"
        Me.Txttc3.OpenHelpUp = False
        Me.Txttc3.PinCode = False
        Me.Txttc3.Size = New System.Drawing.Size(373, 21)
        Me.Txttc3.TabIndex = 13
        Me.Txttc3.TableName = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.SeaShell
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 142)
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
        Me.Txttc2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txttc2.CharCase = True
        Me.Txttc2.conStr = Nothing
        Me.Txttc2.DecimalsPlaces = 0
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
        Me.Txttc2.Location = New System.Drawing.Point(40, 139)
        Me.Txttc2.MaxLength = 75
        Me.Txttc2.MaxValue = 999999999999999.0R
        Me.Txttc2.MinValue = 0R
        Me.Txttc2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.Txttc2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txttc2.Name = "Txttc2"
        Me.Txttc2.OpenHelpUp = False
        Me.Txttc2.PinCode = False
        Me.Txttc2.Size = New System.Drawing.Size(373, 21)
        Me.Txttc2.TabIndex = 12
        Me.Txttc2.TableName = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.SeaShell
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 119)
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
        Me.Txttc1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txttc1.CharCase = True
        Me.Txttc1.conStr = Nothing
        Me.Txttc1.DecimalsPlaces = 0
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
        Me.Txttc1.Location = New System.Drawing.Point(40, 116)
        Me.Txttc1.MaxLength = 75
        Me.Txttc1.MaxValue = 999999999999999.0R
        Me.Txttc1.MinValue = 0R
        Me.Txttc1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.Txttc1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txttc1.Name = "Txttc1"
        Me.Txttc1.OpenHelpUp = False
        Me.Txttc1.PinCode = False
        Me.Txttc1.Size = New System.Drawing.Size(373, 21)
        Me.Txttc1.TabIndex = 11
        Me.Txttc1.TableName = ""
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 21)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 15)
        Me.Label47.TabIndex = 342
        Me.Label47.Text = "Invoice Number"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-3, 279)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(801, 24)
        Me.Label8.TabIndex = 337
        Me.Label8.Text = "LOGO FOR INVOICE PRINTING"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(13, 426)
        Me.Label76.Name = "Label76"
        Me.Label76.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label76.Size = New System.Drawing.Size(324, 53)
        Me.Label76.TabIndex = 518
        Me.Label76.Text = "MODULE"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSGsumFlag
        '
        Me.chkSGsumFlag.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkSGsumFlag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSGsumFlag.Location = New System.Drawing.Point(342, 428)
        Me.chkSGsumFlag.Name = "chkSGsumFlag"
        Me.chkSGsumFlag.Size = New System.Drawing.Size(149, 18)
        Me.chkSGsumFlag.TabIndex = 534
        Me.chkSGsumFlag.Text = "Show Financial Summary"
        Me.chkSGsumFlag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSGsumFlag.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FloralWhite
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(47, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 352
        Me.Label1.Text = "IFSC Code"
        '
        'TxtIFSC
        '
        Me.TxtIFSC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIFSC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIFSC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIFSC.AllowHelp = False
        Me.TxtIFSC.AllowsNegative = False
        Me.TxtIFSC.AllowsSpaces = True
        Me.TxtIFSC.AllowType = False
        Me.TxtIFSC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIFSC.CharCase = True
        Me.TxtIFSC.conStr = Nothing
        Me.TxtIFSC.DecimalsPlaces = 0
        Me.TxtIFSC.EnableHelpButton = False
        Me.TxtIFSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIFSC.ForeColor = System.Drawing.Color.Black
        Me.TxtIFSC.HasParentCntrl = True
        Me.TxtIFSC.HelpFieldName = ""
        Me.TxtIFSC.HelpImage = Nothing
        Me.TxtIFSC.HelpKeyField = ""
        Me.TxtIFSC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIFSC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIFSC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIFSC.Location = New System.Drawing.Point(134, 96)
        Me.TxtIFSC.MaxLength = 11
        Me.TxtIFSC.MaxValue = 999999999999999.0R
        Me.TxtIFSC.MinValue = 0R
        Me.TxtIFSC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.TxtIFSC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtIFSC.Name = "TxtIFSC"
        Me.TxtIFSC.OpenHelpUp = False
        Me.TxtIFSC.PinCode = False
        Me.TxtIFSC.Size = New System.Drawing.Size(131, 21)
        Me.TxtIFSC.TabIndex = 3
        Me.TxtIFSC.TableName = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(47, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 15)
        Me.Label2.TabIndex = 351
        Me.Label2.Text = "Account No."
        '
        'TxtAcNo
        '
        Me.TxtAcNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAcNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcNo.AllowHelp = False
        Me.TxtAcNo.AllowsNegative = False
        Me.TxtAcNo.AllowsSpaces = True
        Me.TxtAcNo.AllowType = False
        Me.TxtAcNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAcNo.CharCase = True
        Me.TxtAcNo.conStr = Nothing
        Me.TxtAcNo.DecimalsPlaces = 0
        Me.TxtAcNo.EnableHelpButton = False
        Me.TxtAcNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAcNo.ForeColor = System.Drawing.Color.Black
        Me.TxtAcNo.HasParentCntrl = True
        Me.TxtAcNo.HelpFieldName = ""
        Me.TxtAcNo.HelpImage = Nothing
        Me.TxtAcNo.HelpKeyField = ""
        Me.TxtAcNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAcNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcNo.Location = New System.Drawing.Point(134, 71)
        Me.TxtAcNo.MaxLength = 25
        Me.TxtAcNo.MaxValue = 999999999999999.0R
        Me.TxtAcNo.MinValue = 0R
        Me.TxtAcNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.TxtAcNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAcNo.Name = "TxtAcNo"
        Me.TxtAcNo.OpenHelpUp = False
        Me.TxtAcNo.PinCode = False
        Me.TxtAcNo.Size = New System.Drawing.Size(259, 21)
        Me.TxtAcNo.TabIndex = 2
        Me.TxtAcNo.TableName = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(47, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 15)
        Me.Label6.TabIndex = 350
        Me.Label6.Text = "Bank Name"
        '
        'TxtBName
        '
        Me.TxtBName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBName.AllowHelp = False
        Me.TxtBName.AllowsNegative = False
        Me.TxtBName.AllowsSpaces = True
        Me.TxtBName.AllowType = False
        Me.TxtBName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtBName.CharCase = True
        Me.TxtBName.conStr = Nothing
        Me.TxtBName.DecimalsPlaces = 0
        Me.TxtBName.EnableHelpButton = False
        Me.TxtBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBName.ForeColor = System.Drawing.Color.Black
        Me.TxtBName.HasParentCntrl = True
        Me.TxtBName.HelpFieldName = ""
        Me.TxtBName.HelpImage = Nothing
        Me.TxtBName.HelpKeyField = ""
        Me.TxtBName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBName.Location = New System.Drawing.Point(134, 45)
        Me.TxtBName.MaxValue = 999999999999999.0R
        Me.TxtBName.MinValue = 0R
        Me.TxtBName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alpha
        Me.TxtBName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtBName.Name = "TxtBName"
        Me.TxtBName.OpenHelpUp = False
        Me.TxtBName.PinCode = False
        Me.TxtBName.Size = New System.Drawing.Size(259, 21)
        Me.TxtBName.TabIndex = 1
        Me.TxtBName.TableName = ""
        '
        'CboGRndOffVal
        '
        Me.CboGRndOffVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGRndOffVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGRndOffVal.FormattingEnabled = True
        Me.CboGRndOffVal.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboGRndOffVal.Location = New System.Drawing.Point(161, 316)
        Me.CboGRndOffVal.Name = "CboGRndOffVal"
        Me.CboGRndOffVal.Size = New System.Drawing.Size(77, 22)
        Me.CboGRndOffVal.TabIndex = 120
        Me.CboGRndOffVal.TabStop = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label104.Location = New System.Drawing.Point(161, 301)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(84, 14)
        Me.Label104.TabIndex = 489
        Me.Label104.Text = "GST Tax Rndoff"
        '
        'ChkGGrpReq
        '
        Me.ChkGGrpReq.AutoSize = True
        Me.ChkGGrpReq.BackColor = System.Drawing.Color.Transparent
        Me.ChkGGrpReq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGGrpReq.Location = New System.Drawing.Point(418, 263)
        Me.ChkGGrpReq.Name = "ChkGGrpReq"
        Me.ChkGGrpReq.Size = New System.Drawing.Size(136, 18)
        Me.ChkGGrpReq.TabIndex = 238
        Me.ChkGGrpReq.TabStop = False
        Me.ChkGGrpReq.Text = "Goods Group in Entry?"
        Me.ChkGGrpReq.UseVisualStyleBackColor = False
        '
        'ChkGImage
        '
        Me.ChkGImage.AutoSize = True
        Me.ChkGImage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGImage.ForeColor = System.Drawing.Color.Maroon
        Me.ChkGImage.Location = New System.Drawing.Point(11, 465)
        Me.ChkGImage.Name = "ChkGImage"
        Me.ChkGImage.Size = New System.Drawing.Size(233, 18)
        Me.ChkGImage.TabIndex = 133
        Me.ChkGImage.Text = "Require Image of Goods in Goods Master ?"
        Me.ChkGImage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkGImage.UseVisualStyleBackColor = True
        '
        'ChkChSame
        '
        Me.ChkChSame.AutoSize = True
        Me.ChkChSame.BackColor = System.Drawing.Color.Transparent
        Me.ChkChSame.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ChkChSame.ForeColor = System.Drawing.Color.Maroon
        Me.ChkChSame.Location = New System.Drawing.Point(11, 226)
        Me.ChkChSame.Name = "ChkChSame"
        Me.ChkChSame.Size = New System.Drawing.Size(248, 18)
        Me.ChkChSame.TabIndex = 111
        Me.ChkChSame.TabStop = False
        Me.ChkChSame.Text = "Challan No. & Dt. is same as Invoice no. & Dt.?"
        Me.ChkChSame.UseMnemonic = False
        Me.ChkChSame.UseVisualStyleBackColor = False
        '
        'CboSRateOpt
        '
        Me.CboSRateOpt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSRateOpt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSRateOpt.FormattingEnabled = True
        Me.CboSRateOpt.Items.AddRange(New Object() {"None", "Goods Master", "Sale Invoice - Last rate", "Party Invoice - Last rate", "Partywise Goods rate"})
        Me.CboSRateOpt.Location = New System.Drawing.Point(141, 244)
        Me.CboSRateOpt.Name = "CboSRateOpt"
        Me.CboSRateOpt.Size = New System.Drawing.Size(108, 22)
        Me.CboSRateOpt.TabIndex = 121
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label27.Location = New System.Drawing.Point(11, 248)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(132, 14)
        Me.Label27.TabIndex = 414
        Me.Label27.Text = "Sales/Purc Rate in Invoice"
        '
        'chkRndOff
        '
        Me.chkRndOff.AutoSize = True
        Me.chkRndOff.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.chkRndOff.Location = New System.Drawing.Point(255, 246)
        Me.chkRndOff.Name = "chkRndOff"
        Me.chkRndOff.Size = New System.Drawing.Size(155, 18)
        Me.chkRndOff.TabIndex = 112
        Me.chkRndOff.Text = "Rounded Off Invoice Value"
        Me.chkRndOff.UseVisualStyleBackColor = True
        '
        'ChkOrdDelFocus
        '
        Me.ChkOrdDelFocus.AutoSize = True
        Me.ChkOrdDelFocus.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ChkOrdDelFocus.Location = New System.Drawing.Point(11, 207)
        Me.ChkOrdDelFocus.Name = "ChkOrdDelFocus"
        Me.ChkOrdDelFocus.Size = New System.Drawing.Size(259, 18)
        Me.ChkOrdDelFocus.TabIndex = 110
        Me.ChkOrdDelFocus.Text = "Skip Order/delivery detail opened automatically ?"
        Me.ChkOrdDelFocus.UseVisualStyleBackColor = True
        '
        'ChkLPrnGNo
        '
        Me.ChkLPrnGNo.AutoSize = True
        Me.ChkLPrnGNo.BackColor = System.Drawing.Color.White
        Me.ChkLPrnGNo.Enabled = False
        Me.ChkLPrnGNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLPrnGNo.Location = New System.Drawing.Point(33, 63)
        Me.ChkLPrnGNo.Name = "ChkLPrnGNo"
        Me.ChkLPrnGNo.Size = New System.Drawing.Size(90, 19)
        Me.ChkLPrnGNo.TabIndex = 3
        Me.ChkLPrnGNo.Text = "Print GSTIN"
        Me.ChkLPrnGNo.UseVisualStyleBackColor = False
        '
        'ChkLPrnState
        '
        Me.ChkLPrnState.AutoSize = True
        Me.ChkLPrnState.BackColor = System.Drawing.Color.White
        Me.ChkLPrnState.Enabled = False
        Me.ChkLPrnState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLPrnState.Location = New System.Drawing.Point(33, 84)
        Me.ChkLPrnState.Name = "ChkLPrnState"
        Me.ChkLPrnState.Size = New System.Drawing.Size(82, 19)
        Me.ChkLPrnState.TabIndex = 4
        Me.ChkLPrnState.Text = "Print State"
        Me.ChkLPrnState.UseVisualStyleBackColor = False
        '
        'TxtTLineHeader
        '
        Me.TxtTLineHeader.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTLineHeader.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTLineHeader.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTLineHeader.AllowHelp = False
        Me.TxtTLineHeader.AllowsNegative = False
        Me.TxtTLineHeader.AllowsSpaces = True
        Me.TxtTLineHeader.AllowType = False
        Me.TxtTLineHeader.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtTLineHeader.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTLineHeader.CharCase = False
        Me.TxtTLineHeader.conStr = Nothing
        Me.TxtTLineHeader.DecimalsPlaces = 0
        Me.TxtTLineHeader.Enabled = False
        Me.TxtTLineHeader.EnableHelpButton = False
        Me.TxtTLineHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTLineHeader.ForeColor = System.Drawing.Color.Black
        Me.TxtTLineHeader.HasParentCntrl = True
        Me.TxtTLineHeader.HelpFieldName = ""
        Me.TxtTLineHeader.HelpImage = Nothing
        Me.TxtTLineHeader.HelpKeyField = ""
        Me.TxtTLineHeader.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTLineHeader.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTLineHeader.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTLineHeader.Location = New System.Drawing.Point(166, 77)
        Me.TxtTLineHeader.MaxLength = 11
        Me.TxtTLineHeader.MaxValue = 999999999999999.0R
        Me.TxtTLineHeader.MinValue = 0R
        Me.TxtTLineHeader.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtTLineHeader.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtTLineHeader.Name = "TxtTLineHeader"
        Me.TxtTLineHeader.OpenHelpUp = False
        Me.TxtTLineHeader.PinCode = False
        Me.TxtTLineHeader.Size = New System.Drawing.Size(29, 21)
        Me.TxtTLineHeader.TabIndex = 2
        Me.TxtTLineHeader.TableName = ""
        Me.TxtTLineHeader.Text = "0"
        Me.TxtTLineHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkLetterHead
        '
        Me.ChkLetterHead.AutoSize = True
        Me.ChkLetterHead.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLetterHead.Location = New System.Drawing.Point(15, 24)
        Me.ChkLetterHead.Name = "ChkLetterHead"
        Me.ChkLetterHead.Size = New System.Drawing.Size(219, 19)
        Me.ChkLetterHead.TabIndex = 1
        Me.ChkLetterHead.Text = "Print Invoice on Company letter pad"
        Me.ChkLetterHead.UseVisualStyleBackColor = True
        '
        'LblNLine
        '
        Me.LblNLine.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblNLine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNLine.Location = New System.Drawing.Point(141, 42)
        Me.LblNLine.Name = "LblNLine"
        Me.LblNLine.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.LblNLine.Size = New System.Drawing.Size(83, 58)
        Me.LblNLine.TabIndex = 366
        Me.LblNLine.Text = "No. of Lines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "skip from top"
        Me.LblNLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(414, 44)
        Me.Label46.Name = "Label46"
        Me.Label46.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label46.Size = New System.Drawing.Size(371, 48)
        Me.Label46.TabIndex = 405
        Me.Label46.Text = "Invoice length adjustment blank lines " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(reduce in case of Invoice goes in two pages)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAdjLn
        '
        Me.TxtAdjLn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdjLn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdjLn.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdjLn.AllowHelp = False
        Me.TxtAdjLn.AllowsNegative = False
        Me.TxtAdjLn.AllowsSpaces = True
        Me.TxtAdjLn.AllowType = False
        Me.TxtAdjLn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAdjLn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAdjLn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAdjLn.CharCase = False
        Me.TxtAdjLn.conStr = Nothing
        Me.TxtAdjLn.DecimalsPlaces = 0
        Me.TxtAdjLn.EnableHelpButton = False
        Me.TxtAdjLn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdjLn.ForeColor = System.Drawing.Color.Black
        Me.TxtAdjLn.HasParentCntrl = True
        Me.TxtAdjLn.HelpFieldName = ""
        Me.TxtAdjLn.HelpImage = Nothing
        Me.TxtAdjLn.HelpKeyField = ""
        Me.TxtAdjLn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdjLn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdjLn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdjLn.Location = New System.Drawing.Point(679, 50)
        Me.TxtAdjLn.MaxLength = 11
        Me.TxtAdjLn.MaxValue = 999999999999999.0R
        Me.TxtAdjLn.MinValue = 0R
        Me.TxtAdjLn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtAdjLn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtAdjLn.Name = "TxtAdjLn"
        Me.TxtAdjLn.OpenHelpUp = False
        Me.TxtAdjLn.PinCode = False
        Me.TxtAdjLn.Size = New System.Drawing.Size(33, 21)
        Me.TxtAdjLn.TabIndex = 25
        Me.TxtAdjLn.TableName = ""
        Me.TxtAdjLn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlInvPrintOpt
        '
        Me.pnlInvPrintOpt.BackColor = System.Drawing.Color.White
        Me.pnlInvPrintOpt.Controls.Add(Me.Label33)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkUDYMRegNo)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkAgentCopy)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrntHdrOrg)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtTICmpOur)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkTDSTot)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkGdNotBlank)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label155)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkGdNmClub)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkPrnInvGrp)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label152)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label153)
        Me.pnlInvPrintOpt.Controls.Add(Me.CboOQFormat)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkLPadQuot)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkLPadOrder)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtINVREM)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtInvBottom)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label9)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkInvoiceBorder)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkIMULTIPG)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrnGDesGnmCh)
        Me.pnlInvPrintOpt.Controls.Add(Me.CboAddrOPt)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label119)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label97)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label96)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label95)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtDueRemark)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtDueDet)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtDueTitle)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label94)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkGrpNminNewLn)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrnGrpGd)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrnGDesGnm)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrnGDes)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkOCourier)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkQCourier)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtOTCStr)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label60)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtQTCStr)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label61)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrnRecLine)
        Me.pnlInvPrintOpt.Controls.Add(Me.txtTAGLine)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label52)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label49)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label45)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtHalfPgLn)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label42)
        Me.pnlInvPrintOpt.Controls.Add(Me.CboTaxInv1)
        Me.pnlInvPrintOpt.Controls.Add(Me.txtUDNo)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrintAgn)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkRemBold)
        Me.pnlInvPrintOpt.Controls.Add(Me.txtRemStr)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label31)
        Me.pnlInvPrintOpt.Controls.Add(Me.txtPTermStr)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label29)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label28)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkTripl)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkDupl)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkOrg)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label24)
        Me.pnlInvPrintOpt.Controls.Add(Me.Panel1)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label26)
        Me.pnlInvPrintOpt.Controls.Add(Me.CboTaxInv2)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label25)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrintDue)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkLPrnGNo)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label23)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkLPrnState)
        Me.pnlInvPrintOpt.Controls.Add(Me.btnOBack)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtTLineHeader)
        Me.pnlInvPrintOpt.Controls.Add(Me.CboDiscOpt)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label43)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkGRem)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkBank)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkRem)
        Me.pnlInvPrintOpt.Controls.Add(Me.TxtAdjLn)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkLetterHead)
        Me.pnlInvPrintOpt.Controls.Add(Me.ChkPrnDisc)
        Me.pnlInvPrintOpt.Controls.Add(Me.Label46)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkeRefNo)
        Me.pnlInvPrintOpt.Controls.Add(Me.LblNLine)
        Me.pnlInvPrintOpt.Controls.Add(Me.chkLPadAddress)
        Me.pnlInvPrintOpt.Location = New System.Drawing.Point(0, 33)
        Me.pnlInvPrintOpt.Name = "pnlInvPrintOpt"
        Me.pnlInvPrintOpt.Size = New System.Drawing.Size(797, 482)
        Me.pnlInvPrintOpt.TabIndex = 410
        Me.pnlInvPrintOpt.Visible = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(394, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(10, 444)
        Me.Label33.TabIndex = 456
        '
        'ChkUDYMRegNo
        '
        Me.ChkUDYMRegNo.AutoSize = True
        Me.ChkUDYMRegNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUDYMRegNo.Location = New System.Drawing.Point(301, 304)
        Me.ChkUDYMRegNo.Name = "ChkUDYMRegNo"
        Me.ChkUDYMRegNo.Size = New System.Drawing.Size(100, 34)
        Me.ChkUDYMRegNo.TabIndex = 671
        Me.ChkUDYMRegNo.Text = "Print Udayam" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reg. No. ?"
        Me.ChkUDYMRegNo.UseVisualStyleBackColor = True
        '
        'chkAgentCopy
        '
        Me.chkAgentCopy.AutoSize = True
        Me.chkAgentCopy.Checked = True
        Me.chkAgentCopy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAgentCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgentCopy.ForeColor = System.Drawing.Color.Black
        Me.chkAgentCopy.Location = New System.Drawing.Point(301, 354)
        Me.chkAgentCopy.Name = "chkAgentCopy"
        Me.chkAgentCopy.Size = New System.Drawing.Size(103, 19)
        Me.chkAgentCopy.TabIndex = 670
        Me.chkAgentCopy.Text = "Quarduplicate"
        Me.chkAgentCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAgentCopy.UseVisualStyleBackColor = True
        '
        'ChkPrntHdrOrg
        '
        Me.ChkPrntHdrOrg.AutoSize = True
        Me.ChkPrntHdrOrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrntHdrOrg.Location = New System.Drawing.Point(239, 24)
        Me.ChkPrntHdrOrg.Name = "ChkPrntHdrOrg"
        Me.ChkPrntHdrOrg.Size = New System.Drawing.Size(137, 19)
        Me.ChkPrntHdrOrg.TabIndex = 669
        Me.ChkPrntHdrOrg.Text = "Original Copy Only ?"
        Me.ChkPrntHdrOrg.UseVisualStyleBackColor = True
        Me.ChkPrntHdrOrg.Visible = False
        '
        'TxtTICmpOur
        '
        Me.TxtTICmpOur.Location = New System.Drawing.Point(539, 459)
        Me.TxtTICmpOur.Name = "TxtTICmpOur"
        Me.TxtTICmpOur.Size = New System.Drawing.Size(244, 20)
        Me.TxtTICmpOur.TabIndex = 668
        '
        'chkTDSTot
        '
        Me.chkTDSTot.AutoSize = True
        Me.chkTDSTot.BackColor = System.Drawing.Color.Transparent
        Me.chkTDSTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTDSTot.Location = New System.Drawing.Point(210, 259)
        Me.chkTDSTot.Name = "chkTDSTot"
        Me.chkTDSTot.Size = New System.Drawing.Size(161, 19)
        Me.chkTDSTot.TabIndex = 663
        Me.chkTDSTot.TabStop = False
        Me.chkTDSTot.Text = "Print Total after TDS/TCS"
        Me.chkTDSTot.UseVisualStyleBackColor = False
        '
        'ChkGdNotBlank
        '
        Me.ChkGdNotBlank.AutoSize = True
        Me.ChkGdNotBlank.BackColor = System.Drawing.Color.Transparent
        Me.ChkGdNotBlank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGdNotBlank.Location = New System.Drawing.Point(15, 312)
        Me.ChkGdNotBlank.Name = "ChkGdNotBlank"
        Me.ChkGdNotBlank.Size = New System.Drawing.Size(243, 19)
        Me.ChkGdNotBlank.TabIndex = 665
        Me.ChkGdNotBlank.TabStop = False
        Me.ChkGdNotBlank.Text = "Keep goods name in next goods entry ?"
        Me.ChkGdNotBlank.UseVisualStyleBackColor = False
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(418, 460)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(118, 15)
        Me.Label155.TabIndex = 667
        Me.Label155.Text = "Replace Company's"
        '
        'ChkGdNmClub
        '
        Me.ChkGdNmClub.AutoSize = True
        Me.ChkGdNmClub.BackColor = System.Drawing.Color.Transparent
        Me.ChkGdNmClub.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGdNmClub.Location = New System.Drawing.Point(210, 240)
        Me.ChkGdNmClub.Name = "ChkGdNmClub"
        Me.ChkGdNmClub.Size = New System.Drawing.Size(181, 19)
        Me.ChkGdNmClub.TabIndex = 651
        Me.ChkGdNmClub.TabStop = False
        Me.ChkGdNmClub.Text = "Print Goodswise in Invoice ?"
        Me.ChkGdNmClub.UseVisualStyleBackColor = False
        '
        'chkPrnInvGrp
        '
        Me.chkPrnInvGrp.AutoSize = True
        Me.chkPrnInvGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrnInvGrp.Location = New System.Drawing.Point(210, 221)
        Me.chkPrnInvGrp.Name = "chkPrnInvGrp"
        Me.chkPrnInvGrp.Size = New System.Drawing.Size(162, 19)
        Me.chkPrnInvGrp.TabIndex = 618
        Me.chkPrnInvGrp.Text = "Print groupwise Goods ?"
        Me.chkPrnInvGrp.UseVisualStyleBackColor = True
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(259, 86)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(46, 15)
        Me.Label152.TabIndex = 651
        Me.Label152.Text = "Format"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(418, 425)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(51, 30)
        Me.Label153.TabIndex = 653
        Me.Label153.Text = "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remark"
        '
        'CboOQFormat
        '
        Me.CboOQFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboOQFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboOQFormat.FormattingEnabled = True
        Me.CboOQFormat.Items.AddRange(New Object() {"Format-1", "Format-2", "Format-3", "Format-4", "Format-5"})
        Me.CboOQFormat.Location = New System.Drawing.Point(307, 82)
        Me.CboOQFormat.Name = "CboOQFormat"
        Me.CboOQFormat.Size = New System.Drawing.Size(77, 23)
        Me.CboOQFormat.TabIndex = 650
        '
        'ChkLPadQuot
        '
        Me.ChkLPadQuot.AutoSize = True
        Me.ChkLPadQuot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLPadQuot.Location = New System.Drawing.Point(239, 63)
        Me.ChkLPadQuot.Name = "ChkLPadQuot"
        Me.ChkLPadQuot.Size = New System.Drawing.Size(150, 19)
        Me.ChkLPadQuot.TabIndex = 649
        Me.ChkLPadQuot.Text = "Quotation on letter pad"
        Me.ChkLPadQuot.UseVisualStyleBackColor = True
        '
        'ChkLPadOrder
        '
        Me.ChkLPadOrder.AutoSize = True
        Me.ChkLPadOrder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
End Namespace
