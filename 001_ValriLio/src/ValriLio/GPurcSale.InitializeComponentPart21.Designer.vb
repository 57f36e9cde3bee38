Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart21()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle147 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle148 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle149 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle150 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle151 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(39, 15)
        Me.Label164.TabIndex = 341
        Me.Label164.Text = "SGST"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(6, 7)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(40, 15)
        Me.Label165.TabIndex = 340
        Me.Label165.Text = "CGST"
        '
        'TxtCCGSTAmt
        '
        Me.TxtCCGSTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCGSTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCGSTAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCGSTAmt.AllowHelp = False
        Me.TxtCCGSTAmt.AllowsNegative = False
        Me.TxtCCGSTAmt.AllowsSpaces = True
        Me.TxtCCGSTAmt.AllowType = False
        Me.TxtCCGSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCCGSTAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtCCGSTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCGSTAmt.CharCase = False
        Me.TxtCCGSTAmt.conStr = Nothing
        Me.TxtCCGSTAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCCGSTAmt.Enabled = False
        Me.TxtCCGSTAmt.EnableHelpButton = False
        Me.TxtCCGSTAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCGSTAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCCGSTAmt.HasParentCntrl = True
        Me.TxtCCGSTAmt.HelpFieldName = ""
        Me.TxtCCGSTAmt.HelpImage = Nothing
        Me.TxtCCGSTAmt.HelpKeyField = ""
        Me.TxtCCGSTAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCGSTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCGSTAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCGSTAmt.Location = New System.Drawing.Point(109, 4)
        Me.TxtCCGSTAmt.MaxValue = 999999999999999.0R
        Me.TxtCCGSTAmt.MinValue = 0R
        Me.TxtCCGSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCCGSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCCGSTAmt.Name = "TxtCCGSTAmt"
        Me.TxtCCGSTAmt.OpenHelpUp = False
        Me.TxtCCGSTAmt.PinCode = False
        Me.TxtCCGSTAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtCCGSTAmt.TabIndex = 13
        Me.TxtCCGSTAmt.TableName = ""
        Me.TxtCCGSTAmt.Text = "0"
        Me.TxtCCGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCSGSTAmt
        '
        Me.TxtCSGSTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSGSTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSGSTAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSGSTAmt.AllowHelp = False
        Me.TxtCSGSTAmt.AllowsNegative = False
        Me.TxtCSGSTAmt.AllowsSpaces = True
        Me.TxtCSGSTAmt.AllowType = False
        Me.TxtCSGSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCSGSTAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtCSGSTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSGSTAmt.CharCase = False
        Me.TxtCSGSTAmt.conStr = Nothing
        Me.TxtCSGSTAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCSGSTAmt.Enabled = False
        Me.TxtCSGSTAmt.EnableHelpButton = False
        Me.TxtCSGSTAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCSGSTAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCSGSTAmt.HasParentCntrl = True
        Me.TxtCSGSTAmt.HelpFieldName = ""
        Me.TxtCSGSTAmt.HelpImage = Nothing
        Me.TxtCSGSTAmt.HelpKeyField = ""
        Me.TxtCSGSTAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSGSTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSGSTAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSGSTAmt.Location = New System.Drawing.Point(109, 27)
        Me.TxtCSGSTAmt.MaxValue = 999999999999999.0R
        Me.TxtCSGSTAmt.MinValue = 0R
        Me.TxtCSGSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCSGSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCSGSTAmt.Name = "TxtCSGSTAmt"
        Me.TxtCSGSTAmt.OpenHelpUp = False
        Me.TxtCSGSTAmt.PinCode = False
        Me.TxtCSGSTAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtCSGSTAmt.TabIndex = 15
        Me.TxtCSGSTAmt.TableName = ""
        Me.TxtCSGSTAmt.Text = "0"
        Me.TxtCSGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCIGSTAmt
        '
        Me.TxtCIGSTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCIGSTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCIGSTAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCIGSTAmt.AllowHelp = False
        Me.TxtCIGSTAmt.AllowsNegative = False
        Me.TxtCIGSTAmt.AllowsSpaces = True
        Me.TxtCIGSTAmt.AllowType = False
        Me.TxtCIGSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCIGSTAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtCIGSTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCIGSTAmt.CharCase = False
        Me.TxtCIGSTAmt.conStr = Nothing
        Me.TxtCIGSTAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCIGSTAmt.Enabled = False
        Me.TxtCIGSTAmt.EnableHelpButton = False
        Me.TxtCIGSTAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCIGSTAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCIGSTAmt.HasParentCntrl = True
        Me.TxtCIGSTAmt.HelpFieldName = ""
        Me.TxtCIGSTAmt.HelpImage = Nothing
        Me.TxtCIGSTAmt.HelpKeyField = ""
        Me.TxtCIGSTAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCIGSTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCIGSTAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCIGSTAmt.Location = New System.Drawing.Point(109, 50)
        Me.TxtCIGSTAmt.MaxValue = 999999999999999.0R
        Me.TxtCIGSTAmt.MinValue = 0R
        Me.TxtCIGSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCIGSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCIGSTAmt.Name = "TxtCIGSTAmt"
        Me.TxtCIGSTAmt.OpenHelpUp = False
        Me.TxtCIGSTAmt.PinCode = False
        Me.TxtCIGSTAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtCIGSTAmt.TabIndex = 17
        Me.TxtCIGSTAmt.TableName = ""
        Me.TxtCIGSTAmt.Text = "0"
        Me.TxtCIGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCIGSTRt
        '
        Me.TxtCIGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCIGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCIGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCIGSTRt.AllowHelp = False
        Me.TxtCIGSTRt.AllowsNegative = False
        Me.TxtCIGSTRt.AllowsSpaces = True
        Me.TxtCIGSTRt.AllowType = False
        Me.TxtCIGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCIGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCIGSTRt.CharCase = False
        Me.TxtCIGSTRt.conStr = Nothing
        Me.TxtCIGSTRt.DecimalsPlaces = CType(3, Short)
        Me.TxtCIGSTRt.Enabled = False
        Me.TxtCIGSTRt.EnableHelpButton = False
        Me.TxtCIGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCIGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtCIGSTRt.HasParentCntrl = True
        Me.TxtCIGSTRt.HelpFieldName = ""
        Me.TxtCIGSTRt.HelpImage = Nothing
        Me.TxtCIGSTRt.HelpKeyField = ""
        Me.TxtCIGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCIGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCIGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCIGSTRt.Location = New System.Drawing.Point(46, 50)
        Me.TxtCIGSTRt.MaxValue = 999999999999999.0R
        Me.TxtCIGSTRt.MinValue = 0R
        Me.TxtCIGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCIGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCIGSTRt.Name = "TxtCIGSTRt"
        Me.TxtCIGSTRt.OpenHelpUp = False
        Me.TxtCIGSTRt.PinCode = False
        Me.TxtCIGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtCIGSTRt.TabIndex = 16
        Me.TxtCIGSTRt.TableName = ""
        Me.TxtCIGSTRt.Text = "0"
        Me.TxtCIGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCSGSTRt
        '
        Me.TxtCSGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSGSTRt.AllowHelp = False
        Me.TxtCSGSTRt.AllowsNegative = False
        Me.TxtCSGSTRt.AllowsSpaces = True
        Me.TxtCSGSTRt.AllowType = False
        Me.TxtCSGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCSGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSGSTRt.CharCase = False
        Me.TxtCSGSTRt.conStr = Nothing
        Me.TxtCSGSTRt.DecimalsPlaces = CType(3, Short)
        Me.TxtCSGSTRt.Enabled = False
        Me.TxtCSGSTRt.EnableHelpButton = False
        Me.TxtCSGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCSGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtCSGSTRt.HasParentCntrl = True
        Me.TxtCSGSTRt.HelpFieldName = ""
        Me.TxtCSGSTRt.HelpImage = Nothing
        Me.TxtCSGSTRt.HelpKeyField = ""
        Me.TxtCSGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSGSTRt.Location = New System.Drawing.Point(46, 27)
        Me.TxtCSGSTRt.MaxValue = 999999999999999.0R
        Me.TxtCSGSTRt.MinValue = 0R
        Me.TxtCSGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCSGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCSGSTRt.Name = "TxtCSGSTRt"
        Me.TxtCSGSTRt.OpenHelpUp = False
        Me.TxtCSGSTRt.PinCode = False
        Me.TxtCSGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtCSGSTRt.TabIndex = 14
        Me.TxtCSGSTRt.TableName = ""
        Me.TxtCSGSTRt.Text = "0"
        Me.TxtCSGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCCGSTRt
        '
        Me.TxtCCGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCGSTRt.AllowHelp = False
        Me.TxtCCGSTRt.AllowsNegative = False
        Me.TxtCCGSTRt.AllowsSpaces = True
        Me.TxtCCGSTRt.AllowType = False
        Me.TxtCCGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCCGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCGSTRt.CharCase = False
        Me.TxtCCGSTRt.conStr = Nothing
        Me.TxtCCGSTRt.DecimalsPlaces = CType(3, Short)
        Me.TxtCCGSTRt.Enabled = False
        Me.TxtCCGSTRt.EnableHelpButton = False
        Me.TxtCCGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtCCGSTRt.HasParentCntrl = True
        Me.TxtCCGSTRt.HelpFieldName = ""
        Me.TxtCCGSTRt.HelpImage = Nothing
        Me.TxtCCGSTRt.HelpKeyField = ""
        Me.TxtCCGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCGSTRt.Location = New System.Drawing.Point(46, 4)
        Me.TxtCCGSTRt.MaxValue = 999999999999999.0R
        Me.TxtCCGSTRt.MinValue = 0R
        Me.TxtCCGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCCGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCCGSTRt.Name = "TxtCCGSTRt"
        Me.TxtCCGSTRt.OpenHelpUp = False
        Me.TxtCCGSTRt.PinCode = False
        Me.TxtCCGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtCCGSTRt.TabIndex = 12
        Me.TxtCCGSTRt.TableName = ""
        Me.TxtCCGSTRt.Text = "0"
        Me.TxtCCGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(87, 53)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(18, 15)
        Me.Label166.TabIndex = 337
        Me.Label166.Text = "%"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(87, 30)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(18, 15)
        Me.Label167.TabIndex = 336
        Me.Label167.Text = "%"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(87, 7)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(18, 15)
        Me.Label168.TabIndex = 335
        Me.Label168.Text = "%"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(230, 157)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(46, 15)
        Me.Label169.TabIndex = 512
        Me.Label169.Text = "GST @"
        '
        'BtnCourierF1
        '
        Me.BtnCourierF1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnCourierF1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCourierF1.FlatAppearance.BorderSize = 2
        Me.BtnCourierF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCourierF1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCourierF1.ImageKey = "(none)"
        Me.BtnCourierF1.Location = New System.Drawing.Point(553, 62)
        Me.BtnCourierF1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCourierF1.Name = "BtnCourierF1"
        Me.BtnCourierF1.Size = New System.Drawing.Size(29, 21)
        Me.BtnCourierF1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Glass
        Me.BtnCourierF1.TabIndex = 508
        Me.BtnCourierF1.Text = "F1"
        Me.BtnCourierF1.UseVisualStyleBackColor = False
        '
        'TxtCGSTRt
        '
        Me.TxtCGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRt.AllowHelp = False
        Me.TxtCGSTRt.AllowsNegative = False
        Me.TxtCGSTRt.AllowsSpaces = True
        Me.TxtCGSTRt.AllowType = False
        Me.TxtCGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCGSTRt.BackColor = System.Drawing.Color.White
        Me.TxtCGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGSTRt.CharCase = False
        Me.TxtCGSTRt.conStr = Nothing
        Me.TxtCGSTRt.DecimalsPlaces = CType(2, Short)
        Me.TxtCGSTRt.EnableHelpButton = False
        Me.TxtCGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRt.HasParentCntrl = True
        Me.TxtCGSTRt.HelpFieldName = ""
        Me.TxtCGSTRt.HelpImage = Nothing
        Me.TxtCGSTRt.HelpKeyField = ""
        Me.TxtCGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRt.Location = New System.Drawing.Point(276, 154)
        Me.TxtCGSTRt.MaxLength = 5
        Me.TxtCGSTRt.MaxValue = 999999999999999.0R
        Me.TxtCGSTRt.MinValue = 0R
        Me.TxtCGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCGSTRt.Name = "TxtCGSTRt"
        Me.TxtCGSTRt.OpenHelpUp = False
        Me.TxtCGSTRt.PinCode = False
        Me.TxtCGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtCGSTRt.TabIndex = 10
        Me.TxtCGSTRt.TableName = ""
        Me.TxtCGSTRt.Text = "0"
        Me.TxtCGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(315, 157)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(18, 15)
        Me.Label170.TabIndex = 511
        Me.Label170.Text = "%"
        '
        'BtnCSave
        '
        Me.BtnCSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCSave.FlatAppearance.BorderSize = 2
        Me.BtnCSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnCSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCSave.ImageKey = "(none)"
        Me.BtnCSave.Location = New System.Drawing.Point(707, 222)
        Me.BtnCSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCSave.Name = "BtnCSave"
        Me.BtnCSave.Size = New System.Drawing.Size(80, 42)
        Me.BtnCSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Glass
        Me.BtnCSave.TabIndex = 381
        Me.BtnCSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnCSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCSave.UseVisualStyleBackColor = False
        '
        'BtnCBack
        '
        Me.BtnCBack.BackColor = System.Drawing.Color.White
        Me.BtnCBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnCBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCBack.FlatAppearance.BorderSize = 2
        Me.BtnCBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCBack.ForeColor = System.Drawing.Color.Red
        Me.BtnCBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCBack.ImageKey = "(none)"
        Me.BtnCBack.Location = New System.Drawing.Point(763, 2)
        Me.BtnCBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCBack.Name = "BtnCBack"
        Me.BtnCBack.Size = New System.Drawing.Size(31, 25)
        Me.BtnCBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Glass
        Me.BtnCBack.TabIndex = 382
        Me.BtnCBack.Text = "X"
        Me.BtnCBack.UseVisualStyleBackColor = False
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(18, 207)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(45, 15)
        Me.Label171.TabIndex = 380
        Me.Label171.Text = "Weight"
        '
        'TxtCWeight
        '
        Me.TxtCWeight.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCWeight.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCWeight.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCWeight.AllowHelp = False
        Me.TxtCWeight.AllowsNegative = False
        Me.TxtCWeight.AllowsSpaces = True
        Me.TxtCWeight.AllowType = False
        Me.TxtCWeight.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCWeight.CharCase = True
        Me.TxtCWeight.conStr = Nothing
        Me.TxtCWeight.DecimalsPlaces = CType(0, Short)
        Me.TxtCWeight.EnableHelpButton = False
        Me.TxtCWeight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCWeight.ForeColor = System.Drawing.Color.Black
        Me.TxtCWeight.HasParentCntrl = True
        Me.TxtCWeight.HelpFieldName = ""
        Me.TxtCWeight.HelpImage = Nothing
        Me.TxtCWeight.HelpKeyField = ""
        Me.TxtCWeight.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCWeight.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCWeight.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCWeight.Location = New System.Drawing.Point(115, 204)
        Me.TxtCWeight.MaxValue = 999999999999999.0R
        Me.TxtCWeight.MinValue = 0R
        Me.TxtCWeight.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.sArmtchar
        Me.TxtCWeight.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCWeight.Name = "TxtCWeight"
        Me.TxtCWeight.OpenHelpUp = False
        Me.TxtCWeight.PinCode = False
        Me.TxtCWeight.Size = New System.Drawing.Size(108, 21)
        Me.TxtCWeight.TabIndex = 8
        Me.TxtCWeight.TableName = ""
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(18, 231)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(49, 15)
        Me.Label172.TabIndex = 378
        Me.Label172.Text = "Amount"
        '
        'TxtCCharges
        '
        Me.TxtCCharges.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCharges.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCharges.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCharges.AllowHelp = False
        Me.TxtCCharges.AllowsNegative = False
        Me.TxtCCharges.AllowsSpaces = True
        Me.TxtCCharges.AllowType = False
        Me.TxtCCharges.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCCharges.BackColor = System.Drawing.Color.White
        Me.TxtCCharges.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCharges.CharCase = False
        Me.TxtCCharges.conStr = Nothing
        Me.TxtCCharges.DecimalsPlaces = CType(3, Short)
        Me.TxtCCharges.EnableHelpButton = False
        Me.TxtCCharges.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCharges.ForeColor = System.Drawing.Color.Black
        Me.TxtCCharges.HasParentCntrl = True
        Me.TxtCCharges.HelpFieldName = ""
        Me.TxtCCharges.HelpImage = Nothing
        Me.TxtCCharges.HelpKeyField = ""
        Me.TxtCCharges.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCharges.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCharges.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCharges.Location = New System.Drawing.Point(115, 228)
        Me.TxtCCharges.MaxValue = 999999999999999.0R
        Me.TxtCCharges.MinValue = 0R
        Me.TxtCCharges.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.readOnly
        Me.TxtCCharges.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCCharges.Name = "TxtCCharges"
        Me.TxtCCharges.OpenHelpUp = False
        Me.TxtCCharges.PinCode = False
        Me.TxtCCharges.Size = New System.Drawing.Size(108, 21)
        Me.TxtCCharges.TabIndex = 9
        Me.TxtCCharges.TableName = ""
        Me.TxtCCharges.Text = "0"
        Me.TxtCCharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(18, 113)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(70, 15)
        Me.Label173.TabIndex = 376
        Me.Label173.Text = "Destination"
        '
        'TxtCDestin
        '
        Me.TxtCDestin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCDestin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCDestin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCDestin.AllowHelp = False
        Me.TxtCDestin.AllowsNegative = False
        Me.TxtCDestin.AllowsSpaces = True
        Me.TxtCDestin.AllowType = False
        Me.TxtCDestin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCDestin.CharCase = True
        Me.TxtCDestin.conStr = Nothing
        Me.TxtCDestin.DecimalsPlaces = CType(0, Short)
        Me.TxtCDestin.EnableHelpButton = False
        Me.TxtCDestin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCDestin.ForeColor = System.Drawing.Color.Black
        Me.TxtCDestin.HasParentCntrl = True
        Me.TxtCDestin.HelpFieldName = ""
        Me.TxtCDestin.HelpImage = Nothing
        Me.TxtCDestin.HelpKeyField = ""
        Me.TxtCDestin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCDestin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCDestin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCDestin.Location = New System.Drawing.Point(115, 110)
        Me.TxtCDestin.MaxValue = 999999999999999.0R
        Me.TxtCDestin.MinValue = 0R
        Me.TxtCDestin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.sArmtchar
        Me.TxtCDestin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCDestin.Name = "TxtCDestin"
        Me.TxtCDestin.OpenHelpUp = False
        Me.TxtCDestin.PinCode = False
        Me.TxtCDestin.Size = New System.Drawing.Size(437, 20)
        Me.TxtCDestin.TabIndex = 4
        Me.TxtCDestin.TableName = ""
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(18, 136)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(85, 15)
        Me.Label174.TabIndex = 374
        Me.Label174.Text = "Courier Name"
        '
        'TxtCCourierNm
        '
        Me.TxtCCourierNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCourierNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCourierNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCourierNm.AllowHelp = False
        Me.TxtCCourierNm.AllowsNegative = False
        Me.TxtCCourierNm.AllowsSpaces = True
        Me.TxtCCourierNm.AllowType = False
        Me.TxtCCourierNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCCourierNm.CharCase = True
        Me.TxtCCourierNm.conStr = Nothing
        Me.TxtCCourierNm.DecimalsPlaces = CType(0, Short)
        Me.TxtCCourierNm.EnableHelpButton = False
        Me.TxtCCourierNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCourierNm.ForeColor = System.Drawing.Color.Black
        Me.TxtCCourierNm.HasParentCntrl = True
        Me.TxtCCourierNm.HelpFieldName = ""
        Me.TxtCCourierNm.HelpImage = Nothing
        Me.TxtCCourierNm.HelpKeyField = ""
        Me.TxtCCourierNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCourierNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCourierNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCourierNm.Location = New System.Drawing.Point(115, 133)
        Me.TxtCCourierNm.MaxValue = 999999999999999.0R
        Me.TxtCCourierNm.MinValue = 0R
        Me.TxtCCourierNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.sArmtchar
        Me.TxtCCourierNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCCourierNm.Name = "TxtCCourierNm"
        Me.TxtCCourierNm.OpenHelpUp = False
        Me.TxtCCourierNm.PinCode = False
        Me.TxtCCourierNm.Size = New System.Drawing.Size(437, 20)
        Me.TxtCCourierNm.TabIndex = 5
        Me.TxtCCourierNm.TableName = ""
        '
        'DtCDate
        '
        Me.DtCDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCDate.AllowBlank = True
        Me.DtCDate.CalOnUp = False
        Me.DtCDate.calVisible = True
        Me.DtCDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtCDate.ForeColor = System.Drawing.Color.Black
        Me.DtCDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtCDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCDate.Location = New System.Drawing.Point(115, 38)
        Me.DtCDate.Mask = "00/00/0000"
        Me.DtCDate.MaxDate = New Date(0L)
        Me.DtCDate.MinDate = New Date(0L)
        Me.DtCDate.Name = "DtCDate"
        Me.DtCDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtCDate.ShowCalButton = True
        Me.DtCDate.Size = New System.Drawing.Size(69, 21)
        Me.DtCDate.TabIndex = 1
        Me.DtCDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCDate.ToolTipText = "Invalid Date !!"
        Me.DtCDate.ValidatingType = GetType(Date)
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(18, 41)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(33, 15)
        Me.Label175.TabIndex = 372
        Me.Label175.Text = "Date"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(18, 89)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(52, 15)
        Me.Label176.TabIndex = 370
        Me.Label176.Text = "Number"
        '
        'TxtCDocNo
        '
        Me.TxtCDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCDocNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCDocNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCDocNo.AllowHelp = False
        Me.TxtCDocNo.AllowsNegative = False
        Me.TxtCDocNo.AllowsSpaces = True
        Me.TxtCDocNo.AllowType = False
        Me.TxtCDocNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCDocNo.CharCase = True
        Me.TxtCDocNo.conStr = Nothing
        Me.TxtCDocNo.DecimalsPlaces = CType(0, Short)
        Me.TxtCDocNo.EnableHelpButton = False
        Me.TxtCDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCDocNo.ForeColor = System.Drawing.Color.Black
        Me.TxtCDocNo.HasParentCntrl = True
        Me.TxtCDocNo.HelpFieldName = ""
        Me.TxtCDocNo.HelpImage = Nothing
        Me.TxtCDocNo.HelpKeyField = ""
        Me.TxtCDocNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCDocNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCDocNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCDocNo.Location = New System.Drawing.Point(115, 86)
        Me.TxtCDocNo.MaxValue = 999999999999999.0R
        Me.TxtCDocNo.MinValue = 0R
        Me.TxtCDocNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.sArmtchar
        Me.TxtCDocNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCDocNo.Name = "TxtCDocNo"
        Me.TxtCDocNo.OpenHelpUp = False
        Me.TxtCDocNo.PinCode = False
        Me.TxtCDocNo.Size = New System.Drawing.Size(108, 21)
        Me.TxtCDocNo.TabIndex = 3
        Me.TxtCDocNo.TableName = ""
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(18, 66)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(87, 15)
        Me.Label177.TabIndex = 368
        Me.Label177.Text = "To Party Name"
        '
        'TxtCPartyNm
        '
        Me.TxtCPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCPartyNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCPartyNm.AllowHelp = False
        Me.TxtCPartyNm.AllowsNegative = False
        Me.TxtCPartyNm.AllowsSpaces = True
        Me.TxtCPartyNm.AllowType = False
        Me.TxtCPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCPartyNm.CharCase = True
        Me.TxtCPartyNm.conStr = Nothing
        Me.TxtCPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtCPartyNm.EnableHelpButton = False
        Me.TxtCPartyNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCPartyNm.ForeColor = System.Drawing.Color.Black
        Me.TxtCPartyNm.HasParentCntrl = True
        Me.TxtCPartyNm.HelpFieldName = ""
        Me.TxtCPartyNm.HelpImage = Nothing
        Me.TxtCPartyNm.HelpKeyField = ""
        Me.TxtCPartyNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCPartyNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCPartyNm.Location = New System.Drawing.Point(115, 63)
        Me.TxtCPartyNm.MaxValue = 999999999999999.0R
        Me.TxtCPartyNm.MinValue = 0R
        Me.TxtCPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.sArmtchar
        Me.TxtCPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowNumber
        Me.TxtCPartyNm.Name = "TxtCPartyNm"
        Me.TxtCPartyNm.OpenHelpUp = False
        Me.TxtCPartyNm.PinCode = False
        Me.TxtCPartyNm.Size = New System.Drawing.Size(437, 20)
        Me.TxtCPartyNm.TabIndex = 2
        Me.TxtCPartyNm.TableName = ""
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.Lavender
        Me.Label178.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label178.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(0, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(798, 30)
        Me.Label178.TabIndex = 515
        Me.Label178.Text = "COURIER DETAIL"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnChallanA5
        '
        Me.BtnChallanA5.AutoSize = True
        Me.BtnChallanA5.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnChallanA5.FlatAppearance.BorderSize = 0
        Me.BtnChallanA5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnChallanA5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChallanA5.Location = New System.Drawing.Point(-4, 4)
        Me.BtnChallanA5.Name = "BtnChallanA5"
        Me.BtnChallanA5.Size = New System.Drawing.Size(31, 24)
        Me.BtnChallanA5.TabIndex = 540
        Me.BtnChallanA5.Text = "A5"
        Me.BtnChallanA5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnChallanA5.UseVisualStyleBackColor = False
        Me.BtnChallanA5.Visible = False
        '
        'PnlBatchHelp
        '
        Me.PnlBatchHelp.BackColor = System.Drawing.Color.White
        Me.PnlBatchHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlBatchHelp.Controls.Add(Me.BtnBatchAll)
        Me.PnlBatchHelp.Controls.Add(Me.BtnBatchQ)
        Me.PnlBatchHelp.Controls.Add(Me.BtnBacthBack)
        Me.PnlBatchHelp.Controls.Add(Me.TxtBatchF)
        Me.PnlBatchHelp.Controls.Add(Me.Label186)
        Me.PnlBatchHelp.Controls.Add(Me.DgBatch)
        Me.PnlBatchHelp.Controls.Add(Me.Label187)
        Me.PnlBatchHelp.DbFieldNames = Nothing
        Me.PnlBatchHelp.DbPassword = ""
        Me.PnlBatchHelp.DbSourceFile = ""
        Me.PnlBatchHelp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQL
        Me.PnlBatchHelp.DbTableName = "Balance"
        Me.PnlBatchHelp.DesignChngOn = False
        Me.PnlBatchHelp.DGrdLst = Me.DgBatch
        Me.PnlBatchHelp.Location = New System.Drawing.Point(0, 131)
        Me.PnlBatchHelp.Name = "PnlBatchHelp"
        Me.PnlBatchHelp.SetDbFldToQry = False
        Me.PnlBatchHelp.Size = New System.Drawing.Size(413, 386)
        Me.PnlBatchHelp.TabIndex = 1008
        Me.PnlBatchHelp.TxtSearch = Me.TxtBatchF
        Me.PnlBatchHelp.Visible = False
        '
        'BtnBatchAll
        '
        Me.BtnBatchAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnBatchAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBatchAll.Location = New System.Drawing.Point(223, 359)
        Me.BtnBatchAll.Name = "BtnBatchAll"
        Me.BtnBatchAll.Size = New System.Drawing.Size(33, 22)
        Me.BtnBatchAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Glass
        Me.BtnBatchAll.TabIndex = 556
        Me.BtnBatchAll.Text = "All"
        Me.BtnBatchAll.UseVisualStyleBackColor = False
        '
        'BtnBatchQ
        '
        Me.BtnBatchQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnBatchQ.Location = New System.Drawing.Point(177, 358)
        Me.BtnBatchQ.Name = "BtnBatchQ"
        Me.BtnBatchQ.Size = New System.Drawing.Size(44, 24)
        Me.BtnBatchQ.TabIndex = 555
        Me.BtnBatchQ.Text = "Query"
        Me.BtnBatchQ.UseVisualStyleBackColor = False
        '
        'BtnBacthBack
        '
        Me.BtnBacthBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBacthBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBacthBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBacthBack.FlatAppearance.BorderSize = 2
        Me.BtnBacthBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBacthBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBacthBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBacthBack.ImageKey = "(none)"
        Me.BtnBacthBack.Location = New System.Drawing.Point(371, -1)
        Me.BtnBacthBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBacthBack.Name = "BtnBacthBack"
        Me.BtnBacthBack.Size = New System.Drawing.Size(41, 21)
        Me.BtnBacthBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Glass
        Me.BtnBacthBack.TabIndex = 114
        Me.BtnBacthBack.Text = "Back"
        Me.BtnBacthBack.UseVisualStyleBackColor = False
        '
        'TxtBatchF
        '
        Me.TxtBatchF.Location = New System.Drawing.Point(55, 360)
        Me.TxtBatchF.Name = "TxtBatchF"
        Me.TxtBatchF.Size = New System.Drawing.Size(116, 20)
        Me.TxtBatchF.TabIndex = 113
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(7, 364)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(41, 13)
        Me.Label186.TabIndex = 112
        Me.Label186.Text = "Search"
        '
        'DgBatch
        '
        Me.DgBatch.AllowUserToAddRows = False
        Me.DgBatch.AllowUserToResizeRows = False
        Me.DgBatch.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DgBatch.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle146.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle146.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle146.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle146.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle146.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle146.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle146.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgBatch.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle146
        Me.DgBatch.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgHBBALNO, Me.DgHBQTY, Me.DgHDESNO, Me.DgHBINVNO, Me.DgHBGDATE1, Me.DgHBGDATE2, Me.DgHBGoods, Me.DgHBsrno})
        Me.DgBatch.Location = New System.Drawing.Point(3, 21)
        Me.DgBatch.MultiSelect = False
        Me.DgBatch.Name = "DgBatch"
        Me.DgBatch.RowHeadersVisible = False
        Me.DgBatch.RowHeadersWidth = 10
        DataGridViewCellStyle147.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgBatch.RowsDefaultCellStyle = DataGridViewCellStyle147
        Me.DgBatch.Size = New System.Drawing.Size(406, 336)
        Me.DgBatch.TabIndex = 6
        '
        'DgHBBALNO
        '
        Me.DgHBBALNO.DataPropertyName = "BALNO"
        DataGridViewCellStyle148.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHBBALNO.DefaultCellStyle = DataGridViewCellStyle148
        Me.DgHBBALNO.HeaderText = "Batch No."
        Me.DgHBBALNO.Name = "DgHBBALNO"
        Me.DgHBBALNO.ReadOnly = True
        '
        'DgHBQTY
        '
        Me.DgHBQTY.DataPropertyName = "BQTY"
        DataGridViewCellStyle149.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHBQTY.DefaultCellStyle = DataGridViewCellStyle149
        Me.DgHBQTY.HeaderText = "Balance Qty."
        Me.DgHBQTY.Name = "DgHBQTY"
        Me.DgHBQTY.ReadOnly = True
        '
        'DgHDESNO
        '
        Me.DgHDESNO.DataPropertyName = "DESNO"
        Me.DgHDESNO.HeaderText = "Design No."
        Me.DgHDESNO.Name = "DgHDESNO"
        Me.DgHDESNO.ReadOnly = True
        '
        'DgHBINVNO
        '
        Me.DgHBINVNO.DataPropertyName = "REFNO"
        Me.DgHBINVNO.HeaderText = "Invoice No."
        Me.DgHBINVNO.Name = "DgHBINVNO"
        Me.DgHBINVNO.ReadOnly = True
        '
        'DgHBGDATE1
        '
        Me.DgHBGDATE1.DataPropertyName = "GDATE1"
        Me.DgHBGDATE1.HeaderText = "Gdate1"
        Me.DgHBGDATE1.Name = "DgHBGDATE1"
        Me.DgHBGDATE1.ReadOnly = True
        '
        'DgHBGDATE2
        '
        Me.DgHBGDATE2.DataPropertyName = "GDATE2"
        Me.DgHBGDATE2.HeaderText = "GDATE2"
        Me.DgHBGDATE2.Name = "DgHBGDATE2"
        Me.DgHBGDATE2.ReadOnly = True
        '
        'DgHBGoods
        '
        Me.DgHBGoods.DataPropertyName = "GOODS"
        DataGridViewCellStyle150.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHBGoods.DefaultCellStyle = DataGridViewCellStyle150
        Me.DgHBGoods.HeaderText = "Goods id"
        Me.DgHBGoods.Name = "DgHBGoods"
        Me.DgHBGoods.ReadOnly = True
        Me.DgHBGoods.Visible = False
        Me.DgHBGoods.Width = 20
        '
        'DgHBsrno
        '
        Me.DgHBsrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle151.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHBsrno.DefaultCellStyle = DataGridViewCellStyle151
        Me.DgHBsrno.HeaderText = "SrNo"
        Me.DgHBsrno.Name = "DgHBsrno"
        Me.DgHBsrno.ReadOnly = True
        Me.DgHBsrno.Visible = False
        Me.DgHBsrno.Width = 20
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label187.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label187.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.Location = New System.Drawing.Point(0, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(411, 19)
        Me.Label187.TabIndex = 551
        Me.Label187.Text = "Select Batch"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGDComm
        '
        Me.PnlGDComm.BackColor = System.Drawing.Color.Honeydew
        Me.PnlGDComm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGDComm.Controls.Add(Me.BtnGdCommExit)
        Me.PnlGDComm.Controls.Add(Me.Label191)
        Me.PnlGDComm.Controls.Add(Me.PnlGDCommEnt)
        Me.PnlGDComm.Controls.Add(Me.PnlGDCommGrd)
        Me.PnlGDComm.Location = New System.Drawing.Point(0, 328)
        Me.PnlGDComm.Name = "PnlGDComm"
        Me.PnlGDComm.Size = New System.Drawing.Size(800, 189)
        Me.PnlGDComm.TabIndex = 1013
        Me.PnlGDComm.Visible = False
        '
        'BtnGdCommExit
        '
        Me.BtnGdCommExit.BackColor = System.Drawing.Color.White
        Me.BtnGdCommExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGdCommExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdCommExit.FlatAppearance.BorderSize = 2
        Me.BtnGdCommExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdCommExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGdCommExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGdCommExit.ImageKey = "(none)"
        Me.BtnGdCommExit.Location = New System.Drawing.Point(655, 2)
        Me.BtnGdCommExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdCommExit.Name = "BtnGdCommExit"
        Me.BtnGdCommExit.Size = New System.Drawing.Size(138, 23)
        Me.BtnGdCommExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Glass
        Me.BtnGdCommExit.TabIndex = 3
    End Sub

End Class
End Namespace
