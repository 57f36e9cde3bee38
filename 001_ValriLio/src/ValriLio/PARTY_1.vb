Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports excel = Microsoft.Office.Interop.Excel
Namespace ValriLio
Partial Public Class Party
    Inherits System.Windows.Forms.Form

#Region "Methods"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.TxtCSTNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSTNO.AllowHelp = False
        Me.TxtCSTNO.AllowsNegative = False
        Me.TxtCSTNO.AllowsSpaces = True
        Me.TxtCSTNO.AllowType = False
        Me.TxtCSTNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtCSTNO.CharCase = True
        Me.TxtCSTNO.conStr = Nothing
        Me.TxtCSTNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCSTNO.EnableHelpButton = False
        Me.TxtCSTNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCSTNO.HasParentCntrl = True
        Me.TxtCSTNO.HelpFieldName = ""
        Me.TxtCSTNO.HelpImage = Nothing
        Me.TxtCSTNO.HelpKeyField = ""
        Me.TxtCSTNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSTNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSTNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSTNO.Location = New System.Drawing.Point(47, 79)
        Me.TxtCSTNO.MaxLength = 15
        Me.TxtCSTNO.MaxValue = 999999999999999.0R
        Me.TxtCSTNO.MinValue = 0R
        Me.TxtCSTNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.TxtCSTNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.TxtCSTNO.Name = "TxtCSTNO"
        Me.TxtCSTNO.OpenHelpUp = False
        Me.TxtCSTNO.PinCode = False
        Me.TxtCSTNO.Size = New System.Drawing.Size(118, 20)
        Me.TxtCSTNO.TabIndex = 32
        Me.TxtCSTNO.TableName = ""
        Me.TxtCSTNO.TabStop = False
        '
        'TxtSTNO
        '
        Me.TxtSTNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTNO.AllowHelp = False
        Me.TxtSTNO.AllowsNegative = False
        Me.TxtSTNO.AllowsSpaces = True
        Me.TxtSTNO.AllowType = False
        Me.TxtSTNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtSTNO.CharCase = True
        Me.TxtSTNO.conStr = Nothing
        Me.TxtSTNO.DecimalsPlaces = CType(0, Short)
        Me.TxtSTNO.EnableHelpButton = False
        Me.TxtSTNO.ForeColor = System.Drawing.Color.Black
        Me.TxtSTNO.HasParentCntrl = True
        Me.TxtSTNO.HelpFieldName = ""
        Me.TxtSTNO.HelpImage = Nothing
        Me.TxtSTNO.HelpKeyField = ""
        Me.TxtSTNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTNO.Location = New System.Drawing.Point(47, 32)
        Me.TxtSTNO.MaxLength = 15
        Me.TxtSTNO.MaxValue = 999999999999999.0R
        Me.TxtSTNO.MinValue = 0R
        Me.TxtSTNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.TxtSTNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.TxtSTNO.Name = "TxtSTNO"
        Me.TxtSTNO.OpenHelpUp = False
        Me.TxtSTNO.PinCode = False
        Me.TxtSTNO.Size = New System.Drawing.Size(118, 20)
        Me.TxtSTNO.TabIndex = 30
        Me.TxtSTNO.TableName = ""
        Me.TxtSTNO.TabStop = False
        '
        'TxtExciseNo
        '
        Me.TxtExciseNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtExciseNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExciseNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtExciseNo.AllowHelp = False
        Me.TxtExciseNo.AllowsNegative = False
        Me.TxtExciseNo.AllowsSpaces = True
        Me.TxtExciseNo.AllowType = False
        Me.TxtExciseNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtExciseNo.CharCase = True
        Me.TxtExciseNo.conStr = Nothing
        Me.TxtExciseNo.DecimalsPlaces = CType(0, Short)
        Me.TxtExciseNo.EnableHelpButton = False
        Me.TxtExciseNo.ForeColor = System.Drawing.Color.Black
        Me.TxtExciseNo.HasParentCntrl = True
        Me.TxtExciseNo.HelpFieldName = ""
        Me.TxtExciseNo.HelpImage = Nothing
        Me.TxtExciseNo.HelpKeyField = ""
        Me.TxtExciseNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExciseNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExciseNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExciseNo.Location = New System.Drawing.Point(47, 121)
        Me.TxtExciseNo.MaxLength = 15
        Me.TxtExciseNo.MaxValue = 999999999999999.0R
        Me.TxtExciseNo.MinValue = 0R
        Me.TxtExciseNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.TxtExciseNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.TxtExciseNo.Name = "TxtExciseNo"
        Me.TxtExciseNo.OpenHelpUp = False
        Me.TxtExciseNo.PinCode = False
        Me.TxtExciseNo.Size = New System.Drawing.Size(118, 20)
        Me.TxtExciseNo.TabIndex = 34
        Me.TxtExciseNo.TableName = ""
        Me.TxtExciseNo.TabStop = False
        '
        'TxtServTaxNo
        '
        Me.TxtServTaxNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtServTaxNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtServTaxNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtServTaxNo.AllowHelp = False
        Me.TxtServTaxNo.AllowsNegative = False
        Me.TxtServTaxNo.AllowsSpaces = True
        Me.TxtServTaxNo.AllowType = False
        Me.TxtServTaxNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtServTaxNo.CharCase = True
        Me.TxtServTaxNo.conStr = Nothing
        Me.TxtServTaxNo.DecimalsPlaces = CType(0, Short)
        Me.TxtServTaxNo.EnableHelpButton = False
        Me.TxtServTaxNo.ForeColor = System.Drawing.Color.Black
        Me.TxtServTaxNo.HasParentCntrl = True
        Me.TxtServTaxNo.HelpFieldName = ""
        Me.TxtServTaxNo.HelpImage = Nothing
        Me.TxtServTaxNo.HelpKeyField = ""
        Me.TxtServTaxNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtServTaxNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtServTaxNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtServTaxNo.Location = New System.Drawing.Point(47, 164)
        Me.TxtServTaxNo.MaxLength = 15
        Me.TxtServTaxNo.MaxValue = 999999999999999.0R
        Me.TxtServTaxNo.MinValue = 0R
        Me.TxtServTaxNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.TxtServTaxNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.TxtServTaxNo.Name = "TxtServTaxNo"
        Me.TxtServTaxNo.OpenHelpUp = False
        Me.TxtServTaxNo.PinCode = False
        Me.TxtServTaxNo.Size = New System.Drawing.Size(118, 20)
        Me.TxtServTaxNo.TabIndex = 36
        Me.TxtServTaxNo.TableName = ""
        Me.TxtServTaxNo.TabStop = False
        '
        'DtCSTDT
        '
        Me.DtCSTDT.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCSTDT.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCSTDT.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCSTDT.AllowBlank = True
        Me.DtCSTDT.CalOnUp = True
        Me.DtCSTDT.calVisible = True
        Me.DtCSTDT.ForeColor = System.Drawing.Color.Black
        Me.DtCSTDT.InActiveBackColor = System.Drawing.Color.White
        Me.DtCSTDT.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCSTDT.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCSTDT.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCSTDT.Location = New System.Drawing.Point(211, 79)
        Me.DtCSTDT.Mask = "00/00/0000"
        Me.DtCSTDT.MaxDate = New Date(CType(0, Long))
        Me.DtCSTDT.MinDate = New Date(CType(0, Long))
        Me.DtCSTDT.Name = "DtCSTDT"
        Me.DtCSTDT.ShowCalButton = True
        Me.DtCSTDT.Size = New System.Drawing.Size(65, 20)
        Me.DtCSTDT.TabIndex = 33
        Me.DtCSTDT.TabStop = False
        Me.DtCSTDT.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCSTDT.ToolTipText = "Invalid Date !!"
        Me.DtCSTDT.ValidatingType = GetType(Date)
        '
        'LblCSTDT
        '
        Me.LblCSTDT.AutoSize = True
        Me.LblCSTDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCSTDT.Location = New System.Drawing.Point(172, 83)
        Me.LblCSTDT.Name = "LblCSTDT"
        Me.LblCSTDT.Size = New System.Drawing.Size(30, 13)
        Me.LblCSTDT.TabIndex = 200
        Me.LblCSTDT.Text = "Date"
        '
        'DtSTDT
        '
        Me.DtSTDT.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtSTDT.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtSTDT.ActiveForeColor = System.Drawing.Color.Red
        Me.DtSTDT.AllowBlank = True
        Me.DtSTDT.CalOnUp = True
        Me.DtSTDT.calVisible = True
        Me.DtSTDT.ForeColor = System.Drawing.Color.Black
        Me.DtSTDT.InActiveBackColor = System.Drawing.Color.White
        Me.DtSTDT.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtSTDT.InActiveForeColor = System.Drawing.Color.Black
        Me.DtSTDT.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtSTDT.Location = New System.Drawing.Point(211, 32)
        Me.DtSTDT.Mask = "00/00/0000"
        Me.DtSTDT.MaxDate = New Date(CType(0, Long))
        Me.DtSTDT.MinDate = New Date(CType(0, Long))
        Me.DtSTDT.Name = "DtSTDT"
        Me.DtSTDT.ShowCalButton = True
        Me.DtSTDT.Size = New System.Drawing.Size(65, 20)
        Me.DtSTDT.TabIndex = 31
        Me.DtSTDT.TabStop = False
        Me.DtSTDT.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtSTDT.ToolTipText = "Invalid Date !!"
        Me.DtSTDT.ValidatingType = GetType(Date)
        '
        'LblSTDT
        '
        Me.LblSTDT.AutoSize = True
        Me.LblSTDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTDT.Location = New System.Drawing.Point(172, 36)
        Me.LblSTDT.Name = "LblSTDT"
        Me.LblSTDT.Size = New System.Drawing.Size(30, 13)
        Me.LblSTDT.TabIndex = 196
        Me.LblSTDT.Text = "Date"
        '
        'DtExcise
        '
        Me.DtExcise.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtExcise.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtExcise.ActiveForeColor = System.Drawing.Color.Red
        Me.DtExcise.AllowBlank = True
        Me.DtExcise.CalOnUp = False
        Me.DtExcise.calVisible = True
        Me.DtExcise.ForeColor = System.Drawing.Color.Black
        Me.DtExcise.InActiveBackColor = System.Drawing.Color.White
        Me.DtExcise.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtExcise.InActiveForeColor = System.Drawing.Color.Black
        Me.DtExcise.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtExcise.Location = New System.Drawing.Point(211, 121)
        Me.DtExcise.Mask = "00/00/0000"
        Me.DtExcise.MaxDate = New Date(CType(0, Long))
        Me.DtExcise.MinDate = New Date(CType(0, Long))
        Me.DtExcise.Name = "DtExcise"
        Me.DtExcise.ShowCalButton = True
        Me.DtExcise.Size = New System.Drawing.Size(65, 20)
        Me.DtExcise.TabIndex = 35
        Me.DtExcise.TabStop = False
        Me.DtExcise.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtExcise.ToolTipText = "Invalid Date !!"
        Me.DtExcise.ValidatingType = GetType(Date)
        '
        'DtServTax
        '
        Me.DtServTax.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtServTax.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtServTax.ActiveForeColor = System.Drawing.Color.Red
        Me.DtServTax.AllowBlank = True
        Me.DtServTax.CalOnUp = False
        Me.DtServTax.calVisible = True
        Me.DtServTax.ForeColor = System.Drawing.Color.Black
        Me.DtServTax.InActiveBackColor = System.Drawing.Color.White
        Me.DtServTax.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtServTax.InActiveForeColor = System.Drawing.Color.Black
        Me.DtServTax.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtServTax.Location = New System.Drawing.Point(211, 163)
        Me.DtServTax.Mask = "00/00/0000"
        Me.DtServTax.MaxDate = New Date(CType(0, Long))
        Me.DtServTax.MinDate = New Date(CType(0, Long))
        Me.DtServTax.Name = "DtServTax"
        Me.DtServTax.ShowCalButton = True
        Me.DtServTax.Size = New System.Drawing.Size(65, 20)
        Me.DtServTax.TabIndex = 37
        Me.DtServTax.TabStop = False
        Me.DtServTax.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtServTax.ToolTipText = "Invalid Date !!"
        Me.DtServTax.ValidatingType = GetType(Date)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(172, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 265
        Me.Label9.Text = "Date"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(172, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 267
        Me.Label11.Text = "Date"
        '
        'LblCSTNO
        '
        Me.LblCSTNO.AutoSize = True
        Me.LblCSTNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCSTNO.Location = New System.Drawing.Point(8, 83)
        Me.LblCSTNO.Name = "LblCSTNO"
        Me.LblCSTNO.Size = New System.Drawing.Size(28, 13)
        Me.LblCSTNO.TabIndex = 202
        Me.LblCSTNO.Text = "CST"
        '
        'LblSTNO
        '
        Me.LblSTNO.AutoSize = True
        Me.LblSTNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTNO.Location = New System.Drawing.Point(8, 36)
        Me.LblSTNO.Name = "LblSTNO"
        Me.LblSTNO.Size = New System.Drawing.Size(25, 13)
        Me.LblSTNO.TabIndex = 198
        Me.LblSTNO.Text = "TIN"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 255
        Me.Label14.Text = "Excise"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 166)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 259
        Me.Label16.Text = "ST"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gainsboro
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(269, 15)
        Me.Label7.TabIndex = 263
        Me.Label7.Text = "CST REGISTRATION"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(269, 15)
        Me.Label8.TabIndex = 264
        Me.Label8.Text = "EXCISE REGISTRATION"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(8, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(269, 15)
        Me.Label10.TabIndex = 266
        Me.Label10.Text = "SERVICE TAX REGISTRATION"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboChqTemplete
        '
        Me.CboChqTemplete.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboChqTemplete.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboChqTemplete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboChqTemplete.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboChqTemplete.FormattingEnabled = True
        Me.CboChqTemplete.Location = New System.Drawing.Point(361, 360)
        Me.CboChqTemplete.MaxLength = 35
        Me.CboChqTemplete.Name = "CboChqTemplete"
        Me.CboChqTemplete.Size = New System.Drawing.Size(133, 23)
        Me.CboChqTemplete.TabIndex = 554
        Me.CboChqTemplete.Visible = False
        '
        'PnlTDSEntOpt
        '
        Me.PnlTDSEntOpt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlTDSEntOpt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlTDSEntOpt.Controls.Add(Me.RdTdsPurcExp)
        Me.PnlTDSEntOpt.Controls.Add(Me.RdTdsChqPay)
        Me.PnlTDSEntOpt.Controls.Add(Me.Label49)
        Me.PnlTDSEntOpt.Location = New System.Drawing.Point(27, 66)
        Me.PnlTDSEntOpt.Name = "PnlTDSEntOpt"
        Me.PnlTDSEntOpt.Size = New System.Drawing.Size(468, 56)
        Me.PnlTDSEntOpt.TabIndex = 553
        '
        'RdTdsPurcExp
        '
        Me.RdTdsPurcExp.AutoSize = True
        Me.RdTdsPurcExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdTdsPurcExp.Location = New System.Drawing.Point(263, 4)
        Me.RdTdsPurcExp.Name = "RdTdsPurcExp"
        Me.RdTdsPurcExp.Size = New System.Drawing.Size(190, 19)
        Me.RdTdsPurcExp.TabIndex = 1
        Me.RdTdsPurcExp.Text = "Purchase / Expense data entry"
        Me.RdTdsPurcExp.UseVisualStyleBackColor = True
        '
        'RdTdsChqPay
        '
        Me.RdTdsChqPay.AutoSize = True
        Me.RdTdsChqPay.Checked = True
        Me.RdTdsChqPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdTdsChqPay.Location = New System.Drawing.Point(263, 29)
        Me.RdTdsChqPay.Name = "RdTdsChqPay"
        Me.RdTdsChqPay.Size = New System.Drawing.Size(147, 19)
        Me.RdTdsChqPay.TabIndex = 2
        Me.RdTdsChqPay.TabStop = True
        Me.RdTdsChqPay.Text = "Cheuqe payment entry"
        Me.RdTdsChqPay.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(0, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Padding = New System.Windows.Forms.Padding(7, 0, 0, 0)
        Me.Label49.Size = New System.Drawing.Size(466, 54)
        Me.Label49.TabIndex = 285
        Me.Label49.Text = "Auto entry of Transaction in TDS challan at"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCloseYr1
        '
        Me.txtCloseYr1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCloseYr1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCloseYr1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCloseYr1.AllowHelp = False
        Me.txtCloseYr1.AllowsNegative = False
        Me.txtCloseYr1.AllowsSpaces = True
        Me.txtCloseYr1.AllowType = False
        Me.txtCloseYr1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.txtCloseYr1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCloseYr1.CharCase = False
        Me.txtCloseYr1.conStr = Nothing
        Me.txtCloseYr1.DecimalsPlaces = CType(0, Short)
        Me.txtCloseYr1.EnableHelpButton = False
        Me.txtCloseYr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloseYr1.ForeColor = System.Drawing.Color.Black
        Me.txtCloseYr1.HasParentCntrl = True
        Me.txtCloseYr1.HelpFieldName = ""
        Me.txtCloseYr1.HelpImage = Nothing
        Me.txtCloseYr1.HelpKeyField = ""
        Me.txtCloseYr1.InActiveBackColor = System.Drawing.Color.White
        Me.txtCloseYr1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCloseYr1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCloseYr1.Location = New System.Drawing.Point(373, 39)
        Me.txtCloseYr1.MaxLength = 4
        Me.txtCloseYr1.MaxValue = 999999999999999.0R
        Me.txtCloseYr1.MinValue = 0R
        Me.txtCloseYr1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumFlg
        Me.txtCloseYr1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.txtCloseYr1.Name = "txtCloseYr1"
        Me.txtCloseYr1.OpenHelpUp = False
        Me.txtCloseYr1.PinCode = False
        Me.txtCloseYr1.ReadOnly = True
        Me.txtCloseYr1.Size = New System.Drawing.Size(46, 21)
        Me.txtCloseYr1.TabIndex = 552
        Me.txtCloseYr1.TableName = ""
        Me.txtCloseYr1.Text = "0"
        Me.txtCloseYr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(363, 43)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(10, 13)
        Me.Label48.TabIndex = 551
        Me.Label48.Text = "-"
        '
        'BtnDetBack
        '
        Me.BtnDetBack.BackColor = System.Drawing.Color.Snow
        Me.BtnDetBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDetBack.FlatAppearance.BorderSize = 2
        Me.BtnDetBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDetBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDetBack.ImageKey = "(none)"
        Me.BtnDetBack.Location = New System.Drawing.Point(663, 331)
        Me.BtnDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDetBack.Name = "BtnDetBack"
        Me.BtnDetBack.Size = New System.Drawing.Size(47, 49)
        Me.BtnDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnDetBack.TabIndex = 66
        Me.BtnDetBack.Text = "Esc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BtnDetBack.UseVisualStyleBackColor = False
        '
        'cboIsClose
        '
        Me.cboIsClose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIsClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboIsClose.FormattingEnabled = True
        Me.cboIsClose.Items.AddRange(New Object() {"No", "Yes"})
        Me.cboIsClose.Location = New System.Drawing.Point(193, 38)
        Me.cboIsClose.Name = "cboIsClose"
        Me.cboIsClose.Size = New System.Drawing.Size(56, 23)
        Me.cboIsClose.TabIndex = 54
        '
        'txtCloseYr
        '
        Me.txtCloseYr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCloseYr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCloseYr.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCloseYr.AllowHelp = False
        Me.txtCloseYr.AllowsNegative = False
        Me.txtCloseYr.AllowsSpaces = True
        Me.txtCloseYr.AllowType = False
        Me.txtCloseYr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.txtCloseYr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCloseYr.CharCase = False
        Me.txtCloseYr.conStr = Nothing
        Me.txtCloseYr.DecimalsPlaces = CType(0, Short)
        Me.txtCloseYr.EnableHelpButton = False
        Me.txtCloseYr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloseYr.ForeColor = System.Drawing.Color.Black
        Me.txtCloseYr.HasParentCntrl = True
        Me.txtCloseYr.HelpFieldName = ""
        Me.txtCloseYr.HelpImage = Nothing
        Me.txtCloseYr.HelpKeyField = ""
        Me.txtCloseYr.InActiveBackColor = System.Drawing.Color.White
        Me.txtCloseYr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCloseYr.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCloseYr.Location = New System.Drawing.Point(316, 39)
        Me.txtCloseYr.MaxLength = 4
        Me.txtCloseYr.MaxValue = 999999999999999.0R
        Me.txtCloseYr.MinValue = 0R
        Me.txtCloseYr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumFlg
        Me.txtCloseYr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.txtCloseYr.Name = "txtCloseYr"
        Me.txtCloseYr.OpenHelpUp = False
        Me.txtCloseYr.PinCode = False
        Me.txtCloseYr.Size = New System.Drawing.Size(46, 21)
        Me.txtCloseYr.TabIndex = 55
        Me.txtCloseYr.TableName = ""
        Me.txtCloseYr.Text = "0"
        Me.txtCloseYr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(34, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(159, 13)
        Me.Label15.TabIndex = 274
        Me.Label15.Text = "Is this Ledger A/c is not in used "
        '
        'pnlESPL2
        '
        Me.pnlESPL2.Controls.Add(Me.Label21)
        Me.pnlESPL2.Controls.Add(Me.txtDOSPartyID)
        Me.pnlESPL2.Location = New System.Drawing.Point(646, 117)
        Me.pnlESPL2.Name = "pnlESPL2"
        Me.pnlESPL2.Size = New System.Drawing.Size(88, 46)
        Me.pnlESPL2.TabIndex = 282
        Me.pnlESPL2.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 13)
        Me.Label21.TabIndex = 283
        Me.Label21.Text = "Assessee ID"
        '
        'txtDOSPartyID
        '
        Me.txtDOSPartyID.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDOSPartyID.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtDOSPartyID.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDOSPartyID.AllowHelp = False
        Me.txtDOSPartyID.AllowsNegative = False
        Me.txtDOSPartyID.AllowsSpaces = True
        Me.txtDOSPartyID.AllowType = False
        Me.txtDOSPartyID.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.txtDOSPartyID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDOSPartyID.CharCase = False
        Me.txtDOSPartyID.conStr = Nothing
        Me.txtDOSPartyID.DecimalsPlaces = CType(0, Short)
        Me.txtDOSPartyID.EnableHelpButton = False
        Me.txtDOSPartyID.ForeColor = System.Drawing.Color.Black
        Me.txtDOSPartyID.HasParentCntrl = True
        Me.txtDOSPartyID.HelpFieldName = ""
        Me.txtDOSPartyID.HelpImage = Nothing
        Me.txtDOSPartyID.HelpKeyField = ""
        Me.txtDOSPartyID.InActiveBackColor = System.Drawing.Color.White
        Me.txtDOSPartyID.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtDOSPartyID.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDOSPartyID.Location = New System.Drawing.Point(12, 22)
        Me.txtDOSPartyID.MaxLength = 4
        Me.txtDOSPartyID.MaxValue = 999999999999999.0R
        Me.txtDOSPartyID.MinValue = 0R
        Me.txtDOSPartyID.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.txtDOSPartyID.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.txtDOSPartyID.Name = "txtDOSPartyID"
        Me.txtDOSPartyID.OpenHelpUp = False
        Me.txtDOSPartyID.PinCode = False
        Me.txtDOSPartyID.Size = New System.Drawing.Size(64, 20)
        Me.txtDOSPartyID.TabIndex = 282
        Me.txtDOSPartyID.TableName = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(256, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 13)
        Me.Label17.TabIndex = 275
        Me.Label17.Text = "From Year"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(34, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 13)
        Me.Label36.TabIndex = 546
        Me.Label36.Text = "Short Name"
        '
        'txtShortNm
        '
        Me.txtShortNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtShortNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtShortNm.ActiveForeColor = System.Drawing.Color.Black
        Me.txtShortNm.AllowHelp = False
        Me.txtShortNm.AllowsNegative = False
        Me.txtShortNm.AllowsSpaces = True
        Me.txtShortNm.AllowType = False
        Me.txtShortNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lOWERCASE
        Me.txtShortNm.CharCase = True
        Me.txtShortNm.conStr = Nothing
        Me.txtShortNm.DecimalsPlaces = CType(0, Short)
        Me.txtShortNm.EnableHelpButton = False
        Me.txtShortNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShortNm.ForeColor = System.Drawing.Color.Black
        Me.txtShortNm.HasParentCntrl = True
        Me.txtShortNm.HelpFieldName = ""
        Me.txtShortNm.HelpImage = Nothing
        Me.txtShortNm.HelpKeyField = ""
        Me.txtShortNm.InActiveBackColor = System.Drawing.Color.White
        Me.txtShortNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtShortNm.InActiveForeColor = System.Drawing.Color.Black
        Me.txtShortNm.Location = New System.Drawing.Point(100, 11)
        Me.txtShortNm.MaxLength = 10
        Me.txtShortNm.MaxValue = 999999999999999.0R
        Me.txtShortNm.MinValue = 0R
        Me.txtShortNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.txtShortNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.txtShortNm.Name = "txtShortNm"
        Me.txtShortNm.OpenHelpUp = False
        Me.txtShortNm.PinCode = False
        Me.txtShortNm.Size = New System.Drawing.Size(69, 21)
        Me.txtShortNm.TabIndex = 7
        Me.txtShortNm.TableName = ""
        '
        'txtPCode
        '
        Me.txtPCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPCode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPCode.AllowHelp = False
        Me.txtPCode.AllowsNegative = False
        Me.txtPCode.AllowsSpaces = True
        Me.txtPCode.AllowType = False
        Me.txtPCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.txtPCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPCode.CharCase = False
        Me.txtPCode.conStr = Nothing
        Me.txtPCode.DecimalsPlaces = CType(2, Short)
        Me.txtPCode.Enabled = False
        Me.txtPCode.EnableHelpButton = False
        Me.txtPCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCode.ForeColor = System.Drawing.Color.Black
        Me.txtPCode.HasParentCntrl = True
        Me.txtPCode.HelpFieldName = ""
        Me.txtPCode.HelpImage = Nothing
        Me.txtPCode.HelpKeyField = ""
        Me.txtPCode.InActiveBackColor = System.Drawing.Color.White
        Me.txtPCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPCode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPCode.Location = New System.Drawing.Point(446, 10)
        Me.txtPCode.MaxLength = 5
        Me.txtPCode.MaxValue = 999999999999999.0R
        Me.txtPCode.MinValue = 0R
        Me.txtPCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumFlg
        Me.txtPCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.txtPCode.Name = "txtPCode"
        Me.txtPCode.OpenHelpUp = False
        Me.txtPCode.PinCode = False
        Me.txtPCode.Size = New System.Drawing.Size(49, 21)
        Me.txtPCode.TabIndex = 8
        Me.txtPCode.TableName = ""
        Me.txtPCode.Text = "0"
        Me.txtPCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPCode
        '
        Me.lblPCode.AutoSize = True
        Me.lblPCode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPCode.Location = New System.Drawing.Point(381, 13)
        Me.lblPCode.Name = "lblPCode"
        Me.lblPCode.Size = New System.Drawing.Size(60, 14)
        Me.lblPCode.TabIndex = 392
        Me.lblPCode.Text = "Party Code"
        Me.lblPCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlTDS
        '
        Me.PnlTDS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlTDS.Controls.Add(Me.Label40)
        Me.PnlTDS.Controls.Add(Me.txtOTDSAc)
        Me.PnlTDS.Controls.Add(Me.TxtOSect)
        Me.PnlTDS.Controls.Add(Me.TxtSSect)
        Me.PnlTDS.Controls.Add(Me.TxtMonTDS)
        Me.PnlTDS.Controls.Add(Me.TxtTdsRate)
        Me.PnlTDS.Controls.Add(Me.Label30)
        Me.PnlTDS.Controls.Add(Me.Label27)
        Me.PnlTDS.Controls.Add(Me.Label20)
        Me.PnlTDS.Controls.Add(Me.Label28)
        Me.PnlTDS.Controls.Add(Me.ChkOTDS)
        Me.PnlTDS.Controls.Add(Me.Label29)
        Me.PnlTDS.Controls.Add(Me.ChkSTDS)
        Me.PnlTDS.Location = New System.Drawing.Point(27, 151)
        Me.PnlTDS.Name = "PnlTDS"
        Me.PnlTDS.Size = New System.Drawing.Size(550, 88)
        Me.PnlTDS.TabIndex = 57
        Me.PnlTDS.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(5, 60)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(91, 15)
        Me.Label40.TabIndex = 557
        Me.Label40.Text = "Default TDS A/c"
        '
        'txtOTDSAc
        '
        Me.txtOTDSAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtOTDSAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOTDSAc.ActiveForeColor = System.Drawing.Color.Black
        Me.txtOTDSAc.AllowHelp = False
        Me.txtOTDSAc.AllowsNegative = False
        Me.txtOTDSAc.AllowsSpaces = True
        Me.txtOTDSAc.AllowType = False
        Me.txtOTDSAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.txtOTDSAc.BackColor = System.Drawing.Color.White
        Me.txtOTDSAc.BlankRowAdd = False
        Me.txtOTDSAc.CharCase = True
        Me.txtOTDSAc.ChkAll = Nothing
        Me.txtOTDSAc.conStr = Nothing
        Me.txtOTDSAc.DbCondition = "SIDE=1"
        Me.txtOTDSAc.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.txtOTDSAc.DbFieldWidth = New Integer() {260, 160, 1}
        Me.txtOTDSAc.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
        Me.txtOTDSAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.txtOTDSAc.DbSourceFile = "ACCDATA.mdb"
        Me.txtOTDSAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCESS
        Me.txtOTDSAc.DbTableName = "ACCOUNT"
        Me.txtOTDSAc.DecimalsPlaces = CType(0, Short)
        Me.txtOTDSAc.Enabled = False
        Me.txtOTDSAc.EnableHelpButton = False
        Me.txtOTDSAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTDSAc.ForeColor = System.Drawing.Color.Black
        Me.txtOTDSAc.GrdHlp = Nothing
        Me.txtOTDSAc.GridAllowSorted = True
        Me.txtOTDSAc.HasParentCntrl = True
        Me.txtOTDSAc.HelpFieldName = ""
        Me.txtOTDSAc.HelpImage = Nothing
        Me.txtOTDSAc.HelpKeyField = ""
        Me.txtOTDSAc.InActiveBackColor = System.Drawing.Color.White
        Me.txtOTDSAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtOTDSAc.InActiveForeColor = System.Drawing.Color.Black
        Me.txtOTDSAc.Location = New System.Drawing.Point(114, 58)
        Me.txtOTDSAc.MaxValue = 999999999999999.0R
        Me.txtOTDSAc.MinValue = 0R
        Me.txtOTDSAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.txtOTDSAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.txtOTDSAc.Name = "txtOTDSAc"
        Me.txtOTDSAc.OpenHelpUp = True
        Me.txtOTDSAc.PinCode = False
        Me.txtOTDSAc.ReadOnly = True
        Me.txtOTDSAc.Size = New System.Drawing.Size(310, 21)
        Me.txtOTDSAc.TabIndex = 556
        Me.txtOTDSAc.TableName = ""
        Me.txtOTDSAc.TxtSearch = Nothing
        '
        'TxtOSect
        '
        Me.TxtOSect.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOSect.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOSect.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSect.AllowHelp = False
        Me.TxtOSect.AllowsNegative = False
        Me.TxtOSect.AllowsSpaces = True
        Me.TxtOSect.AllowType = False
        Me.TxtOSect.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtOSect.BackColor = System.Drawing.Color.White
        Me.TxtOSect.BlankRowAdd = False
        Me.TxtOSect.CharCase = True
        Me.TxtOSect.ChkAll = Nothing
        Me.TxtOSect.conStr = Nothing
        Me.TxtOSect.DbCondition = "TTYPE=0"
        Me.TxtOSect.DbFieldNames = New String() {"SECNAME", "NOP", "RATE1", "RATE2", "RATE3", "RATE4", "SRNO"}
        Me.TxtOSect.DbFieldWidth = New Integer() {60, 410, 50, 50, 50, 50, 1}
        Me.TxtOSect.DbGridHeadText = New String() {"Section", "Nature of payment", "I", "NRI", "DC", "FC", "Srno."}
        Me.TxtOSect.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtOSect.DbSourceFile = "MASTERS.MDB"
        Me.TxtOSect.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCESS
        Me.TxtOSect.DbTableName = "NPAY"
        Me.TxtOSect.DecimalsPlaces = CType(0, Short)
        Me.TxtOSect.Enabled = False
        Me.TxtOSect.EnableHelpButton = False
        Me.TxtOSect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOSect.ForeColor = System.Drawing.Color.Black
        Me.TxtOSect.GrdHlp = Nothing
        Me.TxtOSect.GridAllowSorted = True
        Me.TxtOSect.HasParentCntrl = True
        Me.TxtOSect.HelpFieldName = ""
        Me.TxtOSect.HelpImage = Nothing
        Me.TxtOSect.HelpKeyField = ""
        Me.TxtOSect.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOSect.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOSect.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOSect.Location = New System.Drawing.Point(114, 32)
        Me.TxtOSect.MaxValue = 999999999999999.0R
        Me.TxtOSect.MinValue = 0R
        Me.TxtOSect.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.TxtOSect.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.TxtOSect.Name = "TxtOSect"
        Me.TxtOSect.OpenHelpUp = True
        Me.TxtOSect.PinCode = False
        Me.TxtOSect.ReadOnly = True
        Me.TxtOSect.Size = New System.Drawing.Size(310, 21)
        Me.TxtOSect.TabIndex = 5
        Me.TxtOSect.TableName = ""
        Me.TxtOSect.TxtSearch = Nothing
        '
        'TxtSSect
        '
        Me.TxtSSect.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSSect.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSSect.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSSect.AllowHelp = False
        Me.TxtSSect.AllowsNegative = False
        Me.TxtSSect.AllowsSpaces = True
        Me.TxtSSect.AllowType = False
        Me.TxtSSect.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtSSect.BackColor = System.Drawing.Color.White
        Me.TxtSSect.BlankRowAdd = False
        Me.TxtSSect.CharCase = True
        Me.TxtSSect.ChkAll = Nothing
        Me.TxtSSect.conStr = Nothing
        Me.TxtSSect.DbCondition = "TTYPE=1"
        Me.TxtSSect.DbFieldNames = New String() {"SECNAME", "NOP", "SRNO"}
        Me.TxtSSect.DbFieldWidth = New Integer() {60, 600, 1}
        Me.TxtSSect.DbGridHeadText = New String() {"Section", "Nature of payment", "Rate1", "Rate2", "Rate3", "Rate4", "Srno."}
        Me.TxtSSect.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSSect.DbSourceFile = "MASTERS.MDB"
        Me.TxtSSect.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCESS
        Me.TxtSSect.DbTableName = "NPAY"
        Me.TxtSSect.DecimalsPlaces = CType(0, Short)
        Me.TxtSSect.Enabled = False
        Me.TxtSSect.EnableHelpButton = False
        Me.TxtSSect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSSect.ForeColor = System.Drawing.Color.Black
        Me.TxtSSect.GrdHlp = Nothing
        Me.TxtSSect.GridAllowSorted = True
        Me.TxtSSect.HasParentCntrl = True
        Me.TxtSSect.HelpFieldName = ""
        Me.TxtSSect.HelpImage = Nothing
        Me.TxtSSect.HelpKeyField = ""
        Me.TxtSSect.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSSect.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSSect.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSSect.Location = New System.Drawing.Point(114, 7)
        Me.TxtSSect.MaxValue = 999999999999999.0R
        Me.TxtSSect.MinValue = 0R
        Me.TxtSSect.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChrFlg
        Me.TxtSSect.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.TxtSSect.Name = "TxtSSect"
        Me.TxtSSect.OpenHelpUp = True
        Me.TxtSSect.PinCode = False
        Me.TxtSSect.ReadOnly = True
        Me.TxtSSect.Size = New System.Drawing.Size(310, 21)
        Me.TxtSSect.TabIndex = 2
        Me.TxtSSect.TableName = ""
        Me.TxtSSect.TxtSearch = Nothing
        '
        'TxtMonTDS
        '
        Me.TxtMonTDS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMonTDS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMonTDS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMonTDS.AllowHelp = False
        Me.TxtMonTDS.AllowsNegative = False
        Me.TxtMonTDS.AllowsSpaces = True
        Me.TxtMonTDS.AllowType = False
        Me.TxtMonTDS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtMonTDS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMonTDS.CharCase = False
        Me.TxtMonTDS.conStr = Nothing
        Me.TxtMonTDS.DecimalsPlaces = CType(2, Short)
        Me.TxtMonTDS.Enabled = False
        Me.TxtMonTDS.EnableHelpButton = False
        Me.TxtMonTDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMonTDS.ForeColor = System.Drawing.Color.Black
        Me.TxtMonTDS.HasParentCntrl = True
        Me.TxtMonTDS.HelpFieldName = ""
        Me.TxtMonTDS.HelpImage = Nothing
        Me.TxtMonTDS.HelpKeyField = ""
        Me.TxtMonTDS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMonTDS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMonTDS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMonTDS.Location = New System.Drawing.Point(496, 8)
        Me.TxtMonTDS.MaxLength = 11
        Me.TxtMonTDS.MaxValue = 999999999999999.0R
        Me.TxtMonTDS.MinValue = 0R
        Me.TxtMonTDS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumFlg
        Me.TxtMonTDS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myNonPhone
        Me.TxtMonTDS.Name = "TxtMonTDS"
        Me.TxtMonTDS.OpenHelpUp = False
        Me.TxtMonTDS.PinCode = False
        Me.TxtMonTDS.Size = New System.Drawing.Size(32, 21)
        Me.TxtMonTDS.TabIndex = 3
        Me.TxtMonTDS.TableName = ""
        Me.TxtMonTDS.Text = "0"
        Me.TxtMonTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTdsRate
        '
        Me.TxtTdsRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTdsRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTdsRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTdsRate.AllowHelp = False
        Me.TxtTdsRate.AllowsNegative = False
        Me.TxtTdsRate.AllowsSpaces = True
        Me.TxtTdsRate.AllowType = False

    End Sub

#End Region

End Class
End Namespace
