Namespace ValriLio
Partial Class IMPORT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtFormNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFormNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.Location = New System.Drawing.Point(150, 22)
        Me.TxtFormNm.MaxLength = 25
        Me.TxtFormNm.MaxValue = 999999999999999.0R
        Me.TxtFormNm.MinValue = 0R
        Me.TxtFormNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtFormNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtFormNm.Name = "TxtFormNm"
        Me.TxtFormNm.OpenHelpUp = False
        Me.TxtFormNm.PinCode = False
        Me.TxtFormNm.Size = New System.Drawing.Size(254, 21)
        Me.TxtFormNm.TabIndex = 1
        Me.TxtFormNm.TableName = ""
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(228, 4)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 15)
        Me.Label63.TabIndex = 315
        Me.Label63.Text = "BANK NAME"
        '
        'PnlMapColSetup
        '
        Me.PnlMapColSetup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlMapColSetup.Controls.Add(Me.Label51)
        Me.PnlMapColSetup.Controls.Add(Me.CboDefVal)
        Me.PnlMapColSetup.Controls.Add(Me.BtnBackM)
        Me.PnlMapColSetup.Controls.Add(Me.DgDbColumn)
        Me.PnlMapColSetup.Controls.Add(Me.Label15)
        Me.PnlMapColSetup.Location = New System.Drawing.Point(163, 43)
        Me.PnlMapColSetup.Name = "PnlMapColSetup"
        Me.PnlMapColSetup.Size = New System.Drawing.Size(274, 333)
        Me.PnlMapColSetup.TabIndex = 359
        Me.PnlMapColSetup.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(3, 29)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(147, 14)
        Me.Label51.TabIndex = 380
        Me.Label51.Text = "Default Value (if not mapped)"
        '
        'CboDefVal
        '
        Me.CboDefVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDefVal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboDefVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDefVal.FormattingEnabled = True
        Me.CboDefVal.Location = New System.Drawing.Point(160, 25)
        Me.CboDefVal.Name = "CboDefVal"
        Me.CboDefVal.Size = New System.Drawing.Size(109, 23)
        Me.CboDefVal.TabIndex = 379
        '
        'BtnBackM
        '
        Me.BtnBackM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackM.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBackM.FlatAppearance.BorderSize = 3
        Me.BtnBackM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackM.Location = New System.Drawing.Point(232, 0)
        Me.BtnBackM.Name = "BtnBackM"
        Me.BtnBackM.Size = New System.Drawing.Size(42, 22)
        Me.BtnBackM.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Normal
        Me.BtnBackM.TabIndex = 359
        Me.BtnBackM.TabStop = False
        Me.BtnBackM.Text = "Back"
        Me.BtnBackM.UseVisualStyleBackColor = False
        '
        'DgDbColumn
        '
        Me.DgDbColumn.AllowUserToAddRows = False
        Me.DgDbColumn.AllowUserToDeleteRows = False
        Me.DgDbColumn.AllowUserToResizeRows = False
        Me.DgDbColumn.BackgroundColor = System.Drawing.Color.SeaShell
        Me.DgDbColumn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgDbColumn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgCheckValue, Me.DgSheetColValue, Me.DgCheckValueId})
        Me.DgDbColumn.Location = New System.Drawing.Point(3, 50)
        Me.DgDbColumn.MultiSelect = False
        Me.DgDbColumn.Name = "DgDbColumn"
        Me.DgDbColumn.RowHeadersWidth = 5
        Me.DgDbColumn.RowTemplate.Height = 18
        Me.DgDbColumn.Size = New System.Drawing.Size(266, 277)
        Me.DgDbColumn.TabIndex = 358
        '
        'DgCheckValue
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgCheckValue.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgCheckValue.HeaderText = "Sofware Value"
        Me.DgCheckValue.Name = "DgCheckValue"
        Me.DgCheckValue.ReadOnly = True
        Me.DgCheckValue.Width = 120
        '
        'DgSheetColValue
        '
        Me.DgSheetColValue.HeaderText = "Sheet Value"
        Me.DgSheetColValue.Name = "DgSheetColValue"
        Me.DgSheetColValue.Width = 120
        '
        'DgCheckValueId
        '
        Me.DgCheckValueId.HeaderText = "Sofware Value Id"
        Me.DgCheckValueId.Name = "DgCheckValueId"
        Me.DgCheckValueId.ReadOnly = True
        Me.DgCheckValueId.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(272, 22)
        Me.Label15.TabIndex = 360
        Me.Label15.Text = "COLUMN VALUE MAPPING"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGoods
        '
        Me.PnlGoods.Controls.Add(Me.ChkGType)
        Me.PnlGoods.Controls.Add(Me.TxtGType)
        Me.PnlGoods.Controls.Add(Me.ChkgRem)
        Me.PnlGoods.Controls.Add(Me.TxtgRem)
        Me.PnlGoods.Controls.Add(Me.ChkgDet)
        Me.PnlGoods.Controls.Add(Me.TxtgDet)
        Me.PnlGoods.Controls.Add(Me.ChkGSALERT)
        Me.PnlGoods.Controls.Add(Me.TxtgSaleRt)
        Me.PnlGoods.Controls.Add(Me.ChkGMRP)
        Me.PnlGoods.Controls.Add(Me.TxtgMRP)
        Me.PnlGoods.Controls.Add(Me.ChkGName)
        Me.PnlGoods.Controls.Add(Me.TxtGName)
        Me.PnlGoods.Controls.Add(Me.ChkGPurcRt)
        Me.PnlGoods.Controls.Add(Me.TxtgPurcRt)
        Me.PnlGoods.Controls.Add(Me.ChkgUnit)
        Me.PnlGoods.Controls.Add(Me.TxtgUnit)
        Me.PnlGoods.Controls.Add(Me.ChkgICode)
        Me.PnlGoods.Controls.Add(Me.TxtgICode)
        Me.PnlGoods.Controls.Add(Me.ChkgGSTRate)
        Me.PnlGoods.Controls.Add(Me.TxtgGSTRate)
        Me.PnlGoods.Controls.Add(Me.ChkGhsn)
        Me.PnlGoods.Controls.Add(Me.TxtGhsn)
        Me.PnlGoods.Controls.Add(Me.ChkGSrno)
        Me.PnlGoods.Controls.Add(Me.TxtGSrno)
        Me.PnlGoods.Controls.Add(Me.Label13)
        Me.PnlGoods.Location = New System.Drawing.Point(2, 43)
        Me.PnlGoods.Name = "PnlGoods"
        Me.PnlGoods.Size = New System.Drawing.Size(534, 364)
        Me.PnlGoods.TabIndex = 2
        Me.PnlGoods.Visible = False
        '
        'ChkGType
        '
        Me.ChkGType.AutoSize = True
        Me.ChkGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGType.ForeColor = System.Drawing.Color.Black
        Me.ChkGType.Location = New System.Drawing.Point(52, 56)
        Me.ChkGType.Name = "ChkGType"
        Me.ChkGType.Size = New System.Drawing.Size(87, 19)
        Me.ChkGType.TabIndex = 4
        Me.ChkGType.Text = "TYPE (G/S)"
        Me.ChkGType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGType.UseVisualStyleBackColor = True
        '
        'TxtGType
        '
        Me.TxtGType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGType.AllowHelp = False
        Me.TxtGType.AllowsNegative = False
        Me.TxtGType.AllowsSpaces = True
        Me.TxtGType.AllowType = False
        Me.TxtGType.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGType.CharCase = False
        Me.TxtGType.conStr = Nothing
        Me.TxtGType.DecimalsPlaces = CType(0, Short)
        Me.TxtGType.EnableHelpButton = False
        Me.TxtGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGType.ForeColor = System.Drawing.Color.Black
        Me.TxtGType.HasParentCntrl = True
        Me.TxtGType.HelpFieldName = ""
        Me.TxtGType.HelpImage = Nothing
        Me.TxtGType.HelpKeyField = ""
        Me.TxtGType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGType.Location = New System.Drawing.Point(205, 55)
        Me.TxtGType.MaxLength = 11
        Me.TxtGType.MaxValue = 999999999999999.0R
        Me.TxtGType.MinValue = 0R
        Me.TxtGType.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtGType.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGType.Name = "TxtGType"
        Me.TxtGType.OpenHelpUp = False
        Me.TxtGType.PinCode = False
        Me.TxtGType.Size = New System.Drawing.Size(39, 21)
        Me.TxtGType.TabIndex = 5
        Me.TxtGType.TableName = ""
        Me.TxtGType.Text = "0"
        Me.TxtGType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgRem
        '
        Me.ChkgRem.AutoSize = True
        Me.ChkgRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgRem.ForeColor = System.Drawing.Color.Black
        Me.ChkgRem.Location = New System.Drawing.Point(52, 305)
        Me.ChkgRem.Name = "ChkgRem"
        Me.ChkgRem.Size = New System.Drawing.Size(123, 19)
        Me.ChkgRem.TabIndex = 24
        Me.ChkgRem.Text = "GOODS REMARK"
        Me.ChkgRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgRem.UseVisualStyleBackColor = True
        '
        'TxtgRem
        '
        Me.TxtgRem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgRem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgRem.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgRem.AllowHelp = False
        Me.TxtgRem.AllowsNegative = False
        Me.TxtgRem.AllowsSpaces = True
        Me.TxtgRem.AllowType = False
        Me.TxtgRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgRem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgRem.CharCase = False
        Me.TxtgRem.conStr = Nothing
        Me.TxtgRem.DecimalsPlaces = CType(0, Short)
        Me.TxtgRem.EnableHelpButton = False
        Me.TxtgRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgRem.ForeColor = System.Drawing.Color.Black
        Me.TxtgRem.HasParentCntrl = True
        Me.TxtgRem.HelpFieldName = ""
        Me.TxtgRem.HelpImage = Nothing
        Me.TxtgRem.HelpKeyField = ""
        Me.TxtgRem.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgRem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgRem.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgRem.Location = New System.Drawing.Point(205, 304)
        Me.TxtgRem.MaxLength = 11
        Me.TxtgRem.MaxValue = 999999999999999.0R
        Me.TxtgRem.MinValue = 0R
        Me.TxtgRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgRem.Name = "TxtgRem"
        Me.TxtgRem.OpenHelpUp = False
        Me.TxtgRem.PinCode = False
        Me.TxtgRem.Size = New System.Drawing.Size(39, 21)
        Me.TxtgRem.TabIndex = 25
        Me.TxtgRem.TableName = ""
        Me.TxtgRem.Text = "0"
        Me.TxtgRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgDet
        '
        Me.ChkgDet.AutoSize = True
        Me.ChkgDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgDet.ForeColor = System.Drawing.Color.Black
        Me.ChkgDet.Location = New System.Drawing.Point(52, 280)
        Me.ChkgDet.Name = "ChkgDet"
        Me.ChkgDet.Size = New System.Drawing.Size(113, 19)
        Me.ChkgDet.TabIndex = 22
        Me.ChkgDet.Text = "GOODS DETAIL"
        Me.ChkgDet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgDet.UseVisualStyleBackColor = True
        '
        'TxtgDet
        '
        Me.TxtgDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgDet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgDet.AllowHelp = False
        Me.TxtgDet.AllowsNegative = False
        Me.TxtgDet.AllowsSpaces = True
        Me.TxtgDet.AllowType = False
        Me.TxtgDet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgDet.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgDet.CharCase = False
        Me.TxtgDet.conStr = Nothing
        Me.TxtgDet.DecimalsPlaces = CType(0, Short)
        Me.TxtgDet.EnableHelpButton = False
        Me.TxtgDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgDet.ForeColor = System.Drawing.Color.Black
        Me.TxtgDet.HasParentCntrl = True
        Me.TxtgDet.HelpFieldName = ""
        Me.TxtgDet.HelpImage = Nothing
        Me.TxtgDet.HelpKeyField = ""
        Me.TxtgDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgDet.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgDet.Location = New System.Drawing.Point(205, 279)
        Me.TxtgDet.MaxLength = 11
        Me.TxtgDet.MaxValue = 999999999999999.0R
        Me.TxtgDet.MinValue = 0R
        Me.TxtgDet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgDet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgDet.Name = "TxtgDet"
        Me.TxtgDet.OpenHelpUp = False
        Me.TxtgDet.PinCode = False
        Me.TxtgDet.Size = New System.Drawing.Size(39, 21)
        Me.TxtgDet.TabIndex = 23
        Me.TxtgDet.TableName = ""
        Me.TxtgDet.Text = "0"
        Me.TxtgDet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGSALERT
        '
        Me.ChkGSALERT.AutoSize = True
        Me.ChkGSALERT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSALERT.ForeColor = System.Drawing.Color.Black
        Me.ChkGSALERT.Location = New System.Drawing.Point(52, 206)
        Me.ChkGSALERT.Name = "ChkGSALERT"
        Me.ChkGSALERT.Size = New System.Drawing.Size(97, 19)
        Me.ChkGSALERT.TabIndex = 16
        Me.ChkGSALERT.Text = "SALES RATE"
        Me.ChkGSALERT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGSALERT.UseVisualStyleBackColor = True
        '
        'TxtgSaleRt
        '
        Me.TxtgSaleRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgSaleRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgSaleRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgSaleRt.AllowHelp = False
        Me.TxtgSaleRt.AllowsNegative = False
        Me.TxtgSaleRt.AllowsSpaces = True
        Me.TxtgSaleRt.AllowType = False
        Me.TxtgSaleRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgSaleRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgSaleRt.CharCase = False
        Me.TxtgSaleRt.conStr = Nothing
        Me.TxtgSaleRt.DecimalsPlaces = CType(0, Short)
        Me.TxtgSaleRt.EnableHelpButton = False
        Me.TxtgSaleRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgSaleRt.ForeColor = System.Drawing.Color.Black
        Me.TxtgSaleRt.HasParentCntrl = True
        Me.TxtgSaleRt.HelpFieldName = ""
        Me.TxtgSaleRt.HelpImage = Nothing
        Me.TxtgSaleRt.HelpKeyField = ""
        Me.TxtgSaleRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgSaleRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgSaleRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgSaleRt.Location = New System.Drawing.Point(205, 205)
        Me.TxtgSaleRt.MaxLength = 11
        Me.TxtgSaleRt.MaxValue = 999999999999999.0R
        Me.TxtgSaleRt.MinValue = 0R
        Me.TxtgSaleRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgSaleRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgSaleRt.Name = "TxtgSaleRt"
        Me.TxtgSaleRt.OpenHelpUp = False
        Me.TxtgSaleRt.PinCode = False
        Me.TxtgSaleRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtgSaleRt.TabIndex = 17
        Me.TxtgSaleRt.TableName = ""
        Me.TxtgSaleRt.Text = "0"
        Me.TxtgSaleRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGMRP
        '
        Me.ChkGMRP.AutoSize = True
        Me.ChkGMRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGMRP.ForeColor = System.Drawing.Color.Black
        Me.ChkGMRP.Location = New System.Drawing.Point(52, 156)
        Me.ChkGMRP.Name = "ChkGMRP"
        Me.ChkGMRP.Size = New System.Drawing.Size(52, 19)
        Me.ChkGMRP.TabIndex = 12
        Me.ChkGMRP.Text = "MRP"
        Me.ChkGMRP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGMRP.UseVisualStyleBackColor = True
        '
        'TxtgMRP
        '
        Me.TxtgMRP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgMRP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgMRP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgMRP.AllowHelp = False
        Me.TxtgMRP.AllowsNegative = False
        Me.TxtgMRP.AllowsSpaces = True
        Me.TxtgMRP.AllowType = False
        Me.TxtgMRP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgMRP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgMRP.CharCase = False
        Me.TxtgMRP.conStr = Nothing
        Me.TxtgMRP.DecimalsPlaces = CType(0, Short)
        Me.TxtgMRP.EnableHelpButton = False
        Me.TxtgMRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgMRP.ForeColor = System.Drawing.Color.Black
        Me.TxtgMRP.HasParentCntrl = True
        Me.TxtgMRP.HelpFieldName = ""
        Me.TxtgMRP.HelpImage = Nothing
        Me.TxtgMRP.HelpKeyField = ""
        Me.TxtgMRP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgMRP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgMRP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgMRP.Location = New System.Drawing.Point(205, 155)
        Me.TxtgMRP.MaxLength = 11
        Me.TxtgMRP.MaxValue = 999999999999999.0R
        Me.TxtgMRP.MinValue = 0R
        Me.TxtgMRP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgMRP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgMRP.Name = "TxtgMRP"
        Me.TxtgMRP.OpenHelpUp = False
        Me.TxtgMRP.PinCode = False
        Me.TxtgMRP.Size = New System.Drawing.Size(39, 21)
        Me.TxtgMRP.TabIndex = 13
        Me.TxtgMRP.TableName = ""
        Me.TxtgMRP.Text = "0"
        Me.TxtgMRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGName
        '
        Me.ChkGName.AutoSize = True
        Me.ChkGName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGName.ForeColor = System.Drawing.Color.Black
        Me.ChkGName.Location = New System.Drawing.Point(52, 81)
        Me.ChkGName.Name = "ChkGName"
        Me.ChkGName.Size = New System.Drawing.Size(59, 19)
        Me.ChkGName.TabIndex = 6
        Me.ChkGName.Text = "NAME"
        Me.ChkGName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGName.UseVisualStyleBackColor = True
        '
        'TxtGName
        '
        Me.TxtGName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.AllowHelp = False
        Me.TxtGName.AllowsNegative = False
        Me.TxtGName.AllowsSpaces = True
        Me.TxtGName.AllowType = False
        Me.TxtGName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGName.CharCase = False
        Me.TxtGName.conStr = Nothing
        Me.TxtGName.DecimalsPlaces = CType(0, Short)
        Me.TxtGName.EnableHelpButton = False
        Me.TxtGName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGName.ForeColor = System.Drawing.Color.Black
        Me.TxtGName.HasParentCntrl = True
        Me.TxtGName.HelpFieldName = ""
        Me.TxtGName.HelpImage = Nothing
        Me.TxtGName.HelpKeyField = ""
        Me.TxtGName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.Location = New System.Drawing.Point(205, 80)
        Me.TxtGName.MaxLength = 11
        Me.TxtGName.MaxValue = 999999999999999.0R
        Me.TxtGName.MinValue = 0R
        Me.TxtGName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtGName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGName.Name = "TxtGName"
        Me.TxtGName.OpenHelpUp = False
        Me.TxtGName.PinCode = False
        Me.TxtGName.Size = New System.Drawing.Size(39, 21)
        Me.TxtGName.TabIndex = 7
        Me.TxtGName.TableName = ""
        Me.TxtGName.Text = "0"
        Me.TxtGName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGPurcRt
        '
        Me.ChkGPurcRt.AutoSize = True
        Me.ChkGPurcRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGPurcRt.ForeColor = System.Drawing.Color.Black
        Me.ChkGPurcRt.Location = New System.Drawing.Point(52, 181)
        Me.ChkGPurcRt.Name = "ChkGPurcRt"
        Me.ChkGPurcRt.Size = New System.Drawing.Size(126, 19)
        Me.ChkGPurcRt.TabIndex = 14
        Me.ChkGPurcRt.Text = "PURCHASE RATE"
        Me.ChkGPurcRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGPurcRt.UseVisualStyleBackColor = True
        '
        'TxtgPurcRt
        '
        Me.TxtgPurcRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgPurcRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgPurcRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgPurcRt.AllowHelp = False
        Me.TxtgPurcRt.AllowsNegative = False
        Me.TxtgPurcRt.AllowsSpaces = True
        Me.TxtgPurcRt.AllowType = False
        Me.TxtgPurcRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgPurcRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgPurcRt.CharCase = False
        Me.TxtgPurcRt.conStr = Nothing
        Me.TxtgPurcRt.DecimalsPlaces = CType(0, Short)
        Me.TxtgPurcRt.EnableHelpButton = False
        Me.TxtgPurcRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgPurcRt.ForeColor = System.Drawing.Color.Black
        Me.TxtgPurcRt.HasParentCntrl = True
        Me.TxtgPurcRt.HelpFieldName = ""
        Me.TxtgPurcRt.HelpImage = Nothing
        Me.TxtgPurcRt.HelpKeyField = ""
        Me.TxtgPurcRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgPurcRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgPurcRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgPurcRt.Location = New System.Drawing.Point(205, 180)
        Me.TxtgPurcRt.MaxLength = 11
        Me.TxtgPurcRt.MaxValue = 999999999999999.0R
        Me.TxtgPurcRt.MinValue = 0R
        Me.TxtgPurcRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgPurcRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgPurcRt.Name = "TxtgPurcRt"
        Me.TxtgPurcRt.OpenHelpUp = False
        Me.TxtgPurcRt.PinCode = False
        Me.TxtgPurcRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtgPurcRt.TabIndex = 15
        Me.TxtgPurcRt.TableName = ""
        Me.TxtgPurcRt.Text = "0"
        Me.TxtgPurcRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgUnit
        '
        Me.ChkgUnit.AutoSize = True
        Me.ChkgUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgUnit.ForeColor = System.Drawing.Color.Black
        Me.ChkgUnit.Location = New System.Drawing.Point(52, 230)
        Me.ChkgUnit.Name = "ChkgUnit"
        Me.ChkgUnit.Size = New System.Drawing.Size(54, 19)
        Me.ChkgUnit.TabIndex = 18
        Me.ChkgUnit.Text = "UNIT"
        Me.ChkgUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgUnit.UseVisualStyleBackColor = True
        '
        'TxtgUnit
        '
        Me.TxtgUnit.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgUnit.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgUnit.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgUnit.AllowHelp = False
        Me.TxtgUnit.AllowsNegative = False
        Me.TxtgUnit.AllowsSpaces = True
        Me.TxtgUnit.AllowType = False
        Me.TxtgUnit.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgUnit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgUnit.CharCase = False
        Me.TxtgUnit.conStr = Nothing
        Me.TxtgUnit.DecimalsPlaces = CType(0, Short)
        Me.TxtgUnit.EnableHelpButton = False
        Me.TxtgUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgUnit.ForeColor = System.Drawing.Color.Black
        Me.TxtgUnit.HasParentCntrl = True
        Me.TxtgUnit.HelpFieldName = ""
        Me.TxtgUnit.HelpImage = Nothing
        Me.TxtgUnit.HelpKeyField = ""
        Me.TxtgUnit.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgUnit.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgUnit.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgUnit.Location = New System.Drawing.Point(205, 229)
        Me.TxtgUnit.MaxLength = 11
        Me.TxtgUnit.MaxValue = 999999999999999.0R
        Me.TxtgUnit.MinValue = 0R
        Me.TxtgUnit.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgUnit.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgUnit.Name = "TxtgUnit"
        Me.TxtgUnit.OpenHelpUp = False
        Me.TxtgUnit.PinCode = False
        Me.TxtgUnit.Size = New System.Drawing.Size(39, 21)
        Me.TxtgUnit.TabIndex = 19
        Me.TxtgUnit.TableName = ""
        Me.TxtgUnit.Text = "0"
        Me.TxtgUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgICode
        '
        Me.ChkgICode.AutoSize = True
        Me.ChkgICode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgICode.ForeColor = System.Drawing.Color.Black
        Me.ChkgICode.Location = New System.Drawing.Point(52, 255)
        Me.ChkgICode.Name = "ChkgICode"
        Me.ChkgICode.Size = New System.Drawing.Size(123, 19)
        Me.ChkgICode.TabIndex = 20
        Me.ChkgICode.Text = "INTERNAL CODE"
        Me.ChkgICode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgICode.UseVisualStyleBackColor = True
        '
        'TxtgICode
        '
        Me.TxtgICode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgICode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgICode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgICode.AllowHelp = False
        Me.TxtgICode.AllowsNegative = False
        Me.TxtgICode.AllowsSpaces = True
        Me.TxtgICode.AllowType = False
        Me.TxtgICode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgICode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgICode.CharCase = False
        Me.TxtgICode.conStr = Nothing
        Me.TxtgICode.DecimalsPlaces = CType(0, Short)
        Me.TxtgICode.EnableHelpButton = False
        Me.TxtgICode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgICode.ForeColor = System.Drawing.Color.Black
        Me.TxtgICode.HasParentCntrl = True
        Me.TxtgICode.HelpFieldName = ""
        Me.TxtgICode.HelpImage = Nothing
        Me.TxtgICode.HelpKeyField = ""
        Me.TxtgICode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgICode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgICode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgICode.Location = New System.Drawing.Point(205, 254)
        Me.TxtgICode.MaxLength = 11
        Me.TxtgICode.MaxValue = 999999999999999.0R
        Me.TxtgICode.MinValue = 0R
        Me.TxtgICode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgICode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgICode.Name = "TxtgICode"
        Me.TxtgICode.OpenHelpUp = False
        Me.TxtgICode.PinCode = False
        Me.TxtgICode.Size = New System.Drawing.Size(39, 21)
        Me.TxtgICode.TabIndex = 21
        Me.TxtgICode.TableName = ""
        Me.TxtgICode.Text = "0"
        Me.TxtgICode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkgGSTRate
        '
        Me.ChkgGSTRate.AutoSize = True
        Me.ChkgGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkgGSTRate.ForeColor = System.Drawing.Color.Black
        Me.ChkgGSTRate.Location = New System.Drawing.Point(52, 131)
        Me.ChkgGSTRate.Name = "ChkgGSTRate"
        Me.ChkgGSTRate.Size = New System.Drawing.Size(83, 19)
        Me.ChkgGSTRate.TabIndex = 10
        Me.ChkgGSTRate.Text = "GST RATE"
        Me.ChkgGSTRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkgGSTRate.UseVisualStyleBackColor = True
        '
        'TxtgGSTRate
        '
        Me.TxtgGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtgGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtgGSTRate.AllowHelp = False
        Me.TxtgGSTRate.AllowsNegative = False
        Me.TxtgGSTRate.AllowsSpaces = True
        Me.TxtgGSTRate.AllowType = False
        Me.TxtgGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtgGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtgGSTRate.CharCase = False
        Me.TxtgGSTRate.conStr = Nothing
        Me.TxtgGSTRate.DecimalsPlaces = CType(0, Short)
        Me.TxtgGSTRate.EnableHelpButton = False
        Me.TxtgGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtgGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtgGSTRate.HasParentCntrl = True
        Me.TxtgGSTRate.HelpFieldName = ""
        Me.TxtgGSTRate.HelpImage = Nothing
        Me.TxtgGSTRate.HelpKeyField = ""
        Me.TxtgGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtgGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtgGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtgGSTRate.Location = New System.Drawing.Point(205, 130)
        Me.TxtgGSTRate.MaxLength = 11
        Me.TxtgGSTRate.MaxValue = 999999999999999.0R
        Me.TxtgGSTRate.MinValue = 0R
        Me.TxtgGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtgGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtgGSTRate.Name = "TxtgGSTRate"
        Me.TxtgGSTRate.OpenHelpUp = False
        Me.TxtgGSTRate.PinCode = False
        Me.TxtgGSTRate.Size = New System.Drawing.Size(39, 21)
        Me.TxtgGSTRate.TabIndex = 11
        Me.TxtgGSTRate.TableName = ""
        Me.TxtgGSTRate.Text = "0"
        Me.TxtgGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGhsn
        '
        Me.ChkGhsn.AutoSize = True
        Me.ChkGhsn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGhsn.ForeColor = System.Drawing.Color.Black
        Me.ChkGhsn.Location = New System.Drawing.Point(52, 106)
        Me.ChkGhsn.Name = "ChkGhsn"
        Me.ChkGhsn.Size = New System.Drawing.Size(90, 19)
        Me.ChkGhsn.TabIndex = 8
        Me.ChkGhsn.Text = "HSN CODE"
        Me.ChkGhsn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGhsn.UseVisualStyleBackColor = True
        '
        'TxtGhsn
        '
        Me.TxtGhsn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGhsn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsn.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.AllowHelp = False
        Me.TxtGhsn.AllowsNegative = False
        Me.TxtGhsn.AllowsSpaces = True
        Me.TxtGhsn.AllowType = False
        Me.TxtGhsn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGhsn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGhsn.CharCase = False
        Me.TxtGhsn.conStr = Nothing
        Me.TxtGhsn.DecimalsPlaces = CType(0, Short)
        Me.TxtGhsn.EnableHelpButton = False
        Me.TxtGhsn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGhsn.ForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.HasParentCntrl = True
        Me.TxtGhsn.HelpFieldName = ""
        Me.TxtGhsn.HelpImage = Nothing
        Me.TxtGhsn.HelpKeyField = ""
        Me.TxtGhsn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGhsn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGhsn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGhsn.Location = New System.Drawing.Point(205, 105)
        Me.TxtGhsn.MaxLength = 11
        Me.TxtGhsn.MaxValue = 999999999999999.0R
        Me.TxtGhsn.MinValue = 0R
        Me.TxtGhsn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtGhsn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGhsn.Name = "TxtGhsn"
        Me.TxtGhsn.OpenHelpUp = False
        Me.TxtGhsn.PinCode = False
        Me.TxtGhsn.Size = New System.Drawing.Size(39, 21)
        Me.TxtGhsn.TabIndex = 9
        Me.TxtGhsn.TableName = ""
        Me.TxtGhsn.Text = "0"
        Me.TxtGhsn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkGSrno
        '
        Me.ChkGSrno.AutoSize = True
        Me.ChkGSrno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSrno.ForeColor = System.Drawing.Color.Black
        Me.ChkGSrno.Location = New System.Drawing.Point(52, 32)
        Me.ChkGSrno.Name = "ChkGSrno"
        Me.ChkGSrno.Size = New System.Drawing.Size(67, 19)
        Me.ChkGSrno.TabIndex = 2
        Me.ChkGSrno.Text = "SR.NO."
        Me.ChkGSrno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGSrno.UseVisualStyleBackColor = True
        '
        'TxtGSrno
        '
        Me.TxtGSrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSrno.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSrno.AllowHelp = False
        Me.TxtGSrno.AllowsNegative = False
        Me.TxtGSrno.AllowsSpaces = True
        Me.TxtGSrno.AllowType = False
        Me.TxtGSrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGSrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGSrno.CharCase = False
        Me.TxtGSrno.conStr = Nothing
        Me.TxtGSrno.DecimalsPlaces = CType(0, Short)
        Me.TxtGSrno.EnableHelpButton = False
        Me.TxtGSrno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSrno.ForeColor = System.Drawing.Color.Black
        Me.TxtGSrno.HasParentCntrl = True
        Me.TxtGSrno.HelpFieldName = ""
        Me.TxtGSrno.HelpImage = Nothing
        Me.TxtGSrno.HelpKeyField = ""
        Me.TxtGSrno.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSrno.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSrno.Location = New System.Drawing.Point(205, 31)
        Me.TxtGSrno.MaxLength = 11
        Me.TxtGSrno.MaxValue = 999999999999999.0R
        Me.TxtGSrno.MinValue = 0R
        Me.TxtGSrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtGSrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtGSrno.Name = "TxtGSrno"
        Me.TxtGSrno.OpenHelpUp = False
        Me.TxtGSrno.PinCode = False
        Me.TxtGSrno.Size = New System.Drawing.Size(39, 21)
        Me.TxtGSrno.TabIndex = 3
        Me.TxtGSrno.TableName = ""
        Me.TxtGSrno.Text = "0"
        Me.TxtGSrno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(205, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 15)
        Me.Label13.TabIndex = 309
        Me.Label13.Text = "Column No."
        '
        'PnlCustSup
        '
        Me.PnlCustSup.Controls.Add(Me.ChkPGType)
        Me.PnlCustSup.Controls.Add(Me.TxtPGType)
        Me.PnlCustSup.Controls.Add(Me.ChkcsEmail)
        Me.PnlCustSup.Controls.Add(Me.TxtcsEmail)
        Me.PnlCustSup.Controls.Add(Me.ChkcsPhone)
        Me.PnlCustSup.Controls.Add(Me.TxtcsPhone)
        Me.PnlCustSup.Controls.Add(Me.ChkcsVendorid)
        Me.PnlCustSup.Controls.Add(Me.TxtcsVendorid)
        Me.PnlCustSup.Controls.Add(Me.ChkcsCPer)
        Me.PnlCustSup.Controls.Add(Me.TxtcsCPer)
        Me.PnlCustSup.Controls.Add(Me.ChkcsSTD)
        Me.PnlCustSup.Controls.Add(Me.TxtcsSTD)
        Me.PnlCustSup.Controls.Add(Me.Label10)
        Me.PnlCustSup.Controls.Add(Me.ChkcsState)
        Me.PnlCustSup.Controls.Add(Me.txtcsState)
        Me.PnlCustSup.Controls.Add(Me.ChkcsAdd2)
        Me.PnlCustSup.Controls.Add(Me.TxtcsAdd2)
        Me.PnlCustSup.Controls.Add(Me.ChkcsMobno)
        Me.PnlCustSup.Controls.Add(Me.TxtcsMobno)
        Me.PnlCustSup.Controls.Add(Me.ChkcsName)
        Me.PnlCustSup.Controls.Add(Me.TxtcsName)
        Me.PnlCustSup.Controls.Add(Me.ChkcsAdd1)
        Me.PnlCustSup.Controls.Add(Me.TxtcsAdd1)
        Me.PnlCustSup.Controls.Add(Me.ChkcsArea)
        Me.PnlCustSup.Controls.Add(Me.TxtcsArea)
        Me.PnlCustSup.Controls.Add(Me.ChkcsCity)
        Me.PnlCustSup.Controls.Add(Me.TxtcsCity)
        Me.PnlCustSup.Controls.Add(Me.ChkcsPIn)
        Me.PnlCustSup.Controls.Add(Me.TxtcsPIN)
        Me.PnlCustSup.Controls.Add(Me.ChkcsPAN)
        Me.PnlCustSup.Controls.Add(Me.TxtcsPAN)
        Me.PnlCustSup.Controls.Add(Me.ChkcsGSTNo)
        Me.PnlCustSup.Controls.Add(Me.TxtcsGSTNo)
        Me.PnlCustSup.Controls.Add(Me.ChkcsSrno)
        Me.PnlCustSup.Controls.Add(Me.TxtcssrNo)
        Me.PnlCustSup.Controls.Add(Me.Label12)
        Me.PnlCustSup.Location = New System.Drawing.Point(2, 43)
        Me.PnlCustSup.Name = "PnlCustSup"
        Me.PnlCustSup.Size = New System.Drawing.Size(534, 364)
        Me.PnlCustSup.TabIndex = 2
        Me.PnlCustSup.Visible = False
        '
        'ChkPGType
        '
        Me.ChkPGType.AutoSize = True
        Me.ChkPGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPGType.ForeColor = System.Drawing.Color.Black
        Me.ChkPGType.Location = New System.Drawing.Point(205, 158)
        Me.ChkPGType.Name = "ChkPGType"
        Me.ChkPGType.Size = New System.Drawing.Size(115, 19)
        Me.ChkPGType.TabIndex = 333
        Me.ChkPGType.Text = "GST REG. TYPE"
        Me.ChkPGType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPGType.UseVisualStyleBackColor = True
        '
        'TxtPGType
        '
        Me.TxtPGType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPGType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGType.AllowHelp = False
        Me.TxtPGType.AllowsNegative = False
        Me.TxtPGType.AllowsSpaces = True
        Me.TxtPGType.AllowType = False
        Me.TxtPGType.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPGType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPGType.CharCase = False
        Me.TxtPGType.conStr = Nothing
        Me.TxtPGType.DecimalsPlaces = CType(0, Short)
        Me.TxtPGType.EnableHelpButton = False
        Me.TxtPGType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPGType.ForeColor = System.Drawing.Color.Black
        Me.TxtPGType.HasParentCntrl = True
        Me.TxtPGType.HelpFieldName = ""
        Me.TxtPGType.HelpImage = Nothing
        Me.TxtPGType.HelpKeyField = ""
        Me.TxtPGType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPGType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGType.Location = New System.Drawing.Point(348, 157)
        Me.TxtPGType.MaxLength = 11
        Me.TxtPGType.MaxValue = 999999999999999.0R
        Me.TxtPGType.MinValue = 0R
        Me.TxtPGType.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtPGType.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtPGType.Name = "TxtPGType"
        Me.TxtPGType.OpenHelpUp = False
        Me.TxtPGType.PinCode = False
        Me.TxtPGType.Size = New System.Drawing.Size(39, 21)
        Me.TxtPGType.TabIndex = 334
        Me.TxtPGType.TableName = ""
        Me.TxtPGType.Text = "0"
        Me.TxtPGType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsEmail
        '
        Me.ChkcsEmail.AutoSize = True
        Me.ChkcsEmail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsEmail.ForeColor = System.Drawing.Color.Black
        Me.ChkcsEmail.Location = New System.Drawing.Point(206, 133)
        Me.ChkcsEmail.Name = "ChkcsEmail"
        Me.ChkcsEmail.Size = New System.Drawing.Size(75, 19)
        Me.ChkcsEmail.TabIndex = 32
        Me.ChkcsEmail.Text = "EMAIL ID"
        Me.ChkcsEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsEmail.UseVisualStyleBackColor = True
        '
        'TxtcsEmail
        '
        Me.TxtcsEmail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsEmail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsEmail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsEmail.AllowHelp = False
        Me.TxtcsEmail.AllowsNegative = False
        Me.TxtcsEmail.AllowsSpaces = True
        Me.TxtcsEmail.AllowType = False
        Me.TxtcsEmail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtcsEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsEmail.CharCase = False
        Me.TxtcsEmail.conStr = Nothing
        Me.TxtcsEmail.DecimalsPlaces = CType(0, Short)
        Me.TxtcsEmail.EnableHelpButton = False
        Me.TxtcsEmail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsEmail.ForeColor = System.Drawing.Color.Black
        Me.TxtcsEmail.HasParentCntrl = True
        Me.TxtcsEmail.HelpFieldName = ""
        Me.TxtcsEmail.HelpImage = Nothing
        Me.TxtcsEmail.HelpKeyField = ""
        Me.TxtcsEmail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsEmail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsEmail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsEmail.Location = New System.Drawing.Point(349, 132)
        Me.TxtcsEmail.MaxLength = 11
        Me.TxtcsEmail.MaxValue = 999999999999999.0R
        Me.TxtcsEmail.MinValue = 0R
        Me.TxtcsEmail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtcsEmail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtcsEmail.Name = "TxtcsEmail"
        Me.TxtcsEmail.OpenHelpUp = False
        Me.TxtcsEmail.PinCode = False
        Me.TxtcsEmail.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsEmail.TabIndex = 33
        Me.TxtcsEmail.TableName = ""
        Me.TxtcsEmail.Text = "0"
        Me.TxtcsEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsPhone
        '
        Me.ChkcsPhone.AutoSize = True
        Me.ChkcsPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsPhone.ForeColor = System.Drawing.Color.Black
        Me.ChkcsPhone.Location = New System.Drawing.Point(206, 58)
        Me.ChkcsPhone.Name = "ChkcsPhone"
        Me.ChkcsPhone.Size = New System.Drawing.Size(69, 19)
        Me.ChkcsPhone.TabIndex = 26
        Me.ChkcsPhone.Text = "PHONE"
        Me.ChkcsPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsPhone.UseVisualStyleBackColor = True
        '
        'TxtcsPhone
        '
        Me.TxtcsPhone.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsPhone.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsPhone.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsPhone.AllowHelp = False
        Me.TxtcsPhone.AllowsNegative = False
        Me.TxtcsPhone.AllowsSpaces = True
        Me.TxtcsPhone.AllowType = False
        Me.TxtcsPhone.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtcsPhone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsPhone.CharCase = False
        Me.TxtcsPhone.conStr = Nothing
        Me.TxtcsPhone.DecimalsPlaces = CType(0, Short)
        Me.TxtcsPhone.EnableHelpButton = False
        Me.TxtcsPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
End Namespace
