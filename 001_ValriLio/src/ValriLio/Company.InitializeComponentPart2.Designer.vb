Namespace ValriLio
Partial Class Company
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'BtnAdd2
        '
        Me.BtnAdd2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAdd2.ImageKey = "(none)"
        Me.BtnAdd2.Location = New System.Drawing.Point(725, 217)
        Me.BtnAdd2.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAdd2.Name = "BtnAdd2"
        Me.BtnAdd2.Size = New System.Drawing.Size(57, 32)
        Me.BtnAdd2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnAdd2.TabIndex = 535
        Me.BtnAdd2.Text = "Additional" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address-2"
        Me.BtnAdd2.UseCompatibleTextRendering = True
        Me.BtnAdd2.UseVisualStyleBackColor = False
        '
        'BtnAdd1
        '
        Me.BtnAdd1.BackColor = System.Drawing.Color.White
        Me.BtnAdd1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAdd1.FlatAppearance.BorderSize = 2
        Me.BtnAdd1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAdd1.ImageKey = "(none)"
        Me.BtnAdd1.Location = New System.Drawing.Point(725, 185)
        Me.BtnAdd1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAdd1.Name = "BtnAdd1"
        Me.BtnAdd1.Size = New System.Drawing.Size(57, 32)
        Me.BtnAdd1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnAdd1.TabIndex = 534
        Me.BtnAdd1.Text = "Additional" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address-1"
        Me.BtnAdd1.UseCompatibleTextRendering = True
        Me.BtnAdd1.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label59.Location = New System.Drawing.Point(535, 230)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(183, 13)
        Me.Label59.TabIndex = 494
        Me.Label59.Text = "(if case of multiple address in Invoice)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label53.Location = New System.Drawing.Point(553, 190)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(147, 13)
        Me.Label53.TabIndex = 492
        Me.Label53.Text = "Print Address Title (if required)"
        '
        'btnGroup
        '
        Me.btnGroup.BackColor = System.Drawing.Color.White
        Me.btnGroup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGroup.FlatAppearance.BorderSize = 2
        Me.btnGroup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGroup.ForeColor = System.Drawing.Color.Maroon
        Me.btnGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGroup.ImageKey = "(none)"
        Me.btnGroup.Location = New System.Drawing.Point(670, 535)
        Me.btnGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.Size = New System.Drawing.Size(41, 23)
        Me.btnGroup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btnGroup.TabIndex = 146
        Me.btnGroup.Text = "Help"
        Me.btnGroup.UseVisualStyleBackColor = False
        '
        'TxtAddrHead
        '
        Me.TxtAddrHead.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAddrHead.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddrHead.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddrHead.AllowHelp = False
        Me.TxtAddrHead.AllowsNegative = False
        Me.TxtAddrHead.AllowsSpaces = True
        Me.TxtAddrHead.AllowType = False
        Me.TxtAddrHead.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
        Me.TxtAddrHead.CharCase = True
        Me.TxtAddrHead.conStr = Nothing
        Me.TxtAddrHead.DecimalsPlaces = CType(0, Short)
        Me.TxtAddrHead.EnableHelpButton = False
        Me.TxtAddrHead.ForeColor = System.Drawing.Color.Black
        Me.TxtAddrHead.HasParentCntrl = True
        Me.TxtAddrHead.HelpFieldName = ""
        Me.TxtAddrHead.HelpImage = Nothing
        Me.TxtAddrHead.HelpKeyField = ""
        Me.TxtAddrHead.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAddrHead.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddrHead.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddrHead.Location = New System.Drawing.Point(550, 208)
        Me.TxtAddrHead.MaxLength = 30
        Me.TxtAddrHead.MaxValue = 999999999999999R
        Me.TxtAddrHead.MinValue = 0R
        Me.TxtAddrHead.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtAddrHead.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtAddrHead.Name = "TxtAddrHead"
        Me.TxtAddrHead.OpenHelpUp = False
        Me.TxtAddrHead.PinCode = False
        Me.TxtAddrHead.Size = New System.Drawing.Size(152, 20)
        Me.TxtAddrHead.TabIndex = 491
        Me.TxtAddrHead.TableName = ""
        '
        'lblCompo
        '
        Me.lblCompo.AutoSize = True
        Me.lblCompo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompo.Location = New System.Drawing.Point(474, 89)
        Me.lblCompo.Name = "lblCompo"
        Me.lblCompo.Size = New System.Drawing.Size(33, 15)
        Me.lblCompo.TabIndex = 421
        Me.lblCompo.Text = "Type"
        Me.lblCompo.Visible = False
        '
        'CboCStatus
        '
        Me.CboCStatus.BackColor = System.Drawing.Color.White
        Me.CboCStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCStatus.FormattingEnabled = True
        Me.CboCStatus.Items.AddRange(New Object() {"select", "Manufacturer", "Specified Service ", "Any Other"})
        Me.CboCStatus.Location = New System.Drawing.Point(509, 85)
        Me.CboCStatus.Name = "CboCStatus"
        Me.CboCStatus.Size = New System.Drawing.Size(152, 23)
        Me.CboCStatus.TabIndex = 15
        Me.CboCStatus.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label45.Location = New System.Drawing.Point(52, 289)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 15)
        Me.Label45.TabIndex = 418
        Me.Label45.Text = "State"
        '
        'CboState
        '
        Me.CboState.BackColor = System.Drawing.Color.White
        Me.CboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboState.FormattingEnabled = True
        Me.CboState.Location = New System.Drawing.Point(175, 286)
        Me.CboState.Name = "CboState"
        Me.CboState.Size = New System.Drawing.Size(348, 23)
        Me.CboState.TabIndex = 26
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(404, 514)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 15)
        Me.Label44.TabIndex = 399
        Me.Label44.Text = "Ledger Format"
        '
        'TxtASFormat
        '
        Me.TxtASFormat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtASFormat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtASFormat.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtASFormat.AllowHelp = False
        Me.TxtASFormat.AllowsNegative = False
        Me.TxtASFormat.AllowsSpaces = True
        Me.TxtASFormat.AllowType = False
        Me.TxtASFormat.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
        Me.TxtASFormat.BackColor = System.Drawing.Color.White
        Me.TxtASFormat.BlankRowAdd = False
        Me.TxtASFormat.CharCase = True
        Me.TxtASFormat.ChkAll = Nothing
        Me.TxtASFormat.conStr = Nothing
        Me.TxtASFormat.DbCondition = ""
        Me.TxtASFormat.DbFieldNames = New String() {"NAME", "REMARK", "SRNO"}
        Me.TxtASFormat.DbFieldWidth = New Integer() {250, 200, 1}
        Me.TxtASFormat.DbGridHeadText = New String() {"Name", "Remark", "Srno."}
        Me.TxtASFormat.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtASFormat.DbSourceFile = "MASTERS.MDB"
        Me.TxtASFormat.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtASFormat.DbTableName = "ACCFORMAT"
        Me.TxtASFormat.DecimalsPlaces = CType(0, Short)
        Me.TxtASFormat.EnableHelpButton = False
        Me.TxtASFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtASFormat.ForeColor = System.Drawing.Color.Black
        Me.TxtASFormat.GrdHlp = Nothing
        Me.TxtASFormat.GridAllowSorted = True
        Me.TxtASFormat.HasParentCntrl = True
        Me.TxtASFormat.HelpFieldName = ""
        Me.TxtASFormat.HelpImage = Nothing
        Me.TxtASFormat.HelpKeyField = ""
        Me.TxtASFormat.InActiveBackColor = System.Drawing.Color.White
        Me.TxtASFormat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtASFormat.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtASFormat.Location = New System.Drawing.Point(497, 511)
        Me.TxtASFormat.MaxValue = 999999999999999R
        Me.TxtASFormat.MinValue = 0R
        Me.TxtASFormat.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtASFormat.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtASFormat.Name = "TxtASFormat"
        Me.TxtASFormat.OpenHelpUp = True
        Me.TxtASFormat.PinCode = False
        Me.TxtASFormat.ReadOnly = True
        Me.TxtASFormat.Size = New System.Drawing.Size(212, 21)
        Me.TxtASFormat.TabIndex = 66
        Me.TxtASFormat.TableName = ""
        Me.TxtASFormat.TxtSearch = Nothing
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(-1, 162)
        Me.Label42.Name = "Label42"
        Me.Label42.Padding = New System.Windows.Forms.Padding(48, 0, 0, 0)
        Me.Label42.Size = New System.Drawing.Size(798, 20)
        Me.Label42.TabIndex = 297
        Me.Label42.Text = "ADDRESS"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(365, 141)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 15)
        Me.Label38.TabIndex = 296
        Me.Label38.Text = "Date"
        '
        'DtGST
        '
        Me.DtGST.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGST.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGST.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGST.AllowBlank = True
        Me.DtGST.CalOnUp = False
        Me.DtGST.calVisible = True
        Me.DtGST.ForeColor = System.Drawing.Color.Black
        Me.DtGST.InActiveBackColor = System.Drawing.Color.White
        Me.DtGST.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGST.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGST.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGST.Location = New System.Drawing.Point(402, 138)
        Me.DtGST.Mask = "00/00/0000"
        Me.DtGST.MaxDate = New Date(0L)
        Me.DtGST.MinDate = New Date(0L)
        Me.DtGST.Name = "DtGST"
        Me.DtGST.ShowCalButton = True
        Me.DtGST.Size = New System.Drawing.Size(67, 20)
        Me.DtGST.TabIndex = 14
        Me.DtGST.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGST.ToolTipText = "Invalid Date !!"
        Me.DtGST.ValidatingType = GetType(Date)
        '
        'txtGSTNo
        '
        Me.txtGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSTNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGSTNo.AllowHelp = False
        Me.txtGSTNo.AllowsNegative = False
        Me.txtGSTNo.AllowsSpaces = True
        Me.txtGSTNo.AllowType = False
        Me.txtGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
        Me.txtGSTNo.CharCase = True
        Me.txtGSTNo.conStr = Nothing
        Me.txtGSTNo.DecimalsPlaces = CType(0, Short)
        Me.txtGSTNo.EnableHelpButton = False
        Me.txtGSTNo.ForeColor = System.Drawing.Color.Black
        Me.txtGSTNo.HasParentCntrl = True
        Me.txtGSTNo.HelpFieldName = ""
        Me.txtGSTNo.HelpImage = Nothing
        Me.txtGSTNo.HelpKeyField = ""
        Me.txtGSTNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSTNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGSTNo.Location = New System.Drawing.Point(175, 138)
        Me.txtGSTNo.MaxLength = 15
        Me.txtGSTNo.MaxValue = 999999999999999R
        Me.txtGSTNo.MinValue = 0R
        Me.txtGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.txtGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.txtGSTNo.Name = "txtGSTNo"
        Me.txtGSTNo.OpenHelpUp = False
        Me.txtGSTNo.PinCode = False
        Me.txtGSTNo.Size = New System.Drawing.Size(187, 20)
        Me.txtGSTNo.TabIndex = 13
        Me.txtGSTNo.TableName = ""
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(51, 141)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 15)
        Me.Label41.TabIndex = 295
        Me.Label41.Text = "GST No."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(621, 141)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 15)
        Me.Label35.TabIndex = 292
        Me.Label35.Text = "Date"
        '
        'DtTAN
        '
        Me.DtTAN.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTAN.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTAN.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTAN.AllowBlank = True
        Me.DtTAN.CalOnUp = False
        Me.DtTAN.calVisible = True
        Me.DtTAN.ForeColor = System.Drawing.Color.Black
        Me.DtTAN.InActiveBackColor = System.Drawing.Color.White
        Me.DtTAN.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTAN.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTAN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTAN.Location = New System.Drawing.Point(656, 138)
        Me.DtTAN.Mask = "00/00/0000"
        Me.DtTAN.MaxDate = New Date(0L)
        Me.DtTAN.MinDate = New Date(0L)
        Me.DtTAN.Name = "DtTAN"
        Me.DtTAN.ShowCalButton = True
        Me.DtTAN.Size = New System.Drawing.Size(65, 20)
        Me.DtTAN.TabIndex = 19
        Me.DtTAN.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTAN.ToolTipText = "Invalid Date !!"
        Me.DtTAN.ValidatingType = GetType(Date)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(621, 115)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 15)
        Me.Label33.TabIndex = 290
        Me.Label33.Text = "Date"
        '
        'DtPAN
        '
        Me.DtPAN.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtPAN.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPAN.ActiveForeColor = System.Drawing.Color.Red
        Me.DtPAN.AllowBlank = True
        Me.DtPAN.CalOnUp = False
        Me.DtPAN.calVisible = True
        Me.DtPAN.ForeColor = System.Drawing.Color.Black
        Me.DtPAN.InActiveBackColor = System.Drawing.Color.White
        Me.DtPAN.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPAN.InActiveForeColor = System.Drawing.Color.Black
        Me.DtPAN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtPAN.Location = New System.Drawing.Point(656, 112)
        Me.DtPAN.Mask = "00/00/0000"
        Me.DtPAN.MaxDate = New Date(0L)
        Me.DtPAN.MinDate = New Date(0L)
        Me.DtPAN.Name = "DtPAN"
        Me.DtPAN.ShowCalButton = True
        Me.DtPAN.Size = New System.Drawing.Size(65, 20)
        Me.DtPAN.TabIndex = 17
        Me.DtPAN.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtPAN.ToolTipText = "Invalid Date !!"
        Me.DtPAN.ValidatingType = GetType(Date)
        '
        'chkNRI
        '
        Me.chkNRI.AutoSize = True
        Me.chkNRI.Location = New System.Drawing.Point(619, 34)
        Me.chkNRI.Name = "chkNRI"
        Me.chkNRI.Size = New System.Drawing.Size(45, 17)
        Me.chkNRI.TabIndex = 5
        Me.chkNRI.Text = "NRI"
        Me.chkNRI.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(329, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 15)
        Me.Label32.TabIndex = 288
        Me.Label32.Text = "I.Tax Status"
        '
        'CboITS
        '
        Me.CboITS.BackColor = System.Drawing.Color.White
        Me.CboITS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboITS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboITS.FormattingEnabled = True
        Me.CboITS.Items.AddRange(New Object() {"Individual", "HUF", "Firm", "LLP", "Company - Domestic", "Company - Foreign", "AOP", "BOI", "AJP", "Co-op Society", "Government", "Other"})
        Me.CboITS.Location = New System.Drawing.Point(406, 31)
        Me.CboITS.Name = "CboITS"
        Me.CboITS.Size = New System.Drawing.Size(199, 23)
        Me.CboITS.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(329, 441)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 15)
        Me.Label22.TabIndex = 286
        Me.Label22.Text = "Date"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(329, 416)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 15)
        Me.Label20.TabIndex = 285
        Me.Label20.Text = "Date"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(329, 392)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 15)
        Me.Label18.TabIndex = 284
        Me.Label18.Text = "Date"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(609, 465)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 15)
        Me.Label16.TabIndex = 283
        Me.Label16.Text = "Date"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(609, 441)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 15)
        Me.Label14.TabIndex = 282
        Me.Label14.Text = "Date"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(609, 416)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 15)
        Me.Label7.TabIndex = 281
        Me.Label7.Text = "Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(609, 392)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 15)
        Me.Label6.TabIndex = 280
        Me.Label6.Text = "Date"
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.White
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(748, -1)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(44, 35)
        Me.LblNewMod.TabIndex = 279
        Me.LblNewMod.Text = "New ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEMAIL
        '
        Me.LblEMAIL.AutoSize = True
        Me.LblEMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEMAIL.Location = New System.Drawing.Point(52, 316)
        Me.LblEMAIL.Name = "LblEMAIL"
        Me.LblEMAIL.Size = New System.Drawing.Size(43, 15)
        Me.LblEMAIL.TabIndex = 263
        Me.LblEMAIL.Text = "E-Mail"
        '
        'TxtEMAIL
        '
        Me.TxtEMAIL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEMAIL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEMAIL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.AllowHelp = False
        Me.TxtEMAIL.AllowsNegative = False
        Me.TxtEMAIL.AllowsSpaces = True
        Me.TxtEMAIL.AllowType = False
        Me.TxtEMAIL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerLetter
        Me.TxtEMAIL.CharCase = True
        Me.TxtEMAIL.conStr = Nothing
        Me.TxtEMAIL.DecimalsPlaces = CType(0, Short)
        Me.TxtEMAIL.EnableHelpButton = False
        Me.TxtEMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEMAIL.ForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.HasParentCntrl = True
        Me.TxtEMAIL.HelpFieldName = ""
        Me.TxtEMAIL.HelpImage = Nothing
        Me.TxtEMAIL.HelpKeyField = ""
        Me.TxtEMAIL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEMAIL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEMAIL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.Location = New System.Drawing.Point(175, 313)
        Me.TxtEMAIL.MaxLength = 75
        Me.TxtEMAIL.MaxValue = 999999999999999R
        Me.TxtEMAIL.MinValue = 0R
        Me.TxtEMAIL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EmailID
        Me.TxtEMAIL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtEMAIL.Name = "TxtEMAIL"
        Me.TxtEMAIL.OpenHelpUp = False
        Me.TxtEMAIL.PinCode = False
        Me.TxtEMAIL.Size = New System.Drawing.Size(348, 21)
        Me.TxtEMAIL.TabIndex = 27
        Me.TxtEMAIL.TableName = ""
        '
        'TxtTAN
        '
        Me.TxtTAN.BackColor = System.Drawing.Color.White
        Me.TxtTAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTAN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtTAN.Location = New System.Drawing.Point(509, 138)
        Me.TxtTAN.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtTAN.Mask = "LLLL99999L"
        Me.TxtTAN.Name = "TxtTAN"
        Me.TxtTAN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTAN.Size = New System.Drawing.Size(109, 21)
        Me.TxtTAN.TabIndex = 18
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(474, 141)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 15)
        Me.Label24.TabIndex = 246
        Me.Label24.Text = "TAN"
        '
        'TxtIENo
        '
        Me.TxtIENo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIENo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIENo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIENo.AllowHelp = False
        Me.TxtIENo.AllowsNegative = False
        Me.TxtIENo.AllowsSpaces = True
        Me.TxtIENo.AllowType = False
        Me.TxtIENo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
        Me.TxtIENo.CharCase = True
        Me.TxtIENo.conStr = Nothing
        Me.TxtIENo.DecimalsPlaces = CType(0, Short)
        Me.TxtIENo.EnableHelpButton = False
        Me.TxtIENo.ForeColor = System.Drawing.Color.Black
        Me.TxtIENo.HasParentCntrl = True
        Me.TxtIENo.HelpFieldName = ""
        Me.TxtIENo.HelpImage = Nothing
        Me.TxtIENo.HelpKeyField = ""
        Me.TxtIENo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIENo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIENo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIENo.Location = New System.Drawing.Point(175, 438)
        Me.TxtIENo.MaxLength = 15
        Me.TxtIENo.MaxValue = 999999999999999R
        Me.TxtIENo.MinValue = 0R
        Me.TxtIENo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtIENo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtIENo.Name = "TxtIENo"
        Me.TxtIENo.OpenHelpUp = False
        Me.TxtIENo.PinCode = False
        Me.TxtIENo.Size = New System.Drawing.Size(152, 20)
        Me.TxtIENo.TabIndex = 45
        Me.TxtIENo.TableName = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(52, 441)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(113, 15)
        Me.Label23.TabIndex = 244
        Me.Label23.Text = "Import-Export Code"
        '
        'DtProfE
        '
        Me.DtProfE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtProfE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtProfE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtProfE.AllowBlank = True
        Me.DtProfE.CalOnUp = True
        Me.DtProfE.calVisible = True
        Me.DtProfE.ForeColor = System.Drawing.Color.Black
        Me.DtProfE.InActiveBackColor = System.Drawing.Color.White
        Me.DtProfE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtProfE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtProfE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtProfE.Location = New System.Drawing.Point(366, 413)
        Me.DtProfE.Mask = "00/00/0000"
        Me.DtProfE.MaxDate = New Date(0L)
        Me.DtProfE.MinDate = New Date(0L)
        Me.DtProfE.Name = "DtProfE"
        Me.DtProfE.ShowCalButton = True
        Me.DtProfE.Size = New System.Drawing.Size(65, 20)
        Me.DtProfE.TabIndex = 44
        Me.DtProfE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtProfE.ToolTipText = "Invalid Date !!"
        Me.DtProfE.ValidatingType = GetType(Date)
        '
        'TxtProfENo
        '
        Me.TxtProfENo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtProfENo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtProfENo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtProfENo.AllowHelp = False
        Me.TxtProfENo.AllowsNegative = False
        Me.TxtProfENo.AllowsSpaces = True
        Me.TxtProfENo.AllowType = False
        Me.TxtProfENo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
        Me.TxtProfENo.CharCase = True
        Me.TxtProfENo.conStr = Nothing
        Me.TxtProfENo.DecimalsPlaces = CType(0, Short)
        Me.TxtProfENo.EnableHelpButton = False
        Me.TxtProfENo.ForeColor = System.Drawing.Color.Black
        Me.TxtProfENo.HasParentCntrl = True
        Me.TxtProfENo.HelpFieldName = ""
        Me.TxtProfENo.HelpImage = Nothing
        Me.TxtProfENo.HelpKeyField = ""
        Me.TxtProfENo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtProfENo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtProfENo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtProfENo.Location = New System.Drawing.Point(175, 413)
        Me.TxtProfENo.MaxLength = 15
        Me.TxtProfENo.MaxValue = 999999999999999R
        Me.TxtProfENo.MinValue = 0R
        Me.TxtProfENo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtProfENo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtProfENo.Name = "TxtProfENo"
        Me.TxtProfENo.OpenHelpUp = False
        Me.TxtProfENo.PinCode = False
        Me.TxtProfENo.Size = New System.Drawing.Size(152, 20)
        Me.TxtProfENo.TabIndex = 43
        Me.TxtProfENo.TableName = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(52, 416)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 15)
        Me.Label21.TabIndex = 240
        Me.Label21.Text = "Professional E No."
        '
        'DtProfR
        '
        Me.DtProfR.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtProfR.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtProfR.ActiveForeColor = System.Drawing.Color.Red
        Me.DtProfR.AllowBlank = True
        Me.DtProfR.CalOnUp = False
        Me.DtProfR.calVisible = True
        Me.DtProfR.ForeColor = System.Drawing.Color.Black
        Me.DtProfR.InActiveBackColor = System.Drawing.Color.White
        Me.DtProfR.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtProfR.InActiveForeColor = System.Drawing.Color.Black
        Me.DtProfR.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtProfR.Location = New System.Drawing.Point(366, 389)
        Me.DtProfR.Mask = "00/00/0000"
        Me.DtProfR.MaxDate = New Date(0L)
        Me.DtProfR.MinDate = New Date(0L)
        Me.DtProfR.Name = "DtProfR"
        Me.DtProfR.ShowCalButton = True
        Me.DtProfR.Size = New System.Drawing.Size(65, 20)
        Me.DtProfR.TabIndex = 42
        Me.DtProfR.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtProfR.ToolTipText = "Invalid Date !!"
        Me.DtProfR.ValidatingType = GetType(Date)
        '
        'TxtProfRNo
        '
        Me.TxtProfRNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtProfRNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtProfRNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtProfRNo.AllowHelp = False
        Me.TxtProfRNo.AllowsNegative = False
        Me.TxtProfRNo.AllowsSpaces = True
        Me.TxtProfRNo.AllowType = False
        Me.TxtProfRNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
        Me.TxtProfRNo.CharCase = True
        Me.TxtProfRNo.conStr = Nothing
        Me.TxtProfRNo.DecimalsPlaces = CType(0, Short)
        Me.TxtProfRNo.EnableHelpButton = False
        Me.TxtProfRNo.ForeColor = System.Drawing.Color.Black
        Me.TxtProfRNo.HasParentCntrl = True
        Me.TxtProfRNo.HelpFieldName = ""
        Me.TxtProfRNo.HelpImage = Nothing
        Me.TxtProfRNo.HelpKeyField = ""
        Me.TxtProfRNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtProfRNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtProfRNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtProfRNo.Location = New System.Drawing.Point(175, 389)
        Me.TxtProfRNo.MaxLength = 15
        Me.TxtProfRNo.MaxValue = 999999999999999R
        Me.TxtProfRNo.MinValue = 0R
        Me.TxtProfRNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtProfRNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtProfRNo.Name = "TxtProfRNo"
        Me.TxtProfRNo.OpenHelpUp = False
        Me.TxtProfRNo.PinCode = False
        Me.TxtProfRNo.Size = New System.Drawing.Size(152, 20)
        Me.TxtProfRNo.TabIndex = 41
        Me.TxtProfRNo.TableName = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(52, 392)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(109, 15)
        Me.Label19.TabIndex = 236
        Me.Label19.Text = "Professional R No."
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
        Me.DtServTax.Location = New System.Drawing.Point(645, 462)
        Me.DtServTax.Mask = "00/00/0000"
        Me.DtServTax.MaxDate = New Date(0L)
        Me.DtServTax.MinDate = New Date(0L)
        Me.DtServTax.Name = "DtServTax"
        Me.DtServTax.ShowCalButton = True
        Me.DtServTax.Size = New System.Drawing.Size(65, 20)
        Me.DtServTax.TabIndex = 54
        Me.DtServTax.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtServTax.ToolTipText = "Invalid Date !!"
        Me.DtServTax.ValidatingType = GetType(Date)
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
        Me.TxtServTaxNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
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
        Me.TxtServTaxNo.Location = New System.Drawing.Point(497, 462)
        Me.TxtServTaxNo.MaxLength = 15
        Me.TxtServTaxNo.MaxValue = 999999999999999R
        Me.TxtServTaxNo.MinValue = 0R
        Me.TxtServTaxNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtServTaxNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtServTaxNo.Name = "TxtServTaxNo"
        Me.TxtServTaxNo.OpenHelpUp = False
        Me.TxtServTaxNo.PinCode = False
        Me.TxtServTaxNo.Size = New System.Drawing.Size(109, 20)
        Me.TxtServTaxNo.TabIndex = 53
        Me.TxtServTaxNo.TableName = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(440, 465)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 15)
        Me.Label17.TabIndex = 232
        Me.Label17.Text = "S-Tax No."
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
        Me.DtExcise.Location = New System.Drawing.Point(645, 438)
        Me.DtExcise.Mask = "00/00/0000"
        Me.DtExcise.MaxDate = New Date(0L)
        Me.DtExcise.MinDate = New Date(0L)
        Me.DtExcise.Name = "DtExcise"
        Me.DtExcise.ShowCalButton = True
        Me.DtExcise.Size = New System.Drawing.Size(65, 20)
        Me.DtExcise.TabIndex = 52
        Me.DtExcise.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtExcise.ToolTipText = "Invalid Date !!"
        Me.DtExcise.ValidatingType = GetType(Date)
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
        Me.TxtExciseNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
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
        Me.TxtExciseNo.Location = New System.Drawing.Point(497, 438)
        Me.TxtExciseNo.MaxLength = 15
        Me.TxtExciseNo.MaxValue = 999999999999999R
        Me.TxtExciseNo.MinValue = 0R
        Me.TxtExciseNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtExciseNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtExciseNo.Name = "TxtExciseNo"
        Me.TxtExciseNo.OpenHelpUp = False
        Me.TxtExciseNo.PinCode = False
        Me.TxtExciseNo.Size = New System.Drawing.Size(109, 20)
        Me.TxtExciseNo.TabIndex = 51
        Me.TxtExciseNo.TableName = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(440, 441)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 15)
        Me.Label15.TabIndex = 228
        Me.Label15.Text = "Excise"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(51, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 15)
        Me.Label13.TabIndex = 225
        Me.Label13.Text = "Category"
        '
        'CboCategory
        '
        Me.CboCategory.BackColor = System.Drawing.Color.White
        Me.CboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCategory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCategory.FormattingEnabled = True
        Me.CboCategory.Items.AddRange(New Object() {"Proprietary Firm", "Partnership Firm", "Company", "Professional", "Other"})
        Me.CboCategory.Location = New System.Drawing.Point(175, 31)
        Me.CboCategory.Name = "CboCategory"
        Me.CboCategory.Size = New System.Drawing.Size(149, 23)
        Me.CboCategory.TabIndex = 3
        '
        'txtTelex
        '
        Me.txtTelex.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTelex.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTelex.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTelex.AllowHelp = False
        Me.txtTelex.AllowsNegative = False
        Me.txtTelex.AllowsSpaces = True
        Me.txtTelex.AllowType = False
        Me.txtTelex.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerLetter
        Me.txtTelex.CharCase = True
        Me.txtTelex.conStr = Nothing
        Me.txtTelex.DecimalsPlaces = CType(0, Short)
        Me.txtTelex.EnableHelpButton = False
        Me.txtTelex.ForeColor = System.Drawing.Color.Black
        Me.txtTelex.HasParentCntrl = True
        Me.txtTelex.HelpFieldName = ""
        Me.txtTelex.HelpImage = Nothing
        Me.txtTelex.HelpKeyField = ""
        Me.txtTelex.InActiveBackColor = System.Drawing.Color.White
        Me.txtTelex.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTelex.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTelex.Location = New System.Drawing.Point(175, 337)
        Me.txtTelex.MaxLength = 75
        Me.txtTelex.MaxValue = 999999999999999R
        Me.txtTelex.MinValue = 0R
        Me.txtTelex.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WebSiteUID
        Me.txtTelex.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.txtTelex.Name = "txtTelex"
        Me.txtTelex.OpenHelpUp = False
        Me.txtTelex.PinCode = False
        Me.txtTelex.Size = New System.Drawing.Size(348, 20)
        Me.txtTelex.TabIndex = 28
        Me.txtTelex.TableName = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(52, 340)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 15)
        Me.Label11.TabIndex = 139
        Me.Label11.Text = "Website"
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.MistyRose
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(6, 492)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(43, 54)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnBack.TabIndex = 73
        Me.BtnBack.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBack.UseVisualStyleBackColor = False
        Me.BtnBack.Visible = False
        '
        'TxtPropPart
        '
        Me.TxtPropPart.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPropPart.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPropPart.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPropPart.AllowHelp = False
        Me.TxtPropPart.AllowsNegative = False
        Me.TxtPropPart.AllowsSpaces = True
        Me.TxtPropPart.AllowType = False
        Me.TxtPropPart.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallCaps
        Me.TxtPropPart.CharCase = True
        Me.TxtPropPart.conStr = Nothing
        Me.TxtPropPart.DecimalsPlaces = CType(0, Short)
        Me.TxtPropPart.EnableHelpButton = False
        Me.TxtPropPart.ForeColor = System.Drawing.Color.Black
        Me.TxtPropPart.HasParentCntrl = True
        Me.TxtPropPart.HelpFieldName = ""
        Me.TxtPropPart.HelpImage = Nothing
        Me.TxtPropPart.HelpKeyField = ""
        Me.TxtPropPart.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPropPart.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPropPart.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPropPart.Location = New System.Drawing.Point(175, 86)
        Me.TxtPropPart.MaxLength = 35
        Me.TxtPropPart.MaxValue = 999999999999999R
        Me.TxtPropPart.MinValue = 0R
        Me.TxtPropPart.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtPropPart.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text
        Me.TxtPropPart.Name = "TxtPropPart"
        Me.TxtPropPart.OpenHelpUp = False
        Me.TxtPropPart.PinCode = False
        Me.TxtPropPart.Size = New System.Drawing.Size(294, 20)
        Me.TxtPropPart.TabIndex = 12
        Me.TxtPropPart.TableName = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(51, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 15)
        Me.Label9.TabIndex = 223
        Me.Label9.Text = "Authorised Person"
        '
        'DtCST
        '
        Me.DtCST.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCST.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCST.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCST.AllowBlank = True
        Me.DtCST.CalOnUp = True
        Me.DtCST.calVisible = True
        Me.DtCST.ForeColor = System.Drawing.Color.Black
        Me.DtCST.InActiveBackColor = System.Drawing.Color.White
        Me.DtCST.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCST.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCST.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCST.Location = New System.Drawing.Point(644, 413)
        Me.DtCST.Mask = "00/00/0000"
        Me.DtCST.MaxDate = New Date(0L)
        Me.DtCST.MinDate = New Date(0L)
        Me.DtCST.Name = "DtCST"
    End Sub

End Class
End Namespace
