Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtHawbNo.HelpKeyField = ""
        Me.TxtHawbNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtHawbNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtHawbNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtHawbNo.Location = New System.Drawing.Point(397, 37)
        Me.TxtHawbNo.MaxValue = 999999999999999.0R
        Me.TxtHawbNo.MinValue = 0R
        Me.TxtHawbNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtHawbNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtHawbNo.Name = "TxtHawbNo"
        Me.TxtHawbNo.OpenHelpUp = False
        Me.TxtHawbNo.PinCode = False
        Me.TxtHawbNo.Size = New System.Drawing.Size(160, 21)
        Me.TxtHawbNo.TabIndex = 7
        Me.TxtHawbNo.TableName = ""
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(284, 40)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(64, 15)
        Me.Label138.TabIndex = 357
        Me.Label138.Text = "HAWB No."
        '
        'TxtMawbNo
        '
        Me.TxtMawbNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMawbNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMawbNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMawbNo.AllowHelp = False
        Me.TxtMawbNo.AllowsNegative = False
        Me.TxtMawbNo.AllowsSpaces = True
        Me.TxtMawbNo.AllowType = False
        Me.TxtMawbNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtMawbNo.CharCase = True
        Me.TxtMawbNo.conStr = Nothing
        Me.TxtMawbNo.DecimalsPlaces = CType(0, Short)
        Me.TxtMawbNo.EnableHelpButton = False
        Me.TxtMawbNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMawbNo.ForeColor = System.Drawing.Color.Black
        Me.TxtMawbNo.HasParentCntrl = True
        Me.TxtMawbNo.HelpFieldName = ""
        Me.TxtMawbNo.HelpImage = Nothing
        Me.TxtMawbNo.HelpKeyField = ""
        Me.TxtMawbNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMawbNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMawbNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMawbNo.Location = New System.Drawing.Point(397, 13)
        Me.TxtMawbNo.MaxValue = 999999999999999.0R
        Me.TxtMawbNo.MinValue = 0R
        Me.TxtMawbNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtMawbNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtMawbNo.Name = "TxtMawbNo"
        Me.TxtMawbNo.OpenHelpUp = False
        Me.TxtMawbNo.PinCode = False
        Me.TxtMawbNo.Size = New System.Drawing.Size(160, 21)
        Me.TxtMawbNo.TabIndex = 6
        Me.TxtMawbNo.TableName = ""
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(284, 16)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(64, 15)
        Me.Label139.TabIndex = 355
        Me.Label139.Text = "MAWB No."
        '
        'TxtShipMode
        '
        Me.TxtShipMode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtShipMode.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtShipMode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtShipMode.AllowHelp = False
        Me.TxtShipMode.AllowsNegative = False
        Me.TxtShipMode.AllowsSpaces = True
        Me.TxtShipMode.AllowType = False
        Me.TxtShipMode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtShipMode.CharCase = True
        Me.TxtShipMode.conStr = Nothing
        Me.TxtShipMode.DecimalsPlaces = CType(0, Short)
        Me.TxtShipMode.EnableHelpButton = False
        Me.TxtShipMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtShipMode.ForeColor = System.Drawing.Color.Black
        Me.TxtShipMode.HasParentCntrl = True
        Me.TxtShipMode.HelpFieldName = ""
        Me.TxtShipMode.HelpImage = Nothing
        Me.TxtShipMode.HelpKeyField = ""
        Me.TxtShipMode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtShipMode.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtShipMode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtShipMode.Location = New System.Drawing.Point(119, 84)
        Me.TxtShipMode.MaxValue = 999999999999999.0R
        Me.TxtShipMode.MinValue = 0R
        Me.TxtShipMode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtShipMode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtShipMode.Name = "TxtShipMode"
        Me.TxtShipMode.OpenHelpUp = False
        Me.TxtShipMode.PinCode = False
        Me.TxtShipMode.Size = New System.Drawing.Size(160, 21)
        Me.TxtShipMode.TabIndex = 4
        Me.TxtShipMode.TableName = ""
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(6, 87)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(93, 15)
        Me.Label140.TabIndex = 353
        Me.Label140.Text = "Shipment Mode"
        '
        'TxtWeight
        '
        Me.TxtWeight.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtWeight.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWeight.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtWeight.AllowHelp = False
        Me.TxtWeight.AllowsNegative = False
        Me.TxtWeight.AllowsSpaces = True
        Me.TxtWeight.AllowType = False
        Me.TxtWeight.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtWeight.CharCase = True
        Me.TxtWeight.conStr = Nothing
        Me.TxtWeight.DecimalsPlaces = CType(0, Short)
        Me.TxtWeight.EnableHelpButton = False
        Me.TxtWeight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWeight.ForeColor = System.Drawing.Color.Black
        Me.TxtWeight.HasParentCntrl = True
        Me.TxtWeight.HelpFieldName = ""
        Me.TxtWeight.HelpImage = Nothing
        Me.TxtWeight.HelpKeyField = ""
        Me.TxtWeight.InActiveBackColor = System.Drawing.Color.White
        Me.TxtWeight.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWeight.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtWeight.Location = New System.Drawing.Point(119, 60)
        Me.TxtWeight.MaxValue = 999999999999999.0R
        Me.TxtWeight.MinValue = 0R
        Me.TxtWeight.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtWeight.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtWeight.Name = "TxtWeight"
        Me.TxtWeight.OpenHelpUp = False
        Me.TxtWeight.PinCode = False
        Me.TxtWeight.Size = New System.Drawing.Size(160, 21)
        Me.TxtWeight.TabIndex = 3
        Me.TxtWeight.TableName = ""
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(6, 63)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(45, 15)
        Me.Label141.TabIndex = 351
        Me.Label141.Text = "Weight"
        '
        'TxtPortDest
        '
        Me.TxtPortDest.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPortDest.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPortDest.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPortDest.AllowHelp = False
        Me.TxtPortDest.AllowsNegative = False
        Me.TxtPortDest.AllowsSpaces = True
        Me.TxtPortDest.AllowType = False
        Me.TxtPortDest.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtPortDest.CharCase = True
        Me.TxtPortDest.conStr = Nothing
        Me.TxtPortDest.DecimalsPlaces = CType(0, Short)
        Me.TxtPortDest.EnableHelpButton = False
        Me.TxtPortDest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPortDest.ForeColor = System.Drawing.Color.Black
        Me.TxtPortDest.HasParentCntrl = True
        Me.TxtPortDest.HelpFieldName = ""
        Me.TxtPortDest.HelpImage = Nothing
        Me.TxtPortDest.HelpKeyField = ""
        Me.TxtPortDest.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPortDest.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPortDest.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPortDest.Location = New System.Drawing.Point(119, 37)
        Me.TxtPortDest.MaxValue = 999999999999999.0R
        Me.TxtPortDest.MinValue = 0R
        Me.TxtPortDest.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtPortDest.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtPortDest.Name = "TxtPortDest"
        Me.TxtPortDest.OpenHelpUp = False
        Me.TxtPortDest.PinCode = False
        Me.TxtPortDest.Size = New System.Drawing.Size(130, 21)
        Me.TxtPortDest.TabIndex = 2
        Me.TxtPortDest.TableName = ""
        '
        'btnVerifyGSTIN
        '
        Me.btnVerifyGSTIN.BackColor = System.Drawing.Color.Honeydew
        Me.btnVerifyGSTIN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnVerifyGSTIN.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnVerifyGSTIN.FlatAppearance.BorderSize = 2
        Me.btnVerifyGSTIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerifyGSTIN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnVerifyGSTIN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerifyGSTIN.ImageKey = "(none)"
        Me.btnVerifyGSTIN.Location = New System.Drawing.Point(671, 5)
        Me.btnVerifyGSTIN.Margin = New System.Windows.Forms.Padding(0)
        Me.btnVerifyGSTIN.Name = "btnVerifyGSTIN"
        Me.btnVerifyGSTIN.Size = New System.Drawing.Size(95, 21)
        Me.btnVerifyGSTIN.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnC_10
        Me.btnVerifyGSTIN.TabIndex = 580
        Me.btnVerifyGSTIN.Text = "VERIFY GSTIN"
        Me.btnVerifyGSTIN.UseCompatibleTextRendering = True
        Me.btnVerifyGSTIN.UseVisualStyleBackColor = False
        Me.btnVerifyGSTIN.Visible = False
        '
        'PnlQDet
        '
        Me.PnlQDet.BackColor = System.Drawing.Color.Honeydew
        Me.PnlQDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlQDet.Controls.Add(Me.PnlLEntry)
        Me.PnlQDet.Controls.Add(Me.BtnQdetBack)
        Me.PnlQDet.Controls.Add(Me.LblLotTitle)
        Me.PnlQDet.Controls.Add(Me.PnlLotGrid)
        Me.PnlQDet.Location = New System.Drawing.Point(0, 30)
        Me.PnlQDet.Name = "PnlQDet"
        Me.PnlQDet.Size = New System.Drawing.Size(800, 189)
        Me.PnlQDet.TabIndex = 595
        Me.PnlQDet.Visible = False
        '
        'BtnQdetBack
        '
        Me.BtnQdetBack.BackColor = System.Drawing.Color.White
        Me.BtnQdetBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnQdetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQdetBack.FlatAppearance.BorderSize = 2
        Me.BtnQdetBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQdetBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnQdetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnQdetBack.ImageKey = "(none)"
        Me.BtnQdetBack.Location = New System.Drawing.Point(655, 2)
        Me.BtnQdetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQdetBack.Name = "BtnQdetBack"
        Me.BtnQdetBack.Size = New System.Drawing.Size(138, 23)
        Me.BtnQdetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnC_10
        Me.BtnQdetBack.TabIndex = 3
        Me.BtnQdetBack.Text = "Esc. Back to Goods entry"
        Me.BtnQdetBack.UseVisualStyleBackColor = False
        '
        'LblLotTitle
        '
        Me.LblLotTitle.BackColor = System.Drawing.Color.LightCyan
        Me.LblLotTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLotTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblLotTitle.Name = "LblLotTitle"
        Me.LblLotTitle.Size = New System.Drawing.Size(798, 25)
        Me.LblLotTitle.TabIndex = 462
        Me.LblLotTitle.Text = "LOTWISE GOODS DETAIL"
        Me.LblLotTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlLotGrid
        '
        Me.PnlLotGrid.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlLotGrid.Controls.Add(Me.Label143)
        Me.PnlLotGrid.Controls.Add(Me.TxtTotLQty)
        Me.PnlLotGrid.Controls.Add(Me.Label144)
        Me.PnlLotGrid.Controls.Add(Me.BtnLNew)
        Me.PnlLotGrid.Controls.Add(Me.TxtLSearch)
        Me.PnlLotGrid.Controls.Add(Me.BtnQRem)
        Me.PnlLotGrid.Controls.Add(Me.DgLotDet)
        Me.PnlLotGrid.Controls.Add(Me.BtnLMod)
        Me.PnlLotGrid.DbFieldNames = Nothing
        Me.PnlLotGrid.DbPassword = ""
        Me.PnlLotGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlLotGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_ACCESS
        Me.PnlLotGrid.DbTableName = "GQTYDET"
        Me.PnlLotGrid.DesignChngOn = False
        Me.PnlLotGrid.DGrdLst = Me.DgLotDet
        Me.PnlLotGrid.Location = New System.Drawing.Point(313, 28)
        Me.PnlLotGrid.Name = "PnlLotGrid"
        Me.PnlLotGrid.SetDbFldToQry = False
        Me.PnlLotGrid.Size = New System.Drawing.Size(486, 161)
        Me.PnlLotGrid.TabIndex = 1
        Me.PnlLotGrid.TabStop = True
        Me.PnlLotGrid.TxtSearch = Me.TxtLSearch
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(129, 136)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 14)
        Me.Label143.TabIndex = 470
        Me.Label143.Text = "Total"
        '
        'TxtTotLQty
        '
        Me.TxtTotLQty.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotLQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotLQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotLQty.AllowHelp = False
        Me.TxtTotLQty.AllowsNegative = False
        Me.TxtTotLQty.AllowsSpaces = True
        Me.TxtTotLQty.AllowType = False
        Me.TxtTotLQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtTotLQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotLQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotLQty.CharCase = False
        Me.TxtTotLQty.conStr = Nothing
        Me.TxtTotLQty.DecimalsPlaces = CType(2, Short)
        Me.TxtTotLQty.Enabled = False
        Me.TxtTotLQty.EnableHelpButton = False
        Me.TxtTotLQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotLQty.ForeColor = System.Drawing.Color.Black
        Me.TxtTotLQty.HasParentCntrl = True
        Me.TxtTotLQty.HelpFieldName = ""
        Me.TxtTotLQty.HelpImage = Nothing
        Me.TxtTotLQty.HelpKeyField = ""
        Me.TxtTotLQty.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotLQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotLQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotLQty.Location = New System.Drawing.Point(160, 133)
        Me.TxtTotLQty.MaxValue = 999999999999999.0R
        Me.TxtTotLQty.MinValue = 0R
        Me.TxtTotLQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CalcOnly
        Me.TxtTotLQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtTotLQty.Name = "TxtTotLQty"
        Me.TxtTotLQty.OpenHelpUp = False
        Me.TxtTotLQty.PinCode = False
        Me.TxtTotLQty.Size = New System.Drawing.Size(44, 20)
        Me.TxtTotLQty.TabIndex = 469
        Me.TxtTotLQty.TableName = ""
        Me.TxtTotLQty.Text = "0"
        Me.TxtTotLQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(3, 137)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(34, 12)
        Me.Label144.TabIndex = 1
        Me.Label144.Text = "Search"
        '
        'BtnLNew
        '
        Me.BtnLNew.BackColor = System.Drawing.Color.White
        Me.BtnLNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLNew.FlatAppearance.BorderSize = 2
        Me.BtnLNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLNew.ImageKey = "(none)"
        Me.BtnLNew.Location = New System.Drawing.Point(272, 128)
        Me.BtnLNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLNew.Name = "BtnLNew"
        Me.BtnLNew.Size = New System.Drawing.Size(56, 30)
        Me.BtnLNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnC_10
        Me.BtnLNew.TabIndex = 466
        Me.BtnLNew.Text = "F2.Add"
        Me.BtnLNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLNew.UseVisualStyleBackColor = False
        '
        'TxtLSearch
        '
        Me.TxtLSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLSearch.Location = New System.Drawing.Point(39, 133)
        Me.TxtLSearch.Name = "TxtLSearch"
        Me.TxtLSearch.Size = New System.Drawing.Size(88, 21)
        Me.TxtLSearch.TabIndex = 8
        '
        'BtnQRem
        '
        Me.BtnQRem.BackColor = System.Drawing.Color.White
        Me.BtnQRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQRem.FlatAppearance.BorderSize = 2
        Me.BtnQRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQRem.ForeColor = System.Drawing.Color.Red
        Me.BtnQRem.Location = New System.Drawing.Point(409, 128)
        Me.BtnQRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQRem.Name = "BtnQRem"
        Me.BtnQRem.Size = New System.Drawing.Size(71, 30)
        Me.BtnQRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnC_10
        Me.BtnQRem.TabIndex = 461
        Me.BtnQRem.Text = "F4.Remove"
        Me.BtnQRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQRem.UseVisualStyleBackColor = False
        '
        'DgLotDet
        '
        Me.DgLotDet.AllowUserToAddRows = False
        Me.DgLotDet.BackgroundColor = System.Drawing.Color.White
        Me.DgLotDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgLDesc, Me.DgLQty, Me.DgLQClr, Me.DgLQBal, Me.dgLText1, Me.DgLText2, Me.DgLText3, Me.DgLNum1, Me.DgLGSrno, Me.DgLDate, Me.DgLPLINK, Me.DgLSrno})
        Me.DgLotDet.Location = New System.Drawing.Point(6, 4)
        Me.DgLotDet.MultiSelect = False
        Me.DgLotDet.Name = "DgLotDet"
        Me.DgLotDet.RowHeadersWidth = 5
        Me.DgLotDet.RowTemplate.Height = 18
        Me.DgLotDet.Size = New System.Drawing.Size(473, 123)
        Me.DgLotDet.TabIndex = 9
        '
        'DgLDesc
        '
        Me.DgLDesc.DataPropertyName = "QDESC"
        Me.DgLDesc.HeaderText = "Description"
        Me.DgLDesc.Name = "DgLDesc"
        Me.DgLDesc.ReadOnly = True
        Me.DgLDesc.Width = 185
        '
        'DgLQty
        '
        Me.DgLQty.DataPropertyName = "QVAL"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQty.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgLQty.HeaderText = "Qty."
        Me.DgLQty.Name = "DgLQty"
        Me.DgLQty.ReadOnly = True
        Me.DgLQty.Width = 50
        '
        'DgLQClr
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQClr.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgLQClr.HeaderText = "Cleared"
        Me.DgLQClr.Name = "DgLQClr"
        Me.DgLQClr.ReadOnly = True
        Me.DgLQClr.Width = 50
        '
        'DgLQBal
        '
        Me.DgLQBal.DataPropertyName = "QBal"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQBal.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgLQBal.HeaderText = "Balance"
        Me.DgLQBal.Name = "DgLQBal"
        Me.DgLQBal.ReadOnly = True
        Me.DgLQBal.Width = 50
        '
        'dgLText1
        '
        Me.dgLText1.DataPropertyName = "T1"
        Me.dgLText1.HeaderText = "Text-1"
        Me.dgLText1.Name = "dgLText1"
        Me.dgLText1.ReadOnly = True
        '
        'DgLText2
        '
        Me.DgLText2.DataPropertyName = "T2"
        Me.DgLText2.HeaderText = "Text-2"
        Me.DgLText2.Name = "DgLText2"
        Me.DgLText2.ReadOnly = True
        '
        'DgLText3
        '
        Me.DgLText3.DataPropertyName = "T3"
        Me.DgLText3.HeaderText = "Text-3"
        Me.DgLText3.Name = "DgLText3"
        Me.DgLText3.ReadOnly = True
        '
        'DgLNum1
        '
        Me.DgLNum1.DataPropertyName = "N1"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLNum1.DefaultCellStyle = DataGridViewCellStyle23
        Me.DgLNum1.HeaderText = "Number-1"
        Me.DgLNum1.Name = "DgLNum1"
        Me.DgLNum1.ReadOnly = True
        '
        'DgLGSrno
        '
        Me.DgLGSrno.DataPropertyName = "GSrno"
        Me.DgLGSrno.HeaderText = "GSrno"
        Me.DgLGSrno.Name = "DgLGSrno"
        Me.DgLGSrno.Width = 5
        '
        'DgLDate
        '
        Me.DgLDate.HeaderText = "Date"
        Me.DgLDate.Name = "DgLDate"
        Me.DgLDate.ReadOnly = True
        '
        'DgLPLINK
        '
        Me.DgLPLINK.DataPropertyName = "PLINK"
        Me.DgLPLINK.HeaderText = "PLink"
        Me.DgLPLINK.Name = "DgLPLINK"
        Me.DgLPLINK.ReadOnly = True
        Me.DgLPLINK.Visible = False
        Me.DgLPLINK.Width = 5
        '
        'DgLSrno
        '
        Me.DgLSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLSrno.DefaultCellStyle = DataGridViewCellStyle24
        Me.DgLSrno.HeaderText = "Srno"
        Me.DgLSrno.Name = "DgLSrno"
        Me.DgLSrno.ReadOnly = True
        Me.DgLSrno.Visible = False
        Me.DgLSrno.Width = 5
        '
        'BtnLMod
        '
        Me.BtnLMod.BackColor = System.Drawing.Color.White
        Me.BtnLMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLMod.FlatAppearance.BorderSize = 2
        Me.BtnLMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLMod.ForeColor = System.Drawing.Color.Black
        Me.BtnLMod.ImageKey = "(none)"
        Me.BtnLMod.Location = New System.Drawing.Point(336, 129)
        Me.BtnLMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLMod.Name = "BtnLMod"
        Me.BtnLMod.Size = New System.Drawing.Size(65, 28)
        Me.BtnLMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnC_10
        Me.BtnLMod.TabIndex = 467
        Me.BtnLMod.Text = "F3.Modify"
        Me.BtnLMod.UseVisualStyleBackColor = False
        '
        'PnlLEntry
        '
        Me.PnlLEntry.BackColor = System.Drawing.Color.Ivory
        Me.PnlLEntry.Controls.Add(Me.LblLDate)
        Me.PnlLEntry.Controls.Add(Me.DtLDate)
        Me.PnlLEntry.Controls.Add(Me.LblLotRem)
        Me.PnlLEntry.Controls.Add(Me.BtnLSave)
        Me.PnlLEntry.Controls.Add(Me.LblLNum1)
        Me.PnlLEntry.Controls.Add(Me.lblLotPrompt)
        Me.PnlLEntry.Controls.Add(Me.TxtLNum1)
        Me.PnlLEntry.Controls.Add(Me.TxtLText3)
        Me.PnlLEntry.Controls.Add(Me.TxtLQty)
        Me.PnlLEntry.Controls.Add(Me.LblLText3)
        Me.PnlLEntry.Controls.Add(Me.LblLQty)
        Me.PnlLEntry.Controls.Add(Me.TxtLText2)
        Me.PnlLEntry.Controls.Add(Me.LblLText1)
        Me.PnlLEntry.Controls.Add(Me.LblLText2)
        Me.PnlLEntry.Controls.Add(Me.TxtLText1)
        Me.PnlLEntry.Controls.Add(Me.TxtLPurcDet)
        Me.PnlLEntry.Controls.Add(Me.TxtLDesc)
        Me.PnlLEntry.Enabled = False
        Me.PnlLEntry.Location = New System.Drawing.Point(-1, 27)
        Me.PnlLEntry.Name = "PnlLEntry"
        Me.PnlLEntry.Size = New System.Drawing.Size(315, 161)
        Me.PnlLEntry.TabIndex = 2
        '
        'LblLDate
        '
        Me.LblLDate.AutoSize = True
        Me.LblLDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLDate.Location = New System.Drawing.Point(151, 131)
        Me.LblLDate.Name = "LblLDate"
        Me.LblLDate.Size = New System.Drawing.Size(29, 14)
        Me.LblLDate.TabIndex = 628
        Me.LblLDate.Text = "Date"
        '
        'DtLDate
        '
        Me.DtLDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtLDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtLDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtLDate.AllowBlank = True
        Me.DtLDate.CalOnUp = False
        Me.DtLDate.calVisible = True
        Me.DtLDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtLDate.ForeColor = System.Drawing.Color.Black
        Me.DtLDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtLDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtLDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtLDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtLDate.Location = New System.Drawing.Point(183, 128)
        Me.DtLDate.Mask = "00/00/0000"
        Me.DtLDate.MaxDate = New Date(0L)
        Me.DtLDate.MinDate = New Date(0L)
        Me.DtLDate.Name = "DtLDate"
        Me.DtLDate.ShowCalButton = True
        Me.DtLDate.Size = New System.Drawing.Size(69, 21)
        Me.DtLDate.TabIndex = 7
        Me.DtLDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtLDate.ToolTipText = "Invalid Date !!"
        Me.DtLDate.ValidatingType = GetType(Date)
        '
        'LblLotRem
        '
        Me.LblLotRem.AutoSize = True
        Me.LblLotRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotRem.ForeColor = System.Drawing.Color.Blue
        Me.LblLotRem.Location = New System.Drawing.Point(155, 39)
        Me.LblLotRem.Name = "LblLotRem"
        Me.LblLotRem.Size = New System.Drawing.Size(91, 14)
        Me.LblLotRem.TabIndex = 429
        Me.LblLotRem.Text = "Balance Stock : 0"
        '
        'BtnLSave
        '
        Me.BtnLSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLSave.FlatAppearance.BorderSize = 2
        Me.BtnLSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnLSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLSave.ImageKey = "(none)"
        Me.BtnLSave.Location = New System.Drawing.Point(261, 102)
        Me.BtnLSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLSave.Name = "BtnLSave"
        Me.BtnLSave.Size = New System.Drawing.Size(45, 48)
        Me.BtnLSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnC_10
        Me.BtnLSave.TabIndex = 8
        Me.BtnLSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnLSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLSave.UseVisualStyleBackColor = False
        '
        'LblLNum1
        '
        Me.LblLNum1.AutoSize = True
        Me.LblLNum1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLNum1.Location = New System.Drawing.Point(6, 131)
        Me.LblLNum1.Name = "LblLNum1"
        Me.LblLNum1.Size = New System.Drawing.Size(54, 14)
        Me.LblLNum1.TabIndex = 367
        Me.LblLNum1.Text = "Number-1"
        '
        'lblLotPrompt
        '
        Me.lblLotPrompt.AutoSize = True
        Me.lblLotPrompt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotPrompt.Location = New System.Drawing.Point(6, 16)
        Me.lblLotPrompt.Name = "lblLotPrompt"
        Me.lblLotPrompt.Size = New System.Drawing.Size(61, 14)
        Me.lblLotPrompt.TabIndex = 355
        Me.lblLotPrompt.Text = "Description"
        '
        'TxtLNum1
        '
        Me.TxtLNum1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLNum1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLNum1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLNum1.AllowHelp = False
        Me.TxtLNum1.AllowsNegative = False
        Me.TxtLNum1.AllowsSpaces = True
        Me.TxtLNum1.AllowType = False
        Me.TxtLNum1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtLNum1.BackColor = System.Drawing.Color.White
        Me.TxtLNum1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLNum1.CharCase = False
        Me.TxtLNum1.conStr = Nothing
        Me.TxtLNum1.DecimalsPlaces = CType(3, Short)
        Me.TxtLNum1.EnableHelpButton = False
        Me.TxtLNum1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLNum1.ForeColor = System.Drawing.Color.Black
        Me.TxtLNum1.HasParentCntrl = True
        Me.TxtLNum1.HelpFieldName = ""
        Me.TxtLNum1.HelpImage = Nothing
        Me.TxtLNum1.HelpKeyField = ""
        Me.TxtLNum1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLNum1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLNum1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLNum1.Location = New System.Drawing.Point(69, 128)
        Me.TxtLNum1.MaxValue = 999999999999999.0R
        Me.TxtLNum1.MinValue = 0R
        Me.TxtLNum1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CalcOnly
        Me.TxtLNum1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtLNum1.Name = "TxtLNum1"
        Me.TxtLNum1.OpenHelpUp = False
        Me.TxtLNum1.PinCode = False
        Me.TxtLNum1.Size = New System.Drawing.Size(81, 21)
        Me.TxtLNum1.TabIndex = 6
        Me.TxtLNum1.TableName = ""
        Me.TxtLNum1.Text = "0"
        Me.TxtLNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLText3
        '
        Me.TxtLText3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText3.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText3.AllowHelp = False
        Me.TxtLText3.AllowsNegative = False
        Me.TxtLText3.AllowsSpaces = True
        Me.TxtLText3.AllowType = False
        Me.TxtLText3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtLText3.CharCase = True
        Me.TxtLText3.conStr = Nothing
        Me.TxtLText3.DecimalsPlaces = CType(0, Short)
        Me.TxtLText3.EnableHelpButton = False
        Me.TxtLText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText3.ForeColor = System.Drawing.Color.Black
        Me.TxtLText3.HasParentCntrl = True
        Me.TxtLText3.HelpFieldName = ""
        Me.TxtLText3.HelpImage = Nothing
        Me.TxtLText3.HelpKeyField = ""
        Me.TxtLText3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText3.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText3.Location = New System.Drawing.Point(69, 105)
        Me.TxtLText3.MaxValue = 999999999999999.0R
        Me.TxtLText3.MinValue = 0R
        Me.TxtLText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtLText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtLText3.Name = "TxtLText3"
        Me.TxtLText3.OpenHelpUp = False
        Me.TxtLText3.PinCode = False
        Me.TxtLText3.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText3.TabIndex = 5
        Me.TxtLText3.TableName = ""
        '
        'TxtLQty
        '
        Me.TxtLQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLQty.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLQty.AllowHelp = False
        Me.TxtLQty.AllowsNegative = False
        Me.TxtLQty.AllowsSpaces = True
        Me.TxtLQty.AllowType = False
        Me.TxtLQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtLQty.BackColor = System.Drawing.Color.White
        Me.TxtLQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLQty.CharCase = False
        Me.TxtLQty.conStr = Nothing
        Me.TxtLQty.DecimalsPlaces = CType(3, Short)
        Me.TxtLQty.EnableHelpButton = False
        Me.TxtLQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLQty.ForeColor = System.Drawing.Color.Black
        Me.TxtLQty.HasParentCntrl = True
        Me.TxtLQty.HelpFieldName = ""
        Me.TxtLQty.HelpImage = Nothing
        Me.TxtLQty.HelpKeyField = ""
        Me.TxtLQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLQty.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLQty.Location = New System.Drawing.Point(69, 36)
        Me.TxtLQty.MaxValue = 999999999999999.0R
        Me.TxtLQty.MinValue = 0R
        Me.TxtLQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CalcOnly
        Me.TxtLQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtLQty.Name = "TxtLQty"
        Me.TxtLQty.OpenHelpUp = False
        Me.TxtLQty.PinCode = False
        Me.TxtLQty.Size = New System.Drawing.Size(81, 21)
        Me.TxtLQty.TabIndex = 2
        Me.TxtLQty.TableName = ""
        Me.TxtLQty.Text = "0"
        Me.TxtLQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLText3
        '
        Me.LblLText3.AutoSize = True
        Me.LblLText3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText3.Location = New System.Drawing.Point(6, 108)
        Me.LblLText3.Name = "LblLText3"
        Me.LblLText3.Size = New System.Drawing.Size(37, 14)
        Me.LblLText3.TabIndex = 365
        Me.LblLText3.Text = "Text-3"
        '
        'LblLQty
        '
        Me.LblLQty.AutoSize = True
        Me.LblLQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLQty.Location = New System.Drawing.Point(6, 39)
        Me.LblLQty.Name = "LblLQty"
        Me.LblLQty.Size = New System.Drawing.Size(47, 14)
        Me.LblLQty.TabIndex = 357
        Me.LblLQty.Text = "Quantity"
        '
        'TxtLText2
        '
        Me.TxtLText2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText2.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText2.AllowHelp = False
        Me.TxtLText2.AllowsNegative = False
        Me.TxtLText2.AllowsSpaces = True
        Me.TxtLText2.AllowType = False
        Me.TxtLText2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtLText2.CharCase = True
        Me.TxtLText2.conStr = Nothing
        Me.TxtLText2.DecimalsPlaces = CType(0, Short)
        Me.TxtLText2.EnableHelpButton = False
        Me.TxtLText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText2.ForeColor = System.Drawing.Color.Black
        Me.TxtLText2.HasParentCntrl = True
        Me.TxtLText2.HelpFieldName = ""
        Me.TxtLText2.HelpImage = Nothing
        Me.TxtLText2.HelpKeyField = ""
        Me.TxtLText2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText2.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText2.Location = New System.Drawing.Point(69, 82)
        Me.TxtLText2.MaxValue = 999999999999999.0R
        Me.TxtLText2.MinValue = 0R
        Me.TxtLText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtLText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtLText2.Name = "TxtLText2"
        Me.TxtLText2.OpenHelpUp = False
        Me.TxtLText2.PinCode = False
        Me.TxtLText2.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText2.TabIndex = 4
        Me.TxtLText2.TableName = ""
        '
        'LblLText1
        '
        Me.LblLText1.AutoSize = True
        Me.LblLText1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText1.Location = New System.Drawing.Point(6, 62)
        Me.LblLText1.Name = "LblLText1"
        Me.LblLText1.Size = New System.Drawing.Size(37, 14)
        Me.LblLText1.TabIndex = 361
        Me.LblLText1.Text = "Text-1"
        '
        'LblLText2
        '
        Me.LblLText2.AutoSize = True
        Me.LblLText2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText2.Location = New System.Drawing.Point(6, 85)
        Me.LblLText2.Name = "LblLText2"
        Me.LblLText2.Size = New System.Drawing.Size(37, 14)
        Me.LblLText2.TabIndex = 363
        Me.LblLText2.Text = "Text-2"
        '
        'TxtLText1
        '
        Me.TxtLText1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText1.AllowHelp = False
        Me.TxtLText1.AllowsNegative = False
        Me.TxtLText1.AllowsSpaces = True
        Me.TxtLText1.AllowType = False
        Me.TxtLText1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtLText1.CharCase = True
        Me.TxtLText1.conStr = Nothing
        Me.TxtLText1.DecimalsPlaces = CType(0, Short)
        Me.TxtLText1.EnableHelpButton = False
        Me.TxtLText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText1.ForeColor = System.Drawing.Color.Black
        Me.TxtLText1.HasParentCntrl = True
        Me.TxtLText1.HelpFieldName = ""
        Me.TxtLText1.HelpImage = Nothing
        Me.TxtLText1.HelpKeyField = ""
        Me.TxtLText1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText1.Location = New System.Drawing.Point(69, 59)
        Me.TxtLText1.MaxValue = 999999999999999.0R
        Me.TxtLText1.MinValue = 0R
        Me.TxtLText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtLText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtLText1.Name = "TxtLText1"
        Me.TxtLText1.OpenHelpUp = False
        Me.TxtLText1.PinCode = False
        Me.TxtLText1.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText1.TabIndex = 3
        Me.TxtLText1.TableName = ""
        '
        'TxtLPurcDet
        '
        Me.TxtLPurcDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLPurcDet.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLPurcDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.AllowHelp = False
        Me.TxtLPurcDet.AllowsNegative = False
        Me.TxtLPurcDet.AllowsSpaces = True
        Me.TxtLPurcDet.AllowType = False
        Me.TxtLPurcDet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtLPurcDet.BackColor = System.Drawing.Color.White
        Me.TxtLPurcDet.BlankRowAdd = False
        Me.TxtLPurcDet.CharCase = True
        Me.TxtLPurcDet.ChkAll = Nothing
        Me.TxtLPurcDet.conStr = Nothing
        Me.TxtLPurcDet.DbCondition = ""
        Me.TxtLPurcDet.DbFieldNames = New String() {"QDESC", "QVAL", "T1", "T2", "T3", "N1", "SGSRNO", "GSRNO", "SRNO"}
        Me.TxtLPurcDet.DbFieldWidth = New Integer() {100, 60, 100, 100, 100, 70, 1, 1, 1}
        Me.TxtLPurcDet.DbGridHeadText = New String() {"Description", "Quantity", "T1", "T2", "T3", "N1", "SGSRNO", "GSRNO", "SRNO"}
        Me.TxtLPurcDet.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtLPurcDet.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtLPurcDet.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_ACCESS
        Me.TxtLPurcDet.DbTableName = "GQTYDET"
        Me.TxtLPurcDet.DecimalsPlaces = CType(0, Short)
        Me.TxtLPurcDet.EnableHelpButton = False
        Me.TxtLPurcDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLPurcDet.ForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.GrdHlp = Nothing
        Me.TxtLPurcDet.GridAllowSorted = True
        Me.TxtLPurcDet.HasParentCntrl = True
        Me.TxtLPurcDet.HelpFieldName = ""
        Me.TxtLPurcDet.HelpImage = Nothing
        Me.TxtLPurcDet.HelpKeyField = "SRNO"
        Me.TxtLPurcDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLPurcDet.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLPurcDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.Location = New System.Drawing.Point(69, 13)
        Me.TxtLPurcDet.MaxValue = 999999999999999.0R
        Me.TxtLPurcDet.MinValue = 0R
        Me.TxtLPurcDet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtLPurcDet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtLPurcDet.Name = "TxtLPurcDet"
        Me.TxtLPurcDet.OpenHelpUp = False
        Me.TxtLPurcDet.PinCode = False
        Me.TxtLPurcDet.ReadOnly = True
        Me.TxtLPurcDet.Size = New System.Drawing.Size(216, 21)
        Me.TxtLPurcDet.TabIndex = 1
        Me.TxtLPurcDet.TableName = ""
        Me.TxtLPurcDet.TxtSearch = Nothing
        Me.TxtLPurcDet.Visible = False
        '
        'TxtLDesc
        '
        Me.TxtLDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLDesc.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.AllowHelp = False
        Me.TxtLDesc.AllowsNegative = False
        Me.TxtLDesc.AllowsSpaces = True
        Me.TxtLDesc.AllowType = False
        Me.TxtLDesc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsIs
        Me.TxtLDesc.CharCase = True
        Me.TxtLDesc.conStr = Nothing
        Me.TxtLDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtLDesc.EnableHelpButton = False
        Me.TxtLDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.HasParentCntrl = True
        Me.TxtLDesc.HelpFieldName = ""
        Me.TxtLDesc.HelpImage = Nothing
        Me.TxtLDesc.HelpKeyField = ""
        Me.TxtLDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLDesc.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.Location = New System.Drawing.Point(69, 13)
        Me.TxtLDesc.MaxValue = 999999999999999.0R
        Me.TxtLDesc.MinValue = 0R
        Me.TxtLDesc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.bNormal
        Me.TxtLDesc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bNotPhone
        Me.TxtLDesc.Name = "TxtLDesc"
        Me.TxtLDesc.OpenHelpUp = False
        Me.TxtLDesc.PinCode = False
        Me.TxtLDesc.Size = New System.Drawing.Size(158, 21)
        Me.TxtLDesc.TabIndex = 1
        Me.TxtLDesc.TableName = ""
        '
        'rdAllV
        '
        Me.rdAllV.AutoSize = True
        Me.rdAllV.BackColor = System.Drawing.Color.Gainsboro
        Me.rdAllV.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdAllV.Checked = True
        Me.rdAllV.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdAllV.Location = New System.Drawing.Point(607, 1)
        Me.rdAllV.Margin = New System.Windows.Forms.Padding(0)
        Me.rdAllV.Name = "rdAllV"
        Me.rdAllV.Size = New System.Drawing.Size(19, 29)
        Me.rdAllV.TabIndex = 596
        Me.rdAllV.TabStop = True
        Me.rdAllV.Text = "All"
        Me.rdAllV.UseVisualStyleBackColor = False
        '
        'rdSelectedV
        '
        Me.rdSelectedV.AutoSize = True
        Me.rdSelectedV.BackColor = System.Drawing.Color.Gainsboro
        Me.rdSelectedV.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdSelectedV.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdSelectedV.Location = New System.Drawing.Point(627, 1)
        Me.rdSelectedV.Margin = New System.Windows.Forms.Padding(0)
        Me.rdSelectedV.Name = "rdSelectedV"
        Me.rdSelectedV.Size = New System.Drawing.Size(45, 29)
        Me.rdSelectedV.TabIndex = 597
        Me.rdSelectedV.Text = "Selected"
        Me.rdSelectedV.UseVisualStyleBackColor = False
        '
        'PnlClrDet
        '
        Me.PnlClrDet.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlClrDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlClrDet.Controls.Add(Me.pnlBankCash)
        Me.PnlClrDet.Controls.Add(Me.chkRemoveRecord)
        Me.PnlClrDet.Controls.Add(Me.CheckBox1)

    End Sub

End Class
End Namespace
