Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Me.TxtPGSTNoT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPGSTNoT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGSTNoT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGSTNoT.AllowHelp = False
        Me.TxtPGSTNoT.AllowsNegative = False
        Me.TxtPGSTNoT.AllowsSpaces = True
        Me.TxtPGSTNoT.AllowType = False
        Me.TxtPGSTNoT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPGSTNoT.BackColor = System.Drawing.Color.White
        Me.TxtPGSTNoT.CharCase = True
        Me.TxtPGSTNoT.conStr = Nothing
        Me.TxtPGSTNoT.DecimalsPlaces = CType(0, Short)
        Me.TxtPGSTNoT.EnableHelpButton = False
        Me.TxtPGSTNoT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPGSTNoT.ForeColor = System.Drawing.Color.Black
        Me.TxtPGSTNoT.HasParentCntrl = True
        Me.TxtPGSTNoT.HelpFieldName = ""
        Me.TxtPGSTNoT.HelpImage = Nothing
        Me.TxtPGSTNoT.HelpKeyField = ""
        Me.TxtPGSTNoT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPGSTNoT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGSTNoT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGSTNoT.Location = New System.Drawing.Point(168, 76)
        Me.TxtPGSTNoT.MaxLength = 30
        Me.TxtPGSTNoT.MaxValue = 999999999999999.0R
        Me.TxtPGSTNoT.MinValue = 0R
        Me.TxtPGSTNoT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeChar
        Me.TxtPGSTNoT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPGSTNoT.Name = "TxtPGSTNoT"
        Me.TxtPGSTNoT.OpenHelpUp = True
        Me.TxtPGSTNoT.PinCode = False
        Me.TxtPGSTNoT.Size = New System.Drawing.Size(126, 21)
        Me.TxtPGSTNoT.TabIndex = 11
        Me.TxtPGSTNoT.TableName = ""
        '
        'TxtPTypeT
        '
        Me.TxtPTypeT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPTypeT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPTypeT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPTypeT.AllowHelp = False
        Me.TxtPTypeT.AllowsNegative = False
        Me.TxtPTypeT.AllowsSpaces = True
        Me.TxtPTypeT.AllowType = False
        Me.TxtPTypeT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPTypeT.BackColor = System.Drawing.Color.White
        Me.TxtPTypeT.CharCase = True
        Me.TxtPTypeT.conStr = Nothing
        Me.TxtPTypeT.DecimalsPlaces = CType(0, Short)
        Me.TxtPTypeT.EnableHelpButton = False
        Me.TxtPTypeT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPTypeT.ForeColor = System.Drawing.Color.Black
        Me.TxtPTypeT.HasParentCntrl = True
        Me.TxtPTypeT.HelpFieldName = ""
        Me.TxtPTypeT.HelpImage = Nothing
        Me.TxtPTypeT.HelpKeyField = ""
        Me.TxtPTypeT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPTypeT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPTypeT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPTypeT.Location = New System.Drawing.Point(168, 51)
        Me.TxtPTypeT.MaxLength = 30
        Me.TxtPTypeT.MaxValue = 999999999999999.0R
        Me.TxtPTypeT.MinValue = 0R
        Me.TxtPTypeT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeChar
        Me.TxtPTypeT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPTypeT.Name = "TxtPTypeT"
        Me.TxtPTypeT.OpenHelpUp = True
        Me.TxtPTypeT.PinCode = False
        Me.TxtPTypeT.Size = New System.Drawing.Size(126, 21)
        Me.TxtPTypeT.TabIndex = 7
        Me.TxtPTypeT.TableName = ""
        '
        'TxtPNameT
        '
        Me.TxtPNameT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPNameT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPNameT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPNameT.AllowHelp = False
        Me.TxtPNameT.AllowsNegative = False
        Me.TxtPNameT.AllowsSpaces = True
        Me.TxtPNameT.AllowType = False
        Me.TxtPNameT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPNameT.BackColor = System.Drawing.Color.White
        Me.TxtPNameT.CharCase = True
        Me.TxtPNameT.conStr = Nothing
        Me.TxtPNameT.DecimalsPlaces = CType(0, Short)
        Me.TxtPNameT.EnableHelpButton = False
        Me.TxtPNameT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPNameT.ForeColor = System.Drawing.Color.Black
        Me.TxtPNameT.HasParentCntrl = True
        Me.TxtPNameT.HelpFieldName = ""
        Me.TxtPNameT.HelpImage = Nothing
        Me.TxtPNameT.HelpKeyField = ""
        Me.TxtPNameT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPNameT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPNameT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPNameT.Location = New System.Drawing.Point(168, 26)
        Me.TxtPNameT.MaxLength = 30
        Me.TxtPNameT.MaxValue = 999999999999999.0R
        Me.TxtPNameT.MinValue = 0R
        Me.TxtPNameT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeChar
        Me.TxtPNameT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPNameT.Name = "TxtPNameT"
        Me.TxtPNameT.OpenHelpUp = True
        Me.TxtPNameT.PinCode = False
        Me.TxtPNameT.Size = New System.Drawing.Size(126, 21)
        Me.TxtPNameT.TabIndex = 3
        Me.TxtPNameT.TableName = ""
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(15, 5)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(88, 15)
        Me.Label70.TabIndex = 453
        Me.Label70.Text = "Column Name"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(120, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 15)
        Me.Label71.TabIndex = 451
        Me.Label71.Text = "Sr.No."
        '
        'TxtPGSTTYPE
        '
        Me.TxtPGSTTYPE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPGSTTYPE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGSTTYPE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGSTTYPE.AllowHelp = False
        Me.TxtPGSTTYPE.AllowsNegative = False
        Me.TxtPGSTTYPE.AllowsSpaces = True
        Me.TxtPGSTTYPE.AllowType = False
        Me.TxtPGSTTYPE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPGSTTYPE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPGSTTYPE.CharCase = False
        Me.TxtPGSTTYPE.conStr = Nothing
        Me.TxtPGSTTYPE.DecimalsPlaces = CType(0, Short)
        Me.TxtPGSTTYPE.Enabled = False
        Me.TxtPGSTTYPE.EnableHelpButton = False
        Me.TxtPGSTTYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPGSTTYPE.ForeColor = System.Drawing.Color.Black
        Me.TxtPGSTTYPE.HasParentCntrl = True
        Me.TxtPGSTTYPE.HelpFieldName = ""
        Me.TxtPGSTTYPE.HelpImage = Nothing
        Me.TxtPGSTTYPE.HelpKeyField = ""
        Me.TxtPGSTTYPE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPGSTTYPE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGSTTYPE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGSTTYPE.Location = New System.Drawing.Point(132, 201)
        Me.TxtPGSTTYPE.MaxLength = 2
        Me.TxtPGSTTYPE.MaxValue = 999999999999999.0R
        Me.TxtPGSTTYPE.MinValue = 0R
        Me.TxtPGSTTYPE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPGSTTYPE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPGSTTYPE.Name = "TxtPGSTTYPE"
        Me.TxtPGSTTYPE.OpenHelpUp = False
        Me.TxtPGSTTYPE.PinCode = False
        Me.TxtPGSTTYPE.Size = New System.Drawing.Size(17, 21)
        Me.TxtPGSTTYPE.TabIndex = 30
        Me.TxtPGSTTYPE.TableName = ""
        Me.TxtPGSTTYPE.Text = "0"
        Me.TxtPGSTTYPE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkPGSTTYPE
        '
        Me.ChkPGSTTYPE.AutoSize = True
        Me.ChkPGSTTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPGSTTYPE.ForeColor = System.Drawing.Color.Black
        Me.ChkPGSTTYPE.Location = New System.Drawing.Point(15, 202)
        Me.ChkPGSTTYPE.Name = "ChkPGSTTYPE"
        Me.ChkPGSTTYPE.Size = New System.Drawing.Size(83, 19)
        Me.ChkPGSTTYPE.TabIndex = 29
        Me.ChkPGSTTYPE.Text = "GST TYPE"
        Me.ChkPGSTTYPE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPGSTTYPE.UseVisualStyleBackColor = True
        '
        'TxtPCity
        '
        Me.TxtPCity.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPCity.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPCity.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPCity.AllowHelp = False
        Me.TxtPCity.AllowsNegative = False
        Me.TxtPCity.AllowsSpaces = True
        Me.TxtPCity.AllowType = False
        Me.TxtPCity.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPCity.CharCase = False
        Me.TxtPCity.conStr = Nothing
        Me.TxtPCity.DecimalsPlaces = CType(0, Short)
        Me.TxtPCity.Enabled = False
        Me.TxtPCity.EnableHelpButton = False
        Me.TxtPCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPCity.ForeColor = System.Drawing.Color.Black
        Me.TxtPCity.HasParentCntrl = True
        Me.TxtPCity.HelpFieldName = ""
        Me.TxtPCity.HelpImage = Nothing
        Me.TxtPCity.HelpKeyField = ""
        Me.TxtPCity.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPCity.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPCity.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPCity.Location = New System.Drawing.Point(132, 150)
        Me.TxtPCity.MaxLength = 2
        Me.TxtPCity.MaxValue = 999999999999999.0R
        Me.TxtPCity.MinValue = 0R
        Me.TxtPCity.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPCity.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPCity.Name = "TxtPCity"
        Me.TxtPCity.OpenHelpUp = False
        Me.TxtPCity.PinCode = False
        Me.TxtPCity.Size = New System.Drawing.Size(17, 21)
        Me.TxtPCity.TabIndex = 22
        Me.TxtPCity.TableName = ""
        Me.TxtPCity.Text = "0"
        Me.TxtPCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPType
        '
        Me.TxtPType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPType.AllowHelp = False
        Me.TxtPType.AllowsNegative = False
        Me.TxtPType.AllowsSpaces = True
        Me.TxtPType.AllowType = False
        Me.TxtPType.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPType.CharCase = False
        Me.TxtPType.conStr = Nothing
        Me.TxtPType.DecimalsPlaces = CType(0, Short)
        Me.TxtPType.EnableHelpButton = False
        Me.TxtPType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPType.ForeColor = System.Drawing.Color.Black
        Me.TxtPType.HasParentCntrl = True
        Me.TxtPType.HelpFieldName = ""
        Me.TxtPType.HelpImage = Nothing
        Me.TxtPType.HelpKeyField = ""
        Me.TxtPType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPType.Location = New System.Drawing.Point(132, 51)
        Me.TxtPType.MaxLength = 2
        Me.TxtPType.MaxValue = 999999999999999.0R
        Me.TxtPType.MinValue = 0R
        Me.TxtPType.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPType.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPType.Name = "TxtPType"
        Me.TxtPType.OpenHelpUp = False
        Me.TxtPType.PinCode = False
        Me.TxtPType.Size = New System.Drawing.Size(17, 21)
        Me.TxtPType.TabIndex = 6
        Me.TxtPType.TableName = ""
        Me.TxtPType.Text = "2"
        Me.TxtPType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPGSTNo
        '
        Me.TxtPGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGSTNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGSTNo.AllowHelp = False
        Me.TxtPGSTNo.AllowsNegative = False
        Me.TxtPGSTNo.AllowsSpaces = True
        Me.TxtPGSTNo.AllowType = False
        Me.TxtPGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPGSTNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPGSTNo.CharCase = False
        Me.TxtPGSTNo.conStr = Nothing
        Me.TxtPGSTNo.DecimalsPlaces = CType(0, Short)
        Me.TxtPGSTNo.EnableHelpButton = False
        Me.TxtPGSTNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPGSTNo.ForeColor = System.Drawing.Color.Black
        Me.TxtPGSTNo.HasParentCntrl = True
        Me.TxtPGSTNo.HelpFieldName = ""
        Me.TxtPGSTNo.HelpImage = Nothing
        Me.TxtPGSTNo.HelpKeyField = ""
        Me.TxtPGSTNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGSTNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGSTNo.Location = New System.Drawing.Point(132, 76)
        Me.TxtPGSTNo.MaxLength = 2
        Me.TxtPGSTNo.MaxValue = 999999999999999.0R
        Me.TxtPGSTNo.MinValue = 0R
        Me.TxtPGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPGSTNo.Name = "TxtPGSTNo"
        Me.TxtPGSTNo.OpenHelpUp = False
        Me.TxtPGSTNo.PinCode = False
        Me.TxtPGSTNo.Size = New System.Drawing.Size(17, 21)
        Me.TxtPGSTNo.TabIndex = 10
        Me.TxtPGSTNo.TableName = ""
        Me.TxtPGSTNo.Text = "3"
        Me.TxtPGSTNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPName
        '
        Me.TxtPName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPName.AllowHelp = False
        Me.TxtPName.AllowsNegative = False
        Me.TxtPName.AllowsSpaces = True
        Me.TxtPName.AllowType = False
        Me.TxtPName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPName.CharCase = False
        Me.TxtPName.conStr = Nothing
        Me.TxtPName.DecimalsPlaces = CType(0, Short)
        Me.TxtPName.EnableHelpButton = False
        Me.TxtPName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPName.ForeColor = System.Drawing.Color.Black
        Me.TxtPName.HasParentCntrl = True
        Me.TxtPName.HelpFieldName = ""
        Me.TxtPName.HelpImage = Nothing
        Me.TxtPName.HelpKeyField = ""
        Me.TxtPName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPName.Location = New System.Drawing.Point(132, 26)
        Me.TxtPName.MaxLength = 2
        Me.TxtPName.MaxValue = 999999999999999.0R
        Me.TxtPName.MinValue = 0R
        Me.TxtPName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPName.Name = "TxtPName"
        Me.TxtPName.OpenHelpUp = False
        Me.TxtPName.PinCode = False
        Me.TxtPName.Size = New System.Drawing.Size(17, 21)
        Me.TxtPName.TabIndex = 2
        Me.TxtPName.TableName = ""
        Me.TxtPName.Text = "1"
        Me.TxtPName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkPCity
        '
        Me.ChkPCity.AutoSize = True
        Me.ChkPCity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPCity.ForeColor = System.Drawing.Color.Black
        Me.ChkPCity.Location = New System.Drawing.Point(15, 151)
        Me.ChkPCity.Name = "ChkPCity"
        Me.ChkPCity.Size = New System.Drawing.Size(52, 19)
        Me.ChkPCity.TabIndex = 21
        Me.ChkPCity.Text = "CITY"
        Me.ChkPCity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPCity.UseVisualStyleBackColor = True
        '
        'ChkPName
        '
        Me.ChkPName.AutoSize = True
        Me.ChkPName.Checked = True
        Me.ChkPName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPName.Enabled = False
        Me.ChkPName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPName.ForeColor = System.Drawing.Color.Black
        Me.ChkPName.Location = New System.Drawing.Point(15, 27)
        Me.ChkPName.Name = "ChkPName"
        Me.ChkPName.Size = New System.Drawing.Size(99, 19)
        Me.ChkPName.TabIndex = 1
        Me.ChkPName.Text = "PARTY NAME"
        Me.ChkPName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPName.UseVisualStyleBackColor = True
        '
        'ChkPType
        '
        Me.ChkPType.AutoSize = True
        Me.ChkPType.Checked = True
        Me.ChkPType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPType.Enabled = False
        Me.ChkPType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPType.ForeColor = System.Drawing.Color.Black
        Me.ChkPType.Location = New System.Drawing.Point(15, 52)
        Me.ChkPType.Name = "ChkPType"
        Me.ChkPType.Size = New System.Drawing.Size(56, 19)
        Me.ChkPType.TabIndex = 5
        Me.ChkPType.Text = "TYPE"
        Me.ChkPType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPType.UseVisualStyleBackColor = True
        '
        'ChkPgstno
        '
        Me.ChkPgstno.AutoSize = True
        Me.ChkPgstno.Checked = True
        Me.ChkPgstno.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPgstno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPgstno.ForeColor = System.Drawing.Color.Black
        Me.ChkPgstno.Location = New System.Drawing.Point(15, 77)
        Me.ChkPgstno.Name = "ChkPgstno"
        Me.ChkPgstno.Size = New System.Drawing.Size(62, 19)
        Me.ChkPgstno.TabIndex = 9
        Me.ChkPgstno.Text = "GSTIN"
        Me.ChkPgstno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPgstno.UseVisualStyleBackColor = True
        '
        'ChkPArea
        '
        Me.ChkPArea.AutoSize = True
        Me.ChkPArea.Checked = True
        Me.ChkPArea.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPArea.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPArea.ForeColor = System.Drawing.Color.Black
        Me.ChkPArea.Location = New System.Drawing.Point(15, 127)
        Me.ChkPArea.Name = "ChkPArea"
        Me.ChkPArea.Size = New System.Drawing.Size(57, 19)
        Me.ChkPArea.TabIndex = 17
        Me.ChkPArea.Text = "AREA"
        Me.ChkPArea.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPArea.UseVisualStyleBackColor = True
        '
        'ChkPBal
        '
        Me.ChkPBal.AutoSize = True
        Me.ChkPBal.Checked = True
        Me.ChkPBal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPBal.ForeColor = System.Drawing.Color.Black
        Me.ChkPBal.Location = New System.Drawing.Point(15, 102)
        Me.ChkPBal.Name = "ChkPBal"
        Me.ChkPBal.Size = New System.Drawing.Size(81, 19)
        Me.ChkPBal.TabIndex = 13
        Me.ChkPBal.Text = "BALANCE"
        Me.ChkPBal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPBal.UseVisualStyleBackColor = True
        '
        'TxtPBal
        '
        Me.TxtPBal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPBal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPBal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPBal.AllowHelp = False
        Me.TxtPBal.AllowsNegative = False
        Me.TxtPBal.AllowsSpaces = True
        Me.TxtPBal.AllowType = False
        Me.TxtPBal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPBal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPBal.CharCase = False
        Me.TxtPBal.conStr = Nothing
        Me.TxtPBal.DecimalsPlaces = CType(0, Short)
        Me.TxtPBal.EnableHelpButton = False
        Me.TxtPBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPBal.ForeColor = System.Drawing.Color.Black
        Me.TxtPBal.HasParentCntrl = True
        Me.TxtPBal.HelpFieldName = ""
        Me.TxtPBal.HelpImage = Nothing
        Me.TxtPBal.HelpKeyField = ""
        Me.TxtPBal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPBal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPBal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPBal.Location = New System.Drawing.Point(132, 101)
        Me.TxtPBal.MaxLength = 2
        Me.TxtPBal.MaxValue = 999999999999999.0R
        Me.TxtPBal.MinValue = 0R
        Me.TxtPBal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPBal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPBal.Name = "TxtPBal"
        Me.TxtPBal.OpenHelpUp = False
        Me.TxtPBal.PinCode = False
        Me.TxtPBal.Size = New System.Drawing.Size(17, 21)
        Me.TxtPBal.TabIndex = 14
        Me.TxtPBal.TableName = ""
        Me.TxtPBal.Text = "4"
        Me.TxtPBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPState
        '
        Me.TxtPState.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPState.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPState.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPState.AllowHelp = False
        Me.TxtPState.AllowsNegative = False
        Me.TxtPState.AllowsSpaces = True
        Me.TxtPState.AllowType = False
        Me.TxtPState.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPState.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPState.CharCase = False
        Me.TxtPState.conStr = Nothing
        Me.TxtPState.DecimalsPlaces = CType(0, Short)
        Me.TxtPState.Enabled = False
        Me.TxtPState.EnableHelpButton = False
        Me.TxtPState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPState.ForeColor = System.Drawing.Color.Black
        Me.TxtPState.HasParentCntrl = True
        Me.TxtPState.HelpFieldName = ""
        Me.TxtPState.HelpImage = Nothing
        Me.TxtPState.HelpKeyField = ""
        Me.TxtPState.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPState.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPState.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPState.Location = New System.Drawing.Point(132, 175)
        Me.TxtPState.MaxLength = 2
        Me.TxtPState.MaxValue = 999999999999999.0R
        Me.TxtPState.MinValue = 0R
        Me.TxtPState.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPState.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPState.Name = "TxtPState"
        Me.TxtPState.OpenHelpUp = False
        Me.TxtPState.PinCode = False
        Me.TxtPState.Size = New System.Drawing.Size(17, 21)
        Me.TxtPState.TabIndex = 26
        Me.TxtPState.TableName = ""
        Me.TxtPState.Text = "0"
        Me.TxtPState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkPState
        '
        Me.ChkPState.AutoSize = True
        Me.ChkPState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPState.ForeColor = System.Drawing.Color.Black
        Me.ChkPState.Location = New System.Drawing.Point(15, 176)
        Me.ChkPState.Name = "ChkPState"
        Me.ChkPState.Size = New System.Drawing.Size(61, 19)
        Me.ChkPState.TabIndex = 25
        Me.ChkPState.Text = "STATE"
        Me.ChkPState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPState.UseVisualStyleBackColor = True
        '
        'TxtPArea
        '
        Me.TxtPArea.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPArea.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPArea.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPArea.AllowHelp = False
        Me.TxtPArea.AllowsNegative = False
        Me.TxtPArea.AllowsSpaces = True
        Me.TxtPArea.AllowType = False
        Me.TxtPArea.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPArea.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPArea.CharCase = False
        Me.TxtPArea.conStr = Nothing
        Me.TxtPArea.DecimalsPlaces = CType(0, Short)
        Me.TxtPArea.EnableHelpButton = False
        Me.TxtPArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPArea.ForeColor = System.Drawing.Color.Black
        Me.TxtPArea.HasParentCntrl = True
        Me.TxtPArea.HelpFieldName = ""
        Me.TxtPArea.HelpImage = Nothing
        Me.TxtPArea.HelpKeyField = ""
        Me.TxtPArea.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPArea.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPArea.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPArea.Location = New System.Drawing.Point(132, 126)
        Me.TxtPArea.MaxLength = 2
        Me.TxtPArea.MaxValue = 999999999999999.0R
        Me.TxtPArea.MinValue = 0R
        Me.TxtPArea.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtPArea.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtPArea.Name = "TxtPArea"
        Me.TxtPArea.OpenHelpUp = False
        Me.TxtPArea.PinCode = False
        Me.TxtPArea.Size = New System.Drawing.Size(17, 21)
        Me.TxtPArea.TabIndex = 18
        Me.TxtPArea.TableName = ""
        Me.TxtPArea.Text = "5"
        Me.TxtPArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkPartyHelpCol
        '
        Me.ChkPartyHelpCol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChkPartyHelpCol.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkPartyHelpCol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPartyHelpCol.ForeColor = System.Drawing.Color.Black
        Me.ChkPartyHelpCol.Location = New System.Drawing.Point(404, 16)
        Me.ChkPartyHelpCol.Name = "ChkPartyHelpCol"
        Me.ChkPartyHelpCol.Padding = New System.Windows.Forms.Padding(25, 5, 0, 0)
        Me.ChkPartyHelpCol.Size = New System.Drawing.Size(377, 288)
        Me.ChkPartyHelpCol.TabIndex = 3
        Me.ChkPartyHelpCol.Text = "Ledger Party Help Column"
        Me.ChkPartyHelpCol.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ChkPartyHelpCol.UseVisualStyleBackColor = False
        '
        'PnlGdHelpCol
        '
        Me.PnlGdHelpCol.Controls.Add(Me.Label72)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGTYPEW)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGdetailW)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGcessrtW)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGgstrtW)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGhsnW)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGIcodeW)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGNameW)
        Me.PnlGdHelpCol.Controls.Add(Me.Label73)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGdetailT)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGTYPET)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGcessrtT)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGgstrtT)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGhsnT)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGIcodeT)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGNameT)
        Me.PnlGdHelpCol.Controls.Add(Me.Label74)
        Me.PnlGdHelpCol.Controls.Add(Me.Label75)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGTYPE)
        Me.PnlGdHelpCol.Controls.Add(Me.ChkGTYPE)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGdetail)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGcessrt)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGgstrt)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGhsn)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGIcode)
        Me.PnlGdHelpCol.Controls.Add(Me.TxtGName)
        Me.PnlGdHelpCol.Controls.Add(Me.ChkGGSTRT)
        Me.PnlGdHelpCol.Controls.Add(Me.ChkGDETAIL)
        Me.PnlGdHelpCol.Controls.Add(Me.ChkGCESSRT)
        Me.PnlGdHelpCol.Controls.Add(Me.chkGName)
        Me.PnlGdHelpCol.Controls.Add(Me.ChkGHSN)
        Me.PnlGdHelpCol.Controls.Add(Me.ChkGICODE)
        Me.PnlGdHelpCol.Enabled = False
        Me.PnlGdHelpCol.Location = New System.Drawing.Point(30, 46)
        Me.PnlGdHelpCol.Name = "PnlGdHelpCol"
        Me.PnlGdHelpCol.Size = New System.Drawing.Size(346, 219)
        Me.PnlGdHelpCol.TabIndex = 2
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(293, 12)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(38, 15)
        Me.Label72.TabIndex = 469
        Me.Label72.Text = "Width"
        '
        'TxtGTYPEW
        '
        Me.TxtGTYPEW.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTYPEW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTYPEW.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTYPEW.AllowHelp = False
        Me.TxtGTYPEW.AllowsNegative = False
        Me.TxtGTYPEW.AllowsSpaces = True
        Me.TxtGTYPEW.AllowType = False
        Me.TxtGTYPEW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGTYPEW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGTYPEW.CharCase = False
        Me.TxtGTYPEW.conStr = Nothing
        Me.TxtGTYPEW.DecimalsPlaces = CType(0, Short)
        Me.TxtGTYPEW.Enabled = False
        Me.TxtGTYPEW.EnableHelpButton = False
        Me.TxtGTYPEW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTYPEW.ForeColor = System.Drawing.Color.Black
        Me.TxtGTYPEW.HasParentCntrl = True
        Me.TxtGTYPEW.HelpFieldName = ""
        Me.TxtGTYPEW.HelpImage = Nothing
        Me.TxtGTYPEW.HelpKeyField = ""
        Me.TxtGTYPEW.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTYPEW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTYPEW.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTYPEW.Location = New System.Drawing.Point(302, 158)
        Me.TxtGTYPEW.MaxLength = 2
        Me.TxtGTYPEW.MaxValue = 999999999999999.0R
        Me.TxtGTYPEW.MinValue = 0R
        Me.TxtGTYPEW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtGTYPEW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGTYPEW.Name = "TxtGTYPEW"
        Me.TxtGTYPEW.OpenHelpUp = False
        Me.TxtGTYPEW.PinCode = False
        Me.TxtGTYPEW.Size = New System.Drawing.Size(21, 21)
        Me.TxtGTYPEW.TabIndex = 24
        Me.TxtGTYPEW.TableName = ""
        Me.TxtGTYPEW.Text = "10"
        Me.TxtGTYPEW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGdetailW
        '
        Me.TxtGdetailW.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGdetailW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdetailW.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdetailW.AllowHelp = False
        Me.TxtGdetailW.AllowsNegative = False
        Me.TxtGdetailW.AllowsSpaces = True
        Me.TxtGdetailW.AllowType = False
        Me.TxtGdetailW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGdetailW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGdetailW.CharCase = False
        Me.TxtGdetailW.conStr = Nothing
        Me.TxtGdetailW.DecimalsPlaces = CType(0, Short)
        Me.TxtGdetailW.Enabled = False
        Me.TxtGdetailW.EnableHelpButton = False
        Me.TxtGdetailW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdetailW.ForeColor = System.Drawing.Color.Black
        Me.TxtGdetailW.HasParentCntrl = True
        Me.TxtGdetailW.HelpFieldName = ""
        Me.TxtGdetailW.HelpImage = Nothing
        Me.TxtGdetailW.HelpKeyField = ""
        Me.TxtGdetailW.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGdetailW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdetailW.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdetailW.Location = New System.Drawing.Point(302, 183)
        Me.TxtGdetailW.MaxLength = 2
        Me.TxtGdetailW.MaxValue = 999999999999999.0R
        Me.TxtGdetailW.MinValue = 0R
        Me.TxtGdetailW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtGdetailW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGdetailW.Name = "TxtGdetailW"
        Me.TxtGdetailW.OpenHelpUp = False
        Me.TxtGdetailW.PinCode = False
        Me.TxtGdetailW.Size = New System.Drawing.Size(21, 21)
        Me.TxtGdetailW.TabIndex = 28
        Me.TxtGdetailW.TableName = ""
        Me.TxtGdetailW.Text = "20"
        Me.TxtGdetailW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGcessrtW
        '
        Me.TxtGcessrtW.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGcessrtW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGcessrtW.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGcessrtW.AllowHelp = False
        Me.TxtGcessrtW.AllowsNegative = False
        Me.TxtGcessrtW.AllowsSpaces = True
        Me.TxtGcessrtW.AllowType = False
        Me.TxtGcessrtW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGcessrtW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGcessrtW.CharCase = False
        Me.TxtGcessrtW.conStr = Nothing
        Me.TxtGcessrtW.DecimalsPlaces = CType(0, Short)
        Me.TxtGcessrtW.Enabled = False
        Me.TxtGcessrtW.EnableHelpButton = False
        Me.TxtGcessrtW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGcessrtW.ForeColor = System.Drawing.Color.Black
        Me.TxtGcessrtW.HasParentCntrl = True
        Me.TxtGcessrtW.HelpFieldName = ""
        Me.TxtGcessrtW.HelpImage = Nothing
        Me.TxtGcessrtW.HelpKeyField = ""
        Me.TxtGcessrtW.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGcessrtW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGcessrtW.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGcessrtW.Location = New System.Drawing.Point(302, 133)
        Me.TxtGcessrtW.MaxLength = 2
        Me.TxtGcessrtW.MaxValue = 999999999999999.0R
        Me.TxtGcessrtW.MinValue = 0R
        Me.TxtGcessrtW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtGcessrtW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGcessrtW.Name = "TxtGcessrtW"
        Me.TxtGcessrtW.OpenHelpUp = False
        Me.TxtGcessrtW.PinCode = False
        Me.TxtGcessrtW.Size = New System.Drawing.Size(21, 21)
        Me.TxtGcessrtW.TabIndex = 20
        Me.TxtGcessrtW.TableName = ""
        Me.TxtGcessrtW.Text = "5"
        Me.TxtGcessrtW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGgstrtW
        '
        Me.TxtGgstrtW.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGgstrtW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGgstrtW.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGgstrtW.AllowHelp = False
        Me.TxtGgstrtW.AllowsNegative = False
        Me.TxtGgstrtW.AllowsSpaces = True
        Me.TxtGgstrtW.AllowType = False
        Me.TxtGgstrtW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGgstrtW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGgstrtW.CharCase = False
        Me.TxtGgstrtW.conStr = Nothing
        Me.TxtGgstrtW.DecimalsPlaces = CType(0, Short)
        Me.TxtGgstrtW.Enabled = False
        Me.TxtGgstrtW.EnableHelpButton = False
        Me.TxtGgstrtW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGgstrtW.ForeColor = System.Drawing.Color.Black
        Me.TxtGgstrtW.HasParentCntrl = True
        Me.TxtGgstrtW.HelpFieldName = ""
        Me.TxtGgstrtW.HelpImage = Nothing
        Me.TxtGgstrtW.HelpKeyField = ""
        Me.TxtGgstrtW.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGgstrtW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGgstrtW.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGgstrtW.Location = New System.Drawing.Point(302, 108)
        Me.TxtGgstrtW.MaxLength = 2
        Me.TxtGgstrtW.MaxValue = 999999999999999.0R
        Me.TxtGgstrtW.MinValue = 0R
        Me.TxtGgstrtW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtGgstrtW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGgstrtW.Name = "TxtGgstrtW"
        Me.TxtGgstrtW.OpenHelpUp = False
        Me.TxtGgstrtW.PinCode = False
        Me.TxtGgstrtW.Size = New System.Drawing.Size(21, 21)
        Me.TxtGgstrtW.TabIndex = 16
        Me.TxtGgstrtW.TableName = ""
        Me.TxtGgstrtW.Text = "5"
        Me.TxtGgstrtW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGhsnW
        '
        Me.TxtGhsnW.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGhsnW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsnW.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsnW.AllowHelp = False
        Me.TxtGhsnW.AllowsNegative = False
        Me.TxtGhsnW.AllowsSpaces = True
        Me.TxtGhsnW.AllowType = False
        Me.TxtGhsnW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGhsnW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGhsnW.CharCase = False
        Me.TxtGhsnW.conStr = Nothing
        Me.TxtGhsnW.DecimalsPlaces = CType(0, Short)
        Me.TxtGhsnW.Enabled = False
        Me.TxtGhsnW.EnableHelpButton = False
        Me.TxtGhsnW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGhsnW.ForeColor = System.Drawing.Color.Black
        Me.TxtGhsnW.HasParentCntrl = True
        Me.TxtGhsnW.HelpFieldName = ""
        Me.TxtGhsnW.HelpImage = Nothing
        Me.TxtGhsnW.HelpKeyField = ""
        Me.TxtGhsnW.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGhsnW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsnW.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsnW.Location = New System.Drawing.Point(302, 83)
        Me.TxtGhsnW.MaxLength = 2
        Me.TxtGhsnW.MaxValue = 999999999999999.0R
        Me.TxtGhsnW.MinValue = 0R
        Me.TxtGhsnW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtGhsnW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGhsnW.Name = "TxtGhsnW"
        Me.TxtGhsnW.OpenHelpUp = False
        Me.TxtGhsnW.PinCode = False
        Me.TxtGhsnW.Size = New System.Drawing.Size(21, 21)
        Me.TxtGhsnW.TabIndex = 12
        Me.TxtGhsnW.TableName = ""
        Me.TxtGhsnW.Text = "7"
        Me.TxtGhsnW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGIcodeW
        '
        Me.TxtGIcodeW.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGIcodeW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGIcodeW.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGIcodeW.AllowHelp = False
        Me.TxtGIcodeW.AllowsNegative = False
        Me.TxtGIcodeW.AllowsSpaces = True
        Me.TxtGIcodeW.AllowType = False
        Me.TxtGIcodeW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGIcodeW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGIcodeW.CharCase = False
        Me.TxtGIcodeW.conStr = Nothing
        Me.TxtGIcodeW.DecimalsPlaces = CType(0, Short)
        Me.TxtGIcodeW.Enabled = False
        Me.TxtGIcodeW.EnableHelpButton = False
        Me.TxtGIcodeW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGIcodeW.ForeColor = System.Drawing.Color.Black
        Me.TxtGIcodeW.HasParentCntrl = True
        Me.TxtGIcodeW.HelpFieldName = ""
        Me.TxtGIcodeW.HelpImage = Nothing
        Me.TxtGIcodeW.HelpKeyField = ""
        Me.TxtGIcodeW.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGIcodeW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGIcodeW.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGIcodeW.Location = New System.Drawing.Point(302, 58)
        Me.TxtGIcodeW.MaxLength = 2
        Me.TxtGIcodeW.MaxValue = 999999999999999.0R
        Me.TxtGIcodeW.MinValue = 0R
        Me.TxtGIcodeW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtGIcodeW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGIcodeW.Name = "TxtGIcodeW"
        Me.TxtGIcodeW.OpenHelpUp = False
        Me.TxtGIcodeW.PinCode = False
        Me.TxtGIcodeW.Size = New System.Drawing.Size(21, 21)
        Me.TxtGIcodeW.TabIndex = 8
        Me.TxtGIcodeW.TableName = ""
        Me.TxtGIcodeW.Text = "10"
        Me.TxtGIcodeW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGNameW
        '
        Me.TxtGNameW.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGNameW.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNameW.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNameW.AllowHelp = False
        Me.TxtGNameW.AllowsNegative = False
        Me.TxtGNameW.AllowsSpaces = True
        Me.TxtGNameW.AllowType = False
        Me.TxtGNameW.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGNameW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGNameW.CharCase = False
        Me.TxtGNameW.conStr = Nothing
        Me.TxtGNameW.DecimalsPlaces = CType(0, Short)
        Me.TxtGNameW.Enabled = False
        Me.TxtGNameW.EnableHelpButton = False
        Me.TxtGNameW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGNameW.ForeColor = System.Drawing.Color.Black
        Me.TxtGNameW.HasParentCntrl = True
        Me.TxtGNameW.HelpFieldName = ""
        Me.TxtGNameW.HelpImage = Nothing
        Me.TxtGNameW.HelpKeyField = ""
        Me.TxtGNameW.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNameW.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNameW.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNameW.Location = New System.Drawing.Point(302, 33)
        Me.TxtGNameW.MaxLength = 2
        Me.TxtGNameW.MaxValue = 999999999999999.0R
        Me.TxtGNameW.MinValue = 0R
        Me.TxtGNameW.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeDecimal
        Me.TxtGNameW.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGNameW.Name = "TxtGNameW"
        Me.TxtGNameW.OpenHelpUp = False
        Me.TxtGNameW.PinCode = False
        Me.TxtGNameW.Size = New System.Drawing.Size(21, 21)
        Me.TxtGNameW.TabIndex = 4
        Me.TxtGNameW.TableName = ""
        Me.TxtGNameW.Text = "15"
        Me.TxtGNameW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(165, 12)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(30, 15)
        Me.Label73.TabIndex = 461
        Me.Label73.Text = "Title"
        '
        'TxtGdetailT
        '
        Me.TxtGdetailT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGdetailT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdetailT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdetailT.AllowHelp = False
        Me.TxtGdetailT.AllowsNegative = False
        Me.TxtGdetailT.AllowsSpaces = True
        Me.TxtGdetailT.AllowType = False
        Me.TxtGdetailT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGdetailT.BackColor = System.Drawing.Color.White
        Me.TxtGdetailT.CharCase = True
        Me.TxtGdetailT.conStr = Nothing
        Me.TxtGdetailT.DecimalsPlaces = CType(0, Short)
        Me.TxtGdetailT.EnableHelpButton = False
        Me.TxtGdetailT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdetailT.ForeColor = System.Drawing.Color.Black
        Me.TxtGdetailT.HasParentCntrl = True
        Me.TxtGdetailT.HelpFieldName = ""
        Me.TxtGdetailT.HelpImage = Nothing
        Me.TxtGdetailT.HelpKeyField = ""
        Me.TxtGdetailT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGdetailT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdetailT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdetailT.Location = New System.Drawing.Point(165, 183)
        Me.TxtGdetailT.MaxLength = 30
        Me.TxtGdetailT.MaxValue = 999999999999999.0R
        Me.TxtGdetailT.MinValue = 0R
        Me.TxtGdetailT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TypeChar
        Me.TxtGdetailT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGdetailT.Name = "TxtGdetailT"
        Me.TxtGdetailT.OpenHelpUp = True
        Me.TxtGdetailT.PinCode = False
        Me.TxtGdetailT.Size = New System.Drawing.Size(126, 21)
    End Sub

End Class
End Namespace
