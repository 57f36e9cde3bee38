Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'TxtALsgst4
        '
        Me.TxtALsgst4.ForeColor = System.Drawing.Color.Black
        Me.TxtALsgst4.HasParentCntrl = True
        Me.TxtALsgst4.HelpFieldName = ""
        Me.TxtALsgst4.HelpImage = Nothing
        Me.TxtALsgst4.HelpKeyField = ""
        Me.TxtALsgst4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALsgst4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst4.Location = New System.Drawing.Point(546, 150)
        Me.TxtALsgst4.MaxValue = 9.99999999999999E+14R
        Me.TxtALsgst4.MinValue = 0.0R
        Me.TxtALsgst4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALsgst4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALsgst4.Name = "TxtALsgst4"
        Me.TxtALsgst4.OpenHelpUp = False
        Me.TxtALsgst4.PinCode = False
        Me.TxtALsgst4.Size = New System.Drawing.Size(81, 21)
        Me.TxtALsgst4.TabIndex = 23
        Me.TxtALsgst4.TableName = ""
        Me.TxtALsgst4.Text = "0"
        Me.TxtALsgst4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst3
        '
        Me.TxtALigst3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALigst3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst3.AllowHelp = False
        Me.TxtALigst3.AllowsNegative = False
        Me.TxtALigst3.AllowsSpaces = True
        Me.TxtALigst3.AllowType = False
        Me.TxtALigst3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALigst3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALigst3.CharCase = False
        Me.TxtALigst3.conStr = Nothing
        Me.TxtALigst3.DecimalsPlaces = CType(2, Short)
        Me.TxtALigst3.Enabled = False
        Me.TxtALigst3.EnableHelpButton = False
        Me.TxtALigst3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALigst3.ForeColor = System.Drawing.Color.Black
        Me.TxtALigst3.HasParentCntrl = True
        Me.TxtALigst3.HelpFieldName = ""
        Me.TxtALigst3.HelpImage = Nothing
        Me.TxtALigst3.HelpKeyField = ""
        Me.TxtALigst3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALigst3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst3.Location = New System.Drawing.Point(464, 126)
        Me.TxtALigst3.MaxValue = 9.99999999999999E+14R
        Me.TxtALigst3.MinValue = 0.0R
        Me.TxtALigst3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALigst3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALigst3.Name = "TxtALigst3"
        Me.TxtALigst3.OpenHelpUp = False
        Me.TxtALigst3.PinCode = False
        Me.TxtALigst3.Size = New System.Drawing.Size(81, 21)
        Me.TxtALigst3.TabIndex = 16
        Me.TxtALigst3.TableName = ""
        Me.TxtALigst3.Text = "0"
        Me.TxtALigst3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst3
        '
        Me.TxtALcgst3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALcgst3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst3.AllowHelp = False
        Me.TxtALcgst3.AllowsNegative = False
        Me.TxtALcgst3.AllowsSpaces = True
        Me.TxtALcgst3.AllowType = False
        Me.TxtALcgst3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALcgst3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALcgst3.CharCase = False
        Me.TxtALcgst3.conStr = Nothing
        Me.TxtALcgst3.DecimalsPlaces = CType(2, Short)
        Me.TxtALcgst3.Enabled = False
        Me.TxtALcgst3.EnableHelpButton = False
        Me.TxtALcgst3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALcgst3.ForeColor = System.Drawing.Color.Black
        Me.TxtALcgst3.HasParentCntrl = True
        Me.TxtALcgst3.HelpFieldName = ""
        Me.TxtALcgst3.HelpImage = Nothing
        Me.TxtALcgst3.HelpKeyField = ""
        Me.TxtALcgst3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALcgst3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst3.Location = New System.Drawing.Point(628, 126)
        Me.TxtALcgst3.MaxValue = 9.99999999999999E+14R
        Me.TxtALcgst3.MinValue = 0.0R
        Me.TxtALcgst3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALcgst3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALcgst3.Name = "TxtALcgst3"
        Me.TxtALcgst3.OpenHelpUp = False
        Me.TxtALcgst3.PinCode = False
        Me.TxtALcgst3.Size = New System.Drawing.Size(81, 21)
        Me.TxtALcgst3.TabIndex = 18
        Me.TxtALcgst3.TableName = ""
        Me.TxtALcgst3.Text = "0"
        Me.TxtALcgst3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst3
        '
        Me.TxtALsgst3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALsgst3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst3.AllowHelp = False
        Me.TxtALsgst3.AllowsNegative = False
        Me.TxtALsgst3.AllowsSpaces = True
        Me.TxtALsgst3.AllowType = False
        Me.TxtALsgst3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALsgst3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALsgst3.CharCase = False
        Me.TxtALsgst3.conStr = Nothing
        Me.TxtALsgst3.DecimalsPlaces = CType(2, Short)
        Me.TxtALsgst3.Enabled = False
        Me.TxtALsgst3.EnableHelpButton = False
        Me.TxtALsgst3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALsgst3.ForeColor = System.Drawing.Color.Black
        Me.TxtALsgst3.HasParentCntrl = True
        Me.TxtALsgst3.HelpFieldName = ""
        Me.TxtALsgst3.HelpImage = Nothing
        Me.TxtALsgst3.HelpKeyField = ""
        Me.TxtALsgst3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALsgst3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst3.Location = New System.Drawing.Point(546, 126)
        Me.TxtALsgst3.MaxValue = 9.99999999999999E+14R
        Me.TxtALsgst3.MinValue = 0.0R
        Me.TxtALsgst3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALsgst3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALsgst3.Name = "TxtALsgst3"
        Me.TxtALsgst3.OpenHelpUp = False
        Me.TxtALsgst3.PinCode = False
        Me.TxtALsgst3.Size = New System.Drawing.Size(81, 21)
        Me.TxtALsgst3.TabIndex = 17
        Me.TxtALsgst3.TableName = ""
        Me.TxtALsgst3.Text = "0"
        Me.TxtALsgst3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst2
        '
        Me.TxtALigst2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALigst2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst2.AllowHelp = False
        Me.TxtALigst2.AllowsNegative = False
        Me.TxtALigst2.AllowsSpaces = True
        Me.TxtALigst2.AllowType = False
        Me.TxtALigst2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALigst2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALigst2.CharCase = False
        Me.TxtALigst2.conStr = Nothing
        Me.TxtALigst2.DecimalsPlaces = CType(2, Short)
        Me.TxtALigst2.Enabled = False
        Me.TxtALigst2.EnableHelpButton = False
        Me.TxtALigst2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALigst2.ForeColor = System.Drawing.Color.Black
        Me.TxtALigst2.HasParentCntrl = True
        Me.TxtALigst2.HelpFieldName = ""
        Me.TxtALigst2.HelpImage = Nothing
        Me.TxtALigst2.HelpKeyField = ""
        Me.TxtALigst2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALigst2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst2.Location = New System.Drawing.Point(464, 102)
        Me.TxtALigst2.MaxValue = 9.99999999999999E+14R
        Me.TxtALigst2.MinValue = 0.0R
        Me.TxtALigst2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALigst2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALigst2.Name = "TxtALigst2"
        Me.TxtALigst2.OpenHelpUp = False
        Me.TxtALigst2.PinCode = False
        Me.TxtALigst2.Size = New System.Drawing.Size(81, 21)
        Me.TxtALigst2.TabIndex = 10
        Me.TxtALigst2.TableName = ""
        Me.TxtALigst2.Text = "0"
        Me.TxtALigst2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst2
        '
        Me.TxtALcgst2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALcgst2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst2.AllowHelp = False
        Me.TxtALcgst2.AllowsNegative = False
        Me.TxtALcgst2.AllowsSpaces = True
        Me.TxtALcgst2.AllowType = False
        Me.TxtALcgst2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALcgst2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALcgst2.CharCase = False
        Me.TxtALcgst2.conStr = Nothing
        Me.TxtALcgst2.DecimalsPlaces = CType(2, Short)
        Me.TxtALcgst2.Enabled = False
        Me.TxtALcgst2.EnableHelpButton = False
        Me.TxtALcgst2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALcgst2.ForeColor = System.Drawing.Color.Black
        Me.TxtALcgst2.HasParentCntrl = True
        Me.TxtALcgst2.HelpFieldName = ""
        Me.TxtALcgst2.HelpImage = Nothing
        Me.TxtALcgst2.HelpKeyField = ""
        Me.TxtALcgst2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALcgst2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst2.Location = New System.Drawing.Point(628, 102)
        Me.TxtALcgst2.MaxValue = 9.99999999999999E+14R
        Me.TxtALcgst2.MinValue = 0.0R
        Me.TxtALcgst2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALcgst2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALcgst2.Name = "TxtALcgst2"
        Me.TxtALcgst2.OpenHelpUp = False
        Me.TxtALcgst2.PinCode = False
        Me.TxtALcgst2.Size = New System.Drawing.Size(81, 21)
        Me.TxtALcgst2.TabIndex = 12
        Me.TxtALcgst2.TableName = ""
        Me.TxtALcgst2.Text = "0"
        Me.TxtALcgst2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst2
        '
        Me.TxtALsgst2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALsgst2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst2.AllowHelp = False
        Me.TxtALsgst2.AllowsNegative = False
        Me.TxtALsgst2.AllowsSpaces = True
        Me.TxtALsgst2.AllowType = False
        Me.TxtALsgst2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALsgst2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALsgst2.CharCase = False
        Me.TxtALsgst2.conStr = Nothing
        Me.TxtALsgst2.DecimalsPlaces = CType(2, Short)
        Me.TxtALsgst2.Enabled = False
        Me.TxtALsgst2.EnableHelpButton = False
        Me.TxtALsgst2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALsgst2.ForeColor = System.Drawing.Color.Black
        Me.TxtALsgst2.HasParentCntrl = True
        Me.TxtALsgst2.HelpFieldName = ""
        Me.TxtALsgst2.HelpImage = Nothing
        Me.TxtALsgst2.HelpKeyField = ""
        Me.TxtALsgst2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALsgst2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst2.Location = New System.Drawing.Point(546, 102)
        Me.TxtALsgst2.MaxValue = 9.99999999999999E+14R
        Me.TxtALsgst2.MinValue = 0.0R
        Me.TxtALsgst2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALsgst2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALsgst2.Name = "TxtALsgst2"
        Me.TxtALsgst2.OpenHelpUp = False
        Me.TxtALsgst2.PinCode = False
        Me.TxtALsgst2.Size = New System.Drawing.Size(81, 21)
        Me.TxtALsgst2.TabIndex = 11
        Me.TxtALsgst2.TableName = ""
        Me.TxtALsgst2.Text = "0"
        Me.TxtALsgst2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst1
        '
        Me.TxtALigst1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALigst1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst1.AllowHelp = False
        Me.TxtALigst1.AllowsNegative = False
        Me.TxtALigst1.AllowsSpaces = True
        Me.TxtALigst1.AllowType = False
        Me.TxtALigst1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALigst1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALigst1.CharCase = False
        Me.TxtALigst1.conStr = Nothing
        Me.TxtALigst1.DecimalsPlaces = CType(2, Short)
        Me.TxtALigst1.Enabled = False
        Me.TxtALigst1.EnableHelpButton = False
        Me.TxtALigst1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALigst1.ForeColor = System.Drawing.Color.Black
        Me.TxtALigst1.HasParentCntrl = True
        Me.TxtALigst1.HelpFieldName = ""
        Me.TxtALigst1.HelpImage = Nothing
        Me.TxtALigst1.HelpKeyField = ""
        Me.TxtALigst1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALigst1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst1.Location = New System.Drawing.Point(464, 78)
        Me.TxtALigst1.MaxValue = 9.99999999999999E+14R
        Me.TxtALigst1.MinValue = 0.0R
        Me.TxtALigst1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALigst1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALigst1.Name = "TxtALigst1"
        Me.TxtALigst1.OpenHelpUp = False
        Me.TxtALigst1.PinCode = False
        Me.TxtALigst1.Size = New System.Drawing.Size(81, 21)
        Me.TxtALigst1.TabIndex = 4
        Me.TxtALigst1.TableName = ""
        Me.TxtALigst1.Text = "0"
        Me.TxtALigst1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst1
        '
        Me.TxtALcgst1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALcgst1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst1.AllowHelp = False
        Me.TxtALcgst1.AllowsNegative = False
        Me.TxtALcgst1.AllowsSpaces = True
        Me.TxtALcgst1.AllowType = False
        Me.TxtALcgst1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALcgst1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALcgst1.CharCase = False
        Me.TxtALcgst1.conStr = Nothing
        Me.TxtALcgst1.DecimalsPlaces = CType(2, Short)
        Me.TxtALcgst1.Enabled = False
        Me.TxtALcgst1.EnableHelpButton = False
        Me.TxtALcgst1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALcgst1.ForeColor = System.Drawing.Color.Black
        Me.TxtALcgst1.HasParentCntrl = True
        Me.TxtALcgst1.HelpFieldName = ""
        Me.TxtALcgst1.HelpImage = Nothing
        Me.TxtALcgst1.HelpKeyField = ""
        Me.TxtALcgst1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALcgst1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst1.Location = New System.Drawing.Point(628, 78)
        Me.TxtALcgst1.MaxValue = 9.99999999999999E+14R
        Me.TxtALcgst1.MinValue = 0.0R
        Me.TxtALcgst1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALcgst1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALcgst1.Name = "TxtALcgst1"
        Me.TxtALcgst1.OpenHelpUp = False
        Me.TxtALcgst1.PinCode = False
        Me.TxtALcgst1.Size = New System.Drawing.Size(81, 21)
        Me.TxtALcgst1.TabIndex = 6
        Me.TxtALcgst1.TableName = ""
        Me.TxtALcgst1.Text = "0"
        Me.TxtALcgst1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst1
        '
        Me.TxtALsgst1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALsgst1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst1.AllowHelp = False
        Me.TxtALsgst1.AllowsNegative = False
        Me.TxtALsgst1.AllowsSpaces = True
        Me.TxtALsgst1.AllowType = False
        Me.TxtALsgst1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALsgst1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALsgst1.CharCase = False
        Me.TxtALsgst1.conStr = Nothing
        Me.TxtALsgst1.DecimalsPlaces = CType(2, Short)
        Me.TxtALsgst1.Enabled = False
        Me.TxtALsgst1.EnableHelpButton = False
        Me.TxtALsgst1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALsgst1.ForeColor = System.Drawing.Color.Black
        Me.TxtALsgst1.HasParentCntrl = True
        Me.TxtALsgst1.HelpFieldName = ""
        Me.TxtALsgst1.HelpImage = Nothing
        Me.TxtALsgst1.HelpKeyField = ""
        Me.TxtALsgst1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALsgst1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst1.Location = New System.Drawing.Point(546, 78)
        Me.TxtALsgst1.MaxValue = 9.99999999999999E+14R
        Me.TxtALsgst1.MinValue = 0.0R
        Me.TxtALsgst1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALsgst1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALsgst1.Name = "TxtALsgst1"
        Me.TxtALsgst1.OpenHelpUp = False
        Me.TxtALsgst1.PinCode = False
        Me.TxtALsgst1.Size = New System.Drawing.Size(81, 21)
        Me.TxtALsgst1.TabIndex = 5
        Me.TxtALsgst1.TableName = ""
        Me.TxtALsgst1.Text = "0"
        Me.TxtALsgst1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(511, 56)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 15)
        Me.Label70.TabIndex = 384
        Me.Label70.Text = "IGST"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(588, 56)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(39, 15)
        Me.Label72.TabIndex = 383
        Me.Label72.Text = "SGST"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(669, 56)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 15)
        Me.Label74.TabIndex = 382
        Me.Label74.Text = "CGST"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(413, 56)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(49, 15)
        Me.Label69.TabIndex = 378
        Me.Label69.Text = "Amount"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(28, 56)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(66, 15)
        Me.Label80.TabIndex = 377
        Me.Label80.Text = "Particulars"
        '
        'TxtALAmt5
        '
        Me.TxtALAmt5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt5.AllowHelp = False
        Me.TxtALAmt5.AllowsNegative = True
        Me.TxtALAmt5.AllowsSpaces = True
        Me.TxtALAmt5.AllowType = False
        Me.TxtALAmt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALAmt5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt5.CharCase = False
        Me.TxtALAmt5.conStr = Nothing
        Me.TxtALAmt5.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt5.EnableHelpButton = False
        Me.TxtALAmt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt5.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt5.HasParentCntrl = True
        Me.TxtALAmt5.HelpFieldName = ""
        Me.TxtALAmt5.HelpImage = Nothing
        Me.TxtALAmt5.HelpKeyField = ""
        Me.TxtALAmt5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt5.Location = New System.Drawing.Point(368, 175)
        Me.TxtALAmt5.MaxLength = 13
        Me.TxtALAmt5.MaxValue = 9.99999999999999E+14R
        Me.TxtALAmt5.MinValue = 0.0R
        Me.TxtALAmt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALAmt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALAmt5.Name = "TxtALAmt5"
        Me.TxtALAmt5.OpenHelpUp = False
        Me.TxtALAmt5.PinCode = False
        Me.TxtALAmt5.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt5.TabIndex = 27
        Me.TxtALAmt5.TableName = ""
        Me.TxtALAmt5.Text = "0"
        Me.TxtALAmt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtAL5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtAL5.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.TxtAL5.DbTableName = "GADDLS"
        Me.TxtAL5.DecimalsPlaces = CType(0, Short)
        Me.TxtAL5.EnableHelpButton = False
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
        Me.TxtAL5.Location = New System.Drawing.Point(28, 175)
        Me.TxtAL5.MaxValue = 9.99999999999999E+14R
        Me.TxtAL5.MinValue = 0.0R
        Me.TxtAL5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F10
        Me.TxtAL5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtAL5.Name = "TxtAL5"
        Me.TxtAL5.OpenHelpUp = True
        Me.TxtAL5.PinCode = False
        Me.TxtAL5.ReadOnly = True
        Me.TxtAL5.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL5.TabIndex = 25
        Me.TxtAL5.TableName = ""
        Me.TxtAL5.TxtSearch = Nothing
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(10, 178)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(14, 15)
        Me.Label81.TabIndex = 375
        Me.Label81.Text = "5"
        '
        'TxtALAmt4
        '
        Me.TxtALAmt4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt4.AllowHelp = False
        Me.TxtALAmt4.AllowsNegative = True
        Me.TxtALAmt4.AllowsSpaces = True
        Me.TxtALAmt4.AllowType = False
        Me.TxtALAmt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALAmt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt4.CharCase = False
        Me.TxtALAmt4.conStr = Nothing
        Me.TxtALAmt4.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt4.EnableHelpButton = False
        Me.TxtALAmt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt4.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt4.HasParentCntrl = True
        Me.TxtALAmt4.HelpFieldName = ""
        Me.TxtALAmt4.HelpImage = Nothing
        Me.TxtALAmt4.HelpKeyField = ""
        Me.TxtALAmt4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt4.Location = New System.Drawing.Point(368, 151)
        Me.TxtALAmt4.MaxLength = 13
        Me.TxtALAmt4.MaxValue = 9.99999999999999E+14R
        Me.TxtALAmt4.MinValue = 0.0R
        Me.TxtALAmt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALAmt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALAmt4.Name = "TxtALAmt4"
        Me.TxtALAmt4.OpenHelpUp = False
        Me.TxtALAmt4.PinCode = False
        Me.TxtALAmt4.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt4.TabIndex = 21
        Me.TxtALAmt4.TableName = ""
        Me.TxtALAmt4.Text = "0"
        Me.TxtALAmt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtAL4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtAL4.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.TxtAL4.DbTableName = "GADDLS"
        Me.TxtAL4.DecimalsPlaces = CType(0, Short)
        Me.TxtAL4.EnableHelpButton = False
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
        Me.TxtAL4.Location = New System.Drawing.Point(28, 151)
        Me.TxtAL4.MaxValue = 9.99999999999999E+14R
        Me.TxtAL4.MinValue = 0.0R
        Me.TxtAL4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F10
        Me.TxtAL4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtAL4.Name = "TxtAL4"
        Me.TxtAL4.OpenHelpUp = True
        Me.TxtAL4.PinCode = False
        Me.TxtAL4.ReadOnly = True
        Me.TxtAL4.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL4.TabIndex = 19
        Me.TxtAL4.TableName = ""
        Me.TxtAL4.TxtSearch = Nothing
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(10, 154)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(14, 15)
        Me.Label82.TabIndex = 372
        Me.Label82.Text = "4"
        '
        'TxtALAmt3
        '
        Me.TxtALAmt3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt3.AllowHelp = False
        Me.TxtALAmt3.AllowsNegative = True
        Me.TxtALAmt3.AllowsSpaces = True
        Me.TxtALAmt3.AllowType = False
        Me.TxtALAmt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALAmt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt3.CharCase = False
        Me.TxtALAmt3.conStr = Nothing
        Me.TxtALAmt3.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt3.EnableHelpButton = False
        Me.TxtALAmt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt3.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt3.HasParentCntrl = True
        Me.TxtALAmt3.HelpFieldName = ""
        Me.TxtALAmt3.HelpImage = Nothing
        Me.TxtALAmt3.HelpKeyField = ""
        Me.TxtALAmt3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt3.Location = New System.Drawing.Point(368, 127)
        Me.TxtALAmt3.MaxLength = 13
        Me.TxtALAmt3.MaxValue = 9.99999999999999E+14R
        Me.TxtALAmt3.MinValue = 0.0R
        Me.TxtALAmt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALAmt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALAmt3.Name = "TxtALAmt3"
        Me.TxtALAmt3.OpenHelpUp = False
        Me.TxtALAmt3.PinCode = False
        Me.TxtALAmt3.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt3.TabIndex = 15
        Me.TxtALAmt3.TableName = ""
        Me.TxtALAmt3.Text = "0"
        Me.TxtALAmt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtAL3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtAL3.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.TxtAL3.DbTableName = "GADDLS"
        Me.TxtAL3.DecimalsPlaces = CType(0, Short)
        Me.TxtAL3.EnableHelpButton = False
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
        Me.TxtAL3.Location = New System.Drawing.Point(28, 127)
        Me.TxtAL3.MaxValue = 9.99999999999999E+14R
        Me.TxtAL3.MinValue = 0.0R
        Me.TxtAL3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F10
        Me.TxtAL3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtAL3.Name = "TxtAL3"
        Me.TxtAL3.OpenHelpUp = True
        Me.TxtAL3.PinCode = False
        Me.TxtAL3.ReadOnly = True
        Me.TxtAL3.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL3.TabIndex = 13
        Me.TxtAL3.TableName = ""
        Me.TxtAL3.TxtSearch = Nothing
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(10, 130)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(14, 15)
        Me.Label83.TabIndex = 369
        Me.Label83.Text = "3"
        '
        'TxtALAmt2
        '
        Me.TxtALAmt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt2.AllowHelp = False
        Me.TxtALAmt2.AllowsNegative = True
        Me.TxtALAmt2.AllowsSpaces = True
        Me.TxtALAmt2.AllowType = False
        Me.TxtALAmt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALAmt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt2.CharCase = False
        Me.TxtALAmt2.conStr = Nothing
        Me.TxtALAmt2.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt2.EnableHelpButton = False
        Me.TxtALAmt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt2.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt2.HasParentCntrl = True
        Me.TxtALAmt2.HelpFieldName = ""
        Me.TxtALAmt2.HelpImage = Nothing
        Me.TxtALAmt2.HelpKeyField = ""
        Me.TxtALAmt2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt2.Location = New System.Drawing.Point(368, 102)
        Me.TxtALAmt2.MaxLength = 13
        Me.TxtALAmt2.MaxValue = 9.99999999999999E+14R
        Me.TxtALAmt2.MinValue = 0.0R
        Me.TxtALAmt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALAmt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALAmt2.Name = "TxtALAmt2"
        Me.TxtALAmt2.OpenHelpUp = False
        Me.TxtALAmt2.PinCode = False
        Me.TxtALAmt2.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt2.TabIndex = 9
        Me.TxtALAmt2.TableName = ""
        Me.TxtALAmt2.Text = "0"
        Me.TxtALAmt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtAL2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtAL2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDb
        Me.TxtAL2.DbTableName = "GADDLS"
        Me.TxtAL2.DecimalsPlaces = CType(0, Short)
        Me.TxtAL2.EnableHelpButton = False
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
        Me.TxtAL2.Location = New System.Drawing.Point(28, 102)
        Me.TxtAL2.MaxValue = 9.99999999999999E+14R
        Me.TxtAL2.MinValue = 0.0R
        Me.TxtAL2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F10
        Me.TxtAL2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtAL2.Name = "TxtAL2"
        Me.TxtAL2.OpenHelpUp = True
        Me.TxtAL2.PinCode = False
        Me.TxtAL2.ReadOnly = True
        Me.TxtAL2.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL2.TabIndex = 7
        Me.TxtAL2.TableName = ""
        Me.TxtAL2.TxtSearch = Nothing
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(10, 105)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(14, 15)
        Me.Label84.TabIndex = 366
        Me.Label84.Text = "2"
        '
        'TxtALAmt1
        '
        Me.TxtALAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt1.AllowHelp = False
        Me.TxtALAmt1.AllowsNegative = True
        Me.TxtALAmt1.AllowsSpaces = True
        Me.TxtALAmt1.AllowType = False
        Me.TxtALAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt1.CharCase = False
        Me.TxtALAmt1.conStr = Nothing
        Me.TxtALAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt1.EnableHelpButton = False
        Me.TxtALAmt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt1.HasParentCntrl = True
        Me.TxtALAmt1.HelpFieldName = ""
        Me.TxtALAmt1.HelpImage = Nothing
        Me.TxtALAmt1.HelpKeyField = ""
        Me.TxtALAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt1.Location = New System.Drawing.Point(368, 78)
        Me.TxtALAmt1.MaxLength = 13
        Me.TxtALAmt1.MaxValue = 9.99999999999999E+14R
        Me.TxtALAmt1.MinValue = 0.0R
        Me.TxtALAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.F9
        Me.TxtALAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.F8
        Me.TxtALAmt1.Name = "TxtALAmt1"
        Me.TxtALAmt1.OpenHelpUp = False
        Me.TxtALAmt1.PinCode = False
        Me.TxtALAmt1.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt1.TabIndex = 3
        Me.TxtALAmt1.TableName = ""
        Me.TxtALAmt1.Text = "0"
        Me.TxtALAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnALBack
        '
        Me.BtnALBack.BackColor = System.Drawing.Color.MistyRose
        Me.BtnALBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnALBack.FlatAppearance.BorderSize = 2
        Me.BtnALBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnALBack.ForeColor = System.Drawing.Color.Black
        Me.BtnALBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnALBack.ImageKey = "(none)"
        Me.BtnALBack.Location = New System.Drawing.Point(750, 4)
    End Sub 'InitializeComponentPart7

End Class
End Namespace
