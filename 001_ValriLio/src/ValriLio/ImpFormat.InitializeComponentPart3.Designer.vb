Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.TxtgUnit.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtgUnit.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtgUnit.Name = "TxtgUnit"
        Me.TxtgUnit.OpenHelpUp = False
        Me.TxtgUnit.PinCode = False
        Me.TxtgUnit.Size = New System.Drawing.Size(39, 21)
        Me.TxtgUnit.TabIndex = 19
        Me.TxtgUnit.TableName = ""
        Me.TxtgUnit.Text = "0"
        Me.TxtgUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgICode
        '
        Me.ChkgICode.AutoSize = True
        Me.ChkgICode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgICode.ForeColor = System.Drawing.Color.Black
        Me.ChkgICode.Location = New System.Drawing.Point(266, 132)
        Me.ChkgICode.Name = "ChkgICode"
        Me.ChkgICode.Size = New System.Drawing.Size(123, 19)
        Me.ChkgICode.TabIndex = 20
        Me.ChkgICode.Text = "INTERNAL CODE"
        Me.ChkgICode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgICode.UseVisualStyleBackColor = True
        '
        'TxtgICode
        '
        Me.TxtgICode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgICode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgICode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgICode.AllowHelp = False
        Me.TxtgICode.AllowsNegative = False
        Me.TxtgICode.AllowsSpaces = True
        Me.TxtgICode.AllowType = False
        Me.TxtgICode.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtgICode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgICode.CharCase = False
        Me.TxtgICode.conStr = Nothing
        Me.TxtgICode.DecimalsPlaces = CType(0, Short)
        Me.TxtgICode.EnableHelpButton = False
        Me.TxtgICode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgICode.ForeColor = System.Drawing.Color.Black
        Me.TxtgICode.HasParentCntrl = True
        Me.TxtgICode.HelpFieldName = ""
        Me.TxtgICode.HelpImage = Nothing
        Me.TxtgICode.HelpKeyField = ""
        Me.TxtgICode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgICode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgICode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgICode.Location = New System.Drawing.Point(419, 131)
        Me.TxtgICode.MaxLength = 11
        Me.TxtgICode.MaxValue = 999999999999999.0R
        Me.TxtgICode.MinValue = 0R
        Me.TxtgICode.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtgICode.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtgICode.Name = "TxtgICode"
        Me.TxtgICode.OpenHelpUp = False
        Me.TxtgICode.PinCode = False
        Me.TxtgICode.Size = New System.Drawing.Size(39, 21)
        Me.TxtgICode.TabIndex = 21
        Me.TxtgICode.TableName = ""
        Me.TxtgICode.Text = "0"
        Me.TxtgICode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgGSTRate
        '
        Me.ChkgGSTRate.AutoSize = True
        Me.ChkgGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgGSTRate.ForeColor = System.Drawing.Color.Black
        Me.ChkgGSTRate.Location = New System.Drawing.Point(51, 157)
        Me.ChkgGSTRate.Name = "ChkgGSTRate"
        Me.ChkgGSTRate.Size = New System.Drawing.Size(83, 19)
        Me.ChkgGSTRate.TabIndex = 10
        Me.ChkgGSTRate.Text = "GST RATE"
        Me.ChkgGSTRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgGSTRate.UseVisualStyleBackColor = True
        '
        'TxtgGSTRate
        '
        Me.TxtgGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgGSTRate.AllowHelp = False
        Me.TxtgGSTRate.AllowsNegative = False
        Me.TxtgGSTRate.AllowsSpaces = True
        Me.TxtgGSTRate.AllowType = False
        Me.TxtgGSTRate.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtgGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgGSTRate.CharCase = False
        Me.TxtgGSTRate.conStr = Nothing
        Me.TxtgGSTRate.DecimalsPlaces = CType(0, Short)
        Me.TxtgGSTRate.EnableHelpButton = False
        Me.TxtgGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtgGSTRate.HasParentCntrl = True
        Me.TxtgGSTRate.HelpFieldName = ""
        Me.TxtgGSTRate.HelpImage = Nothing
        Me.TxtgGSTRate.HelpKeyField = ""
        Me.TxtgGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgGSTRate.Location = New System.Drawing.Point(170, 157)
        Me.TxtgGSTRate.MaxLength = 11
        Me.TxtgGSTRate.MaxValue = 999999999999999.0R
        Me.TxtgGSTRate.MinValue = 0R
        Me.TxtgGSTRate.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtgGSTRate.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtgGSTRate.Name = "TxtgGSTRate"
        Me.TxtgGSTRate.OpenHelpUp = False
        Me.TxtgGSTRate.PinCode = False
        Me.TxtgGSTRate.Size = New System.Drawing.Size(39, 21)
        Me.TxtgGSTRate.TabIndex = 11
        Me.TxtgGSTRate.TableName = ""
        Me.TxtgGSTRate.Text = "0"
        Me.TxtgGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGhsn
        '
        Me.ChkGhsn.AutoSize = True
        Me.ChkGhsn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGhsn.ForeColor = System.Drawing.Color.Black
        Me.ChkGhsn.Location = New System.Drawing.Point(51, 132)
        Me.ChkGhsn.Name = "ChkGhsn"
        Me.ChkGhsn.Size = New System.Drawing.Size(90, 19)
        Me.ChkGhsn.TabIndex = 8
        Me.ChkGhsn.Text = "HSN CODE"
        Me.ChkGhsn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGhsn.UseVisualStyleBackColor = True
        '
        'TxtGhsn
        '
        Me.TxtGhsn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGhsn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsn.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.AllowHelp = False
        Me.TxtGhsn.AllowsNegative = False
        Me.TxtGhsn.AllowsSpaces = True
        Me.TxtGhsn.AllowType = False
        Me.TxtGhsn.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtGhsn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGhsn.CharCase = False
        Me.TxtGhsn.conStr = Nothing
        Me.TxtGhsn.DecimalsPlaces = CType(0, Short)
        Me.TxtGhsn.EnableHelpButton = False
        Me.TxtGhsn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGhsn.ForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.HasParentCntrl = True
        Me.TxtGhsn.HelpFieldName = ""
        Me.TxtGhsn.HelpImage = Nothing
        Me.TxtGhsn.HelpKeyField = ""
        Me.TxtGhsn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGhsn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.Location = New System.Drawing.Point(170, 132)
        Me.TxtGhsn.MaxLength = 11
        Me.TxtGhsn.MaxValue = 999999999999999.0R
        Me.TxtGhsn.MinValue = 0R
        Me.TxtGhsn.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtGhsn.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtGhsn.Name = "TxtGhsn"
        Me.TxtGhsn.OpenHelpUp = False
        Me.TxtGhsn.PinCode = False
        Me.TxtGhsn.Size = New System.Drawing.Size(39, 21)
        Me.TxtGhsn.TabIndex = 9
        Me.TxtGhsn.TableName = ""
        Me.TxtGhsn.Text = "0"
        Me.TxtGhsn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGSrno
        '
        Me.ChkGSrno.AutoSize = True
        Me.ChkGSrno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSrno.ForeColor = System.Drawing.Color.Black
        Me.ChkGSrno.Location = New System.Drawing.Point(51, 58)
        Me.ChkGSrno.Name = "ChkGSrno"
        Me.ChkGSrno.Size = New System.Drawing.Size(67, 19)
        Me.ChkGSrno.TabIndex = 2
        Me.ChkGSrno.Text = "SR.NO."
        Me.ChkGSrno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGSrno.UseVisualStyleBackColor = True
        '
        'TxtGSrno
        '
        Me.TxtGSrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSrno.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSrno.AllowHelp = False
        Me.TxtGSrno.AllowsNegative = False
        Me.TxtGSrno.AllowsSpaces = True
        Me.TxtGSrno.AllowType = False
        Me.TxtGSrno.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtGSrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGSrno.CharCase = False
        Me.TxtGSrno.conStr = Nothing
        Me.TxtGSrno.DecimalsPlaces = CType(0, Short)
        Me.TxtGSrno.EnableHelpButton = False
        Me.TxtGSrno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSrno.ForeColor = System.Drawing.Color.Black
        Me.TxtGSrno.HasParentCntrl = True
        Me.TxtGSrno.HelpFieldName = ""
        Me.TxtGSrno.HelpImage = Nothing
        Me.TxtGSrno.HelpKeyField = ""
        Me.TxtGSrno.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSrno.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSrno.Location = New System.Drawing.Point(170, 58)
        Me.TxtGSrno.MaxLength = 11
        Me.TxtGSrno.MaxValue = 999999999999999.0R
        Me.TxtGSrno.MinValue = 0R
        Me.TxtGSrno.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtGSrno.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtGSrno.Name = "TxtGSrno"
        Me.TxtGSrno.OpenHelpUp = False
        Me.TxtGSrno.PinCode = False
        Me.TxtGSrno.Size = New System.Drawing.Size(39, 21)
        Me.TxtGSrno.TabIndex = 3
        Me.TxtGSrno.TableName = ""
        Me.TxtGSrno.Text = "0"
        Me.TxtGSrno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(407, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 15)
        Me.Label13.TabIndex = 309
        Me.Label13.Text = "Column No."
        '
        'PnlCustSup
        '
        Me.PnlCustSup.BackColor = System.Drawing.Color.LightYellow
        Me.PnlCustSup.Controls.Add(Me.chkPOpBal)
        Me.PnlCustSup.Controls.Add(Me.txtPOpBal)
        Me.PnlCustSup.Controls.Add(Me.ChkPGType)
        Me.PnlCustSup.Controls.Add(Me.TxtPGType)
        Me.PnlCustSup.Controls.Add(Me.ChkcsEmail)
        Me.PnlCustSup.Controls.Add(Me.TxtcsEmail)
        Me.PnlCustSup.Controls.Add(Me.ChkcsPhone)
        Me.PnlCustSup.Controls.Add(Me.TxtcsPhone)
        Me.PnlCustSup.Controls.Add(Me.ChkcsVendorid)
        Me.PnlCustSup.Controls.Add(Me.TxtcsVendorid)
        Me.PnlCustSup.Controls.Add(Me.ChkcsCPer)
        Me.PnlCustSup.Controls.Add(Me.TxtcsCPer)
        Me.PnlCustSup.Controls.Add(Me.ChkcsSTD)
        Me.PnlCustSup.Controls.Add(Me.TxtcsSTD)
        Me.PnlCustSup.Controls.Add(Me.Label10)
        Me.PnlCustSup.Controls.Add(Me.ChkcsState)
        Me.PnlCustSup.Controls.Add(Me.txtcsState)
        Me.PnlCustSup.Controls.Add(Me.ChkcsAdd2)
        Me.PnlCustSup.Controls.Add(Me.TxtcsAdd2)
        Me.PnlCustSup.Controls.Add(Me.ChkcsMobno)
        Me.PnlCustSup.Controls.Add(Me.TxtcsMobno)
        Me.PnlCustSup.Controls.Add(Me.ChkcsName)
        Me.PnlCustSup.Controls.Add(Me.TxtcsName)
        Me.PnlCustSup.Controls.Add(Me.ChkcsAdd1)
        Me.PnlCustSup.Controls.Add(Me.TxtcsAdd1)
        Me.PnlCustSup.Controls.Add(Me.ChkcsArea)
        Me.PnlCustSup.Controls.Add(Me.TxtcsArea)
        Me.PnlCustSup.Controls.Add(Me.ChkcsCity)
        Me.PnlCustSup.Controls.Add(Me.TxtcsCity)
        Me.PnlCustSup.Controls.Add(Me.ChkcsPIn)
        Me.PnlCustSup.Controls.Add(Me.TxtcsPIN)
        Me.PnlCustSup.Controls.Add(Me.ChkcsPAN)
        Me.PnlCustSup.Controls.Add(Me.TxtcsPAN)
        Me.PnlCustSup.Controls.Add(Me.ChkcsGSTNo)
        Me.PnlCustSup.Controls.Add(Me.TxtcsGSTNo)
        Me.PnlCustSup.Controls.Add(Me.ChkcsSrno)
        Me.PnlCustSup.Controls.Add(Me.TxtcssrNo)
        Me.PnlCustSup.Controls.Add(Me.Label12)
        Me.PnlCustSup.Location = New System.Drawing.Point(3, 40)
        Me.PnlCustSup.Name = "PnlCustSup"
        Me.PnlCustSup.Size = New System.Drawing.Size(534, 360)
        Me.PnlCustSup.TabIndex = 2
        Me.PnlCustSup.Visible = False
        '
        'chkPOpBal
        '
        Me.chkPOpBal.AutoSize = True
        Me.chkPOpBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPOpBal.ForeColor = System.Drawing.Color.Black
        Me.chkPOpBal.Location = New System.Drawing.Point(256, 207)
        Me.chkPOpBal.Name = "chkPOpBal"
        Me.chkPOpBal.Size = New System.Drawing.Size(139, 19)
        Me.chkPOpBal.TabIndex = 335
        Me.chkPOpBal.Text = "OPENING BALANCE"
        Me.chkPOpBal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPOpBal.UseVisualStyleBackColor = True
        '
        'txtPOpBal
        '
        Me.txtPOpBal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPOpBal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPOpBal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPOpBal.AllowHelp = False
        Me.txtPOpBal.AllowsNegative = False
        Me.txtPOpBal.AllowsSpaces = True
        Me.txtPOpBal.AllowType = False
        Me.txtPOpBal.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtPOpBal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPOpBal.CharCase = False
        Me.txtPOpBal.conStr = Nothing
        Me.txtPOpBal.DecimalsPlaces = CType(0, Short)
        Me.txtPOpBal.EnableHelpButton = False
        Me.txtPOpBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPOpBal.ForeColor = System.Drawing.Color.Black
        Me.txtPOpBal.HasParentCntrl = True
        Me.txtPOpBal.HelpFieldName = ""
        Me.txtPOpBal.HelpImage = Nothing
        Me.txtPOpBal.HelpKeyField = ""
        Me.txtPOpBal.InActiveBackColor = System.Drawing.Color.White
        Me.txtPOpBal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPOpBal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPOpBal.Location = New System.Drawing.Point(399, 206)
        Me.txtPOpBal.MaxLength = 11
        Me.txtPOpBal.MaxValue = 999999999999999.0R
        Me.txtPOpBal.MinValue = 0R
        Me.txtPOpBal.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.txtPOpBal.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.txtPOpBal.Name = "txtPOpBal"
        Me.txtPOpBal.OpenHelpUp = False
        Me.txtPOpBal.PinCode = False
        Me.txtPOpBal.Size = New System.Drawing.Size(39, 21)
        Me.txtPOpBal.TabIndex = 336
        Me.txtPOpBal.TableName = ""
        Me.txtPOpBal.Text = "0"
        Me.txtPOpBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkPGType
        '
        Me.ChkPGType.AutoSize = True
        Me.ChkPGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPGType.ForeColor = System.Drawing.Color.Black
        Me.ChkPGType.Location = New System.Drawing.Point(256, 181)
        Me.ChkPGType.Name = "ChkPGType"
        Me.ChkPGType.Size = New System.Drawing.Size(115, 19)
        Me.ChkPGType.TabIndex = 333
        Me.ChkPGType.Text = "GST REG. TYPE"
        Me.ChkPGType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPGType.UseVisualStyleBackColor = True
        '
        'TxtPGType
        '
        Me.TxtPGType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPGType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGType.AllowHelp = False
        Me.TxtPGType.AllowsNegative = False
        Me.TxtPGType.AllowsSpaces = True
        Me.TxtPGType.AllowType = False
        Me.TxtPGType.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtPGType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPGType.CharCase = False
        Me.TxtPGType.conStr = Nothing
        Me.TxtPGType.DecimalsPlaces = CType(0, Short)
        Me.TxtPGType.EnableHelpButton = False
        Me.TxtPGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPGType.ForeColor = System.Drawing.Color.Black
        Me.TxtPGType.HasParentCntrl = True
        Me.TxtPGType.HelpFieldName = ""
        Me.TxtPGType.HelpImage = Nothing
        Me.TxtPGType.HelpKeyField = ""
        Me.TxtPGType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPGType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGType.Location = New System.Drawing.Point(399, 180)
        Me.TxtPGType.MaxLength = 11
        Me.TxtPGType.MaxValue = 999999999999999.0R
        Me.TxtPGType.MinValue = 0R
        Me.TxtPGType.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtPGType.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtPGType.Name = "TxtPGType"
        Me.TxtPGType.OpenHelpUp = False
        Me.TxtPGType.PinCode = False
        Me.TxtPGType.Size = New System.Drawing.Size(39, 21)
        Me.TxtPGType.TabIndex = 334
        Me.TxtPGType.TableName = ""
        Me.TxtPGType.Text = "0"
        Me.TxtPGType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsEmail
        '
        Me.ChkcsEmail.AutoSize = True
        Me.ChkcsEmail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsEmail.ForeColor = System.Drawing.Color.Black
        Me.ChkcsEmail.Location = New System.Drawing.Point(256, 156)
        Me.ChkcsEmail.Name = "ChkcsEmail"
        Me.ChkcsEmail.Size = New System.Drawing.Size(75, 19)
        Me.ChkcsEmail.TabIndex = 32
        Me.ChkcsEmail.Text = "EMAIL ID"
        Me.ChkcsEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsEmail.UseVisualStyleBackColor = True
        '
        'TxtcsEmail
        '
        Me.TxtcsEmail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsEmail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsEmail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsEmail.AllowHelp = False
        Me.TxtcsEmail.AllowsNegative = False
        Me.TxtcsEmail.AllowsSpaces = True
        Me.TxtcsEmail.AllowType = False
        Me.TxtcsEmail.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsEmail.CharCase = False
        Me.TxtcsEmail.conStr = Nothing
        Me.TxtcsEmail.DecimalsPlaces = CType(0, Short)
        Me.TxtcsEmail.EnableHelpButton = False
        Me.TxtcsEmail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsEmail.ForeColor = System.Drawing.Color.Black
        Me.TxtcsEmail.HasParentCntrl = True
        Me.TxtcsEmail.HelpFieldName = ""
        Me.TxtcsEmail.HelpImage = Nothing
        Me.TxtcsEmail.HelpKeyField = ""
        Me.TxtcsEmail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsEmail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsEmail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsEmail.Location = New System.Drawing.Point(399, 155)
        Me.TxtcsEmail.MaxLength = 11
        Me.TxtcsEmail.MaxValue = 999999999999999.0R
        Me.TxtcsEmail.MinValue = 0R
        Me.TxtcsEmail.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsEmail.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsEmail.Name = "TxtcsEmail"
        Me.TxtcsEmail.OpenHelpUp = False
        Me.TxtcsEmail.PinCode = False
        Me.TxtcsEmail.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsEmail.TabIndex = 33
        Me.TxtcsEmail.TableName = ""
        Me.TxtcsEmail.Text = "0"
        Me.TxtcsEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsPhone
        '
        Me.ChkcsPhone.AutoSize = True
        Me.ChkcsPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsPhone.ForeColor = System.Drawing.Color.Black
        Me.ChkcsPhone.Location = New System.Drawing.Point(256, 81)
        Me.ChkcsPhone.Name = "ChkcsPhone"
        Me.ChkcsPhone.Size = New System.Drawing.Size(69, 19)
        Me.ChkcsPhone.TabIndex = 26
        Me.ChkcsPhone.Text = "PHONE"
        Me.ChkcsPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsPhone.UseVisualStyleBackColor = True
        '
        'TxtcsPhone
        '
        Me.TxtcsPhone.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsPhone.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsPhone.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsPhone.AllowHelp = False
        Me.TxtcsPhone.AllowsNegative = False
        Me.TxtcsPhone.AllowsSpaces = True
        Me.TxtcsPhone.AllowType = False
        Me.TxtcsPhone.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsPhone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsPhone.CharCase = False
        Me.TxtcsPhone.conStr = Nothing
        Me.TxtcsPhone.DecimalsPlaces = CType(0, Short)
        Me.TxtcsPhone.EnableHelpButton = False
        Me.TxtcsPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsPhone.ForeColor = System.Drawing.Color.Black
        Me.TxtcsPhone.HasParentCntrl = True
        Me.TxtcsPhone.HelpFieldName = ""
        Me.TxtcsPhone.HelpImage = Nothing
        Me.TxtcsPhone.HelpKeyField = ""
        Me.TxtcsPhone.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsPhone.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsPhone.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsPhone.Location = New System.Drawing.Point(399, 80)
        Me.TxtcsPhone.MaxLength = 11
        Me.TxtcsPhone.MaxValue = 999999999999999.0R
        Me.TxtcsPhone.MinValue = 0R
        Me.TxtcsPhone.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsPhone.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsPhone.Name = "TxtcsPhone"
        Me.TxtcsPhone.OpenHelpUp = False
        Me.TxtcsPhone.PinCode = False
        Me.TxtcsPhone.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsPhone.TabIndex = 27
        Me.TxtcsPhone.TableName = ""
        Me.TxtcsPhone.Text = "0"
        Me.TxtcsPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsVendorid
        '
        Me.ChkcsVendorid.AutoSize = True
        Me.ChkcsVendorid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsVendorid.ForeColor = System.Drawing.Color.Black
        Me.ChkcsVendorid.Location = New System.Drawing.Point(256, 131)
        Me.ChkcsVendorid.Name = "ChkcsVendorid"
        Me.ChkcsVendorid.Size = New System.Drawing.Size(92, 19)
        Me.ChkcsVendorid.TabIndex = 30
        Me.ChkcsVendorid.Text = "VENDOR ID"
        Me.ChkcsVendorid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsVendorid.UseVisualStyleBackColor = True
        '
        'TxtcsVendorid
        '
        Me.TxtcsVendorid.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsVendorid.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsVendorid.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsVendorid.AllowHelp = False
        Me.TxtcsVendorid.AllowsNegative = False
        Me.TxtcsVendorid.AllowsSpaces = True
        Me.TxtcsVendorid.AllowType = False
        Me.TxtcsVendorid.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsVendorid.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsVendorid.CharCase = False
        Me.TxtcsVendorid.conStr = Nothing
        Me.TxtcsVendorid.DecimalsPlaces = CType(0, Short)
        Me.TxtcsVendorid.EnableHelpButton = False
        Me.TxtcsVendorid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsVendorid.ForeColor = System.Drawing.Color.Black
        Me.TxtcsVendorid.HasParentCntrl = True
        Me.TxtcsVendorid.HelpFieldName = ""
        Me.TxtcsVendorid.HelpImage = Nothing
        Me.TxtcsVendorid.HelpKeyField = ""
        Me.TxtcsVendorid.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsVendorid.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsVendorid.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsVendorid.Location = New System.Drawing.Point(399, 130)
        Me.TxtcsVendorid.MaxLength = 11
        Me.TxtcsVendorid.MaxValue = 999999999999999.0R
        Me.TxtcsVendorid.MinValue = 0R
        Me.TxtcsVendorid.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsVendorid.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsVendorid.Name = "TxtcsVendorid"
        Me.TxtcsVendorid.OpenHelpUp = False
        Me.TxtcsVendorid.PinCode = False
        Me.TxtcsVendorid.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsVendorid.TabIndex = 31
        Me.TxtcsVendorid.TableName = ""
        Me.TxtcsVendorid.Text = "0"
        Me.TxtcsVendorid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsCPer
        '
        Me.ChkcsCPer.AutoSize = True
        Me.ChkcsCPer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsCPer.ForeColor = System.Drawing.Color.Black
        Me.ChkcsCPer.Location = New System.Drawing.Point(256, 106)
        Me.ChkcsCPer.Name = "ChkcsCPer"
        Me.ChkcsCPer.Size = New System.Drawing.Size(136, 19)
        Me.ChkcsCPer.TabIndex = 28
        Me.ChkcsCPer.Text = "CONTACT PERSON"
        Me.ChkcsCPer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsCPer.UseVisualStyleBackColor = True
        '
        'TxtcsCPer
        '
        Me.TxtcsCPer.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsCPer.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsCPer.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsCPer.AllowHelp = False
        Me.TxtcsCPer.AllowsNegative = False
        Me.TxtcsCPer.AllowsSpaces = True
        Me.TxtcsCPer.AllowType = False
        Me.TxtcsCPer.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsCPer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsCPer.CharCase = False
        Me.TxtcsCPer.conStr = Nothing
        Me.TxtcsCPer.DecimalsPlaces = CType(0, Short)
        Me.TxtcsCPer.EnableHelpButton = False
        Me.TxtcsCPer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsCPer.ForeColor = System.Drawing.Color.Black
        Me.TxtcsCPer.HasParentCntrl = True
        Me.TxtcsCPer.HelpFieldName = ""
        Me.TxtcsCPer.HelpImage = Nothing
        Me.TxtcsCPer.HelpKeyField = ""
        Me.TxtcsCPer.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsCPer.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsCPer.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsCPer.Location = New System.Drawing.Point(399, 105)
        Me.TxtcsCPer.MaxLength = 11
        Me.TxtcsCPer.MaxValue = 999999999999999.0R
        Me.TxtcsCPer.MinValue = 0R
        Me.TxtcsCPer.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsCPer.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsCPer.Name = "TxtcsCPer"
        Me.TxtcsCPer.OpenHelpUp = False
        Me.TxtcsCPer.PinCode = False
        Me.TxtcsCPer.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsCPer.TabIndex = 29
        Me.TxtcsCPer.TableName = ""
        Me.TxtcsCPer.Text = "0"
        Me.TxtcsCPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsSTD
        '
        Me.ChkcsSTD.AutoSize = True
        Me.ChkcsSTD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsSTD.ForeColor = System.Drawing.Color.Black
        Me.ChkcsSTD.Location = New System.Drawing.Point(256, 56)
        Me.ChkcsSTD.Name = "ChkcsSTD"
        Me.ChkcsSTD.Size = New System.Drawing.Size(50, 19)
        Me.ChkcsSTD.TabIndex = 24
        Me.ChkcsSTD.Text = "STD"
        Me.ChkcsSTD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsSTD.UseVisualStyleBackColor = True
        '
        'TxtcsSTD
        '
        Me.TxtcsSTD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsSTD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsSTD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsSTD.AllowHelp = False
        Me.TxtcsSTD.AllowsNegative = False
        Me.TxtcsSTD.AllowsSpaces = True
        Me.TxtcsSTD.AllowType = False
        Me.TxtcsSTD.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsSTD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsSTD.CharCase = False
        Me.TxtcsSTD.conStr = Nothing
        Me.TxtcsSTD.DecimalsPlaces = CType(0, Short)
        Me.TxtcsSTD.EnableHelpButton = False
        Me.TxtcsSTD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsSTD.ForeColor = System.Drawing.Color.Black
        Me.TxtcsSTD.HasParentCntrl = True
        Me.TxtcsSTD.HelpFieldName = ""
        Me.TxtcsSTD.HelpImage = Nothing
        Me.TxtcsSTD.HelpKeyField = ""
        Me.TxtcsSTD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsSTD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsSTD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsSTD.Location = New System.Drawing.Point(399, 55)
        Me.TxtcsSTD.MaxLength = 11
        Me.TxtcsSTD.MaxValue = 999999999999999.0R
        Me.TxtcsSTD.MinValue = 0R
        Me.TxtcsSTD.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsSTD.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsSTD.Name = "TxtcsSTD"
        Me.TxtcsSTD.OpenHelpUp = False
        Me.TxtcsSTD.PinCode = False
        Me.TxtcsSTD.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsSTD.TabIndex = 25
        Me.TxtcsSTD.TableName = ""
        Me.TxtcsSTD.Text = "0"
        Me.TxtcsSTD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(399, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 15)
        Me.Label10.TabIndex = 332
        Me.Label10.Text = "Column No."
        '
        'ChkcsState
        '
        Me.ChkcsState.AutoSize = True
        Me.ChkcsState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsState.ForeColor = System.Drawing.Color.Black
        Me.ChkcsState.Location = New System.Drawing.Point(62, 280)
        Me.ChkcsState.Name = "ChkcsState"
        Me.ChkcsState.Size = New System.Drawing.Size(61, 19)
        Me.ChkcsState.TabIndex = 20
        Me.ChkcsState.Text = "STATE"
        Me.ChkcsState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsState.UseVisualStyleBackColor = True
        '
        'txtcsState
        '
        Me.txtcsState.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtcsState.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtcsState.ActiveForeColor = System.Drawing.Color.Black
        Me.txtcsState.AllowHelp = False
        Me.txtcsState.AllowsNegative = False
        Me.txtcsState.AllowsSpaces = True
        Me.txtcsState.AllowType = False
        Me.txtcsState.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtcsState.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcsState.CharCase = False
        Me.txtcsState.conStr = Nothing
        Me.txtcsState.DecimalsPlaces = CType(0, Short)
        Me.txtcsState.EnableHelpButton = False
        Me.txtcsState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcsState.ForeColor = System.Drawing.Color.Black
        Me.txtcsState.HasParentCntrl = True
        Me.txtcsState.HelpFieldName = ""
        Me.txtcsState.HelpImage = Nothing
        Me.txtcsState.HelpKeyField = ""
        Me.txtcsState.InActiveBackColor = System.Drawing.Color.White
        Me.txtcsState.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtcsState.InActiveForeColor = System.Drawing.Color.Black
        Me.txtcsState.Location = New System.Drawing.Point(170, 279)
        Me.txtcsState.MaxLength = 11
        Me.txtcsState.MaxValue = 999999999999999.0R
        Me.txtcsState.MinValue = 0R
        Me.txtcsState.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.txtcsState.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.txtcsState.Name = "txtcsState"
        Me.txtcsState.OpenHelpUp = False
        Me.txtcsState.PinCode = False
        Me.txtcsState.Size = New System.Drawing.Size(39, 21)
        Me.txtcsState.TabIndex = 21
        Me.txtcsState.TableName = ""
        Me.txtcsState.Text = "0"
        Me.txtcsState.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsAdd2
        '
        Me.ChkcsAdd2.AutoSize = True
        Me.ChkcsAdd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsAdd2.ForeColor = System.Drawing.Color.Black
        Me.ChkcsAdd2.Location = New System.Drawing.Point(62, 206)
        Me.ChkcsAdd2.Name = "ChkcsAdd2"
        Me.ChkcsAdd2.Size = New System.Drawing.Size(91, 19)
        Me.ChkcsAdd2.TabIndex = 14
        Me.ChkcsAdd2.Text = "ADDRESS2"
        Me.ChkcsAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsAdd2.UseVisualStyleBackColor = True
        '
        'TxtcsAdd2
        '
        Me.TxtcsAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsAdd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsAdd2.AllowHelp = False
        Me.TxtcsAdd2.AllowsNegative = False
        Me.TxtcsAdd2.AllowsSpaces = True
        Me.TxtcsAdd2.AllowType = False
        Me.TxtcsAdd2.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsAdd2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsAdd2.CharCase = False
        Me.TxtcsAdd2.conStr = Nothing
        Me.TxtcsAdd2.DecimalsPlaces = CType(0, Short)
        Me.TxtcsAdd2.EnableHelpButton = False
        Me.TxtcsAdd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsAdd2.ForeColor = System.Drawing.Color.Black
        Me.TxtcsAdd2.HasParentCntrl = True
        Me.TxtcsAdd2.HelpFieldName = ""
        Me.TxtcsAdd2.HelpImage = Nothing
        Me.TxtcsAdd2.HelpKeyField = ""
        Me.TxtcsAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsAdd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsAdd2.Location = New System.Drawing.Point(170, 205)
        Me.TxtcsAdd2.MaxLength = 11
        Me.TxtcsAdd2.MaxValue = 999999999999999.0R
        Me.TxtcsAdd2.MinValue = 0R
        Me.TxtcsAdd2.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsAdd2.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsAdd2.Name = "TxtcsAdd2"
        Me.TxtcsAdd2.OpenHelpUp = False
        Me.TxtcsAdd2.PinCode = False
        Me.TxtcsAdd2.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsAdd2.TabIndex = 15
        Me.TxtcsAdd2.TableName = ""
        Me.TxtcsAdd2.Text = "0"
        Me.TxtcsAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsMobno
        '
        Me.ChkcsMobno.AutoSize = True
        Me.ChkcsMobno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsMobno.ForeColor = System.Drawing.Color.Black
        Me.ChkcsMobno.Location = New System.Drawing.Point(62, 156)
        Me.ChkcsMobno.Name = "ChkcsMobno"
        Me.ChkcsMobno.Size = New System.Drawing.Size(94, 19)
        Me.ChkcsMobno.TabIndex = 10
        Me.ChkcsMobno.Text = "MOBILE NO."
        Me.ChkcsMobno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsMobno.UseVisualStyleBackColor = True
        '
        'TxtcsMobno
        '
        Me.TxtcsMobno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsMobno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsMobno.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsMobno.AllowHelp = False
        Me.TxtcsMobno.AllowsNegative = False
        Me.TxtcsMobno.AllowsSpaces = True
        Me.TxtcsMobno.AllowType = False
        Me.TxtcsMobno.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsMobno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsMobno.CharCase = False
        Me.TxtcsMobno.conStr = Nothing
        Me.TxtcsMobno.DecimalsPlaces = CType(0, Short)
        Me.TxtcsMobno.EnableHelpButton = False
        Me.TxtcsMobno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsMobno.ForeColor = System.Drawing.Color.Black
        Me.TxtcsMobno.HasParentCntrl = True
        Me.TxtcsMobno.HelpFieldName = ""
        Me.TxtcsMobno.HelpImage = Nothing
        Me.TxtcsMobno.HelpKeyField = ""
        Me.TxtcsMobno.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsMobno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsMobno.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsMobno.Location = New System.Drawing.Point(170, 155)
        Me.TxtcsMobno.MaxLength = 11
        Me.TxtcsMobno.MaxValue = 999999999999999.0R
        Me.TxtcsMobno.MinValue = 0R
        Me.TxtcsMobno.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsMobno.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsMobno.Name = "TxtcsMobno"
        Me.TxtcsMobno.OpenHelpUp = False
        Me.TxtcsMobno.PinCode = False
        Me.TxtcsMobno.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsMobno.TabIndex = 11
        Me.TxtcsMobno.TableName = ""
        Me.TxtcsMobno.Text = "0"
        Me.TxtcsMobno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsName
        '
        Me.ChkcsName.AutoSize = True
        Me.ChkcsName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsName.ForeColor = System.Drawing.Color.Black
        Me.ChkcsName.Location = New System.Drawing.Point(62, 81)
        Me.ChkcsName.Name = "ChkcsName"
        Me.ChkcsName.Size = New System.Drawing.Size(59, 19)
        Me.ChkcsName.TabIndex = 4
        Me.ChkcsName.Text = "NAME"
        Me.ChkcsName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsName.UseVisualStyleBackColor = True
        '
        'TxtcsName
        '
        Me.TxtcsName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsName.AllowHelp = False
        Me.TxtcsName.AllowsNegative = False
        Me.TxtcsName.AllowsSpaces = True
        Me.TxtcsName.AllowType = False
        Me.TxtcsName.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsName.CharCase = False
        Me.TxtcsName.conStr = Nothing
        Me.TxtcsName.DecimalsPlaces = CType(0, Short)
        Me.TxtcsName.EnableHelpButton = False
        Me.TxtcsName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsName.ForeColor = System.Drawing.Color.Black
        Me.TxtcsName.HasParentCntrl = True
        Me.TxtcsName.HelpFieldName = ""
        Me.TxtcsName.HelpImage = Nothing
        Me.TxtcsName.HelpKeyField = ""
        Me.TxtcsName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsName.Location = New System.Drawing.Point(170, 80)
        Me.TxtcsName.MaxLength = 11
        Me.TxtcsName.MaxValue = 999999999999999.0R
        Me.TxtcsName.MinValue = 0R
        Me.TxtcsName.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsName.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsName.Name = "TxtcsName"
        Me.TxtcsName.OpenHelpUp = False
        Me.TxtcsName.PinCode = False
        Me.TxtcsName.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsName.TabIndex = 5
        Me.TxtcsName.TableName = ""
        Me.TxtcsName.Text = "0"
        Me.TxtcsName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsAdd1
        '
        Me.ChkcsAdd1.AutoSize = True
        Me.ChkcsAdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsAdd1.ForeColor = System.Drawing.Color.Black
        Me.ChkcsAdd1.Location = New System.Drawing.Point(62, 181)
        Me.ChkcsAdd1.Name = "ChkcsAdd1"
        Me.ChkcsAdd1.Size = New System.Drawing.Size(91, 19)
        Me.ChkcsAdd1.TabIndex = 12
        Me.ChkcsAdd1.Text = "ADDRESS1"
        Me.ChkcsAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsAdd1.UseVisualStyleBackColor = True
        '
        'TxtcsAdd1
        '
        Me.TxtcsAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsAdd1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsAdd1.AllowHelp = False
        Me.TxtcsAdd1.AllowsNegative = False
        Me.TxtcsAdd1.AllowsSpaces = True
        Me.TxtcsAdd1.AllowType = False
        Me.TxtcsAdd1.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsAdd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsAdd1.CharCase = False
        Me.TxtcsAdd1.conStr = Nothing
        Me.TxtcsAdd1.DecimalsPlaces = CType(0, Short)
        Me.TxtcsAdd1.EnableHelpButton = False
        Me.TxtcsAdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsAdd1.ForeColor = System.Drawing.Color.Black
        Me.TxtcsAdd1.HasParentCntrl = True
        Me.TxtcsAdd1.HelpFieldName = ""
        Me.TxtcsAdd1.HelpImage = Nothing
        Me.TxtcsAdd1.HelpKeyField = ""
        Me.TxtcsAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsAdd1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsAdd1.Location = New System.Drawing.Point(170, 180)
        Me.TxtcsAdd1.MaxLength = 11
        Me.TxtcsAdd1.MaxValue = 999999999999999.0R
        Me.TxtcsAdd1.MinValue = 0R
        Me.TxtcsAdd1.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsAdd1.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsAdd1.Name = "TxtcsAdd1"
        Me.TxtcsAdd1.OpenHelpUp = False
        Me.TxtcsAdd1.PinCode = False
        Me.TxtcsAdd1.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsAdd1.TabIndex = 13
        Me.TxtcsAdd1.TableName = ""
        Me.TxtcsAdd1.Text = "0"
        Me.TxtcsAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsArea
        '
        Me.ChkcsArea.AutoSize = True
        Me.ChkcsArea.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsArea.ForeColor = System.Drawing.Color.Black
        Me.ChkcsArea.Location = New System.Drawing.Point(62, 231)
        Me.ChkcsArea.Name = "ChkcsArea"
        Me.ChkcsArea.Size = New System.Drawing.Size(57, 19)
        Me.ChkcsArea.TabIndex = 16
        Me.ChkcsArea.Text = "AREA"
        Me.ChkcsArea.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsArea.UseVisualStyleBackColor = True
        '
        'TxtcsArea
        '
        Me.TxtcsArea.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsArea.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsArea.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsArea.AllowHelp = False
        Me.TxtcsArea.AllowsNegative = False
        Me.TxtcsArea.AllowsSpaces = True
        Me.TxtcsArea.AllowType = False
        Me.TxtcsArea.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtcsArea.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsArea.CharCase = False
        Me.TxtcsArea.conStr = Nothing
        Me.TxtcsArea.DecimalsPlaces = CType(0, Short)
        Me.TxtcsArea.EnableHelpButton = False
        Me.TxtcsArea.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsArea.ForeColor = System.Drawing.Color.Black
        Me.TxtcsArea.HasParentCntrl = True
        Me.TxtcsArea.HelpFieldName = ""
        Me.TxtcsArea.HelpImage = Nothing
        Me.TxtcsArea.HelpKeyField = ""
        Me.TxtcsArea.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsArea.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsArea.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsArea.Location = New System.Drawing.Point(170, 230)
        Me.TxtcsArea.MaxLength = 11
        Me.TxtcsArea.MaxValue = 999999999999999.0R
        Me.TxtcsArea.MinValue = 0R
        Me.TxtcsArea.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtcsArea.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtcsArea.Name = "TxtcsArea"
    End Sub

End Class
End Namespace
