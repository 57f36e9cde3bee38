Namespace ValriLio
Partial Class GJobwork
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.TxtNPack.CharCase = False
        Me.TxtNPack.conStr = Nothing
        Me.TxtNPack.DecimalsPlaces = CType(0, Short)
        Me.TxtNPack.EnableHelpButton = False
        Me.TxtNPack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNPack.ForeColor = System.Drawing.Color.Black
        Me.TxtNPack.HasParentCntrl = True
        Me.TxtNPack.HelpFieldName = ""
        Me.TxtNPack.HelpImage = Nothing
        Me.TxtNPack.HelpKeyField = ""
        Me.TxtNPack.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNPack.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNPack.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNPack.Location = New System.Drawing.Point(612, 27)
        Me.TxtNPack.MaxValue = 999999999999999.0R
        Me.TxtNPack.MinValue = 0.0R
        Me.TxtNPack.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustNumericFloat
        Me.TxtNPack.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtNPack.Name = "TxtNPack"
        Me.TxtNPack.OpenHelpUp = False
        Me.TxtNPack.PinCode = False
        Me.TxtNPack.Size = New System.Drawing.Size(76, 21)
        Me.TxtNPack.TabIndex = 5
        Me.TxtNPack.TableName = ""
        Me.TxtNPack.Text = "0"
        Me.TxtNPack.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Lavender
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(574, 9)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(153, 15)
        Me.Label82.TabIndex = 369
        Me.Label82.Text = "No. of packages or articles"
        '
        'cboPplace
        '
        Me.cboPplace.DropDownHeight = 300
        Me.cboPplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPplace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPplace.FormattingEnabled = True
        Me.cboPplace.IntegralHeight = False
        Me.cboPplace.Items.AddRange(New Object() {"Supply Meant For Export On Payment Of IGST", "Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST"})
        Me.cboPplace.Location = New System.Drawing.Point(380, 84)
        Me.cboPplace.Name = "cboPplace"
        Me.cboPplace.Size = New System.Drawing.Size(203, 23)
        Me.cboPplace.TabIndex = 9
        Me.cboPplace.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(284, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 15)
        Me.Label6.TabIndex = 345
        Me.Label6.Text = "Place of supply"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Lavender
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(458, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(87, 15)
        Me.Label38.TabIndex = 364
        Me.Label38.Text = "Vehicle/LR No."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 15)
        Me.Label5.TabIndex = 344
        Me.Label5.Text = "GST No."
        '
        'TxtVehicleNo
        '
        Me.TxtVehicleNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtVehicleNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVehicleNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtVehicleNo.AllowHelp = False
        Me.TxtVehicleNo.AllowsNegative = False
        Me.TxtVehicleNo.AllowsSpaces = True
        Me.TxtVehicleNo.AllowType = False
        Me.TxtVehicleNo.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtVehicleNo.CharCase = True
        Me.TxtVehicleNo.conStr = Nothing
        Me.TxtVehicleNo.DecimalsPlaces = CType(0, Short)
        Me.TxtVehicleNo.EnableHelpButton = False
        Me.TxtVehicleNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVehicleNo.ForeColor = System.Drawing.Color.Black
        Me.TxtVehicleNo.HasParentCntrl = True
        Me.TxtVehicleNo.HelpFieldName = ""
        Me.TxtVehicleNo.HelpImage = Nothing
        Me.TxtVehicleNo.HelpKeyField = ""
        Me.TxtVehicleNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtVehicleNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtVehicleNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtVehicleNo.Location = New System.Drawing.Point(458, 27)
        Me.TxtVehicleNo.MaxLength = 50
        Me.TxtVehicleNo.MaxValue = 999999999999999.0R
        Me.TxtVehicleNo.MinValue = 0.0R
        Me.TxtVehicleNo.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustAlphabetical
        Me.TxtVehicleNo.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtVehicleNo.Name = "TxtVehicleNo"
        Me.TxtVehicleNo.OpenHelpUp = False
        Me.TxtVehicleNo.PinCode = False
        Me.TxtVehicleNo.Size = New System.Drawing.Size(128, 21)
        Me.TxtVehicleNo.TabIndex = 4
        Me.TxtVehicleNo.TableName = ""
        '
        'LblPGstNo
        '
        Me.LblPGstNo.BackColor = System.Drawing.Color.White
        Me.LblPGstNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblPGstNo.Location = New System.Drawing.Point(87, 83)
        Me.LblPGstNo.Name = "LblPGstNo"
        Me.LblPGstNo.Size = New System.Drawing.Size(190, 21)
        Me.LblPGstNo.TabIndex = 8
        Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Lavender
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(292, 9)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(122, 15)
        Me.Label36.TabIndex = 362
        Me.Label36.Text = "Transportation Detail"
        '
        'TxtTransMod
        '
        Me.TxtTransMod.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTransMod.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransMod.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransMod.AllowHelp = False
        Me.TxtTransMod.AllowsNegative = False
        Me.TxtTransMod.AllowsSpaces = True
        Me.TxtTransMod.AllowType = False
        Me.TxtTransMod.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtTransMod.CharCase = True
        Me.TxtTransMod.conStr = Nothing
        Me.TxtTransMod.DecimalsPlaces = CType(0, Short)
        Me.TxtTransMod.EnableHelpButton = False
        Me.TxtTransMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransMod.ForeColor = System.Drawing.Color.Black
        Me.TxtTransMod.HasParentCntrl = True
        Me.TxtTransMod.HelpFieldName = ""
        Me.TxtTransMod.HelpImage = Nothing
        Me.TxtTransMod.HelpKeyField = ""
        Me.TxtTransMod.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTransMod.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransMod.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransMod.Location = New System.Drawing.Point(292, 27)
        Me.TxtTransMod.MaxLength = 50
        Me.TxtTransMod.MaxValue = 999999999999999.0R
        Me.TxtTransMod.MinValue = 0.0R
        Me.TxtTransMod.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustAlphabetical
        Me.TxtTransMod.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtTransMod.Name = "TxtTransMod"
        Me.TxtTransMod.OpenHelpUp = False
        Me.TxtTransMod.PinCode = False
        Me.TxtTransMod.Size = New System.Drawing.Size(155, 21)
        Me.TxtTransMod.TabIndex = 3
        Me.TxtTransMod.TableName = ""
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBILL.Location = New System.Drawing.Point(5, 33)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(72, 15)
        Me.LblBILL.TabIndex = 6
        Me.LblBILL.Text = "Challan No."
        '
        'TxtBILL
        '
        Me.TxtBILL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBILL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBILL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBILL.AllowHelp = False
        Me.TxtBILL.AllowsNegative = False
        Me.TxtBILL.AllowsSpaces = True
        Me.TxtBILL.AllowType = False
        Me.TxtBILL.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtBILL.CharCase = True
        Me.TxtBILL.conStr = Nothing
        Me.TxtBILL.DecimalsPlaces = CType(0, Short)
        Me.TxtBILL.EnableHelpButton = False
        Me.TxtBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBILL.ForeColor = System.Drawing.Color.Black
        Me.TxtBILL.HasParentCntrl = True
        Me.TxtBILL.HelpFieldName = ""
        Me.TxtBILL.HelpImage = Nothing
        Me.TxtBILL.HelpKeyField = ""
        Me.TxtBILL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBILL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBILL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBILL.Location = New System.Drawing.Point(86, 30)
        Me.TxtBILL.MaxValue = 999999999999999.0R
        Me.TxtBILL.MinValue = 0.0R
        Me.TxtBILL.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustAlphabetical
        Me.TxtBILL.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtBILL.Name = "TxtBILL"
        Me.TxtBILL.OpenHelpUp = False
        Me.TxtBILL.PinCode = False
        Me.TxtBILL.Size = New System.Drawing.Size(191, 21)
        Me.TxtBILL.TabIndex = 2
        Me.TxtBILL.TableName = ""
        '
        'DtDATE
        '
        Me.DtDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDATE.AllowBlank = True
        Me.DtDATE.CalOnUp = False
        Me.DtDATE.calVisible = True
        Me.DtDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDATE.ForeColor = System.Drawing.Color.Black
        Me.DtDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDATE.Location = New System.Drawing.Point(86, 6)
        Me.DtDATE.Mask = "00/00/0000"
        Me.DtDATE.MaxDate = New Date(CType(0, Long))
        Me.DtDATE.MinDate = New Date(CType(0, Long))
        Me.DtDATE.Name = "DtDATE"
        Me.DtDATE.ShowCalButton = True
        Me.DtDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtDATE.TabIndex = 1
        Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATE.ToolTipText = "Invalid Date !!"
        Me.DtDATE.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(5, 9)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(79, 15)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Challan Date"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(5, 59)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(34, 15)
        Me.LblPARTY.TabIndex = 8
        Me.LblPARTY.Text = "Party"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Lavender
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(283, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(446, 44)
        Me.Label10.TabIndex = 405
        '
        'PnlIWDet
        '
        Me.PnlIWDet.Controls.Add(Me.CboFYr)
        Me.PnlIWDet.Controls.Add(Me.Label153)
        Me.PnlIWDet.Controls.Add(Me.ChkSame)
        Me.PnlIWDet.Controls.Add(Me.BtnFillGoods)
        Me.PnlIWDet.Controls.Add(Me.Label12)
        Me.PnlIWDet.Controls.Add(Me.TxtIDOCNO)
        Me.PnlIWDet.Controls.Add(Me.DtIDATE)
        Me.PnlIWDet.Controls.Add(Me.Label13)
        Me.PnlIWDet.Controls.Add(Me.Label15)
        Me.PnlIWDet.Controls.Add(Me.TxtOWDetail)
        Me.PnlIWDet.Location = New System.Drawing.Point(2, 0)
        Me.PnlIWDet.Name = "PnlIWDet"
        Me.PnlIWDet.Size = New System.Drawing.Size(797, 115)
        Me.PnlIWDet.TabIndex = 2
        '
        'CboFYr
        '
        Me.CboFYr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFYr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFYr.FormattingEnabled = True
        Me.CboFYr.Items.AddRange(New Object() {"2024", "2023", "2022", "2021", "2020", "2019", "2018", "2017", "2016"})
        Me.CboFYr.Location = New System.Drawing.Point(707, 9)
        Me.CboFYr.Name = "CboFYr"
        Me.CboFYr.Size = New System.Drawing.Size(74, 23)
        Me.CboFYr.TabIndex = 441
        Me.CboFYr.TabStop = False
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label153.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(634, 13)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(68, 15)
        Me.Label153.TabIndex = 442
        Me.Label153.Text = "Select Year"
        '
        'ChkSame
        '
        Me.ChkSame.AutoSize = True
        Me.ChkSame.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSame.Location = New System.Drawing.Point(381, 62)
        Me.ChkSame.Name = "ChkSame"
        Me.ChkSame.Size = New System.Drawing.Size(322, 19)
        Me.ChkSame.TabIndex = 4
        Me.ChkSame.TabStop = False
        Me.ChkSame.Text = "Collect goods same available in outward job challan ?"
        Me.ChkSame.UseVisualStyleBackColor = True
        '
        'BtnFillGoods
        '
        Me.BtnFillGoods.BackColor = System.Drawing.Color.White
        Me.BtnFillGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnFillGoods.FlatAppearance.BorderSize = 2
        Me.BtnFillGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFillGoods.ForeColor = System.Drawing.Color.Maroon
        Me.BtnFillGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFillGoods.ImageKey = "(none)"
        Me.BtnFillGoods.Location = New System.Drawing.Point(709, 66)
        Me.BtnFillGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnFillGoods.Name = "BtnFillGoods"
        Me.BtnFillGoods.Size = New System.Drawing.Size(74, 42)
        Me.BtnFillGoods.Style = Global.mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Blue
        Me.BtnFillGoods.TabIndex = 5
        Me.BtnFillGoods.Text = "Proceed"
        Me.BtnFillGoods.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnFillGoods.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 15)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Inward Number"
        '
        'TxtIDOCNO
        '
        Me.TxtIDOCNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDOCNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDOCNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDOCNO.AllowHelp = False
        Me.TxtIDOCNO.AllowsNegative = False
        Me.TxtIDOCNO.AllowsSpaces = True
        Me.TxtIDOCNO.AllowType = False
        Me.TxtIDOCNO.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtIDOCNO.CharCase = True
        Me.TxtIDOCNO.conStr = Nothing
        Me.TxtIDOCNO.DecimalsPlaces = CType(0, Short)
        Me.TxtIDOCNO.EnableHelpButton = False
        Me.TxtIDOCNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDOCNO.ForeColor = System.Drawing.Color.Black
        Me.TxtIDOCNO.HasParentCntrl = True
        Me.TxtIDOCNO.HelpFieldName = ""
        Me.TxtIDOCNO.HelpImage = Nothing
        Me.TxtIDOCNO.HelpKeyField = ""
        Me.TxtIDOCNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIDOCNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDOCNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDOCNO.Location = New System.Drawing.Point(116, 35)
        Me.TxtIDOCNO.MaxValue = 999999999999999.0R
        Me.TxtIDOCNO.MinValue = 0.0R
        Me.TxtIDOCNO.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustAlphabetical
        Me.TxtIDOCNO.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtIDOCNO.Name = "TxtIDOCNO"
        Me.TxtIDOCNO.OpenHelpUp = False
        Me.TxtIDOCNO.PinCode = False
        Me.TxtIDOCNO.Size = New System.Drawing.Size(108, 21)
        Me.TxtIDOCNO.TabIndex = 2
        Me.TxtIDOCNO.TableName = ""
        '
        'DtIDATE
        '
        Me.DtIDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtIDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtIDATE.AllowBlank = True
        Me.DtIDATE.CalOnUp = False
        Me.DtIDATE.calVisible = True
        Me.DtIDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtIDATE.ForeColor = System.Drawing.Color.Black
        Me.DtIDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtIDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtIDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtIDATE.Location = New System.Drawing.Point(116, 7)
        Me.DtIDATE.Mask = "00/00/0000"
        Me.DtIDATE.MaxDate = New Date(CType(0, Long))
        Me.DtIDATE.MinDate = New Date(CType(0, Long))
        Me.DtIDATE.Name = "DtIDATE"
        Me.DtIDATE.ShowCalButton = True
        Me.DtIDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtIDATE.TabIndex = 1
        Me.DtIDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtIDATE.ToolTipText = "Invalid Date !!"
        Me.DtIDATE.ValidatingType = GetType(Date)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 15)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Job Inward Date"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(159, 15)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Select Outward Job Challan"
        '
        'TxtOWDetail
        '
        Me.TxtOWDetail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOWDetail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOWDetail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOWDetail.AllowHelp = False
        Me.TxtOWDetail.AllowsNegative = False
        Me.TxtOWDetail.AllowsSpaces = True
        Me.TxtOWDetail.AllowType = False
        Me.TxtOWDetail.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtOWDetail.BackColor = System.Drawing.Color.White
        Me.TxtOWDetail.BlankRowAdd = False
        Me.TxtOWDetail.CharCase = True
        Me.TxtOWDetail.ChkAll = Nothing
        Me.TxtOWDetail.conStr = Nothing
        Me.TxtOWDetail.DbCondition = ""
        Me.TxtOWDetail.DbFieldNames = New String(-1) {}
        Me.TxtOWDetail.DbFieldWidth = New Integer(-1) {}
        Me.TxtOWDetail.DbGridHeadText = New String(-1) {}
        Me.TxtOWDetail.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtOWDetail.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtOWDetail.DbSourceType = Global.mySWTOOL.melraRel.DbSrcTy.ms_Access
        Me.TxtOWDetail.DbTableName = "GJOBWORK"
        Me.TxtOWDetail.DecimalsPlaces = CType(0, Short)
        Me.TxtOWDetail.EnableHelpButton = False
        Me.TxtOWDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOWDetail.ForeColor = System.Drawing.Color.Black
        Me.TxtOWDetail.GrdHlp = Nothing
        Me.TxtOWDetail.GridAllowSorted = True
        Me.TxtOWDetail.HasParentCntrl = True
        Me.TxtOWDetail.HelpFieldName = ""
        Me.TxtOWDetail.HelpImage = Nothing
        Me.TxtOWDetail.HelpKeyField = ""
        Me.TxtOWDetail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOWDetail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOWDetail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOWDetail.Location = New System.Drawing.Point(15, 84)
        Me.TxtOWDetail.MaxValue = 999999999999999.0R
        Me.TxtOWDetail.MinValue = 0.0R
        Me.TxtOWDetail.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustAlphabetical
        Me.TxtOWDetail.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtOWDetail.Name = "TxtOWDetail"
        Me.TxtOWDetail.OpenHelpUp = False
        Me.TxtOWDetail.PinCode = False
        Me.TxtOWDetail.ReadOnly = True
        Me.TxtOWDetail.Size = New System.Drawing.Size(691, 21)
        Me.TxtOWDetail.TabIndex = 3
        Me.TxtOWDetail.TableName = ""
        Me.TxtOWDetail.TxtSearch = Nothing
        '
        'PnlJWDet
        '
        Me.PnlJWDet.BackColor = System.Drawing.Color.Snow
        Me.PnlJWDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlJWDet.Controls.Add(Me.BtnJWExit)
        Me.PnlJWDet.Controls.Add(Me.Label16)
        Me.PnlJWDet.Controls.Add(Me.PnlJwGrid)
        Me.PnlJWDet.Controls.Add(Me.PnlJwEnt)
        Me.PnlJWDet.DbFieldNames = Nothing
        Me.PnlJWDet.DbPassword = ""
        Me.PnlJWDet.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlJWDet.DbSourceType = Global.mySWTOOL.melraRel.DbSrcTy.ms_Access
        Me.PnlJWDet.DbTableName = "Ggooddet"
        Me.PnlJWDet.DesignChngOn = False
        Me.PnlJWDet.DGrdLst = Me.DgJwDet
        Me.PnlJWDet.Location = New System.Drawing.Point(1, 153)
        Me.PnlJWDet.Name = "PnlJWDet"
        Me.PnlJWDet.SetDbFldToQry = False
        Me.PnlJWDet.Size = New System.Drawing.Size(798, 364)
        Me.PnlJWDet.TabIndex = 616
        Me.PnlJWDet.TabStop = True
        Me.PnlJWDet.Visible = False
        '
        'BtnJWExit
        '
        Me.BtnJWExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnJWExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnJWExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWExit.FlatAppearance.BorderSize = 0
        Me.BtnJWExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJWExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWExit.ForeColor = System.Drawing.Color.Black
        Me.BtnJWExit.Location = New System.Drawing.Point(735, 4)
        Me.BtnJWExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWExit.Name = "BtnJWExit"
        Me.BtnJWExit.Size = New System.Drawing.Size(46, 27)
        Me.BtnJWExit.Style = Global.mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Blue
        Me.BtnJWExit.TabIndex = 365
        Me.BtnJWExit.TabStop = False
        Me.BtnJWExit.Text = "Back"
        Me.BtnJWExit.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.PowderBlue
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(796, 37)
        Me.Label16.TabIndex = 366
        Me.Label16.Text = "WORK DETAIL"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlJwEnt
        '
        Me.PnlJwEnt.BackColor = System.Drawing.Color.MintCream
        Me.PnlJwEnt.Controls.Add(Me.TxtJWParty)
        Me.PnlJwEnt.Controls.Add(Me.Label21)
        Me.PnlJwEnt.Controls.Add(Me.Label20)
        Me.PnlJwEnt.Controls.Add(Me.TxtJWRemark)
        Me.PnlJwEnt.Controls.Add(Me.CboJWStatus)
        Me.PnlJwEnt.Controls.Add(Me.Label18)
        Me.PnlJwEnt.Controls.Add(Me.BtnJWF1)
        Me.PnlJwEnt.Controls.Add(Me.Label17)
        Me.PnlJwEnt.Controls.Add(Me.TxtJWTotal)
        Me.PnlJwEnt.Controls.Add(Me.BtnJWBack)
        Me.PnlJwEnt.Controls.Add(Me.DtJwDateRcvd)
        Me.PnlJwEnt.Controls.Add(Me.Label11)
        Me.PnlJwEnt.Controls.Add(Me.Label22)
        Me.PnlJwEnt.Controls.Add(Me.TxtJWRate)
        Me.PnlJwEnt.Controls.Add(Me.BtnJWAdd)
        Me.PnlJwEnt.Controls.Add(Me.TxtJWQty)
        Me.PnlJwEnt.Controls.Add(Me.Label23)
        Me.PnlJwEnt.Controls.Add(Me.Label24)
        Me.PnlJwEnt.Controls.Add(Me.TxtJWDesc)
        Me.PnlJwEnt.Controls.Add(Me.DtJwDate)
        Me.PnlJwEnt.Controls.Add(Me.Label26)
        Me.PnlJwEnt.Enabled = False
        Me.PnlJwEnt.Location = New System.Drawing.Point(1, 219)
        Me.PnlJwEnt.Name = "PnlJwEnt"
        Me.PnlJwEnt.Size = New System.Drawing.Size(796, 144)
        Me.PnlJwEnt.TabIndex = 365
        '
        'TxtJWParty
        '
        Me.TxtJWParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWParty.AllowHelp = False
        Me.TxtJWParty.AllowsNegative = False
        Me.TxtJWParty.AllowsSpaces = True
        Me.TxtJWParty.AllowType = False
        Me.TxtJWParty.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtJWParty.BackColor = System.Drawing.Color.White
        Me.TxtJWParty.BlankRowAdd = False
        Me.TxtJWParty.CharCase = True
        Me.TxtJWParty.ChkAll = Nothing
        Me.TxtJWParty.conStr = Nothing
        Me.TxtJWParty.DbCondition = ""
        Me.TxtJWParty.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtJWParty.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.TxtJWParty.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtJWParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtJWParty.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtJWParty.DbSourceType = Global.mySWTOOL.melraRel.DbSrcTy.ms_Access
        Me.TxtJWParty.DbTableName = "BALANCE"
        Me.TxtJWParty.DecimalsPlaces = CType(0, Short)
        Me.TxtJWParty.EnableHelpButton = False
        Me.TxtJWParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWParty.ForeColor = System.Drawing.Color.Black
        Me.TxtJWParty.GrdHlp = Nothing
        Me.TxtJWParty.GridAllowSorted = True
        Me.TxtJWParty.HasParentCntrl = True
        Me.TxtJWParty.HelpFieldName = ""
        Me.TxtJWParty.HelpImage = Nothing
        Me.TxtJWParty.HelpKeyField = ""
        Me.TxtJWParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWParty.Location = New System.Drawing.Point(91, 33)
        Me.TxtJWParty.MaxValue = 999999999999999.0R
        Me.TxtJWParty.MinValue = 0.0R
        Me.TxtJWParty.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustAlphabetical
        Me.TxtJWParty.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtJWParty.Name = "TxtJWParty"
        Me.TxtJWParty.OpenHelpUp = True
        Me.TxtJWParty.PinCode = False
        Me.TxtJWParty.ReadOnly = True
        Me.TxtJWParty.Size = New System.Drawing.Size(350, 21)
        Me.TxtJWParty.TabIndex = 2
        Me.TxtJWParty.TableName = ""
        Me.TxtJWParty.TxtSearch = Nothing
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 15)
        Me.Label21.TabIndex = 486
        Me.Label21.Text = "Party"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(88, 91)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 15)
        Me.Label20.TabIndex = 484
        Me.Label20.Text = "Remarks"
        '
        'TxtJWRemark
        '
        Me.TxtJWRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWRemark.AllowHelp = False
        Me.TxtJWRemark.AllowsNegative = False
        Me.TxtJWRemark.AllowsSpaces = True
        Me.TxtJWRemark.AllowType = False
        Me.TxtJWRemark.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtJWRemark.CharCase = True
        Me.TxtJWRemark.conStr = Nothing
        Me.TxtJWRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtJWRemark.EnableHelpButton = False
        Me.TxtJWRemark.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtJWRemark.HasParentCntrl = True
        Me.TxtJWRemark.HelpFieldName = ""
        Me.TxtJWRemark.HelpImage = Nothing
        Me.TxtJWRemark.HelpKeyField = ""
        Me.TxtJWRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWRemark.Location = New System.Drawing.Point(149, 88)
        Me.TxtJWRemark.MaxValue = 999999999999999.0R
        Me.TxtJWRemark.MinValue = 0.0R
        Me.TxtJWRemark.Multiline = True
        Me.TxtJWRemark.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustAlphabetical
        Me.TxtJWRemark.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtJWRemark.Name = "TxtJWRemark"
        Me.TxtJWRemark.OpenHelpUp = False
        Me.TxtJWRemark.PinCode = False
        Me.TxtJWRemark.Size = New System.Drawing.Size(550, 52)
        Me.TxtJWRemark.TabIndex = 9
        Me.TxtJWRemark.TableName = ""
        '
        'CboJWStatus
        '
        Me.CboJWStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboJWStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboJWStatus.FormattingEnabled = True
        Me.CboJWStatus.Items.AddRange(New Object() {"Under process", "Finished"})
        Me.CboJWStatus.Location = New System.Drawing.Point(663, 59)
        Me.CboJWStatus.Name = "CboJWStatus"
        Me.CboJWStatus.Size = New System.Drawing.Size(122, 23)
        Me.CboJWStatus.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(616, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 15)
        Me.Label18.TabIndex = 482
        Me.Label18.Text = "Status"
        '
        'BtnJWF1
        '
        Me.BtnJWF1.BackColor = System.Drawing.Color.White
        Me.BtnJWF1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnJWF1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWF1.FlatAppearance.BorderSize = 0
        Me.BtnJWF1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJWF1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWF1.ForeColor = System.Drawing.Color.Black
        Me.BtnJWF1.Location = New System.Drawing.Point(415, 5)
        Me.BtnJWF1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWF1.Name = "BtnJWF1"
        Me.BtnJWF1.Size = New System.Drawing.Size(26, 22)
        Me.BtnJWF1.Style = Global.mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Blue
        Me.BtnJWF1.TabIndex = 480
        Me.BtnJWF1.TabStop = False
        Me.BtnJWF1.Text = "F1"
        Me.BtnJWF1.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(459, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 15)
        Me.Label17.TabIndex = 369
        Me.Label17.Text = "Total"
        '
        'TxtJWTotal
        '
        Me.TxtJWTotal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWTotal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWTotal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWTotal.AllowHelp = False
        Me.TxtJWTotal.AllowsNegative = False
        Me.TxtJWTotal.AllowsSpaces = True
        Me.TxtJWTotal.AllowType = False
        Me.TxtJWTotal.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtJWTotal.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtJWTotal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtJWTotal.CharCase = False
        Me.TxtJWTotal.conStr = Nothing
        Me.TxtJWTotal.DecimalsPlaces = CType(3, Short)
        Me.TxtJWTotal.Enabled = False
        Me.TxtJWTotal.EnableHelpButton = False
        Me.TxtJWTotal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWTotal.ForeColor = System.Drawing.Color.Black
        Me.TxtJWTotal.HasParentCntrl = True
        Me.TxtJWTotal.HelpFieldName = ""
        Me.TxtJWTotal.HelpImage = Nothing
        Me.TxtJWTotal.HelpKeyField = ""
        Me.TxtJWTotal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWTotal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWTotal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWTotal.Location = New System.Drawing.Point(517, 60)
        Me.TxtJWTotal.MaxValue = 999999999999999.0R
        Me.TxtJWTotal.MinValue = 0.0R
        Me.TxtJWTotal.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustNumericFloat
        Me.TxtJWTotal.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtJWTotal.Name = "TxtJWTotal"
        Me.TxtJWTotal.OpenHelpUp = False
        Me.TxtJWTotal.PinCode = False
        Me.TxtJWTotal.Size = New System.Drawing.Size(82, 21)
        Me.TxtJWTotal.TabIndex = 6
        Me.TxtJWTotal.TableName = ""
        Me.TxtJWTotal.Text = "0"
        Me.TxtJWTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnJWBack
        '
        Me.BtnJWBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnJWBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnJWBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWBack.FlatAppearance.BorderSize = 0
        Me.BtnJWBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJWBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWBack.ForeColor = System.Drawing.Color.Black
        Me.BtnJWBack.Location = New System.Drawing.Point(10, 107)
        Me.BtnJWBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWBack.Name = "BtnJWBack"
        Me.BtnJWBack.Size = New System.Drawing.Size(55, 33)
        Me.BtnJWBack.Style = Global.mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Blue
        Me.BtnJWBack.TabIndex = 367
        Me.BtnJWBack.TabStop = False
        Me.BtnJWBack.Text = "Back"
        Me.BtnJWBack.UseVisualStyleBackColor = False
        '
        'DtJwDateRcvd
        '
        Me.DtJwDateRcvd.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtJwDateRcvd.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJwDateRcvd.ActiveForeColor = System.Drawing.Color.Red
        Me.DtJwDateRcvd.AllowBlank = True
        Me.DtJwDateRcvd.CalOnUp = False
        Me.DtJwDateRcvd.calVisible = True
        Me.DtJwDateRcvd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtJwDateRcvd.ForeColor = System.Drawing.Color.Black
        Me.DtJwDateRcvd.InActiveBackColor = System.Drawing.Color.White
        Me.DtJwDateRcvd.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJwDateRcvd.InActiveForeColor = System.Drawing.Color.Black
        Me.DtJwDateRcvd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtJwDateRcvd.Location = New System.Drawing.Point(697, 31)
        Me.DtJwDateRcvd.Mask = "00/00/0000"
        Me.DtJwDateRcvd.MaxDate = New Date(CType(0, Long))
        Me.DtJwDateRcvd.MinDate = New Date(CType(0, Long))
        Me.DtJwDateRcvd.Name = "DtJwDateRcvd"
        Me.DtJwDateRcvd.ShowCalButton = True
        Me.DtJwDateRcvd.Size = New System.Drawing.Size(69, 21)
        Me.DtJwDateRcvd.TabIndex = 7
        Me.DtJwDateRcvd.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtJwDateRcvd.ToolTipText = "Invalid Date !!"
        Me.DtJwDateRcvd.ValidatingType = GetType(Date)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(616, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 15)
        Me.Label11.TabIndex = 364
        Me.Label11.Text = "Received on"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(459, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 15)
        Me.Label22.TabIndex = 362
        Me.Label22.Text = "Rate"
        '
        'TxtJWRate
        '
        Me.TxtJWRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWRate.AllowHelp = False
        Me.TxtJWRate.AllowsNegative = False
        Me.TxtJWRate.AllowsSpaces = True
        Me.TxtJWRate.AllowType = False
        Me.TxtJWRate.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtJWRate.BackColor = System.Drawing.Color.White
        Me.TxtJWRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtJWRate.CharCase = False
        Me.TxtJWRate.conStr = Nothing
        Me.TxtJWRate.DecimalsPlaces = CType(2, Short)
        Me.TxtJWRate.EnableHelpButton = False
        Me.TxtJWRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWRate.ForeColor = System.Drawing.Color.Black
        Me.TxtJWRate.HasParentCntrl = True
        Me.TxtJWRate.HelpFieldName = ""
        Me.TxtJWRate.HelpImage = Nothing
        Me.TxtJWRate.HelpKeyField = ""
        Me.TxtJWRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWRate.Location = New System.Drawing.Point(517, 33)
        Me.TxtJWRate.MaxValue = 999999999999999.0R
        Me.TxtJWRate.MinValue = 0.0R
        Me.TxtJWRate.myFlag = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.JustNumericFloat
        Me.TxtJWRate.myPhone = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fax
        Me.TxtJWRate.Name = "TxtJWRate"
        Me.TxtJWRate.OpenHelpUp = False
        Me.TxtJWRate.PinCode = False
        Me.TxtJWRate.Size = New System.Drawing.Size(59, 21)
        Me.TxtJWRate.TabIndex = 5
        Me.TxtJWRate.TableName = ""
        Me.TxtJWRate.Text = "0"
        Me.TxtJWRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnJWAdd
        '
        Me.BtnJWAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnJWAdd.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWAdd.FlatAppearance.BorderSize = 2
        Me.BtnJWAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWAdd.ForeColor = System.Drawing.Color.Black
        Me.BtnJWAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnJWAdd.ImageKey = "(none)"
        Me.BtnJWAdd.Location = New System.Drawing.Point(736, 86)
        Me.BtnJWAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWAdd.Name = "BtnJWAdd"
        Me.BtnJWAdd.Size = New System.Drawing.Size(50, 52)
        Me.BtnJWAdd.Style = Global.mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Blue
        Me.BtnJWAdd.TabIndex = 360
        Me.BtnJWAdd.Text = "Save"
        Me.BtnJWAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnJWAdd.UseVisualStyleBackColor = False
        '
        'TxtJWQty
        '
        Me.TxtJWQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWQty.AllowHelp = False
        Me.TxtJWQty.AllowsNegative = False
        Me.TxtJWQty.AllowsSpaces = True
        Me.TxtJWQty.AllowType = False
        Me.TxtJWQty.AlphaCase = Global.mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtJWQty.BackColor = System.Drawing.Color.White
        Me.TxtJWQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtJWQty.CharCase = False
        Me.TxtJWQty.conStr = Nothing
        Me.TxtJWQty.DecimalsPlaces = CType(3, Short)
        Me.TxtJWQty.EnableHelpButton = False
        Me.TxtJWQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWQty.ForeColor = System.Drawing.Color.Black
        Me.TxtJWQty.HasParentCntrl = True
        Me.TxtJWQty.HelpFieldName = ""
        Me.TxtJWQty.HelpImage = Nothing
        Me.TxtJWQty.HelpKeyField = ""
        Me.TxtJWQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWQty.InActiveForeColor = System.Drawing.Color.Black
    End Sub

End Class
End Namespace
