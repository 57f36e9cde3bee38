Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.LblGDISC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGDISC.Location = New System.Drawing.Point(15, 29)
        Me.LblGDISC.Name = "LblGDISC"
        Me.LblGDISC.Size = New System.Drawing.Size(56, 15)
        Me.LblGDISC.TabIndex = 68
        Me.LblGDISC.Text = "Discount"
        '
        'TxtGDISC
        '
        Me.TxtGDISC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGDISC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDISC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDISC.AllowHelp = False
        Me.TxtGDISC.AllowsNegative = False
        Me.TxtGDISC.AllowsSpaces = True
        Me.TxtGDISC.AllowType = False
        Me.TxtGDISC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGDISC.BackColor = System.Drawing.Color.White
        Me.TxtGDISC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGDISC.CharCase = False
        Me.TxtGDISC.conStr = Nothing
        Me.TxtGDISC.DecimalsPlaces = CType(2, Short)
        Me.TxtGDISC.EnableHelpButton = False
        Me.TxtGDISC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGDISC.ForeColor = System.Drawing.Color.Black
        Me.TxtGDISC.HasParentCntrl = True
        Me.TxtGDISC.HelpFieldName = ""
        Me.TxtGDISC.HelpImage = Nothing
        Me.TxtGDISC.HelpKeyField = ""
        Me.TxtGDISC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGDISC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDISC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDISC.Location = New System.Drawing.Point(81, 26)
        Me.TxtGDISC.MaxValue = 999999999999999.0R
        Me.TxtGDISC.MinValue = 0.0R
        Me.TxtGDISC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtGDISC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGDISC.Name = "TxtGDISC"
        Me.TxtGDISC.OpenHelpUp = False
        Me.TxtGDISC.PinCode = False
        Me.TxtGDISC.Size = New System.Drawing.Size(49, 21)
        Me.TxtGDISC.TabIndex = 9
        Me.TxtGDISC.TableName = ""
        Me.TxtGDISC.Text = "0"
        Me.TxtGDISC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGOthChrgRt
        '
        Me.TxtGOthChrgRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGOthChrgRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGOthChrgRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGOthChrgRt.AllowHelp = False
        Me.TxtGOthChrgRt.AllowsNegative = False
        Me.TxtGOthChrgRt.AllowsSpaces = True
        Me.TxtGOthChrgRt.AllowType = False
        Me.TxtGOthChrgRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGOthChrgRt.BackColor = System.Drawing.Color.White
        Me.TxtGOthChrgRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGOthChrgRt.CharCase = False
        Me.TxtGOthChrgRt.conStr = Nothing
        Me.TxtGOthChrgRt.DecimalsPlaces = CType(2, Short)
        Me.TxtGOthChrgRt.EnableHelpButton = False
        Me.TxtGOthChrgRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGOthChrgRt.ForeColor = System.Drawing.Color.Black
        Me.TxtGOthChrgRt.HasParentCntrl = True
        Me.TxtGOthChrgRt.HelpFieldName = ""
        Me.TxtGOthChrgRt.HelpImage = Nothing
        Me.TxtGOthChrgRt.HelpKeyField = ""
        Me.TxtGOthChrgRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGOthChrgRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGOthChrgRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGOthChrgRt.Location = New System.Drawing.Point(81, 26)
        Me.TxtGOthChrgRt.MaxValue = 999999999999999.0R
        Me.TxtGOthChrgRt.MinValue = 0.0R
        Me.TxtGOthChrgRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtGOthChrgRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGOthChrgRt.Name = "TxtGOthChrgRt"
        Me.TxtGOthChrgRt.OpenHelpUp = False
        Me.TxtGOthChrgRt.PinCode = False
        Me.TxtGOthChrgRt.Size = New System.Drawing.Size(49, 21)
        Me.TxtGOthChrgRt.TabIndex = 611
        Me.TxtGOthChrgRt.TableName = ""
        Me.TxtGOthChrgRt.Text = "0"
        Me.TxtGOthChrgRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtGOthChrgRt.Visible = False
        '
        'TxtDiscAmt
        '
        Me.TxtDiscAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDiscAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscAmt.AllowHelp = False
        Me.TxtDiscAmt.AllowsNegative = False
        Me.TxtDiscAmt.AllowsSpaces = True
        Me.TxtDiscAmt.AllowType = False
        Me.TxtDiscAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDiscAmt.BackColor = System.Drawing.Color.White
        Me.TxtDiscAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDiscAmt.CharCase = False
        Me.TxtDiscAmt.conStr = Nothing
        Me.TxtDiscAmt.DecimalsPlaces = CType(3, Short)
        Me.TxtDiscAmt.EnableHelpButton = False
        Me.TxtDiscAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtDiscAmt.HasParentCntrl = True
        Me.TxtDiscAmt.HelpFieldName = ""
        Me.TxtDiscAmt.HelpImage = Nothing
        Me.TxtDiscAmt.HelpKeyField = ""
        Me.TxtDiscAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDiscAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscAmt.Location = New System.Drawing.Point(155, 26)
        Me.TxtDiscAmt.MaxValue = 999999999999999.0R
        Me.TxtDiscAmt.MinValue = 0.0R
        Me.TxtDiscAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtDiscAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtDiscAmt.Name = "TxtDiscAmt"
        Me.TxtDiscAmt.OpenHelpUp = False
        Me.TxtDiscAmt.PinCode = False
        Me.TxtDiscAmt.Size = New System.Drawing.Size(96, 21)
        Me.TxtDiscAmt.TabIndex = 10
        Me.TxtDiscAmt.TableName = ""
        Me.TxtDiscAmt.Text = "0"
        Me.TxtDiscAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGOthChrgVl
        '
        Me.TxtGOthChrgVl.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGOthChrgVl.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGOthChrgVl.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGOthChrgVl.AllowHelp = False
        Me.TxtGOthChrgVl.AllowsNegative = False
        Me.TxtGOthChrgVl.AllowsSpaces = True
        Me.TxtGOthChrgVl.AllowType = False
        Me.TxtGOthChrgVl.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGOthChrgVl.BackColor = System.Drawing.Color.White
        Me.TxtGOthChrgVl.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGOthChrgVl.CharCase = False
        Me.TxtGOthChrgVl.conStr = Nothing
        Me.TxtGOthChrgVl.DecimalsPlaces = CType(3, Short)
        Me.TxtGOthChrgVl.EnableHelpButton = False
        Me.TxtGOthChrgVl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGOthChrgVl.ForeColor = System.Drawing.Color.Black
        Me.TxtGOthChrgVl.HasParentCntrl = True
        Me.TxtGOthChrgVl.HelpFieldName = ""
        Me.TxtGOthChrgVl.HelpImage = Nothing
        Me.TxtGOthChrgVl.HelpKeyField = ""
        Me.TxtGOthChrgVl.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGOthChrgVl.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGOthChrgVl.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGOthChrgVl.Location = New System.Drawing.Point(155, 26)
        Me.TxtGOthChrgVl.MaxValue = 999999999999999.0R
        Me.TxtGOthChrgVl.MinValue = 0.0R
        Me.TxtGOthChrgVl.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtGOthChrgVl.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGOthChrgVl.Name = "TxtGOthChrgVl"
        Me.TxtGOthChrgVl.OpenHelpUp = False
        Me.TxtGOthChrgVl.PinCode = False
        Me.TxtGOthChrgVl.Size = New System.Drawing.Size(96, 21)
        Me.TxtGOthChrgVl.TabIndex = 612
        Me.TxtGOthChrgVl.TableName = ""
        Me.TxtGOthChrgVl.Text = "0"
        Me.TxtGOthChrgVl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtGOthChrgVl.Visible = False
        '
        'DtDATECol
        '
        Me.DtDATECol.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDATECol.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATECol.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDATECol.AllowBlank = True
        Me.DtDATECol.CalOnUp = False
        Me.DtDATECol.calVisible = True
        Me.DtDATECol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDATECol.ForeColor = System.Drawing.Color.Black
        Me.DtDATECol.InActiveBackColor = System.Drawing.Color.White
        Me.DtDATECol.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATECol.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDATECol.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDATECol.Location = New System.Drawing.Point(413, 126)
        Me.DtDATECol.Mask = "00/00/0000"
        Me.DtDATECol.MaxDate = New Date(CType(0, Long))
        Me.DtDATECol.MinDate = New Date(CType(0, Long))
        Me.DtDATECol.Name = "DtDATECol"
        Me.DtDATECol.ShowCalButton = True
        Me.DtDATECol.Size = New System.Drawing.Size(65, 21)
        Me.DtDATECol.TabIndex = 14
        Me.DtDATECol.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATECol.ToolTipText = "Invalid Date !!"
        Me.DtDATECol.ValidatingType = GetType(Date)
        Me.DtDATECol.Visible = False
        '
        'CboExRtType
        '
        Me.CboExRtType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboExRtType.FormattingEnabled = True
        Me.CboExRtType.Items.AddRange(New Object() {"INR", "USD", "EUR"})
        Me.CboExRtType.Location = New System.Drawing.Point(121, 125)
        Me.CboExRtType.Name = "CboExRtType"
        Me.CboExRtType.Size = New System.Drawing.Size(54, 22)
        Me.CboExRtType.TabIndex = 646
        Me.CboExRtType.TabStop = False
        Me.CboExRtType.Visible = False
        '
        'TxtPRate
        '
        Me.TxtPRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRate.AllowHelp = False
        Me.TxtPRate.AllowsNegative = False
        Me.TxtPRate.AllowsSpaces = True
        Me.TxtPRate.AllowType = False
        Me.TxtPRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPRate.CharCase = True
        Me.TxtPRate.conStr = Nothing
        Me.TxtPRate.DecimalsPlaces = CType(2, Short)
        Me.TxtPRate.EnableHelpButton = False
        Me.TxtPRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPRate.ForeColor = System.Drawing.Color.Black
        Me.TxtPRate.HasParentCntrl = True
        Me.TxtPRate.HelpFieldName = ""
        Me.TxtPRate.HelpImage = Nothing
        Me.TxtPRate.HelpKeyField = ""
        Me.TxtPRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRate.Location = New System.Drawing.Point(452, 173)
        Me.TxtPRate.MaxLength = 11
        Me.TxtPRate.MaxValue = 999999999999999.0R
        Me.TxtPRate.MinValue = 0.0R
        Me.TxtPRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtPRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtPRate.Name = "TxtPRate"
        Me.TxtPRate.OpenHelpUp = False
        Me.TxtPRate.PinCode = False
        Me.TxtPRate.Size = New System.Drawing.Size(87, 21)
        Me.TxtPRate.TabIndex = 645
        Me.TxtPRate.TableName = ""
        Me.TxtPRate.TabStop = False
        Me.TxtPRate.Text = "0"
        Me.TxtPRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPRate.Visible = False
        '
        'BtnLotDet
        '
        Me.BtnLotDet.BackColor = System.Drawing.Color.LightCyan
        Me.BtnLotDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLotDet.FlatAppearance.BorderSize = 2
        Me.BtnLotDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLotDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLotDet.ImageKey = "(none)"
        Me.BtnLotDet.Location = New System.Drawing.Point(98, 103)
        Me.BtnLotDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLotDet.Name = "BtnLotDet"
        Me.BtnLotDet.Size = New System.Drawing.Size(55, 21)
        Me.BtnLotDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StandardNew
        Me.BtnLotDet.TabIndex = 466
        Me.BtnLotDet.Text = "F7. LOT"
        Me.BtnLotDet.UseVisualStyleBackColor = False
        Me.BtnLotDet.Visible = False
        '
        'txtSalQty
        '
        Me.txtSalQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSalQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSalQty.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSalQty.AllowHelp = False
        Me.txtSalQty.AllowsNegative = False
        Me.txtSalQty.AllowsSpaces = True
        Me.txtSalQty.AllowType = False
        Me.txtSalQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtSalQty.BackColor = System.Drawing.Color.White
        Me.txtSalQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSalQty.CharCase = False
        Me.txtSalQty.conStr = Nothing
        Me.txtSalQty.DecimalsPlaces = CType(3, Short)
        Me.txtSalQty.EnableHelpButton = False
        Me.txtSalQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalQty.ForeColor = System.Drawing.Color.Black
        Me.txtSalQty.HasParentCntrl = True
        Me.txtSalQty.HelpFieldName = ""
        Me.txtSalQty.HelpImage = Nothing
        Me.txtSalQty.HelpKeyField = ""
        Me.txtSalQty.InActiveBackColor = System.Drawing.Color.White
        Me.txtSalQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSalQty.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSalQty.Location = New System.Drawing.Point(303, 103)
        Me.txtSalQty.MaxValue = 999999999999999.0R
        Me.txtSalQty.MinValue = 0.0R
        Me.txtSalQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtSalQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtSalQty.Name = "txtSalQty"
        Me.txtSalQty.OpenHelpUp = False
        Me.txtSalQty.PinCode = False
        Me.txtSalQty.Size = New System.Drawing.Size(36, 21)
        Me.txtSalQty.TabIndex = 538
        Me.txtSalQty.TableName = ""
        Me.txtSalQty.Text = "0"
        Me.txtSalQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSalQty.Visible = False
        '
        'lblSalQty
        '
        Me.lblSalQty.AutoSize = True
        Me.lblSalQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalQty.Location = New System.Drawing.Point(277, 106)
        Me.lblSalQty.Name = "lblSalQty"
        Me.lblSalQty.Size = New System.Drawing.Size(24, 15)
        Me.lblSalQty.TabIndex = 539
        Me.lblSalQty.Text = "PQ"
        Me.lblSalQty.Visible = False
        '
        'TxtPerQty
        '
        Me.TxtPerQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPerQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPerQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPerQty.AllowHelp = False
        Me.TxtPerQty.AllowsNegative = False
        Me.TxtPerQty.AllowsSpaces = True
        Me.TxtPerQty.AllowType = False
        Me.TxtPerQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPerQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPerQty.CharCase = False
        Me.TxtPerQty.conStr = Nothing
        Me.TxtPerQty.DecimalsPlaces = CType(0, Short)
        Me.TxtPerQty.EnableHelpButton = False
        Me.TxtPerQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPerQty.ForeColor = System.Drawing.Color.Black
        Me.TxtPerQty.HasParentCntrl = True
        Me.TxtPerQty.HelpFieldName = ""
        Me.TxtPerQty.HelpImage = Nothing
        Me.TxtPerQty.HelpKeyField = ""
        Me.TxtPerQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPerQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPerQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPerQty.Location = New System.Drawing.Point(303, 126)
        Me.TxtPerQty.MaxLength = 11
        Me.TxtPerQty.MaxValue = 999999999999999.0R
        Me.TxtPerQty.MinValue = 0.0R
        Me.TxtPerQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtPerQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtPerQty.Name = "TxtPerQty"
        Me.TxtPerQty.OpenHelpUp = False
        Me.TxtPerQty.PinCode = False
        Me.TxtPerQty.Size = New System.Drawing.Size(36, 21)
        Me.TxtPerQty.TabIndex = 7
        Me.TxtPerQty.TableName = ""
        Me.TxtPerQty.Text = "0"
        Me.TxtPerQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPerQty.Visible = False
        '
        'LblTourPNo
        '
        Me.LblTourPNo.BackColor = System.Drawing.Color.White
        Me.LblTourPNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTourPNo.Location = New System.Drawing.Point(280, 152)
        Me.LblTourPNo.Name = "LblTourPNo"
        Me.LblTourPNo.Size = New System.Drawing.Size(59, 29)
        Me.LblTourPNo.TabIndex = 537
        Me.LblTourPNo.Text = "PI"
        Me.LblTourPNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTourPNo.Visible = False
        '
        'BtnQDet
        '
        Me.BtnQDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQDet.FlatAppearance.BorderSize = 2
        Me.BtnQDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnQDet.ImageKey = "(none)"
        Me.BtnQDet.Location = New System.Drawing.Point(156, 103)
        Me.BtnQDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQDet.Name = "BtnQDet"
        Me.BtnQDet.Size = New System.Drawing.Size(20, 21)
        Me.BtnQDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StandardNew
        Me.BtnQDet.TabIndex = 536
        Me.BtnQDet.TabStop = False
        Me.BtnQDet.Text = "D"
        Me.BtnQDet.UseVisualStyleBackColor = False
        '
        'BtnGOtherDet
        '
        Me.BtnGOtherDet.BackColor = System.Drawing.Color.Cornsilk
        Me.BtnGOtherDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGOtherDet.FlatAppearance.BorderSize = 2
        Me.BtnGOtherDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGOtherDet.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGOtherDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGOtherDet.ImageKey = "(none)"
        Me.BtnGOtherDet.Location = New System.Drawing.Point(373, 201)
        Me.BtnGOtherDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGOtherDet.Name = "BtnGOtherDet"
        Me.BtnGOtherDet.Size = New System.Drawing.Size(79, 46)
        Me.BtnGOtherDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StandardNew
        Me.BtnGOtherDet.TabIndex = 495
        Me.BtnGOtherDet.Text = "More Detail" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F8"
        Me.BtnGOtherDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGOtherDet.UseVisualStyleBackColor = False
        '
        'LblQStock
        '
        Me.LblQStock.BackColor = System.Drawing.Color.Azure
        Me.LblQStock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblQStock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQStock.Location = New System.Drawing.Point(14, 80)
        Me.LblQStock.Name = "LblQStock"
        Me.LblQStock.Size = New System.Drawing.Size(16, 19)
        Me.LblQStock.TabIndex = 494
        Me.LblQStock.Text = ">"
        Me.LblQStock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblQStock.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(38, 55)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(109, 15)
        Me.Label49.TabIndex = 350
        Me.Label49.Text = "Description (if any)"
        '
        'txtShowItemCode
        '
        Me.txtShowItemCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtShowItemCode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtShowItemCode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtShowItemCode.AllowHelp = False
        Me.txtShowItemCode.AllowsNegative = False
        Me.txtShowItemCode.AllowsSpaces = True
        Me.txtShowItemCode.AllowType = False
        Me.txtShowItemCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtShowItemCode.BackColor = System.Drawing.Color.Honeydew
        Me.txtShowItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShowItemCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtShowItemCode.CharCase = False
        Me.txtShowItemCode.conStr = Nothing
        Me.txtShowItemCode.DecimalsPlaces = CType(2, Short)
        Me.txtShowItemCode.Enabled = False
        Me.txtShowItemCode.EnableHelpButton = False
        Me.txtShowItemCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShowItemCode.ForeColor = System.Drawing.Color.Black
        Me.txtShowItemCode.HasParentCntrl = True
        Me.txtShowItemCode.HelpFieldName = ""
        Me.txtShowItemCode.HelpImage = Nothing
        Me.txtShowItemCode.HelpKeyField = ""
        Me.txtShowItemCode.InActiveBackColor = System.Drawing.Color.White
        Me.txtShowItemCode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtShowItemCode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtShowItemCode.Location = New System.Drawing.Point(658, 30)
        Me.txtShowItemCode.MaxValue = 999999999999999.0R
        Me.txtShowItemCode.MinValue = 0.0R
        Me.txtShowItemCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.txtShowItemCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtShowItemCode.Name = "txtShowItemCode"
        Me.txtShowItemCode.OpenHelpUp = False
        Me.txtShowItemCode.PinCode = False
        Me.txtShowItemCode.Size = New System.Drawing.Size(117, 21)
        Me.txtShowItemCode.TabIndex = 492
        Me.txtShowItemCode.TableName = ""
        Me.txtShowItemCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblItemCode
        '
        Me.lblItemCode.AutoSize = True
        Me.lblItemCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemCode.ForeColor = System.Drawing.Color.Blue
        Me.lblItemCode.Location = New System.Drawing.Point(684, 13)
        Me.lblItemCode.Name = "lblItemCode"
        Me.lblItemCode.Size = New System.Drawing.Size(64, 15)
        Me.lblItemCode.TabIndex = 491
        Me.lblItemCode.Text = "Item Code"
        '
        'LblJGRate
        '
        Me.LblJGRate.AutoSize = True
        Me.LblJGRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJGRate.Location = New System.Drawing.Point(40, 228)
        Me.LblJGRate.Name = "LblJGRate"
        Me.LblJGRate.Size = New System.Drawing.Size(105, 15)
        Me.LblJGRate.TabIndex = 490
        Me.LblJGRate.Text = "Raw Goods Value"
        Me.LblJGRate.Visible = False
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
        Me.btnEditGoods.Location = New System.Drawing.Point(146, 28)
        Me.btnEditGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditGoods.Name = "btnEditGoods"
        Me.btnEditGoods.Size = New System.Drawing.Size(14, 24)
        Me.btnEditGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StandardNew
        Me.btnEditGoods.TabIndex = 488
        Me.btnEditGoods.Text = "~"
        Me.btnEditGoods.UseVisualStyleBackColor = False
        '
        'TxtSize1
        '
        Me.TxtSize1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSize1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSize1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSize1.AllowHelp = False
        Me.TxtSize1.AllowsNegative = False
        Me.TxtSize1.AllowsSpaces = True
        Me.TxtSize1.AllowType = False
        Me.TxtSize1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSize1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSize1.CharCase = False
        Me.TxtSize1.conStr = Nothing
        Me.TxtSize1.DecimalsPlaces = CType(3, Short)
        Me.TxtSize1.EnableHelpButton = False
        Me.TxtSize1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSize1.ForeColor = System.Drawing.Color.Black
        Me.TxtSize1.HasParentCntrl = True
        Me.TxtSize1.HelpFieldName = ""
        Me.TxtSize1.HelpImage = Nothing
        Me.TxtSize1.HelpKeyField = ""
        Me.TxtSize1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSize1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSize1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSize1.Location = New System.Drawing.Point(412, 150)
        Me.TxtSize1.MaxLength = 11
        Me.TxtSize1.MaxValue = 999999999999999.0R
        Me.TxtSize1.MinValue = 0.0R
        Me.TxtSize1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSize1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtSize1.Name = "TxtSize1"
        Me.TxtSize1.OpenHelpUp = False
        Me.TxtSize1.PinCode = False
        Me.TxtSize1.Size = New System.Drawing.Size(34, 21)
        Me.TxtSize1.TabIndex = 17
        Me.TxtSize1.TableName = ""
        Me.TxtSize1.Text = "0"
        Me.TxtSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSize1.Visible = False
        '
        'BtnViewRem
        '
        Me.BtnViewRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnViewRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnViewRem.FlatAppearance.BorderSize = 2
        Me.BtnViewRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewRem.ForeColor = System.Drawing.Color.Maroon
        Me.BtnViewRem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnViewRem.ImageKey = "(none)"
        Me.BtnViewRem.Location = New System.Drawing.Point(575, 54)
        Me.BtnViewRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnViewRem.Name = "BtnViewRem"
        Me.BtnViewRem.Size = New System.Drawing.Size(18, 21)
        Me.BtnViewRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StandardNew
        Me.BtnViewRem.TabIndex = 453
        Me.BtnViewRem.Text = "R"
        Me.BtnViewRem.UseVisualStyleBackColor = False
        '
        'TxtGroup
        '
        Me.TxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.AllowHelp = False
        Me.TxtGroup.AllowsNegative = False
        Me.TxtGroup.AllowsSpaces = True
        Me.TxtGroup.AllowType = False
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGroup.BackColor = System.Drawing.Color.White
        Me.TxtGroup.BlankRowAdd = True
        Me.TxtGroup.CharCase = True
        Me.TxtGroup.ChkAll = Nothing
        Me.TxtGroup.conStr = Nothing
        Me.TxtGroup.DbCondition = ""
        Me.TxtGroup.DbFieldNames = New String() {"GNAME", "GCODE", "GSTRATE", "SRNO"}
        Me.TxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.TxtGroup.DbGridHeadText = New String() {"Group Name", "Group Code", "GST Rate", "Srno"}
        Me.TxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGroup.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.LOCALCMPDB
        Me.TxtGroup.DbTableName = "GGROUP"
        Me.TxtGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtGroup.EnableHelpButton = False
        Me.TxtGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtGroup.GrdHlp = Nothing
        Me.TxtGroup.GridAllowSorted = True
        Me.TxtGroup.HasParentCntrl = True
        Me.TxtGroup.HelpFieldName = ""
        Me.TxtGroup.HelpImage = Nothing
        Me.TxtGroup.HelpKeyField = ""
        Me.TxtGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.Location = New System.Drawing.Point(178, 7)
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = 0.0R
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.OpenHelpUp = True
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.ReadOnly = True
        Me.TxtGroup.Size = New System.Drawing.Size(394, 21)
        Me.TxtGroup.TabIndex = 0
        Me.TxtGroup.TableName = ""
        Me.TxtGroup.TxtSearch = Nothing
        Me.TxtGroup.Visible = False
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroup.Location = New System.Drawing.Point(38, 10)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(81, 15)
        Me.LblGroup.TabIndex = 485
        Me.LblGroup.Text = "Goods Group"
        Me.LblGroup.Visible = False
        '
        'TxtSize3
        '
        Me.TxtSize3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSize3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSize3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSize3.AllowHelp = False
        Me.TxtSize3.AllowsNegative = False
        Me.TxtSize3.AllowsSpaces = True
        Me.TxtSize3.AllowType = False
        Me.TxtSize3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSize3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSize3.CharCase = False
        Me.TxtSize3.conStr = Nothing
        Me.TxtSize3.DecimalsPlaces = CType(3, Short)
        Me.TxtSize3.EnableHelpButton = False
        Me.TxtSize3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSize3.ForeColor = System.Drawing.Color.Black
        Me.TxtSize3.HasParentCntrl = True
        Me.TxtSize3.HelpFieldName = ""
        Me.TxtSize3.HelpImage = Nothing
        Me.TxtSize3.HelpKeyField = ""
        Me.TxtSize3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSize3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSize3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSize3.Location = New System.Drawing.Point(506, 150)
        Me.TxtSize3.MaxLength = 11
        Me.TxtSize3.MaxValue = 999999999999999.0R
        Me.TxtSize3.MinValue = 0.0R
        Me.TxtSize3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSize3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtSize3.Name = "TxtSize3"
        Me.TxtSize3.OpenHelpUp = False
        Me.TxtSize3.PinCode = False
        Me.TxtSize3.Size = New System.Drawing.Size(33, 21)
        Me.TxtSize3.TabIndex = 19
        Me.TxtSize3.TableName = ""
        Me.TxtSize3.Text = "0"
        Me.TxtSize3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSize3.Visible = False
        '
        'TxtSize2
        '
        Me.TxtSize2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSize2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSize2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSize2.AllowHelp = False
        Me.TxtSize2.AllowsNegative = False
        Me.TxtSize2.AllowsSpaces = True
        Me.TxtSize2.AllowType = False
        Me.TxtSize2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSize2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSize2.CharCase = False
        Me.TxtSize2.conStr = Nothing
        Me.TxtSize2.DecimalsPlaces = CType(3, Short)
        Me.TxtSize2.EnableHelpButton = False
        Me.TxtSize2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSize2.ForeColor = System.Drawing.Color.Black
        Me.TxtSize2.HasParentCntrl = True
        Me.TxtSize2.HelpFieldName = ""
        Me.TxtSize2.HelpImage = Nothing
        Me.TxtSize2.HelpKeyField = ""
        Me.TxtSize2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSize2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSize2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSize2.Location = New System.Drawing.Point(460, 150)
        Me.TxtSize2.MaxLength = 11
        Me.TxtSize2.MaxValue = 999999999999999.0R
        Me.TxtSize2.MinValue = 0.0R
        Me.TxtSize2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSize2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtSize2.Name = "TxtSize2"
        Me.TxtSize2.OpenHelpUp = False
        Me.TxtSize2.PinCode = False
        Me.TxtSize2.Size = New System.Drawing.Size(33, 21)
        Me.TxtSize2.TabIndex = 18
        Me.TxtSize2.TableName = ""
        Me.TxtSize2.Text = "0"
        Me.TxtSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSize2.Visible = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Gray
        Me.Label102.Location = New System.Drawing.Point(494, 153)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(12, 15)
        Me.Label102.TabIndex = 483
        Me.Label102.Text = "x"
        Me.Label102.Visible = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Gray
        Me.Label101.Location = New System.Drawing.Point(447, 153)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(12, 15)
        Me.Label101.TabIndex = 482
        Me.Label101.Text = "x"
        Me.Label101.Visible = False
        '
        'LblSize
        '
        Me.LblSize.AutoSize = True
        Me.LblSize.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSize.Location = New System.Drawing.Point(346, 154)
        Me.LblSize.Name = "LblSize"
        Me.LblSize.Size = New System.Drawing.Size(69, 15)
        Me.LblSize.TabIndex = 479
        Me.LblSize.Text = "Size (if any)"
        Me.LblSize.Visible = False
        '
        'LblPerQ
        '
        Me.LblPerQ.AutoSize = True
        Me.LblPerQ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPerQ.Location = New System.Drawing.Point(277, 129)
        Me.LblPerQ.Name = "LblPerQ"
        Me.LblPerQ.Size = New System.Drawing.Size(26, 15)
        Me.LblPerQ.TabIndex = 477
        Me.LblPerQ.Text = "Per"
        Me.LblPerQ.Visible = False
        '
        'LblITC
        '
        Me.LblITC.AutoSize = True
        Me.LblITC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblITC.Location = New System.Drawing.Point(346, 177)
        Me.LblITC.Name = "LblITC"
        Me.LblITC.Size = New System.Drawing.Size(54, 15)
        Me.LblITC.TabIndex = 475
        Me.LblITC.Text = "ITC Type"
        '
        'CboITC
        '
        Me.CboITC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboITC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboITC.FormattingEnabled = True
        Me.CboITC.Items.AddRange(New Object() {"Input Purchase", "Capital Purchase", "Input Service", "Not Eligible"})
        Me.CboITC.Location = New System.Drawing.Point(413, 173)
        Me.CboITC.Name = "CboITC"
        Me.CboITC.Size = New System.Drawing.Size(127, 23)
        Me.CboITC.TabIndex = 20
        '
        'LblClStock
        '
        Me.LblClStock.BackColor = System.Drawing.Color.White
        Me.LblClStock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClStock.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblClStock.Location = New System.Drawing.Point(597, 75)
        Me.LblClStock.Name = "LblClStock"
        Me.LblClStock.Size = New System.Drawing.Size(176, 21)
        Me.LblClStock.TabIndex = 473
        Me.LblClStock.Text = "Current Stock : 0"
        Me.LblClStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblClStock.Visible = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(155, 78)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(14, 15)
        Me.Label94.TabIndex = 472
        Me.Label94.Text = "2"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(155, 55)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(14, 15)
        Me.Label88.TabIndex = 471
        Me.Label88.Text = "1"
        '
        'txtGRemark1
        '
        Me.txtGRemark1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGRemark1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark1.AllowHelp = False
        Me.txtGRemark1.AllowsNegative = False
        Me.txtGRemark1.AllowsSpaces = True
        Me.txtGRemark1.AllowType = False
        Me.txtGRemark1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGRemark1.BackColor = System.Drawing.Color.White
        Me.txtGRemark1.CharCase = True
        Me.txtGRemark1.conStr = Nothing
        Me.txtGRemark1.DecimalsPlaces = CType(0, Short)
        Me.txtGRemark1.EnableHelpButton = False
        Me.txtGRemark1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRemark1.ForeColor = System.Drawing.Color.Black
        Me.txtGRemark1.HasParentCntrl = True
        Me.txtGRemark1.HelpFieldName = ""
        Me.txtGRemark1.HelpImage = Nothing
        Me.txtGRemark1.HelpKeyField = ""
        Me.txtGRemark1.InActiveBackColor = System.Drawing.Color.White
        Me.txtGRemark1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark1.Location = New System.Drawing.Point(178, 75)
        Me.txtGRemark1.MaxLength = 250
        Me.txtGRemark1.MaxValue = 999999999999999.0R
        Me.txtGRemark1.MinValue = 0.0R
        Me.txtGRemark1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.txtGRemark1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.txtGRemark1.Name = "txtGRemark1"
        Me.txtGRemark1.OpenHelpUp = False
        Me.txtGRemark1.PinCode = False
        Me.txtGRemark1.Size = New System.Drawing.Size(394, 21)
        Me.txtGRemark1.TabIndex = 3
        Me.txtGRemark1.TableName = ""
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
        Me.btnAddGoods.Location = New System.Drawing.Point(160, 28)
        Me.btnAddGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddGoods.Name = "btnAddGoods"
        Me.btnAddGoods.Size = New System.Drawing.Size(14, 24)
        Me.btnAddGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StandardNew
        Me.btnAddGoods.TabIndex = 469
        Me.btnAddGoods.Text = "+"
        Me.btnAddGoods.UseVisualStyleBackColor = False
        '
        'LblCh3
        '
        Me.LblCh3.AutoSize = True
        Me.LblCh3.BackColor = System.Drawing.Color.Transparent
        Me.LblCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh3.Location = New System.Drawing.Point(341, 129)
        Me.LblCh3.Name = "LblCh3"
        Me.LblCh3.Size = New System.Drawing.Size(62, 15)
        Me.LblCh3.TabIndex = 468
        Me.LblCh3.Text = "Column-2"
        Me.LblCh3.Visible = False
        '
        'TxtCh3
        '
        Me.TxtCh3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.AllowHelp = False
        Me.TxtCh3.AllowsNegative = False
        Me.TxtCh3.AllowsSpaces = True
        Me.TxtCh3.AllowType = False
        Me.TxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCh3.CharCase = True
        Me.TxtCh3.conStr = Nothing
        Me.TxtCh3.DecimalsPlaces = CType(0, Short)
        Me.TxtCh3.Enabled = False
        Me.TxtCh3.EnableHelpButton = False
        Me.TxtCh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh3.ForeColor = System.Drawing.Color.Black
        Me.TxtCh3.HasParentCntrl = True
        Me.TxtCh3.HelpFieldName = ""
        Me.TxtCh3.HelpImage = Nothing
        Me.TxtCh3.HelpKeyField = ""
        Me.TxtCh3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.Location = New System.Drawing.Point(413, 126)
        Me.TxtCh3.MaxLength = 15
        Me.TxtCh3.MaxValue = 999999999999999.0R
        Me.TxtCh3.MinValue = 0.0R
        Me.TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AnyChar
        Me.TxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtCh3.Name = "TxtCh3"
        Me.TxtCh3.OpenHelpUp = False
        Me.TxtCh3.PinCode = False
    End Sub

End Class
End Namespace
