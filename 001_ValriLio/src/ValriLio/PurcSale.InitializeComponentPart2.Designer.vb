Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.txtKC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKC.CharCase = False
        Me.txtKC.conStr = Nothing
        Me.txtKC.DecimalsPlaces = CType(2, Short)
        Me.txtKC.EnableHelpButton = False
        Me.txtKC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKC.ForeColor = System.Drawing.Color.Black
        Me.txtKC.HasParentCntrl = True
        Me.txtKC.HelpFieldName = ""
        Me.txtKC.HelpImage = Nothing
        Me.txtKC.HelpKeyField = ""
        Me.txtKC.InActiveBackColor = System.Drawing.Color.White
        Me.txtKC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKC.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKC.Location = New System.Drawing.Point(147, 71)
        Me.txtKC.MaxValue = 999999999999999.0R
        Me.txtKC.MinValue = 0R
        Me.txtKC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.txtKC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.txtKC.Name = "txtKC"
        Me.txtKC.OpenHelpUp = False
        Me.txtKC.PinCode = False
        Me.txtKC.Size = New System.Drawing.Size(94, 14)
        Me.txtKC.TabIndex = 298
        Me.txtKC.TableName = ""
        Me.txtKC.Text = "0"
        Me.txtKC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKCRt
        '
        Me.txtKCRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKCRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCRt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKCRt.AllowHelp = False
        Me.txtKCRt.AllowsNegative = False
        Me.txtKCRt.AllowsSpaces = True
        Me.txtKCRt.AllowType = False
        Me.txtKCRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.txtKCRt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKCRt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKCRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKCRt.CharCase = False
        Me.txtKCRt.conStr = Nothing
        Me.txtKCRt.DecimalsPlaces = CType(2, Short)
        Me.txtKCRt.EnableHelpButton = False
        Me.txtKCRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKCRt.ForeColor = System.Drawing.Color.Black
        Me.txtKCRt.HasParentCntrl = True
        Me.txtKCRt.HelpFieldName = ""
        Me.txtKCRt.HelpImage = Nothing
        Me.txtKCRt.HelpKeyField = ""
        Me.txtKCRt.InActiveBackColor = System.Drawing.Color.White
        Me.txtKCRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCRt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKCRt.Location = New System.Drawing.Point(79, 71)
        Me.txtKCRt.MaxValue = 999999999999999.0R
        Me.txtKCRt.MinValue = 0R
        Me.txtKCRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.txtKCRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.txtKCRt.Name = "txtKCRt"
        Me.txtKCRt.OpenHelpUp = False
        Me.txtKCRt.PinCode = False
        Me.txtKCRt.Size = New System.Drawing.Size(43, 14)
        Me.txtKCRt.TabIndex = 297
        Me.txtKCRt.TableName = ""
        Me.txtKCRt.Text = "0"
        Me.txtKCRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(3, 54)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 14)
        Me.Label40.TabIndex = 295
        Me.Label40.Text = "SBC @"
        '
        'TxtSBC
        '
        Me.TxtSBC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSBC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBC.AllowHelp = False
        Me.TxtSBC.AllowsNegative = False
        Me.TxtSBC.AllowsSpaces = True
        Me.TxtSBC.AllowType = False
        Me.TxtSBC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtSBC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSBC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSBC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSBC.CharCase = False
        Me.TxtSBC.conStr = Nothing
        Me.TxtSBC.DecimalsPlaces = CType(2, Short)
        Me.TxtSBC.EnableHelpButton = False
        Me.TxtSBC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSBC.ForeColor = System.Drawing.Color.Black
        Me.TxtSBC.HasParentCntrl = True
        Me.TxtSBC.HelpFieldName = ""
        Me.TxtSBC.HelpImage = Nothing
        Me.TxtSBC.HelpKeyField = ""
        Me.TxtSBC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSBC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBC.Location = New System.Drawing.Point(147, 55)
        Me.TxtSBC.MaxValue = 999999999999999.0R
        Me.TxtSBC.MinValue = 0R
        Me.TxtSBC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtSBC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtSBC.Name = "TxtSBC"
        Me.TxtSBC.OpenHelpUp = False
        Me.TxtSBC.PinCode = False
        Me.TxtSBC.Size = New System.Drawing.Size(94, 14)
        Me.TxtSBC.TabIndex = 264
        Me.TxtSBC.TableName = ""
        Me.TxtSBC.Text = "0"
        Me.TxtSBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSBCRt
        '
        Me.TxtSBCRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSBCRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBCRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBCRt.AllowHelp = False
        Me.TxtSBCRt.AllowsNegative = False
        Me.TxtSBCRt.AllowsSpaces = True
        Me.TxtSBCRt.AllowType = False
        Me.TxtSBCRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtSBCRt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSBCRt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSBCRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSBCRt.CharCase = False
        Me.TxtSBCRt.conStr = Nothing
        Me.TxtSBCRt.DecimalsPlaces = CType(2, Short)
        Me.TxtSBCRt.EnableHelpButton = False
        Me.TxtSBCRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSBCRt.ForeColor = System.Drawing.Color.Black
        Me.TxtSBCRt.HasParentCntrl = True
        Me.TxtSBCRt.HelpFieldName = ""
        Me.TxtSBCRt.HelpImage = Nothing
        Me.TxtSBCRt.HelpKeyField = ""
        Me.TxtSBCRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSBCRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBCRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBCRt.Location = New System.Drawing.Point(79, 55)
        Me.TxtSBCRt.MaxValue = 999999999999999.0R
        Me.TxtSBCRt.MinValue = 0R
        Me.TxtSBCRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtSBCRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtSBCRt.Name = "TxtSBCRt"
        Me.TxtSBCRt.OpenHelpUp = False
        Me.TxtSBCRt.PinCode = False
        Me.TxtSBCRt.Size = New System.Drawing.Size(43, 14)
        Me.TxtSBCRt.TabIndex = 263
        Me.TxtSBCRt.TableName = ""
        Me.TxtSBCRt.Text = "0"
        Me.TxtSBCRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSTA
        '
        Me.txtSTA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSTA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSTA.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSTA.AllowHelp = False
        Me.txtSTA.AllowsNegative = False
        Me.txtSTA.AllowsSpaces = True
        Me.txtSTA.AllowType = False
        Me.txtSTA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.txtSTA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSTA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSTA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSTA.CharCase = False
        Me.txtSTA.conStr = Nothing
        Me.txtSTA.DecimalsPlaces = CType(2, Short)
        Me.txtSTA.EnableHelpButton = False
        Me.txtSTA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTA.ForeColor = System.Drawing.Color.Black
        Me.txtSTA.HasParentCntrl = True
        Me.txtSTA.HelpFieldName = ""
        Me.txtSTA.HelpImage = Nothing
        Me.txtSTA.HelpKeyField = ""
        Me.txtSTA.InActiveBackColor = System.Drawing.Color.White
        Me.txtSTA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSTA.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSTA.Location = New System.Drawing.Point(147, 1)
        Me.txtSTA.MaxValue = 999999999999999.0R
        Me.txtSTA.MinValue = 0R
        Me.txtSTA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.txtSTA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.txtSTA.Name = "txtSTA"
        Me.txtSTA.OpenHelpUp = False
        Me.txtSTA.PinCode = False
        Me.txtSTA.Size = New System.Drawing.Size(94, 14)
        Me.txtSTA.TabIndex = 258
        Me.txtSTA.TableName = ""
        Me.txtSTA.Text = "0"
        Me.txtSTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSTP
        '
        Me.txtSTP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSTP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSTP.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSTP.AllowHelp = False
        Me.txtSTP.AllowsNegative = False
        Me.txtSTP.AllowsSpaces = True
        Me.txtSTP.AllowType = False
        Me.txtSTP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.txtSTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSTP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSTP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSTP.CharCase = False
        Me.txtSTP.conStr = Nothing
        Me.txtSTP.DecimalsPlaces = CType(2, Short)
        Me.txtSTP.EnableHelpButton = False
        Me.txtSTP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTP.ForeColor = System.Drawing.Color.Black
        Me.txtSTP.HasParentCntrl = True
        Me.txtSTP.HelpFieldName = ""
        Me.txtSTP.HelpImage = Nothing
        Me.txtSTP.HelpKeyField = ""
        Me.txtSTP.InActiveBackColor = System.Drawing.Color.White
        Me.txtSTP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSTP.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSTP.Location = New System.Drawing.Point(79, 1)
        Me.txtSTP.MaxValue = 999999999999999.0R
        Me.txtSTP.MinValue = 0R
        Me.txtSTP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.txtSTP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.txtSTP.Name = "txtSTP"
        Me.txtSTP.OpenHelpUp = False
        Me.txtSTP.PinCode = False
        Me.txtSTP.Size = New System.Drawing.Size(43, 14)
        Me.txtSTP.TabIndex = 257
        Me.txtSTP.TableName = ""
        Me.txtSTP.Text = "0"
        Me.txtSTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSHEP
        '
        Me.TxtSHEP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSHEP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEP.AllowHelp = False
        Me.TxtSHEP.AllowsNegative = False
        Me.TxtSHEP.AllowsSpaces = True
        Me.TxtSHEP.AllowType = False
        Me.TxtSHEP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtSHEP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSHEP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSHEP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSHEP.CharCase = False
        Me.TxtSHEP.conStr = Nothing
        Me.TxtSHEP.DecimalsPlaces = CType(2, Short)
        Me.TxtSHEP.EnableHelpButton = False
        Me.TxtSHEP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSHEP.ForeColor = System.Drawing.Color.Black
        Me.TxtSHEP.HasParentCntrl = True
        Me.TxtSHEP.HelpFieldName = ""
        Me.TxtSHEP.HelpImage = Nothing
        Me.TxtSHEP.HelpKeyField = ""
        Me.TxtSHEP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSHEP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEP.Location = New System.Drawing.Point(79, 37)
        Me.TxtSHEP.MaxValue = 999999999999999.0R
        Me.TxtSHEP.MinValue = 0R
        Me.TxtSHEP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtSHEP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtSHEP.Name = "TxtSHEP"
        Me.TxtSHEP.OpenHelpUp = False
        Me.TxtSHEP.PinCode = False
        Me.TxtSHEP.Size = New System.Drawing.Size(43, 14)
        Me.TxtSHEP.TabIndex = 261
        Me.TxtSHEP.TableName = ""
        Me.TxtSHEP.Text = "0"
        Me.TxtSHEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSHEA
        '
        Me.TxtSHEA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSHEA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEA.AllowHelp = False
        Me.TxtSHEA.AllowsNegative = False
        Me.TxtSHEA.AllowsSpaces = True
        Me.TxtSHEA.AllowType = False
        Me.TxtSHEA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtSHEA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSHEA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSHEA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSHEA.CharCase = False
        Me.TxtSHEA.conStr = Nothing
        Me.TxtSHEA.DecimalsPlaces = CType(2, Short)
        Me.TxtSHEA.EnableHelpButton = False
        Me.TxtSHEA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSHEA.ForeColor = System.Drawing.Color.Black
        Me.TxtSHEA.HasParentCntrl = True
        Me.TxtSHEA.HelpFieldName = ""
        Me.TxtSHEA.HelpImage = Nothing
        Me.TxtSHEA.HelpKeyField = ""
        Me.TxtSHEA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSHEA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEA.Location = New System.Drawing.Point(147, 37)
        Me.TxtSHEA.MaxValue = 999999999999999.0R
        Me.TxtSHEA.MinValue = 0R
        Me.TxtSHEA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtSHEA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtSHEA.Name = "TxtSHEA"
        Me.TxtSHEA.OpenHelpUp = False
        Me.TxtSHEA.PinCode = False
        Me.TxtSHEA.Size = New System.Drawing.Size(94, 14)
        Me.TxtSHEA.TabIndex = 262
        Me.TxtSHEA.TableName = ""
        Me.TxtSHEA.Text = "0"
        Me.TxtSHEA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(3, 36)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 14)
        Me.Label36.TabIndex = 255
        Me.Label36.Text = "SHE @"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(3, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(67, 14)
        Me.Label43.TabIndex = 263
        Me.Label43.Text = "Edu.Cess @"
        '
        'txtSEP
        '
        Me.txtSEP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSEP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSEP.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSEP.AllowHelp = False
        Me.txtSEP.AllowsNegative = False
        Me.txtSEP.AllowsSpaces = True
        Me.txtSEP.AllowType = False
        Me.txtSEP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.txtSEP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSEP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSEP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSEP.CharCase = False
        Me.txtSEP.conStr = Nothing
        Me.txtSEP.DecimalsPlaces = CType(2, Short)
        Me.txtSEP.EnableHelpButton = False
        Me.txtSEP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSEP.ForeColor = System.Drawing.Color.Black
        Me.txtSEP.HasParentCntrl = True
        Me.txtSEP.HelpFieldName = ""
        Me.txtSEP.HelpImage = Nothing
        Me.txtSEP.HelpKeyField = ""
        Me.txtSEP.InActiveBackColor = System.Drawing.Color.White
        Me.txtSEP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSEP.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSEP.Location = New System.Drawing.Point(79, 19)
        Me.txtSEP.MaxValue = 999999999999999.0R
        Me.txtSEP.MinValue = 0R
        Me.txtSEP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.txtSEP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.txtSEP.Name = "txtSEP"
        Me.txtSEP.OpenHelpUp = False
        Me.txtSEP.PinCode = False
        Me.txtSEP.Size = New System.Drawing.Size(43, 14)
        Me.txtSEP.TabIndex = 259
        Me.txtSEP.TableName = ""
        Me.txtSEP.Text = "0"
        Me.txtSEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSEA
        '
        Me.txtSEA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSEA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSEA.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSEA.AllowHelp = False
        Me.txtSEA.AllowsNegative = False
        Me.txtSEA.AllowsSpaces = True
        Me.txtSEA.AllowType = False
        Me.txtSEA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.txtSEA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSEA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSEA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSEA.CharCase = False
        Me.txtSEA.conStr = Nothing
        Me.txtSEA.DecimalsPlaces = CType(2, Short)
        Me.txtSEA.EnableHelpButton = False
        Me.txtSEA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSEA.ForeColor = System.Drawing.Color.Black
        Me.txtSEA.HasParentCntrl = True
        Me.txtSEA.HelpFieldName = ""
        Me.txtSEA.HelpImage = Nothing
        Me.txtSEA.HelpKeyField = ""
        Me.txtSEA.InActiveBackColor = System.Drawing.Color.White
        Me.txtSEA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSEA.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSEA.Location = New System.Drawing.Point(147, 19)
        Me.txtSEA.MaxValue = 999999999999999.0R
        Me.txtSEA.MinValue = 0R
        Me.txtSEA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.txtSEA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.txtSEA.Name = "txtSEA"
        Me.txtSEA.OpenHelpUp = False
        Me.txtSEA.PinCode = False
        Me.txtSEA.Size = New System.Drawing.Size(94, 14)
        Me.txtSEA.TabIndex = 260
        Me.txtSEA.TableName = ""
        Me.txtSEA.Text = "0"
        Me.txtSEA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(78, 14)
        Me.Label44.TabIndex = 264
        Me.Label44.Text = "Service Tax @"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(121, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 14)
        Me.Label9.TabIndex = 300
        Me.Label9.Text = "%"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(121, 54)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(17, 14)
        Me.Label39.TabIndex = 296
        Me.Label39.Text = "%"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(121, 4)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 14)
        Me.Label42.TabIndex = 265
        Me.Label42.Text = "%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(121, 38)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 14)
        Me.Label35.TabIndex = 256
        Me.Label35.Text = "%"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(121, 21)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 14)
        Me.Label41.TabIndex = 266
        Me.Label41.Text = "%"
        '
        'ChkBillType
        '
        Me.ChkBillType.AutoSize = True
        Me.ChkBillType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBillType.ForeColor = System.Drawing.Color.Black
        Me.ChkBillType.Location = New System.Drawing.Point(689, 92)
        Me.ChkBillType.Name = "ChkBillType"
        Me.ChkBillType.Size = New System.Drawing.Size(108, 19)
        Me.ChkBillType.TabIndex = 291
        Me.ChkBillType.TabStop = False
        Me.ChkBillType.Text = "Tax on Goods?"
        Me.ChkBillType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkBillType.UseVisualStyleBackColor = True
        '
        'cboRndType
        '
        Me.cboRndType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRndType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRndType.FormattingEnabled = True
        Me.cboRndType.Items.AddRange(New Object() {"Nearest", "Up", "Down", "No", "Manual"})
        Me.cboRndType.Location = New System.Drawing.Point(574, 433)
        Me.cboRndType.Name = "cboRndType"
        Me.cboRndType.Size = New System.Drawing.Size(60, 22)
        Me.cboRndType.TabIndex = 287
        '
        'PnlLstTax
        '
        Me.PnlLstTax.Controls.Add(Me.LblEXCISEP)
        Me.PnlLstTax.Controls.Add(Me.TxtLSTA)
        Me.PnlLstTax.Controls.Add(Me.TxtLSTP)
        Me.PnlLstTax.Controls.Add(Me.LblLSTP)
        Me.PnlLstTax.Controls.Add(Me.TxtEXCISEA)
        Me.PnlLstTax.Controls.Add(Me.TxtEXCISEP)
        Me.PnlLstTax.Controls.Add(Me.Label4)
        Me.PnlLstTax.Controls.Add(Me.Label3)
        Me.PnlLstTax.Location = New System.Drawing.Point(252, 445)
        Me.PnlLstTax.Name = "PnlLstTax"
        Me.PnlLstTax.Size = New System.Drawing.Size(247, 37)
        Me.PnlLstTax.TabIndex = 286
        '
        'TxtLSTA
        '
        Me.TxtLSTA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLSTA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTA.AllowHelp = False
        Me.TxtLSTA.AllowsNegative = False
        Me.TxtLSTA.AllowsSpaces = True
        Me.TxtLSTA.AllowType = False
        Me.TxtLSTA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtLSTA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtLSTA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtLSTA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLSTA.CharCase = False
        Me.TxtLSTA.conStr = Nothing
        Me.TxtLSTA.DecimalsPlaces = CType(2, Short)
        Me.TxtLSTA.EnableHelpButton = False
        Me.TxtLSTA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLSTA.ForeColor = System.Drawing.Color.Black
        Me.TxtLSTA.HasParentCntrl = True
        Me.TxtLSTA.HelpFieldName = ""
        Me.TxtLSTA.HelpImage = Nothing
        Me.TxtLSTA.HelpKeyField = ""
        Me.TxtLSTA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLSTA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTA.Location = New System.Drawing.Point(145, 3)
        Me.TxtLSTA.MaxValue = 999999999999999.0R
        Me.TxtLSTA.MinValue = 0R
        Me.TxtLSTA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtLSTA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtLSTA.Name = "TxtLSTA"
        Me.TxtLSTA.OpenHelpUp = False
        Me.TxtLSTA.PinCode = False
        Me.TxtLSTA.Size = New System.Drawing.Size(94, 14)
        Me.TxtLSTA.TabIndex = 20
        Me.TxtLSTA.TableName = ""
        Me.TxtLSTA.Text = "0"
        Me.TxtLSTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLSTP
        '
        Me.TxtLSTP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLSTP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTP.AllowHelp = False
        Me.TxtLSTP.AllowsNegative = False
        Me.TxtLSTP.AllowsSpaces = True
        Me.TxtLSTP.AllowType = False
        Me.TxtLSTP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtLSTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtLSTP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtLSTP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLSTP.CharCase = False
        Me.TxtLSTP.conStr = Nothing
        Me.TxtLSTP.DecimalsPlaces = CType(2, Short)
        Me.TxtLSTP.EnableHelpButton = False
        Me.TxtLSTP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLSTP.ForeColor = System.Drawing.Color.Black
        Me.TxtLSTP.HasParentCntrl = True
        Me.TxtLSTP.HelpFieldName = ""
        Me.TxtLSTP.HelpImage = Nothing
        Me.TxtLSTP.HelpKeyField = ""
        Me.TxtLSTP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLSTP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLSTP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLSTP.Location = New System.Drawing.Point(77, 3)
        Me.TxtLSTP.MaxValue = 999999999999999.0R
        Me.TxtLSTP.MinValue = 0R
        Me.TxtLSTP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtLSTP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtLSTP.Name = "TxtLSTP"
        Me.TxtLSTP.OpenHelpUp = False
        Me.TxtLSTP.PinCode = False
        Me.TxtLSTP.Size = New System.Drawing.Size(43, 14)
        Me.TxtLSTP.TabIndex = 19
        Me.TxtLSTP.TableName = ""
        Me.TxtLSTP.Text = "0"
        Me.TxtLSTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEXCISEA
        '
        Me.TxtEXCISEA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEXCISEA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEA.AllowHelp = False
        Me.TxtEXCISEA.AllowsNegative = False
        Me.TxtEXCISEA.AllowsSpaces = True
        Me.TxtEXCISEA.AllowType = False
        Me.TxtEXCISEA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtEXCISEA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtEXCISEA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtEXCISEA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEXCISEA.CharCase = False
        Me.TxtEXCISEA.conStr = Nothing
        Me.TxtEXCISEA.DecimalsPlaces = CType(2, Short)
        Me.TxtEXCISEA.EnableHelpButton = False
        Me.TxtEXCISEA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEXCISEA.ForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEA.HasParentCntrl = True
        Me.TxtEXCISEA.HelpFieldName = ""
        Me.TxtEXCISEA.HelpImage = Nothing
        Me.TxtEXCISEA.HelpKeyField = ""
        Me.TxtEXCISEA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEXCISEA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEA.Location = New System.Drawing.Point(145, 20)
        Me.TxtEXCISEA.MaxValue = 999999999999999.0R
        Me.TxtEXCISEA.MinValue = 0R
        Me.TxtEXCISEA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtEXCISEA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtEXCISEA.Name = "TxtEXCISEA"
        Me.TxtEXCISEA.OpenHelpUp = False
        Me.TxtEXCISEA.PinCode = False
        Me.TxtEXCISEA.Size = New System.Drawing.Size(94, 14)
        Me.TxtEXCISEA.TabIndex = 22
        Me.TxtEXCISEA.TableName = ""
        Me.TxtEXCISEA.Text = "0"
        Me.TxtEXCISEA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEXCISEP
        '
        Me.TxtEXCISEP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEXCISEP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEP.AllowHelp = False
        Me.TxtEXCISEP.AllowsNegative = False
        Me.TxtEXCISEP.AllowsSpaces = True
        Me.TxtEXCISEP.AllowType = False
        Me.TxtEXCISEP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtEXCISEP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtEXCISEP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtEXCISEP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEXCISEP.CharCase = False
        Me.TxtEXCISEP.conStr = Nothing
        Me.TxtEXCISEP.DecimalsPlaces = CType(2, Short)
        Me.TxtEXCISEP.EnableHelpButton = False
        Me.TxtEXCISEP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEXCISEP.ForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEP.HasParentCntrl = True
        Me.TxtEXCISEP.HelpFieldName = ""
        Me.TxtEXCISEP.HelpImage = Nothing
        Me.TxtEXCISEP.HelpKeyField = ""
        Me.TxtEXCISEP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEXCISEP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEP.Location = New System.Drawing.Point(77, 20)
        Me.TxtEXCISEP.MaxValue = 999999999999999.0R
        Me.TxtEXCISEP.MinValue = 0R
        Me.TxtEXCISEP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtEXCISEP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtEXCISEP.Name = "TxtEXCISEP"
        Me.TxtEXCISEP.OpenHelpUp = False
        Me.TxtEXCISEP.PinCode = False
        Me.TxtEXCISEP.Size = New System.Drawing.Size(43, 14)
        Me.TxtEXCISEP.TabIndex = 21
        Me.TxtEXCISEP.TableName = ""
        Me.TxtEXCISEP.Text = "0"
        Me.TxtEXCISEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(119, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 14)
        Me.Label4.TabIndex = 241
        Me.Label4.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(119, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 14)
        Me.Label3.TabIndex = 240
        Me.Label3.Text = "%"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(95, 439)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(133, 15)
        Me.Label38.TabIndex = 283
        Me.Label38.Text = "Goods Amount w/o Tax"
        '
        'TxtIntrTaxAmt
        '
        Me.TxtIntrTaxAmt.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt.AllowHelp = False
        Me.TxtIntrTaxAmt.AllowsNegative = False
        Me.TxtIntrTaxAmt.AllowsSpaces = True
        Me.TxtIntrTaxAmt.AllowType = False
        Me.TxtIntrTaxAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtIntrTaxAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxAmt.CharCase = False
        Me.TxtIntrTaxAmt.conStr = Nothing
        Me.TxtIntrTaxAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrTaxAmt.EnableHelpButton = False
        Me.TxtIntrTaxAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt.HasParentCntrl = True
        Me.TxtIntrTaxAmt.HelpFieldName = ""
        Me.TxtIntrTaxAmt.HelpImage = Nothing
        Me.TxtIntrTaxAmt.HelpKeyField = ""
        Me.TxtIntrTaxAmt.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt.Location = New System.Drawing.Point(118, 457)
        Me.TxtIntrTaxAmt.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxAmt.MinValue = 0R
        Me.TxtIntrTaxAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TEXT_BOX
        Me.TxtIntrTaxAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtIntrTaxAmt.Name = "TxtIntrTaxAmt"
        Me.TxtIntrTaxAmt.OpenHelpUp = False
        Me.TxtIntrTaxAmt.PinCode = False
        Me.TxtIntrTaxAmt.ReadOnly = True
        Me.TxtIntrTaxAmt.Size = New System.Drawing.Size(94, 21)
        Me.TxtIntrTaxAmt.TabIndex = 284
        Me.TxtIntrTaxAmt.TableName = ""
        Me.TxtIntrTaxAmt.Text = "0"
        Me.TxtIntrTaxAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOthInvc
        '
        Me.TxtOthInvc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthInvc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthInvc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthInvc.AllowHelp = False
        Me.TxtOthInvc.AllowsNegative = False
        Me.TxtOthInvc.AllowsSpaces = True
        Me.TxtOthInvc.AllowType = False
        Me.TxtOthInvc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtOthInvc.BackColor = System.Drawing.Color.SeaShell
        Me.TxtOthInvc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOthInvc.CharCase = True
        Me.TxtOthInvc.conStr = Nothing
        Me.TxtOthInvc.DecimalsPlaces = CType(0, Short)
        Me.TxtOthInvc.EnableHelpButton = False
        Me.TxtOthInvc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOthInvc.ForeColor = System.Drawing.Color.Black
        Me.TxtOthInvc.HasParentCntrl = True
        Me.TxtOthInvc.HelpFieldName = ""
        Me.TxtOthInvc.HelpImage = Nothing
        Me.TxtOthInvc.HelpKeyField = ""
        Me.TxtOthInvc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthInvc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthInvc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthInvc.Location = New System.Drawing.Point(580, 29)
        Me.TxtOthInvc.MaxLength = 30
        Me.TxtOthInvc.MaxValue = 999999999999999.0R
        Me.TxtOthInvc.MinValue = 0R
        Me.TxtOthInvc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.BACKGROUND_COLOR
        Me.TxtOthInvc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtOthInvc.Name = "TxtOthInvc"
        Me.TxtOthInvc.OpenHelpUp = False
        Me.TxtOthInvc.PinCode = False
        Me.TxtOthInvc.Size = New System.Drawing.Size(210, 14)
        Me.TxtOthInvc.TabIndex = 282
        Me.TxtOthInvc.TableName = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(580, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(69, 13)
        Me.Label37.TabIndex = 281
        Me.Label37.Text = "Invoice Type"
        '
        'CboInvType
        '
        Me.CboInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvType.FormattingEnabled = True
        Me.CboInvType.Items.AddRange(New Object() {"RETAIL INVOICE", "TAX INVOICE", "SERVICE INVOICE", "PROFESSIONAL INVOICE", "INVOICE", "OTHER"})
        Me.CboInvType.Location = New System.Drawing.Point(658, 5)
        Me.CboInvType.Name = "CboInvType"
        Me.CboInvType.Size = New System.Drawing.Size(132, 23)
        Me.CboInvType.TabIndex = 280
        Me.CboInvType.TabStop = False
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.White
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(740, 363)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(53, 45)
        Me.LblNewMod.TabIndex = 279
        Me.LblNewMod.Text = "NEW ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Linen
        Me.Panel1.Controls.Add(Me.TxtREMARK)
        Me.Panel1.Controls.Add(Me.LblTAXES)
        Me.Panel1.Controls.Add(Me.LblUNDER)
        Me.Panel1.Controls.Add(Me.LblBTYPE)
        Me.Panel1.Controls.Add(Me.LblREMARK)
        Me.Panel1.Controls.Add(Me.TxtREMARK1)
        Me.Panel1.Controls.Add(Me.CboBTYPE)
        Me.Panel1.Controls.Add(Me.CboTAXES)
        Me.Panel1.Controls.Add(Me.CboUNDER)
        Me.Panel1.Location = New System.Drawing.Point(1, 300)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(798, 55)
        Me.Panel1.TabIndex = 12
        '
        'TxtREMARK
        '
        Me.TxtREMARK.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.AllowHelp = False
        Me.TxtREMARK.AllowsNegative = False
        Me.TxtREMARK.AllowsSpaces = True
        Me.TxtREMARK.AllowType = False
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtREMARK.CharCase = True
        Me.TxtREMARK.conStr = Nothing
        Me.TxtREMARK.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK.EnableHelpButton = False
        Me.TxtREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.HasParentCntrl = True
        Me.TxtREMARK.HelpFieldName = ""
        Me.TxtREMARK.HelpImage = Nothing
        Me.TxtREMARK.HelpKeyField = ""
        Me.TxtREMARK.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.Location = New System.Drawing.Point(424, 5)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0R
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.BACKGROUND_COLOR
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.Size = New System.Drawing.Size(367, 21)
        Me.TxtREMARK.TabIndex = 14
        Me.TxtREMARK.TableName = ""
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtREMARK1.CharCase = True
        Me.TxtREMARK1.conStr = Nothing
        Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK1.EnableHelpButton = False
        Me.TxtREMARK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.HasParentCntrl = True
        Me.TxtREMARK1.HelpFieldName = ""
        Me.TxtREMARK1.HelpImage = Nothing
        Me.TxtREMARK1.HelpKeyField = ""
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(424, 29)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = 0R
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.BACKGROUND_COLOR
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NO
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.Size = New System.Drawing.Size(367, 21)
        Me.TxtREMARK1.TabIndex = 15
        Me.TxtREMARK1.TableName = ""
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"Non Taxable", "Local Tax", "Central Tax", "Service Tax", "Vat & Service Tax", "CST & Service Tax"})
        Me.CboBTYPE.Location = New System.Drawing.Point(54, 3)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 11
        '
        'CboTAXES
        '
        Me.CboTAXES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTAXES.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTAXES.FormattingEnabled = True
        Me.CboTAXES.Items.AddRange(New Object() {"Internal", "External"})
        Me.CboTAXES.Location = New System.Drawing.Point(54, 29)
        Me.CboTAXES.Name = "CboTAXES"
        Me.CboTAXES.Size = New System.Drawing.Size(108, 23)
        Me.CboTAXES.TabIndex = 12
        '
        'CboUNDER
        '
        Me.CboUNDER.BackColor = System.Drawing.Color.White
        Me.CboUNDER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUNDER.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboUNDER.FormattingEnabled = True
        Me.CboUNDER.Location = New System.Drawing.Point(170, 29)
        Me.CboUNDER.Name = "CboUNDER"
        Me.CboUNDER.Size = New System.Drawing.Size(213, 23)
        Me.CboUNDER.TabIndex = 13
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(499, 364)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 15)
        Me.Label34.TabIndex = 251
        Me.Label34.Text = "Amount with Tax"
        '
        'TxtAmtTax
        '
        Me.TxtAmtTax.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtTax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax.AllowHelp = False
        Me.TxtAmtTax.AllowsNegative = False
        Me.TxtAmtTax.AllowsSpaces = True
        Me.TxtAmtTax.AllowType = False
        Me.TxtAmtTax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtAmtTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtTax.CharCase = False
        Me.TxtAmtTax.conStr = Nothing
        Me.TxtAmtTax.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtTax.EnableHelpButton = False
    End Sub
End Class
End Namespace
