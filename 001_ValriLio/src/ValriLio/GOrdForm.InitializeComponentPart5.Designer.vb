Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.PnlGOtherDet.Controls.Add(Me.DtGDate1)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText8)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText8)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText7)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText7)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText6)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText6)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText5)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText5)
        Me.PnlGOtherDet.Controls.Add(Me.LblGDate2)
        Me.PnlGOtherDet.Controls.Add(Me.LblGDate1)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum4)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum4)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum3)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum3)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum2)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum2)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum1)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum1)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText4)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText4)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText3)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText3)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText2)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText2)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText1)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText1)
        Me.PnlGOtherDet.Controls.Add(Me.Label131)
        Me.PnlGOtherDet.Location = New System.Drawing.Point(0, 237)
        Me.PnlGOtherDet.Name = "PnlGOtherDet"
        Me.PnlGOtherDet.Size = New System.Drawing.Size(800, 198)
        Me.PnlGOtherDet.TabIndex = 540
        Me.PnlGOtherDet.Visible = False
        '
        'BtnGOtherDetBack
        '
        Me.BtnGOtherDetBack.BackColor = System.Drawing.Color.White
        Me.BtnGOtherDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGOtherDetBack.FlatAppearance.BorderSize = 2
        Me.BtnGOtherDetBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGOtherDetBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGOtherDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGOtherDetBack.ImageKey = "(none)"
        Me.BtnGOtherDetBack.Location = New System.Drawing.Point(729, 166)
        Me.BtnGOtherDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGOtherDetBack.Name = "BtnGOtherDetBack"
        Me.BtnGOtherDetBack.Size = New System.Drawing.Size(53, 25)
        Me.BtnGOtherDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TitleButton
        Me.BtnGOtherDetBack.TabIndex = 469
        Me.BtnGOtherDetBack.Text = "Back"
        Me.BtnGOtherDetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGOtherDetBack.UseVisualStyleBackColor = False
        '
        'DtGDate2
        '
        Me.DtGDate2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate2.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate2.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate2.AllowBlank = True
        Me.DtGDate2.CalOnUp = False
        Me.DtGDate2.calVisible = True
        Me.DtGDate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDate2.ForeColor = System.Drawing.Color.Black
        Me.DtGDate2.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate2.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate2.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate2.Location = New System.Drawing.Point(664, 74)
        Me.DtGDate2.Mask = "00/00/0000"
        Me.DtGDate2.MaxDate = New Date(0)
        Me.DtGDate2.MinDate = New Date(0)
        Me.DtGDate2.Name = "DtGDate2"
        Me.DtGDate2.ShowCalButton = True
        Me.DtGDate2.Size = New System.Drawing.Size(69, 21)
        Me.DtGDate2.TabIndex = 14
        Me.DtGDate2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate2.ToolTipText = "Invalid Date !!"
        Me.DtGDate2.ValidatingType = GetType(Date)
        '
        'DtGDate1
        '
        Me.DtGDate1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate1.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate1.AllowBlank = True
        Me.DtGDate1.CalOnUp = False
        Me.DtGDate1.calVisible = True
        Me.DtGDate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDate1.ForeColor = System.Drawing.Color.Black
        Me.DtGDate1.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate1.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate1.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate1.Location = New System.Drawing.Point(664, 51)
        Me.DtGDate1.Mask = "00/00/0000"
        Me.DtGDate1.MaxDate = New Date(0)
        Me.DtGDate1.MinDate = New Date(0)
        Me.DtGDate1.Name = "DtGDate1"
        Me.DtGDate1.ShowCalButton = True
        Me.DtGDate1.Size = New System.Drawing.Size(69, 21)
        Me.DtGDate1.TabIndex = 13
        Me.DtGDate1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate1.ToolTipText = "Invalid Date !!"
        Me.DtGDate1.ValidatingType = GetType(Date)
        '
        'LblGText8
        '
        Me.LblGText8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText8.Location = New System.Drawing.Point(299, 168)
        Me.LblGText8.Name = "LblGText8"
        Me.LblGText8.Size = New System.Drawing.Size(115, 15)
        Me.LblGText8.TabIndex = 468
        Me.LblGText8.Text = "PROMPT-8"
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
        Me.TxtGText8.Location = New System.Drawing.Point(420, 167)
        Me.TxtGText8.MaxValue = 999999999999999.0R
        Me.TxtGText8.MinValue = 0R
        Me.TxtGText8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText8.Name = "TxtGText8"
        Me.TxtGText8.OpenHelpUp = False
        Me.TxtGText8.PinCode = False
        Me.TxtGText8.Size = New System.Drawing.Size(129, 21)
        Me.TxtGText8.TabIndex = 8
        Me.TxtGText8.TableName = ""
        '
        'LblGText7
        '
        Me.LblGText7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText7.Location = New System.Drawing.Point(299, 145)
        Me.LblGText7.Name = "LblGText7"
        Me.LblGText7.Size = New System.Drawing.Size(115, 15)
        Me.LblGText7.TabIndex = 467
        Me.LblGText7.Text = "PROMPT-7"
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
        Me.TxtGText7.Location = New System.Drawing.Point(420, 144)
        Me.TxtGText7.MaxValue = 999999999999999.0R
        Me.TxtGText7.MinValue = 0R
        Me.TxtGText7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText7.Name = "TxtGText7"
        Me.TxtGText7.OpenHelpUp = False
        Me.TxtGText7.PinCode = False
        Me.TxtGText7.Size = New System.Drawing.Size(129, 21)
        Me.TxtGText7.TabIndex = 7
        Me.TxtGText7.TableName = ""
        '
        'LblGText6
        '
        Me.LblGText6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText6.Location = New System.Drawing.Point(12, 170)
        Me.LblGText6.Name = "LblGText6"
        Me.LblGText6.Size = New System.Drawing.Size(128, 15)
        Me.LblGText6.TabIndex = 466
        Me.LblGText6.Text = "PROMPT-6"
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
        Me.TxtGText6.Location = New System.Drawing.Point(144, 167)
        Me.TxtGText6.MaxValue = 999999999999999.0R
        Me.TxtGText6.MinValue = 0R
        Me.TxtGText6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText6.Name = "TxtGText6"
        Me.TxtGText6.OpenHelpUp = False
        Me.TxtGText6.PinCode = False
        Me.TxtGText6.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText6.TabIndex = 6
        Me.TxtGText6.TableName = ""
        '
        'LblGText5
        '
        Me.LblGText5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText5.Location = New System.Drawing.Point(12, 146)
        Me.LblGText5.Name = "LblGText5"
        Me.LblGText5.Size = New System.Drawing.Size(128, 15)
        Me.LblGText5.TabIndex = 465
        Me.LblGText5.Text = "PROMPT-5"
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
        Me.TxtGText5.Location = New System.Drawing.Point(144, 143)
        Me.TxtGText5.MaxValue = 999999999999999.0R
        Me.TxtGText5.MinValue = 0R
        Me.TxtGText5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText5.Name = "TxtGText5"
        Me.TxtGText5.OpenHelpUp = False
        Me.TxtGText5.PinCode = False
        Me.TxtGText5.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText5.TabIndex = 5
        Me.TxtGText5.TableName = ""
        '
        'LblGDate2
        '
        Me.LblGDate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGDate2.Location = New System.Drawing.Point(528, 77)
        Me.LblGDate2.Name = "LblGDate2"
        Me.LblGDate2.Size = New System.Drawing.Size(130, 15)
        Me.LblGDate2.TabIndex = 460
        Me.LblGDate2.Text = "PROMPT-2"
        '
        'LblGDate1
        '
        Me.LblGDate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGDate1.Location = New System.Drawing.Point(528, 54)
        Me.LblGDate1.Name = "LblGDate1"
        Me.LblGDate1.Size = New System.Drawing.Size(130, 15)
        Me.LblGDate1.TabIndex = 459
        Me.LblGDate1.Text = "PROMPT-1"
        '
        'LblGNum4
        '
        Me.LblGNum4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGNum4.Location = New System.Drawing.Point(299, 123)
        Me.LblGNum4.Name = "LblGNum4"
        Me.LblGNum4.Size = New System.Drawing.Size(115, 15)
        Me.LblGNum4.TabIndex = 458
        Me.LblGNum4.Text = "PROMPT-4"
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
        Me.TxtGNum4.Location = New System.Drawing.Point(420, 120)
        Me.TxtGNum4.MaxValue = 999999999999999.0R
        Me.TxtGNum4.MinValue = 0R
        Me.TxtGNum4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.TxtGNum4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGNum4.Name = "TxtGNum4"
        Me.TxtGNum4.OpenHelpUp = False
        Me.TxtGNum4.PinCode = False
        Me.TxtGNum4.Size = New System.Drawing.Size(90, 21)
        Me.TxtGNum4.TabIndex = 12
        Me.TxtGNum4.TableName = ""
        Me.TxtGNum4.Text = "0"
        Me.TxtGNum4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGNum3
        '
        Me.LblGNum3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGNum3.Location = New System.Drawing.Point(299, 100)
        Me.LblGNum3.Name = "LblGNum3"
        Me.LblGNum3.Size = New System.Drawing.Size(115, 15)
        Me.LblGNum3.TabIndex = 457
        Me.LblGNum3.Text = "PROMPT-3"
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
        Me.TxtGNum3.Location = New System.Drawing.Point(420, 97)
        Me.TxtGNum3.MaxValue = 999999999999999.0R
        Me.TxtGNum3.MinValue = 0R
        Me.TxtGNum3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.TxtGNum3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGNum3.Name = "TxtGNum3"
        Me.TxtGNum3.OpenHelpUp = False
        Me.TxtGNum3.PinCode = False
        Me.TxtGNum3.Size = New System.Drawing.Size(90, 21)
        Me.TxtGNum3.TabIndex = 11
        Me.TxtGNum3.TableName = ""
        Me.TxtGNum3.Text = "0"
        Me.TxtGNum3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGNum2
        '
        Me.LblGNum2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGNum2.Location = New System.Drawing.Point(299, 77)
        Me.LblGNum2.Name = "LblGNum2"
        Me.LblGNum2.Size = New System.Drawing.Size(115, 15)
        Me.LblGNum2.TabIndex = 456
        Me.LblGNum2.Text = "PROMPT-2"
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
        Me.TxtGNum2.Location = New System.Drawing.Point(420, 74)
        Me.TxtGNum2.MaxValue = 999999999999999.0R
        Me.TxtGNum2.MinValue = 0R
        Me.TxtGNum2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.TxtGNum2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGNum2.Name = "TxtGNum2"
        Me.TxtGNum2.OpenHelpUp = False
        Me.TxtGNum2.PinCode = False
        Me.TxtGNum2.Size = New System.Drawing.Size(90, 21)
        Me.TxtGNum2.TabIndex = 10
        Me.TxtGNum2.TableName = ""
        Me.TxtGNum2.Text = "0"
        Me.TxtGNum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGNum1
        '
        Me.LblGNum1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGNum1.Location = New System.Drawing.Point(299, 54)
        Me.LblGNum1.Name = "LblGNum1"
        Me.LblGNum1.Size = New System.Drawing.Size(115, 15)
        Me.LblGNum1.TabIndex = 455
        Me.LblGNum1.Text = "PROMPT-1"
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
        Me.TxtGNum1.Location = New System.Drawing.Point(420, 51)
        Me.TxtGNum1.MaxValue = 999999999999999.0R
        Me.TxtGNum1.MinValue = 0R
        Me.TxtGNum1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.TxtGNum1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGNum1.Name = "TxtGNum1"
        Me.TxtGNum1.OpenHelpUp = False
        Me.TxtGNum1.PinCode = False
        Me.TxtGNum1.Size = New System.Drawing.Size(90, 21)
        Me.TxtGNum1.TabIndex = 9
        Me.TxtGNum1.TableName = ""
        Me.TxtGNum1.Text = "0"
        Me.TxtGNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGText4
        '
        Me.LblGText4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText4.Location = New System.Drawing.Point(12, 123)
        Me.LblGText4.Name = "LblGText4"
        Me.LblGText4.Size = New System.Drawing.Size(128, 15)
        Me.LblGText4.TabIndex = 454
        Me.LblGText4.Text = "PROMPT-4"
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
        Me.TxtGText4.Location = New System.Drawing.Point(144, 120)
        Me.TxtGText4.MaxValue = 999999999999999.0R
        Me.TxtGText4.MinValue = 0R
        Me.TxtGText4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText4.Name = "TxtGText4"
        Me.TxtGText4.OpenHelpUp = False
        Me.TxtGText4.PinCode = False
        Me.TxtGText4.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText4.TabIndex = 4
        Me.TxtGText4.TableName = ""
        '
        'LblGText3
        '
        Me.LblGText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText3.Location = New System.Drawing.Point(12, 100)
        Me.LblGText3.Name = "LblGText3"
        Me.LblGText3.Size = New System.Drawing.Size(128, 15)
        Me.LblGText3.TabIndex = 453
        Me.LblGText3.Text = "PROMPT-3"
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
        Me.TxtGText3.Location = New System.Drawing.Point(144, 97)
        Me.TxtGText3.MaxValue = 999999999999999.0R
        Me.TxtGText3.MinValue = 0R
        Me.TxtGText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText3.Name = "TxtGText3"
        Me.TxtGText3.OpenHelpUp = False
        Me.TxtGText3.PinCode = False
        Me.TxtGText3.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText3.TabIndex = 3
        Me.TxtGText3.TableName = ""
        '
        'LblGText2
        '
        Me.LblGText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText2.Location = New System.Drawing.Point(12, 77)
        Me.LblGText2.Name = "LblGText2"
        Me.LblGText2.Size = New System.Drawing.Size(128, 15)
        Me.LblGText2.TabIndex = 452
        Me.LblGText2.Text = "PROMPT-2"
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
        Me.TxtGText2.Location = New System.Drawing.Point(144, 74)
        Me.TxtGText2.MaxValue = 999999999999999.0R
        Me.TxtGText2.MinValue = 0R
        Me.TxtGText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText2.Name = "TxtGText2"
        Me.TxtGText2.OpenHelpUp = False
        Me.TxtGText2.PinCode = False
        Me.TxtGText2.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText2.TabIndex = 2
        Me.TxtGText2.TableName = ""
        '
        'LblGText1
        '
        Me.LblGText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText1.Location = New System.Drawing.Point(12, 54)
        Me.LblGText1.Name = "LblGText1"
        Me.LblGText1.Size = New System.Drawing.Size(128, 15)
        Me.LblGText1.TabIndex = 451
        Me.LblGText1.Text = "PROMPT-1"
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
        Me.TxtGText1.Location = New System.Drawing.Point(144, 51)
        Me.TxtGText1.MaxValue = 999999999999999.0R
        Me.TxtGText1.MinValue = 0R
        Me.TxtGText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtGText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtGText1.Name = "TxtGText1"
        Me.TxtGText1.OpenHelpUp = False
        Me.TxtGText1.PinCode = False
        Me.TxtGText1.Size = New System.Drawing.Size(137, 21)
        Me.TxtGText1.TabIndex = 1
        Me.TxtGText1.TableName = ""
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Linen
        Me.Label131.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(0, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(798, 33)
        Me.Label131.TabIndex = 470
        Me.Label131.Text = "OTHER DETAIL"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlQtyDet
        '
        Me.PnlQtyDet.BackColor = System.Drawing.Color.Honeydew
        Me.PnlQtyDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlQtyDet.Controls.Add(Me.PnlQtyEntry)
        Me.PnlQtyDet.Controls.Add(Me.BtnQdetExit)
        Me.PnlQtyDet.Controls.Add(Me.LblLotTitle)
        Me.PnlQtyDet.Controls.Add(Me.PnlQtyGrid)
        Me.PnlQtyDet.Location = New System.Drawing.Point(198, 156)
        Me.PnlQtyDet.Name = "PnlQtyDet"
        Me.PnlQtyDet.Size = New System.Drawing.Size(286, 261)
        Me.PnlQtyDet.TabIndex = 671
        Me.PnlQtyDet.Visible = False
        '
        'PnlQtyEntry
        '
        Me.PnlQtyEntry.BackColor = System.Drawing.Color.Ivory
        Me.PnlQtyEntry.Controls.Add(Me.LblLDate)
        Me.PnlQtyEntry.Controls.Add(Me.DtQDDate)
        Me.PnlQtyEntry.Controls.Add(Me.BtnQdetSave)
        Me.PnlQtyEntry.Controls.Add(Me.TxtQDQty)
        Me.PnlQtyEntry.Controls.Add(Me.LblLQty)
        Me.PnlQtyEntry.Enabled = False
        Me.PnlQtyEntry.Location = New System.Drawing.Point(1, 200)
        Me.PnlQtyEntry.Name = "PnlQtyEntry"
        Me.PnlQtyEntry.Size = New System.Drawing.Size(283, 57)
        Me.PnlQtyEntry.TabIndex = 2
        '
        'LblLDate
        '
        Me.LblLDate.AutoSize = True
        Me.LblLDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLDate.Location = New System.Drawing.Point(18, 8)
        Me.LblLDate.Name = "LblLDate"
        Me.LblLDate.Size = New System.Drawing.Size(29, 14)
        Me.LblLDate.TabIndex = 628
        Me.LblLDate.Text = "Date"
        '
        'DtQDDate
        '
        Me.DtQDDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtQDDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtQDDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtQDDate.AllowBlank = True
        Me.DtQDDate.CalOnUp = False
        Me.DtQDDate.calVisible = True
        Me.DtQDDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtQDDate.ForeColor = System.Drawing.Color.Black
        Me.DtQDDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtQDDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtQDDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtQDDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtQDDate.Location = New System.Drawing.Point(75, 5)
        Me.DtQDDate.Mask = "00/00/0000"
        Me.DtQDDate.MaxDate = New Date(0)
        Me.DtQDDate.MinDate = New Date(0)
        Me.DtQDDate.Name = "DtQDDate"
        Me.DtQDDate.ShowCalButton = True
        Me.DtQDDate.Size = New System.Drawing.Size(69, 21)
        Me.DtQDDate.TabIndex = 1
        Me.DtQDDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtQDDate.ToolTipText = "Invalid Date !!"
        Me.DtQDDate.ValidatingType = GetType(Date)
        '
        'BtnQdetSave
        '
        Me.BtnQdetSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnQdetSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQdetSave.FlatAppearance.BorderSize = 2
        Me.BtnQdetSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQdetSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnQdetSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnQdetSave.ImageKey = "(none)"
        Me.BtnQdetSave.Location = New System.Drawing.Point(227, 12)
        Me.BtnQdetSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQdetSave.Name = "BtnQdetSave"
        Me.BtnQdetSave.Size = New System.Drawing.Size(44, 37)
        Me.BtnQdetSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TitleButton
        Me.BtnQdetSave.TabIndex = 8
        Me.BtnQdetSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnQdetSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQdetSave.UseVisualStyleBackColor = False
        '
        'TxtQDQty
        '
        Me.TxtQDQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQDQty.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtQDQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQDQty.AllowHelp = False
        Me.TxtQDQty.AllowsNegative = False
        Me.TxtQDQty.AllowsSpaces = True
        Me.TxtQDQty.AllowType = False
        Me.TxtQDQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtQDQty.BackColor = System.Drawing.Color.White
        Me.TxtQDQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQDQty.CharCase = False
        Me.TxtQDQty.conStr = Nothing
        Me.TxtQDQty.DecimalsPlaces = CType(3, Short)
        Me.TxtQDQty.EnableHelpButton = False
        Me.TxtQDQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQDQty.ForeColor = System.Drawing.Color.Black
        Me.TxtQDQty.HasParentCntrl = True
        Me.TxtQDQty.HelpFieldName = ""
        Me.TxtQDQty.HelpImage = Nothing
        Me.TxtQDQty.HelpKeyField = ""
        Me.TxtQDQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQDQty.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtQDQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQDQty.Location = New System.Drawing.Point(75, 32)
        Me.TxtQDQty.MaxValue = 999999999999999.0R
        Me.TxtQDQty.MinValue = 0R
        Me.TxtQDQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.TxtQDQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEmpty
        Me.TxtQDQty.Name = "TxtQDQty"
        Me.TxtQDQty.OpenHelpUp = False
        Me.TxtQDQty.PinCode = False
        Me.TxtQDQty.Size = New System.Drawing.Size(61, 21)
        Me.TxtQDQty.TabIndex = 2
        Me.TxtQDQty.TableName = ""
        Me.TxtQDQty.Text = "0"
        Me.TxtQDQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLQty
        '
        Me.LblLQty.AutoSize = True
        Me.LblLQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLQty.Location = New System.Drawing.Point(18, 35)
        Me.LblLQty.Name = "LblLQty"
        Me.LblLQty.Size = New System.Drawing.Size(47, 14)
        Me.LblLQty.TabIndex = 357
        Me.LblLQty.Text = "Quantity"
        '
        'BtnQdetExit
        '
        Me.BtnQdetExit.BackColor = System.Drawing.Color.White
        Me.BtnQdetExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnQdetExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQdetExit.FlatAppearance.BorderSize = 2
        Me.BtnQdetExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQdetExit.ForeColor = System.Drawing.Color.Red
        Me.BtnQdetExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnQdetExit.ImageKey = "(none)"
        Me.BtnQdetExit.Location = New System.Drawing.Point(258, 1)
        Me.BtnQdetExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQdetExit.Name = "BtnQdetExit"
        Me.BtnQdetExit.Size = New System.Drawing.Size(25, 23)
        Me.BtnQdetExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TitleButton
        Me.BtnQdetExit.TabIndex = 3
        Me.BtnQdetExit.Text = "X"
        Me.BtnQdetExit.UseVisualStyleBackColor = False
        '
        'LblLotTitle
        '
        Me.LblLotTitle.BackColor = System.Drawing.Color.LightCyan
        Me.LblLotTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLotTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblLotTitle.Name = "LblLotTitle"
        Me.LblLotTitle.Size = New System.Drawing.Size(284, 25)
        Me.LblLotTitle.TabIndex = 462
        Me.LblLotTitle.Text = "QUANTITY DETAIL"
        Me.LblLotTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlQtyGrid
        '
        Me.PnlQtyGrid.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlQtyGrid.Controls.Add(Me.BtnQNew)
        Me.PnlQtyGrid.Controls.Add(Me.BtnQRem)
        Me.PnlQtyGrid.Controls.Add(Me.DgQtyDet)
        Me.PnlQtyGrid.Controls.Add(Me.BtnQMod)
        Me.PnlQtyGrid.DbFieldNames = Nothing
        Me.PnlQtyGrid.DbPassword = ""
        Me.PnlQtyGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlQtyGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PnlQtyGrid.DbTableName = "GQTYDET"
        Me.PnlQtyGrid.DesignChngOn = False
        Me.PnlQtyGrid.DGrdLst = Me.DgQtyDet
        Me.PnlQtyGrid.Location = New System.Drawing.Point(1, 27)
        Me.PnlQtyGrid.Name = "PnlQtyGrid"
        Me.PnlQtyGrid.SetDbFldToQry = False
        Me.PnlQtyGrid.Size = New System.Drawing.Size(283, 169)
        Me.PnlQtyGrid.TabIndex = 1
        Me.PnlQtyGrid.TabStop = True
        '
        'BtnQNew
        '
        Me.BtnQNew.BackColor = System.Drawing.Color.White
        Me.BtnQNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQNew.FlatAppearance.BorderSize = 2
        Me.BtnQNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQNew.ImageKey = "(none)"
        Me.BtnQNew.Location = New System.Drawing.Point(72, 145)
        Me.BtnQNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQNew.Name = "BtnQNew"
        Me.BtnQNew.Size = New System.Drawing.Size(56, 23)
        Me.BtnQNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TitleButton
        Me.BtnQNew.TabIndex = 466
        Me.BtnQNew.Text = "F2.New"
        Me.BtnQNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQNew.UseVisualStyleBackColor = False
        '
        'BtnQRem
        '
        Me.BtnQRem.BackColor = System.Drawing.Color.White
        Me.BtnQRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQRem.FlatAppearance.BorderSize = 2
        Me.BtnQRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQRem.ForeColor = System.Drawing.Color.Red
        Me.BtnQRem.Location = New System.Drawing.Point(209, 145)
        Me.BtnQRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQRem.Name = "BtnQRem"
        Me.BtnQRem.Size = New System.Drawing.Size(71, 23)
        Me.BtnQRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TitleButton
        Me.BtnQRem.TabIndex = 461
        Me.BtnQRem.Text = "F4.Remove"
        Me.BtnQRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQRem.UseVisualStyleBackColor = False
        '
        'DgQtyDet
        '
        Me.DgQtyDet.AllowUserToAddRows = False
        Me.DgQtyDet.BackgroundColor = System.Drawing.Color.White
        Me.DgQtyDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgCQDATESTR, Me.DgCqdate, Me.DgCQty})
        Me.DgQtyDet.Location = New System.Drawing.Point(4, 3)
        Me.DgQtyDet.MultiSelect = False
        Me.DgQtyDet.Name = "DgQtyDet"
        Me.DgQtyDet.RowHeadersWidth = 5
        Me.DgQtyDet.RowTemplate.Height = 18
        Me.DgQtyDet.Size = New System.Drawing.Size(275, 140)
        Me.DgQtyDet.TabIndex = 9
        '
        'DgCQDATESTR
        '
        Me.DgCQDATESTR.DataPropertyName = "QDATESTR"
        Me.DgCQDATESTR.HeaderText = "Date"
        Me.DgCQDATESTR.Name = "DgCQDATESTR"
        Me.DgCQDATESTR.ReadOnly = True
        '
        'DgCqdate
        '
        Me.DgCqdate.DataPropertyName = "QDATE"
        Me.DgCqdate.HeaderText = "Date"
        Me.DgCqdate.Name = "DgCqdate"
        Me.DgCqdate.ReadOnly = True
        Me.DgCqdate.Visible = False
        '
        'DgCQty
        '
        Me.DgCQty.DataPropertyName = "QVAL"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCQty.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgCQty.HeaderText = "Qty."
        Me.DgCQty.Name = "DgCQty"
        Me.DgCQty.ReadOnly = True
        '
        'BtnQMod
        '
        Me.BtnQMod.BackColor = System.Drawing.Color.White
        Me.BtnQMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQMod.FlatAppearance.BorderSize = 2
        Me.BtnQMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQMod.ForeColor = System.Drawing.Color.Black
        Me.BtnQMod.ImageKey = "(none)"
        Me.BtnQMod.Location = New System.Drawing.Point(136, 146)
        Me.BtnQMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQMod.Name = "BtnQMod"
        Me.BtnQMod.Size = New System.Drawing.Size(65, 21)
        Me.BtnQMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TitleButton
        Me.BtnQMod.TabIndex = 467
        Me.BtnQMod.Text = "F3.Modify"
        Me.BtnQMod.UseVisualStyleBackColor = False
        '
        'PnlGoodsH
        '
        Me.PnlGoodsH.BackColor = System.Drawing.Color.White
        Me.PnlGoodsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodsH.Controls.Add(Me.BtnGAll)
        Me.PnlGoodsH.Controls.Add(Me.BtnGfilter)
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsBack)
        Me.PnlGoodsH.Controls.Add(Me.DgGoodsH)
    End Sub

End Class
End Namespace
