Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.TxtLbl2Dec.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtLbl2Dec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLbl2Dec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLbl2Dec.CharCase = False
        Me.TxtLbl2Dec.conStr = Nothing
        Me.TxtLbl2Dec.DecimalsPlaces = CType(0, Short)
        Me.TxtLbl2Dec.Enabled = False
        Me.TxtLbl2Dec.EnableHelpButton = False
        Me.TxtLbl2Dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLbl2Dec.ForeColor = System.Drawing.Color.Black
        Me.TxtLbl2Dec.HasParentCntrl = True
        Me.TxtLbl2Dec.HelpFieldName = ""
        Me.TxtLbl2Dec.HelpImage = Nothing
        Me.TxtLbl2Dec.HelpKeyField = ""
        Me.TxtLbl2Dec.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLbl2Dec.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLbl2Dec.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLbl2Dec.Location = New System.Drawing.Point(346, 137)
        Me.TxtLbl2Dec.MaxLength = 1
        Me.TxtLbl2Dec.MaxValue = 999999999999999.0R
        Me.TxtLbl2Dec.MinValue = 0R
        Me.TxtLbl2Dec.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtLbl2Dec.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtLbl2Dec.Name = "TxtLbl2Dec"
        Me.TxtLbl2Dec.OpenHelpUp = False
        Me.TxtLbl2Dec.PinCode = False
        Me.TxtLbl2Dec.Size = New System.Drawing.Size(36, 21)
        Me.TxtLbl2Dec.TabIndex = 655
        Me.TxtLbl2Dec.TableName = ""
        Me.TxtLbl2Dec.Text = "0"
        Me.TxtLbl2Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLbl1Dec
        '
        Me.TxtLbl1Dec.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLbl1Dec.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLbl1Dec.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLbl1Dec.AllowHelp = False
        Me.TxtLbl1Dec.AllowsNegative = False
        Me.TxtLbl1Dec.AllowsSpaces = True
        Me.TxtLbl1Dec.AllowType = False
        Me.TxtLbl1Dec.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtLbl1Dec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLbl1Dec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLbl1Dec.CharCase = False
        Me.TxtLbl1Dec.conStr = Nothing
        Me.TxtLbl1Dec.DecimalsPlaces = CType(0, Short)
        Me.TxtLbl1Dec.Enabled = False
        Me.TxtLbl1Dec.EnableHelpButton = False
        Me.TxtLbl1Dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLbl1Dec.ForeColor = System.Drawing.Color.Black
        Me.TxtLbl1Dec.HasParentCntrl = True
        Me.TxtLbl1Dec.HelpFieldName = ""
        Me.TxtLbl1Dec.HelpImage = Nothing
        Me.TxtLbl1Dec.HelpKeyField = ""
        Me.TxtLbl1Dec.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLbl1Dec.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLbl1Dec.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLbl1Dec.Location = New System.Drawing.Point(141, 156)
        Me.TxtLbl1Dec.MaxLength = 1
        Me.TxtLbl1Dec.MaxValue = 999999999999999.0R
        Me.TxtLbl1Dec.MinValue = 0R
        Me.TxtLbl1Dec.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtLbl1Dec.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtLbl1Dec.Name = "TxtLbl1Dec"
        Me.TxtLbl1Dec.OpenHelpUp = False
        Me.TxtLbl1Dec.PinCode = False
        Me.TxtLbl1Dec.Size = New System.Drawing.Size(36, 21)
        Me.TxtLbl1Dec.TabIndex = 654
        Me.TxtLbl1Dec.TableName = ""
        Me.TxtLbl1Dec.Text = "0"
        Me.TxtLbl1Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkLbl2Num
        '
        Me.ChkLbl2Num.AutoSize = True
        Me.ChkLbl2Num.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLbl2Num.ForeColor = System.Drawing.Color.Black
        Me.ChkLbl2Num.Location = New System.Drawing.Point(272, 157)
        Me.ChkLbl2Num.Name = "ChkLbl2Num"
        Me.ChkLbl2Num.Size = New System.Drawing.Size(71, 19)
        Me.ChkLbl2Num.TabIndex = 653
        Me.ChkLbl2Num.Text = "Number"
        Me.ChkLbl2Num.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLbl2Num.UseVisualStyleBackColor = True
        '
        'ChkMedBatch
        '
        Me.ChkMedBatch.AutoSize = True
        Me.ChkMedBatch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMedBatch.ForeColor = System.Drawing.Color.Black
        Me.ChkMedBatch.Location = New System.Drawing.Point(62, 228)
        Me.ChkMedBatch.Name = "ChkMedBatch"
        Me.ChkMedBatch.Size = New System.Drawing.Size(62, 19)
        Me.ChkMedBatch.TabIndex = 635
        Me.ChkMedBatch.Text = "Help ?"
        Me.ChkMedBatch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkMedBatch.UseVisualStyleBackColor = True
        '
        'ChkLblTot2
        '
        Me.ChkLblTot2.AutoSize = True
        Me.ChkLblTot2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLblTot2.ForeColor = System.Drawing.Color.Black
        Me.ChkLblTot2.Location = New System.Drawing.Point(272, 180)
        Me.ChkLblTot2.Name = "ChkLblTot2"
        Me.ChkLblTot2.Size = New System.Drawing.Size(80, 19)
        Me.ChkLblTot2.TabIndex = 580
        Me.ChkLblTot2.Text = "Print Total"
        Me.ChkLblTot2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLblTot2.UseVisualStyleBackColor = True
        '
        'btnTitleBack
        '
        Me.btnTitleBack.BackColor = System.Drawing.Color.AliceBlue
        Me.btnTitleBack.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitleBack.FlatAppearance.BorderSize = 3
        Me.btnTitleBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitleBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTitleBack.Location = New System.Drawing.Point(721, 392)
        Me.btnTitleBack.Name = "btnTitleBack"
        Me.btnTitleBack.Size = New System.Drawing.Size(62, 22)
        Me.btnTitleBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Redbutt
        Me.btnTitleBack.TabIndex = 51
        Me.btnTitleBack.TabStop = False
        Me.btnTitleBack.Text = "Back"
        Me.btnTitleBack.UseVisualStyleBackColor = False
        '
        'TxtBussLine
        '
        Me.TxtBussLine.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBussLine.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBussLine.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBussLine.AllowHelp = False
        Me.TxtBussLine.AllowsNegative = False
        Me.TxtBussLine.AllowsSpaces = True
        Me.TxtBussLine.AllowType = False
        Me.TxtBussLine.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtBussLine.CharCase = True
        Me.TxtBussLine.conStr = Nothing
        Me.TxtBussLine.DecimalsPlaces = CType(0, Short)
        Me.TxtBussLine.EnableHelpButton = False
        Me.TxtBussLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBussLine.ForeColor = System.Drawing.Color.Black
        Me.TxtBussLine.HasParentCntrl = True
        Me.TxtBussLine.HelpFieldName = ""
        Me.TxtBussLine.HelpImage = Nothing
        Me.TxtBussLine.HelpKeyField = ""
        Me.TxtBussLine.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBussLine.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBussLine.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBussLine.Location = New System.Drawing.Point(512, 243)
        Me.TxtBussLine.MaxLength = 100
        Me.TxtBussLine.MaxValue = 999999999999999.0R
        Me.TxtBussLine.MinValue = 0R
        Me.TxtBussLine.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtBussLine.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtBussLine.Name = "TxtBussLine"
        Me.TxtBussLine.OpenHelpUp = False
        Me.TxtBussLine.PinCode = False
        Me.TxtBussLine.Size = New System.Drawing.Size(271, 21)
        Me.TxtBussLine.TabIndex = 35
        Me.TxtBussLine.TableName = ""
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.White
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(411, 246)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(94, 15)
        Me.Label120.TabIndex = 578
        Me.Label120.Text = "Bussiness Line"
        '
        'TxtSUPPP
        '
        Me.TxtSUPPP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSUPPP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSUPPP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSUPPP.AllowHelp = False
        Me.TxtSUPPP.AllowsNegative = False
        Me.TxtSUPPP.AllowsSpaces = True
        Me.TxtSUPPP.AllowType = False
        Me.TxtSUPPP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSUPPP.CharCase = True
        Me.TxtSUPPP.conStr = Nothing
        Me.TxtSUPPP.DecimalsPlaces = CType(0, Short)
        Me.TxtSUPPP.EnableHelpButton = False
        Me.TxtSUPPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSUPPP.ForeColor = System.Drawing.Color.Black
        Me.TxtSUPPP.HasParentCntrl = True
        Me.TxtSUPPP.HelpFieldName = ""
        Me.TxtSUPPP.HelpImage = Nothing
        Me.TxtSUPPP.HelpKeyField = ""
        Me.TxtSUPPP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSUPPP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSUPPP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSUPPP.Location = New System.Drawing.Point(512, 216)
        Me.TxtSUPPP.MaxLength = 100
        Me.TxtSUPPP.MaxValue = 999999999999999.0R
        Me.TxtSUPPP.MinValue = 0R
        Me.TxtSUPPP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtSUPPP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtSUPPP.Name = "TxtSUPPP"
        Me.TxtSUPPP.OpenHelpUp = False
        Me.TxtSUPPP.PinCode = False
        Me.TxtSUPPP.Size = New System.Drawing.Size(271, 21)
        Me.TxtSUPPP.TabIndex = 34
        Me.TxtSUPPP.TableName = ""
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.White
        Me.Label121.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(411, 219)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(94, 15)
        Me.Label121.TabIndex = 576
        Me.Label121.Text = "Consignee Title"
        '
        'TxtCUSTP
        '
        Me.TxtCUSTP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCUSTP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCUSTP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCUSTP.AllowHelp = False
        Me.TxtCUSTP.AllowsNegative = False
        Me.TxtCUSTP.AllowsSpaces = True
        Me.TxtCUSTP.AllowType = False
        Me.TxtCUSTP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCUSTP.CharCase = True
        Me.TxtCUSTP.conStr = Nothing
        Me.TxtCUSTP.DecimalsPlaces = CType(0, Short)
        Me.TxtCUSTP.EnableHelpButton = False
        Me.TxtCUSTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCUSTP.ForeColor = System.Drawing.Color.Black
        Me.TxtCUSTP.HasParentCntrl = True
        Me.TxtCUSTP.HelpFieldName = ""
        Me.TxtCUSTP.HelpImage = Nothing
        Me.TxtCUSTP.HelpKeyField = ""
        Me.TxtCUSTP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCUSTP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCUSTP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCUSTP.Location = New System.Drawing.Point(512, 189)
        Me.TxtCUSTP.MaxLength = 100
        Me.TxtCUSTP.MaxValue = 999999999999999.0R
        Me.TxtCUSTP.MinValue = 0R
        Me.TxtCUSTP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtCUSTP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtCUSTP.Name = "TxtCUSTP"
        Me.TxtCUSTP.OpenHelpUp = False
        Me.TxtCUSTP.PinCode = False
        Me.TxtCUSTP.Size = New System.Drawing.Size(271, 21)
        Me.TxtCUSTP.TabIndex = 33
        Me.TxtCUSTP.TableName = ""
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.White
        Me.Label122.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(411, 192)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(81, 15)
        Me.Label122.TabIndex = 575
        Me.Label122.Text = "Receiver Title"
        '
        'TxtTransP
        '
        Me.TxtTransP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTransP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransP.AllowHelp = False
        Me.TxtTransP.AllowsNegative = False
        Me.TxtTransP.AllowsSpaces = True
        Me.TxtTransP.AllowType = False
        Me.TxtTransP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTransP.CharCase = True
        Me.TxtTransP.conStr = Nothing
        Me.TxtTransP.DecimalsPlaces = CType(0, Short)
        Me.TxtTransP.EnableHelpButton = False
        Me.TxtTransP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransP.ForeColor = System.Drawing.Color.Black
        Me.TxtTransP.HasParentCntrl = True
        Me.TxtTransP.HelpFieldName = ""
        Me.TxtTransP.HelpImage = Nothing
        Me.TxtTransP.HelpKeyField = ""
        Me.TxtTransP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTransP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransP.Location = New System.Drawing.Point(512, 139)
        Me.TxtTransP.MaxLength = 100
        Me.TxtTransP.MaxValue = 999999999999999.0R
        Me.TxtTransP.MinValue = 0R
        Me.TxtTransP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtTransP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtTransP.Name = "TxtTransP"
        Me.TxtTransP.OpenHelpUp = False
        Me.TxtTransP.PinCode = False
        Me.TxtTransP.Size = New System.Drawing.Size(271, 21)
        Me.TxtTransP.TabIndex = 31
        Me.TxtTransP.TableName = ""
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.White
        Me.Label123.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(411, 142)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(87, 15)
        Me.Label123.TabIndex = 574
        Me.Label123.Text = "Transportation"
        '
        'ChkLbl2date
        '
        Me.ChkLbl2date.AutoSize = True
        Me.ChkLbl2date.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLbl2date.ForeColor = System.Drawing.Color.Black
        Me.ChkLbl2date.Location = New System.Drawing.Point(62, 205)
        Me.ChkLbl2date.Name = "ChkLbl2date"
        Me.ChkLbl2date.Size = New System.Drawing.Size(109, 19)
        Me.ChkLbl2date.TabIndex = 636
        Me.ChkLbl2date.Text = "Date Column ?"
        Me.ChkLbl2date.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLbl2date.UseVisualStyleBackColor = True
        '
        'ChkLblTot1
        '
        Me.ChkLblTot1.AutoSize = True
        Me.ChkLblTot1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLblTot1.ForeColor = System.Drawing.Color.Black
        Me.ChkLblTot1.Location = New System.Drawing.Point(62, 180)
        Me.ChkLblTot1.Name = "ChkLblTot1"
        Me.ChkLblTot1.Size = New System.Drawing.Size(80, 19)
        Me.ChkLblTot1.TabIndex = 579
        Me.ChkLblTot1.Text = "Print Total"
        Me.ChkLblTot1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLblTot1.UseVisualStyleBackColor = True
        '
        'ChkLbl1Num
        '
        Me.ChkLbl1Num.AutoSize = True
        Me.ChkLbl1Num.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLbl1Num.ForeColor = System.Drawing.Color.Black
        Me.ChkLbl1Num.Location = New System.Drawing.Point(62, 157)
        Me.ChkLbl1Num.Name = "ChkLbl1Num"
        Me.ChkLbl1Num.Size = New System.Drawing.Size(71, 19)
        Me.ChkLbl1Num.TabIndex = 652
        Me.ChkLbl1Num.Text = "Number"
        Me.ChkLbl1Num.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLbl1Num.UseVisualStyleBackColor = True
        '
        'ChkPrnICd1
        '
        Me.ChkPrnICd1.AutoSize = True
        Me.ChkPrnICd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnICd1.ForeColor = System.Drawing.Color.Black
        Me.ChkPrnICd1.Location = New System.Drawing.Point(62, 133)
        Me.ChkPrnICd1.Name = "ChkPrnICd1"
        Me.ChkPrnICd1.Size = New System.Drawing.Size(129, 19)
        Me.ChkPrnICd1.TabIndex = 663
        Me.ChkPrnICd1.Text = "Is this Item Code ?"
        Me.ChkPrnICd1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkPrnICd1.UseVisualStyleBackColor = True
        '
        'btnCopySetup
        '
        Me.btnCopySetup.BackColor = System.Drawing.Color.Honeydew
        Me.btnCopySetup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCopySetup.FlatAppearance.BorderSize = 2
        Me.btnCopySetup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopySetup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCopySetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopySetup.ImageKey = "(none)"
        Me.btnCopySetup.Location = New System.Drawing.Point(11, 4)
        Me.btnCopySetup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCopySetup.Name = "btnCopySetup"
        Me.btnCopySetup.Size = New System.Drawing.Size(171, 23)
        Me.btnCopySetup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Redbutt
        Me.btnCopySetup.TabIndex = 523
        Me.btnCopySetup.Text = "Copy setup from other Company"
        Me.btnCopySetup.UseVisualStyleBackColor = False
        '
        'PnlCopyOld
        '
        Me.PnlCopyOld.BackColor = System.Drawing.Color.Ivory
        Me.PnlCopyOld.Controls.Add(Me.BtnCopyExit)
        Me.PnlCopyOld.Controls.Add(Me.BtnCopyOk)
        Me.PnlCopyOld.Controls.Add(Me.Label128)
        Me.PnlCopyOld.Controls.Add(Me.Label129)
        Me.PnlCopyOld.Controls.Add(Me.CboCmp)
        Me.PnlCopyOld.DbFieldNames = Nothing
        Me.PnlCopyOld.DbPassword = ""
        Me.PnlCopyOld.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\ACCDATA.Mdb"
        Me.PnlCopyOld.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.PnlCopyOld.DbTableName = "GOODS"
        Me.PnlCopyOld.DesignChngOn = False
        Me.PnlCopyOld.Location = New System.Drawing.Point(1, 32)
        Me.PnlCopyOld.Name = "PnlCopyOld"
        Me.PnlCopyOld.SetDbFldToQry = False
        Me.PnlCopyOld.Size = New System.Drawing.Size(799, 483)
        Me.PnlCopyOld.TabIndex = 541
        Me.PnlCopyOld.Visible = False
        '
        'BtnCopyExit
        '
        Me.BtnCopyExit.Location = New System.Drawing.Point(64, 207)
        Me.BtnCopyExit.Name = "BtnCopyExit"
        Me.BtnCopyExit.Size = New System.Drawing.Size(56, 40)
        Me.BtnCopyExit.TabIndex = 8
        Me.BtnCopyExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        '
        'BtnCopyOk
        '
        Me.BtnCopyOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCopyOk.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCopyOk.FlatAppearance.BorderSize = 2
        Me.BtnCopyOk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopyOk.ForeColor = System.Drawing.Color.Maroon
        Me.BtnCopyOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCopyOk.ImageKey = "(none)"
        Me.BtnCopyOk.Location = New System.Drawing.Point(633, 201)
        Me.BtnCopyOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCopyOk.Name = "BtnCopyOk"
        Me.BtnCopyOk.Size = New System.Drawing.Size(56, 40)
        Me.BtnCopyOk.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Redbutt
        Me.BtnCopyOk.TabIndex = 98
        Me.BtnCopyOk.Text = "Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnCopyOk.UseVisualStyleBackColor = False
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(61, 174)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(67, 15)
        Me.Label128.TabIndex = 271
        Me.Label128.Text = "Copy From"
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label129.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(0, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(799, 24)
        Me.Label129.TabIndex = 97
        Me.Label129.Text = "COPY GST SETUP"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboCmp
        '
        Me.CboCmp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboCmp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboCmp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCmp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCmp.FormattingEnabled = True
        Me.CboCmp.Location = New System.Drawing.Point(134, 170)
        Me.CboCmp.MaxLength = 35
        Me.CboCmp.Name = "CboCmp"
        Me.CboCmp.Size = New System.Drawing.Size(555, 23)
        Me.CboCmp.TabIndex = 2
        '
        'PnlBankOthDet
        '
        Me.PnlBankOthDet.BackColor = System.Drawing.Color.FloralWhite
        Me.PnlBankOthDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlBankOthDet.Controls.Add(Me.Label184)
        Me.PnlBankOthDet.Controls.Add(Me.Label176)
        Me.PnlBankOthDet.Controls.Add(Me.Label177)
        Me.PnlBankOthDet.Controls.Add(Me.TxtMicrCd2)
        Me.PnlBankOthDet.Controls.Add(Me.Label178)
        Me.PnlBankOthDet.Controls.Add(Me.TxtBranchNm2)
        Me.PnlBankOthDet.Controls.Add(Me.Label179)
        Me.PnlBankOthDet.Controls.Add(Me.CboAcType2)
        Me.PnlBankOthDet.Controls.Add(Me.Label180)
        Me.PnlBankOthDet.Controls.Add(Me.TxtBSRCd2)
        Me.PnlBankOthDet.Controls.Add(Me.Label181)
        Me.PnlBankOthDet.Controls.Add(Me.TxtBName2)
        Me.PnlBankOthDet.Controls.Add(Me.TxtAcNo2)
        Me.PnlBankOthDet.Controls.Add(Me.Label182)
        Me.PnlBankOthDet.Controls.Add(Me.TxtIFSC2)
        Me.PnlBankOthDet.Controls.Add(Me.Label183)
        Me.PnlBankOthDet.Controls.Add(Me.Label135)
        Me.PnlBankOthDet.Controls.Add(Me.TxtMicrCd)
        Me.PnlBankOthDet.Controls.Add(Me.BtnBankBack)
        Me.PnlBankOthDet.Controls.Add(Me.Label136)
        Me.PnlBankOthDet.Controls.Add(Me.TxtBranchNm)
        Me.PnlBankOthDet.Controls.Add(Me.Label137)
        Me.PnlBankOthDet.Controls.Add(Me.CboAcType)
        Me.PnlBankOthDet.Controls.Add(Me.Label138)
        Me.PnlBankOthDet.Controls.Add(Me.TxtBSRCd)
        Me.PnlBankOthDet.Controls.Add(Me.Label142)
        Me.PnlBankOthDet.Controls.Add(Me.TxtBName)
        Me.PnlBankOthDet.Controls.Add(Me.Label6)
        Me.PnlBankOthDet.Controls.Add(Me.TxtAcNo)
        Me.PnlBankOthDet.Controls.Add(Me.Label2)
        Me.PnlBankOthDet.Controls.Add(Me.TxtIFSC)
        Me.PnlBankOthDet.Controls.Add(Me.Label1)
        Me.PnlBankOthDet.Location = New System.Drawing.Point(151, 112)
        Me.PnlBankOthDet.Name = "PnlBankOthDet"
        Me.PnlBankOthDet.Size = New System.Drawing.Size(418, 321)
        Me.PnlBankOthDet.TabIndex = 622
        Me.PnlBankOthDet.Visible = False
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.BackColor = System.Drawing.Color.Transparent
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(23, 49)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(17, 15)
        Me.Label184.TabIndex = 547
        Me.Label184.Text = "1."
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.BackColor = System.Drawing.Color.Transparent
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(23, 185)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(17, 15)
        Me.Label176.TabIndex = 546
        Me.Label176.Text = "2."
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.Transparent
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(267, 235)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(38, 15)
        Me.Label177.TabIndex = 545
        Me.Label177.Text = "MICR"
        '
        'TxtMicrCd2
        '
        Me.TxtMicrCd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMicrCd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMicrCd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd2.AllowHelp = False
        Me.TxtMicrCd2.AllowsNegative = False
        Me.TxtMicrCd2.AllowsSpaces = True
        Me.TxtMicrCd2.AllowType = False
        Me.TxtMicrCd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtMicrCd2.CharCase = True
        Me.TxtMicrCd2.conStr = Nothing
        Me.TxtMicrCd2.DecimalsPlaces = CType(0, Short)
        Me.TxtMicrCd2.EnableHelpButton = False
        Me.TxtMicrCd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMicrCd2.ForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd2.HasParentCntrl = True
        Me.TxtMicrCd2.HelpFieldName = ""
        Me.TxtMicrCd2.HelpImage = Nothing
        Me.TxtMicrCd2.HelpKeyField = ""
        Me.TxtMicrCd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMicrCd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMicrCd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd2.Location = New System.Drawing.Point(309, 232)
        Me.TxtMicrCd2.MaxLength = 10
        Me.TxtMicrCd2.MaxValue = 999999999999999.0R
        Me.TxtMicrCd2.MinValue = 0R
        Me.TxtMicrCd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtMicrCd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtMicrCd2.Name = "TxtMicrCd2"
        Me.TxtMicrCd2.OpenHelpUp = False
        Me.TxtMicrCd2.PinCode = False
        Me.TxtMicrCd2.Size = New System.Drawing.Size(84, 21)
        Me.TxtMicrCd2.TabIndex = 16
        Me.TxtMicrCd2.TableName = ""
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.BackColor = System.Drawing.Color.Transparent
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(47, 288)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(83, 15)
        Me.Label178.TabIndex = 544
        Me.Label178.Text = "Branch Name"
        '
        'TxtBranchNm2
        '
        Me.TxtBranchNm2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBranchNm2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranchNm2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm2.AllowHelp = False
        Me.TxtBranchNm2.AllowsNegative = False
        Me.TxtBranchNm2.AllowsSpaces = True
        Me.TxtBranchNm2.AllowType = False
        Me.TxtBranchNm2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtBranchNm2.CharCase = True
        Me.TxtBranchNm2.conStr = Nothing
        Me.TxtBranchNm2.DecimalsPlaces = CType(0, Short)
        Me.TxtBranchNm2.EnableHelpButton = False
        Me.TxtBranchNm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBranchNm2.ForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm2.HasParentCntrl = True
        Me.TxtBranchNm2.HelpFieldName = ""
        Me.TxtBranchNm2.HelpImage = Nothing
        Me.TxtBranchNm2.HelpKeyField = ""
        Me.TxtBranchNm2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBranchNm2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranchNm2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm2.Location = New System.Drawing.Point(134, 285)
        Me.TxtBranchNm2.MaxValue = 999999999999999.0R
        Me.TxtBranchNm2.MinValue = 0R
        Me.TxtBranchNm2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtBranchNm2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtBranchNm2.Name = "TxtBranchNm2"
        Me.TxtBranchNm2.OpenHelpUp = False
        Me.TxtBranchNm2.PinCode = False
        Me.TxtBranchNm2.Size = New System.Drawing.Size(259, 21)
        Me.TxtBranchNm2.TabIndex = 15
        Me.TxtBranchNm2.TableName = ""
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(47, 262)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(48, 15)
        Me.Label179.TabIndex = 543
        Me.Label179.Text = "A/c type"
        '
        'CboAcType2
        '
        Me.CboAcType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAcType2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAcType2.FormattingEnabled = True
        Me.CboAcType2.Items.AddRange(New Object() {"", "Current", "Saving"})
        Me.CboAcType2.Location = New System.Drawing.Point(134, 258)
        Me.CboAcType2.Name = "CboAcType2"
        Me.CboAcType2.Size = New System.Drawing.Size(83, 23)
        Me.CboAcType2.TabIndex = 14
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.Transparent
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(242, 262)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(64, 15)
        Me.Label180.TabIndex = 542
        Me.Label180.Text = "BSR Code"
        '
        'TxtBSRCd2
        '
        Me.TxtBSRCd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBSRCd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBSRCd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd2.AllowHelp = False
        Me.TxtBSRCd2.AllowsNegative = False
        Me.TxtBSRCd2.AllowsSpaces = True
        Me.TxtBSRCd2.AllowType = False
        Me.TxtBSRCd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtBSRCd2.CharCase = True
        Me.TxtBSRCd2.conStr = Nothing
        Me.TxtBSRCd2.DecimalsPlaces = CType(0, Short)
        Me.TxtBSRCd2.EnableHelpButton = False
        Me.TxtBSRCd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBSRCd2.ForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd2.HasParentCntrl = True
        Me.TxtBSRCd2.HelpFieldName = ""
        Me.TxtBSRCd2.HelpImage = Nothing
        Me.TxtBSRCd2.HelpKeyField = ""
        Me.TxtBSRCd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBSRCd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBSRCd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd2.Location = New System.Drawing.Point(309, 259)
        Me.TxtBSRCd2.MaxLength = 10
        Me.TxtBSRCd2.MaxValue = 999999999999999.0R
        Me.TxtBSRCd2.MinValue = 0R
        Me.TxtBSRCd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtBSRCd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtBSRCd2.Name = "TxtBSRCd2"
        Me.TxtBSRCd2.OpenHelpUp = False
        Me.TxtBSRCd2.PinCode = False
        Me.TxtBSRCd2.Size = New System.Drawing.Size(84, 21)
        Me.TxtBSRCd2.TabIndex = 17
        Me.TxtBSRCd2.TableName = ""
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.Transparent
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(47, 185)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(72, 15)
        Me.Label181.TabIndex = 539
        Me.Label181.Text = "Bank Name"
        '
        'TxtBName2
        '
        Me.TxtBName2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBName2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBName2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBName2.AllowHelp = False
        Me.TxtBName2.AllowsNegative = False
        Me.TxtBName2.AllowsSpaces = True
        Me.TxtBName2.AllowType = False
        Me.TxtBName2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtBName2.CharCase = True
        Me.TxtBName2.conStr = Nothing
        Me.TxtBName2.DecimalsPlaces = CType(0, Short)
        Me.TxtBName2.EnableHelpButton = False
        Me.TxtBName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBName2.ForeColor = System.Drawing.Color.Black
        Me.TxtBName2.HasParentCntrl = True
        Me.TxtBName2.HelpFieldName = ""
        Me.TxtBName2.HelpImage = Nothing
        Me.TxtBName2.HelpKeyField = ""
        Me.TxtBName2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBName2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBName2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBName2.Location = New System.Drawing.Point(134, 182)
        Me.TxtBName2.MaxValue = 999999999999999.0R
        Me.TxtBName2.MinValue = 0R
        Me.TxtBName2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtBName2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtBName2.Name = "TxtBName2"
        Me.TxtBName2.OpenHelpUp = False
        Me.TxtBName2.PinCode = False
        Me.TxtBName2.Size = New System.Drawing.Size(259, 21)
        Me.TxtBName2.TabIndex = 11
        Me.TxtBName2.TableName = ""
        '
        'TxtAcNo2
        '
        Me.TxtAcNo2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAcNo2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcNo2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcNo2.AllowHelp = False
        Me.TxtAcNo2.AllowsNegative = False
        Me.TxtAcNo2.AllowsSpaces = True
        Me.TxtAcNo2.AllowType = False
        Me.TxtAcNo2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAcNo2.CharCase = True
        Me.TxtAcNo2.conStr = Nothing
        Me.TxtAcNo2.DecimalsPlaces = CType(0, Short)
        Me.TxtAcNo2.EnableHelpButton = False
        Me.TxtAcNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAcNo2.ForeColor = System.Drawing.Color.Black
        Me.TxtAcNo2.HasParentCntrl = True
        Me.TxtAcNo2.HelpFieldName = ""
        Me.TxtAcNo2.HelpImage = Nothing
        Me.TxtAcNo2.HelpKeyField = ""
        Me.TxtAcNo2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAcNo2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcNo2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcNo2.Location = New System.Drawing.Point(134, 208)
        Me.TxtAcNo2.MaxValue = 999999999999999.0R
        Me.TxtAcNo2.MinValue = 0R
        Me.TxtAcNo2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtAcNo2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtAcNo2.Name = "TxtAcNo2"
        Me.TxtAcNo2.OpenHelpUp = False
        Me.TxtAcNo2.PinCode = False
        Me.TxtAcNo2.Size = New System.Drawing.Size(200, 21)
        Me.TxtAcNo2.TabIndex = 12
        Me.TxtAcNo2.TableName = ""
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.Transparent
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(47, 211)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(45, 15)
        Me.Label182.TabIndex = 540
        Me.Label182.Text = "A/c No."
        '
        'TxtIFSC2
        '
        Me.TxtIFSC2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIFSC2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIFSC2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIFSC2.AllowHelp = False
        Me.TxtIFSC2.AllowsNegative = False
        Me.TxtIFSC2.AllowsSpaces = True
        Me.TxtIFSC2.AllowType = False
        Me.TxtIFSC2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIFSC2.CharCase = True
        Me.TxtIFSC2.conStr = Nothing
        Me.TxtIFSC2.DecimalsPlaces = CType(0, Short)
        Me.TxtIFSC2.EnableHelpButton = False
        Me.TxtIFSC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIFSC2.ForeColor = System.Drawing.Color.Black
        Me.TxtIFSC2.HasParentCntrl = True
        Me.TxtIFSC2.HelpFieldName = ""
        Me.TxtIFSC2.HelpImage = Nothing
        Me.TxtIFSC2.HelpKeyField = ""
        Me.TxtIFSC2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIFSC2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIFSC2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIFSC2.Location = New System.Drawing.Point(134, 232)
        Me.TxtIFSC2.MaxLength = 15
        Me.TxtIFSC2.MaxValue = 999999999999999.0R
        Me.TxtIFSC2.MinValue = 0R
        Me.TxtIFSC2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtIFSC2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtIFSC2.Name = "TxtIFSC2"
        Me.TxtIFSC2.OpenHelpUp = False
        Me.TxtIFSC2.PinCode = False
        Me.TxtIFSC2.Size = New System.Drawing.Size(131, 21)
        Me.TxtIFSC2.TabIndex = 13
        Me.TxtIFSC2.TableName = ""
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(47, 235)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(65, 15)
        Me.Label183.TabIndex = 541
        Me.Label183.Text = "IFSC Code"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.FloralWhite
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(268, 99)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(38, 15)
        Me.Label135.TabIndex = 515
        Me.Label135.Text = "MICR"
        '
        'TxtMicrCd
        '
        Me.TxtMicrCd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMicrCd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMicrCd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd.AllowHelp = False
        Me.TxtMicrCd.AllowsNegative = False
        Me.TxtMicrCd.AllowsSpaces = True
        Me.TxtMicrCd.AllowType = False
        Me.TxtMicrCd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtMicrCd.CharCase = True
        Me.TxtMicrCd.conStr = Nothing
        Me.TxtMicrCd.DecimalsPlaces = CType(0, Short)
        Me.TxtMicrCd.EnableHelpButton = False
        Me.TxtMicrCd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMicrCd.ForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd.HasParentCntrl = True
        Me.TxtMicrCd.HelpFieldName = ""
        Me.TxtMicrCd.HelpImage = Nothing
        Me.TxtMicrCd.HelpKeyField = ""
        Me.TxtMicrCd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMicrCd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMicrCd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMicrCd.Location = New System.Drawing.Point(309, 96)
        Me.TxtMicrCd.MaxLength = 10
        Me.TxtMicrCd.MaxValue = 999999999999999.0R
        Me.TxtMicrCd.MinValue = 0R
        Me.TxtMicrCd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtMicrCd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtMicrCd.Name = "TxtMicrCd"
        Me.TxtMicrCd.OpenHelpUp = False
        Me.TxtMicrCd.PinCode = False
        Me.TxtMicrCd.Size = New System.Drawing.Size(84, 21)
        Me.TxtMicrCd.TabIndex = 6
        Me.TxtMicrCd.TableName = ""
        '
        'BtnBankBack
        '
        Me.BtnBankBack.BackColor = System.Drawing.Color.White
        Me.BtnBankBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBankBack.FlatAppearance.BorderSize = 2
        Me.BtnBankBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBankBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBankBack.ImageKey = "(none)"
        Me.BtnBankBack.Location = New System.Drawing.Point(371, 4)
        Me.BtnBankBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBankBack.Name = "BtnBankBack"
        Me.BtnBankBack.Size = New System.Drawing.Size(40, 24)
        Me.BtnBankBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Redbutt
        Me.BtnBankBack.TabIndex = 18
        Me.BtnBankBack.Text = "Back"
        Me.BtnBankBack.UseVisualStyleBackColor = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.FloralWhite
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(47, 152)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(83, 15)
        Me.Label136.TabIndex = 401
        Me.Label136.Text = "Branch Name"
        '
        'TxtBranchNm
        '
        Me.TxtBranchNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBranchNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranchNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm.AllowHelp = False
        Me.TxtBranchNm.AllowsNegative = False
        Me.TxtBranchNm.AllowsSpaces = True
        Me.TxtBranchNm.AllowType = False
        Me.TxtBranchNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtBranchNm.CharCase = True
        Me.TxtBranchNm.conStr = Nothing
        Me.TxtBranchNm.DecimalsPlaces = CType(0, Short)
        Me.TxtBranchNm.EnableHelpButton = False
        Me.TxtBranchNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBranchNm.ForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm.HasParentCntrl = True
        Me.TxtBranchNm.HelpFieldName = ""
        Me.TxtBranchNm.HelpImage = Nothing
        Me.TxtBranchNm.HelpKeyField = ""
        Me.TxtBranchNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBranchNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranchNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm.Location = New System.Drawing.Point(134, 149)
        Me.TxtBranchNm.MaxValue = 999999999999999.0R
        Me.TxtBranchNm.MinValue = 0R
        Me.TxtBranchNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtBranchNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Simple
        Me.TxtBranchNm.Name = "TxtBranchNm"
        Me.TxtBranchNm.OpenHelpUp = False
        Me.TxtBranchNm.PinCode = False
        Me.TxtBranchNm.Size = New System.Drawing.Size(259, 21)
        Me.TxtBranchNm.TabIndex = 5
        Me.TxtBranchNm.TableName = ""
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.FloralWhite
        Me.Label137.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(47, 125)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(78, 15)
        Me.Label137.TabIndex = 399
        Me.Label137.Text = "Account Type"
        '
        'CboAcType
        '
        Me.CboAcType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAcType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAcType.FormattingEnabled = True
        Me.CboAcType.Items.AddRange(New Object() {"", "Current", "Saving"})
        Me.CboAcType.Location = New System.Drawing.Point(134, 121)
        Me.CboAcType.Name = "CboAcType"
        Me.CboAcType.Size = New System.Drawing.Size(83, 23)
        Me.CboAcType.TabIndex = 4
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.FloralWhite
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(245, 125)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(64, 15)
        Me.Label138.TabIndex = 357
        Me.Label138.Text = "BSR Code"
        '
        'TxtBSRCd
        '
        Me.TxtBSRCd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBSRCd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBSRCd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.AllowHelp = False
        Me.TxtBSRCd.AllowsNegative = False
        Me.TxtBSRCd.AllowsSpaces = True
    End Sub

End Class
End Namespace
