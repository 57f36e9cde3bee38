Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlNGdGrid.Controls.Add(Me.TxtNTotConsQ)
        Me.PnlNGdGrid.Controls.Add(Me.DgNGrid)
        Me.PnlNGdGrid.Controls.Add(Me.TxtNTotConsV)
        Me.PnlNGdGrid.Controls.Add(Me.BtnNNew)
        Me.PnlNGdGrid.Controls.Add(Me.BtnNMod)
        Me.PnlNGdGrid.Controls.Add(Me.BtnNRem)
        Me.PnlNGdGrid.Location = New System.Drawing.Point(0, 34)
        Me.PnlNGdGrid.Name = "PnlNGdGrid"
        Me.PnlNGdGrid.Size = New System.Drawing.Size(795, 446)
        Me.PnlNGdGrid.TabIndex = 3
        Me.PnlNGdGrid.TabStop = True
        '
        'BtnExcel
        '
        Me.BtnExcel.BackColor = System.Drawing.Color.White
        Me.BtnExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExcel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExcel.FlatAppearance.BorderSize = 0
        Me.BtnExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExcel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcel.ForeColor = System.Drawing.Color.Black
        Me.BtnExcel.Location = New System.Drawing.Point(456, 388)
        Me.BtnExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(72, 47)
        Me.BtnExcel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
        Me.BtnExcel.TabIndex = 630
        Me.BtnExcel.Text = "Excel View"
        Me.BtnExcel.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.White
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnRefresh.FlatAppearance.BorderSize = 0
        Me.btnRefresh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefresh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Location = New System.Drawing.Point(20, 380)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(82, 55)
        Me.btnRefresh.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
        Me.btnRefresh.TabIndex = 629
        Me.btnRefresh.Text = "Refresh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Production" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cost"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'lblCons1
        '
        Me.lblCons1.AutoSize = True
        Me.lblCons1.BackColor = System.Drawing.Color.White
        Me.lblCons1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCons1.ForeColor = System.Drawing.Color.Black
        Me.lblCons1.Location = New System.Drawing.Point(318, 373)
        Me.lblCons1.Name = "lblCons1"
        Me.lblCons1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblCons1.Size = New System.Drawing.Size(82, 18)
        Me.lblCons1.TabIndex = 627
        Me.lblCons1.Text = "Consumption"
        Me.lblCons1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPord1
        '
        Me.lblPord1.AutoSize = True
        Me.lblPord1.BackColor = System.Drawing.Color.White
        Me.lblPord1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPord1.ForeColor = System.Drawing.Color.Black
        Me.lblPord1.Location = New System.Drawing.Point(193, 372)
        Me.lblPord1.Name = "lblPord1"
        Me.lblPord1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblPord1.Size = New System.Drawing.Size(66, 18)
        Me.lblPord1.TabIndex = 628
        Me.lblPord1.Text = "Production"
        Me.lblPord1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNTotProdV
        '
        Me.TxtNTotProdV.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotProdV.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotProdV.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotProdV.AllowHelp = False
        Me.TxtNTotProdV.AllowsNegative = False
        Me.TxtNTotProdV.AllowsSpaces = True
        Me.TxtNTotProdV.AllowType = False
        Me.TxtNTotProdV.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtNTotProdV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtNTotProdV.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNTotProdV.CharCase = False
        Me.TxtNTotProdV.conStr = Nothing
        Me.TxtNTotProdV.DecimalsPlaces = 2S
        Me.TxtNTotProdV.Enabled = False
        Me.TxtNTotProdV.EnableHelpButton = False
        Me.TxtNTotProdV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNTotProdV.ForeColor = System.Drawing.Color.Black
        Me.TxtNTotProdV.HasParentCntrl = True
        Me.TxtNTotProdV.HelpFieldName = ""
        Me.TxtNTotProdV.HelpImage = Nothing
        Me.TxtNTotProdV.HelpKeyField = ""
        Me.TxtNTotProdV.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotProdV.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotProdV.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotProdV.Location = New System.Drawing.Point(194, 417)
        Me.TxtNTotProdV.MaxValue = 999999999999999.0R
        Me.TxtNTotProdV.MinValue = 0.0R
        Me.TxtNTotProdV.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsNumber
        Me.TxtNTotProdV.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ISMOBILE
        Me.TxtNTotProdV.Name = "TxtNTotProdV"
        Me.TxtNTotProdV.OpenHelpUp = False
        Me.TxtNTotProdV.PinCode = False
        Me.TxtNTotProdV.Size = New System.Drawing.Size(117, 22)
        Me.TxtNTotProdV.TabIndex = 625
        Me.TxtNTotProdV.TableName = ""
        Me.TxtNTotProdV.Text = "0"
        Me.TxtNTotProdV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(125, 420)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 15)
        Me.Label21.TabIndex = 626
        Me.Label21.Text = "Total Value"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(125, 395)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 15)
        Me.Label16.TabIndex = 384
        Me.Label16.Text = "Total Qty."
        '
        'TxtNTotProdQ
        '
        Me.TxtNTotProdQ.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotProdQ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotProdQ.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotProdQ.AllowHelp = False
        Me.TxtNTotProdQ.AllowsNegative = False
        Me.TxtNTotProdQ.AllowsSpaces = True
        Me.TxtNTotProdQ.AllowType = False
        Me.TxtNTotProdQ.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtNTotProdQ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtNTotProdQ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNTotProdQ.CharCase = False
        Me.TxtNTotProdQ.conStr = Nothing
        Me.TxtNTotProdQ.DecimalsPlaces = 2S
        Me.TxtNTotProdQ.Enabled = False
        Me.TxtNTotProdQ.EnableHelpButton = False
        Me.TxtNTotProdQ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNTotProdQ.ForeColor = System.Drawing.Color.Black
        Me.TxtNTotProdQ.HasParentCntrl = True
        Me.TxtNTotProdQ.HelpFieldName = ""
        Me.TxtNTotProdQ.HelpImage = Nothing
        Me.TxtNTotProdQ.HelpKeyField = ""
        Me.TxtNTotProdQ.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotProdQ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotProdQ.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotProdQ.Location = New System.Drawing.Point(194, 392)
        Me.TxtNTotProdQ.MaxValue = 999999999999999.0R
        Me.TxtNTotProdQ.MinValue = 0.0R
        Me.TxtNTotProdQ.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsNumber
        Me.TxtNTotProdQ.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ISMOBILE
        Me.TxtNTotProdQ.Name = "TxtNTotProdQ"
        Me.TxtNTotProdQ.OpenHelpUp = False
        Me.TxtNTotProdQ.PinCode = False
        Me.TxtNTotProdQ.Size = New System.Drawing.Size(90, 22)
        Me.TxtNTotProdQ.TabIndex = 380
        Me.TxtNTotProdQ.TableName = ""
        Me.TxtNTotProdQ.Text = "0"
        Me.TxtNTotProdQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNTotConsQ
        '
        Me.TxtNTotConsQ.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotConsQ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotConsQ.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotConsQ.AllowHelp = False
        Me.TxtNTotConsQ.AllowsNegative = False
        Me.TxtNTotConsQ.AllowsSpaces = True
        Me.TxtNTotConsQ.AllowType = False
        Me.TxtNTotConsQ.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtNTotConsQ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtNTotConsQ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNTotConsQ.CharCase = False
        Me.TxtNTotConsQ.conStr = Nothing
        Me.TxtNTotConsQ.DecimalsPlaces = 2S
        Me.TxtNTotConsQ.Enabled = False
        Me.TxtNTotConsQ.EnableHelpButton = False
        Me.TxtNTotConsQ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNTotConsQ.ForeColor = System.Drawing.Color.Black
        Me.TxtNTotConsQ.HasParentCntrl = True
        Me.TxtNTotConsQ.HelpFieldName = ""
        Me.TxtNTotConsQ.HelpImage = Nothing
        Me.TxtNTotConsQ.HelpKeyField = ""
        Me.TxtNTotConsQ.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotConsQ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotConsQ.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotConsQ.Location = New System.Drawing.Point(319, 392)
        Me.TxtNTotConsQ.MaxValue = 999999999999999.0R
        Me.TxtNTotConsQ.MinValue = 0.0R
        Me.TxtNTotConsQ.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsNumber
        Me.TxtNTotConsQ.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ISMOBILE
        Me.TxtNTotConsQ.Name = "TxtNTotConsQ"
        Me.TxtNTotConsQ.OpenHelpUp = False
        Me.TxtNTotConsQ.PinCode = False
        Me.TxtNTotConsQ.Size = New System.Drawing.Size(90, 22)
        Me.TxtNTotConsQ.TabIndex = 365
        Me.TxtNTotConsQ.TableName = ""
        Me.TxtNTotConsQ.Text = "0"
        Me.TxtNTotConsQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgNGrid
        '
        Me.DgNGrid.AllowUserToAddRows = False
        Me.DgNGrid.AllowUserToResizeRows = False
        Me.DgNGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgNGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgNGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPC, Me.DgNGoods, Me.DgNUnit, Me.DgNQTY, Me.DgNRate, Me.DgNAmt, Me.DgNGid, Me.DgNMARGINRT, Me.DgNTOTVALM, Me.DgNCNRATE, Me.DgNFMLINK, Me.DgNSrNo, Me.DgNQ1, Me.DgNQ2, Me.DgNQ3, Me.DgNQ4, Me.DgNQ5, Me.DgNQ6, Me.DgNQ7, Me.DgNQ8, Me.DgNQ9, Me.DgNQ10, Me.DgNGrpID})
        Me.DgNGrid.Location = New System.Drawing.Point(22, 20)
        Me.DgNGrid.MultiSelect = False
        Me.DgNGrid.Name = "DgNGrid"
        Me.DgNGrid.RowHeadersWidth = 5
        Me.DgNGrid.RowTemplate.Height = 18
        Me.DgNGrid.Size = New System.Drawing.Size(750, 347)
        Me.DgNGrid.TabIndex = 7
        '
        'DgPC
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgPC.DefaultCellStyle = DataGridViewCellStyle24
        Me.DgPC.HeaderText = "P/C"
        Me.DgPC.Name = "DgPC"
        Me.DgPC.ReadOnly = True
        Me.DgPC.Width = 30
        '
        'DgNGoods
        '
        Me.DgNGoods.DataPropertyName = "GNAME"
        Me.DgNGoods.HeaderText = "Goods Name"
        Me.DgNGoods.Name = "DgNGoods"
        Me.DgNGoods.ReadOnly = True
        Me.DgNGoods.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgNGoods.Width = 270
        '
        'DgNUnit
        '
        Me.DgNUnit.DataPropertyName = "Unitstr"
        Me.DgNUnit.HeaderText = "Unit"
        Me.DgNUnit.Name = "DgNUnit"
        Me.DgNUnit.ReadOnly = True
        Me.DgNUnit.Width = 80
        '
        'DgNQTY
        '
        Me.DgNQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQTY.DefaultCellStyle = DataGridViewCellStyle25
        Me.DgNQTY.HeaderText = "Quantity"
        Me.DgNQTY.Name = "DgNQTY"
        Me.DgNQTY.ReadOnly = True
        Me.DgNQTY.Width = 80
        '
        'DgNRate
        '
        Me.DgNRate.DataPropertyName = "RATE"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNRate.DefaultCellStyle = DataGridViewCellStyle26
        Me.DgNRate.HeaderText = "Rate"
        Me.DgNRate.Name = "DgNRate"
        Me.DgNRate.ReadOnly = True
        '
        'DgNAmt
        '
        Me.DgNAmt.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNAmt.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgNAmt.HeaderText = "Total Value"
        Me.DgNAmt.Name = "DgNAmt"
        Me.DgNAmt.ReadOnly = True
        '
        'DgNGid
        '
        Me.DgNGid.DataPropertyName = "GOODS"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNGid.DefaultCellStyle = DataGridViewCellStyle28
        Me.DgNGid.HeaderText = "Goods ID"
        Me.DgNGid.Name = "DgNGid"
        Me.DgNGid.ReadOnly = True
        Me.DgNGid.Visible = False
        Me.DgNGid.Width = 5
        '
        'DgNMARGINRT
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNMARGINRT.DefaultCellStyle = DataGridViewCellStyle29
        Me.DgNMARGINRT.HeaderText = "Margin%"
        Me.DgNMARGINRT.Name = "DgNMARGINRT"
        Me.DgNMARGINRT.ReadOnly = True
        '
        'DgNTOTVALM
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNTOTVALM.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgNTOTVALM.HeaderText = "Value with Margin"
        Me.DgNTOTVALM.Name = "DgNTOTVALM"
        Me.DgNTOTVALM.ReadOnly = True
        '
        'DgNCNRATE
        '
        Me.DgNCNRATE.HeaderText = "LastPurRate"
        Me.DgNCNRATE.Name = "DgNCNRATE"
        Me.DgNCNRATE.ReadOnly = True
        '
        'DgNFMLINK
        '
        Me.DgNFMLINK.HeaderText = "FMLINK"
        Me.DgNFMLINK.Name = "DgNFMLINK"
        Me.DgNFMLINK.ReadOnly = True
        Me.DgNFMLINK.Visible = False
        '
        'DgNSrNo
        '
        Me.DgNSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNSrNo.DefaultCellStyle = DataGridViewCellStyle31
        Me.DgNSrNo.HeaderText = "Srno"
        Me.DgNSrNo.Name = "DgNSrNo"
        Me.DgNSrNo.ReadOnly = True
        Me.DgNSrNo.Width = 5
        '
        'DgNQ1
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ1.DefaultCellStyle = DataGridViewCellStyle32
        Me.DgNQ1.HeaderText = "Q1"
        Me.DgNQ1.Name = "DgNQ1"
        Me.DgNQ1.ReadOnly = True
        Me.DgNQ1.Width = 75
        '
        'DgNQ2
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ2.DefaultCellStyle = DataGridViewCellStyle33
        Me.DgNQ2.HeaderText = "Q2"
        Me.DgNQ2.Name = "DgNQ2"
        Me.DgNQ2.ReadOnly = True
        Me.DgNQ2.Width = 75
        '
        'DgNQ3
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ3.DefaultCellStyle = DataGridViewCellStyle34
        Me.DgNQ3.HeaderText = "Q3"
        Me.DgNQ3.Name = "DgNQ3"
        Me.DgNQ3.ReadOnly = True
        Me.DgNQ3.Width = 75
        '
        'DgNQ4
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ4.DefaultCellStyle = DataGridViewCellStyle35
        Me.DgNQ4.HeaderText = "Q4"
        Me.DgNQ4.Name = "DgNQ4"
        Me.DgNQ4.ReadOnly = True
        Me.DgNQ4.Width = 75
        '
        'DgNQ5
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ5.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgNQ5.HeaderText = "Q5"
        Me.DgNQ5.Name = "DgNQ5"
        Me.DgNQ5.ReadOnly = True
        Me.DgNQ5.Width = 75
        '
        'DgNQ6
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ6.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgNQ6.HeaderText = "Q6"
        Me.DgNQ6.Name = "DgNQ6"
        Me.DgNQ6.ReadOnly = True
        Me.DgNQ6.Width = 75
        '
        'DgNQ7
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ7.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgNQ7.HeaderText = "Q7"
        Me.DgNQ7.Name = "DgNQ7"
        Me.DgNQ7.ReadOnly = True
        Me.DgNQ7.Width = 75
        '
        'DgNQ8
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ8.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgNQ8.HeaderText = "Q8"
        Me.DgNQ8.Name = "DgNQ8"
        Me.DgNQ8.ReadOnly = True
        Me.DgNQ8.Width = 75
        '
        'DgNQ9
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNQ9.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgNQ9.HeaderText = "Q9"
        Me.DgNQ9.Name = "DgNQ9"
        Me.DgNQ9.ReadOnly = True
        Me.DgNQ9.Width = 75
        '
        'DgNQ10
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DgNQ10.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgNQ10.HeaderText = "Q10"
        Me.DgNQ10.Name = "DgNQ10"
        Me.DgNQ10.ReadOnly = True
        Me.DgNQ10.Width = 75
        '
        'DgNGrpID
        '
        Me.DgNGrpID.HeaderText = "GroupID"
        Me.DgNGrpID.Name = "DgNGrpID"
        Me.DgNGrpID.ReadOnly = True
        '
        'TxtNTotConsV
        '
        Me.TxtNTotConsV.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotConsV.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotConsV.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotConsV.AllowHelp = False
        Me.TxtNTotConsV.AllowsNegative = False
        Me.TxtNTotConsV.AllowsSpaces = True
        Me.TxtNTotConsV.AllowType = False
        Me.TxtNTotConsV.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtNTotConsV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtNTotConsV.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNTotConsV.CharCase = False
        Me.TxtNTotConsV.conStr = Nothing
        Me.TxtNTotConsV.DecimalsPlaces = 2S
        Me.TxtNTotConsV.Enabled = False
        Me.TxtNTotConsV.EnableHelpButton = False
        Me.TxtNTotConsV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNTotConsV.ForeColor = System.Drawing.Color.Black
        Me.TxtNTotConsV.HasParentCntrl = True
        Me.TxtNTotConsV.HelpFieldName = ""
        Me.TxtNTotConsV.HelpImage = Nothing
        Me.TxtNTotConsV.HelpKeyField = ""
        Me.TxtNTotConsV.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNTotConsV.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNTotConsV.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNTotConsV.Location = New System.Drawing.Point(319, 417)
        Me.TxtNTotConsV.MaxValue = 999999999999999.0R
        Me.TxtNTotConsV.MinValue = 0.0R
        Me.TxtNTotConsV.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsNumber
        Me.TxtNTotConsV.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ISMOBILE
        Me.TxtNTotConsV.Name = "TxtNTotConsV"
        Me.TxtNTotConsV.OpenHelpUp = False
        Me.TxtNTotConsV.PinCode = False
        Me.TxtNTotConsV.Size = New System.Drawing.Size(117, 22)
        Me.TxtNTotConsV.TabIndex = 24
        Me.TxtNTotConsV.TableName = ""
        Me.TxtNTotConsV.Text = "0"
        Me.TxtNTotConsV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnNNew
        '
        Me.BtnNNew.BackColor = System.Drawing.Color.White
        Me.BtnNNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnNNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnNNew.FlatAppearance.BorderSize = 0
        Me.BtnNNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnNNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNNew.Location = New System.Drawing.Point(537, 388)
        Me.BtnNNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNNew.Name = "BtnNNew"
        Me.BtnNNew.Size = New System.Drawing.Size(72, 47)
        Me.BtnNNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
        Me.BtnNNew.TabIndex = 1
        Me.BtnNNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "New"
        Me.BtnNNew.UseVisualStyleBackColor = False
        '
        'BtnNMod
        '
        Me.BtnNMod.BackColor = System.Drawing.Color.White
        Me.BtnNMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnNMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnNMod.FlatAppearance.BorderSize = 0
        Me.BtnNMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnNMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNMod.ForeColor = System.Drawing.Color.Black
        Me.BtnNMod.Location = New System.Drawing.Point(618, 388)
        Me.BtnNMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNMod.Name = "BtnNMod"
        Me.BtnNMod.Size = New System.Drawing.Size(72, 47)
        Me.BtnNMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
        Me.BtnNMod.TabIndex = 4
        Me.BtnNMod.TabStop = False
        Me.BtnNMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modify"
        Me.BtnNMod.UseVisualStyleBackColor = False
        '
        'BtnNRem
        '
        Me.BtnNRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNRem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnNRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnNRem.FlatAppearance.BorderSize = 0
        Me.BtnNRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnNRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNRem.ForeColor = System.Drawing.Color.Black
        Me.BtnNRem.Location = New System.Drawing.Point(699, 388)
        Me.BtnNRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNRem.Name = "BtnNRem"
        Me.BtnNRem.Size = New System.Drawing.Size(72, 47)
        Me.BtnNRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
        Me.BtnNRem.TabIndex = 5
        Me.BtnNRem.TabStop = False
        Me.BtnNRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remove"
        Me.BtnNRem.UseVisualStyleBackColor = False
        '
        'PnlQDet
        '
        Me.PnlQDet.BackColor = System.Drawing.Color.Honeydew
        Me.PnlQDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlQDet.Controls.Add(Me.BtnQdetBack)
        Me.PnlQDet.Controls.Add(Me.LblLotTitle)
        Me.PnlQDet.Controls.Add(Me.PnlLotGrid)
        Me.PnlQDet.Controls.Add(Me.PnlLEntry)
        Me.PnlQDet.Location = New System.Drawing.Point(3, 122)
        Me.PnlQDet.Name = "PnlQDet"
        Me.PnlQDet.Size = New System.Drawing.Size(795, 189)
        Me.PnlQDet.TabIndex = 597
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
        Me.BtnQdetBack.Location = New System.Drawing.Point(649, 2)
        Me.BtnQdetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQdetBack.Name = "BtnQdetBack"
        Me.BtnQdetBack.Size = New System.Drawing.Size(138, 23)
        Me.BtnQdetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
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
        Me.LblLotTitle.Size = New System.Drawing.Size(793, 25)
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
        Me.PnlLotGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.PnlLotGrid.DbTableName = "GQTYDET"
        Me.PnlLotGrid.DesignChngOn = False
        Me.PnlLotGrid.DGrdLst = Me.DgLotDet
        Me.PnlLotGrid.Location = New System.Drawing.Point(313, 28)
        Me.PnlLotGrid.Name = "PnlLotGrid"
        Me.PnlLotGrid.SetDbFldToQry = False
        Me.PnlLotGrid.Size = New System.Drawing.Size(476, 161)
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
        Me.TxtTotLQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtTotLQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotLQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotLQty.CharCase = False
        Me.TxtTotLQty.conStr = Nothing
        Me.TxtTotLQty.DecimalsPlaces = 2S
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
        Me.TxtTotLQty.MinValue = 0.0R
        Me.TxtTotLQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsNumber
        Me.TxtTotLQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ISMOBILE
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
        Me.BtnLNew.Location = New System.Drawing.Point(267, 128)
        Me.BtnLNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLNew.Name = "BtnLNew"
        Me.BtnLNew.Size = New System.Drawing.Size(56, 30)
        Me.BtnLNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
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
        Me.BtnQRem.Location = New System.Drawing.Point(404, 128)
        Me.BtnQRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQRem.Name = "BtnQRem"
        Me.BtnQRem.Size = New System.Drawing.Size(71, 30)
        Me.BtnQRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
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
        Me.DgLotDet.Size = New System.Drawing.Size(468, 123)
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
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQty.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgLQty.HeaderText = "Qty."
        Me.DgLQty.Name = "DgLQty"
        Me.DgLQty.ReadOnly = True
        Me.DgLQty.Width = 50
        '
        'DgLQClr
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQClr.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgLQClr.HeaderText = "Cleared"
        Me.DgLQClr.Name = "DgLQClr"
        Me.DgLQClr.ReadOnly = True
        Me.DgLQClr.Width = 50
        '
        'DgLQBal
        '
        Me.DgLQBal.DataPropertyName = "QBal"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQBal.DefaultCellStyle = DataGridViewCellStyle44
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
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLNum1.DefaultCellStyle = DataGridViewCellStyle45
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
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLSrno.DefaultCellStyle = DataGridViewCellStyle46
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
        Me.BtnLMod.Location = New System.Drawing.Point(331, 129)
        Me.BtnLMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLMod.Name = "BtnLMod"
        Me.BtnLMod.Size = New System.Drawing.Size(65, 28)
        Me.BtnLMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
        Me.BtnLMod.TabIndex = 467
        Me.BtnLMod.Text = "F3.Modify"
        Me.BtnLMod.UseVisualStyleBackColor = False
        '
        'PnlLEntry
        '
        Me.PnlLEntry.BackColor = System.Drawing.Color.Ivory
        Me.PnlLEntry.Controls.Add(Me.LblLDate)
        Me.PnlLEntry.Controls.Add(Me.DtLDate)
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
        Me.DtLDate.MaxDate = New Date(CType(0, Long))
        Me.DtLDate.MinDate = New Date(CType(0, Long))
        Me.DtLDate.Name = "DtLDate"
        Me.DtLDate.ShowCalButton = True
        Me.DtLDate.Size = New System.Drawing.Size(69, 21)
        Me.DtLDate.TabIndex = 7
        Me.DtLDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtLDate.ToolTipText = "Invalid Date !!"
        Me.DtLDate.ValidatingType = GetType(Date)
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
        Me.BtnLSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Backstage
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
        Me.TxtLNum1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtLNum1.BackColor = System.Drawing.Color.White
        Me.TxtLNum1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLNum1.CharCase = False
        Me.TxtLNum1.conStr = Nothing
        Me.TxtLNum1.DecimalsPlaces = 3S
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
        Me.TxtLNum1.MinValue = 0.0R
        Me.TxtLNum1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IsNumber
        Me.TxtLNum1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ISMOBILE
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
        Me.TxtLText3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.TxtLText3.CharCase = True
        Me.TxtLText3.conStr = Nothing
        Me.TxtLText3.DecimalsPlaces = 0S
        Me.TxtLText3.EnableHelpButton = False
        Me.TxtLText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
End Namespace
