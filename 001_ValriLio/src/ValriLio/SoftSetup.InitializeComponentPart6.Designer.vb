Namespace ValriLio
Partial Class SoftSetup
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoftSetup))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(13, 12)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(371, 18)
        Me.Label60.TabIndex = 236
        Me.Label60.Text = "TRADING ACCOUNT"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboPLNtProfAc
        '
        Me.CboPLNtProfAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPLNtProfAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPLNtProfAc.FormattingEnabled = True
        Me.CboPLNtProfAc.Location = New System.Drawing.Point(134, 146)
        Me.CboPLNtProfAc.Name = "CboPLNtProfAc"
        Me.CboPLNtProfAc.Size = New System.Drawing.Size(250, 23)
        Me.CboPLNtProfAc.TabIndex = 3
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Snow
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(13, 148)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(105, 15)
        Me.Label57.TabIndex = 232
        Me.Label57.Text = "Net Profit/Loss A/c"
        '
        'CboGrProfAc
        '
        Me.CboGrProfAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGrProfAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGrProfAc.FormattingEnabled = True
        Me.CboGrProfAc.Location = New System.Drawing.Point(134, 36)
        Me.CboGrProfAc.Name = "CboGrProfAc"
        Me.CboGrProfAc.Size = New System.Drawing.Size(250, 23)
        Me.CboGrProfAc.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Snow
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(13, 40)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(118, 15)
        Me.Label58.TabIndex = 228
        Me.Label58.Text = "Gross Profit/Loss A/c"
        '
        'PnlDefAcc
        '
        Me.PnlDefAcc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDefAcc.Controls.Add(Me.Label45)
        Me.PnlDefAcc.Controls.Add(Me.Label44)
        Me.PnlDefAcc.Controls.Add(Me.txtB)
        Me.PnlDefAcc.Controls.Add(Me.txtP)
        Me.PnlDefAcc.Controls.Add(Me.Label43)
        Me.PnlDefAcc.Controls.Add(Me.txtT)
        Me.PnlDefAcc.Controls.Add(Me.Label41)
        Me.PnlDefAcc.Controls.Add(Me.Label32)
        Me.PnlDefAcc.Controls.Add(Me.TxtAsset)
        Me.PnlDefAcc.Controls.Add(Me.Label29)
        Me.PnlDefAcc.Controls.Add(Me.TxtLiab)
        Me.PnlDefAcc.Controls.Add(Me.Label34)
        Me.PnlDefAcc.Controls.Add(Me.TxtIncm)
        Me.PnlDefAcc.Controls.Add(Me.Label31)
        Me.PnlDefAcc.Controls.Add(Me.TxtExp)
        Me.PnlDefAcc.Controls.Add(Me.Label35)
        Me.PnlDefAcc.Controls.Add(Me.TxtTrCr)
        Me.PnlDefAcc.Controls.Add(Me.Label36)
        Me.PnlDefAcc.Controls.Add(Me.TxtTrDb)
        Me.PnlDefAcc.Controls.Add(Me.BtnClub)
        Me.PnlDefAcc.Controls.Add(Me.PnlActual)
        Me.PnlDefAcc.Controls.Add(Me.BtnBS)
        Me.PnlDefAcc.Controls.Add(Me.BtnPnl)
        Me.PnlDefAcc.Controls.Add(Me.BtnTrad)
        Me.PnlDefAcc.Controls.Add(Me.Panel1)
        Me.PnlDefAcc.Controls.Add(Me.Label33)
        Me.PnlDefAcc.Location = New System.Drawing.Point(1, 30)
        Me.PnlDefAcc.Name = "PnlDefAcc"
        Me.PnlDefAcc.Size = New System.Drawing.Size(798, 486)
        Me.PnlDefAcc.TabIndex = 341
        Me.PnlDefAcc.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(441, 218)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(85, 15)
        Me.Label45.TabIndex = 361
        Me.Label45.Text = "Balance sheet"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(441, 194)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 15)
        Me.Label44.TabIndex = 360
        Me.Label44.Text = "P && L A/c"
        '
        'txtB
        '
        Me.txtB.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtB.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtB.ActiveForeColor = System.Drawing.Color.Black
        Me.txtB.AllowHelp = False
        Me.txtB.AllowsNegative = False
        Me.txtB.AllowsSpaces = True
        Me.txtB.AllowType = False
        Me.txtB.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.txtB.CharCase = True
        Me.txtB.conStr = Nothing
        Me.txtB.DecimalsPlaces = CType(0, Short)
        Me.txtB.EnableHelpButton = False
        Me.txtB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB.ForeColor = System.Drawing.Color.Black
        Me.txtB.HasParentCntrl = True
        Me.txtB.HelpFieldName = ""
        Me.txtB.HelpImage = Nothing
        Me.txtB.HelpKeyField = ""
        Me.txtB.InActiveBackColor = System.Drawing.Color.White
        Me.txtB.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtB.InActiveForeColor = System.Drawing.Color.Black
        Me.txtB.Location = New System.Drawing.Point(532, 215)
        Me.txtB.MaxValue = 999999999999999.0R
        Me.txtB.MinValue = 0.0R
        Me.txtB.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.txtB.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.txtB.Name = "txtB"
        Me.txtB.OpenHelpUp = False
        Me.txtB.PinCode = False
        Me.txtB.Size = New System.Drawing.Size(220, 21)
        Me.txtB.TabIndex = 4
        Me.txtB.TableName = ""
        '
        'txtP
        '
        Me.txtP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtP.ActiveForeColor = System.Drawing.Color.Black
        Me.txtP.AllowHelp = False
        Me.txtP.AllowsNegative = False
        Me.txtP.AllowsSpaces = True
        Me.txtP.AllowType = False
        Me.txtP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.txtP.CharCase = True
        Me.txtP.conStr = Nothing
        Me.txtP.DecimalsPlaces = CType(0, Short)
        Me.txtP.EnableHelpButton = False
        Me.txtP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtP.ForeColor = System.Drawing.Color.Black
        Me.txtP.HasParentCntrl = True
        Me.txtP.HelpFieldName = ""
        Me.txtP.HelpImage = Nothing
        Me.txtP.HelpKeyField = ""
        Me.txtP.InActiveBackColor = System.Drawing.Color.White
        Me.txtP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtP.InActiveForeColor = System.Drawing.Color.Black
        Me.txtP.Location = New System.Drawing.Point(532, 191)
        Me.txtP.MaxValue = 999999999999999.0R
        Me.txtP.MinValue = 0.0R
        Me.txtP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.txtP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.txtP.Name = "txtP"
        Me.txtP.OpenHelpUp = False
        Me.txtP.PinCode = False
        Me.txtP.Size = New System.Drawing.Size(220, 21)
        Me.txtP.TabIndex = 3
        Me.txtP.TableName = ""
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(441, 170)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 15)
        Me.Label43.TabIndex = 357
        Me.Label43.Text = "Trading A/c"
        '
        'txtT
        '
        Me.txtT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtT.ActiveForeColor = System.Drawing.Color.Black
        Me.txtT.AllowHelp = False
        Me.txtT.AllowsNegative = False
        Me.txtT.AllowsSpaces = True
        Me.txtT.AllowType = False
        Me.txtT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.txtT.CharCase = True
        Me.txtT.conStr = Nothing
        Me.txtT.DecimalsPlaces = CType(0, Short)
        Me.txtT.EnableHelpButton = False
        Me.txtT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtT.ForeColor = System.Drawing.Color.Black
        Me.txtT.HasParentCntrl = True
        Me.txtT.HelpFieldName = ""
        Me.txtT.HelpImage = Nothing
        Me.txtT.HelpKeyField = ""
        Me.txtT.InActiveBackColor = System.Drawing.Color.White
        Me.txtT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtT.InActiveForeColor = System.Drawing.Color.Black
        Me.txtT.Location = New System.Drawing.Point(532, 167)
        Me.txtT.MaxValue = 999999999999999.0R
        Me.txtT.MinValue = 0.0R
        Me.txtT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.txtT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.txtT.Name = "txtT"
        Me.txtT.OpenHelpUp = False
        Me.txtT.PinCode = False
        Me.txtT.Size = New System.Drawing.Size(220, 21)
        Me.txtT.TabIndex = 2
        Me.txtT.TableName = ""
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Gainsboro
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(441, 144)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(317, 19)
        Me.Label41.TabIndex = 355
        Me.Label41.Text = "TITLES OF ANNUAL REPORT"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label41.UseMnemonic = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(441, 382)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 15)
        Me.Label32.TabIndex = 354
        Me.Label32.Text = "Asset"
        '
        'TxtAsset
        '
        Me.TxtAsset.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAsset.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAsset.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAsset.AllowHelp = False
        Me.TxtAsset.AllowsNegative = False
        Me.TxtAsset.AllowsSpaces = True
        Me.TxtAsset.AllowType = False
        Me.TxtAsset.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.TxtAsset.CharCase = True
        Me.TxtAsset.conStr = Nothing
        Me.TxtAsset.DecimalsPlaces = CType(0, Short)
        Me.TxtAsset.EnableHelpButton = False
        Me.TxtAsset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsset.ForeColor = System.Drawing.Color.Black
        Me.TxtAsset.HasParentCntrl = True
        Me.TxtAsset.HelpFieldName = ""
        Me.TxtAsset.HelpImage = Nothing
        Me.TxtAsset.HelpKeyField = ""
        Me.TxtAsset.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAsset.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAsset.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAsset.Location = New System.Drawing.Point(533, 379)
        Me.TxtAsset.MaxValue = 999999999999999.0R
        Me.TxtAsset.MinValue = 0.0R
        Me.TxtAsset.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.TxtAsset.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.TxtAsset.Name = "TxtAsset"
        Me.TxtAsset.OpenHelpUp = False
        Me.TxtAsset.PinCode = False
        Me.TxtAsset.Size = New System.Drawing.Size(220, 21)
        Me.TxtAsset.TabIndex = 10
        Me.TxtAsset.TableName = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(441, 359)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 15)
        Me.Label29.TabIndex = 352
        Me.Label29.Text = "Lilabilities"
        '
        'TxtLiab
        '
        Me.TxtLiab.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLiab.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLiab.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLiab.AllowHelp = False
        Me.TxtLiab.AllowsNegative = False
        Me.TxtLiab.AllowsSpaces = True
        Me.TxtLiab.AllowType = False
        Me.TxtLiab.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.TxtLiab.CharCase = True
        Me.TxtLiab.conStr = Nothing
        Me.TxtLiab.DecimalsPlaces = CType(0, Short)
        Me.TxtLiab.EnableHelpButton = False
        Me.TxtLiab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLiab.ForeColor = System.Drawing.Color.Black
        Me.TxtLiab.HasParentCntrl = True
        Me.TxtLiab.HelpFieldName = ""
        Me.TxtLiab.HelpImage = Nothing
        Me.TxtLiab.HelpKeyField = ""
        Me.TxtLiab.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLiab.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLiab.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLiab.Location = New System.Drawing.Point(533, 356)
        Me.TxtLiab.MaxValue = 999999999999999.0R
        Me.TxtLiab.MinValue = 0.0R
        Me.TxtLiab.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.TxtLiab.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.TxtLiab.Name = "TxtLiab"
        Me.TxtLiab.OpenHelpUp = False
        Me.TxtLiab.PinCode = False
        Me.TxtLiab.Size = New System.Drawing.Size(220, 21)
        Me.TxtLiab.TabIndex = 9
        Me.TxtLiab.TableName = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(441, 336)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 15)
        Me.Label34.TabIndex = 350
        Me.Label34.Text = "Income"
        '
        'TxtIncm
        '
        Me.TxtIncm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIncm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIncm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIncm.AllowHelp = False
        Me.TxtIncm.AllowsNegative = False
        Me.TxtIncm.AllowsSpaces = True
        Me.TxtIncm.AllowType = False
        Me.TxtIncm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.TxtIncm.CharCase = True
        Me.TxtIncm.conStr = Nothing
        Me.TxtIncm.DecimalsPlaces = CType(0, Short)
        Me.TxtIncm.EnableHelpButton = False
        Me.TxtIncm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncm.ForeColor = System.Drawing.Color.Black
        Me.TxtIncm.HasParentCntrl = True
        Me.TxtIncm.HelpFieldName = ""
        Me.TxtIncm.HelpImage = Nothing
        Me.TxtIncm.HelpKeyField = ""
        Me.TxtIncm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIncm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIncm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIncm.Location = New System.Drawing.Point(533, 333)
        Me.TxtIncm.MaxValue = 999999999999999.0R
        Me.TxtIncm.MinValue = 0.0R
        Me.TxtIncm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.TxtIncm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.TxtIncm.Name = "TxtIncm"
        Me.TxtIncm.OpenHelpUp = False
        Me.TxtIncm.PinCode = False
        Me.TxtIncm.Size = New System.Drawing.Size(220, 21)
        Me.TxtIncm.TabIndex = 8
        Me.TxtIncm.TableName = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(441, 313)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 15)
        Me.Label31.TabIndex = 348
        Me.Label31.Text = "Expense"
        '
        'TxtExp
        '
        Me.TxtExp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtExp.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExp.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtExp.AllowHelp = False
        Me.TxtExp.AllowsNegative = False
        Me.TxtExp.AllowsSpaces = True
        Me.TxtExp.AllowType = False
        Me.TxtExp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.TxtExp.CharCase = True
        Me.TxtExp.conStr = Nothing
        Me.TxtExp.DecimalsPlaces = CType(0, Short)
        Me.TxtExp.EnableHelpButton = False
        Me.TxtExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExp.ForeColor = System.Drawing.Color.Black
        Me.TxtExp.HasParentCntrl = True
        Me.TxtExp.HelpFieldName = ""
        Me.TxtExp.HelpImage = Nothing
        Me.TxtExp.HelpKeyField = ""
        Me.TxtExp.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExp.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExp.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExp.Location = New System.Drawing.Point(533, 310)
        Me.TxtExp.MaxValue = 999999999999999.0R
        Me.TxtExp.MinValue = 0.0R
        Me.TxtExp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.TxtExp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.TxtExp.Name = "TxtExp"
        Me.TxtExp.OpenHelpUp = False
        Me.TxtExp.PinCode = False
        Me.TxtExp.Size = New System.Drawing.Size(220, 21)
        Me.TxtExp.TabIndex = 7
        Me.TxtExp.TableName = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(441, 290)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(84, 15)
        Me.Label35.TabIndex = 346
        Me.Label35.Text = "Trading Credit"
        '
        'TxtTrCr
        '
        Me.TxtTrCr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTrCr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTrCr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTrCr.AllowHelp = False
        Me.TxtTrCr.AllowsNegative = False
        Me.TxtTrCr.AllowsSpaces = True
        Me.TxtTrCr.AllowType = False
        Me.TxtTrCr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.TxtTrCr.CharCase = True
        Me.TxtTrCr.conStr = Nothing
        Me.TxtTrCr.DecimalsPlaces = CType(0, Short)
        Me.TxtTrCr.EnableHelpButton = False
        Me.TxtTrCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTrCr.ForeColor = System.Drawing.Color.Black
        Me.TxtTrCr.HasParentCntrl = True
        Me.TxtTrCr.HelpFieldName = ""
        Me.TxtTrCr.HelpImage = Nothing
        Me.TxtTrCr.HelpKeyField = ""
        Me.TxtTrCr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTrCr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTrCr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTrCr.Location = New System.Drawing.Point(533, 287)
        Me.TxtTrCr.MaxValue = 999999999999999.0R
        Me.TxtTrCr.MinValue = 0.0R
        Me.TxtTrCr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.TxtTrCr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.TxtTrCr.Name = "TxtTrCr"
        Me.TxtTrCr.OpenHelpUp = False
        Me.TxtTrCr.PinCode = False
        Me.TxtTrCr.Size = New System.Drawing.Size(220, 21)
        Me.TxtTrCr.TabIndex = 6
        Me.TxtTrCr.TableName = ""
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(441, 267)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(81, 15)
        Me.Label36.TabIndex = 344
        Me.Label36.Text = "Trading Debit"
        '
        'TxtTrDb
        '
        Me.TxtTrDb.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTrDb.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTrDb.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTrDb.AllowHelp = False
        Me.TxtTrDb.AllowsNegative = False
        Me.TxtTrDb.AllowsSpaces = True
        Me.TxtTrDb.AllowType = False
        Me.TxtTrDb.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Nochange
        Me.TxtTrDb.CharCase = True
        Me.TxtTrDb.conStr = Nothing
        Me.TxtTrDb.DecimalsPlaces = CType(0, Short)
        Me.TxtTrDb.EnableHelpButton = False
        Me.TxtTrDb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTrDb.ForeColor = System.Drawing.Color.Black
        Me.TxtTrDb.HasParentCntrl = True
        Me.TxtTrDb.HelpFieldName = ""
        Me.TxtTrDb.HelpImage = Nothing
        Me.TxtTrDb.HelpKeyField = ""
        Me.TxtTrDb.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTrDb.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTrDb.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTrDb.Location = New System.Drawing.Point(533, 264)
        Me.TxtTrDb.MaxValue = 999999999999999.0R
        Me.TxtTrDb.MinValue = 0.0R
        Me.TxtTrDb.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Master
        Me.TxtTrDb.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Master
        Me.TxtTrDb.Name = "TxtTrDb"
        Me.TxtTrDb.OpenHelpUp = False
        Me.TxtTrDb.PinCode = False
        Me.TxtTrDb.Size = New System.Drawing.Size(220, 21)
        Me.TxtTrDb.TabIndex = 5
        Me.TxtTrDb.TableName = ""
        '
        'BtnClub
        '
        Me.BtnClub.BackColor = System.Drawing.Color.White
        Me.BtnClub.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClub.FlatAppearance.BorderSize = 2
        Me.BtnClub.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClub.ForeColor = System.Drawing.Color.Maroon
        Me.BtnClub.Image = CType(resources.GetObject("BtnClub.Image"), System.Drawing.Image)
        Me.BtnClub.Location = New System.Drawing.Point(10, 410)
        Me.BtnClub.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClub.Name = "BtnClub"
        Me.BtnClub.Size = New System.Drawing.Size(242, 67)
        Me.BtnClub.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.[Auto]
        Me.BtnClub.TabIndex = 15
        Me.BtnClub.Text = "Clubbed Trading A/c " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Profit && Loss A/c"
        Me.BtnClub.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnClub.UseVisualStyleBackColor = False
        '
        'BtnBS
        '
        Me.BtnBS.BackColor = System.Drawing.Color.White
        Me.BtnBS.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBS.FlatAppearance.BorderSize = 2
        Me.BtnBS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBS.ForeColor = System.Drawing.Color.Maroon
        Me.BtnBS.Image = CType(resources.GetObject("BtnBS.Image"), System.Drawing.Image)
        Me.BtnBS.Location = New System.Drawing.Point(662, 410)
        Me.BtnBS.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBS.Name = "BtnBS"
        Me.BtnBS.Size = New System.Drawing.Size(123, 67)
        Me.BtnBS.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.[Auto]
        Me.BtnBS.TabIndex = 14
        Me.BtnBS.Text = "Balance Sheet"
        Me.BtnBS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnBS.UseVisualStyleBackColor = False
        '
        'BtnPnl
        '
        Me.BtnPnl.BackColor = System.Drawing.Color.White
        Me.BtnPnl.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPnl.FlatAppearance.BorderSize = 2
        Me.BtnPnl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPnl.ForeColor = System.Drawing.Color.Maroon
        Me.BtnPnl.Image = CType(resources.GetObject("BtnPnl.Image"), System.Drawing.Image)
        Me.BtnPnl.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPnl.Location = New System.Drawing.Point(532, 410)
        Me.BtnPnl.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPnl.Name = "BtnPnl"
        Me.BtnPnl.Size = New System.Drawing.Size(126, 67)
        Me.BtnPnl.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.[Auto]
        Me.BtnPnl.TabIndex = 13
        Me.BtnPnl.Text = "Profit and loss A/c"
        Me.BtnPnl.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnPnl.UseVisualStyleBackColor = False
        '
        'BtnTrad
        '
        Me.BtnTrad.BackColor = System.Drawing.Color.White
        Me.BtnTrad.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnTrad.FlatAppearance.BorderSize = 2
        Me.BtnTrad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTrad.ForeColor = System.Drawing.Color.Maroon
        Me.BtnTrad.Image = CType(resources.GetObject("BtnTrad.Image"), System.Drawing.Image)
        Me.BtnTrad.Location = New System.Drawing.Point(412, 410)
        Me.BtnTrad.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnTrad.Name = "BtnTrad"
        Me.BtnTrad.Size = New System.Drawing.Size(116, 67)
        Me.BtnTrad.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.[Auto]
        Me.BtnTrad.TabIndex = 12
        Me.BtnTrad.Text = "Trading A/c"
        Me.BtnTrad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnTrad.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Gainsboro
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(441, 240)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(317, 19)
        Me.Label33.TabIndex = 245
        Me.Label33.Text = "TITLES OF ANNUAL REPORT - SIDES"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label33.UseMnemonic = False
        '
        'SoftSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnDefAcBack)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlInvc)
        Me.Controls.Add(Me.PnlUForm)
        Me.Controls.Add(Me.pnlPath)
        Me.Controls.Add(Me.PnlBillhelp)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.PnlDefAcc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "SoftSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SoftSetup"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.pnlGoodRt.ResumeLayout(False)
        Me.pnlGoodRt.PerformLayout()
        Me.pnlFixRate.ResumeLayout(False)
        Me.pnlFixRate.PerformLayout()
        Me.PnlInvc.ResumeLayout(False)
        Me.pnlInvMain.ResumeLayout(False)
        Me.pnlInvMain.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlUForm.ResumeLayout(False)
        Me.PnlUEnt.ResumeLayout(False)
        Me.PnlUEnt.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlUGrd.ResumeLayout(False)
        CType(Me.DgUForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBillhelp.ResumeLayout(False)
        CType(Me.DgBM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPath.ResumeLayout(False)
        Me.pnlPath.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PnlAClStock.ResumeLayout(False)
        Me.PnlAClStock.PerformLayout()
        Me.PnlActual.ResumeLayout(False)
        Me.PnlActual.PerformLayout()
        Me.PnlDefAcc.ResumeLayout(False)
        Me.PnlDefAcc.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
