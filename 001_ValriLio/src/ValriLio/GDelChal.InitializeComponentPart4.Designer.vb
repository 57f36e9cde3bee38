Namespace ValriLio
Partial Class GDelChal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.TxtConGSTNO.Name = "TxtConGSTNO"
        Me.TxtConGSTNO.OpenHelpUp = False
        Me.TxtConGSTNO.PinCode = False
        Me.TxtConGSTNO.Size = New System.Drawing.Size(349, 21)
        Me.TxtConGSTNO.TabIndex = 2
        Me.TxtConGSTNO.TableName = ""
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 76)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 15)
        Me.Label28.TabIndex = 290
        Me.Label28.Text = "GST No."
        '
        'TxtConNm
        '
        Me.TxtConNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtConNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtConNm.AllowHelp = False
        Me.TxtConNm.AllowsNegative = False
        Me.TxtConNm.AllowsSpaces = True
        Me.TxtConNm.AllowType = False
        Me.TxtConNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
        Me.TxtConNm.CharCase = True
        Me.TxtConNm.conStr = Nothing
        Me.TxtConNm.DecimalsPlaces = CType(0, Short)
        Me.TxtConNm.EnableHelpButton = False
        Me.TxtConNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConNm.ForeColor = System.Drawing.Color.Black
        Me.TxtConNm.HasParentCntrl = True
        Me.TxtConNm.HelpFieldName = ""
        Me.TxtConNm.HelpImage = Nothing
        Me.TxtConNm.HelpKeyField = ""
        Me.TxtConNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtConNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtConNm.Location = New System.Drawing.Point(129, 46)
        Me.TxtConNm.MaxLength = 50
        Me.TxtConNm.MaxValue = 999999999999999.0R
        Me.TxtConNm.MinValue = 0.0R
        Me.TxtConNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryField
        Me.TxtConNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
        Me.TxtConNm.Name = "TxtConNm"
        Me.TxtConNm.OpenHelpUp = False
        Me.TxtConNm.PinCode = False
        Me.TxtConNm.Size = New System.Drawing.Size(349, 21)
        Me.TxtConNm.TabIndex = 1
        Me.TxtConNm.TableName = ""
        '
        'CboCONState
        '
        Me.CboCONState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboCONState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboCONState.BackColor = System.Drawing.Color.White
        Me.CboCONState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCONState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCONState.FormattingEnabled = True
        Me.CboCONState.Location = New System.Drawing.Point(129, 243)
        Me.CboCONState.MaxLength = 20
        Me.CboCONState.Name = "CboCONState"
        Me.CboCONState.Size = New System.Drawing.Size(349, 23)
        Me.CboCONState.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(16, 247)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 15)
        Me.Label24.TabIndex = 288
        Me.Label24.Text = "State"
        '
        'LblNAME
        '
        Me.LblNAME.AutoSize = True
        Me.LblNAME.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNAME.Location = New System.Drawing.Point(16, 49)
        Me.LblNAME.Name = "LblNAME"
        Me.LblNAME.Size = New System.Drawing.Size(105, 15)
        Me.LblNAME.TabIndex = 286
        Me.LblNAME.Text = "Consignee Name"
        '
        'BtnConBack
        '
        Me.BtnConBack.BackColor = System.Drawing.Color.White
        Me.BtnConBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnConBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnConBack.FlatAppearance.BorderSize = 2
        Me.BtnConBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConBack.ForeColor = System.Drawing.Color.Red
        Me.BtnConBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConBack.ImageKey = "(none)"
        Me.BtnConBack.Location = New System.Drawing.Point(470, 3)
        Me.BtnConBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnConBack.Name = "BtnConBack"
        Me.BtnConBack.Size = New System.Drawing.Size(28, 26)
        Me.BtnConBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.BtnConBack.TabIndex = 288
        Me.BtnConBack.Text = "X"
        Me.BtnConBack.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 159)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 282
        Me.Label25.Text = "Road"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(16, 132)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 15)
        Me.Label26.TabIndex = 281
        Me.Label26.Text = "Building Name"
        '
        'TxtCONADD1
        '
        Me.TxtCONADD1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCONADD1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCONADD1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCONADD1.FormattingEnabled = True
        Me.TxtCONADD1.Location = New System.Drawing.Point(129, 128)
        Me.TxtCONADD1.MaxLength = 35
        Me.TxtCONADD1.Name = "TxtCONADD1"
        Me.TxtCONADD1.Size = New System.Drawing.Size(349, 23)
        Me.TxtCONADD1.TabIndex = 4
        '
        'TxtCONAREA
        '
        Me.TxtCONAREA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCONAREA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCONAREA.BackColor = System.Drawing.Color.White
        Me.TxtCONAREA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCONAREA.FormattingEnabled = True
        Me.TxtCONAREA.Location = New System.Drawing.Point(129, 183)
        Me.TxtCONAREA.MaxLength = 35
        Me.TxtCONAREA.Name = "TxtCONAREA"
        Me.TxtCONAREA.Size = New System.Drawing.Size(349, 23)
        Me.TxtCONAREA.TabIndex = 6
        '
        'cboCONcity
        '
        Me.cboCONcity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCONcity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCONcity.BackColor = System.Drawing.Color.White
        Me.cboCONcity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCONcity.FormattingEnabled = True
        Me.cboCONcity.Location = New System.Drawing.Point(129, 213)
        Me.cboCONcity.MaxLength = 20
        Me.cboCONcity.Name = "cboCONcity"
        Me.cboCONcity.Size = New System.Drawing.Size(243, 23)
        Me.cboCONcity.TabIndex = 7
        '
        'LblPIN
        '
        Me.LblPIN.AutoSize = True
        Me.LblPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPIN.Location = New System.Drawing.Point(387, 217)
        Me.LblPIN.Name = "LblPIN"
        Me.LblPIN.Size = New System.Drawing.Size(25, 15)
        Me.LblPIN.TabIndex = 280
        Me.LblPIN.Text = "Pin"
        '
        'TxtCONPIN
        '
        Me.TxtCONPIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCONPIN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCONPIN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCONPIN.AllowHelp = False
        Me.TxtCONPIN.AllowsNegative = False
        Me.TxtCONPIN.AllowsSpaces = True
        Me.TxtCONPIN.AllowType = False
        Me.TxtCONPIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
        Me.TxtCONPIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCONPIN.CharCase = False
        Me.TxtCONPIN.conStr = Nothing
        Me.TxtCONPIN.DecimalsPlaces = CType(0, Short)
        Me.TxtCONPIN.EnableHelpButton = False
        Me.TxtCONPIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCONPIN.ForeColor = System.Drawing.Color.Black
        Me.TxtCONPIN.HasParentCntrl = True
        Me.TxtCONPIN.HelpFieldName = ""
        Me.TxtCONPIN.HelpImage = Nothing
        Me.TxtCONPIN.HelpKeyField = ""
        Me.TxtCONPIN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCONPIN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCONPIN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCONPIN.Location = New System.Drawing.Point(421, 214)
        Me.TxtCONPIN.MaxLength = 6
        Me.TxtCONPIN.MaxValue = 999999999999999.0R
        Me.TxtCONPIN.MinValue = 0.0R
        Me.TxtCONPIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericField
        Me.TxtCONPIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
        Me.TxtCONPIN.Name = "TxtCONPIN"
        Me.TxtCONPIN.OpenHelpUp = False
        Me.TxtCONPIN.PinCode = True
        Me.TxtCONPIN.Size = New System.Drawing.Size(57, 21)
        Me.TxtCONPIN.TabIndex = 8
        Me.TxtCONPIN.TableName = ""
        '
        'LblADD1
        '
        Me.LblADD1.AutoSize = True
        Me.LblADD1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADD1.Location = New System.Drawing.Point(16, 104)
        Me.LblADD1.Name = "LblADD1"
        Me.LblADD1.Size = New System.Drawing.Size(74, 15)
        Me.LblADD1.TabIndex = 271
        Me.LblADD1.Text = "Building No."
        '
        'txtCONbuildno
        '
        Me.txtCONbuildno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCONbuildno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCONbuildno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCONbuildno.AllowHelp = False
        Me.txtCONbuildno.AllowsNegative = False
        Me.txtCONbuildno.AllowsSpaces = True
        Me.txtCONbuildno.AllowType = False
        Me.txtCONbuildno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
        Me.txtCONbuildno.CharCase = True
        Me.txtCONbuildno.conStr = Nothing
        Me.txtCONbuildno.DecimalsPlaces = CType(0, Short)
        Me.txtCONbuildno.EnableHelpButton = False
        Me.txtCONbuildno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCONbuildno.ForeColor = System.Drawing.Color.Black
        Me.txtCONbuildno.HasParentCntrl = True
        Me.txtCONbuildno.HelpFieldName = ""
        Me.txtCONbuildno.HelpImage = Nothing
        Me.txtCONbuildno.HelpKeyField = ""
        Me.txtCONbuildno.InActiveBackColor = System.Drawing.Color.White
        Me.txtCONbuildno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCONbuildno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCONbuildno.Location = New System.Drawing.Point(129, 101)
        Me.txtCONbuildno.MaxLength = 35
        Me.txtCONbuildno.MaxValue = 999999999999999.0R
        Me.txtCONbuildno.MinValue = 0.0R
        Me.txtCONbuildno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryField
        Me.txtCONbuildno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
        Me.txtCONbuildno.Name = "txtCONbuildno"
        Me.txtCONbuildno.OpenHelpUp = False
        Me.txtCONbuildno.PinCode = False
        Me.txtCONbuildno.Size = New System.Drawing.Size(349, 21)
        Me.txtCONbuildno.TabIndex = 3
        Me.txtCONbuildno.TableName = ""
        '
        'TxtCONADD2
        '
        Me.TxtCONADD2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCONADD2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCONADD2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCONADD2.AllowHelp = False
        Me.TxtCONADD2.AllowsNegative = False
        Me.TxtCONADD2.AllowsSpaces = True
        Me.TxtCONADD2.AllowType = False
        Me.TxtCONADD2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
        Me.TxtCONADD2.CharCase = True
        Me.TxtCONADD2.conStr = Nothing
        Me.TxtCONADD2.DecimalsPlaces = CType(0, Short)
        Me.TxtCONADD2.EnableHelpButton = False
        Me.TxtCONADD2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCONADD2.ForeColor = System.Drawing.Color.Black
        Me.TxtCONADD2.HasParentCntrl = True
        Me.TxtCONADD2.HelpFieldName = ""
        Me.TxtCONADD2.HelpImage = Nothing
        Me.TxtCONADD2.HelpKeyField = ""
        Me.TxtCONADD2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCONADD2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCONADD2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCONADD2.Location = New System.Drawing.Point(129, 156)
        Me.TxtCONADD2.MaxLength = 35
        Me.TxtCONADD2.MaxValue = 999999999999999.0R
        Me.TxtCONADD2.MinValue = 0.0R
        Me.TxtCONADD2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryField
        Me.TxtCONADD2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
        Me.TxtCONADD2.Name = "TxtCONADD2"
        Me.TxtCONADD2.OpenHelpUp = False
        Me.TxtCONADD2.PinCode = False
        Me.TxtCONADD2.Size = New System.Drawing.Size(349, 21)
        Me.TxtCONADD2.TabIndex = 5
        Me.TxtCONADD2.TableName = ""
        '
        'LblAREA
        '
        Me.LblAREA.AutoSize = True
        Me.LblAREA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAREA.Location = New System.Drawing.Point(16, 187)
        Me.LblAREA.Name = "LblAREA"
        Me.LblAREA.Size = New System.Drawing.Size(32, 15)
        Me.LblAREA.TabIndex = 276
        Me.LblAREA.Text = "Area"
        '
        'LblCITY
        '
        Me.LblCITY.AutoSize = True
        Me.LblCITY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCITY.Location = New System.Drawing.Point(16, 217)
        Me.LblCITY.Name = "LblCITY"
        Me.LblCITY.Size = New System.Drawing.Size(27, 15)
        Me.LblCITY.TabIndex = 278
        Me.LblCITY.Text = "City"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(503, 32)
        Me.Label27.TabIndex = 284
        Me.Label27.Text = "CONSIGNEE DETAIL"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGOtherDet
        '
        Me.PnlGOtherDet.BackColor = System.Drawing.Color.Ivory
        Me.PnlGOtherDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGOtherDet.Controls.Add(Me.BtnGOtherDetBack)
        Me.PnlGOtherDet.Controls.Add(Me.DtGDate2)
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
        Me.PnlGOtherDet.Location = New System.Drawing.Point(0, 235)
        Me.PnlGOtherDet.Name = "PnlGOtherDet"
        Me.PnlGOtherDet.Size = New System.Drawing.Size(800, 208)
        Me.PnlGOtherDet.TabIndex = 539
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
        Me.BtnGOtherDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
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
        Me.DtGDate2.MaxDate = New Date(CType(0, Long))
        Me.DtGDate2.MinDate = New Date(CType(0, Long))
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
        Me.DtGDate1.MaxDate = New Date(CType(0, Long))
        Me.DtGDate1.MinDate = New Date(CType(0, Long))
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
        Me.TxtGText8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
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
        Me.TxtGText8.MinValue = 0.0R
        Me.TxtGText8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryField
        Me.TxtGText8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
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
        Me.TxtGText7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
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
        Me.TxtGText7.MinValue = 0.0R
        Me.TxtGText7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryField
        Me.TxtGText7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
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
        Me.TxtGText6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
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
        Me.TxtGText6.MinValue = 0.0R
        Me.TxtGText6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryField
        Me.TxtGText6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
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
        Me.TxtGText5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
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
        Me.TxtGText5.MinValue = 0.0R
        Me.TxtGText5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryField
        Me.TxtGText5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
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
        Me.TxtGNum4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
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
        Me.TxtGNum4.MinValue = 0.0R
        Me.TxtGNum4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericField
        Me.TxtGNum4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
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
        Me.TxtGNum3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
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
        Me.TxtGNum3.MinValue = 0.0R
        Me.TxtGNum3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericField
        Me.TxtGNum3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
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
        Me.TxtGNum2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapAllFirst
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
        Me.TxtGNum2.MinValue = 0.0R
        Me.TxtGNum2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericField
        Me.TxtGNum2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Mobile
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
End Sub
End Class
End Namespace
