Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'TxtIGST
        '
        Me.TxtIGST.AllowsSpaces = True
        Me.TxtIGST.AllowType = False
        Me.TxtIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGST.CharCase = False
        Me.TxtIGST.conStr = Nothing
        Me.TxtIGST.DecimalsPlaces = CType(2, Short)
        Me.TxtIGST.Enabled = False
        Me.TxtIGST.EnableHelpButton = False
        Me.TxtIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGST.ForeColor = System.Drawing.Color.Black
        Me.TxtIGST.HasParentCntrl = True
        Me.TxtIGST.HelpFieldName = ""
        Me.TxtIGST.HelpImage = Nothing
        Me.TxtIGST.HelpKeyField = ""
        Me.TxtIGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.Location = New System.Drawing.Point(337, 436)
        Me.TxtIGST.MaxValue = 999999999999999.0R
        Me.TxtIGST.MinValue = 0R
        Me.TxtIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgNumeric
        Me.TxtIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtIGST.Name = "TxtIGST"
        Me.TxtIGST.OpenHelpUp = False
        Me.TxtIGST.PinCode = False
        Me.TxtIGST.Size = New System.Drawing.Size(66, 15)
        Me.TxtIGST.TabIndex = 20
        Me.TxtIGST.TableName = ""
        Me.TxtIGST.Text = "0"
        Me.TxtIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(259, 436)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(14, 15)
        Me.Label46.TabIndex = 362
        Me.Label46.Text = "+"
        Me.Label46.Visible = False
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
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAMOUNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.Enabled = False
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(703, 436)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgNumeric
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(84, 15)
        Me.TxtAMOUNT.TabIndex = 24
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(689, 436)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(14, 15)
        Me.Label45.TabIndex = 361
        Me.Label45.Text = "="
        Me.Label45.Visible = False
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
        Me.TxtCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGST.CharCase = False
        Me.TxtCGST.conStr = Nothing
        Me.TxtCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtCGST.Enabled = False
        Me.TxtCGST.EnableHelpButton = False
        Me.TxtCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtCGST.HasParentCntrl = True
        Me.TxtCGST.HelpFieldName = ""
        Me.TxtCGST.HelpImage = Nothing
        Me.TxtCGST.HelpKeyField = ""
        Me.TxtCGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.Location = New System.Drawing.Point(497, 436)
        Me.TxtCGST.MaxValue = 999999999999999.0R
        Me.TxtCGST.MinValue = 0R
        Me.TxtCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgNumeric
        Me.TxtCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtCGST.Name = "TxtCGST"
        Me.TxtCGST.OpenHelpUp = False
        Me.TxtCGST.PinCode = False
        Me.TxtCGST.Size = New System.Drawing.Size(66, 15)
        Me.TxtCGST.TabIndex = 22
        Me.TxtCGST.TableName = ""
        Me.TxtCGST.Text = "0"
        Me.TxtCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(563, 436)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(14, 15)
        Me.Label44.TabIndex = 360
        Me.Label44.Text = "+"
        Me.Label44.Visible = False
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
        Me.TxtSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGST.CharCase = False
        Me.TxtSGST.conStr = Nothing
        Me.TxtSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtSGST.Enabled = False
        Me.TxtSGST.EnableHelpButton = False
        Me.TxtSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtSGST.HasParentCntrl = True
        Me.TxtSGST.HelpFieldName = ""
        Me.TxtSGST.HelpImage = Nothing
        Me.TxtSGST.HelpKeyField = ""
        Me.TxtSGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.Location = New System.Drawing.Point(417, 436)
        Me.TxtSGST.MaxValue = 999999999999999.0R
        Me.TxtSGST.MinValue = 0R
        Me.TxtSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgNumeric
        Me.TxtSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtSGST.Name = "TxtSGST"
        Me.TxtSGST.OpenHelpUp = False
        Me.TxtSGST.PinCode = False
        Me.TxtSGST.Size = New System.Drawing.Size(66, 15)
        Me.TxtSGST.TabIndex = 21
        Me.TxtSGST.TableName = ""
        Me.TxtSGST.Text = "0"
        Me.TxtSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(483, 436)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(14, 15)
        Me.Label43.TabIndex = 359
        Me.Label43.Text = "+"
        Me.Label43.Visible = False
        '
        'cboPplace
        '
        Me.cboPplace.DropDownHeight = 400
        Me.cboPplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPplace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPplace.FormattingEnabled = True
        Me.cboPplace.IntegralHeight = False
        Me.cboPplace.Items.AddRange(New Object() {"Supply Meant For Export On Payment Of IGST", "Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST"})
        Me.cboPplace.Location = New System.Drawing.Point(281, 110)
        Me.cboPplace.Name = "cboPplace"
        Me.cboPplace.Size = New System.Drawing.Size(132, 23)
        Me.cboPplace.TabIndex = 357
        Me.cboPplace.TabStop = False
        '
        'LblGSTRate1
        '
        Me.LblGSTRate1.AutoSize = True
        Me.LblGSTRate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate1.ForeColor = System.Drawing.Color.Black
        Me.LblGSTRate1.Location = New System.Drawing.Point(681, 114)
        Me.LblGSTRate1.Name = "LblGSTRate1"
        Me.LblGSTRate1.Size = New System.Drawing.Size(46, 15)
        Me.LblGSTRate1.TabIndex = 356
        Me.LblGSTRate1.Text = "GST @"
        Me.LblGSTRate1.Visible = False
        '
        'TxtGSTRate1
        '
        Me.TxtGSTRate1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTRate1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate1.AllowHelp = False
        Me.TxtGSTRate1.AllowsNegative = False
        Me.TxtGSTRate1.AllowsSpaces = True
        Me.TxtGSTRate1.AllowType = False
        Me.TxtGSTRate1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGSTRate1.BackColor = System.Drawing.Color.White
        Me.TxtGSTRate1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGSTRate1.CharCase = False
        Me.TxtGSTRate1.conStr = Nothing
        Me.TxtGSTRate1.DecimalsPlaces = CType(2, Short)
        Me.TxtGSTRate1.EnableHelpButton = False
        Me.TxtGSTRate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSTRate1.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate1.HasParentCntrl = True
        Me.TxtGSTRate1.HelpFieldName = ""
        Me.TxtGSTRate1.HelpImage = Nothing
        Me.TxtGSTRate1.HelpKeyField = ""
        Me.TxtGSTRate1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTRate1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate1.Location = New System.Drawing.Point(729, 110)
        Me.TxtGSTRate1.MaxLength = 5
        Me.TxtGSTRate1.MaxValue = 999999999999999.0R
        Me.TxtGSTRate1.MinValue = 0R
        Me.TxtGSTRate1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgNumeric
        Me.TxtGSTRate1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtGSTRate1.Name = "TxtGSTRate1"
        Me.TxtGSTRate1.OpenHelpUp = False
        Me.TxtGSTRate1.PinCode = False
        Me.TxtGSTRate1.Size = New System.Drawing.Size(41, 21)
        Me.TxtGSTRate1.TabIndex = 15
        Me.TxtGSTRate1.TableName = ""
        Me.TxtGSTRate1.Text = "0"
        Me.TxtGSTRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtGSTRate1.Visible = False
        '
        'LblGstPrc1
        '
        Me.LblGstPrc1.AutoSize = True
        Me.LblGstPrc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGstPrc1.ForeColor = System.Drawing.Color.Black
        Me.LblGstPrc1.Location = New System.Drawing.Point(772, 115)
        Me.LblGstPrc1.Name = "LblGstPrc1"
        Me.LblGstPrc1.Size = New System.Drawing.Size(18, 15)
        Me.LblGstPrc1.TabIndex = 355
        Me.LblGstPrc1.Text = "%"
        Me.LblGstPrc1.Visible = False
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(729, 329)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(59, 86)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.Btnsave.TabIndex = 47
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'LblCH_BILL
        '
        Me.LblCH_BILL.AutoSize = True
        Me.LblCH_BILL.Location = New System.Drawing.Point(569, 115)
        Me.LblCH_BILL.Name = "LblCH_BILL"
        Me.LblCH_BILL.Size = New System.Drawing.Size(40, 13)
        Me.LblCH_BILL.TabIndex = 353
        Me.LblCH_BILL.Text = "Entry ?"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(189, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 15)
        Me.Label6.TabIndex = 345
        Me.Label6.Text = "Place of Supply"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(414, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 15)
        Me.Label5.TabIndex = 344
        Me.Label5.Text = "GSTIN"
        '
        'BtnShipDet
        '
        Me.BtnShipDet.BackColor = System.Drawing.Color.Linen
        Me.BtnShipDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnShipDet.FlatAppearance.BorderSize = 2
        Me.BtnShipDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShipDet.ForeColor = System.Drawing.Color.Maroon
        Me.BtnShipDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnShipDet.ImageKey = "(none)"
        Me.BtnShipDet.Location = New System.Drawing.Point(693, 85)
        Me.BtnShipDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnShipDet.Name = "BtnShipDet"
        Me.BtnShipDet.Size = New System.Drawing.Size(101, 23)
        Me.BtnShipDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.BtnShipDet.TabIndex = 13
        Me.BtnShipDet.Text = "Shipping Address"
        Me.BtnShipDet.UseVisualStyleBackColor = False
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBTYPE.Location = New System.Drawing.Point(10, 114)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(32, 15)
        Me.LblBTYPE.TabIndex = 116
        Me.LblBTYPE.Text = "Type"
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"select", "IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(78, 110)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 5
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtREMARK1.BackColor = System.Drawing.Color.White
        Me.TxtREMARK1.CharCase = True
        Me.TxtREMARK1.conStr = Nothing
        Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK1.EnableHelpButton = False
        Me.TxtREMARK1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.HasParentCntrl = True
        Me.TxtREMARK1.HelpFieldName = ""
        Me.TxtREMARK1.HelpImage = Nothing
        Me.TxtREMARK1.HelpKeyField = ""
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(64, 328)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = 0R
        Me.TxtREMARK1.Multiline = True
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgAlphaNumeric
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK1.Size = New System.Drawing.Size(341, 44)
        Me.TxtREMARK1.TabIndex = 25
        Me.TxtREMARK1.TableName = ""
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
        Me.TxtBILL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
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
        Me.TxtBILL.Location = New System.Drawing.Point(78, 33)
        Me.TxtBILL.MaxValue = 999999999999999.0R
        Me.TxtBILL.MinValue = 0R
        Me.TxtBILL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgAlphaNumeric
        Me.TxtBILL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtBILL.Name = "TxtBILL"
        Me.TxtBILL.OpenHelpUp = False
        Me.TxtBILL.PinCode = False
        Me.TxtBILL.Size = New System.Drawing.Size(108, 21)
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
        Me.DtDATE.Location = New System.Drawing.Point(78, 7)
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
        'TxtRNDOFF
        '
        Me.TxtRNDOFF.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRNDOFF.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.AllowHelp = False
        Me.TxtRNDOFF.AllowsNegative = True
        Me.TxtRNDOFF.AllowsSpaces = True
        Me.TxtRNDOFF.AllowType = False
        Me.TxtRNDOFF.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtRNDOFF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRNDOFF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRNDOFF.CharCase = False
        Me.TxtRNDOFF.conStr = Nothing
        Me.TxtRNDOFF.DecimalsPlaces = CType(2, Short)
        Me.TxtRNDOFF.Enabled = False
        Me.TxtRNDOFF.EnableHelpButton = False
        Me.TxtRNDOFF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRNDOFF.ForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.HasParentCntrl = True
        Me.TxtRNDOFF.HelpFieldName = ""
        Me.TxtRNDOFF.HelpImage = Nothing
        Me.TxtRNDOFF.HelpKeyField = ""
        Me.TxtRNDOFF.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRNDOFF.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.Location = New System.Drawing.Point(682, 373)
        Me.TxtRNDOFF.MaxValue = 999999999999999.0R
        Me.TxtRNDOFF.MinValue = 0R
        Me.TxtRNDOFF.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgNumeric
        Me.TxtRNDOFF.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtRNDOFF.Name = "TxtRNDOFF"
        Me.TxtRNDOFF.OpenHelpUp = False
        Me.TxtRNDOFF.PinCode = False
        Me.TxtRNDOFF.Size = New System.Drawing.Size(41, 22)
        Me.TxtRNDOFF.TabIndex = 31
        Me.TxtRNDOFF.TableName = ""
        Me.TxtRNDOFF.TabStop = False
        Me.TxtRNDOFF.Text = "0"
        Me.TxtRNDOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTradAcNm
        '
        Me.TxtTradAcNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTradAcNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.AllowHelp = False
        Me.TxtTradAcNm.AllowsNegative = False
        Me.TxtTradAcNm.AllowsSpaces = True
        Me.TxtTradAcNm.AllowType = False
        Me.TxtTradAcNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtTradAcNm.BackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.BlankRowAdd = False
        Me.TxtTradAcNm.CharCase = True
        Me.TxtTradAcNm.ChkAll = Nothing
        Me.TxtTradAcNm.conStr = Nothing
        Me.TxtTradAcNm.DbCondition = "TYPE=1"
        Me.TxtTradAcNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtTradAcNm.DbGridHeadText = New String() {"Trading A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtTradAcNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTradAcNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTradAcNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtTradAcNm.DbTableName = "BALANCE"
        Me.TxtTradAcNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTradAcNm.Enabled = False
        Me.TxtTradAcNm.EnableHelpButton = False
        Me.TxtTradAcNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTradAcNm.ForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.GrdHlp = Nothing
        Me.TxtTradAcNm.GridAllowSorted = True
        Me.TxtTradAcNm.HasParentCntrl = True
        Me.TxtTradAcNm.HelpFieldName = ""
        Me.TxtTradAcNm.HelpImage = Nothing
        Me.TxtTradAcNm.HelpKeyField = ""
        Me.TxtTradAcNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.Location = New System.Drawing.Point(624, 458)
        Me.TxtTradAcNm.MaxValue = 999999999999999.0R
        Me.TxtTradAcNm.MinValue = 0R
        Me.TxtTradAcNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgAlphaNumeric
        Me.TxtTradAcNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtTradAcNm.Name = "TxtTradAcNm"
        Me.TxtTradAcNm.OpenHelpUp = True
        Me.TxtTradAcNm.PinCode = False
        Me.TxtTradAcNm.ReadOnly = True
        Me.TxtTradAcNm.Size = New System.Drawing.Size(164, 21)
        Me.TxtTradAcNm.TabIndex = 46
        Me.TxtTradAcNm.TableName = ""
        Me.TxtTradAcNm.TxtSearch = Nothing
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(403, 436)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(14, 15)
        Me.Label42.TabIndex = 358
        Me.Label42.Text = "+"
        Me.Label42.Visible = False
        '
        'TxtAgentNm
        '
        Me.TxtAgentNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgentNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.AllowHelp = False
        Me.TxtAgentNm.AllowsNegative = False
        Me.TxtAgentNm.AllowsSpaces = True
        Me.TxtAgentNm.AllowType = False
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = False
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.ChkAll = Nothing
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = "TYPE=1"
        Me.TxtAgentNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtAgentNm.DbGridHeadText = New String() {"Agent A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.Enabled = False
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = ""
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(95, 458)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FlgAlphaNumeric
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhnAll
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = True
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(157, 21)
        Me.TxtAgentNm.TabIndex = 42
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'ChkEditTrdAgt
        '
        Me.ChkEditTrdAgt.BackColor = System.Drawing.Color.Gainsboro
        Me.ChkEditTrdAgt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEditTrdAgt.Location = New System.Drawing.Point(0, 453)
        Me.ChkEditTrdAgt.Name = "ChkEditTrdAgt"
        Me.ChkEditTrdAgt.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ChkEditTrdAgt.Size = New System.Drawing.Size(799, 29)
        Me.ChkEditTrdAgt.TabIndex = 41
        Me.ChkEditTrdAgt.TabStop = False
        Me.ChkEditTrdAgt.Text = "Edit"
        Me.ChkEditTrdAgt.UseVisualStyleBackColor = False
        '
        'CboGoodsYN
        '
        Me.CboGoodsYN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGoodsYN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGoodsYN.FormattingEnabled = True
        Me.CboGoodsYN.Items.AddRange(New Object() {"Yes", "No"})
        Me.CboGoodsYN.Location = New System.Drawing.Point(612, 110)
        Me.CboGoodsYN.Name = "CboGoodsYN"
        Me.CboGoodsYN.Size = New System.Drawing.Size(58, 23)
        Me.CboGoodsYN.TabIndex = 14
        '
        'LblPGstNo
        '
        Me.LblPGstNo.BackColor = System.Drawing.Color.White
        Me.LblPGstNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblPGstNo.Location = New System.Drawing.Point(457, 110)
        Me.LblPGstNo.Name = "LblPGstNo"
        Me.LblPGstNo.Size = New System.Drawing.Size(104, 23)
        Me.LblPGstNo.TabIndex = 343
        Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGoodGrid.Controls.Add(Me.lblTotQty)
        Me.PnlGoodGrid.Controls.Add(Me.Label152)
        Me.PnlGoodGrid.Controls.Add(Me.Label155)
        Me.PnlGoodGrid.Controls.Add(Me.lblGCount)
        Me.PnlGoodGrid.Controls.Add(Me.btnSwitch)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGdExcel)
        Me.PnlGoodGrid.Controls.Add(Me.btnGDVerify)
        Me.PnlGoodGrid.Controls.Add(Me.BtnCopyPurcRec)
        Me.PnlGoodGrid.Controls.Add(Me.btnGrdRemark)
        Me.PnlGoodGrid.Controls.Add(Me.BtnDCDet)
        Me.PnlGoodGrid.Controls.Add(Me.BtnOldGDet)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlGoodGrid.DbTableName = "Ggooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 136)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 189)
        Me.PnlGoodGrid.TabIndex = 16
        Me.PnlGoodGrid.TabStop = True
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'lblTotQty
        '
        Me.lblTotQty.BackColor = System.Drawing.Color.Honeydew
        Me.lblTotQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotQty.Location = New System.Drawing.Point(213, 150)
        Me.lblTotQty.Name = "lblTotQty"
        Me.lblTotQty.Size = New System.Drawing.Size(54, 14)
        Me.lblTotQty.TabIndex = 651
        Me.lblTotQty.Text = "."
        Me.lblTotQty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(168, 161)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(40, 14)
        Me.Label152.TabIndex = 541
        Me.Label152.Text = "count"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(168, 150)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(48, 12)
        Me.Label155.TabIndex = 650
        Me.Label155.Text = "Total Qty."
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGCount
        '
        Me.lblGCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblGCount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGCount.Location = New System.Drawing.Point(175, 175)
        Me.lblGCount.Name = "lblGCount"
        Me.lblGCount.Size = New System.Drawing.Size(26, 14)
        Me.lblGCount.TabIndex = 649
        Me.lblGCount.Text = "."
        Me.lblGCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSwitch
        '
        Me.btnSwitch.BackColor = System.Drawing.Color.White
        Me.btnSwitch.Enabled = False
        Me.btnSwitch.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSwitch.FlatAppearance.BorderSize = 0
        Me.btnSwitch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSwitch.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSwitch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSwitch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSwitch.ImageKey = "(none)"
        Me.btnSwitch.Location = New System.Drawing.Point(208, 171)
        Me.btnSwitch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(58, 18)
        Me.btnSwitch.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.btnSwitch.TabIndex = 455
        Me.btnSwitch.Text = "F11.Switch"
        Me.btnSwitch.UseVisualStyleBackColor = False
        '
        'BtnGdExcel
        '
        Me.BtnGdExcel.BackColor = System.Drawing.Color.LavenderBlush
        Me.BtnGdExcel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdExcel.FlatAppearance.BorderSize = 2
        Me.BtnGdExcel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdExcel.ForeColor = System.Drawing.Color.Black
        Me.BtnGdExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGdExcel.ImageKey = "(none)"
        Me.BtnGdExcel.Location = New System.Drawing.Point(117, 148)
        Me.BtnGdExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdExcel.Name = "BtnGdExcel"
        Me.BtnGdExcel.Size = New System.Drawing.Size(51, 40)
        Me.BtnGdExcel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.BtnGdExcel.TabIndex = 648
        Me.BtnGdExcel.Text = "Export" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 Excel"
        Me.BtnGdExcel.UseVisualStyleBackColor = False
        '
        'btnGDVerify
        '
        Me.btnGDVerify.BackColor = System.Drawing.Color.White
        Me.btnGDVerify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGDVerify.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGDVerify.FlatAppearance.BorderSize = 2
        Me.btnGDVerify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGDVerify.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnGDVerify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGDVerify.ImageKey = "(none)"
        Me.btnGDVerify.Location = New System.Drawing.Point(75, 150)
        Me.btnGDVerify.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGDVerify.Name = "btnGDVerify"
        Me.btnGDVerify.Size = New System.Drawing.Size(40, 37)
        Me.btnGDVerify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.btnGDVerify.TabIndex = 530
        Me.btnGDVerify.Text = "Verify Data"
        Me.btnGDVerify.UseCompatibleTextRendering = True
        Me.btnGDVerify.UseVisualStyleBackColor = True
        Me.btnGDVerify.Visible = False
        '
        'BtnCopyPurcRec
        '
        Me.BtnCopyPurcRec.BackColor = System.Drawing.Color.GhostWhite
        Me.BtnCopyPurcRec.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCopyPurcRec.FlatAppearance.BorderSize = 2
        Me.BtnCopyPurcRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopyPurcRec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCopyPurcRec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCopyPurcRec.ImageKey = "(none)"
        Me.BtnCopyPurcRec.Location = New System.Drawing.Point(271, 148)
        Me.BtnCopyPurcRec.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCopyPurcRec.Name = "BtnCopyPurcRec"
        Me.BtnCopyPurcRec.Size = New System.Drawing.Size(105, 40)
        Me.BtnCopyPurcRec.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.BtnCopyPurcRec.TabIndex = 457
        Me.BtnCopyPurcRec.Text = "Copy data from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Purchase Invoice"
        Me.BtnCopyPurcRec.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCopyPurcRec.UseVisualStyleBackColor = False
        '
        'btnGrdRemark
        '
        Me.btnGrdRemark.BackColor = System.Drawing.Color.FloralWhite
        Me.btnGrdRemark.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGrdRemark.FlatAppearance.BorderSize = 2
        Me.btnGrdRemark.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrdRemark.ForeColor = System.Drawing.Color.Maroon
        Me.btnGrdRemark.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGrdRemark.ImageKey = "(none)"
        Me.btnGrdRemark.Location = New System.Drawing.Point(654, 148)
        Me.btnGrdRemark.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrdRemark.Name = "btnGrdRemark"
        Me.btnGrdRemark.Size = New System.Drawing.Size(51, 40)
        Me.btnGrdRemark.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.btnGrdRemark.TabIndex = 454
        Me.btnGrdRemark.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remark"
        Me.btnGrdRemark.UseVisualStyleBackColor = False
        Me.btnGrdRemark.Visible = False
        '
        'BtnDCDet
        '
        Me.BtnDCDet.BackColor = System.Drawing.Color.LightCyan
        Me.BtnDCDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDCDet.FlatAppearance.BorderSize = 2
        Me.BtnDCDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDCDet.ForeColor = System.Drawing.Color.Black
        Me.BtnDCDet.Image = My.Resources.Resources.window_list_icon
        Me.BtnDCDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDCDet.Location = New System.Drawing.Point(463, 148)
        Me.BtnDCDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDCDet.Name = "BtnDCDet"
        Me.BtnDCDet.Size = New System.Drawing.Size(88, 40)
        Me.BtnDCDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.BtnDCDet.TabIndex = 436
        Me.BtnDCDet.Text = "Delivery" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan"
        Me.BtnDCDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnDCDet.UseVisualStyleBackColor = False
        Me.BtnDCDet.Visible = False
        '
        'BtnOldGDet
        '
        Me.BtnOldGDet.BackColor = System.Drawing.Color.Azure
        Me.BtnOldGDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOldGDet.FlatAppearance.BorderSize = 2
        Me.BtnOldGDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOldGDet.ForeColor = System.Drawing.Color.MidnightBlue
        Me.BtnOldGDet.Image = My.Resources.Resources.application_view_list_icon
        Me.BtnOldGDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOldGDet.Location = New System.Drawing.Point(379, 148)
        Me.BtnOldGDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOldGDet.Name = "BtnOldGDet"
        Me.BtnOldGDet.Size = New System.Drawing.Size(80, 40)
    End Sub

End Class
End Namespace
