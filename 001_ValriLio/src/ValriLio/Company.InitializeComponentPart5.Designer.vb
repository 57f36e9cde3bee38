Namespace ValriLio
Partial Class Company
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'TxtNPin
        '
        Me.TxtNPin.HelpFieldName = ""
        Me.TxtNPin.HelpImage = Nothing
        Me.TxtNPin.HelpKeyField = ""
        Me.TxtNPin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNPin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNPin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNPin.Location = New System.Drawing.Point(465, 113)
        Me.TxtNPin.MaxLength = 6
        Me.TxtNPin.MaxValue = 999999999999999.0R
        Me.TxtNPin.MinValue = 0.0R
        Me.TxtNPin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.TxtNPin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtNPin.Name = "TxtNPin"
        Me.TxtNPin.OpenHelpUp = False
        Me.TxtNPin.PinCode = True
        Me.TxtNPin.Size = New System.Drawing.Size(63, 20)
        Me.TxtNPin.TabIndex = 6
        Me.TxtNPin.TableName = ""
        '
        'TxtNAdd2
        '
        Me.TxtNAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNAdd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNAdd2.AllowHelp = False
        Me.TxtNAdd2.AllowsNegative = False
        Me.TxtNAdd2.AllowsSpaces = True
        Me.TxtNAdd2.AllowType = False
        Me.TxtNAdd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.TxtNAdd2.CharCase = True
        Me.TxtNAdd2.conStr = Nothing
        Me.TxtNAdd2.DecimalsPlaces = CType(0, Short)
        Me.TxtNAdd2.EnableHelpButton = False
        Me.TxtNAdd2.ForeColor = System.Drawing.Color.Black
        Me.TxtNAdd2.HasParentCntrl = True
        Me.TxtNAdd2.HelpFieldName = ""
        Me.TxtNAdd2.HelpImage = Nothing
        Me.TxtNAdd2.HelpKeyField = ""
        Me.TxtNAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNAdd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNAdd2.Location = New System.Drawing.Point(180, 61)
        Me.TxtNAdd2.MaxLength = 35
        Me.TxtNAdd2.MaxValue = 999999999999999.0R
        Me.TxtNAdd2.MinValue = 0.0R
        Me.TxtNAdd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtNAdd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtNAdd2.Name = "TxtNAdd2"
        Me.TxtNAdd2.OpenHelpUp = False
        Me.TxtNAdd2.PinCode = False
        Me.TxtNAdd2.Size = New System.Drawing.Size(348, 20)
        Me.TxtNAdd2.TabIndex = 3
        Me.TxtNAdd2.TableName = ""
        '
        'TxtNAdd1
        '
        Me.TxtNAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNAdd1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNAdd1.AllowHelp = False
        Me.TxtNAdd1.AllowsNegative = False
        Me.TxtNAdd1.AllowsSpaces = True
        Me.TxtNAdd1.AllowType = False
        Me.TxtNAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.TxtNAdd1.CharCase = True
        Me.TxtNAdd1.conStr = Nothing
        Me.TxtNAdd1.DecimalsPlaces = CType(0, Short)
        Me.TxtNAdd1.EnableHelpButton = False
        Me.TxtNAdd1.ForeColor = System.Drawing.Color.Black
        Me.TxtNAdd1.HasParentCntrl = True
        Me.TxtNAdd1.HelpFieldName = ""
        Me.TxtNAdd1.HelpImage = Nothing
        Me.TxtNAdd1.HelpKeyField = ""
        Me.TxtNAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNAdd1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNAdd1.Location = New System.Drawing.Point(180, 36)
        Me.TxtNAdd1.MaxLength = 35
        Me.TxtNAdd1.MaxValue = 999999999999999.0R
        Me.TxtNAdd1.MinValue = 0.0R
        Me.TxtNAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtNAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtNAdd1.Name = "TxtNAdd1"
        Me.TxtNAdd1.OpenHelpUp = False
        Me.TxtNAdd1.PinCode = False
        Me.TxtNAdd1.Size = New System.Drawing.Size(348, 20)
        Me.TxtNAdd1.TabIndex = 2
        Me.TxtNAdd1.TableName = ""
        '
        'CboNArea
        '
        Me.CboNArea.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboNArea.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboNArea.BackColor = System.Drawing.Color.White
        Me.CboNArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboNArea.FormattingEnabled = True
        Me.CboNArea.Location = New System.Drawing.Point(180, 85)
        Me.CboNArea.MaxLength = 25
        Me.CboNArea.Name = "CboNArea"
        Me.CboNArea.Size = New System.Drawing.Size(232, 23)
        Me.CboNArea.TabIndex = 4
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(52, 170)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(88, 15)
        Me.Label48.TabIndex = 220
        Me.Label48.Text = "Telephone No."
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(426, 116)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(28, 15)
        Me.Label49.TabIndex = 219
        Me.Label49.Text = "Pin "
        '
        'CboNCt
        '
        Me.CboNCt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboNCt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboNCt.BackColor = System.Drawing.Color.White
        Me.CboNCt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboNCt.FormattingEnabled = True
        Me.CboNCt.Location = New System.Drawing.Point(180, 112)
        Me.CboNCt.MaxLength = 20
        Me.CboNCt.Name = "CboNCt"
        Me.CboNCt.Size = New System.Drawing.Size(232, 23)
        Me.CboNCt.TabIndex = 5
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(52, 115)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(26, 15)
        Me.Label54.TabIndex = 218
        Me.Label54.Text = "City"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(52, 36)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(51, 15)
        Me.Label55.TabIndex = 217
        Me.Label55.Text = "Address"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(52, 88)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 15)
        Me.Label56.TabIndex = 216
        Me.Label56.Text = "Area"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(-1, -1)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(798, 33)
        Me.Label57.TabIndex = 399
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPasswd
        '
        Me.PnlPasswd.BackColor = System.Drawing.Color.MintCream
        Me.PnlPasswd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPasswd.Controls.Add(Me.txtNameT)
        Me.PnlPasswd.Controls.Add(Me.Label81)
        Me.PnlPasswd.Controls.Add(Me.Label80)
        Me.PnlPasswd.Controls.Add(Me.txtNameP)
        Me.PnlPasswd.Controls.Add(Me.Label79)
        Me.PnlPasswd.Controls.Add(Me.Dtdob)
        Me.PnlPasswd.Controls.Add(Me.btnShowAPI)
        Me.PnlPasswd.Controls.Add(Me.txtAPIPassword)
        Me.PnlPasswd.Controls.Add(Me.Label75)
        Me.PnlPasswd.Controls.Add(Me.txtAPIUsrNm)
        Me.PnlPasswd.Controls.Add(Me.btnShoweInvoice)
        Me.PnlPasswd.Controls.Add(Me.TxtEIUSRPSWD)
        Me.PnlPasswd.Controls.Add(Me.Label74)
        Me.PnlPasswd.Controls.Add(Me.TxtEIUSRNM)
        Me.PnlPasswd.Controls.Add(Me.btnShoweWay)
        Me.PnlPasswd.Controls.Add(Me.btnShowGST)
        Me.PnlPasswd.Controls.Add(Me.btnShowTDS)
        Me.PnlPasswd.Controls.Add(Me.btnShowIT)
        Me.PnlPasswd.Controls.Add(Me.BtnBackPasswd)
        Me.PnlPasswd.Controls.Add(Me.Label62)
        Me.PnlPasswd.Controls.Add(Me.TxtEPass)
        Me.PnlPasswd.Controls.Add(Me.Label66)
        Me.PnlPasswd.Controls.Add(Me.TxtEUNm)
        Me.PnlPasswd.Controls.Add(Me.TxtGSTPass)
        Me.PnlPasswd.Controls.Add(Me.Label67)
        Me.PnlPasswd.Controls.Add(Me.TxtGSTUNm)
        Me.PnlPasswd.Controls.Add(Me.TxtTDSPass)
        Me.PnlPasswd.Controls.Add(Me.Label68)
        Me.PnlPasswd.Controls.Add(Me.TxtTdsUNm)
        Me.PnlPasswd.Controls.Add(Me.Label69)
        Me.PnlPasswd.Controls.Add(Me.Label70)
        Me.PnlPasswd.Controls.Add(Me.TxtITPass)
        Me.PnlPasswd.Controls.Add(Me.Label71)
        Me.PnlPasswd.Controls.Add(Me.TxtITUNm)
        Me.PnlPasswd.Location = New System.Drawing.Point(0, 349)
        Me.PnlPasswd.Name = "PnlPasswd"
        Me.PnlPasswd.Size = New System.Drawing.Size(798, 249)
        Me.PnlPasswd.TabIndex = 615
        Me.PnlPasswd.Visible = False
        '
        'txtNameT
        '
        Me.txtNameT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtNameT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtNameT.ActiveForeColor = System.Drawing.Color.Black
        Me.txtNameT.AllowHelp = False
        Me.txtNameT.AllowsNegative = False
        Me.txtNameT.AllowsSpaces = True
        Me.txtNameT.AllowType = False
        Me.txtNameT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.txtNameT.CharCase = True
        Me.txtNameT.conStr = Nothing
        Me.txtNameT.DecimalsPlaces = CType(0, Short)
        Me.txtNameT.EnableHelpButton = False
        Me.txtNameT.ForeColor = System.Drawing.Color.Black
        Me.txtNameT.HasParentCntrl = True
        Me.txtNameT.HelpFieldName = ""
        Me.txtNameT.HelpImage = Nothing
        Me.txtNameT.HelpKeyField = ""
        Me.txtNameT.InActiveBackColor = System.Drawing.Color.White
        Me.txtNameT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtNameT.InActiveForeColor = System.Drawing.Color.Black
        Me.txtNameT.Location = New System.Drawing.Point(471, 175)
        Me.txtNameT.MaxLength = 35
        Me.txtNameT.MaxValue = 999999999999999.0R
        Me.txtNameT.MinValue = 0.0R
        Me.txtNameT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.txtNameT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.txtNameT.Name = "txtNameT"
        Me.txtNameT.OpenHelpUp = False
        Me.txtNameT.PinCode = False
        Me.txtNameT.Size = New System.Drawing.Size(308, 20)
        Me.txtNameT.TabIndex = 16
        Me.txtNameT.TableName = ""
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(471, 157)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(110, 15)
        Me.Label81.TabIndex = 521
        Me.Label81.Text = "Name @ TDS CPC"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(471, 103)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(112, 15)
        Me.Label80.TabIndex = 520
        Me.Label80.Text = "Name on PAN card"
        '
        'txtNameP
        '
        Me.txtNameP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtNameP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtNameP.ActiveForeColor = System.Drawing.Color.Black
        Me.txtNameP.AllowHelp = False
        Me.txtNameP.AllowsNegative = False
        Me.txtNameP.AllowsSpaces = True
        Me.txtNameP.AllowType = False
        Me.txtNameP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.txtNameP.CharCase = True
        Me.txtNameP.conStr = Nothing
        Me.txtNameP.DecimalsPlaces = CType(0, Short)
        Me.txtNameP.EnableHelpButton = False
        Me.txtNameP.ForeColor = System.Drawing.Color.Black
        Me.txtNameP.HasParentCntrl = True
        Me.txtNameP.HelpFieldName = ""
        Me.txtNameP.HelpImage = Nothing
        Me.txtNameP.HelpKeyField = ""
        Me.txtNameP.InActiveBackColor = System.Drawing.Color.White
        Me.txtNameP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtNameP.InActiveForeColor = System.Drawing.Color.Black
        Me.txtNameP.Location = New System.Drawing.Point(471, 121)
        Me.txtNameP.MaxLength = 35
        Me.txtNameP.MaxValue = 999999999999999.0R
        Me.txtNameP.MinValue = 0.0R
        Me.txtNameP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.txtNameP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.txtNameP.Name = "txtNameP"
        Me.txtNameP.OpenHelpUp = False
        Me.txtNameP.PinCode = False
        Me.txtNameP.Size = New System.Drawing.Size(308, 20)
        Me.txtNameP.TabIndex = 15
        Me.txtNameP.TableName = ""
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(471, 72)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(150, 15)
        Me.Label79.TabIndex = 518
        Me.Label79.Text = "DOB/Date of Incorporation"
        '
        'Dtdob
        '
        Me.Dtdob.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Dtdob.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Dtdob.ActiveForeColor = System.Drawing.Color.Red
        Me.Dtdob.AllowBlank = True
        Me.Dtdob.CalOnUp = False
        Me.Dtdob.calVisible = True
        Me.Dtdob.ForeColor = System.Drawing.Color.Black
        Me.Dtdob.InActiveBackColor = System.Drawing.Color.White
        Me.Dtdob.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Dtdob.InActiveForeColor = System.Drawing.Color.Black
        Me.Dtdob.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Dtdob.Location = New System.Drawing.Point(627, 69)
        Me.Dtdob.Mask = "00/00/0000"
        Me.Dtdob.MaxDate = New Date(0L)
        Me.Dtdob.MinDate = New Date(0L)
        Me.Dtdob.Name = "Dtdob"
        Me.Dtdob.ShowCalButton = True
        Me.Dtdob.Size = New System.Drawing.Size(67, 20)
        Me.Dtdob.TabIndex = 14
        Me.Dtdob.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Dtdob.ToolTipText = "Invalid Date !!"
        Me.Dtdob.ValidatingType = GetType(Date)
        '
        'btnShowAPI
        '
        Me.btnShowAPI.BackColor = System.Drawing.Color.White
        Me.btnShowAPI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShowAPI.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShowAPI.FlatAppearance.BorderSize = 2
        Me.btnShowAPI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAPI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnShowAPI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowAPI.ImageKey = "(none)"
        Me.btnShowAPI.Location = New System.Drawing.Point(408, 201)
        Me.btnShowAPI.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowAPI.Name = "btnShowAPI"
        Me.btnShowAPI.Size = New System.Drawing.Size(46, 21)
        Me.btnShowAPI.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleII
        Me.btnShowAPI.TabIndex = 511
        Me.btnShowAPI.TabStop = False
        Me.btnShowAPI.Text = "Show"
        Me.btnShowAPI.UseVisualStyleBackColor = False
        '
        'txtAPIPassword
        '
        Me.txtAPIPassword.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAPIPassword.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAPIPassword.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAPIPassword.AllowHelp = False
        Me.txtAPIPassword.AllowsNegative = False
        Me.txtAPIPassword.AllowsSpaces = True
        Me.txtAPIPassword.AllowType = False
        Me.txtAPIPassword.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.txtAPIPassword.CharCase = True
        Me.txtAPIPassword.conStr = Nothing
        Me.txtAPIPassword.DecimalsPlaces = CType(0, Short)
        Me.txtAPIPassword.EnableHelpButton = False
        Me.txtAPIPassword.ForeColor = System.Drawing.Color.Black
        Me.txtAPIPassword.HasParentCntrl = True
        Me.txtAPIPassword.HelpFieldName = ""
        Me.txtAPIPassword.HelpImage = Nothing
        Me.txtAPIPassword.HelpKeyField = ""
        Me.txtAPIPassword.InActiveBackColor = System.Drawing.Color.White
        Me.txtAPIPassword.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAPIPassword.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAPIPassword.Location = New System.Drawing.Point(277, 201)
        Me.txtAPIPassword.MaxLength = 30
        Me.txtAPIPassword.MaxValue = 999999999999999.0R
        Me.txtAPIPassword.MinValue = 0.0R
        Me.txtAPIPassword.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.txtAPIPassword.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.txtAPIPassword.Name = "txtAPIPassword"
        Me.txtAPIPassword.OpenHelpUp = False
        Me.txtAPIPassword.PinCode = False
        Me.txtAPIPassword.Size = New System.Drawing.Size(123, 20)
        Me.txtAPIPassword.TabIndex = 12
        Me.txtAPIPassword.TableName = ""
        Me.txtAPIPassword.UseSystemPasswordChar = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(55, 204)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(77, 15)
        Me.Label75.TabIndex = 516
        Me.Label75.Text = "e-Invoice API"
        '
        'txtAPIUsrNm
        '
        Me.txtAPIUsrNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAPIUsrNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAPIUsrNm.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAPIUsrNm.AllowHelp = False
        Me.txtAPIUsrNm.AllowsNegative = False
        Me.txtAPIUsrNm.AllowsSpaces = True
        Me.txtAPIUsrNm.AllowType = False
        Me.txtAPIUsrNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.txtAPIUsrNm.CharCase = True
        Me.txtAPIUsrNm.conStr = Nothing
        Me.txtAPIUsrNm.DecimalsPlaces = CType(0, Short)
        Me.txtAPIUsrNm.EnableHelpButton = False
        Me.txtAPIUsrNm.ForeColor = System.Drawing.Color.Black
        Me.txtAPIUsrNm.HasParentCntrl = True
        Me.txtAPIUsrNm.HelpFieldName = ""
        Me.txtAPIUsrNm.HelpImage = Nothing
        Me.txtAPIUsrNm.HelpKeyField = ""
        Me.txtAPIUsrNm.InActiveBackColor = System.Drawing.Color.White
        Me.txtAPIUsrNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAPIUsrNm.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAPIUsrNm.Location = New System.Drawing.Point(134, 201)
        Me.txtAPIUsrNm.MaxLength = 30
        Me.txtAPIUsrNm.MaxValue = 999999999999999.0R
        Me.txtAPIUsrNm.MinValue = 0.0R
        Me.txtAPIUsrNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.txtAPIUsrNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.txtAPIUsrNm.Name = "txtAPIUsrNm"
        Me.txtAPIUsrNm.OpenHelpUp = False
        Me.txtAPIUsrNm.PinCode = False
        Me.txtAPIUsrNm.Size = New System.Drawing.Size(123, 20)
        Me.txtAPIUsrNm.TabIndex = 11
        Me.txtAPIUsrNm.TableName = ""
        '
        'btnShoweInvoice
        '
        Me.btnShoweInvoice.BackColor = System.Drawing.Color.White
        Me.btnShoweInvoice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShoweInvoice.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShoweInvoice.FlatAppearance.BorderSize = 2
        Me.btnShoweInvoice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShoweInvoice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnShoweInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShoweInvoice.ImageKey = "(none)"
        Me.btnShoweInvoice.Location = New System.Drawing.Point(408, 175)
        Me.btnShoweInvoice.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShoweInvoice.Name = "btnShoweInvoice"
        Me.btnShoweInvoice.Size = New System.Drawing.Size(46, 21)
        Me.btnShoweInvoice.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleII
        Me.btnShoweInvoice.TabIndex = 510
        Me.btnShoweInvoice.TabStop = False
        Me.btnShoweInvoice.Text = "Show"
        Me.btnShoweInvoice.UseVisualStyleBackColor = False
        '
        'TxtEIUSRPSWD
        '
        Me.TxtEIUSRPSWD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEIUSRPSWD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEIUSRPSWD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEIUSRPSWD.AllowHelp = False
        Me.TxtEIUSRPSWD.AllowsNegative = False
        Me.TxtEIUSRPSWD.AllowsSpaces = True
        Me.TxtEIUSRPSWD.AllowType = False
        Me.TxtEIUSRPSWD.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.TxtEIUSRPSWD.CharCase = True
        Me.TxtEIUSRPSWD.conStr = Nothing
        Me.TxtEIUSRPSWD.DecimalsPlaces = CType(0, Short)
        Me.TxtEIUSRPSWD.EnableHelpButton = False
        Me.TxtEIUSRPSWD.ForeColor = System.Drawing.Color.Black
        Me.TxtEIUSRPSWD.HasParentCntrl = True
        Me.TxtEIUSRPSWD.HelpFieldName = ""
        Me.TxtEIUSRPSWD.HelpImage = Nothing
        Me.TxtEIUSRPSWD.HelpKeyField = ""
        Me.TxtEIUSRPSWD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEIUSRPSWD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEIUSRPSWD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEIUSRPSWD.Location = New System.Drawing.Point(277, 175)
        Me.TxtEIUSRPSWD.MaxLength = 30
        Me.TxtEIUSRPSWD.MaxValue = 999999999999999.0R
        Me.TxtEIUSRPSWD.MinValue = 0.0R
        Me.TxtEIUSRPSWD.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtEIUSRPSWD.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtEIUSRPSWD.Name = "TxtEIUSRPSWD"
        Me.TxtEIUSRPSWD.OpenHelpUp = False
        Me.TxtEIUSRPSWD.PinCode = False
        Me.TxtEIUSRPSWD.Size = New System.Drawing.Size(123, 20)
        Me.TxtEIUSRPSWD.TabIndex = 10
        Me.TxtEIUSRPSWD.TableName = ""
        Me.TxtEIUSRPSWD.UseSystemPasswordChar = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(55, 178)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(56, 15)
        Me.Label74.TabIndex = 512
        Me.Label74.Text = "e-Invoice"
        '
        'TxtEIUSRNM
        '
        Me.TxtEIUSRNM.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEIUSRNM.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEIUSRNM.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEIUSRNM.AllowHelp = False
        Me.TxtEIUSRNM.AllowsNegative = False
        Me.TxtEIUSRNM.AllowsSpaces = True
        Me.TxtEIUSRNM.AllowType = False
        Me.TxtEIUSRNM.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.TxtEIUSRNM.CharCase = True
        Me.TxtEIUSRNM.conStr = Nothing
        Me.TxtEIUSRNM.DecimalsPlaces = CType(0, Short)
        Me.TxtEIUSRNM.EnableHelpButton = False
        Me.TxtEIUSRNM.ForeColor = System.Drawing.Color.Black
        Me.TxtEIUSRNM.HasParentCntrl = True
        Me.TxtEIUSRNM.HelpFieldName = ""
        Me.TxtEIUSRNM.HelpImage = Nothing
        Me.TxtEIUSRNM.HelpKeyField = ""
        Me.TxtEIUSRNM.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEIUSRNM.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEIUSRNM.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEIUSRNM.Location = New System.Drawing.Point(134, 175)
        Me.TxtEIUSRNM.MaxLength = 30
        Me.TxtEIUSRNM.MaxValue = 999999999999999.0R
        Me.TxtEIUSRNM.MinValue = 0.0R
        Me.TxtEIUSRNM.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtEIUSRNM.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtEIUSRNM.Name = "TxtEIUSRNM"
        Me.TxtEIUSRNM.OpenHelpUp = False
        Me.TxtEIUSRNM.PinCode = False
        Me.TxtEIUSRNM.Size = New System.Drawing.Size(123, 20)
        Me.TxtEIUSRNM.TabIndex = 9
        Me.TxtEIUSRNM.TableName = ""
        '
        'btnShoweWay
        '
        Me.btnShoweWay.BackColor = System.Drawing.Color.White
        Me.btnShoweWay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShoweWay.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShoweWay.FlatAppearance.BorderSize = 2
        Me.btnShoweWay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShoweWay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnShoweWay.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShoweWay.ImageKey = "(none)"
        Me.btnShoweWay.Location = New System.Drawing.Point(408, 147)
        Me.btnShoweWay.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShoweWay.Name = "btnShoweWay"
        Me.btnShoweWay.Size = New System.Drawing.Size(46, 21)
        Me.btnShoweWay.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleII
        Me.btnShoweWay.TabIndex = 509
        Me.btnShoweWay.TabStop = False
        Me.btnShoweWay.Text = "Show"
        Me.btnShoweWay.UseVisualStyleBackColor = False
        '
        'btnShowGST
        '
        Me.btnShowGST.BackColor = System.Drawing.Color.White
        Me.btnShowGST.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShowGST.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShowGST.FlatAppearance.BorderSize = 2
        Me.btnShowGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowGST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnShowGST.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowGST.ImageKey = "(none)"
        Me.btnShowGST.Location = New System.Drawing.Point(408, 120)
        Me.btnShowGST.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowGST.Name = "btnShowGST"
        Me.btnShowGST.Size = New System.Drawing.Size(46, 21)
        Me.btnShowGST.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleII
        Me.btnShowGST.TabIndex = 508
        Me.btnShowGST.TabStop = False
        Me.btnShowGST.Text = "Show"
        Me.btnShowGST.UseVisualStyleBackColor = False
        '
        'btnShowTDS
        '
        Me.btnShowTDS.BackColor = System.Drawing.Color.White
        Me.btnShowTDS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShowTDS.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShowTDS.FlatAppearance.BorderSize = 2
        Me.btnShowTDS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowTDS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnShowTDS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowTDS.ImageKey = "(none)"
        Me.btnShowTDS.Location = New System.Drawing.Point(408, 94)
        Me.btnShowTDS.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowTDS.Name = "btnShowTDS"
        Me.btnShowTDS.Size = New System.Drawing.Size(46, 21)
        Me.btnShowTDS.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleII
        Me.btnShowTDS.TabIndex = 507
        Me.btnShowTDS.TabStop = False
        Me.btnShowTDS.Text = "Show"
        Me.btnShowTDS.UseVisualStyleBackColor = False
        '
        'btnShowIT
        '
        Me.btnShowIT.BackColor = System.Drawing.Color.White
        Me.btnShowIT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShowIT.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShowIT.FlatAppearance.BorderSize = 2
        Me.btnShowIT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowIT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnShowIT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowIT.ImageKey = "(none)"
        Me.btnShowIT.Location = New System.Drawing.Point(408, 69)
        Me.btnShowIT.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowIT.Name = "btnShowIT"
        Me.btnShowIT.Size = New System.Drawing.Size(46, 21)
        Me.btnShowIT.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleII
        Me.btnShowIT.TabIndex = 506
        Me.btnShowIT.TabStop = False
        Me.btnShowIT.Text = "Show"
        Me.btnShowIT.UseVisualStyleBackColor = False
        '
        'BtnBackPasswd
        '
        Me.BtnBackPasswd.BackColor = System.Drawing.Color.MistyRose
        Me.BtnBackPasswd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackPasswd.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackPasswd.FlatAppearance.BorderSize = 2
        Me.BtnBackPasswd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackPasswd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackPasswd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackPasswd.ImageKey = "(none)"
        Me.BtnBackPasswd.Location = New System.Drawing.Point(733, 40)
        Me.BtnBackPasswd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackPasswd.Name = "BtnBackPasswd"
        Me.BtnBackPasswd.Size = New System.Drawing.Size(49, 24)
        Me.BtnBackPasswd.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleII
        Me.BtnBackPasswd.TabIndex = 20
        Me.BtnBackPasswd.Text = "&Back"
        Me.BtnBackPasswd.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(796, 30)
        Me.Label62.TabIndex = 504
        Me.Label62.Text = "PASSWORD DETAIL"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEPass
        '
        Me.TxtEPass.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEPass.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEPass.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEPass.AllowHelp = False
        Me.TxtEPass.AllowsNegative = False
        Me.TxtEPass.AllowsSpaces = True
        Me.TxtEPass.AllowType = False
        Me.TxtEPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.TxtEPass.CharCase = True
        Me.TxtEPass.conStr = Nothing
        Me.TxtEPass.DecimalsPlaces = CType(0, Short)
        Me.TxtEPass.EnableHelpButton = False
        Me.TxtEPass.ForeColor = System.Drawing.Color.Black
        Me.TxtEPass.HasParentCntrl = True
        Me.TxtEPass.HelpFieldName = ""
        Me.TxtEPass.HelpImage = Nothing
        Me.TxtEPass.HelpKeyField = ""
        Me.TxtEPass.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEPass.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEPass.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEPass.Location = New System.Drawing.Point(277, 147)
        Me.TxtEPass.MaxLength = 30
        Me.TxtEPass.MaxValue = 999999999999999.0R
        Me.TxtEPass.MinValue = 0.0R
        Me.TxtEPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtEPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtEPass.Name = "TxtEPass"
        Me.TxtEPass.OpenHelpUp = False
        Me.TxtEPass.PinCode = False
        Me.TxtEPass.Size = New System.Drawing.Size(123, 20)
        Me.TxtEPass.TabIndex = 8
        Me.TxtEPass.TableName = ""
        Me.TxtEPass.UseSystemPasswordChar = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(55, 150)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(58, 15)
        Me.Label66.TabIndex = 503
        Me.Label66.Text = "eWay-Bill"
        '
        'TxtEUNm
        '
        Me.TxtEUNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEUNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEUNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEUNm.AllowHelp = False
        Me.TxtEUNm.AllowsNegative = False
        Me.TxtEUNm.AllowsSpaces = True
        Me.TxtEUNm.AllowType = False
        Me.TxtEUNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.TxtEUNm.CharCase = True
        Me.TxtEUNm.conStr = Nothing
        Me.TxtEUNm.DecimalsPlaces = CType(0, Short)
        Me.TxtEUNm.EnableHelpButton = False
        Me.TxtEUNm.ForeColor = System.Drawing.Color.Black
        Me.TxtEUNm.HasParentCntrl = True
        Me.TxtEUNm.HelpFieldName = ""
        Me.TxtEUNm.HelpImage = Nothing
        Me.TxtEUNm.HelpKeyField = ""
        Me.TxtEUNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEUNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEUNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEUNm.Location = New System.Drawing.Point(134, 147)
        Me.TxtEUNm.MaxLength = 30
        Me.TxtEUNm.MaxValue = 999999999999999.0R
        Me.TxtEUNm.MinValue = 0.0R
        Me.TxtEUNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtEUNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtEUNm.Name = "TxtEUNm"
        Me.TxtEUNm.OpenHelpUp = False
        Me.TxtEUNm.PinCode = False
        Me.TxtEUNm.Size = New System.Drawing.Size(123, 20)
        Me.TxtEUNm.TabIndex = 7
        Me.TxtEUNm.TableName = ""
        '
        'TxtGSTPass
        '
        Me.TxtGSTPass.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTPass.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTPass.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTPass.AllowHelp = False
        Me.TxtGSTPass.AllowsNegative = False
        Me.TxtGSTPass.AllowsSpaces = True
        Me.TxtGSTPass.AllowType = False
        Me.TxtGSTPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Small
        Me.TxtGSTPass.CharCase = True
        Me.TxtGSTPass.conStr = Nothing
        Me.TxtGSTPass.DecimalsPlaces = CType(0, Short)
        Me.TxtGSTPass.EnableHelpButton = False
        Me.TxtGSTPass.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTPass.HasParentCntrl = True
        Me.TxtGSTPass.HelpFieldName = ""
        Me.TxtGSTPass.HelpImage = Nothing
        Me.TxtGSTPass.HelpKeyField = ""
        Me.TxtGSTPass.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTPass.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTPass.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTPass.Location = New System.Drawing.Point(277, 121)
        Me.TxtGSTPass.MaxLength = 30
        Me.TxtGSTPass.MaxValue = 999999999999999.0R
        Me.TxtGSTPass.MinValue = 0.0R
        Me.TxtGSTPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Letter
        Me.TxtGSTPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtGSTPass.Name = "TxtGSTPass"
        Me.TxtGSTPass.OpenHelpUp = False
        Me.TxtGSTPass.PinCode = False
        Me.TxtGSTPass.Size = New System.Drawing.Size(123, 20)
        Me.TxtGSTPass.TabIndex = 6
        Me.TxtGSTPass.TableName = ""
        Me.TxtGSTPass.UseSystemPasswordChar = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(55, 124)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(31, 15)
        Me.Label67.TabIndex = 500
        Me.Label67.Text = "GST"
        '
        'TxtGSTUNm
        '
        Me.TxtGSTUNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTUNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTUNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTUNm.AllowHelp = False
        Me.TxtGSTUNm.AllowsNegative = False
    End Sub

End Class
End Namespace
