Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.TxtNFMGoods.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNFMGoods.Location = New System.Drawing.Point(150, 79)
        Me.TxtNFMGoods.MaxValue = 999999999999999.0R
        Me.TxtNFMGoods.MinValue = 0R
        Me.TxtNFMGoods.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryBlank
        Me.TxtNFMGoods.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtNFMGoods.Name = "TxtNFMGoods"
        Me.TxtNFMGoods.OpenHelpUp = True
        Me.TxtNFMGoods.PinCode = False
        Me.TxtNFMGoods.ReadOnly = True
        Me.TxtNFMGoods.Size = New System.Drawing.Size(499, 21)
        Me.TxtNFMGoods.TabIndex = 3
        Me.TxtNFMGoods.TableName = ""
        Me.TxtNFMGoods.TxtSearch = Nothing
        Me.TxtNFMGoods.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(27, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 15)
        Me.Label22.TabIndex = 469
        Me.Label22.Text = "Process type"
        '
        'TxtNVal
        '
        Me.TxtNVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNVal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNVal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNVal.AllowHelp = False
        Me.TxtNVal.AllowsNegative = False
        Me.TxtNVal.AllowsSpaces = True
        Me.TxtNVal.AllowType = False
        Me.TxtNVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNVal.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtNVal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNVal.CharCase = False
        Me.TxtNVal.conStr = Nothing
        Me.TxtNVal.DecimalsPlaces = CType(3, Short)
        Me.TxtNVal.Enabled = False
        Me.TxtNVal.EnableHelpButton = False
        Me.TxtNVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNVal.ForeColor = System.Drawing.Color.Black
        Me.TxtNVal.HasParentCntrl = True
        Me.TxtNVal.HelpFieldName = ""
        Me.TxtNVal.HelpImage = Nothing
        Me.TxtNVal.HelpKeyField = ""
        Me.TxtNVal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNVal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNVal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNVal.Location = New System.Drawing.Point(150, 198)
        Me.TxtNVal.MaxValue = 999999999999999.0R
        Me.TxtNVal.MinValue = 0R
        Me.TxtNVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtNVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtNVal.Name = "TxtNVal"
        Me.TxtNVal.OpenHelpUp = False
        Me.TxtNVal.PinCode = False
        Me.TxtNVal.Size = New System.Drawing.Size(102, 21)
        Me.TxtNVal.TabIndex = 9
        Me.TxtNVal.TableName = ""
        Me.TxtNVal.Text = "0"
        Me.TxtNVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNRate
        '
        Me.TxtNRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNRate.AllowHelp = False
        Me.TxtNRate.AllowsNegative = False
        Me.TxtNRate.AllowsSpaces = True
        Me.TxtNRate.AllowType = False
        Me.TxtNRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNRate.BackColor = System.Drawing.Color.White
        Me.TxtNRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNRate.CharCase = False
        Me.TxtNRate.conStr = Nothing
        Me.TxtNRate.DecimalsPlaces = CType(2, Short)
        Me.TxtNRate.EnableHelpButton = False
        Me.TxtNRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNRate.ForeColor = System.Drawing.Color.Black
        Me.TxtNRate.HasParentCntrl = True
        Me.TxtNRate.HelpFieldName = ""
        Me.TxtNRate.HelpImage = Nothing
        Me.TxtNRate.HelpKeyField = ""
        Me.TxtNRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNRate.Location = New System.Drawing.Point(150, 173)
        Me.TxtNRate.MaxValue = 999999999999999.0R
        Me.TxtNRate.MinValue = 0R
        Me.TxtNRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtNRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtNRate.Name = "TxtNRate"
        Me.TxtNRate.OpenHelpUp = False
        Me.TxtNRate.PinCode = False
        Me.TxtNRate.Size = New System.Drawing.Size(73, 21)
        Me.TxtNRate.TabIndex = 8
        Me.TxtNRate.TableName = ""
        Me.TxtNRate.Text = "0"
        Me.TxtNRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdNVal
        '
        Me.RdNVal.AutoSize = True
        Me.RdNVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNVal.Location = New System.Drawing.Point(27, 199)
        Me.RdNVal.Name = "RdNVal"
        Me.RdNVal.Size = New System.Drawing.Size(84, 19)
        Me.RdNVal.TabIndex = 7
        Me.RdNVal.Text = "Total Value"
        Me.RdNVal.UseVisualStyleBackColor = True
        '
        'BtnLotDet
        '
        Me.BtnLotDet.BackColor = System.Drawing.Color.LightCyan
        Me.BtnLotDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLotDet.FlatAppearance.BorderSize = 2
        Me.BtnLotDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLotDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLotDet.ImageKey = "(none)"
        Me.BtnLotDet.Location = New System.Drawing.Point(707, 107)
        Me.BtnLotDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLotDet.Name = "BtnLotDet"
        Me.BtnLotDet.Size = New System.Drawing.Size(71, 46)
        Me.BtnLotDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Rounded_with_BorderSize
        Me.BtnLotDet.TabIndex = 468
        Me.BtnLotDet.TabStop = False
        Me.BtnLotDet.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LOT"
        Me.BtnLotDet.UseVisualStyleBackColor = False
        Me.BtnLotDet.Visible = False
        '
        'RdNRate
        '
        Me.RdNRate.AutoSize = True
        Me.RdNRate.Checked = True
        Me.RdNRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNRate.Location = New System.Drawing.Point(27, 172)
        Me.RdNRate.Name = "RdNRate"
        Me.RdNRate.Size = New System.Drawing.Size(51, 19)
        Me.RdNRate.TabIndex = 6
        Me.RdNRate.TabStop = True
        Me.RdNRate.Text = "Rate"
        Me.RdNRate.UseVisualStyleBackColor = True
        '
        'ChkNFormula
        '
        Me.ChkNFormula.AutoSize = True
        Me.ChkNFormula.BackColor = System.Drawing.Color.Transparent
        Me.ChkNFormula.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNFormula.Location = New System.Drawing.Point(74, 79)
        Me.ChkNFormula.Name = "ChkNFormula"
        Me.ChkNFormula.Size = New System.Drawing.Size(72, 19)
        Me.ChkNFormula.TabIndex = 2
        Me.ChkNFormula.Text = "Formula"
        Me.ChkNFormula.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkNFormula.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(27, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 15)
        Me.Label20.TabIndex = 359
        Me.Label20.Text = "Goods"
        '
        'LblNUnit
        '
        Me.LblNUnit.BackColor = System.Drawing.Color.Lavender
        Me.LblNUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNUnit.Location = New System.Drawing.Point(686, 79)
        Me.LblNUnit.Name = "LblNUnit"
        Me.LblNUnit.Size = New System.Drawing.Size(92, 21)
        Me.LblNUnit.TabIndex = 360
        Me.LblNUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnNAdd
        '
        Me.BtnNAdd.BackColor = System.Drawing.Color.White
        Me.BtnNAdd.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnNAdd.FlatAppearance.BorderSize = 2
        Me.BtnNAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNAdd.ForeColor = System.Drawing.Color.Maroon
        Me.BtnNAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNAdd.ImageKey = "(none)"
        Me.BtnNAdd.Location = New System.Drawing.Point(704, 160)
        Me.BtnNAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNAdd.Name = "BtnNAdd"
        Me.BtnNAdd.Size = New System.Drawing.Size(74, 55)
        Me.BtnNAdd.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Rounded_with_BorderSize
        Me.BtnNAdd.TabIndex = 12
        Me.BtnNAdd.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        Me.BtnNAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNAdd.UseVisualStyleBackColor = False
        '
        'TxtNQty
        '
        Me.TxtNQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNQty.AllowHelp = False
        Me.TxtNQty.AllowsNegative = False
        Me.TxtNQty.AllowsSpaces = True
        Me.TxtNQty.AllowType = False
        Me.TxtNQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNQty.BackColor = System.Drawing.Color.White
        Me.TxtNQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNQty.CharCase = False
        Me.TxtNQty.conStr = Nothing
        Me.TxtNQty.DecimalsPlaces = CType(3, Short)
        Me.TxtNQty.EnableHelpButton = False
        Me.TxtNQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNQty.ForeColor = System.Drawing.Color.Black
        Me.TxtNQty.HasParentCntrl = True
        Me.TxtNQty.HelpFieldName = ""
        Me.TxtNQty.HelpImage = Nothing
        Me.TxtNQty.HelpKeyField = ""
        Me.TxtNQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNQty.Location = New System.Drawing.Point(150, 147)
        Me.TxtNQty.MaxValue = 999999999999999.0R
        Me.TxtNQty.MinValue = 0R
        Me.TxtNQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtNQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtNQty.Name = "TxtNQty"
        Me.TxtNQty.OpenHelpUp = False
        Me.TxtNQty.PinCode = False
        Me.TxtNQty.Size = New System.Drawing.Size(73, 21)
        Me.TxtNQty.TabIndex = 5
        Me.TxtNQty.TableName = ""
        Me.TxtNQty.Text = "0"
        Me.TxtNQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightYellow
        Me.Panel1.Controls.Add(Me.RdProd)
        Me.Panel1.Controls.Add(Me.RdCons)
        Me.Panel1.Location = New System.Drawing.Point(150, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 34)
        Me.Panel1.TabIndex = 0
        Me.Panel1.TabStop = True
        '
        'RdProd
        '
        Me.RdProd.AutoSize = True
        Me.RdProd.Checked = True
        Me.RdProd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdProd.Location = New System.Drawing.Point(10, 8)
        Me.RdProd.Name = "RdProd"
        Me.RdProd.Size = New System.Drawing.Size(84, 19)
        Me.RdProd.TabIndex = 5
        Me.RdProd.TabStop = True
        Me.RdProd.Text = "Production"
        Me.RdProd.UseVisualStyleBackColor = True
        '
        'RdCons
        '
        Me.RdCons.AutoSize = True
        Me.RdCons.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCons.Location = New System.Drawing.Point(104, 8)
        Me.RdCons.Name = "RdCons"
        Me.RdCons.Size = New System.Drawing.Size(100, 19)
        Me.RdCons.TabIndex = 6
        Me.RdCons.Text = "Consumption"
        Me.RdCons.UseVisualStyleBackColor = True
        '
        'TxtNGoods
        '
        Me.TxtNGoods.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNGoods.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNGoods.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNGoods.AllowHelp = False
        Me.TxtNGoods.AllowsNegative = False
        Me.TxtNGoods.AllowsSpaces = True
        Me.TxtNGoods.AllowType = False
        Me.TxtNGoods.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtNGoods.BackColor = System.Drawing.Color.White
        Me.TxtNGoods.BlankRowAdd = False
        Me.TxtNGoods.CharCase = True
        Me.TxtNGoods.ChkAll = Nothing
        Me.TxtNGoods.conStr = Nothing
        Me.TxtNGoods.DbCondition = ""
        Me.TxtNGoods.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtNGoods.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtNGoods.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        Me.TxtNGoods.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtNGoods.DbSourceFile = "ACCDATA.mdb"
        Me.TxtNGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtNGoods.DbTableName = "GGOODS"
        Me.TxtNGoods.DecimalsPlaces = CType(0, Short)
        Me.TxtNGoods.EnableHelpButton = False
        Me.TxtNGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNGoods.ForeColor = System.Drawing.Color.Black
        Me.TxtNGoods.GrdHlp = Nothing
        Me.TxtNGoods.GridAllowSorted = True
        Me.TxtNGoods.HasParentCntrl = True
        Me.TxtNGoods.HelpFieldName = ""
        Me.TxtNGoods.HelpImage = Nothing
        Me.TxtNGoods.HelpKeyField = ""
        Me.TxtNGoods.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNGoods.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNGoods.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNGoods.Location = New System.Drawing.Point(150, 79)
        Me.TxtNGoods.MaxValue = 999999999999999.0R
        Me.TxtNGoods.MinValue = 0R
        Me.TxtNGoods.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryBlank
        Me.TxtNGoods.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtNGoods.Name = "TxtNGoods"
        Me.TxtNGoods.OpenHelpUp = True
        Me.TxtNGoods.PinCode = False
        Me.TxtNGoods.ReadOnly = True
        Me.TxtNGoods.Size = New System.Drawing.Size(396, 21)
        Me.TxtNGoods.TabIndex = 4
        Me.TxtNGoods.TableName = ""
        Me.TxtNGoods.TxtSearch = Nothing
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(653, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 15)
        Me.Label18.TabIndex = 361
        Me.Label18.Text = "Unit"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(27, 150)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 15)
        Me.Label29.TabIndex = 357
        Me.Label29.Text = "Quantity"
        '
        'TxtCh2
        '
        Me.TxtCh2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.AllowHelp = False
        Me.TxtCh2.AllowsNegative = False
        Me.TxtCh2.AllowsSpaces = True
        Me.TxtCh2.AllowType = False
        Me.TxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCh2.CharCase = True
        Me.TxtCh2.conStr = Nothing
        Me.TxtCh2.DecimalsPlaces = CType(0, Short)
        Me.TxtCh2.EnableHelpButton = False
        Me.TxtCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2.ForeColor = System.Drawing.Color.Black
        Me.TxtCh2.HasParentCntrl = True
        Me.TxtCh2.HelpFieldName = ""
        Me.TxtCh2.HelpImage = Nothing
        Me.TxtCh2.HelpKeyField = ""
        Me.TxtCh2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.Location = New System.Drawing.Point(346, 173)
        Me.TxtCh2.MaxValue = 999999999999999.0R
        Me.TxtCh2.MinValue = 0R
        Me.TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryBlank
        Me.TxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtCh2.Name = "TxtCh2"
        Me.TxtCh2.OpenHelpUp = False
        Me.TxtCh2.PinCode = False
        Me.TxtCh2.Size = New System.Drawing.Size(139, 21)
        Me.TxtCh2.TabIndex = 10
        Me.TxtCh2.TableName = ""
        Me.TxtCh2.Visible = False
        '
        'TxtMedBatch
        '
        Me.TxtMedBatch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMedBatch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMedBatch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.AllowHelp = False
        Me.TxtMedBatch.AllowsNegative = False
        Me.TxtMedBatch.AllowsSpaces = True
        Me.TxtMedBatch.AllowType = False
        Me.TxtMedBatch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtMedBatch.BackColor = System.Drawing.Color.White
        Me.TxtMedBatch.BlankRowAdd = False
        Me.TxtMedBatch.CharCase = True
        Me.TxtMedBatch.ChkAll = Nothing
        Me.TxtMedBatch.conStr = Nothing
        Me.TxtMedBatch.DbCondition = ""
        Me.TxtMedBatch.DbFieldNames = New String(-1) {}
        Me.TxtMedBatch.DbFieldWidth = New Integer(-1) {}
        Me.TxtMedBatch.DbGridHeadText = New String(-1) {}
        Me.TxtMedBatch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtMedBatch.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtMedBatch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessYear
        Me.TxtMedBatch.DbTableName = "GGOODDET"
        Me.TxtMedBatch.DecimalsPlaces = CType(0, Short)
        Me.TxtMedBatch.EnableHelpButton = False
        Me.TxtMedBatch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMedBatch.ForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.GrdHlp = Nothing
        Me.TxtMedBatch.GridAllowSorted = True
        Me.TxtMedBatch.HasParentCntrl = True
        Me.TxtMedBatch.HelpFieldName = ""
        Me.TxtMedBatch.HelpImage = Nothing
        Me.TxtMedBatch.HelpKeyField = ""
        Me.TxtMedBatch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMedBatch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMedBatch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.Location = New System.Drawing.Point(346, 173)
        Me.TxtMedBatch.MaxValue = 999999999999999.0R
        Me.TxtMedBatch.MinValue = 0R
        Me.TxtMedBatch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MandatoryBlank
        Me.TxtMedBatch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtMedBatch.Name = "TxtMedBatch"
        Me.TxtMedBatch.OpenHelpUp = True
        Me.TxtMedBatch.PinCode = False
        Me.TxtMedBatch.ReadOnly = True
        Me.TxtMedBatch.Size = New System.Drawing.Size(159, 21)
        Me.TxtMedBatch.TabIndex = 10
        Me.TxtMedBatch.TableName = ""
        Me.TxtMedBatch.TxtSearch = Nothing
        Me.TxtMedBatch.Visible = False
        '
        'PnlGarm
        '
        Me.PnlGarm.Controls.Add(Me.TxtQ10)
        Me.PnlGarm.Controls.Add(Me.TxtQ9)
        Me.PnlGarm.Controls.Add(Me.TxtQ8)
        Me.PnlGarm.Controls.Add(Me.TxtQ7)
        Me.PnlGarm.Controls.Add(Me.TxtQ6)
        Me.PnlGarm.Controls.Add(Me.TxtQ5)
        Me.PnlGarm.Controls.Add(Me.TxtQ4)
        Me.PnlGarm.Controls.Add(Me.TxtQ3)
        Me.PnlGarm.Controls.Add(Me.TxtQ2)
        Me.PnlGarm.Controls.Add(Me.TxtQ1)
        Me.PnlGarm.Controls.Add(Me.LblGQ10)
        Me.PnlGarm.Controls.Add(Me.LblGQ9)
        Me.PnlGarm.Controls.Add(Me.LblGQ8)
        Me.PnlGarm.Controls.Add(Me.LblGQ7)
        Me.PnlGarm.Controls.Add(Me.LblGQ6)
        Me.PnlGarm.Controls.Add(Me.LblGQ5)
        Me.PnlGarm.Controls.Add(Me.LblGQ4)
        Me.PnlGarm.Controls.Add(Me.LblGQ3)
        Me.PnlGarm.Controls.Add(Me.LblGQ2)
        Me.PnlGarm.Controls.Add(Me.LblGQ1)
        Me.PnlGarm.Location = New System.Drawing.Point(150, 98)
        Me.PnlGarm.Name = "PnlGarm"
        Me.PnlGarm.Size = New System.Drawing.Size(499, 46)
        Me.PnlGarm.TabIndex = 4
        Me.PnlGarm.Visible = False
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
        Me.TxtQ10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtQ10.Location = New System.Drawing.Point(450, 21)
        Me.TxtQ10.MaxLength = 5
        Me.TxtQ10.MaxValue = 999999999999999.0R
        Me.TxtQ10.MinValue = 0R
        Me.TxtQ10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ10.Name = "TxtQ10"
        Me.TxtQ10.OpenHelpUp = False
        Me.TxtQ10.PinCode = False
        Me.TxtQ10.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ10.TabIndex = 406
        Me.TxtQ10.TableName = ""
        Me.TxtQ10.Text = "0"
        Me.TxtQ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtQ9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtQ9.Location = New System.Drawing.Point(398, 21)
        Me.TxtQ9.MaxLength = 5
        Me.TxtQ9.MaxValue = 999999999999999.0R
        Me.TxtQ9.MinValue = 0R
        Me.TxtQ9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ9.Name = "TxtQ9"
        Me.TxtQ9.OpenHelpUp = False
        Me.TxtQ9.PinCode = False
        Me.TxtQ9.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ9.TabIndex = 405
        Me.TxtQ9.TableName = ""
        Me.TxtQ9.Text = "0"
        Me.TxtQ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtQ8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtQ8.Location = New System.Drawing.Point(349, 21)
        Me.TxtQ8.MaxLength = 5
        Me.TxtQ8.MaxValue = 999999999999999.0R
        Me.TxtQ8.MinValue = 0R
        Me.TxtQ8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ8.Name = "TxtQ8"
        Me.TxtQ8.OpenHelpUp = False
        Me.TxtQ8.PinCode = False
        Me.TxtQ8.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ8.TabIndex = 404
        Me.TxtQ8.TableName = ""
        Me.TxtQ8.Text = "0"
        Me.TxtQ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ7
        '
        Me.TxtQ7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.AllowHelp = False
        Me.TxtQ7.AllowsNegative = False
        Me.TxtQ7.AllowsSpaces = True
        Me.TxtQ7.AllowType = False
        Me.TxtQ7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQ7.CharCase = True
        Me.TxtQ7.conStr = Nothing
        Me.TxtQ7.DecimalsPlaces = CType(0, Short)
        Me.TxtQ7.EnableHelpButton = False
        Me.TxtQ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ7.ForeColor = System.Drawing.Color.Black
        Me.TxtQ7.HasParentCntrl = True
        Me.TxtQ7.HelpFieldName = ""
        Me.TxtQ7.HelpImage = Nothing
        Me.TxtQ7.HelpKeyField = ""
        Me.TxtQ7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.Location = New System.Drawing.Point(300, 21)
        Me.TxtQ7.MaxLength = 5
        Me.TxtQ7.MaxValue = 999999999999999.0R
        Me.TxtQ7.MinValue = 0R
        Me.TxtQ7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ7.Name = "TxtQ7"
        Me.TxtQ7.OpenHelpUp = False
        Me.TxtQ7.PinCode = False
        Me.TxtQ7.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ7.TabIndex = 403
        Me.TxtQ7.TableName = ""
        Me.TxtQ7.Text = "0"
        Me.TxtQ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ6
        '
        Me.TxtQ6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.AllowHelp = False
        Me.TxtQ6.AllowsNegative = False
        Me.TxtQ6.AllowsSpaces = True
        Me.TxtQ6.AllowType = False
        Me.TxtQ6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQ6.CharCase = True
        Me.TxtQ6.conStr = Nothing
        Me.TxtQ6.DecimalsPlaces = CType(0, Short)
        Me.TxtQ6.EnableHelpButton = False
        Me.TxtQ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ6.ForeColor = System.Drawing.Color.Black
        Me.TxtQ6.HasParentCntrl = True
        Me.TxtQ6.HelpFieldName = ""
        Me.TxtQ6.HelpImage = Nothing
        Me.TxtQ6.HelpKeyField = ""
        Me.TxtQ6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.Location = New System.Drawing.Point(251, 21)
        Me.TxtQ6.MaxLength = 5
        Me.TxtQ6.MaxValue = 999999999999999.0R
        Me.TxtQ6.MinValue = 0R
        Me.TxtQ6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ6.Name = "TxtQ6"
        Me.TxtQ6.OpenHelpUp = False
        Me.TxtQ6.PinCode = False
        Me.TxtQ6.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ6.TabIndex = 402
        Me.TxtQ6.TableName = ""
        Me.TxtQ6.Text = "0"
        Me.TxtQ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ5
        '
        Me.TxtQ5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.AllowHelp = False
        Me.TxtQ5.AllowsNegative = False
        Me.TxtQ5.AllowsSpaces = True
        Me.TxtQ5.AllowType = False
        Me.TxtQ5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQ5.CharCase = True
        Me.TxtQ5.conStr = Nothing
        Me.TxtQ5.DecimalsPlaces = CType(0, Short)
        Me.TxtQ5.EnableHelpButton = False
        Me.TxtQ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ5.ForeColor = System.Drawing.Color.Black
        Me.TxtQ5.HasParentCntrl = True
        Me.TxtQ5.HelpFieldName = ""
        Me.TxtQ5.HelpImage = Nothing
        Me.TxtQ5.HelpKeyField = ""
        Me.TxtQ5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.Location = New System.Drawing.Point(202, 21)
        Me.TxtQ5.MaxLength = 5
        Me.TxtQ5.MaxValue = 999999999999999.0R
        Me.TxtQ5.MinValue = 0R
        Me.TxtQ5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ5.Name = "TxtQ5"
        Me.TxtQ5.OpenHelpUp = False
        Me.TxtQ5.PinCode = False
        Me.TxtQ5.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ5.TabIndex = 401
        Me.TxtQ5.TableName = ""
        Me.TxtQ5.Text = "0"
        Me.TxtQ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ4
        '
        Me.TxtQ4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.AllowHelp = False
        Me.TxtQ4.AllowsNegative = False
        Me.TxtQ4.AllowsSpaces = True
        Me.TxtQ4.AllowType = False
        Me.TxtQ4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQ4.CharCase = True
        Me.TxtQ4.conStr = Nothing
        Me.TxtQ4.DecimalsPlaces = CType(0, Short)
        Me.TxtQ4.EnableHelpButton = False
        Me.TxtQ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ4.ForeColor = System.Drawing.Color.Black
        Me.TxtQ4.HasParentCntrl = True
        Me.TxtQ4.HelpFieldName = ""
        Me.TxtQ4.HelpImage = Nothing
        Me.TxtQ4.HelpKeyField = ""
        Me.TxtQ4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.Location = New System.Drawing.Point(153, 21)
        Me.TxtQ4.MaxLength = 5
        Me.TxtQ4.MaxValue = 999999999999999.0R
        Me.TxtQ4.MinValue = 0R
        Me.TxtQ4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ4.Name = "TxtQ4"
        Me.TxtQ4.OpenHelpUp = False
        Me.TxtQ4.PinCode = False
        Me.TxtQ4.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ4.TabIndex = 400
        Me.TxtQ4.TableName = ""
        Me.TxtQ4.Text = "0"
        Me.TxtQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ3
        '
        Me.TxtQ3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.AllowHelp = False
        Me.TxtQ3.AllowsNegative = False
        Me.TxtQ3.AllowsSpaces = True
        Me.TxtQ3.AllowType = False
        Me.TxtQ3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQ3.CharCase = True
        Me.TxtQ3.conStr = Nothing
        Me.TxtQ3.DecimalsPlaces = CType(0, Short)
        Me.TxtQ3.EnableHelpButton = False
        Me.TxtQ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ3.ForeColor = System.Drawing.Color.Black
        Me.TxtQ3.HasParentCntrl = True
        Me.TxtQ3.HelpFieldName = ""
        Me.TxtQ3.HelpImage = Nothing
        Me.TxtQ3.HelpKeyField = ""
        Me.TxtQ3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.Location = New System.Drawing.Point(104, 21)
        Me.TxtQ3.MaxLength = 5
        Me.TxtQ3.MaxValue = 999999999999999.0R
        Me.TxtQ3.MinValue = 0R
        Me.TxtQ3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ3.Name = "TxtQ3"
        Me.TxtQ3.OpenHelpUp = False
        Me.TxtQ3.PinCode = False
        Me.TxtQ3.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ3.TabIndex = 399
        Me.TxtQ3.TableName = ""
        Me.TxtQ3.Text = "0"
        Me.TxtQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ2
        '
        Me.TxtQ2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.AllowHelp = False
        Me.TxtQ2.AllowsNegative = False
        Me.TxtQ2.AllowsSpaces = True
        Me.TxtQ2.AllowType = False
        Me.TxtQ2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQ2.CharCase = True
        Me.TxtQ2.conStr = Nothing
        Me.TxtQ2.DecimalsPlaces = CType(0, Short)
        Me.TxtQ2.EnableHelpButton = False
        Me.TxtQ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ2.ForeColor = System.Drawing.Color.Black
        Me.TxtQ2.HasParentCntrl = True
        Me.TxtQ2.HelpFieldName = ""
        Me.TxtQ2.HelpImage = Nothing
        Me.TxtQ2.HelpKeyField = ""
        Me.TxtQ2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.Location = New System.Drawing.Point(55, 21)
        Me.TxtQ2.MaxLength = 5
        Me.TxtQ2.MaxValue = 999999999999999.0R
        Me.TxtQ2.MinValue = 0R
        Me.TxtQ2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ2.Name = "TxtQ2"
        Me.TxtQ2.OpenHelpUp = False
        Me.TxtQ2.PinCode = False
        Me.TxtQ2.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ2.TabIndex = 398
        Me.TxtQ2.TableName = ""
        Me.TxtQ2.Text = "0"
        Me.TxtQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ1
        '
        Me.TxtQ1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.AllowHelp = False
        Me.TxtQ1.AllowsNegative = False
        Me.TxtQ1.AllowsSpaces = True
        Me.TxtQ1.AllowType = False
        Me.TxtQ1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQ1.CharCase = True
        Me.TxtQ1.conStr = Nothing
        Me.TxtQ1.DecimalsPlaces = CType(0, Short)
        Me.TxtQ1.EnableHelpButton = False
        Me.TxtQ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ1.ForeColor = System.Drawing.Color.Black
        Me.TxtQ1.HasParentCntrl = True
        Me.TxtQ1.HelpFieldName = ""
        Me.TxtQ1.HelpImage = Nothing
        Me.TxtQ1.HelpKeyField = ""
        Me.TxtQ1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.Location = New System.Drawing.Point(6, 21)
        Me.TxtQ1.MaxLength = 5
        Me.TxtQ1.MaxValue = 999999999999999.0R
        Me.TxtQ1.MinValue = 0R
        Me.TxtQ1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalRowValue
        Me.TxtQ1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.YES
        Me.TxtQ1.Name = "TxtQ1"
        Me.TxtQ1.OpenHelpUp = False
        Me.TxtQ1.PinCode = False
        Me.TxtQ1.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ1.TabIndex = 397
        Me.TxtQ1.TableName = ""
        Me.TxtQ1.Text = "0"
        Me.TxtQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGQ10
        '
        Me.LblGQ10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ10.Location = New System.Drawing.Point(450, 5)
        Me.LblGQ10.Name = "LblGQ10"
        Me.LblGQ10.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ10.TabIndex = 387
        Me.LblGQ10.Text = "Q-10"
        Me.LblGQ10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ9
        '
        Me.LblGQ9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ9.Location = New System.Drawing.Point(398, 4)
        Me.LblGQ9.Name = "LblGQ9"
        Me.LblGQ9.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ9.TabIndex = 385
        Me.LblGQ9.Text = "Q-9"
        Me.LblGQ9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ8
        '
        Me.LblGQ8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ8.Location = New System.Drawing.Point(349, 4)
        Me.LblGQ8.Name = "LblGQ8"
        Me.LblGQ8.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ8.TabIndex = 383
        Me.LblGQ8.Text = "Q-8"
        Me.LblGQ8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ7
        '
        Me.LblGQ7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ7.Location = New System.Drawing.Point(300, 4)
        Me.LblGQ7.Name = "LblGQ7"
        Me.LblGQ7.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ7.TabIndex = 381
        Me.LblGQ7.Text = "Q-7"
        Me.LblGQ7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ6
        '
        Me.LblGQ6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ6.Location = New System.Drawing.Point(251, 4)
        Me.LblGQ6.Name = "LblGQ6"
        Me.LblGQ6.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ6.TabIndex = 379
        Me.LblGQ6.Text = "Q-6"
        Me.LblGQ6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ5
        '
        Me.LblGQ5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ5.Location = New System.Drawing.Point(202, 4)
        Me.LblGQ5.Name = "LblGQ5"
        Me.LblGQ5.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ5.TabIndex = 377
        Me.LblGQ5.Text = "Q-5"
        Me.LblGQ5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ4
        '
        Me.LblGQ4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ4.Location = New System.Drawing.Point(153, 4)
        Me.LblGQ4.Name = "LblGQ4"
        Me.LblGQ4.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ4.TabIndex = 375
        Me.LblGQ4.Text = "Q-4"
        Me.LblGQ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ3
        '
        Me.LblGQ3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ3.Location = New System.Drawing.Point(104, 4)
        Me.LblGQ3.Name = "LblGQ3"
        Me.LblGQ3.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ3.TabIndex = 373
        Me.LblGQ3.Text = "Q-3"
        Me.LblGQ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ2
        '
        Me.LblGQ2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ2.Location = New System.Drawing.Point(55, 4)
        Me.LblGQ2.Name = "LblGQ2"
        Me.LblGQ2.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ2.TabIndex = 371
        Me.LblGQ2.Text = "Q-2"
        Me.LblGQ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ1
        '
        Me.LblGQ1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ1.Location = New System.Drawing.Point(6, 4)
        Me.LblGQ1.Name = "LblGQ1"
        Me.LblGQ1.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ1.TabIndex = 369
        Me.LblGQ1.Text = "Q-1"
        Me.LblGQ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlNGdGrid
        '
        Me.PnlNGdGrid.BackColor = System.Drawing.Color.White
        Me.PnlNGdGrid.Controls.Add(Me.BtnExcel)
        Me.PnlNGdGrid.Controls.Add(Me.btnRefresh)
        Me.PnlNGdGrid.Controls.Add(Me.lblCons1)
        Me.PnlNGdGrid.Controls.Add(Me.lblPord1)
        Me.PnlNGdGrid.Controls.Add(Me.TxtNTotProdV)
        Me.PnlNGdGrid.Controls.Add(Me.Label21)
        Me.PnlNGdGrid.Controls.Add(Me.Label16)
        Me.PnlNGdGrid.Controls.Add(Me.TxtNTotProdQ)
    End Sub

End Class
End Namespace
