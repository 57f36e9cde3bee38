Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Me.txtLText3.MaxValue = 999999999999999.0R
        Me.txtLText3.MinValue = 0.0R
        Me.txtLText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.txtLText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.txtLText3.Name = "txtLText3"
        Me.txtLText3.OpenHelpUp = False
        Me.txtLText3.PinCode = False
        Me.txtLText3.Size = New System.Drawing.Size(112, 21)
        Me.txtLText3.TabIndex = 614
        Me.txtLText3.TableName = ""
        '
        'txtLText2
        '
        Me.txtLText2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtLText2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtLText2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtLText2.AllowHelp = False
        Me.txtLText2.AllowsNegative = False
        Me.txtLText2.AllowsSpaces = True
        Me.txtLText2.AllowType = False
        Me.txtLText2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtLText2.CharCase = True
        Me.txtLText2.conStr = Nothing
        Me.txtLText2.DecimalsPlaces = CType(0, Short)
        Me.txtLText2.Enabled = False
        Me.txtLText2.EnableHelpButton = False
        Me.txtLText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLText2.ForeColor = System.Drawing.Color.Black
        Me.txtLText2.HasParentCntrl = True
        Me.txtLText2.HelpFieldName = ""
        Me.txtLText2.HelpImage = Nothing
        Me.txtLText2.HelpKeyField = ""
        Me.txtLText2.InActiveBackColor = System.Drawing.Color.White
        Me.txtLText2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtLText2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtLText2.Location = New System.Drawing.Point(73, 342)
        Me.txtLText2.MaxValue = 999999999999999.0R
        Me.txtLText2.MinValue = 0.0R
        Me.txtLText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.txtLText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.txtLText2.Name = "txtLText2"
        Me.txtLText2.OpenHelpUp = False
        Me.txtLText2.PinCode = False
        Me.txtLText2.Size = New System.Drawing.Size(117, 21)
        Me.txtLText2.TabIndex = 613
        Me.txtLText2.TableName = ""
        '
        'txtLText1
        '
        Me.txtLText1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtLText1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtLText1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtLText1.AllowHelp = False
        Me.txtLText1.AllowsNegative = False
        Me.txtLText1.AllowsSpaces = True
        Me.txtLText1.AllowType = False
        Me.txtLText1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtLText1.CharCase = True
        Me.txtLText1.conStr = Nothing
        Me.txtLText1.DecimalsPlaces = CType(0, Short)
        Me.txtLText1.Enabled = False
        Me.txtLText1.EnableHelpButton = False
        Me.txtLText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLText1.ForeColor = System.Drawing.Color.Black
        Me.txtLText1.HasParentCntrl = True
        Me.txtLText1.HelpFieldName = ""
        Me.txtLText1.HelpImage = Nothing
        Me.txtLText1.HelpKeyField = ""
        Me.txtLText1.InActiveBackColor = System.Drawing.Color.White
        Me.txtLText1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtLText1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtLText1.Location = New System.Drawing.Point(73, 317)
        Me.txtLText1.MaxValue = 999999999999999.0R
        Me.txtLText1.MinValue = 0.0R
        Me.txtLText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.txtLText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.txtLText1.Name = "txtLText1"
        Me.txtLText1.OpenHelpUp = False
        Me.txtLText1.PinCode = False
        Me.txtLText1.Size = New System.Drawing.Size(117, 21)
        Me.txtLText1.TabIndex = 612
        Me.txtLText1.TableName = ""
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Gainsboro
        Me.Label127.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(19, 291)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(499, 18)
        Me.Label127.TabIndex = 611
        Me.Label127.Text = "ADDITIONAL FIELDS DETAIL OF LOT IN GOODS ENTRY (IF REQUIRE)"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(194, 342)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 15)
        Me.Label35.TabIndex = 610
        Me.Label35.Text = "NUMBER-1"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(194, 317)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(46, 15)
        Me.Label124.TabIndex = 608
        Me.Label124.Text = "TEXT-3"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(22, 346)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(46, 15)
        Me.Label125.TabIndex = 607
        Me.Label125.Text = "TEXT-2"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(22, 321)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(46, 15)
        Me.Label126.TabIndex = 606
        Me.Label126.Text = "TEXT-1"
        '
        'ChkQtyDet
        '
        Me.ChkQtyDet.AutoSize = True
        Me.ChkQtyDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkQtyDet.ForeColor = System.Drawing.Color.Black
        Me.ChkQtyDet.Location = New System.Drawing.Point(15, 238)
        Me.ChkQtyDet.Name = "ChkQtyDet"
        Me.ChkQtyDet.Size = New System.Drawing.Size(224, 19)
        Me.ChkQtyDet.TabIndex = 602
        Me.ChkQtyDet.Text = "Allow entry of Lot detail of in goods ?"
        Me.ChkQtyDet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkQtyDet.UseVisualStyleBackColor = True
        '
        'ChkGFirstCol
        '
        Me.ChkGFirstCol.AutoSize = True
        Me.ChkGFirstCol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGFirstCol.ForeColor = System.Drawing.Color.Black
        Me.ChkGFirstCol.Location = New System.Drawing.Point(15, 171)
        Me.ChkGFirstCol.Name = "ChkGFirstCol"
        Me.ChkGFirstCol.Size = New System.Drawing.Size(186, 19)
        Me.ChkGFirstCol.TabIndex = 601
        Me.ChkGFirstCol.Text = "Set Help list as a 1st Column"
        Me.ChkGFirstCol.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkGFirstCol.UseVisualStyleBackColor = True
        Me.ChkGFirstCol.Visible = False
        '
        'CboGFirstsCol
        '
        Me.CboGFirstsCol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGFirstsCol.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGFirstsCol.FormattingEnabled = True
        Me.CboGFirstsCol.Items.AddRange(New Object() {"Select", "TEXT PROMPT-1", "TEXT PROMPT-2", "TEXT PROMPT-3"})
        Me.CboGFirstsCol.Location = New System.Drawing.Point(216, 167)
        Me.CboGFirstsCol.Name = "CboGFirstsCol"
        Me.CboGFirstsCol.Size = New System.Drawing.Size(114, 23)
        Me.CboGFirstsCol.TabIndex = 600
        Me.CboGFirstsCol.Visible = False
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Gainsboro
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(12, 110)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(519, 18)
        Me.Label118.TabIndex = 538
        Me.Label118.Text = "DEFAULT TRADE ACCOUNT FOR TOUR OPERATOR"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboTourAc
        '
        Me.CboTourAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTourAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTourAc.FormattingEnabled = True
        Me.CboTourAc.Location = New System.Drawing.Point(80, 136)
        Me.CboTourAc.Name = "CboTourAc"
        Me.CboTourAc.Size = New System.Drawing.Size(250, 23)
        Me.CboTourAc.TabIndex = 536
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(14, 138)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(51, 15)
        Me.Label117.TabIndex = 537
        Me.Label117.Text = "Tour A/c"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.TxtGText8)
        Me.Panel2.Controls.Add(Me.TxtGText7)
        Me.Panel2.Controls.Add(Me.TxtGNum4)
        Me.Panel2.Controls.Add(Me.TxtGNum3)
        Me.Panel2.Controls.Add(Me.TxtGNum2)
        Me.Panel2.Controls.Add(Me.TxtGNum1)
        Me.Panel2.Controls.Add(Me.TxtGText6)
        Me.Panel2.Controls.Add(Me.TxtGText5)
        Me.Panel2.Controls.Add(Me.TxtGText4)
        Me.Panel2.Controls.Add(Me.TxtGText3)
        Me.Panel2.Controls.Add(Me.TxtGText2)
        Me.Panel2.Controls.Add(Me.TxtGText1)
        Me.Panel2.Controls.Add(Me.Label98)
        Me.Panel2.Controls.Add(Me.Label99)
        Me.Panel2.Controls.Add(Me.Label100)
        Me.Panel2.Controls.Add(Me.Label101)
        Me.Panel2.Controls.Add(Me.Label102)
        Me.Panel2.Controls.Add(Me.Label103)
        Me.Panel2.Controls.Add(Me.TxtGDate2)
        Me.Panel2.Controls.Add(Me.Label105)
        Me.Panel2.Controls.Add(Me.TxtGDate1)
        Me.Panel2.Controls.Add(Me.Label106)
        Me.Panel2.Controls.Add(Me.Label107)
        Me.Panel2.Controls.Add(Me.Label108)
        Me.Panel2.Controls.Add(Me.Label109)
        Me.Panel2.Controls.Add(Me.Label110)
        Me.Panel2.Controls.Add(Me.Label111)
        Me.Panel2.Controls.Add(Me.Label112)
        Me.Panel2.Controls.Add(Me.Label113)
        Me.Panel2.Controls.Add(Me.Label114)
        Me.Panel2.Controls.Add(Me.Label115)
        Me.Panel2.Location = New System.Drawing.Point(559, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(228, 415)
        Me.Panel2.TabIndex = 525
        '
        'TxtGText8
        '
        Me.TxtGText8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText8.AllowHelp = False
        Me.TxtGText8.AllowsNegative = False
        Me.TxtGText8.AllowsSpaces = True
        Me.TxtGText8.AllowType = False
        Me.TxtGText8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText8.CharCase = True
        Me.TxtGText8.conStr = Nothing
        Me.TxtGText8.DecimalsPlaces = CType(0, Short)
        Me.TxtGText8.EnableHelpButton = False
        Me.TxtGText8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText8.ForeColor = System.Drawing.Color.Black
        Me.TxtGText8.HasParentCntrl = True
        Me.TxtGText8.HelpFieldName = ""
        Me.TxtGText8.HelpImage = Nothing
        Me.TxtGText8.HelpKeyField = ""
        Me.TxtGText8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText8.Location = New System.Drawing.Point(98, 184)
        Me.TxtGText8.MaxValue = 999999999999999.0R
        Me.TxtGText8.MinValue = 0.0R
        Me.TxtGText8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText8.Name = "TxtGText8"
        Me.TxtGText8.OpenHelpUp = False
        Me.TxtGText8.PinCode = False
        Me.TxtGText8.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText8.TabIndex = 448
        Me.TxtGText8.TableName = ""
        '
        'TxtGText7
        '
        Me.TxtGText7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText7.AllowHelp = False
        Me.TxtGText7.AllowsNegative = False
        Me.TxtGText7.AllowsSpaces = True
        Me.TxtGText7.AllowType = False
        Me.TxtGText7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText7.CharCase = True
        Me.TxtGText7.conStr = Nothing
        Me.TxtGText7.DecimalsPlaces = CType(0, Short)
        Me.TxtGText7.EnableHelpButton = False
        Me.TxtGText7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText7.ForeColor = System.Drawing.Color.Black
        Me.TxtGText7.HasParentCntrl = True
        Me.TxtGText7.HelpFieldName = ""
        Me.TxtGText7.HelpImage = Nothing
        Me.TxtGText7.HelpKeyField = ""
        Me.TxtGText7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText7.Location = New System.Drawing.Point(98, 162)
        Me.TxtGText7.MaxValue = 999999999999999.0R
        Me.TxtGText7.MinValue = 0.0R
        Me.TxtGText7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText7.Name = "TxtGText7"
        Me.TxtGText7.OpenHelpUp = False
        Me.TxtGText7.PinCode = False
        Me.TxtGText7.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText7.TabIndex = 447
        Me.TxtGText7.TableName = ""
        '
        'TxtGNum4
        '
        Me.TxtGNum4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGNum4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum4.AllowHelp = False
        Me.TxtGNum4.AllowsNegative = False
        Me.TxtGNum4.AllowsSpaces = True
        Me.TxtGNum4.AllowType = False
        Me.TxtGNum4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGNum4.CharCase = True
        Me.TxtGNum4.conStr = Nothing
        Me.TxtGNum4.DecimalsPlaces = CType(0, Short)
        Me.TxtGNum4.EnableHelpButton = False
        Me.TxtGNum4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGNum4.ForeColor = System.Drawing.Color.Black
        Me.TxtGNum4.HasParentCntrl = True
        Me.TxtGNum4.HelpFieldName = ""
        Me.TxtGNum4.HelpImage = Nothing
        Me.TxtGNum4.HelpKeyField = ""
        Me.TxtGNum4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNum4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum4.Location = New System.Drawing.Point(98, 300)
        Me.TxtGNum4.MaxValue = 999999999999999.0R
        Me.TxtGNum4.MinValue = 0.0R
        Me.TxtGNum4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGNum4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGNum4.Name = "TxtGNum4"
        Me.TxtGNum4.OpenHelpUp = False
        Me.TxtGNum4.PinCode = False
        Me.TxtGNum4.Size = New System.Drawing.Size(108, 21)
        Me.TxtGNum4.TabIndex = 452
        Me.TxtGNum4.TableName = ""
        '
        'TxtGNum3
        '
        Me.TxtGNum3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGNum3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum3.AllowHelp = False
        Me.TxtGNum3.AllowsNegative = False
        Me.TxtGNum3.AllowsSpaces = True
        Me.TxtGNum3.AllowType = False
        Me.TxtGNum3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGNum3.CharCase = True
        Me.TxtGNum3.conStr = Nothing
        Me.TxtGNum3.DecimalsPlaces = CType(0, Short)
        Me.TxtGNum3.EnableHelpButton = False
        Me.TxtGNum3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGNum3.ForeColor = System.Drawing.Color.Black
        Me.TxtGNum3.HasParentCntrl = True
        Me.TxtGNum3.HelpFieldName = ""
        Me.TxtGNum3.HelpImage = Nothing
        Me.TxtGNum3.HelpKeyField = ""
        Me.TxtGNum3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNum3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum3.Location = New System.Drawing.Point(98, 278)
        Me.TxtGNum3.MaxValue = 999999999999999.0R
        Me.TxtGNum3.MinValue = 0.0R
        Me.TxtGNum3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGNum3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGNum3.Name = "TxtGNum3"
        Me.TxtGNum3.OpenHelpUp = False
        Me.TxtGNum3.PinCode = False
        Me.TxtGNum3.Size = New System.Drawing.Size(108, 21)
        Me.TxtGNum3.TabIndex = 451
        Me.TxtGNum3.TableName = ""
        '
        'TxtGNum2
        '
        Me.TxtGNum2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGNum2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum2.AllowHelp = False
        Me.TxtGNum2.AllowsNegative = False
        Me.TxtGNum2.AllowsSpaces = True
        Me.TxtGNum2.AllowType = False
        Me.TxtGNum2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGNum2.CharCase = True
        Me.TxtGNum2.conStr = Nothing
        Me.TxtGNum2.DecimalsPlaces = CType(0, Short)
        Me.TxtGNum2.EnableHelpButton = False
        Me.TxtGNum2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGNum2.ForeColor = System.Drawing.Color.Black
        Me.TxtGNum2.HasParentCntrl = True
        Me.TxtGNum2.HelpFieldName = ""
        Me.TxtGNum2.HelpImage = Nothing
        Me.TxtGNum2.HelpKeyField = ""
        Me.TxtGNum2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNum2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum2.Location = New System.Drawing.Point(98, 256)
        Me.TxtGNum2.MaxValue = 999999999999999.0R
        Me.TxtGNum2.MinValue = 0.0R
        Me.TxtGNum2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGNum2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGNum2.Name = "TxtGNum2"
        Me.TxtGNum2.OpenHelpUp = False
        Me.TxtGNum2.PinCode = False
        Me.TxtGNum2.Size = New System.Drawing.Size(108, 21)
        Me.TxtGNum2.TabIndex = 450
        Me.TxtGNum2.TableName = ""
        '
        'TxtGNum1
        '
        Me.TxtGNum1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGNum1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum1.AllowHelp = False
        Me.TxtGNum1.AllowsNegative = False
        Me.TxtGNum1.AllowsSpaces = True
        Me.TxtGNum1.AllowType = False
        Me.TxtGNum1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGNum1.CharCase = True
        Me.TxtGNum1.conStr = Nothing
        Me.TxtGNum1.DecimalsPlaces = CType(0, Short)
        Me.TxtGNum1.EnableHelpButton = False
        Me.TxtGNum1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGNum1.ForeColor = System.Drawing.Color.Black
        Me.TxtGNum1.HasParentCntrl = True
        Me.TxtGNum1.HelpFieldName = ""
        Me.TxtGNum1.HelpImage = Nothing
        Me.TxtGNum1.HelpKeyField = ""
        Me.TxtGNum1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGNum1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGNum1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGNum1.Location = New System.Drawing.Point(98, 233)
        Me.TxtGNum1.MaxValue = 999999999999999.0R
        Me.TxtGNum1.MinValue = 0.0R
        Me.TxtGNum1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGNum1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGNum1.Name = "TxtGNum1"
        Me.TxtGNum1.OpenHelpUp = False
        Me.TxtGNum1.PinCode = False
        Me.TxtGNum1.Size = New System.Drawing.Size(108, 21)
        Me.TxtGNum1.TabIndex = 449
        Me.TxtGNum1.TableName = ""
        '
        'TxtGText6
        '
        Me.TxtGText6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText6.AllowHelp = False
        Me.TxtGText6.AllowsNegative = False
        Me.TxtGText6.AllowsSpaces = True
        Me.TxtGText6.AllowType = False
        Me.TxtGText6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText6.CharCase = True
        Me.TxtGText6.conStr = Nothing
        Me.TxtGText6.DecimalsPlaces = CType(0, Short)
        Me.TxtGText6.EnableHelpButton = False
        Me.TxtGText6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText6.ForeColor = System.Drawing.Color.Black
        Me.TxtGText6.HasParentCntrl = True
        Me.TxtGText6.HelpFieldName = ""
        Me.TxtGText6.HelpImage = Nothing
        Me.TxtGText6.HelpKeyField = ""
        Me.TxtGText6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText6.Location = New System.Drawing.Point(98, 140)
        Me.TxtGText6.MaxValue = 999999999999999.0R
        Me.TxtGText6.MinValue = 0.0R
        Me.TxtGText6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText6.Name = "TxtGText6"
        Me.TxtGText6.OpenHelpUp = False
        Me.TxtGText6.PinCode = False
        Me.TxtGText6.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText6.TabIndex = 446
        Me.TxtGText6.TableName = ""
        '
        'TxtGText5
        '
        Me.TxtGText5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText5.AllowHelp = False
        Me.TxtGText5.AllowsNegative = False
        Me.TxtGText5.AllowsSpaces = True
        Me.TxtGText5.AllowType = False
        Me.TxtGText5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText5.CharCase = True
        Me.TxtGText5.conStr = Nothing
        Me.TxtGText5.DecimalsPlaces = CType(0, Short)
        Me.TxtGText5.EnableHelpButton = False
        Me.TxtGText5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText5.ForeColor = System.Drawing.Color.Black
        Me.TxtGText5.HasParentCntrl = True
        Me.TxtGText5.HelpFieldName = ""
        Me.TxtGText5.HelpImage = Nothing
        Me.TxtGText5.HelpKeyField = ""
        Me.TxtGText5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText5.Location = New System.Drawing.Point(98, 117)
        Me.TxtGText5.MaxValue = 999999999999999.0R
        Me.TxtGText5.MinValue = 0.0R
        Me.TxtGText5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText5.Name = "TxtGText5"
        Me.TxtGText5.OpenHelpUp = False
        Me.TxtGText5.PinCode = False
        Me.TxtGText5.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText5.TabIndex = 445
        Me.TxtGText5.TableName = ""
        '
        'TxtGText4
        '
        Me.TxtGText4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText4.AllowHelp = False
        Me.TxtGText4.AllowsNegative = False
        Me.TxtGText4.AllowsSpaces = True
        Me.TxtGText4.AllowType = False
        Me.TxtGText4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText4.CharCase = True
        Me.TxtGText4.conStr = Nothing
        Me.TxtGText4.DecimalsPlaces = CType(0, Short)
        Me.TxtGText4.EnableHelpButton = False
        Me.TxtGText4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText4.ForeColor = System.Drawing.Color.Black
        Me.TxtGText4.HasParentCntrl = True
        Me.TxtGText4.HelpFieldName = ""
        Me.TxtGText4.HelpImage = Nothing
        Me.TxtGText4.HelpKeyField = ""
        Me.TxtGText4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText4.Location = New System.Drawing.Point(98, 95)
        Me.TxtGText4.MaxValue = 999999999999999.0R
        Me.TxtGText4.MinValue = 0.0R
        Me.TxtGText4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText4.Name = "TxtGText4"
        Me.TxtGText4.OpenHelpUp = False
        Me.TxtGText4.PinCode = False
        Me.TxtGText4.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText4.TabIndex = 444
        Me.TxtGText4.TableName = ""
        '
        'TxtGText3
        '
        Me.TxtGText3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText3.AllowHelp = False
        Me.TxtGText3.AllowsNegative = False
        Me.TxtGText3.AllowsSpaces = True
        Me.TxtGText3.AllowType = False
        Me.TxtGText3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText3.CharCase = True
        Me.TxtGText3.conStr = Nothing
        Me.TxtGText3.DecimalsPlaces = CType(0, Short)
        Me.TxtGText3.EnableHelpButton = False
        Me.TxtGText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText3.ForeColor = System.Drawing.Color.Black
        Me.TxtGText3.HasParentCntrl = True
        Me.TxtGText3.HelpFieldName = ""
        Me.TxtGText3.HelpImage = Nothing
        Me.TxtGText3.HelpKeyField = ""
        Me.TxtGText3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText3.Location = New System.Drawing.Point(98, 73)
        Me.TxtGText3.MaxValue = 999999999999999.0R
        Me.TxtGText3.MinValue = 0.0R
        Me.TxtGText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText3.Name = "TxtGText3"
        Me.TxtGText3.OpenHelpUp = False
        Me.TxtGText3.PinCode = False
        Me.TxtGText3.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText3.TabIndex = 443
        Me.TxtGText3.TableName = ""
        '
        'TxtGText2
        '
        Me.TxtGText2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText2.AllowHelp = False
        Me.TxtGText2.AllowsNegative = False
        Me.TxtGText2.AllowsSpaces = True
        Me.TxtGText2.AllowType = False
        Me.TxtGText2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText2.CharCase = True
        Me.TxtGText2.conStr = Nothing
        Me.TxtGText2.DecimalsPlaces = CType(0, Short)
        Me.TxtGText2.EnableHelpButton = False
        Me.TxtGText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText2.ForeColor = System.Drawing.Color.Black
        Me.TxtGText2.HasParentCntrl = True
        Me.TxtGText2.HelpFieldName = ""
        Me.TxtGText2.HelpImage = Nothing
        Me.TxtGText2.HelpKeyField = ""
        Me.TxtGText2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText2.Location = New System.Drawing.Point(98, 51)
        Me.TxtGText2.MaxValue = 999999999999999.0R
        Me.TxtGText2.MinValue = 0.0R
        Me.TxtGText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText2.Name = "TxtGText2"
        Me.TxtGText2.OpenHelpUp = False
        Me.TxtGText2.PinCode = False
        Me.TxtGText2.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText2.TabIndex = 442
        Me.TxtGText2.TableName = ""
        '
        'TxtGText1
        '
        Me.TxtGText1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText1.AllowHelp = False
        Me.TxtGText1.AllowsNegative = False
        Me.TxtGText1.AllowsSpaces = True
        Me.TxtGText1.AllowType = False
        Me.TxtGText1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGText1.CharCase = True
        Me.TxtGText1.conStr = Nothing
        Me.TxtGText1.DecimalsPlaces = CType(0, Short)
        Me.TxtGText1.EnableHelpButton = False
        Me.TxtGText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText1.ForeColor = System.Drawing.Color.Black
        Me.TxtGText1.HasParentCntrl = True
        Me.TxtGText1.HelpFieldName = ""
        Me.TxtGText1.HelpImage = Nothing
        Me.TxtGText1.HelpKeyField = ""
        Me.TxtGText1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText1.Location = New System.Drawing.Point(98, 28)
        Me.TxtGText1.MaxValue = 999999999999999.0R
        Me.TxtGText1.MinValue = 0.0R
        Me.TxtGText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGText1.Name = "TxtGText1"
        Me.TxtGText1.OpenHelpUp = False
        Me.TxtGText1.PinCode = False
        Me.TxtGText1.Size = New System.Drawing.Size(108, 21)
        Me.TxtGText1.TabIndex = 441
        Me.TxtGText1.TableName = ""
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(24, 184)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(67, 15)
        Me.Label98.TabIndex = 440
        Me.Label98.Text = "PROMPT-8"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(24, 162)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(67, 15)
        Me.Label99.TabIndex = 439
        Me.Label99.Text = "PROMPT-7"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(24, 140)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(67, 15)
        Me.Label100.TabIndex = 438
        Me.Label100.Text = "PROMPT-6"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(24, 118)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(67, 15)
        Me.Label101.TabIndex = 437
        Me.Label101.Text = "PROMPT-5"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(117, 332)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(70, 15)
        Me.Label102.TabIndex = 432
        Me.Label102.Text = "DATE TYPE"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(23, 378)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(67, 15)
        Me.Label103.TabIndex = 431
        Me.Label103.Text = "PROMPT-2"
        '
        'TxtGDate2
        '
        Me.TxtGDate2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGDate2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDate2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDate2.AllowHelp = False
        Me.TxtGDate2.AllowsNegative = False
        Me.TxtGDate2.AllowsSpaces = True
        Me.TxtGDate2.AllowType = False
        Me.TxtGDate2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGDate2.CharCase = True
        Me.TxtGDate2.conStr = Nothing
        Me.TxtGDate2.DecimalsPlaces = CType(0, Short)
        Me.TxtGDate2.EnableHelpButton = False
        Me.TxtGDate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGDate2.ForeColor = System.Drawing.Color.Black
        Me.TxtGDate2.HasParentCntrl = True
        Me.TxtGDate2.HelpFieldName = ""
        Me.TxtGDate2.HelpImage = Nothing
        Me.TxtGDate2.HelpKeyField = ""
        Me.TxtGDate2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGDate2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDate2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDate2.Location = New System.Drawing.Point(98, 375)
        Me.TxtGDate2.MaxValue = 999999999999999.0R
        Me.TxtGDate2.MinValue = 0.0R
        Me.TxtGDate2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGDate2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGDate2.Name = "TxtGDate2"
        Me.TxtGDate2.OpenHelpUp = False
        Me.TxtGDate2.PinCode = False
        Me.TxtGDate2.Size = New System.Drawing.Size(108, 21)
        Me.TxtGDate2.TabIndex = 29
        Me.TxtGDate2.TableName = ""
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(23, 354)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(67, 15)
        Me.Label105.TabIndex = 430
        Me.Label105.Text = "PROMPT-1"
        '
        'TxtGDate1
        '
        Me.TxtGDate1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGDate1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDate1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDate1.AllowHelp = False
        Me.TxtGDate1.AllowsNegative = False
        Me.TxtGDate1.AllowsSpaces = True
        Me.TxtGDate1.AllowType = False
        Me.TxtGDate1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGDate1.CharCase = True
        Me.TxtGDate1.conStr = Nothing
        Me.TxtGDate1.DecimalsPlaces = CType(0, Short)
        Me.TxtGDate1.EnableHelpButton = False
        Me.TxtGDate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGDate1.ForeColor = System.Drawing.Color.Black
        Me.TxtGDate1.HasParentCntrl = True
        Me.TxtGDate1.HelpFieldName = ""
        Me.TxtGDate1.HelpImage = Nothing
        Me.TxtGDate1.HelpKeyField = ""
        Me.TxtGDate1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGDate1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGDate1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGDate1.Location = New System.Drawing.Point(98, 351)
        Me.TxtGDate1.MaxValue = 999999999999999.0R
        Me.TxtGDate1.MinValue = 0.0R
        Me.TxtGDate1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtGDate1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtGDate1.Name = "TxtGDate1"
        Me.TxtGDate1.OpenHelpUp = False
        Me.TxtGDate1.PinCode = False
        Me.TxtGDate1.Size = New System.Drawing.Size(108, 21)
        Me.TxtGDate1.TabIndex = 28
        Me.TxtGDate1.TableName = ""
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(106, 216)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(92, 15)
        Me.Label106.TabIndex = 427
        Me.Label106.Text = "NUMBER TYPE"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(22, 300)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(67, 15)
        Me.Label107.TabIndex = 426
        Me.Label107.Text = "PROMPT-4"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(22, 278)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(67, 15)
        Me.Label108.TabIndex = 425
        Me.Label108.Text = "PROMPT-3"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(22, 256)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(67, 15)
        Me.Label109.TabIndex = 422
        Me.Label109.Text = "PROMPT-2"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(22, 234)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(67, 15)
        Me.Label110.TabIndex = 421
        Me.Label110.Text = "PROMPT-1"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(118, 8)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(69, 15)
        Me.Label111.TabIndex = 412
        Me.Label111.Text = "TEXT TYPE"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(24, 96)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(67, 15)
        Me.Label112.TabIndex = 403
        Me.Label112.Text = "PROMPT-4"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(24, 74)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(67, 15)
        Me.Label113.TabIndex = 402
        Me.Label113.Text = "PROMPT-3"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(24, 52)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(67, 15)
        Me.Label114.TabIndex = 399
        Me.Label114.Text = "PROMPT-2"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(24, 30)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(67, 15)
        Me.Label115.TabIndex = 398
        Me.Label115.Text = "PROMPT-1"
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Gainsboro
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(12, 34)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(519, 18)
        Me.Label93.TabIndex = 388
        Me.Label93.Text = "PROMPT FOR GARMENT SIZE"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(501, 58)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(21, 15)
        Me.Label77.TabIndex = 387
        Me.Label77.Text = "10"
        '
        'TxtQ10
        '
        Me.TxtQ10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ10.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.AllowHelp = False
        Me.TxtQ10.AllowsNegative = False
        Me.TxtQ10.AllowsSpaces = True
        Me.TxtQ10.AllowType = False
        Me.TxtQ10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtQ10.CharCase = True
        Me.TxtQ10.conStr = Nothing
        Me.TxtQ10.DecimalsPlaces = CType(0, Short)
        Me.TxtQ10.EnableHelpButton = False
        Me.TxtQ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ10.ForeColor = System.Drawing.Color.Black
        Me.TxtQ10.HasParentCntrl = True
        Me.TxtQ10.HelpFieldName = ""
        Me.TxtQ10.HelpImage = Nothing
        Me.TxtQ10.HelpKeyField = ""
        Me.TxtQ10.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ10.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.Location = New System.Drawing.Point(489, 77)
        Me.TxtQ10.MaxLength = 5
        Me.TxtQ10.MaxValue = 999999999999999.0R
        Me.TxtQ10.MinValue = 0.0R
        Me.TxtQ10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtQ10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtQ10.Name = "TxtQ10"
        Me.TxtQ10.OpenHelpUp = False
        Me.TxtQ10.PinCode = False
        Me.TxtQ10.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ10.TabIndex = 15
        Me.TxtQ10.TableName = ""
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(448, 58)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(14, 15)
        Me.Label78.TabIndex = 385
        Me.Label78.Text = "9"
        '
        'TxtQ9
        '
        Me.TxtQ9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ9.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.AllowHelp = False
        Me.TxtQ9.AllowsNegative = False
        Me.TxtQ9.AllowsSpaces = True
        Me.TxtQ9.AllowType = False
        Me.TxtQ9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtQ9.CharCase = True
        Me.TxtQ9.conStr = Nothing
        Me.TxtQ9.DecimalsPlaces = CType(0, Short)
        Me.TxtQ9.EnableHelpButton = False
        Me.TxtQ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ9.ForeColor = System.Drawing.Color.Black
        Me.TxtQ9.HasParentCntrl = True
        Me.TxtQ9.HelpFieldName = ""
        Me.TxtQ9.HelpImage = Nothing
        Me.TxtQ9.HelpKeyField = ""
        Me.TxtQ9.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ9.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.Location = New System.Drawing.Point(436, 77)
        Me.TxtQ9.MaxLength = 5
        Me.TxtQ9.MaxValue = 999999999999999.0R
        Me.TxtQ9.MinValue = 0.0R
        Me.TxtQ9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtQ9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtQ9.Name = "TxtQ9"
        Me.TxtQ9.OpenHelpUp = False
        Me.TxtQ9.PinCode = False
        Me.TxtQ9.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ9.TabIndex = 14
        Me.TxtQ9.TableName = ""
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(395, 58)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(14, 15)
        Me.Label79.TabIndex = 383
        Me.Label79.Text = "8"
        '
        'TxtQ8
        '
        Me.TxtQ8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.AllowHelp = False
        Me.TxtQ8.AllowsNegative = False
        Me.TxtQ8.AllowsSpaces = True
        Me.TxtQ8.AllowType = False
        Me.TxtQ8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtQ8.CharCase = True
        Me.TxtQ8.conStr = Nothing
        Me.TxtQ8.DecimalsPlaces = CType(0, Short)
        Me.TxtQ8.EnableHelpButton = False
        Me.TxtQ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ8.ForeColor = System.Drawing.Color.Black
        Me.TxtQ8.HasParentCntrl = True
        Me.TxtQ8.HelpFieldName = ""
        Me.TxtQ8.HelpImage = Nothing
        Me.TxtQ8.HelpKeyField = ""
        Me.TxtQ8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.Location = New System.Drawing.Point(383, 77)
        Me.TxtQ8.MaxLength = 5
        Me.TxtQ8.MaxValue = 999999999999999.0R
        Me.TxtQ8.MinValue = 0.0R
        Me.TxtQ8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isAllow
        Me.TxtQ8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isAllow
        Me.TxtQ8.Name = "TxtQ8"
        Me.TxtQ8.OpenHelpUp = False
        Me.TxtQ8.PinCode = False
        Me.TxtQ8.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ8.TabIndex = 13
        Me.TxtQ8.TableName = ""
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(342, 58)
        Me.Label86.Name = "Label86"
    End Sub
End Class
End Namespace
