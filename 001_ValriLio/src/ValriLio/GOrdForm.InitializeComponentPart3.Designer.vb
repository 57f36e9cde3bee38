Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GOrdForm))
        Me.btnMoreDetail.UseMnemonic = False
        Me.btnMoreDetail.UseVisualStyleBackColor = False
        Me.BtnGoodsHelp.BackColor = System.Drawing.Color.White
        Me.BtnGoodsHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGoodsHelp.FlatAppearance.BorderSize = 2
        Me.BtnGoodsHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGoodsHelp.ImageKey = "(none)"
        Me.BtnGoodsHelp.Location = New System.Drawing.Point(542, 5)
        Me.BtnGoodsHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsHelp.Name = "BtnGoodsHelp"
        Me.BtnGoodsHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnGoodsHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skyblue
        Me.BtnGoodsHelp.TabIndex = 673
        Me.BtnGoodsHelp.TabStop = False
        Me.BtnGoodsHelp.Text = "Help"
        Me.BtnGoodsHelp.UseVisualStyleBackColor = False
        '
        'btnEditGoods
        '
        Me.btnEditGoods.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEditGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditGoods.FlatAppearance.BorderSize = 0
        Me.btnEditGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditGoods.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditGoods.ImageKey = "(none)"
        Me.btnEditGoods.Location = New System.Drawing.Point(56, 6)
        Me.btnEditGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditGoods.Name = "btnEditGoods"
        Me.btnEditGoods.Size = New System.Drawing.Size(14, 24)
        Me.btnEditGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skyblue
        Me.btnEditGoods.TabIndex = 513
        Me.btnEditGoods.Text = "~"
        Me.btnEditGoods.UseVisualStyleBackColor = False
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGoodsNm.CharCase = False
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = ""
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = ""
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(94, 5)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0.0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(448, 21)
        Me.TxtGoodsNm.TabIndex = 1
        Me.TxtGoodsNm.TableName = ""
        '
        'btnAddGoods
        '
        Me.btnAddGoods.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAddGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddGoods.FlatAppearance.BorderSize = 0
        Me.btnAddGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddGoods.ForeColor = System.Drawing.Color.Green
        Me.btnAddGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddGoods.ImageKey = "(none)"
        Me.btnAddGoods.Location = New System.Drawing.Point(75, 6)
        Me.btnAddGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddGoods.Name = "btnAddGoods"
        Me.btnAddGoods.Size = New System.Drawing.Size(14, 24)
        Me.btnAddGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skyblue
        Me.btnAddGoods.TabIndex = 512
        Me.btnAddGoods.Text = "+"
        Me.btnAddGoods.UseVisualStyleBackColor = False
        '
        'BtnViewRem
        '
        Me.BtnViewRem.BackColor = System.Drawing.Color.White
        Me.BtnViewRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnViewRem.FlatAppearance.BorderSize = 2
        Me.BtnViewRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewRem.ForeColor = System.Drawing.Color.Maroon
        Me.BtnViewRem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnViewRem.ImageKey = "(none)"
        Me.BtnViewRem.Location = New System.Drawing.Point(577, 55)
        Me.BtnViewRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnViewRem.Name = "BtnViewRem"
        Me.BtnViewRem.Size = New System.Drawing.Size(18, 21)
        Me.BtnViewRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skyblue
        Me.BtnViewRem.TabIndex = 6
        Me.BtnViewRem.Text = "R"
        Me.BtnViewRem.UseVisualStyleBackColor = False
        '
        'txtGRemark
        '
        Me.txtGRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark.AllowHelp = False
        Me.txtGRemark.AllowsNegative = False
        Me.txtGRemark.AllowsSpaces = True
        Me.txtGRemark.AllowType = False
        Me.txtGRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.txtGRemark.BackColor = System.Drawing.Color.White
        Me.txtGRemark.CharCase = True
        Me.txtGRemark.conStr = Nothing
        Me.txtGRemark.DecimalsPlaces = CType(0, Short)
        Me.txtGRemark.EnableHelpButton = False
        Me.txtGRemark.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRemark.ForeColor = System.Drawing.Color.Black
        Me.txtGRemark.HasParentCntrl = True
        Me.txtGRemark.HelpFieldName = ""
        Me.txtGRemark.HelpImage = Nothing
        Me.txtGRemark.HelpKeyField = ""
        Me.txtGRemark.InActiveBackColor = System.Drawing.Color.White
        Me.txtGRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark.Location = New System.Drawing.Point(94, 56)
        Me.txtGRemark.MaxLength = 250
        Me.txtGRemark.MaxValue = 999999999999999.0R
        Me.txtGRemark.MinValue = 0.0R
        Me.txtGRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtGRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtGRemark.Name = "txtGRemark"
        Me.txtGRemark.OpenHelpUp = False
        Me.txtGRemark.PinCode = False
        Me.txtGRemark.Size = New System.Drawing.Size(481, 21)
        Me.txtGRemark.TabIndex = 5
        Me.txtGRemark.TableName = ""
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(8, 58)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 15)
        Me.Label49.TabIndex = 511
        Me.Label49.Text = "Description"
        '
        'LblGDelDate
        '
        Me.LblGDelDate.AutoSize = True
        Me.LblGDelDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGDelDate.Location = New System.Drawing.Point(716, 7)
        Me.LblGDelDate.Name = "LblGDelDate"
        Me.LblGDelDate.Size = New System.Drawing.Size(79, 15)
        Me.LblGDelDate.TabIndex = 509
        Me.LblGDelDate.Text = "Delivery Date"
        '
        'DtGDeldate
        '
        Me.DtGDeldate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDeldate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDeldate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDeldate.AllowBlank = True
        Me.DtGDeldate.CalOnUp = False
        Me.DtGDeldate.calVisible = True
        Me.DtGDeldate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDeldate.ForeColor = System.Drawing.Color.Black
        Me.DtGDeldate.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDeldate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDeldate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDeldate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDeldate.Location = New System.Drawing.Point(722, 26)
        Me.DtGDeldate.Mask = "00/00/0000"
        Me.DtGDeldate.MaxDate = New Date(0L)
        Me.DtGDeldate.MinDate = New Date(0L)
        Me.DtGDeldate.Name = "DtGDeldate"
        Me.DtGDeldate.ShowCalButton = True
        Me.DtGDeldate.Size = New System.Drawing.Size(69, 21)
        Me.DtGDeldate.TabIndex = 7
        Me.DtGDeldate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDeldate.ToolTipText = "Invalid Date !!"
        Me.DtGDeldate.ValidatingType = GetType(Date)
        '
        'pnlGTaxEntry
        '
        Me.pnlGTaxEntry.Controls.Add(Me.TxtAMOUNT)
        Me.pnlGTaxEntry.Controls.Add(Me.TxtIGST)
        Me.pnlGTaxEntry.Controls.Add(Me.TxtRCESS)
        Me.pnlGTaxEntry.Controls.Add(Me.Label18)
        Me.pnlGTaxEntry.Controls.Add(Me.LblAMOUNT)
        Me.pnlGTaxEntry.Controls.Add(Me.TxtCGST)
        Me.pnlGTaxEntry.Controls.Add(Me.TxtSGST)
        Me.pnlGTaxEntry.Controls.Add(Me.Label76)
        Me.pnlGTaxEntry.Controls.Add(Me.Label77)
        Me.pnlGTaxEntry.Controls.Add(Me.Label78)
        Me.pnlGTaxEntry.Location = New System.Drawing.Point(7, 81)
        Me.pnlGTaxEntry.Name = "pnlGTaxEntry"
        Me.pnlGTaxEntry.Size = New System.Drawing.Size(714, 26)
        Me.pnlGTaxEntry.TabIndex = 376
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtAMOUNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.Enabled = False
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(615, 3)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0.0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(90, 21)
        Me.TxtAMOUNT.TabIndex = 9
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIGST
        '
        Me.TxtIGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.AllowHelp = False
        Me.TxtIGST.AllowsNegative = False
        Me.TxtIGST.AllowsSpaces = True
        Me.TxtIGST.AllowType = False
        Me.TxtIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtIGST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGST.CharCase = False
        Me.TxtIGST.conStr = Nothing
        Me.TxtIGST.DecimalsPlaces = CType(2, Short)
        Me.TxtIGST.Enabled = False
        Me.TxtIGST.EnableHelpButton = False
        Me.TxtIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGST.ForeColor = System.Drawing.Color.Black
        Me.TxtIGST.HasParentCntrl = True
        Me.TxtIGST.HelpFieldName = ""
        Me.TxtIGST.HelpImage = Nothing
        Me.TxtIGST.HelpKeyField = ""
        Me.TxtIGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.Location = New System.Drawing.Point(350, 3)
        Me.TxtIGST.MaxValue = 999999999999999.0R
        Me.TxtIGST.MinValue = 0.0R
        Me.TxtIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtIGST.Name = "TxtIGST"
        Me.TxtIGST.OpenHelpUp = False
        Me.TxtIGST.PinCode = False
        Me.TxtIGST.Size = New System.Drawing.Size(81, 21)
        Me.TxtIGST.TabIndex = 7
        Me.TxtIGST.TableName = ""
        Me.TxtIGST.Text = "0"
        Me.TxtIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRCESS
        '
        Me.TxtRCESS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRCESS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.AllowHelp = False
        Me.TxtRCESS.AllowsNegative = False
        Me.TxtRCESS.AllowsSpaces = True
        Me.TxtRCESS.AllowType = False
        Me.TxtRCESS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtRCESS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRCESS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRCESS.CharCase = False
        Me.TxtRCESS.conStr = Nothing
        Me.TxtRCESS.DecimalsPlaces = CType(2, Short)
        Me.TxtRCESS.EnableHelpButton = False
        Me.TxtRCESS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRCESS.ForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.HasParentCntrl = True
        Me.TxtRCESS.HelpFieldName = ""
        Me.TxtRCESS.HelpImage = Nothing
        Me.TxtRCESS.HelpKeyField = ""
        Me.TxtRCESS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRCESS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.Location = New System.Drawing.Point(481, 3)
        Me.TxtRCESS.MaxValue = 999999999999999.0R
        Me.TxtRCESS.MinValue = 0.0R
        Me.TxtRCESS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtRCESS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtRCESS.Name = "TxtRCESS"
        Me.TxtRCESS.OpenHelpUp = False
        Me.TxtRCESS.PinCode = False
        Me.TxtRCESS.Size = New System.Drawing.Size(87, 21)
        Me.TxtRCESS.TabIndex = 8
        Me.TxtRCESS.TableName = ""
        Me.TxtRCESS.Text = "0"
        Me.TxtRCESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(435, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 15)
        Me.Label18.TabIndex = 371
        Me.Label18.Text = "Cess"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(573, 6)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(33, 15)
        Me.LblAMOUNT.TabIndex = 362
        Me.LblAMOUNT.Text = "Total"
        '
        'TxtCGST
        '
        Me.TxtCGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.AllowHelp = False
        Me.TxtCGST.AllowsNegative = False
        Me.TxtCGST.AllowsSpaces = True
        Me.TxtCGST.AllowType = False
        Me.TxtCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtCGST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGST.CharCase = False
        Me.TxtCGST.conStr = Nothing
        Me.TxtCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtCGST.Enabled = False
        Me.TxtCGST.EnableHelpButton = False
        Me.TxtCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtCGST.HasParentCntrl = True
        Me.TxtCGST.HelpFieldName = ""
        Me.TxtCGST.HelpImage = Nothing
        Me.TxtCGST.HelpKeyField = ""
        Me.TxtCGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.Location = New System.Drawing.Point(87, 3)
        Me.TxtCGST.MaxValue = 999999999999999.0R
        Me.TxtCGST.MinValue = 0.0R
        Me.TxtCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtCGST.Name = "TxtCGST"
        Me.TxtCGST.OpenHelpUp = False
        Me.TxtCGST.PinCode = False
        Me.TxtCGST.Size = New System.Drawing.Size(81, 21)
        Me.TxtCGST.TabIndex = 5
        Me.TxtCGST.TableName = ""
        Me.TxtCGST.Text = "0"
        Me.TxtCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSGST
        '
        Me.TxtSGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.AllowHelp = False
        Me.TxtSGST.AllowsNegative = False
        Me.TxtSGST.AllowsSpaces = True
        Me.TxtSGST.AllowType = False
        Me.TxtSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtSGST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGST.CharCase = False
        Me.TxtSGST.conStr = Nothing
        Me.TxtSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtSGST.Enabled = False
        Me.TxtSGST.EnableHelpButton = False
        Me.TxtSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtSGST.HasParentCntrl = True
        Me.TxtSGST.HelpFieldName = ""
        Me.TxtSGST.HelpImage = Nothing
        Me.TxtSGST.HelpKeyField = ""
        Me.TxtSGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.Location = New System.Drawing.Point(223, 3)
        Me.TxtSGST.MaxValue = 999999999999999.0R
        Me.TxtSGST.MinValue = 0.0R
        Me.TxtSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtSGST.Name = "TxtSGST"
        Me.TxtSGST.OpenHelpUp = False
        Me.TxtSGST.PinCode = False
        Me.TxtSGST.Size = New System.Drawing.Size(81, 21)
        Me.TxtSGST.TabIndex = 6
        Me.TxtSGST.TableName = ""
        Me.TxtSGST.Text = "0"
        Me.TxtSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(314, 6)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(34, 15)
        Me.Label76.TabIndex = 370
        Me.Label76.Text = "IGST"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(180, 6)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(39, 15)
        Me.Label77.TabIndex = 369
        Me.Label77.Text = "SGST"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(1, 6)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(40, 15)
        Me.Label78.TabIndex = 368
        Me.Label78.Text = "CGST"
        '
        'LblGSTRate
        '
        Me.LblGSTRate.BackColor = System.Drawing.Color.LightYellow
        Me.LblGSTRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate.Location = New System.Drawing.Point(622, 7)
        Me.LblGSTRate.Name = "LblGSTRate"
        Me.LblGSTRate.Size = New System.Drawing.Size(89, 21)
        Me.LblGSTRate.TabIndex = 375
        Me.LblGSTRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUnit
        '
        Me.LblUnit.BackColor = System.Drawing.Color.LightYellow
        Me.LblUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.Location = New System.Drawing.Point(622, 31)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(89, 21)
        Me.LblUnit.TabIndex = 360
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtGTOTAL
        '
        Me.TxtGTOTAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTOTAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.AllowHelp = False
        Me.TxtGTOTAL.AllowsNegative = False
        Me.TxtGTOTAL.AllowsSpaces = True
        Me.TxtGTOTAL.AllowType = False
        Me.TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtGTOTAL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtGTOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGTOTAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGTOTAL.CharCase = False
        Me.TxtGTOTAL.conStr = Nothing
        Me.TxtGTOTAL.DecimalsPlaces = CType(3, Short)
        Me.TxtGTOTAL.Enabled = False
        Me.TxtGTOTAL.EnableHelpButton = False
        Me.TxtGTOTAL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.HasParentCntrl = True
        Me.TxtGTOTAL.HelpFieldName = ""
        Me.TxtGTOTAL.HelpImage = Nothing
        Me.TxtGTOTAL.HelpKeyField = ""
        Me.TxtGTOTAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.Location = New System.Drawing.Point(466, 31)
        Me.TxtGTOTAL.MaxValue = 999999999999999.0R
        Me.TxtGTOTAL.MinValue = 0.0R
        Me.TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtGTOTAL.Name = "TxtGTOTAL"
        Me.TxtGTOTAL.OpenHelpUp = False
        Me.TxtGTOTAL.PinCode = False
        Me.TxtGTOTAL.Size = New System.Drawing.Size(109, 21)
        Me.TxtGTOTAL.TabIndex = 4
        Me.TxtGTOTAL.TableName = ""
        Me.TxtGTOTAL.Text = "0"
        Me.TxtGTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGSTRate1
        '
        Me.LblGSTRate1.AutoSize = True
        Me.LblGSTRate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate1.ForeColor = System.Drawing.Color.Black
        Me.LblGSTRate1.Location = New System.Drawing.Point(580, 10)
        Me.LblGSTRate1.Name = "LblGSTRate1"
        Me.LblGSTRate1.Size = New System.Drawing.Size(43, 15)
        Me.LblGSTRate1.TabIndex = 374
        Me.LblGSTRate1.Text = "GST@"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(580, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 15)
        Me.Label3.TabIndex = 361
        Me.Label3.Text = "Unit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 15)
        Me.Label19.TabIndex = 359
        Me.Label19.Text = "Goods"
        '
        'TxtRATE
        '
        Me.TxtRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.AllowHelp = False
        Me.TxtRATE.AllowsNegative = False
        Me.TxtRATE.AllowsSpaces = True
        Me.TxtRATE.AllowType = False
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRATE.CharCase = False
        Me.TxtRATE.conStr = Nothing
        Me.TxtRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtRATE.EnableHelpButton = False
        Me.TxtRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtRATE.HasParentCntrl = True
        Me.TxtRATE.HelpFieldName = ""
        Me.TxtRATE.HelpImage = Nothing
        Me.TxtRATE.HelpKeyField = ""
        Me.TxtRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.Location = New System.Drawing.Point(261, 31)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0.0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(101, 21)
        Me.TxtRATE.TabIndex = 3
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.Ivory
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BtnGSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(727, 53)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(58, 55)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skyblue
        Me.BtnGSave.TabIndex = 8
        Me.BtnGSave.Text = "F5." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ADD"
        Me.BtnGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'TxtQTY
        '
        Me.TxtQTY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQTY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.AllowHelp = False
        Me.TxtQTY.AllowsNegative = False
        Me.TxtQTY.AllowsSpaces = True
        Me.TxtQTY.AllowType = False
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQTY.CharCase = False
        Me.TxtQTY.conStr = Nothing
        Me.TxtQTY.DecimalsPlaces = CType(3, Short)
        Me.TxtQTY.EnableHelpButton = False
        Me.TxtQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtQTY.HasParentCntrl = True
        Me.TxtQTY.HelpFieldName = ""
        Me.TxtQTY.HelpImage = Nothing
        Me.TxtQTY.HelpKeyField = ""
        Me.TxtQTY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.Location = New System.Drawing.Point(94, 31)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0.0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Disabled
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(102, 21)
        Me.TxtQTY.TabIndex = 2
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdRate
        '
        Me.RdRate.AutoSize = True
        Me.RdRate.Checked = True
        Me.RdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRate.Location = New System.Drawing.Point(208, 32)
        Me.RdRate.Name = "RdRate"
        Me.RdRate.Size = New System.Drawing.Size(51, 19)
        Me.RdRate.TabIndex = 5
        Me.RdRate.TabStop = True
        Me.RdRate.Text = "Rate"
        Me.RdRate.UseVisualStyleBackColor = True
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(8, 34)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(51, 15)
        Me.LblQTY.TabIndex = 357
        Me.LblQTY.Text = "Quantity"
        '
        'RdValue
        '
        Me.RdValue.AutoSize = True
        Me.RdValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(370, 32)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(95, 19)
        Me.RdValue.TabIndex = 6
        Me.RdValue.Text = "Goods Value"
        Me.RdValue.UseVisualStyleBackColor = True
        '
        'btnCPartyHelp
        '
        Me.btnCPartyHelp.BackColor = System.Drawing.Color.White
        Me.btnCPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCPartyHelp.FlatAppearance.BorderSize = 2
        Me.btnCPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCPartyHelp.ImageKey = "(none)"
        Me.btnCPartyHelp.Location = New System.Drawing.Point(87, 46)
        Me.btnCPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCPartyHelp.Name = "btnCPartyHelp"
        Me.btnCPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.btnCPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skyblue
        Me.btnCPartyHelp.TabIndex = 674
        Me.btnCPartyHelp.TabStop = False
        Me.btnCPartyHelp.Text = "Help"
        Me.btnCPartyHelp.UseVisualStyleBackColor = False
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.CboMonth)
        Me.Pnlgrid.Controls.Add(Me.TxtAParty)
        Me.Pnlgrid.Controls.Add(Me.btnAParty)
        Me.Pnlgrid.Controls.Add(Me.btnPerforma)
        Me.Pnlgrid.Controls.Add(Me.Label23)
        Me.Pnlgrid.Controls.Add(Me.cmbPrintFormat)
        Me.Pnlgrid.Controls.Add(Me.Label4)
        Me.Pnlgrid.Controls.Add(Me.RdASelParty)
        Me.Pnlgrid.Controls.Add(Me.RdAAllParty)
        Me.Pnlgrid.Controls.Add(Me.LblTRec)
        Me.Pnlgrid.Controls.Add(Me.BtnChallan)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.Label14)
        Me.Pnlgrid.Controls.Add(Me.Label1)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.BtnExit)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.Pnlgrid.DbTableName = "GORDER"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 112
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(662, 417)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(68, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(591, 417)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(69, 39)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(715, 459)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(81, 23)
        Me.CboMonth.TabIndex = 271
        '
        'TxtAParty
        '
        Me.TxtAParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.AllowHelp = False
        Me.TxtAParty.AllowsNegative = False
        Me.TxtAParty.AllowsSpaces = True
        Me.TxtAParty.AllowType = False
        Me.TxtAParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtAParty.BackColor = System.Drawing.Color.White
        Me.TxtAParty.CharCase = True
        Me.TxtAParty.conStr = Nothing
        Me.TxtAParty.DecimalsPlaces = CType(0, Short)
        Me.TxtAParty.Enabled = False
        Me.TxtAParty.EnableHelpButton = False
        Me.TxtAParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAParty.ForeColor = System.Drawing.Color.Black
        Me.TxtAParty.HasParentCntrl = True
        Me.TxtAParty.HelpFieldName = ""
        Me.TxtAParty.HelpImage = Nothing
        Me.TxtAParty.HelpKeyField = ""
        Me.TxtAParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.Location = New System.Drawing.Point(122, 460)
        Me.TxtAParty.MaxValue = 999999999999999.0R
        Me.TxtAParty.MinValue = 0.0R
        Me.TxtAParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtAParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtAParty.Name = "TxtAParty"
        Me.TxtAParty.OpenHelpUp = False
        Me.TxtAParty.PinCode = False
        Me.TxtAParty.ReadOnly = True
        Me.TxtAParty.Size = New System.Drawing.Size(513, 20)
        Me.TxtAParty.TabIndex = 676
        Me.TxtAParty.TableName = ""
        '
        'btnAParty
        '
        Me.btnAParty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAParty.Enabled = False
        Me.btnAParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAParty.FlatAppearance.BorderSize = 2
        Me.btnAParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAParty.ImageKey = "(none)"
        Me.btnAParty.Location = New System.Drawing.Point(638, 460)
        Me.btnAParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAParty.Name = "btnAParty"
        Me.btnAParty.Size = New System.Drawing.Size(36, 21)
        Me.btnAParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Skyblue
        Me.btnAParty.TabIndex = 677
        Me.btnAParty.TabStop = False
        Me.btnAParty.Text = "Help"
        Me.btnAParty.UseVisualStyleBackColor = False
        '
        'btnPerforma
        '
        Me.btnPerforma.AutoSize = True
        Me.btnPerforma.BackColor = System.Drawing.Color.White
        Me.btnPerforma.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPerforma.ForeColor = System.Drawing.Color.Teal
        Me.btnPerforma.Location = New System.Drawing.Point(297, 417)
        Me.btnPerforma.Name = "btnPerforma"
        Me.btnPerforma.Size = New System.Drawing.Size(61, 40)
        Me.btnPerforma.TabIndex = 377
        Me.btnPerforma.Text = "Performa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnPerforma.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPerforma.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(119, 417)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 15)
        Me.Label23.TabIndex = 376
        Me.Label23.Text = "Format"
        '
        'cmbPrintFormat
        '
        Me.cmbPrintFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintFormat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPrintFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrintFormat.FormattingEnabled = True
        Me.cmbPrintFormat.Items.AddRange(New Object() {"Format-1", "Format-2", "Format-3"})
        Me.cmbPrintFormat.Location = New System.Drawing.Point(122, 432)
        Me.cmbPrintFormat.Name = "cmbPrintFormat"
        Me.cmbPrintFormat.Size = New System.Drawing.Size(81, 23)
        Me.cmbPrintFormat.TabIndex = 375
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(77, 419)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 15)
        Me.Label4.TabIndex = 374
        Me.Label4.Text = "Count"
        '
        'RdASelParty
        '
        Me.RdASelParty.AutoSize = True
        Me.RdASelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelParty.Location = New System.Drawing.Point(51, 461)
        Me.RdASelParty.Name = "RdASelParty"
        Me.RdASelParty.Size = New System.Drawing.Size(103, 19)
        Me.RdASelParty.TabIndex = 373
        Me.RdASelParty.Text = "Selected Party"
        Me.RdASelParty.UseVisualStyleBackColor = True
        '
        'RdAAllParty
        '
        Me.RdAAllParty.AutoSize = True
        Me.RdAAllParty.Checked = True
        Me.RdAAllParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllParty.Location = New System.Drawing.Point(6, 461)
        Me.RdAAllParty.Name = "RdAAllParty"
        Me.RdAAllParty.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllParty.TabIndex = 372
        Me.RdAAllParty.TabStop = True
        Me.RdAAllParty.Text = "All"
        Me.RdAAllParty.UseVisualStyleBackColor = True
        '
        'LblTRec
        '
        Me.LblTRec.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTRec.Location = New System.Drawing.Point(77, 436)
        Me.LblTRec.Name = "LblTRec"
        Me.LblTRec.Size = New System.Drawing.Size(40, 20)
        Me.LblTRec.TabIndex = 360
        Me.LblTRec.Text = "0"
    End Sub

End Class
End Namespace
