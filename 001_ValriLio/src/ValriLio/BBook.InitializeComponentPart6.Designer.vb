Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.txtDiscount.Size = New System.Drawing.Size(66, 21)
        Me.txtDiscount.TabIndex = 25
        Me.txtDiscount.TableName = ""
        Me.txtDiscount.Text = "0"
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGross
        '
        Me.txtGross.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGross.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGross.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGross.AllowHelp = False
        Me.txtGross.AllowsNegative = False
        Me.txtGross.AllowsSpaces = True
        Me.txtGross.AllowType = False
        Me.txtGross.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGross.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGross.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGross.CharCase = False
        Me.txtGross.conStr = Nothing
        Me.txtGross.DecimalsPlaces = CType(2, Short)
        Me.txtGross.EnableHelpButton = False
        Me.txtGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGross.ForeColor = System.Drawing.Color.Black
        Me.txtGross.HasParentCntrl = True
        Me.txtGross.HelpFieldName = ""
        Me.txtGross.HelpImage = Nothing
        Me.txtGross.HelpKeyField = ""
        Me.txtGross.InActiveBackColor = System.Drawing.Color.White
        Me.txtGross.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGross.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGross.Location = New System.Drawing.Point(376, 7)
        Me.txtGross.MaxValue = 999999999999999.0R
        Me.txtGross.MinValue = 0R
        Me.txtGross.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtGross.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGross.Name = "txtGross"
        Me.txtGross.OpenHelpUp = False
        Me.txtGross.PinCode = False
        Me.txtGross.ReadOnly = True
        Me.txtGross.Size = New System.Drawing.Size(66, 21)
        Me.txtGross.TabIndex = 246
        Me.txtGross.TableName = ""
        Me.txtGross.Text = "0"
        Me.txtGross.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboRndType
        '
        Me.cboRndType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRndType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRndType.FormattingEnabled = True
        Me.cboRndType.Items.AddRange(New Object() {"Manual", "Close", "Up", "Down", "No"})
        Me.cboRndType.Location = New System.Drawing.Point(571, 6)
        Me.cboRndType.Name = "cboRndType"
        Me.cboRndType.Size = New System.Drawing.Size(47, 23)
        Me.cboRndType.TabIndex = 288
        '
        'txtGCat6
        '
        Me.txtGCat6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat6.AllowHelp = False
        Me.txtGCat6.AllowsNegative = False
        Me.txtGCat6.AllowsSpaces = True
        Me.txtGCat6.AllowType = False
        Me.txtGCat6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGCat6.CharCase = True
        Me.txtGCat6.conStr = Nothing
        Me.txtGCat6.DecimalsPlaces = CType(0, Short)
        Me.txtGCat6.EnableHelpButton = False
        Me.txtGCat6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat6.ForeColor = System.Drawing.Color.Black
        Me.txtGCat6.HasParentCntrl = True
        Me.txtGCat6.HelpFieldName = ""
        Me.txtGCat6.HelpImage = Nothing
        Me.txtGCat6.HelpKeyField = ""
        Me.txtGCat6.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat6.Location = New System.Drawing.Point(148, 123)
        Me.txtGCat6.MaxValue = 999999999999999.0R
        Me.txtGCat6.MinValue = 0R
        Me.txtGCat6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyTextBox
        Me.txtGCat6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGCat6.Name = "txtGCat6"
        Me.txtGCat6.OpenHelpUp = False
        Me.txtGCat6.PinCode = False
        Me.txtGCat6.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat6.TabIndex = 17
        Me.txtGCat6.TableName = ""
        '
        'txtGCat5
        '
        Me.txtGCat5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat5.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat5.AllowHelp = False
        Me.txtGCat5.AllowsNegative = False
        Me.txtGCat5.AllowsSpaces = True
        Me.txtGCat5.AllowType = False
        Me.txtGCat5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGCat5.CharCase = True
        Me.txtGCat5.conStr = Nothing
        Me.txtGCat5.DecimalsPlaces = CType(0, Short)
        Me.txtGCat5.EnableHelpButton = False
        Me.txtGCat5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat5.ForeColor = System.Drawing.Color.Black
        Me.txtGCat5.HasParentCntrl = True
        Me.txtGCat5.HelpFieldName = ""
        Me.txtGCat5.HelpImage = Nothing
        Me.txtGCat5.HelpKeyField = ""
        Me.txtGCat5.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat5.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat5.Location = New System.Drawing.Point(148, 99)
        Me.txtGCat5.MaxValue = 999999999999999.0R
        Me.txtGCat5.MinValue = 0R
        Me.txtGCat5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyTextBox
        Me.txtGCat5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGCat5.Name = "txtGCat5"
        Me.txtGCat5.OpenHelpUp = False
        Me.txtGCat5.PinCode = False
        Me.txtGCat5.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat5.TabIndex = 14
        Me.txtGCat5.TableName = ""
        '
        'txtGCat4
        '
        Me.txtGCat4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat4.AllowHelp = False
        Me.txtGCat4.AllowsNegative = False
        Me.txtGCat4.AllowsSpaces = True
        Me.txtGCat4.AllowType = False
        Me.txtGCat4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGCat4.CharCase = True
        Me.txtGCat4.conStr = Nothing
        Me.txtGCat4.DecimalsPlaces = CType(0, Short)
        Me.txtGCat4.EnableHelpButton = False
        Me.txtGCat4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat4.ForeColor = System.Drawing.Color.Black
        Me.txtGCat4.HasParentCntrl = True
        Me.txtGCat4.HelpFieldName = ""
        Me.txtGCat4.HelpImage = Nothing
        Me.txtGCat4.HelpKeyField = ""
        Me.txtGCat4.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat4.Location = New System.Drawing.Point(148, 75)
        Me.txtGCat4.MaxValue = 999999999999999.0R
        Me.txtGCat4.MinValue = 0R
        Me.txtGCat4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyTextBox
        Me.txtGCat4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGCat4.Name = "txtGCat4"
        Me.txtGCat4.OpenHelpUp = False
        Me.txtGCat4.PinCode = False
        Me.txtGCat4.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat4.TabIndex = 11
        Me.txtGCat4.TableName = ""
        '
        'txtGCat3
        '
        Me.txtGCat3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat3.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat3.AllowHelp = False
        Me.txtGCat3.AllowsNegative = False
        Me.txtGCat3.AllowsSpaces = True
        Me.txtGCat3.AllowType = False
        Me.txtGCat3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGCat3.CharCase = True
        Me.txtGCat3.conStr = Nothing
        Me.txtGCat3.DecimalsPlaces = CType(0, Short)
        Me.txtGCat3.EnableHelpButton = False
        Me.txtGCat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat3.ForeColor = System.Drawing.Color.Black
        Me.txtGCat3.HasParentCntrl = True
        Me.txtGCat3.HelpFieldName = ""
        Me.txtGCat3.HelpImage = Nothing
        Me.txtGCat3.HelpKeyField = ""
        Me.txtGCat3.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat3.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat3.Location = New System.Drawing.Point(148, 52)
        Me.txtGCat3.MaxValue = 999999999999999.0R
        Me.txtGCat3.MinValue = 0R
        Me.txtGCat3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyTextBox
        Me.txtGCat3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGCat3.Name = "txtGCat3"
        Me.txtGCat3.OpenHelpUp = False
        Me.txtGCat3.PinCode = False
        Me.txtGCat3.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat3.TabIndex = 8
        Me.txtGCat3.TableName = ""
        '
        'txtGCat2
        '
        Me.txtGCat2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat2.AllowHelp = False
        Me.txtGCat2.AllowsNegative = False
        Me.txtGCat2.AllowsSpaces = True
        Me.txtGCat2.AllowType = False
        Me.txtGCat2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGCat2.CharCase = True
        Me.txtGCat2.conStr = Nothing
        Me.txtGCat2.DecimalsPlaces = CType(0, Short)
        Me.txtGCat2.EnableHelpButton = False
        Me.txtGCat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat2.ForeColor = System.Drawing.Color.Black
        Me.txtGCat2.HasParentCntrl = True
        Me.txtGCat2.HelpFieldName = ""
        Me.txtGCat2.HelpImage = Nothing
        Me.txtGCat2.HelpKeyField = ""
        Me.txtGCat2.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat2.Location = New System.Drawing.Point(148, 29)
        Me.txtGCat2.MaxValue = 999999999999999.0R
        Me.txtGCat2.MinValue = 0R
        Me.txtGCat2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyTextBox
        Me.txtGCat2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGCat2.Name = "txtGCat2"
        Me.txtGCat2.OpenHelpUp = False
        Me.txtGCat2.PinCode = False
        Me.txtGCat2.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat2.TabIndex = 5
        Me.txtGCat2.TableName = ""
        '
        'txtGCat1
        '
        Me.txtGCat1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat1.AllowHelp = False
        Me.txtGCat1.AllowsNegative = False
        Me.txtGCat1.AllowsSpaces = True
        Me.txtGCat1.AllowType = False
        Me.txtGCat1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGCat1.CharCase = True
        Me.txtGCat1.conStr = Nothing
        Me.txtGCat1.DecimalsPlaces = CType(0, Short)
        Me.txtGCat1.EnableHelpButton = False
        Me.txtGCat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat1.ForeColor = System.Drawing.Color.Black
        Me.txtGCat1.HasParentCntrl = True
        Me.txtGCat1.HelpFieldName = ""
        Me.txtGCat1.HelpImage = Nothing
        Me.txtGCat1.HelpKeyField = ""
        Me.txtGCat1.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat1.Location = New System.Drawing.Point(148, 6)
        Me.txtGCat1.MaxValue = 999999999999999.0R
        Me.txtGCat1.MinValue = 0R
        Me.txtGCat1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyTextBox
        Me.txtGCat1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGCat1.Name = "txtGCat1"
        Me.txtGCat1.OpenHelpUp = False
        Me.txtGCat1.PinCode = False
        Me.txtGCat1.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat1.TabIndex = 2
        Me.txtGCat1.TableName = ""
        '
        'txtAVat
        '
        Me.txtAVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAVat.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAVat.AllowHelp = False
        Me.txtAVat.AllowsNegative = False
        Me.txtAVat.AllowsSpaces = True
        Me.txtAVat.AllowType = False
        Me.txtAVat.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtAVat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAVat.CharCase = False
        Me.txtAVat.conStr = Nothing
        Me.txtAVat.DecimalsPlaces = CType(2, Short)
        Me.txtAVat.EnableHelpButton = False
        Me.txtAVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAVat.ForeColor = System.Drawing.Color.Black
        Me.txtAVat.HasParentCntrl = True
        Me.txtAVat.HelpFieldName = ""
        Me.txtAVat.HelpImage = Nothing
        Me.txtAVat.HelpKeyField = ""
        Me.txtAVat.InActiveBackColor = System.Drawing.Color.White
        Me.txtAVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAVat.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAVat.Location = New System.Drawing.Point(475, 122)
        Me.txtAVat.MaxValue = 999999999999999.0R
        Me.txtAVat.MinValue = 0R
        Me.txtAVat.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtAVat.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAVat.Name = "txtAVat"
        Me.txtAVat.OpenHelpUp = False
        Me.txtAVat.PinCode = False
        Me.txtAVat.ReadOnly = True
        Me.txtAVat.Size = New System.Drawing.Size(51, 21)
        Me.txtAVat.TabIndex = 279
        Me.txtAVat.TableName = ""
        Me.txtAVat.Text = "0"
        Me.txtAVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVat
        '
        Me.txtVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtVat.ActiveForeColor = System.Drawing.Color.Black
        Me.txtVat.AllowHelp = False
        Me.txtVat.AllowsNegative = False
        Me.txtVat.AllowsSpaces = True
        Me.txtVat.AllowType = False
        Me.txtVat.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtVat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVat.CharCase = False
        Me.txtVat.conStr = Nothing
        Me.txtVat.DecimalsPlaces = CType(2, Short)
        Me.txtVat.EnableHelpButton = False
        Me.txtVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVat.ForeColor = System.Drawing.Color.Black
        Me.txtVat.HasParentCntrl = True
        Me.txtVat.HelpFieldName = ""
        Me.txtVat.HelpImage = Nothing
        Me.txtVat.HelpKeyField = ""
        Me.txtVat.InActiveBackColor = System.Drawing.Color.White
        Me.txtVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtVat.InActiveForeColor = System.Drawing.Color.Black
        Me.txtVat.Location = New System.Drawing.Point(475, 97)
        Me.txtVat.MaxValue = 999999999999999.0R
        Me.txtVat.MinValue = 0R
        Me.txtVat.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtVat.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtVat.Name = "txtVat"
        Me.txtVat.OpenHelpUp = False
        Me.txtVat.PinCode = False
        Me.txtVat.ReadOnly = True
        Me.txtVat.Size = New System.Drawing.Size(51, 21)
        Me.txtVat.TabIndex = 278
        Me.txtVat.TableName = ""
        Me.txtVat.Text = "0"
        Me.txtVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSShe
        '
        Me.txtSShe.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSShe.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSShe.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSShe.AllowHelp = False
        Me.txtSShe.AllowsNegative = False
        Me.txtSShe.AllowsSpaces = True
        Me.txtSShe.AllowType = False
        Me.txtSShe.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtSShe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSShe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSShe.CharCase = False
        Me.txtSShe.conStr = Nothing
        Me.txtSShe.DecimalsPlaces = CType(2, Short)
        Me.txtSShe.EnableHelpButton = False
        Me.txtSShe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSShe.ForeColor = System.Drawing.Color.Black
        Me.txtSShe.HasParentCntrl = True
        Me.txtSShe.HelpFieldName = ""
        Me.txtSShe.HelpImage = Nothing
        Me.txtSShe.HelpKeyField = ""
        Me.txtSShe.InActiveBackColor = System.Drawing.Color.White
        Me.txtSShe.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSShe.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSShe.Location = New System.Drawing.Point(483, 55)
        Me.txtSShe.MaxValue = 999999999999999.0R
        Me.txtSShe.MinValue = 0R
        Me.txtSShe.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtSShe.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtSShe.Name = "txtSShe"
        Me.txtSShe.OpenHelpUp = False
        Me.txtSShe.PinCode = False
        Me.txtSShe.ReadOnly = True
        Me.txtSShe.Size = New System.Drawing.Size(51, 21)
        Me.txtSShe.TabIndex = 277
        Me.txtSShe.TableName = ""
        Me.txtSShe.Text = "0"
        Me.txtSShe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSCess
        '
        Me.txtSCess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSCess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSCess.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSCess.AllowHelp = False
        Me.txtSCess.AllowsNegative = False
        Me.txtSCess.AllowsSpaces = True
        Me.txtSCess.AllowType = False
        Me.txtSCess.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtSCess.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSCess.CharCase = False
        Me.txtSCess.conStr = Nothing
        Me.txtSCess.DecimalsPlaces = CType(2, Short)
        Me.txtSCess.EnableHelpButton = False
        Me.txtSCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCess.ForeColor = System.Drawing.Color.Black
        Me.txtSCess.HasParentCntrl = True
        Me.txtSCess.HelpFieldName = ""
        Me.txtSCess.HelpImage = Nothing
        Me.txtSCess.HelpKeyField = ""
        Me.txtSCess.InActiveBackColor = System.Drawing.Color.White
        Me.txtSCess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSCess.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSCess.Location = New System.Drawing.Point(483, 31)
        Me.txtSCess.MaxValue = 999999999999999.0R
        Me.txtSCess.MinValue = 0R
        Me.txtSCess.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtSCess.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtSCess.Name = "txtSCess"
        Me.txtSCess.OpenHelpUp = False
        Me.txtSCess.PinCode = False
        Me.txtSCess.ReadOnly = True
        Me.txtSCess.Size = New System.Drawing.Size(51, 21)
        Me.txtSCess.TabIndex = 276
        Me.txtSCess.TableName = ""
        Me.txtSCess.Text = "0"
        Me.txtSCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStax
        '
        Me.txtStax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtStax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtStax.ActiveForeColor = System.Drawing.Color.Black
        Me.txtStax.AllowHelp = False
        Me.txtStax.AllowsNegative = False
        Me.txtStax.AllowsSpaces = True
        Me.txtStax.AllowType = False
        Me.txtStax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtStax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStax.CharCase = False
        Me.txtStax.conStr = Nothing
        Me.txtStax.DecimalsPlaces = CType(2, Short)
        Me.txtStax.EnableHelpButton = False
        Me.txtStax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStax.ForeColor = System.Drawing.Color.Black
        Me.txtStax.HasParentCntrl = True
        Me.txtStax.HelpFieldName = ""
        Me.txtStax.HelpImage = Nothing
        Me.txtStax.HelpKeyField = ""
        Me.txtStax.InActiveBackColor = System.Drawing.Color.White
        Me.txtStax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtStax.InActiveForeColor = System.Drawing.Color.Black
        Me.txtStax.Location = New System.Drawing.Point(483, 7)
        Me.txtStax.MaxValue = 999999999999999.0R
        Me.txtStax.MinValue = 0R
        Me.txtStax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtStax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtStax.Name = "txtStax"
        Me.txtStax.OpenHelpUp = False
        Me.txtStax.PinCode = False
        Me.txtStax.ReadOnly = True
        Me.txtStax.Size = New System.Drawing.Size(51, 21)
        Me.txtStax.TabIndex = 275
        Me.txtStax.TableName = ""
        Me.txtStax.Text = "0"
        Me.txtStax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(443, 124)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(27, 15)
        Me.Label38.TabIndex = 284
        Me.Label38.Text = "AVT"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(443, 100)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(21, 15)
        Me.Label37.TabIndex = 283
        Me.Label37.Text = "VT"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(443, 58)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 15)
        Me.Label36.TabIndex = 282
        Me.Label36.Text = "IGST"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(443, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(39, 15)
        Me.Label35.TabIndex = 281
        Me.Label35.Text = "SGST"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(443, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 15)
        Me.Label34.TabIndex = 280
        Me.Label34.Text = "CGST"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(335, 78)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 15)
        Me.Label33.TabIndex = 274
        Me.Label33.Text = "GST"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(335, 102)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 15)
        Me.Label32.TabIndex = 272
        Me.Label32.Text = "Less"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(334, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 15)
        Me.Label31.TabIndex = 270
        Me.Label31.Text = "AftDisc"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(275, 123)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 23)
        Me.Button1.TabIndex = 268
        Me.Button1.Text = "VUpdate"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtTaxAmt6
        '
        Me.txtTaxAmt6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt6.AllowHelp = False
        Me.txtTaxAmt6.AllowsNegative = False
        Me.txtTaxAmt6.AllowsSpaces = True
        Me.txtTaxAmt6.AllowType = False
        Me.txtTaxAmt6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTaxAmt6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxAmt6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt6.CharCase = False
        Me.txtTaxAmt6.conStr = Nothing
        Me.txtTaxAmt6.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt6.EnableHelpButton = False
        Me.txtTaxAmt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt6.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt6.HasParentCntrl = True
        Me.txtTaxAmt6.HelpFieldName = ""
        Me.txtTaxAmt6.HelpImage = Nothing
        Me.txtTaxAmt6.HelpKeyField = ""
        Me.txtTaxAmt6.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt6.Location = New System.Drawing.Point(690, 123)
        Me.txtTaxAmt6.MaxValue = 999999999999999.0R
        Me.txtTaxAmt6.MinValue = 0R
        Me.txtTaxAmt6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtTaxAmt6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTaxAmt6.Name = "txtTaxAmt6"
        Me.txtTaxAmt6.OpenHelpUp = False
        Me.txtTaxAmt6.PinCode = False
        Me.txtTaxAmt6.ReadOnly = True
        Me.txtTaxAmt6.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt6.TabIndex = 267
        Me.txtTaxAmt6.TableName = ""
        Me.txtTaxAmt6.Text = "0"
        Me.txtTaxAmt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm6
        '
        Me.TxtGoodsNm6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm6.AllowHelp = False
        Me.TxtGoodsNm6.AllowsNegative = False
        Me.TxtGoodsNm6.AllowsSpaces = True
        Me.TxtGoodsNm6.AllowType = False
        Me.TxtGoodsNm6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGoodsNm6.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm6.BlankRowAdd = True
        Me.TxtGoodsNm6.CharCase = True
        Me.TxtGoodsNm6.ChkAll = Nothing
        Me.TxtGoodsNm6.conStr = Nothing
        Me.TxtGoodsNm6.DbCondition = ""
        Me.TxtGoodsNm6.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm6.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm6.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm6.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm6.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm6.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtGoodsNm6.DbTableName = "GGOODS"
        Me.TxtGoodsNm6.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm6.EnableHelpButton = False
        Me.TxtGoodsNm6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm6.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm6.GrdHlp = Nothing
        Me.TxtGoodsNm6.GridAllowSorted = True
        Me.TxtGoodsNm6.HasParentCntrl = True
        Me.TxtGoodsNm6.HelpFieldName = ""
        Me.TxtGoodsNm6.HelpImage = Nothing
        Me.TxtGoodsNm6.HelpKeyField = ""
        Me.TxtGoodsNm6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm6.Location = New System.Drawing.Point(8, 123)
        Me.TxtGoodsNm6.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm6.MinValue = 0R
        Me.TxtGoodsNm6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyTextBox
        Me.TxtGoodsNm6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGoodsNm6.Name = "TxtGoodsNm6"
        Me.TxtGoodsNm6.OpenHelpUp = False
        Me.TxtGoodsNm6.PinCode = False
        Me.TxtGoodsNm6.ReadOnly = True
        Me.TxtGoodsNm6.Size = New System.Drawing.Size(136, 21)
        Me.TxtGoodsNm6.TabIndex = 16
        Me.TxtGoodsNm6.TableName = ""
        Me.TxtGoodsNm6.TxtSearch = Nothing
        '
        'txtAmt6
        '
        Me.txtAmt6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt6.AllowHelp = False
        Me.txtAmt6.AllowsNegative = False
        Me.txtAmt6.AllowsSpaces = True
        Me.txtAmt6.AllowType = False
        Me.txtAmt6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtAmt6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt6.CharCase = False
        Me.txtAmt6.conStr = Nothing
        Me.txtAmt6.DecimalsPlaces = CType(2, Short)
        Me.txtAmt6.EnableHelpButton = False
        Me.txtAmt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt6.ForeColor = System.Drawing.Color.Black
        Me.txtAmt6.HasParentCntrl = True
        Me.txtAmt6.HelpFieldName = ""
        Me.txtAmt6.HelpImage = Nothing
        Me.txtAmt6.HelpKeyField = ""
        Me.txtAmt6.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt6.Location = New System.Drawing.Point(227, 123)
        Me.txtAmt6.MaxValue = 999999999999999.0R
        Me.txtAmt6.MinValue = 0R
        Me.txtAmt6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtAmt6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAmt6.Name = "txtAmt6"
        Me.txtAmt6.OpenHelpUp = False
        Me.txtAmt6.PinCode = False
        Me.txtAmt6.Size = New System.Drawing.Size(44, 21)
        Me.txtAmt6.TabIndex = 18
        Me.txtAmt6.TableName = ""
        Me.txtAmt6.Text = "0"
        Me.txtAmt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt6
        '
        Me.txtTotAmt6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt6.AllowHelp = False
        Me.txtTotAmt6.AllowsNegative = False
        Me.txtTotAmt6.AllowsSpaces = True
        Me.txtTotAmt6.AllowType = False
        Me.txtTotAmt6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTotAmt6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotAmt6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt6.CharCase = False
        Me.txtTotAmt6.conStr = Nothing
        Me.txtTotAmt6.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt6.EnableHelpButton = False
        Me.txtTotAmt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt6.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt6.HasParentCntrl = True
        Me.txtTotAmt6.HelpFieldName = ""
        Me.txtTotAmt6.HelpImage = Nothing
        Me.txtTotAmt6.HelpKeyField = ""
        Me.txtTotAmt6.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt6.Location = New System.Drawing.Point(732, 123)
        Me.txtTotAmt6.MaxValue = 999999999999999.0R
        Me.txtTotAmt6.MinValue = 0R
        Me.txtTotAmt6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtTotAmt6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTotAmt6.Name = "txtTotAmt6"
        Me.txtTotAmt6.OpenHelpUp = False
        Me.txtTotAmt6.PinCode = False
        Me.txtTotAmt6.ReadOnly = True
        Me.txtTotAmt6.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt6.TabIndex = 266
        Me.txtTotAmt6.TableName = ""
        Me.txtTotAmt6.Text = "0"
        Me.txtTotAmt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(335, 125)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 15)
        Me.Label30.TabIndex = 263
        Me.Label30.Text = "Add"
        '
        'btnExitInvoice
        '
        Me.btnExitInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExitInvoice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExitInvoice.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnExitInvoice.FlatAppearance.BorderSize = 0
        Me.btnExitInvoice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExitInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitInvoice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitInvoice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExitInvoice.Location = New System.Drawing.Point(665, 6)
        Me.btnExitInvoice.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExitInvoice.Name = "btnExitInvoice"
        Me.btnExitInvoice.Size = New System.Drawing.Size(19, 23)
        Me.btnExitInvoice.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Focused
        Me.btnExitInvoice.TabIndex = 50
        Me.btnExitInvoice.TabStop = False
        Me.btnExitInvoice.Text = "X"
        Me.btnExitInvoice.UseVisualStyleBackColor = False
        '
        'btnSaveInvData
        '
        Me.btnSaveInvData.BackColor = System.Drawing.Color.Honeydew
        Me.btnSaveInvData.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveInvData.ForeColor = System.Drawing.Color.Black
        Me.btnSaveInvData.Location = New System.Drawing.Point(561, 100)
        Me.btnSaveInvData.Name = "btnSaveInvData"
        Me.btnSaveInvData.Size = New System.Drawing.Size(49, 48)
        Me.btnSaveInvData.TabIndex = 40
        Me.btnSaveInvData.Text = "SAVE"
        Me.btnSaveInvData.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(275, 99)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(58, 23)
        Me.Button6.TabIndex = 259
        Me.Button6.Text = "EO_LAN"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(275, 76)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 23)
        Me.Button5.TabIndex = 257
        Me.Button5.Text = "AIns"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(275, 53)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 23)
        Me.Button4.TabIndex = 256
        Me.Button4.Text = "GIns"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(275, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(58, 23)
        Me.Button3.TabIndex = 255
        Me.Button3.Text = "EOInstall"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(275, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(58, 23)
        Me.Button2.TabIndex = 254
        Me.Button2.Text = "EOUpdate"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnPrepareInvoice
        '
        Me.btnPrepareInvoice.BackColor = System.Drawing.Color.Beige
        Me.btnPrepareInvoice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrepareInvoice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPrepareInvoice.Location = New System.Drawing.Point(616, 98)
        Me.btnPrepareInvoice.Name = "btnPrepareInvoice"
        Me.btnPrepareInvoice.Size = New System.Drawing.Size(66, 51)
        Me.btnPrepareInvoice.TabIndex = 45
        Me.btnPrepareInvoice.Text = "Prepare" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnPrepareInvoice.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(560, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 15)
        Me.Label29.TabIndex = 252
        Me.Label29.Text = "Net"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(536, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 15)
        Me.Label28.TabIndex = 251
        Me.Label28.Text = "Rnd"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(334, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 15)
        Me.Label27.TabIndex = 250
        Me.Label27.Text = "Disc"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(334, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 15)
        Me.Label26.TabIndex = 226
        Me.Label26.Text = "Gross"
        '
        'txtNet
        '
        Me.txtNet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtNet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNet.ActiveForeColor = System.Drawing.Color.Black
        Me.txtNet.AllowHelp = False
        Me.txtNet.AllowsNegative = False
        Me.txtNet.AllowsSpaces = True
        Me.txtNet.AllowType = False
        Me.txtNet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtNet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNet.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNet.CharCase = False
        Me.txtNet.conStr = Nothing
        Me.txtNet.DecimalsPlaces = CType(2, Short)
        Me.txtNet.EnableHelpButton = False
        Me.txtNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNet.ForeColor = System.Drawing.Color.Black
        Me.txtNet.HasParentCntrl = True
        Me.txtNet.HelpFieldName = ""
        Me.txtNet.HelpImage = Nothing
        Me.txtNet.HelpKeyField = ""
        Me.txtNet.InActiveBackColor = System.Drawing.Color.White
        Me.txtNet.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtNet.InActiveForeColor = System.Drawing.Color.Black
        Me.txtNet.Location = New System.Drawing.Point(595, 32)
        Me.txtNet.MaxValue = 999999999999999.0R
        Me.txtNet.MinValue = 0R
        Me.txtNet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyReadOnly
        Me.txtNet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtNet.Name = "txtNet"
        Me.txtNet.OpenHelpUp = False
        Me.txtNet.PinCode = False
        Me.txtNet.ReadOnly = True
        Me.txtNet.Size = New System.Drawing.Size(66, 21)
        Me.txtNet.TabIndex = 249
        Me.txtNet.TableName = ""
        Me.txtNet.Text = "0"
        Me.txtNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRndOff
        '
        Me.txtRndOff.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRndOff.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtRndOff.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRndOff.AllowHelp = False
        Me.txtRndOff.AllowsNegative = True
        Me.txtRndOff.AllowsSpaces = True
        Me.txtRndOff.AllowType = False
        Me.txtRndOff.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtRndOff.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRndOff.CharCase = False
        Me.txtRndOff.conStr = Nothing
        Me.txtRndOff.DecimalsPlaces = CType(2, Short)
        Me.txtRndOff.EnableHelpButton = False
        Me.txtRndOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRndOff.ForeColor = System.Drawing.Color.Black
        Me.txtRndOff.HasParentCntrl = True
        Me.txtRndOff.HelpFieldName = ""
        Me.txtRndOff.HelpImage = Nothing
        Me.txtRndOff.HelpKeyField = ""
    End Sub

End Class
End Namespace
