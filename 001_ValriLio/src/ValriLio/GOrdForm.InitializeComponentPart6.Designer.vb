Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.PnlGoodsH.Controls.Add(Me.Label99)
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsNew)
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsModify)
        Me.PnlGoodsH.Controls.Add(Me.TextBox1)
        Me.PnlGoodsH.DbFieldNames = Nothing
        Me.PnlGoodsH.DbPassword = ""
        Me.PnlGoodsH.DbSourceFile = ""
        Me.PnlGoodsH.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQL
        Me.PnlGoodsH.DbTableName = "GGOODS"
        Me.PnlGoodsH.DesignChngOn = False
        Me.PnlGoodsH.DGrdLst = Me.DgGoodsH
        Me.PnlGoodsH.Location = New System.Drawing.Point(365, 33)
        Me.PnlGoodsH.Name = "PnlGoodsH"
        Me.PnlGoodsH.SetDbFldToQry = False
        Me.PnlGoodsH.Size = New System.Drawing.Size(432, 484)
        Me.PnlGoodsH.TabIndex = 672
        Me.PnlGoodsH.TxtSearch = Me.TextBox1
        Me.PnlGoodsH.Visible = False
        '
        'BtnGAll
        '
        Me.BtnGAll.BackColor = System.Drawing.Color.Lavender
        Me.BtnGAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGAll.Location = New System.Drawing.Point(255, 453)
        Me.BtnGAll.Name = "BtnGAll"
        Me.BtnGAll.Size = New System.Drawing.Size(33, 22)
        Me.BtnGAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.plain
        Me.BtnGAll.TabIndex = 554
        Me.BtnGAll.Text = "All"
        Me.BtnGAll.UseVisualStyleBackColor = False
        '
        'BtnGfilter
        '
        Me.BtnGfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnGfilter.Location = New System.Drawing.Point(209, 452)
        Me.BtnGfilter.Name = "BtnGfilter"
        Me.BtnGfilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnGfilter.TabIndex = 553
        Me.BtnGfilter.Text = "Query"
        Me.BtnGfilter.UseVisualStyleBackColor = False
        '
        'BtnGoodsBack
        '
        Me.BtnGoodsBack.BackColor = System.Drawing.Color.MistyRose
        Me.BtnGoodsBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGoodsBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGoodsBack.FlatAppearance.BorderSize = 2
        Me.BtnGoodsBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsBack.ForeColor = System.Drawing.Color.Black
        Me.BtnGoodsBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGoodsBack.ImageKey = "(none)"
        Me.BtnGoodsBack.Location = New System.Drawing.Point(5, 453)
        Me.BtnGoodsBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsBack.Name = "BtnGoodsBack"
        Me.BtnGoodsBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnGoodsBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.plain
        Me.BtnGoodsBack.TabIndex = 114
        Me.BtnGoodsBack.Text = "Back"
        Me.BtnGoodsBack.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(93, 454)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(114, 20)
        Me.TextBox1.TabIndex = 113
        '
        'DgGoodsH
        '
        Me.DgGoodsH.AllowUserToAddRows = False
        Me.DgGoodsH.AllowUserToResizeRows = False
        Me.DgGoodsH.BackgroundColor = System.Drawing.Color.GhostWhite
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoodsH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DgGoodsH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgHGName, Me.DgHCCode, Me.DgHGCode, Me.DgHGstRate, Me.DgHCESSRT, Me.DgHGTypeStr, Me.DgHDetail, Me.DgHGType, Me.DgHUType, Me.DgHGSrNo})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgGoodsH.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgGoodsH.Location = New System.Drawing.Point(-1, -1)
        Me.DgGoodsH.MultiSelect = False
        Me.DgGoodsH.Name = "DgGoodsH"
        Me.DgGoodsH.ReadOnly = True
        Me.DgGoodsH.RowHeadersVisible = False
        Me.DgGoodsH.RowHeadersWidth = 10
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgGoodsH.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.DgGoodsH.Size = New System.Drawing.Size(432, 448)
        Me.DgGoodsH.TabIndex = 6
        '
        'DgHGName
        '
        Me.DgHGName.DataPropertyName = "NAME"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHGName.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgHGName.HeaderText = "Goods Name"
        Me.DgHGName.Name = "DgHGName"
        Me.DgHGName.ReadOnly = True
        Me.DgHGName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgHGName.Width = 250
        '
        'DgHCCode
        '
        Me.DgHCCode.DataPropertyName = "CCODE"
        Me.DgHCCode.HeaderText = "Item Code"
        Me.DgHCCode.Name = "DgHCCode"
        Me.DgHCCode.ReadOnly = True
        Me.DgHCCode.Width = 80
        '
        'DgHGCode
        '
        Me.DgHGCode.DataPropertyName = "GCODE"
        Me.DgHGCode.HeaderText = "HSN Code"
        Me.DgHGCode.Name = "DgHGCode"
        Me.DgHGCode.ReadOnly = True
        Me.DgHGCode.Width = 60
        '
        'DgHGstRate
        '
        Me.DgHGstRate.DataPropertyName = "GSTRT"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGstRate.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgHGstRate.HeaderText = "Gst Rate"
        Me.DgHGstRate.Name = "DgHGstRate"
        Me.DgHGstRate.ReadOnly = True
        Me.DgHGstRate.Width = 60
        '
        'DgHCESSRT
        '
        Me.DgHCESSRT.DataPropertyName = "CESSRT"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHCESSRT.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgHCESSRT.HeaderText = "Cess Rate"
        Me.DgHCESSRT.Name = "DgHCESSRT"
        Me.DgHCESSRT.ReadOnly = True
        Me.DgHCESSRT.Width = 60
        '
        'DgHGTypeStr
        '
        Me.DgHGTypeStr.DataPropertyName = "GTYPESTR"
        Me.DgHGTypeStr.HeaderText = "GTypeStr"
        Me.DgHGTypeStr.Name = "DgHGTypeStr"
        Me.DgHGTypeStr.ReadOnly = True
        Me.DgHGTypeStr.Visible = False
        '
        'DgHDetail
        '
        Me.DgHDetail.DataPropertyName = "DETAIL"
        Me.DgHDetail.HeaderText = "Detail"
        Me.DgHDetail.Name = "DgHDetail"
        Me.DgHDetail.ReadOnly = True
        Me.DgHDetail.Width = 150
        '
        'DgHGType
        '
        Me.DgHGType.DataPropertyName = "TYPE"
        Me.DgHGType.HeaderText = "Type"
        Me.DgHGType.Name = "DgHGType"
        Me.DgHGType.ReadOnly = True
        Me.DgHGType.Visible = False
        '
        'DgHUType
        '
        Me.DgHUType.DataPropertyName = "UTYPE"
        Me.DgHUType.HeaderText = "UType"
        Me.DgHUType.Name = "DgHUType"
        Me.DgHUType.ReadOnly = True
        Me.DgHUType.Visible = False
        '
        'DgHGSrNo
        '
        Me.DgHGSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGSrNo.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgHGSrNo.HeaderText = "SrNo"
        Me.DgHGSrNo.Name = "DgHGSrNo"
        Me.DgHGSrNo.ReadOnly = True
        Me.DgHGSrNo.Visible = False
        Me.DgHGSrNo.Width = 5
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(48, 458)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 13)
        Me.Label99.TabIndex = 112
        Me.Label99.Text = "Search"
        '
        'BtnGoodsNew
        '
        Me.BtnGoodsNew.BackColor = System.Drawing.Color.White
        Me.BtnGoodsNew.Location = New System.Drawing.Point(293, 452)
        Me.BtnGoodsNew.Name = "BtnGoodsNew"
        Me.BtnGoodsNew.Size = New System.Drawing.Size(63, 24)
        Me.BtnGoodsNew.TabIndex = 110
        Me.BtnGoodsNew.Text = "F2. New"
        Me.BtnGoodsNew.UseVisualStyleBackColor = False
        '
        'BtnGoodsModify
        '
        Me.BtnGoodsModify.BackColor = System.Drawing.Color.White
        Me.BtnGoodsModify.Location = New System.Drawing.Point(357, 452)
        Me.BtnGoodsModify.Name = "BtnGoodsModify"
        Me.BtnGoodsModify.Size = New System.Drawing.Size(71, 24)
        Me.BtnGoodsModify.TabIndex = 111
        Me.BtnGoodsModify.Text = "F3. Modify"
        Me.BtnGoodsModify.UseVisualStyleBackColor = False
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.White
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.BtnFilter)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label50)
        Me.PnlParty.Controls.Add(Me.BtnPNew)
        Me.PnlParty.Controls.Add(Me.BtnPMod)
        Me.PnlParty.Controls.Add(Me.DgPartyH)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = ""
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.CSV
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgPartyH
        Me.PnlParty.Location = New System.Drawing.Point(444, 33)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(353, 484)
        Me.PnlParty.TabIndex = 673
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.Lavender
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(206, 452)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 24)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.plain
        Me.btnAll.TabIndex = 552
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'BtnFilter
        '
        Me.BtnFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnFilter.Location = New System.Drawing.Point(160, 452)
        Me.BtnFilter.Name = "BtnFilter"
        Me.BtnFilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnFilter.TabIndex = 551
        Me.BtnFilter.Text = "Query"
        Me.BtnFilter.UseVisualStyleBackColor = False
        '
        'BtnPartyBack
        '
        Me.BtnPartyBack.BackColor = System.Drawing.Color.MistyRose
        Me.BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyBack.FlatAppearance.BorderSize = 2
        Me.BtnPartyBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyBack.ImageKey = "(none)"
        Me.BtnPartyBack.Location = New System.Drawing.Point(2, 452)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 24)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.plain
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(87, 454)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(68, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(46, 458)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 13)
        Me.Label50.TabIndex = 112
        Me.Label50.Text = "Search"
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.White
        Me.BtnPNew.Location = New System.Drawing.Point(257, 452)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(40, 24)
        Me.BtnPNew.TabIndex = 110
        Me.BtnPNew.Text = "New"
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.White
        Me.BtnPMod.Location = New System.Drawing.Point(300, 452)
        Me.BtnPMod.Name = "BtnPMod"
        Me.BtnPMod.Size = New System.Drawing.Size(48, 24)
        Me.BtnPMod.TabIndex = 111
        Me.BtnPMod.Text = "Modify"
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'DgPartyH
        '
        Me.DgPartyH.AllowUserToAddRows = False
        Me.DgPartyH.AllowUserToResizeRows = False
        Me.DgPartyH.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPartyH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DgPartyH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGstNoH, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgPartyH.Location = New System.Drawing.Point(-1, -1)
        Me.DgPartyH.MultiSelect = False
        Me.DgPartyH.Name = "DgPartyH"
        Me.DgPartyH.ReadOnly = True
        Me.DgPartyH.RowHeadersVisible = False
        Me.DgPartyH.RowHeadersWidth = 10
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgPartyH.RowsDefaultCellStyle = DataGridViewCellStyle24
        Me.DgPartyH.Size = New System.Drawing.Size(353, 447)
        Me.DgPartyH.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle25
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 250
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        '
        'DgPGstNoH
        '
        Me.DgPGstNoH.DataPropertyName = "GSTNO"
        Me.DgPGstNoH.HeaderText = "GST No."
        Me.DgPGstNoH.Name = "DgPGstNoH"
        Me.DgPGstNoH.ReadOnly = True
        Me.DgPGstNoH.Width = 150
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        Me.DgPCLBAL.HeaderText = "Balance"
        Me.DgPCLBAL.Name = "DgPCLBAL"
        Me.DgPCLBAL.ReadOnly = True
        '
        'DgPArea
        '
        Me.DgPArea.DataPropertyName = "PArea"
        Me.DgPArea.HeaderText = "Area"
        Me.DgPArea.Name = "DgPArea"
        Me.DgPArea.ReadOnly = True
        '
        'DgPCity
        '
        Me.DgPCity.DataPropertyName = "PCity"
        Me.DgPCity.HeaderText = "City"
        Me.DgPCity.Name = "DgPCity"
        Me.DgPCity.ReadOnly = True
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle26
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'PnlAddLs
        '
        Me.PnlAddLs.BackColor = System.Drawing.Color.Honeydew
        Me.PnlAddLs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAddLs.Controls.Add(Me.CboALTaxRndType5)
        Me.PnlAddLs.Controls.Add(Me.CboALTaxRndType4)
        Me.PnlAddLs.Controls.Add(Me.CboALTaxRndType3)
        Me.PnlAddLs.Controls.Add(Me.CboALTaxRndType2)
        Me.PnlAddLs.Controls.Add(Me.CboALTaxRndType1)
        Me.PnlAddLs.Controls.Add(Me.Label111)
        Me.PnlAddLs.Controls.Add(Me.Label95)
        Me.PnlAddLs.Controls.Add(Me.chkGSTMax)
        Me.PnlAddLs.Controls.Add(Me.TxtALGSTRt5)
        Me.PnlAddLs.Controls.Add(Me.TxtALGSTRt4)
        Me.PnlAddLs.Controls.Add(Me.TxtALGSTRt3)
        Me.PnlAddLs.Controls.Add(Me.TxtALGSTRt2)
        Me.PnlAddLs.Controls.Add(Me.TxtALGSTRt1)
        Me.PnlAddLs.Controls.Add(Me.Label79)
        Me.PnlAddLs.Controls.Add(Me.TxtALigst5)
        Me.PnlAddLs.Controls.Add(Me.TxtALcgst5)
        Me.PnlAddLs.Controls.Add(Me.TxtALsgst5)
        Me.PnlAddLs.Controls.Add(Me.TxtALigst4)
        Me.PnlAddLs.Controls.Add(Me.TxtALcgst4)
        Me.PnlAddLs.Controls.Add(Me.TxtALsgst4)
        Me.PnlAddLs.Controls.Add(Me.TxtALigst3)
        Me.PnlAddLs.Controls.Add(Me.TxtALcgst3)
        Me.PnlAddLs.Controls.Add(Me.TxtALsgst3)
        Me.PnlAddLs.Controls.Add(Me.TxtALigst2)
        Me.PnlAddLs.Controls.Add(Me.TxtALcgst2)
        Me.PnlAddLs.Controls.Add(Me.TxtALsgst2)
        Me.PnlAddLs.Controls.Add(Me.TxtALigst1)
        Me.PnlAddLs.Controls.Add(Me.TxtALcgst1)
        Me.PnlAddLs.Controls.Add(Me.TxtALsgst1)
        Me.PnlAddLs.Controls.Add(Me.Label70)
        Me.PnlAddLs.Controls.Add(Me.Label72)
        Me.PnlAddLs.Controls.Add(Me.Label74)
        Me.PnlAddLs.Controls.Add(Me.Label69)
        Me.PnlAddLs.Controls.Add(Me.Label80)
        Me.PnlAddLs.Controls.Add(Me.TxtALAmt5)
        Me.PnlAddLs.Controls.Add(Me.TxtAL5)
        Me.PnlAddLs.Controls.Add(Me.Label81)
        Me.PnlAddLs.Controls.Add(Me.TxtALAmt4)
        Me.PnlAddLs.Controls.Add(Me.TxtAL4)
        Me.PnlAddLs.Controls.Add(Me.Label82)
        Me.PnlAddLs.Controls.Add(Me.TxtALAmt3)
        Me.PnlAddLs.Controls.Add(Me.TxtAL3)
        Me.PnlAddLs.Controls.Add(Me.Label83)
        Me.PnlAddLs.Controls.Add(Me.TxtALAmt2)
        Me.PnlAddLs.Controls.Add(Me.TxtAL2)
        Me.PnlAddLs.Controls.Add(Me.Label84)
        Me.PnlAddLs.Controls.Add(Me.TxtALAmt1)
        Me.PnlAddLs.Controls.Add(Me.BtnALBack)
        Me.PnlAddLs.Controls.Add(Me.TxtAL1)
        Me.PnlAddLs.Controls.Add(Me.Label85)
        Me.PnlAddLs.Controls.Add(Me.Label86)
        Me.PnlAddLs.Controls.Add(Me.LblMaxGSTRt)
        Me.PnlAddLs.Location = New System.Drawing.Point(0, 207)
        Me.PnlAddLs.Name = "PnlAddLs"
        Me.PnlAddLs.Size = New System.Drawing.Size(800, 229)
        Me.PnlAddLs.TabIndex = 676
        Me.PnlAddLs.Visible = False
        '
        'CboALTaxRndType5
        '
        Me.CboALTaxRndType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboALTaxRndType5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboALTaxRndType5.FormattingEnabled = True
        Me.CboALTaxRndType5.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboALTaxRndType5.Location = New System.Drawing.Point(715, 174)
        Me.CboALTaxRndType5.Name = "CboALTaxRndType5"
        Me.CboALTaxRndType5.Size = New System.Drawing.Size(60, 22)
        Me.CboALTaxRndType5.TabIndex = 474
        Me.CboALTaxRndType5.TabStop = False
        '
        'CboALTaxRndType4
        '
        Me.CboALTaxRndType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboALTaxRndType4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboALTaxRndType4.FormattingEnabled = True
        Me.CboALTaxRndType4.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboALTaxRndType4.Location = New System.Drawing.Point(715, 150)
        Me.CboALTaxRndType4.Name = "CboALTaxRndType4"
        Me.CboALTaxRndType4.Size = New System.Drawing.Size(60, 22)
        Me.CboALTaxRndType4.TabIndex = 473
        Me.CboALTaxRndType4.TabStop = False
        '
        'CboALTaxRndType3
        '
        Me.CboALTaxRndType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboALTaxRndType3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboALTaxRndType3.FormattingEnabled = True
        Me.CboALTaxRndType3.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboALTaxRndType3.Location = New System.Drawing.Point(715, 126)
        Me.CboALTaxRndType3.Name = "CboALTaxRndType3"
        Me.CboALTaxRndType3.Size = New System.Drawing.Size(60, 22)
        Me.CboALTaxRndType3.TabIndex = 472
        Me.CboALTaxRndType3.TabStop = False
        '
        'CboALTaxRndType2
        '
        Me.CboALTaxRndType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboALTaxRndType2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboALTaxRndType2.FormattingEnabled = True
        Me.CboALTaxRndType2.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboALTaxRndType2.Location = New System.Drawing.Point(715, 102)
        Me.CboALTaxRndType2.Name = "CboALTaxRndType2"
        Me.CboALTaxRndType2.Size = New System.Drawing.Size(60, 22)
        Me.CboALTaxRndType2.TabIndex = 471
        Me.CboALTaxRndType2.TabStop = False
        '
        'CboALTaxRndType1
        '
        Me.CboALTaxRndType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboALTaxRndType1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboALTaxRndType1.FormattingEnabled = True
        Me.CboALTaxRndType1.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down"})
        Me.CboALTaxRndType1.Location = New System.Drawing.Point(715, 78)
        Me.CboALTaxRndType1.Name = "CboALTaxRndType1"
        Me.CboALTaxRndType1.Size = New System.Drawing.Size(60, 22)
        Me.CboALTaxRndType1.TabIndex = 469
        Me.CboALTaxRndType1.TabStop = False
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(722, 56)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(46, 15)
        Me.Label111.TabIndex = 470
        Me.Label111.Text = "Rnd off"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(-1, 30)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(799, 19)
        Me.Label95.TabIndex = 457
        Me.Label95.Text = "INVOICE CHARGES"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkGSTMax
        '
        Me.chkGSTMax.AutoSize = True
        Me.chkGSTMax.BackColor = System.Drawing.Color.LightCyan
        Me.chkGSTMax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTMax.Location = New System.Drawing.Point(378, 5)
        Me.chkGSTMax.Name = "chkGSTMax"
        Me.chkGSTMax.Size = New System.Drawing.Size(296, 19)
        Me.chkGSTMax.TabIndex = 456
        Me.chkGSTMax.Text = "Set Maximum GST %Rate of Invoice Goods Detail"
        Me.chkGSTMax.UseVisualStyleBackColor = False
        '
        'TxtALGSTRt5
        '
        Me.TxtALGSTRt5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALGSTRt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt5.AllowHelp = False
        Me.TxtALGSTRt5.AllowsNegative = False
        Me.TxtALGSTRt5.AllowsSpaces = True
        Me.TxtALGSTRt5.AllowType = False
        Me.TxtALGSTRt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALGSTRt5.BackColor = System.Drawing.Color.White
        Me.TxtALGSTRt5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALGSTRt5.CharCase = False
        Me.TxtALGSTRt5.conStr = Nothing
        Me.TxtALGSTRt5.DecimalsPlaces = CType(2, Short)
        Me.TxtALGSTRt5.EnableHelpButton = False
        Me.TxtALGSTRt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALGSTRt5.ForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt5.HasParentCntrl = True
        Me.TxtALGSTRt5.HelpFieldName = ""
        Me.TxtALGSTRt5.HelpImage = Nothing
        Me.TxtALGSTRt5.HelpKeyField = ""
        Me.TxtALGSTRt5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALGSTRt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt5.Location = New System.Drawing.Point(325, 174)
        Me.TxtALGSTRt5.MaxLength = 5
        Me.TxtALGSTRt5.MaxValue = 999999999999999.0R
        Me.TxtALGSTRt5.MinValue = 0R
        Me.TxtALGSTRt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALGSTRt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALGSTRt5.Name = "TxtALGSTRt5"
        Me.TxtALGSTRt5.OpenHelpUp = False
        Me.TxtALGSTRt5.PinCode = False
        Me.TxtALGSTRt5.Size = New System.Drawing.Size(41, 21)
        Me.TxtALGSTRt5.TabIndex = 26
        Me.TxtALGSTRt5.TableName = ""
        Me.TxtALGSTRt5.Text = "0"
        Me.TxtALGSTRt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt4
        '
        Me.TxtALGSTRt4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALGSTRt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt4.AllowHelp = False
        Me.TxtALGSTRt4.AllowsNegative = False
        Me.TxtALGSTRt4.AllowsSpaces = True
        Me.TxtALGSTRt4.AllowType = False
        Me.TxtALGSTRt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALGSTRt4.BackColor = System.Drawing.Color.White
        Me.TxtALGSTRt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALGSTRt4.CharCase = False
        Me.TxtALGSTRt4.conStr = Nothing
        Me.TxtALGSTRt4.DecimalsPlaces = CType(2, Short)
        Me.TxtALGSTRt4.EnableHelpButton = False
        Me.TxtALGSTRt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALGSTRt4.ForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt4.HasParentCntrl = True
        Me.TxtALGSTRt4.HelpFieldName = ""
        Me.TxtALGSTRt4.HelpImage = Nothing
        Me.TxtALGSTRt4.HelpKeyField = ""
        Me.TxtALGSTRt4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALGSTRt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt4.Location = New System.Drawing.Point(325, 150)
        Me.TxtALGSTRt4.MaxLength = 5
        Me.TxtALGSTRt4.MaxValue = 999999999999999.0R
        Me.TxtALGSTRt4.MinValue = 0R
        Me.TxtALGSTRt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALGSTRt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALGSTRt4.Name = "TxtALGSTRt4"
        Me.TxtALGSTRt4.OpenHelpUp = False
        Me.TxtALGSTRt4.PinCode = False
        Me.TxtALGSTRt4.Size = New System.Drawing.Size(41, 21)
        Me.TxtALGSTRt4.TabIndex = 20
        Me.TxtALGSTRt4.TableName = ""
        Me.TxtALGSTRt4.Text = "0"
        Me.TxtALGSTRt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt3
        '
        Me.TxtALGSTRt3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALGSTRt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt3.AllowHelp = False
        Me.TxtALGSTRt3.AllowsNegative = False
        Me.TxtALGSTRt3.AllowsSpaces = True
        Me.TxtALGSTRt3.AllowType = False
        Me.TxtALGSTRt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALGSTRt3.BackColor = System.Drawing.Color.White
        Me.TxtALGSTRt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALGSTRt3.CharCase = False
        Me.TxtALGSTRt3.conStr = Nothing
        Me.TxtALGSTRt3.DecimalsPlaces = CType(2, Short)
        Me.TxtALGSTRt3.EnableHelpButton = False
        Me.TxtALGSTRt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALGSTRt3.ForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt3.HasParentCntrl = True
        Me.TxtALGSTRt3.HelpFieldName = ""
        Me.TxtALGSTRt3.HelpImage = Nothing
        Me.TxtALGSTRt3.HelpKeyField = ""
        Me.TxtALGSTRt3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALGSTRt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt3.Location = New System.Drawing.Point(325, 126)
        Me.TxtALGSTRt3.MaxLength = 5
        Me.TxtALGSTRt3.MaxValue = 999999999999999.0R
        Me.TxtALGSTRt3.MinValue = 0R
        Me.TxtALGSTRt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALGSTRt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALGSTRt3.Name = "TxtALGSTRt3"
        Me.TxtALGSTRt3.OpenHelpUp = False
        Me.TxtALGSTRt3.PinCode = False
        Me.TxtALGSTRt3.Size = New System.Drawing.Size(41, 21)
        Me.TxtALGSTRt3.TabIndex = 14
        Me.TxtALGSTRt3.TableName = ""
        Me.TxtALGSTRt3.Text = "0"
        Me.TxtALGSTRt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt2
        '
        Me.TxtALGSTRt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALGSTRt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt2.AllowHelp = False
        Me.TxtALGSTRt2.AllowsNegative = False
        Me.TxtALGSTRt2.AllowsSpaces = True
        Me.TxtALGSTRt2.AllowType = False
        Me.TxtALGSTRt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALGSTRt2.BackColor = System.Drawing.Color.White
        Me.TxtALGSTRt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALGSTRt2.CharCase = False
        Me.TxtALGSTRt2.conStr = Nothing
        Me.TxtALGSTRt2.DecimalsPlaces = CType(2, Short)
        Me.TxtALGSTRt2.EnableHelpButton = False
        Me.TxtALGSTRt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALGSTRt2.ForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt2.HasParentCntrl = True
        Me.TxtALGSTRt2.HelpFieldName = ""
        Me.TxtALGSTRt2.HelpImage = Nothing
        Me.TxtALGSTRt2.HelpKeyField = ""
        Me.TxtALGSTRt2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALGSTRt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt2.Location = New System.Drawing.Point(325, 102)
        Me.TxtALGSTRt2.MaxLength = 5
        Me.TxtALGSTRt2.MaxValue = 999999999999999.0R
        Me.TxtALGSTRt2.MinValue = 0R
        Me.TxtALGSTRt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALGSTRt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALGSTRt2.Name = "TxtALGSTRt2"
        Me.TxtALGSTRt2.OpenHelpUp = False
        Me.TxtALGSTRt2.PinCode = False
        Me.TxtALGSTRt2.Size = New System.Drawing.Size(41, 21)
        Me.TxtALGSTRt2.TabIndex = 8
        Me.TxtALGSTRt2.TableName = ""
        Me.TxtALGSTRt2.Text = "0"
        Me.TxtALGSTRt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALGSTRt1
        '
        Me.TxtALGSTRt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALGSTRt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt1.AllowHelp = False
        Me.TxtALGSTRt1.AllowsNegative = False
        Me.TxtALGSTRt1.AllowsSpaces = True
        Me.TxtALGSTRt1.AllowType = False
        Me.TxtALGSTRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALGSTRt1.BackColor = System.Drawing.Color.White
        Me.TxtALGSTRt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALGSTRt1.CharCase = False
        Me.TxtALGSTRt1.conStr = Nothing
        Me.TxtALGSTRt1.DecimalsPlaces = CType(2, Short)
        Me.TxtALGSTRt1.EnableHelpButton = False
        Me.TxtALGSTRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALGSTRt1.ForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt1.HasParentCntrl = True
        Me.TxtALGSTRt1.HelpFieldName = ""
        Me.TxtALGSTRt1.HelpImage = Nothing
        Me.TxtALGSTRt1.HelpKeyField = ""
        Me.TxtALGSTRt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALGSTRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALGSTRt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALGSTRt1.Location = New System.Drawing.Point(325, 78)
        Me.TxtALGSTRt1.MaxLength = 5
        Me.TxtALGSTRt1.MaxValue = 999999999999999.0R
        Me.TxtALGSTRt1.MinValue = 0R
        Me.TxtALGSTRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALGSTRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALGSTRt1.Name = "TxtALGSTRt1"
        Me.TxtALGSTRt1.OpenHelpUp = False
        Me.TxtALGSTRt1.PinCode = False
        Me.TxtALGSTRt1.Size = New System.Drawing.Size(41, 21)
        Me.TxtALGSTRt1.TabIndex = 2
        Me.TxtALGSTRt1.TableName = ""
        Me.TxtALGSTRt1.Text = "0"
        Me.TxtALGSTRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(322, 56)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(46, 15)
        Me.Label79.TabIndex = 398
        Me.Label79.Text = "GST @"
        '
        'TxtALigst5
        '
        Me.TxtALigst5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALigst5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst5.AllowHelp = False
        Me.TxtALigst5.AllowsNegative = False
        Me.TxtALigst5.AllowsSpaces = True
        Me.TxtALigst5.AllowType = False
        Me.TxtALigst5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALigst5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALigst5.CharCase = False
        Me.TxtALigst5.conStr = Nothing
        Me.TxtALigst5.DecimalsPlaces = CType(2, Short)
        Me.TxtALigst5.Enabled = False
        Me.TxtALigst5.EnableHelpButton = False
        Me.TxtALigst5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALigst5.ForeColor = System.Drawing.Color.Black
        Me.TxtALigst5.HasParentCntrl = True
        Me.TxtALigst5.HelpFieldName = ""
        Me.TxtALigst5.HelpImage = Nothing
        Me.TxtALigst5.HelpKeyField = ""
        Me.TxtALigst5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALigst5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst5.Location = New System.Drawing.Point(464, 175)
        Me.TxtALigst5.MaxValue = 999999999999999.0R
        Me.TxtALigst5.MinValue = 0R
        Me.TxtALigst5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALigst5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALigst5.Name = "TxtALigst5"
        Me.TxtALigst5.OpenHelpUp = False
        Me.TxtALigst5.PinCode = False
        Me.TxtALigst5.Size = New System.Drawing.Size(81, 21)
        Me.TxtALigst5.TabIndex = 28
        Me.TxtALigst5.TableName = ""
        Me.TxtALigst5.Text = "0"
        Me.TxtALigst5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst5
        '
        Me.TxtALcgst5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALcgst5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst5.AllowHelp = False
        Me.TxtALcgst5.AllowsNegative = False
        Me.TxtALcgst5.AllowsSpaces = True
        Me.TxtALcgst5.AllowType = False
        Me.TxtALcgst5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALcgst5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALcgst5.CharCase = False
        Me.TxtALcgst5.conStr = Nothing
        Me.TxtALcgst5.DecimalsPlaces = CType(2, Short)
        Me.TxtALcgst5.Enabled = False
        Me.TxtALcgst5.EnableHelpButton = False
        Me.TxtALcgst5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALcgst5.ForeColor = System.Drawing.Color.Black
        Me.TxtALcgst5.HasParentCntrl = True
        Me.TxtALcgst5.HelpFieldName = ""
        Me.TxtALcgst5.HelpImage = Nothing
        Me.TxtALcgst5.HelpKeyField = ""
        Me.TxtALcgst5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALcgst5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst5.Location = New System.Drawing.Point(628, 174)
        Me.TxtALcgst5.MaxValue = 999999999999999.0R
        Me.TxtALcgst5.MinValue = 0R
        Me.TxtALcgst5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALcgst5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALcgst5.Name = "TxtALcgst5"
        Me.TxtALcgst5.OpenHelpUp = False
        Me.TxtALcgst5.PinCode = False
        Me.TxtALcgst5.Size = New System.Drawing.Size(81, 21)
        Me.TxtALcgst5.TabIndex = 30
        Me.TxtALcgst5.TableName = ""
        Me.TxtALcgst5.Text = "0"
        Me.TxtALcgst5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst5
        '
        Me.TxtALsgst5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALsgst5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst5.AllowHelp = False
        Me.TxtALsgst5.AllowsNegative = False
        Me.TxtALsgst5.AllowsSpaces = True
        Me.TxtALsgst5.AllowType = False
        Me.TxtALsgst5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALsgst5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALsgst5.CharCase = False
        Me.TxtALsgst5.conStr = Nothing
        Me.TxtALsgst5.DecimalsPlaces = CType(2, Short)
        Me.TxtALsgst5.Enabled = False
        Me.TxtALsgst5.EnableHelpButton = False
        Me.TxtALsgst5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALsgst5.ForeColor = System.Drawing.Color.Black
        Me.TxtALsgst5.HasParentCntrl = True
        Me.TxtALsgst5.HelpFieldName = ""
        Me.TxtALsgst5.HelpImage = Nothing
        Me.TxtALsgst5.HelpKeyField = ""
        Me.TxtALsgst5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALsgst5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst5.Location = New System.Drawing.Point(546, 174)
        Me.TxtALsgst5.MaxValue = 999999999999999.0R
        Me.TxtALsgst5.MinValue = 0R
        Me.TxtALsgst5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALsgst5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALsgst5.Name = "TxtALsgst5"
        Me.TxtALsgst5.OpenHelpUp = False
        Me.TxtALsgst5.PinCode = False
        Me.TxtALsgst5.Size = New System.Drawing.Size(81, 21)
        Me.TxtALsgst5.TabIndex = 29
        Me.TxtALsgst5.TableName = ""
        Me.TxtALsgst5.Text = "0"
        Me.TxtALsgst5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst4
        '
        Me.TxtALigst4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALigst4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst4.AllowHelp = False
        Me.TxtALigst4.AllowsNegative = False
        Me.TxtALigst4.AllowsSpaces = True
        Me.TxtALigst4.AllowType = False
        Me.TxtALigst4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALigst4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALigst4.CharCase = False
        Me.TxtALigst4.conStr = Nothing
        Me.TxtALigst4.DecimalsPlaces = CType(2, Short)
        Me.TxtALigst4.Enabled = False
        Me.TxtALigst4.EnableHelpButton = False
        Me.TxtALigst4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALigst4.ForeColor = System.Drawing.Color.Black
        Me.TxtALigst4.HasParentCntrl = True
        Me.TxtALigst4.HelpFieldName = ""
        Me.TxtALigst4.HelpImage = Nothing
        Me.TxtALigst4.HelpKeyField = ""
        Me.TxtALigst4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALigst4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst4.Location = New System.Drawing.Point(464, 150)
        Me.TxtALigst4.MaxValue = 999999999999999.0R
        Me.TxtALigst4.MinValue = 0R
        Me.TxtALigst4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALigst4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALigst4.Name = "TxtALigst4"
        Me.TxtALigst4.OpenHelpUp = False
        Me.TxtALigst4.PinCode = False
        Me.TxtALigst4.Size = New System.Drawing.Size(81, 21)
        Me.TxtALigst4.TabIndex = 22
        Me.TxtALigst4.TableName = ""
        Me.TxtALigst4.Text = "0"
        Me.TxtALigst4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst4
        '
        Me.TxtALcgst4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALcgst4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst4.AllowHelp = False
        Me.TxtALcgst4.AllowsNegative = False
        Me.TxtALcgst4.AllowsSpaces = True
        Me.TxtALcgst4.AllowType = False
        Me.TxtALcgst4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALcgst4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALcgst4.CharCase = False
        Me.TxtALcgst4.conStr = Nothing
        Me.TxtALcgst4.DecimalsPlaces = CType(2, Short)
        Me.TxtALcgst4.Enabled = False
        Me.TxtALcgst4.EnableHelpButton = False
        Me.TxtALcgst4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALcgst4.ForeColor = System.Drawing.Color.Black
        Me.TxtALcgst4.HasParentCntrl = True
        Me.TxtALcgst4.HelpFieldName = ""
        Me.TxtALcgst4.HelpImage = Nothing
        Me.TxtALcgst4.HelpKeyField = ""
        Me.TxtALcgst4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALcgst4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst4.Location = New System.Drawing.Point(628, 150)
        Me.TxtALcgst4.MaxValue = 999999999999999.0R
        Me.TxtALcgst4.MinValue = 0R
        Me.TxtALcgst4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal
        Me.TxtALcgst4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtALcgst4.Name = "TxtALcgst4"
        Me.TxtALcgst4.OpenHelpUp = False
        Me.TxtALcgst4.PinCode = False
        Me.TxtALcgst4.Size = New System.Drawing.Size(81, 21)
        Me.TxtALcgst4.TabIndex = 24
        Me.TxtALcgst4.TableName = ""
        Me.TxtALcgst4.Text = "0"
        Me.TxtALcgst4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst4
        '
        Me.TxtALsgst4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALsgst4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst4.AllowHelp = False
        Me.TxtALsgst4.AllowsNegative = False
        Me.TxtALsgst4.AllowsSpaces = True
        Me.TxtALsgst4.AllowType = False
        Me.TxtALsgst4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtALsgst4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALsgst4.CharCase = False
        Me.TxtALsgst4.conStr = Nothing
        Me.TxtALsgst4.DecimalsPlaces = CType(2, Short)
        Me.TxtALsgst4.Enabled = False
        Me.TxtALsgst4.EnableHelpButton = False
        Me.TxtALsgst4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
End Namespace
