Namespace ValriLio
Partial Class SoftSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoftSetup))
        '
        'TxtJVNo
        '
        Me.TxtJVNo.MinValue = 0.0R
        Me.TxtJVNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtJVNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtJVNo.Name = "TxtJVNo"
        Me.TxtJVNo.OpenHelpUp = False
        Me.TxtJVNo.PinCode = False
        Me.TxtJVNo.Size = New System.Drawing.Size(96, 21)
        Me.TxtJVNo.TabIndex = 72
        Me.TxtJVNo.TableName = ""
        Me.TxtJVNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.Image = CType(resources.GetObject("Btnsave.Image"), System.Drawing.Image)
        Me.Btnsave.Location = New System.Drawing.Point(703, 441)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(85, 39)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style21
        Me.Btnsave.TabIndex = 100
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 2
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExit.ImageKey = "(none)"
        Me.BtnExit.Location = New System.Drawing.Point(595, 441)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(45, 39)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style21
        Me.BtnExit.TabIndex = 101
        Me.BtnExit.Text = "&Exit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnExit.UseVisualStyleBackColor = False
        Me.BtnExit.Visible = False
        '
        'DtToday
        '
        Me.DtToday.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtToday.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtToday.ActiveForeColor = System.Drawing.Color.Red
        Me.DtToday.AllowBlank = True
        Me.DtToday.CalOnUp = True
        Me.DtToday.calVisible = True
        Me.DtToday.ForeColor = System.Drawing.Color.Black
        Me.DtToday.InActiveBackColor = System.Drawing.Color.White
        Me.DtToday.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtToday.InActiveForeColor = System.Drawing.Color.Black
        Me.DtToday.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtToday.Location = New System.Drawing.Point(140, 6)
        Me.DtToday.Mask = "00/00/0000"
        Me.DtToday.MaxDate = New Date(CType(0, Long))
        Me.DtToday.MinDate = New Date(CType(0, Long))
        Me.DtToday.Name = "DtToday"
        Me.DtToday.ShowCalButton = True
        Me.DtToday.Size = New System.Drawing.Size(65, 20)
        Me.DtToday.TabIndex = 0
        Me.DtToday.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtToday.ToolTipText = "Invalid Date !!"
        Me.DtToday.ValidatingType = GetType(Date)
        '
        'TxtCVNo
        '
        Me.TxtCVNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVNo.AllowHelp = False
        Me.TxtCVNo.AllowsNegative = False
        Me.TxtCVNo.AllowsSpaces = True
        Me.TxtCVNo.AllowType = False
        Me.TxtCVNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCVNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVNo.CharCase = False
        Me.TxtCVNo.conStr = Nothing
        Me.TxtCVNo.DecimalsPlaces = CType(0, Short)
        Me.TxtCVNo.EnableHelpButton = False
        Me.TxtCVNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCVNo.ForeColor = System.Drawing.Color.Black
        Me.TxtCVNo.HasParentCntrl = True
        Me.TxtCVNo.HelpFieldName = ""
        Me.TxtCVNo.HelpImage = Nothing
        Me.TxtCVNo.HelpKeyField = ""
        Me.TxtCVNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVNo.Location = New System.Drawing.Point(692, 5)
        Me.TxtCVNo.MaxValue = 999999999999999.0R
        Me.TxtCVNo.MinValue = 0.0R
        Me.TxtCVNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtCVNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtCVNo.Name = "TxtCVNo"
        Me.TxtCVNo.OpenHelpUp = False
        Me.TxtCVNo.PinCode = False
        Me.TxtCVNo.Size = New System.Drawing.Size(96, 21)
        Me.TxtCVNo.TabIndex = 71
        Me.TxtCVNo.TableName = ""
        Me.TxtCVNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CboSptAc
        '
        Me.CboSptAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSptAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSptAc.FormattingEnabled = True
        Me.CboSptAc.Location = New System.Drawing.Point(145, 296)
        Me.CboSptAc.Name = "CboSptAc"
        Me.CboSptAc.Size = New System.Drawing.Size(250, 23)
        Me.CboSptAc.TabIndex = 16
        '
        'pnlGoodRt
        '
        Me.pnlGoodRt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGoodRt.Controls.Add(Me.TxtsRate3)
        Me.pnlGoodRt.Controls.Add(Me.TxtsRate2)
        Me.pnlGoodRt.Controls.Add(Me.TxtsRate1)
        Me.pnlGoodRt.Controls.Add(Me.Label83)
        Me.pnlGoodRt.Controls.Add(Me.Label84)
        Me.pnlGoodRt.Controls.Add(Me.Label85)
        Me.pnlGoodRt.Controls.Add(Me.Label86)
        Me.pnlGoodRt.Controls.Add(Me.txtU4)
        Me.pnlGoodRt.Controls.Add(Me.LblU1)
        Me.pnlGoodRt.Controls.Add(Me.TxtU1)
        Me.pnlGoodRt.Controls.Add(Me.TxtU2)
        Me.pnlGoodRt.Controls.Add(Me.LblU2)
        Me.pnlGoodRt.Controls.Add(Me.Label74)
        Me.pnlGoodRt.Controls.Add(Me.txtU3)
        Me.pnlGoodRt.Controls.Add(Me.Label73)
        Me.pnlGoodRt.Location = New System.Drawing.Point(595, 281)
        Me.pnlGoodRt.Name = "pnlGoodRt"
        Me.pnlGoodRt.Size = New System.Drawing.Size(194, 98)
        Me.pnlGoodRt.TabIndex = 92
        Me.pnlGoodRt.TabStop = True
        '
        'TxtsRate3
        '
        Me.TxtsRate3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtsRate3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtsRate3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtsRate3.AllowHelp = False
        Me.TxtsRate3.AllowsNegative = False
        Me.TxtsRate3.AllowsSpaces = True
        Me.TxtsRate3.AllowType = False
        Me.TxtsRate3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtsRate3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtsRate3.CharCase = False
        Me.TxtsRate3.conStr = Nothing
        Me.TxtsRate3.DecimalsPlaces = CType(2, Short)
        Me.TxtsRate3.EnableHelpButton = False
        Me.TxtsRate3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtsRate3.ForeColor = System.Drawing.Color.Black
        Me.TxtsRate3.HasParentCntrl = True
        Me.TxtsRate3.HelpFieldName = ""
        Me.TxtsRate3.HelpImage = Nothing
        Me.TxtsRate3.HelpKeyField = ""
        Me.TxtsRate3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtsRate3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtsRate3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtsRate3.Location = New System.Drawing.Point(136, 130)
        Me.TxtsRate3.MaxValue = 999999999999999.0R
        Me.TxtsRate3.MinValue = 0.0R
        Me.TxtsRate3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtsRate3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtsRate3.Name = "TxtsRate3"
        Me.TxtsRate3.OpenHelpUp = False
        Me.TxtsRate3.PinCode = False
        Me.TxtsRate3.Size = New System.Drawing.Size(44, 21)
        Me.TxtsRate3.TabIndex = 384
        Me.TxtsRate3.TableName = ""
        Me.TxtsRate3.Text = "0"
        Me.TxtsRate3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtsRate2
        '
        Me.TxtsRate2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtsRate2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtsRate2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtsRate2.AllowHelp = False
        Me.TxtsRate2.AllowsNegative = False
        Me.TxtsRate2.AllowsSpaces = True
        Me.TxtsRate2.AllowType = False
        Me.TxtsRate2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtsRate2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtsRate2.CharCase = False
        Me.TxtsRate2.conStr = Nothing
        Me.TxtsRate2.DecimalsPlaces = CType(2, Short)
        Me.TxtsRate2.EnableHelpButton = False
        Me.TxtsRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtsRate2.ForeColor = System.Drawing.Color.Black
        Me.TxtsRate2.HasParentCntrl = True
        Me.TxtsRate2.HelpFieldName = ""
        Me.TxtsRate2.HelpImage = Nothing
        Me.TxtsRate2.HelpKeyField = ""
        Me.TxtsRate2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtsRate2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtsRate2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtsRate2.Location = New System.Drawing.Point(77, 131)
        Me.TxtsRate2.MaxValue = 999999999999999.0R
        Me.TxtsRate2.MinValue = 0.0R
        Me.TxtsRate2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtsRate2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtsRate2.Name = "TxtsRate2"
        Me.TxtsRate2.OpenHelpUp = False
        Me.TxtsRate2.PinCode = False
        Me.TxtsRate2.Size = New System.Drawing.Size(44, 21)
        Me.TxtsRate2.TabIndex = 383
        Me.TxtsRate2.TableName = ""
        Me.TxtsRate2.Text = "0"
        Me.TxtsRate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtsRate1
        '
        Me.TxtsRate1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtsRate1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtsRate1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtsRate1.AllowHelp = False
        Me.TxtsRate1.AllowsNegative = False
        Me.TxtsRate1.AllowsSpaces = True
        Me.TxtsRate1.AllowType = False
        Me.TxtsRate1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtsRate1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtsRate1.CharCase = False
        Me.TxtsRate1.conStr = Nothing
        Me.TxtsRate1.DecimalsPlaces = CType(2, Short)
        Me.TxtsRate1.EnableHelpButton = False
        Me.TxtsRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtsRate1.ForeColor = System.Drawing.Color.Black
        Me.TxtsRate1.HasParentCntrl = True
        Me.TxtsRate1.HelpFieldName = ""
        Me.TxtsRate1.HelpImage = Nothing
        Me.TxtsRate1.HelpKeyField = ""
        Me.TxtsRate1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtsRate1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtsRate1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtsRate1.Location = New System.Drawing.Point(17, 129)
        Me.TxtsRate1.MaxValue = 999999999999999.0R
        Me.TxtsRate1.MinValue = 0.0R
        Me.TxtsRate1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtsRate1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtsRate1.Name = "TxtsRate1"
        Me.TxtsRate1.OpenHelpUp = False
        Me.TxtsRate1.PinCode = False
        Me.TxtsRate1.Size = New System.Drawing.Size(44, 21)
        Me.TxtsRate1.TabIndex = 382
        Me.TxtsRate1.TableName = ""
        Me.TxtsRate1.Text = "0"
        Me.TxtsRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(181, 133)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(18, 15)
        Me.Label83.TabIndex = 387
        Me.Label83.Text = "%"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(122, 132)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(18, 15)
        Me.Label84.TabIndex = 386
        Me.Label84.Text = "%"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(62, 130)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(18, 15)
        Me.Label85.TabIndex = 385
        Me.Label85.Text = "%"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(70, 117)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(30, 13)
        Me.Label86.TabIndex = 388
        Me.Label86.Text = "Rate"
        '
        'txtU4
        '
        Me.txtU4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtU4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtU4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtU4.AllowHelp = False
        Me.txtU4.AllowsNegative = False
        Me.txtU4.AllowsSpaces = True
        Me.txtU4.AllowType = False
        Me.txtU4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtU4.CharCase = True
        Me.txtU4.conStr = Nothing
        Me.txtU4.DecimalsPlaces = CType(0, Short)
        Me.txtU4.EnableHelpButton = False
        Me.txtU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU4.ForeColor = System.Drawing.Color.Black
        Me.txtU4.HasParentCntrl = True
        Me.txtU4.HelpFieldName = ""
        Me.txtU4.HelpImage = Nothing
        Me.txtU4.HelpKeyField = ""
        Me.txtU4.InActiveBackColor = System.Drawing.Color.White
        Me.txtU4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtU4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtU4.Location = New System.Drawing.Point(68, 73)
        Me.txtU4.MaxValue = 999999999999999.0R
        Me.txtU4.MinValue = 0.0R
        Me.txtU4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAlphaNumeric
        Me.txtU4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.txtU4.Name = "txtU4"
        Me.txtU4.OpenHelpUp = False
        Me.txtU4.PinCode = False
        Me.txtU4.Size = New System.Drawing.Size(111, 21)
        Me.txtU4.TabIndex = 341
        Me.txtU4.TableName = ""
        '
        'TxtU1
        '
        Me.TxtU1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtU1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtU1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtU1.AllowHelp = False
        Me.TxtU1.AllowsNegative = False
        Me.TxtU1.AllowsSpaces = True
        Me.TxtU1.AllowType = False
        Me.TxtU1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtU1.CharCase = True
        Me.TxtU1.conStr = Nothing
        Me.TxtU1.DecimalsPlaces = CType(0, Short)
        Me.TxtU1.EnableHelpButton = False
        Me.TxtU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtU1.ForeColor = System.Drawing.Color.Black
        Me.TxtU1.HasParentCntrl = True
        Me.TxtU1.HelpFieldName = ""
        Me.TxtU1.HelpImage = Nothing
        Me.TxtU1.HelpKeyField = ""
        Me.TxtU1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtU1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtU1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtU1.Location = New System.Drawing.Point(68, 4)
        Me.TxtU1.MaxValue = 999999999999999.0R
        Me.TxtU1.MinValue = 0.0R
        Me.TxtU1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAlphaNumeric
        Me.TxtU1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtU1.Name = "TxtU1"
        Me.TxtU1.OpenHelpUp = False
        Me.TxtU1.PinCode = False
        Me.TxtU1.Size = New System.Drawing.Size(111, 21)
        Me.TxtU1.TabIndex = 13
        Me.TxtU1.TableName = ""
        '
        'TxtU2
        '
        Me.TxtU2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtU2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtU2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtU2.AllowHelp = False
        Me.TxtU2.AllowsNegative = False
        Me.TxtU2.AllowsSpaces = True
        Me.TxtU2.AllowType = False
        Me.TxtU2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtU2.CharCase = True
        Me.TxtU2.conStr = Nothing
        Me.TxtU2.DecimalsPlaces = CType(0, Short)
        Me.TxtU2.EnableHelpButton = False
        Me.TxtU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtU2.ForeColor = System.Drawing.Color.Black
        Me.TxtU2.HasParentCntrl = True
        Me.TxtU2.HelpFieldName = ""
        Me.TxtU2.HelpImage = Nothing
        Me.TxtU2.HelpKeyField = ""
        Me.TxtU2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtU2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtU2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtU2.Location = New System.Drawing.Point(68, 27)
        Me.TxtU2.MaxValue = 999999999999999.0R
        Me.TxtU2.MinValue = 0.0R
        Me.TxtU2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAlphaNumeric
        Me.TxtU2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtU2.Name = "TxtU2"
        Me.TxtU2.OpenHelpUp = False
        Me.TxtU2.PinCode = False
        Me.TxtU2.Size = New System.Drawing.Size(111, 21)
        Me.TxtU2.TabIndex = 14
        Me.TxtU2.TableName = ""
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(10, 51)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 15)
        Me.Label74.TabIndex = 342
        Me.Label74.Text = "Unit-3"
        '
        'txtU3
        '
        Me.txtU3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtU3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtU3.ActiveForeColor = System.Drawing.Color.Black
        Me.txtU3.AllowHelp = False
        Me.txtU3.AllowsNegative = False
        Me.txtU3.AllowsSpaces = True
        Me.txtU3.AllowType = False
        Me.txtU3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtU3.CharCase = True
        Me.txtU3.conStr = Nothing
        Me.txtU3.DecimalsPlaces = CType(0, Short)
        Me.txtU3.EnableHelpButton = False
        Me.txtU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtU3.ForeColor = System.Drawing.Color.Black
        Me.txtU3.HasParentCntrl = True
        Me.txtU3.HelpFieldName = ""
        Me.txtU3.HelpImage = Nothing
        Me.txtU3.HelpKeyField = ""
        Me.txtU3.InActiveBackColor = System.Drawing.Color.White
        Me.txtU3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtU3.InActiveForeColor = System.Drawing.Color.Black
        Me.txtU3.Location = New System.Drawing.Point(68, 50)
        Me.txtU3.MaxValue = 999999999999999.0R
        Me.txtU3.MinValue = 0.0R
        Me.txtU3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAlphaNumeric
        Me.txtU3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.txtU3.Name = "txtU3"
        Me.txtU3.OpenHelpUp = False
        Me.txtU3.PinCode = False
        Me.txtU3.Size = New System.Drawing.Size(111, 21)
        Me.txtU3.TabIndex = 340
        Me.txtU3.TableName = ""
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(10, 76)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(40, 15)
        Me.Label73.TabIndex = 343
        Me.Label73.Text = "Unit-4"
        '
        'pnlFixRate
        '
        Me.pnlFixRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlFixRate.Controls.Add(Me.Label39)
        Me.pnlFixRate.Controls.Add(Me.Label40)
        Me.pnlFixRate.Controls.Add(Me.TxtCSTPERC)
        Me.pnlFixRate.Controls.Add(Me.TxtACSTPERC)
        Me.pnlFixRate.Controls.Add(Me.Label37)
        Me.pnlFixRate.Controls.Add(Me.Label38)
        Me.pnlFixRate.Controls.Add(Me.LblEXCISEP)
        Me.pnlFixRate.Controls.Add(Me.TxtVATPerc)
        Me.pnlFixRate.Controls.Add(Me.LblLSTP)
        Me.pnlFixRate.Controls.Add(Me.TxtAVATPERC)
        Me.pnlFixRate.Controls.Add(Me.Label6)
        Me.pnlFixRate.Controls.Add(Me.Label42)
        Me.pnlFixRate.Location = New System.Drawing.Point(595, 205)
        Me.pnlFixRate.Name = "pnlFixRate"
        Me.pnlFixRate.Size = New System.Drawing.Size(194, 73)
        Me.pnlFixRate.TabIndex = 91
        Me.pnlFixRate.TabStop = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(173, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 15)
        Me.Label39.TabIndex = 304
        Me.Label39.Text = "%"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(173, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(18, 15)
        Me.Label40.TabIndex = 303
        Me.Label40.Text = "%"
        '
        'TxtCSTPERC
        '
        Me.TxtCSTPERC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSTPERC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSTPERC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSTPERC.AllowHelp = False
        Me.TxtCSTPERC.AllowsNegative = False
        Me.TxtCSTPERC.AllowsSpaces = True
        Me.TxtCSTPERC.AllowType = False
        Me.TxtCSTPERC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCSTPERC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCSTPERC.CharCase = False
        Me.TxtCSTPERC.conStr = Nothing
        Me.TxtCSTPERC.DecimalsPlaces = CType(2, Short)
        Me.TxtCSTPERC.EnableHelpButton = False
        Me.TxtCSTPERC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCSTPERC.ForeColor = System.Drawing.Color.Black
        Me.TxtCSTPERC.HasParentCntrl = True
        Me.TxtCSTPERC.HelpFieldName = ""
        Me.TxtCSTPERC.HelpImage = Nothing
        Me.TxtCSTPERC.HelpKeyField = ""
        Me.TxtCSTPERC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSTPERC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSTPERC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSTPERC.Location = New System.Drawing.Point(131, 21)
        Me.TxtCSTPERC.MaxValue = 999999999999999.0R
        Me.TxtCSTPERC.MinValue = 0.0R
        Me.TxtCSTPERC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtCSTPERC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtCSTPERC.Name = "TxtCSTPERC"
        Me.TxtCSTPERC.OpenHelpUp = False
        Me.TxtCSTPERC.PinCode = False
        Me.TxtCSTPERC.Size = New System.Drawing.Size(43, 21)
        Me.TxtCSTPERC.TabIndex = 47
        Me.TxtCSTPERC.TableName = ""
        Me.TxtCSTPERC.Text = "0"
        Me.TxtCSTPERC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtACSTPERC
        '
        Me.TxtACSTPERC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtACSTPERC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACSTPERC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtACSTPERC.AllowHelp = False
        Me.TxtACSTPERC.AllowsNegative = False
        Me.TxtACSTPERC.AllowsSpaces = True
        Me.TxtACSTPERC.AllowType = False
        Me.TxtACSTPERC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtACSTPERC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtACSTPERC.CharCase = False
        Me.TxtACSTPERC.conStr = Nothing
        Me.TxtACSTPERC.DecimalsPlaces = CType(2, Short)
        Me.TxtACSTPERC.EnableHelpButton = False
        Me.TxtACSTPERC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtACSTPERC.ForeColor = System.Drawing.Color.Black
        Me.TxtACSTPERC.HasParentCntrl = True
        Me.TxtACSTPERC.HelpFieldName = ""
        Me.TxtACSTPERC.HelpImage = Nothing
        Me.TxtACSTPERC.HelpKeyField = ""
        Me.TxtACSTPERC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtACSTPERC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACSTPERC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtACSTPERC.Location = New System.Drawing.Point(131, 46)
        Me.TxtACSTPERC.MaxValue = 999999999999999.0R
        Me.TxtACSTPERC.MinValue = 0.0R
        Me.TxtACSTPERC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtACSTPERC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtACSTPERC.Name = "TxtACSTPERC"
        Me.TxtACSTPERC.OpenHelpUp = False
        Me.TxtACSTPERC.PinCode = False
        Me.TxtACSTPERC.Size = New System.Drawing.Size(43, 21)
        Me.TxtACSTPERC.TabIndex = 48
        Me.TxtACSTPERC.TableName = ""
        Me.TxtACSTPERC.Text = "0"
        Me.TxtACSTPERC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(109, 50)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(18, 15)
        Me.Label37.TabIndex = 298
        Me.Label37.Text = "%"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(109, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(18, 15)
        Me.Label38.TabIndex = 297
        Me.Label38.Text = "%"
        '
        'LblEXCISEP
        '
        Me.LblEXCISEP.AutoSize = True
        Me.LblEXCISEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEXCISEP.Location = New System.Drawing.Point(7, 50)
        Me.LblEXCISEP.Name = "LblEXCISEP"
        Me.LblEXCISEP.Size = New System.Drawing.Size(54, 15)
        Me.LblEXCISEP.TabIndex = 295
        Me.LblEXCISEP.Text = "Add. Tax"
        '
        'TxtVATPerc
        '
        Me.TxtVATPerc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtVATPerc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVATPerc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtVATPerc.AllowHelp = False
        Me.TxtVATPerc.AllowsNegative = False
        Me.TxtVATPerc.AllowsSpaces = True
        Me.TxtVATPerc.AllowType = False
        Me.TxtVATPerc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtVATPerc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVATPerc.CharCase = False
        Me.TxtVATPerc.conStr = Nothing
        Me.TxtVATPerc.DecimalsPlaces = CType(2, Short)
        Me.TxtVATPerc.EnableHelpButton = False
        Me.TxtVATPerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVATPerc.ForeColor = System.Drawing.Color.Black
        Me.TxtVATPerc.HasParentCntrl = True
        Me.TxtVATPerc.HelpFieldName = ""
        Me.TxtVATPerc.HelpImage = Nothing
        Me.TxtVATPerc.HelpKeyField = ""
        Me.TxtVATPerc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtVATPerc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVATPerc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtVATPerc.Location = New System.Drawing.Point(67, 21)
        Me.TxtVATPerc.MaxValue = 999999999999999.0R
        Me.TxtVATPerc.MinValue = 0.0R
        Me.TxtVATPerc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtVATPerc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtVATPerc.Name = "TxtVATPerc"
        Me.TxtVATPerc.OpenHelpUp = False
        Me.TxtVATPerc.PinCode = False
        Me.TxtVATPerc.Size = New System.Drawing.Size(43, 21)
        Me.TxtVATPerc.TabIndex = 45
        Me.TxtVATPerc.TableName = ""
        Me.TxtVATPerc.Text = "0"
        Me.TxtVATPerc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLSTP
        '
        Me.LblLSTP.AutoSize = True
        Me.LblLSTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLSTP.Location = New System.Drawing.Point(7, 25)
        Me.LblLSTP.Name = "LblLSTP"
        Me.LblLSTP.Size = New System.Drawing.Size(44, 15)
        Me.LblLSTP.TabIndex = 296
        Me.LblLSTP.Text = "TAX @"
        '
        'TxtAVATPERC
        '
        Me.TxtAVATPERC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAVATPERC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAVATPERC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAVATPERC.AllowHelp = False
        Me.TxtAVATPERC.AllowsNegative = False
        Me.TxtAVATPERC.AllowsSpaces = True
        Me.TxtAVATPERC.AllowType = False
        Me.TxtAVATPERC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAVATPERC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAVATPERC.CharCase = False
        Me.TxtAVATPERC.conStr = Nothing
        Me.TxtAVATPERC.DecimalsPlaces = CType(2, Short)
        Me.TxtAVATPERC.EnableHelpButton = False
        Me.TxtAVATPERC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAVATPERC.ForeColor = System.Drawing.Color.Black
        Me.TxtAVATPERC.HasParentCntrl = True
        Me.TxtAVATPERC.HelpFieldName = ""
        Me.TxtAVATPERC.HelpImage = Nothing
        Me.TxtAVATPERC.HelpKeyField = ""
        Me.TxtAVATPERC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAVATPERC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAVATPERC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAVATPERC.Location = New System.Drawing.Point(67, 46)
        Me.TxtAVATPERC.MaxValue = 999999999999999.0R
        Me.TxtAVATPERC.MinValue = 0.0R
        Me.TxtAVATPERC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDoubleNumber
        Me.TxtAVATPERC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtAVATPERC.Name = "TxtAVATPERC"
        Me.TxtAVATPERC.OpenHelpUp = False
        Me.TxtAVATPERC.PinCode = False
        Me.TxtAVATPERC.Size = New System.Drawing.Size(43, 21)
        Me.TxtAVATPERC.TabIndex = 46
        Me.TxtAVATPERC.TableName = ""
        Me.TxtAVATPERC.Text = "0"
        Me.TxtAVATPERC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(71, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 15)
        Me.Label6.TabIndex = 324
        Me.Label6.Text = "VAT"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(139, 4)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(30, 15)
        Me.Label42.TabIndex = 302
        Me.Label42.Text = "CST"
        '
        'PnlInvc
        '
        Me.PnlInvc.BackColor = System.Drawing.Color.White
        Me.PnlInvc.Controls.Add(Me.pnlInvMain)
        Me.PnlInvc.Location = New System.Drawing.Point(0, 31)
        Me.PnlInvc.Name = "PnlInvc"
        Me.PnlInvc.Size = New System.Drawing.Size(800, 486)
        Me.PnlInvc.TabIndex = 98
        Me.PnlInvc.Visible = False
        '
        'pnlInvMain
        '
        Me.pnlInvMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlInvMain.Controls.Add(Me.ChkCustBill)
        Me.pnlInvMain.Controls.Add(Me.Label64)
        Me.pnlInvMain.Controls.Add(Me.Label48)
        Me.pnlInvMain.Controls.Add(Me.txtBillPostFix)
        Me.pnlInvMain.Controls.Add(Me.txtBillPrefix)
        Me.pnlInvMain.Controls.Add(Me.chkNotDec)
        Me.pnlInvMain.Controls.Add(Me.PictureBox1)
        Me.pnlInvMain.Controls.Add(Me.Label3)
        Me.pnlInvMain.Controls.Add(Me.BtnIBrw)
        Me.pnlInvMain.Controls.Add(Me.LblInvOth)
        Me.pnlInvMain.Controls.Add(Me.TxtIPath)
        Me.pnlInvMain.Controls.Add(Me.Label30)
        Me.pnlInvMain.Controls.Add(Me.CboInvImg)
        Me.pnlInvMain.Controls.Add(Me.Label25)
        Me.pnlInvMain.Controls.Add(Me.TxtAdjLine)
        Me.pnlInvMain.Controls.Add(Me.LblAdjLine)
        Me.pnlInvMain.Controls.Add(Me.Label23)
        Me.pnlInvMain.Controls.Add(Me.TxtGapLine)
        Me.pnlInvMain.Controls.Add(Me.LblGapLine)
        Me.pnlInvMain.Controls.Add(Me.Label21)
        Me.pnlInvMain.Controls.Add(Me.TxtTotLine)
        Me.pnlInvMain.Controls.Add(Me.LblTotLine)
        Me.pnlInvMain.Controls.Add(Me.Label5)
        Me.pnlInvMain.Controls.Add(Me.TxtBillPad)
        Me.pnlInvMain.Controls.Add(Me.LblBillPad)
        Me.pnlInvMain.Controls.Add(Me.Label7)
        Me.pnlInvMain.Controls.Add(Me.Txttc7)
        Me.pnlInvMain.Controls.Add(Me.Label11)
        Me.pnlInvMain.Controls.Add(Me.Txttc6)
        Me.pnlInvMain.Controls.Add(Me.Label13)
        Me.pnlInvMain.Controls.Add(Me.Txttc5)
        Me.pnlInvMain.Controls.Add(Me.Label14)
        Me.pnlInvMain.Controls.Add(Me.Txttc4)
        Me.pnlInvMain.Controls.Add(Me.Label15)
        Me.pnlInvMain.Controls.Add(Me.Txttc3)
        Me.pnlInvMain.Controls.Add(Me.Label16)
        Me.pnlInvMain.Controls.Add(Me.Txttc2)
        Me.pnlInvMain.Controls.Add(Me.Label18)
        Me.pnlInvMain.Controls.Add(Me.Txttc1)
        Me.pnlInvMain.Controls.Add(Me.Panel3)
        Me.pnlInvMain.Controls.Add(Me.BtnSaveInvc)
        Me.pnlInvMain.Controls.Add(Me.BtnBackInvc)
        Me.pnlInvMain.Controls.Add(Me.Label19)
        Me.pnlInvMain.Controls.Add(Me.Label20)
        Me.pnlInvMain.Controls.Add(Me.Label8)
        Me.pnlInvMain.Controls.Add(Me.Label47)
        Me.pnlInvMain.Location = New System.Drawing.Point(12, 12)
        Me.pnlInvMain.Name = "pnlInvMain"
        Me.pnlInvMain.Size = New System.Drawing.Size(777, 461)
        Me.pnlInvMain.TabIndex = 343
        '
        'ChkCustBill
        '
        Me.ChkCustBill.AutoSize = True
        Me.ChkCustBill.Location = New System.Drawing.Point(376, 136)
        Me.ChkCustBill.Name = "ChkCustBill"
        Me.ChkCustBill.Size = New System.Drawing.Size(174, 17)
        Me.ChkCustBill.TabIndex = 345
        Me.ChkCustBill.Text = "Print Customized Invoice format"
        Me.ChkCustBill.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(126, 114)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(38, 15)
        Me.Label64.TabIndex = 344
        Me.Label64.Text = "Prefix"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(239, 114)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(43, 15)
        Me.Label48.TabIndex = 343
        Me.Label48.Text = "Postfix"
        '
        'txtBillPostFix
        '
        Me.txtBillPostFix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBillPostFix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPostFix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPostFix.AllowHelp = False
        Me.txtBillPostFix.AllowsNegative = False
        Me.txtBillPostFix.AllowsSpaces = True
        Me.txtBillPostFix.AllowType = False
        Me.txtBillPostFix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.High
        Me.txtBillPostFix.CharCase = True
        Me.txtBillPostFix.conStr = Nothing
        Me.txtBillPostFix.DecimalsPlaces = CType(0, Short)
        Me.txtBillPostFix.EnableHelpButton = False
        Me.txtBillPostFix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillPostFix.ForeColor = System.Drawing.Color.Black
        Me.txtBillPostFix.HasParentCntrl = True
        Me.txtBillPostFix.HelpFieldName = ""
        Me.txtBillPostFix.HelpImage = Nothing
        Me.txtBillPostFix.HelpKeyField = ""
        Me.txtBillPostFix.InActiveBackColor = System.Drawing.Color.White
        Me.txtBillPostFix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPostFix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPostFix.Location = New System.Drawing.Point(288, 111)
        Me.txtBillPostFix.MaxLength = 6
        Me.txtBillPostFix.MaxValue = 999999999999999.0R
        Me.txtBillPostFix.MinValue = 0.0R
        Me.txtBillPostFix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAlphaNumeric
        Me.txtBillPostFix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.txtBillPostFix.Name = "txtBillPostFix"
        Me.txtBillPostFix.OpenHelpUp = False
        Me.txtBillPostFix.PinCode = False
        Me.txtBillPostFix.Size = New System.Drawing.Size(64, 21)
        Me.txtBillPostFix.TabIndex = 7
        Me.txtBillPostFix.TableName = ""
        '
        'txtBillPrefix
        '
        Me.txtBillPrefix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBillPrefix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPrefix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPrefix.AllowHelp = False
        Me.txtBillPrefix.AllowsNegative = False
        Me.txtBillPrefix.AllowsSpaces = True
        Me.txtBillPrefix.AllowType = False
        Me.txtBillPrefix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.High
        Me.txtBillPrefix.CharCase = True
        Me.txtBillPrefix.conStr = Nothing
        Me.txtBillPrefix.DecimalsPlaces = CType(0, Short)
        Me.txtBillPrefix.EnableHelpButton = False
        Me.txtBillPrefix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillPrefix.ForeColor = System.Drawing.Color.Black
        Me.txtBillPrefix.HasParentCntrl = True
        Me.txtBillPrefix.HelpFieldName = ""
        Me.txtBillPrefix.HelpImage = Nothing
        Me.txtBillPrefix.HelpKeyField = ""
        Me.txtBillPrefix.InActiveBackColor = System.Drawing.Color.White
        Me.txtBillPrefix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPrefix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPrefix.Location = New System.Drawing.Point(170, 111)
        Me.txtBillPrefix.MaxLength = 6
        Me.txtBillPrefix.MaxValue = 999999999999999.0R
        Me.txtBillPrefix.MinValue = 0.0R
        Me.txtBillPrefix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAlphaNumeric
        Me.txtBillPrefix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.txtBillPrefix.Name = "txtBillPrefix"
        Me.txtBillPrefix.OpenHelpUp = False
        Me.txtBillPrefix.PinCode = False
        Me.txtBillPrefix.Size = New System.Drawing.Size(64, 21)
        Me.txtBillPrefix.TabIndex = 6
        Me.txtBillPrefix.TableName = ""
        '
        'chkNotDec
        '
        Me.chkNotDec.AutoSize = True
        Me.chkNotDec.Location = New System.Drawing.Point(376, 113)
        Me.chkNotDec.Name = "chkNotDec"
        Me.chkNotDec.Size = New System.Drawing.Size(224, 17)
        Me.chkNotDec.TabIndex = 339
        Me.chkNotDec.Text = "Do not print Decimal value in Print Invoice"
        Me.chkNotDec.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(261, 371)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(67, 46)
        Me.PictureBox1.TabIndex = 338
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(557, 424)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(151, 13)
        Me.Label3.TabIndex = 336
        Me.Label3.Text = "(Size restricted to 49px x 37px)"
        '
        'BtnIBrw
        '
        Me.BtnIBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnIBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw.FlatAppearance.BorderSize = 3
        Me.BtnIBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw.Location = New System.Drawing.Point(529, 421)
        Me.BtnIBrw.Name = "BtnIBrw"
        Me.BtnIBrw.Size = New System.Drawing.Size(26, 20)
        Me.BtnIBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style21
        Me.BtnIBrw.TabIndex = 334
        Me.BtnIBrw.TabStop = False
        Me.BtnIBrw.Text = "..."
        Me.BtnIBrw.UseVisualStyleBackColor = False
        '
        'LblInvOth
        '
        Me.LblInvOth.AutoSize = True
        Me.LblInvOth.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.LblInvOth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvOth.ForeColor = System.Drawing.Color.Black
        Me.LblInvOth.Location = New System.Drawing.Point(34, 421)
        Me.LblInvOth.Name = "LblInvOth"
        Me.LblInvOth.Size = New System.Drawing.Size(70, 15)
        Me.LblInvOth.TabIndex = 335
        Me.LblInvOth.Text = "Image Path"
        '
        'TxtIPath
        '
        Me.TxtIPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtIPath.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtIPath.AllowHelp = False
        Me.TxtIPath.AllowsNegative = False
        Me.TxtIPath.AllowsSpaces = True
        Me.TxtIPath.AllowType = True
        Me.TxtIPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIPath.CharCase = True
        Me.TxtIPath.conStr = Nothing
        Me.TxtIPath.DecimalsPlaces = CType(0, Short)
        Me.TxtIPath.Enabled = False
        Me.TxtIPath.EnableHelpButton = False
        Me.TxtIPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath.ForeColor = System.Drawing.Color.Black
        Me.TxtIPath.HasParentCntrl = True
        Me.TxtIPath.HelpFieldName = ""
        Me.TxtIPath.HelpImage = Nothing
        Me.TxtIPath.HelpKeyField = ""
        Me.TxtIPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPath.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPath.Location = New System.Drawing.Point(119, 421)
        Me.TxtIPath.MaxLength = 200
        Me.TxtIPath.MaxValue = 25.0R
        Me.TxtIPath.MinValue = 0.0R
        Me.TxtIPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAlphaNumeric
        Me.TxtIPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isNOTPhoneNO
        Me.TxtIPath.Name = "TxtIPath"
        Me.TxtIPath.OpenHelpUp = False
        Me.TxtIPath.PinCode = False
        Me.TxtIPath.Size = New System.Drawing.Size(407, 20)
        Me.TxtIPath.TabIndex = 22
        Me.TxtIPath.TableName = ""
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(34, 395)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 15)
        Me.Label30.TabIndex = 332
        Me.Label30.Text = "Invoice Image"
        '
        'CboInvImg
        '
        Me.CboInvImg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvImg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvImg.FormattingEnabled = True
        Me.CboInvImg.Items.AddRange(New Object() {"None", "CA", "CS", "Advocate", "Other"})
        Me.CboInvImg.Location = New System.Drawing.Point(119, 391)
        Me.CboInvImg.Name = "CboInvImg"
        Me.CboInvImg.Size = New System.Drawing.Size(103, 23)
        Me.CboInvImg.TabIndex = 21
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
End Namespace
