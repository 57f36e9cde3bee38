Namespace ValriLio
Partial Class GNewInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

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
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlGoods.Controls.Add(Me.TxtMSearch)
        Me.PnlGoods.Controls.Add(Me.DgGoods)
        Me.PnlGoods.Controls.Add(Me.Label99)
        Me.PnlGoods.Controls.Add(Me.BtnPNew)
        Me.PnlGoods.Controls.Add(Me.BtnPMod)
        Me.PnlGoods.DbFieldNames = Nothing
        Me.PnlGoods.DbPassword = ""
        Me.PnlGoods.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoods.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlGoods.DbTableName = "GGOODS"
        Me.PnlGoods.DesignChngOn = False
        Me.PnlGoods.DGrdLst = Me.DgGoods
        Me.PnlGoods.Location = New System.Drawing.Point(445, 32)
        Me.PnlGoods.Name = "PnlGoods"
        Me.PnlGoods.SetDbFldToQry = False
        Me.PnlGoods.Size = New System.Drawing.Size(355, 485)
        Me.PnlGoods.TabIndex = 371
        Me.PnlGoods.TxtSearch = Me.TxtMSearch
        Me.PnlGoods.Visible = False
        '
        'BtnPartyBack
        '
        Me.BtnPartyBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyBack.FlatAppearance.BorderSize = 2
        Me.BtnPartyBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyBack.ImageKey = "(none)"
        Me.BtnPartyBack.Location = New System.Drawing.Point(1, 456)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackArrow
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(93, 457)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(65, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'DgGoods
        '
        Me.DgGoods.AllowUserToAddRows = False
        Me.DgGoods.AllowUserToResizeRows = False
        Me.DgGoods.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoods.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.DgGoods.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgHGName, Me.DgHGstRate, Me.DgHGUnit, Me.DgHGType, Me.DgHGTypeStr, Me.DgHGSrNo})
        Me.DgGoods.Location = New System.Drawing.Point(-1, -1)
        Me.DgGoods.MultiSelect = False
        Me.DgGoods.Name = "DgGoods"
        Me.DgGoods.ReadOnly = True
        Me.DgGoods.RowHeadersVisible = False
        Me.DgGoods.RowHeadersWidth = 10
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgGoods.RowsDefaultCellStyle = DataGridViewCellStyle36
        Me.DgGoods.Size = New System.Drawing.Size(355, 453)
        Me.DgGoods.TabIndex = 6
        '
        'DgHGName
        '
        Me.DgHGName.DataPropertyName = "NAME"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHGName.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgHGName.HeaderText = "Goods Name"
        Me.DgHGName.Name = "DgHGName"
        Me.DgHGName.ReadOnly = True
        Me.DgHGName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgHGName.Width = 250
        '
        'DgHGstRate
        '
        Me.DgHGstRate.DataPropertyName = "GstRt"
        Me.DgHGstRate.HeaderText = "Gst Rate"
        Me.DgHGstRate.Name = "DgHGstRate"
        Me.DgHGstRate.ReadOnly = True
        '
        'DgHGUnit
        '
        Me.DgHGUnit.DataPropertyName = "UTYPESTR"
        Me.DgHGUnit.HeaderText = "Unit"
        Me.DgHGUnit.Name = "DgHGUnit"
        Me.DgHGUnit.ReadOnly = True
        Me.DgHGUnit.Visible = False
        '
        'DgHGType
        '
        Me.DgHGType.DataPropertyName = "GTYPE"
        Me.DgHGType.HeaderText = "GType"
        Me.DgHGType.Name = "DgHGType"
        Me.DgHGType.ReadOnly = True
        Me.DgHGType.Visible = False
        '
        'DgHGTypeStr
        '
        Me.DgHGTypeStr.DataPropertyName = "GTYPESTR1"
        Me.DgHGTypeStr.HeaderText = "GTypeStr"
        Me.DgHGTypeStr.Name = "DgHGTypeStr"
        Me.DgHGTypeStr.ReadOnly = True
        Me.DgHGTypeStr.Visible = False
        '
        'DgHGSrNo
        '
        Me.DgHGSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGSrNo.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgHGSrNo.HeaderText = "SrNo"
        Me.DgHGSrNo.Name = "DgHGSrNo"
        Me.DgHGSrNo.ReadOnly = True
        Me.DgHGSrNo.Visible = False
        Me.DgHGSrNo.Width = 56
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(48, 461)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 13)
        Me.Label99.TabIndex = 112
        Me.Label99.Text = "Search"
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPNew.Location = New System.Drawing.Point(215, 455)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(59, 24)
        Me.BtnPNew.TabIndex = 110
        Me.BtnPNew.Text = "F2. New"
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPMod.Location = New System.Drawing.Point(278, 455)
        Me.BtnPMod.Name = "BtnPMod"
        Me.BtnPMod.Size = New System.Drawing.Size(65, 24)
        Me.BtnPMod.TabIndex = 111
        Me.BtnPMod.Text = "F3. Modify"
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGoodGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodGrid.Controls.Add(Me.BtnGBack1)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
        Me.PnlGoodGrid.DbTableName = "Ggooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 30)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 208)
        Me.PnlGoodGrid.TabIndex = 373
        Me.PnlGoodGrid.TabStop = True
        Me.PnlGoodGrid.Visible = False
        '
        'BtnGBack1
        '
        Me.BtnGBack1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGBack1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGBack1.FlatAppearance.BorderSize = 2
        Me.BtnGBack1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGBack1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGBack1.ImageKey = "(none)"
        Me.BtnGBack1.Location = New System.Drawing.Point(10, 164)
        Me.BtnGBack1.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGBack1.Name = "BtnGBack1"
        Me.BtnGBack1.Size = New System.Drawing.Size(49, 40)
        Me.BtnGBack1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackArrow
        Me.BtnGBack1.TabIndex = 32
        Me.BtnGBack1.Text = "Back"
        Me.BtnGBack1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGBack1.UseVisualStyleBackColor = False
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.White
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgGrossQty, Me.DgDedRt, Me.DgQTY, Me.DgRATEWOTAX, Me.DgGTOTWOTAX, Me.DgGDisc, Me.DgDISCAMT, Me.DgGROSSWOTAX, Me.DgDISCAMTINV, Me.DgGROSSWOTAXInv, Me.DgCGST, Me.DgSGST, Me.DgIGST, Me.DgdCGST, Me.DgdSGST, Me.DgdIGST, Me.DgAMTWITHTAX1, Me.DgGstRate, Me.DgGUnit, Me.DgSGSTRT, Me.DgCGSTRT, Me.DgIGSTRT, Me.DgGTOT1, Me.DgGTAXABLE, Me.DgGRem, Me.DgGGOODS, Me.DgGSRNO})
        ' Set after the columns are added: Mono's grid sizes every column as each is added and
        ' fails on the new-row's cells that are not there yet.
        Me.DgGoodsDet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgGoodsDet.Location = New System.Drawing.Point(10, 3)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 5
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(779, 156)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods/Service Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGNAME.Width = 116
        '
        'DgGrossQty
        '
        Me.DgGrossQty.DataPropertyName = "GROSSQTY"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGrossQty.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgGrossQty.HeaderText = "Quantity"
        Me.DgGrossQty.Name = "DgGrossQty"
        Me.DgGrossQty.Width = 71
        '
        'DgDedRt
        '
        Me.DgDedRt.DataPropertyName = "DEDRT"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDedRt.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgDedRt.HeaderText = "Deduction"
        Me.DgDedRt.Name = "DgDedRt"
        Me.DgDedRt.Width = 81
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgQTY.HeaderText = "Net Qty"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgQTY.Width = 49
        '
        'DgRATEWOTAX
        '
        Me.DgRATEWOTAX.DataPropertyName = "RATEWOTAX"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATEWOTAX.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgRATEWOTAX.HeaderText = "Rate"
        Me.DgRATEWOTAX.Name = "DgRATEWOTAX"
        Me.DgRATEWOTAX.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgRATEWOTAX.Width = 36
        '
        'DgGTOTWOTAX
        '
        Me.DgGTOTWOTAX.DataPropertyName = "GTOT1"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOTWOTAX.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgGTOTWOTAX.HeaderText = "Gross Value"
        Me.DgGTOTWOTAX.Name = "DgGTOTWOTAX"
        Me.DgGTOTWOTAX.ReadOnly = True
        Me.DgGTOTWOTAX.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGTOTWOTAX.Width = 70
        '
        'DgGDisc
        '
        Me.DgGDisc.DataPropertyName = "GDISC"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGDisc.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgGDisc.HeaderText = "Discount @"
        Me.DgGDisc.Name = "DgGDisc"
        Me.DgGDisc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGDisc.Width = 69
        '
        'DgDISCAMT
        '
        Me.DgDISCAMT.DataPropertyName = "DISCAMT"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDISCAMT.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgDISCAMT.HeaderText = "Discount"
        Me.DgDISCAMT.Name = "DgDISCAMT"
        Me.DgDISCAMT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgDISCAMT.Width = 55
        '
        'DgGROSSWOTAX
        '
        Me.DgGROSSWOTAX.DataPropertyName = "GROSSWOTAX"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGROSSWOTAX.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgGROSSWOTAX.HeaderText = "Taxable Value"
        Me.DgGROSSWOTAX.Name = "DgGROSSWOTAX"
        Me.DgGROSSWOTAX.ReadOnly = True
        Me.DgGROSSWOTAX.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGROSSWOTAX.Width = 81
        '
        'DgDISCAMTINV
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDISCAMTINV.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgDISCAMTINV.HeaderText = "Invoice Disc."
        Me.DgDISCAMTINV.Name = "DgDISCAMTINV"
        Me.DgDISCAMTINV.ReadOnly = True
        Me.DgDISCAMTINV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgDISCAMTINV.Width = 75
        '
        'DgGROSSWOTAXInv
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGROSSWOTAXInv.DefaultCellStyle = DataGridViewCellStyle48
        Me.DgGROSSWOTAXInv.HeaderText = "Taxable"
        Me.DgGROSSWOTAXInv.Name = "DgGROSSWOTAXInv"
        Me.DgGROSSWOTAXInv.ReadOnly = True
        Me.DgGROSSWOTAXInv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGROSSWOTAXInv.Width = 51
        '
        'DgCGST
        '
        Me.DgCGST.DataPropertyName = "CGST"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGST.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgCGST.HeaderText = "CGST"
        Me.DgCGST.Name = "DgCGST"
        Me.DgCGST.ReadOnly = True
        Me.DgCGST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCGST.Width = 42
        '
        'DgSGST
        '
        Me.DgSGST.DataPropertyName = "SGST"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGST.DefaultCellStyle = DataGridViewCellStyle50
        Me.DgSGST.HeaderText = "SGST"
        Me.DgSGST.Name = "DgSGST"
        Me.DgSGST.ReadOnly = True
        Me.DgSGST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgSGST.Width = 42
        '
        'DgIGST
        '
        Me.DgIGST.DataPropertyName = "IGST"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGST.DefaultCellStyle = DataGridViewCellStyle51
        Me.DgIGST.HeaderText = "IGST"
        Me.DgIGST.Name = "DgIGST"
        Me.DgIGST.ReadOnly = True
        Me.DgIGST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgIGST.Width = 38
        '
        'DgdCGST
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgdCGST.DefaultCellStyle = DataGridViewCellStyle52
        Me.DgdCGST.HeaderText = "Disc.CGST"
        Me.DgdCGST.Name = "DgdCGST"
        Me.DgdCGST.ReadOnly = True
        Me.DgdCGST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgdCGST.Width = 66
        '
        'DgdSGST
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgdSGST.DefaultCellStyle = DataGridViewCellStyle53
        Me.DgdSGST.HeaderText = "Disc.SGST"
        Me.DgdSGST.Name = "DgdSGST"
        Me.DgdSGST.ReadOnly = True
        Me.DgdSGST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgdSGST.Width = 66
        '
        'DgdIGST
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgdIGST.DefaultCellStyle = DataGridViewCellStyle54
        Me.DgdIGST.HeaderText = "Disc.IGST"
        Me.DgdIGST.Name = "DgdIGST"
        Me.DgdIGST.ReadOnly = True
        Me.DgdIGST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgdIGST.Width = 62
        '
        'DgAMTWITHTAX1
        '
        Me.DgAMTWITHTAX1.DataPropertyName = "AMTWITHTAX"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMTWITHTAX1.DefaultCellStyle = DataGridViewCellStyle55
        Me.DgAMTWITHTAX1.HeaderText = "Total Value"
        Me.DgAMTWITHTAX1.Name = "DgAMTWITHTAX1"
        Me.DgAMTWITHTAX1.ReadOnly = True
        Me.DgAMTWITHTAX1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgAMTWITHTAX1.Width = 67
        '
        'DgGstRate
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGstRate.DefaultCellStyle = DataGridViewCellStyle56
        Me.DgGstRate.HeaderText = "Gst Rate%"
        Me.DgGstRate.Name = "DgGstRate"
        Me.DgGstRate.ReadOnly = True
        Me.DgGstRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGstRate.Width = 63
        '
        'DgGUnit
        '
        Me.DgGUnit.DataPropertyName = "UNITSTR"
        Me.DgGUnit.HeaderText = "Unit"
        Me.DgGUnit.Name = "DgGUnit"
        Me.DgGUnit.ReadOnly = True
        Me.DgGUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGUnit.Width = 32
        '
        'DgSGSTRT
        '
        Me.DgSGSTRT.DataPropertyName = "SGSTRT"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGSTRT.DefaultCellStyle = DataGridViewCellStyle57
        Me.DgSGSTRT.HeaderText = "SGST @"
        Me.DgSGSTRT.Name = "DgSGSTRT"
        Me.DgSGSTRT.ReadOnly = True
        Me.DgSGSTRT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgSGSTRT.Width = 56
        '
        'DgCGSTRT
        '
        Me.DgCGSTRT.DataPropertyName = "CGSTRT"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGSTRT.DefaultCellStyle = DataGridViewCellStyle58
        Me.DgCGSTRT.HeaderText = "CGST @"
        Me.DgCGSTRT.Name = "DgCGSTRT"
        Me.DgCGSTRT.ReadOnly = True
        Me.DgCGSTRT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCGSTRT.Width = 56
        '
        'DgIGSTRT
        '
        Me.DgIGSTRT.DataPropertyName = "IGSTRT"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGSTRT.DefaultCellStyle = DataGridViewCellStyle59
        Me.DgIGSTRT.HeaderText = "IGST @"
        Me.DgIGSTRT.Name = "DgIGSTRT"
        Me.DgIGSTRT.ReadOnly = True
        Me.DgIGSTRT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgIGSTRT.Width = 52
        '
        'DgGTOT1
        '
        Me.DgGTOT1.DataPropertyName = "GTOT1"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOT1.DefaultCellStyle = DataGridViewCellStyle60
        Me.DgGTOT1.HeaderText = "Gross Total"
        Me.DgGTOT1.Name = "DgGTOT1"
        Me.DgGTOT1.ReadOnly = True
        Me.DgGTOT1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGTOT1.Visible = False
        Me.DgGTOT1.Width = 67
        '
        'DgGTAXABLE
        '
        Me.DgGTAXABLE.DataPropertyName = "GTAXABLE"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTAXABLE.DefaultCellStyle = DataGridViewCellStyle61
        Me.DgGTAXABLE.HeaderText = "Amount without tax"
        Me.DgGTAXABLE.Name = "DgGTAXABLE"
        Me.DgGTAXABLE.ReadOnly = True
        Me.DgGTAXABLE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGTAXABLE.Visible = False
        Me.DgGTAXABLE.Width = 103
        '
        'DgGRem
        '
        Me.DgGRem.DataPropertyName = "REMARK"
        Me.DgGRem.HeaderText = "Remark"
        Me.DgGRem.Name = "DgGRem"
        Me.DgGRem.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgGRem.Width = 50
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle62
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        Me.DgGGOODS.Width = 77
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle63
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        Me.DgGSRNO.Visible = False
        Me.DgGSRNO.Width = 54
        '
        'BtnGRem
        '
        Me.BtnGRem.BackColor = System.Drawing.Color.White
        Me.BtnGRem.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BtnGRem.Location = New System.Drawing.Point(710, 164)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(79, 40)
        Me.BtnGRem.TabIndex = 3
        Me.BtnGRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnGRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGRem.UseVisualStyleBackColor = False
        '
        'PnlCustSlip
        '
        Me.PnlCustSlip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCustSlip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCustSlip.Controls.Add(Me.BtnBackCSlip)
        Me.PnlCustSlip.Controls.Add(Me.Label19)
        Me.PnlCustSlip.Controls.Add(Me.Label28)
        Me.PnlCustSlip.Controls.Add(Me.BtnProceed)
        Me.PnlCustSlip.Controls.Add(Me.TxtRepCustNm)
        Me.PnlCustSlip.Controls.Add(Me.Label21)
        Me.PnlCustSlip.Controls.Add(Me.LblTODate)
        Me.PnlCustSlip.Controls.Add(Me.DtFrom)
        Me.PnlCustSlip.Controls.Add(Me.DtTo)
        Me.PnlCustSlip.Location = New System.Drawing.Point(1, 410)
        Me.PnlCustSlip.Name = "PnlCustSlip"
        Me.PnlCustSlip.Size = New System.Drawing.Size(798, 107)
        Me.PnlCustSlip.TabIndex = 407
        Me.PnlCustSlip.Visible = False
        '
        'BtnBackCSlip
        '
        Me.BtnBackCSlip.BackColor = System.Drawing.Color.White
        Me.BtnBackCSlip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBackCSlip.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackCSlip.FlatAppearance.BorderSize = 0
        Me.BtnBackCSlip.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBackCSlip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackCSlip.ForeColor = System.Drawing.Color.Black
        Me.BtnBackCSlip.Location = New System.Drawing.Point(748, -1)
        Me.BtnBackCSlip.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackCSlip.Name = "BtnBackCSlip"
        Me.BtnBackCSlip.Size = New System.Drawing.Size(48, 26)
        Me.BtnBackCSlip.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackArrow
        Me.BtnBackCSlip.TabIndex = 398
        Me.BtnBackCSlip.TabStop = False
        Me.BtnBackCSlip.Text = "Back"
        Me.BtnBackCSlip.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Beige
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(796, 25)
        Me.Label19.TabIndex = 397
        Me.Label19.Text = "CUSTOMER SLIP"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(10, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(62, 15)
        Me.Label28.TabIndex = 396
        Me.Label28.Text = "Customer"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(700, 49)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 41)
        Me.BtnProceed.TabIndex = 4
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PRINT"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'TxtRepCustNm
        '
        Me.TxtRepCustNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRepCustNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRepCustNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRepCustNm.AllowHelp = False
        Me.TxtRepCustNm.AllowsNegative = False
        Me.TxtRepCustNm.AllowsSpaces = True
        Me.TxtRepCustNm.AllowType = False
        Me.TxtRepCustNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRepCustNm.BackColor = System.Drawing.Color.White
        Me.TxtRepCustNm.BlankRowAdd = True
        Me.TxtRepCustNm.CharCase = True
        Me.TxtRepCustNm.ChkAll = Nothing
        Me.TxtRepCustNm.conStr = Nothing
        Me.TxtRepCustNm.DbCondition = ""
        Me.TxtRepCustNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtRepCustNm.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtRepCustNm.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtRepCustNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtRepCustNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtRepCustNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
        Me.TxtRepCustNm.DbTableName = "BALANCE"
        Me.TxtRepCustNm.DecimalsPlaces = CType(0, Short)
        Me.TxtRepCustNm.EnableHelpButton = False
        Me.TxtRepCustNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepCustNm.ForeColor = System.Drawing.Color.Black
        Me.TxtRepCustNm.GrdHlp = Nothing
        Me.TxtRepCustNm.GridAllowSorted = True
        Me.TxtRepCustNm.HasParentCntrl = True
        Me.TxtRepCustNm.HelpFieldName = ""
        Me.TxtRepCustNm.HelpImage = Nothing
        Me.TxtRepCustNm.HelpKeyField = ""
        Me.TxtRepCustNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRepCustNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRepCustNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRepCustNm.Location = New System.Drawing.Point(88, 69)
        Me.TxtRepCustNm.MaxValue = 999999999999999.0R
        Me.TxtRepCustNm.MinValue = 0.0R
        Me.TxtRepCustNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtRepCustNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllPhone
        Me.TxtRepCustNm.Name = "TxtRepCustNm"
        Me.TxtRepCustNm.OpenHelpUp = True
        Me.TxtRepCustNm.PinCode = False
        Me.TxtRepCustNm.ReadOnly = True
        Me.TxtRepCustNm.Size = New System.Drawing.Size(557, 21)
        Me.TxtRepCustNm.TabIndex = 3
        Me.TxtRepCustNm.TableName = ""
        Me.TxtRepCustNm.TxtSearch = Nothing
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 39)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 15)
        Me.Label21.TabIndex = 302
        Me.Label21.Text = "Date From"
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(160, 39)
        Me.LblTODate.Name = "LblTODate"
        Me.LblTODate.Size = New System.Drawing.Size(20, 15)
        Me.LblTODate.TabIndex = 301
        Me.LblTODate.Text = "To"
        '
        'DtFrom
        '
        Me.DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtFrom.AllowBlank = True
        Me.DtFrom.CalOnUp = False
        Me.DtFrom.calVisible = True
        Me.DtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(88, 36)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(CType(0, Long))
        Me.DtFrom.MinDate = New Date(CType(0, Long))
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 1
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(187, 36)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(CType(0, Long))
        Me.DtTo.MinDate = New Date(CType(0, Long))
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 2
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.lblhelphead)
        Me.PnlParty.Controls.Add(Me.CboGRegType)
        Me.PnlParty.Controls.Add(Me.LblGRegType)
        Me.PnlParty.Controls.Add(Me.BtnPMBack)
        Me.PnlParty.Controls.Add(Me.TxtPMSearch)
        Me.PnlParty.Controls.Add(Me.Label116)
        Me.PnlParty.Controls.Add(Me.BtnPMNew)
        Me.PnlParty.Controls.Add(Me.BtnPMMod)
        Me.PnlParty.Controls.Add(Me.DgPartyMast)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgPartyMast
        Me.PnlParty.Location = New System.Drawing.Point(376, 32)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(422, 485)
        Me.PnlParty.TabIndex = 615
        Me.PnlParty.TxtSearch = Me.TxtPMSearch
        Me.PnlParty.Visible = False
        '
        'lblhelphead
        '
        Me.lblhelphead.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblhelphead.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhelphead.Location = New System.Drawing.Point(0, 0)
        Me.lblhelphead.Name = "lblhelphead"
        Me.lblhelphead.Size = New System.Drawing.Size(420, 25)
        Me.lblhelphead.TabIndex = 409
        Me.lblhelphead.Text = "PARTY MASTER"
        Me.lblhelphead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboGRegType
        '
        Me.CboGRegType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGRegType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGRegType.FormattingEnabled = True
        Me.CboGRegType.Items.AddRange(New Object() {"All", "Unknown", "Regular", "Consumer", "Unregistered", "Composite", "ISD", "UIN Holder"})
        Me.CboGRegType.Location = New System.Drawing.Point(236, 429)
        Me.CboGRegType.Name = "CboGRegType"
        Me.CboGRegType.Size = New System.Drawing.Size(113, 23)
        Me.CboGRegType.TabIndex = 407
        '
        'LblGRegType
        '
        Me.LblGRegType.AutoSize = True
        Me.LblGRegType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRegType.Location = New System.Drawing.Point(174, 433)
        Me.LblGRegType.Name = "LblGRegType"
        Me.LblGRegType.Size = New System.Drawing.Size(59, 15)
        Me.LblGRegType.TabIndex = 408
        Me.LblGRegType.Text = "GST Type"
        '
        'BtnPMBack
        '
        Me.BtnPMBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPMBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPMBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPMBack.FlatAppearance.BorderSize = 2
        Me.BtnPMBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPMBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPMBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPMBack.ImageKey = "(none)"
        Me.BtnPMBack.Location = New System.Drawing.Point(9, 456)
        Me.BtnPMBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPMBack.Name = "BtnPMBack"
        Me.BtnPMBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnPMBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackArrow
        Me.BtnPMBack.TabIndex = 114
        Me.BtnPMBack.Text = "Back"
        Me.BtnPMBack.UseVisualStyleBackColor = False
        '
        'TxtPMSearch
        '
        Me.TxtPMSearch.Location = New System.Drawing.Point(57, 430)
        Me.TxtPMSearch.Name = "TxtPMSearch"
        Me.TxtPMSearch.Size = New System.Drawing.Size(114, 20)
        Me.TxtPMSearch.TabIndex = 113
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label116.Location = New System.Drawing.Point(9, 433)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(46, 15)
        Me.Label116.TabIndex = 112
        Me.Label116.Text = "Search"
        '
        'BtnPMNew
        '
        Me.BtnPMNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPMNew.Location = New System.Drawing.Point(264, 456)
        Me.BtnPMNew.Name = "BtnPMNew"
        Me.BtnPMNew.Size = New System.Drawing.Size(66, 24)
        Me.BtnPMNew.TabIndex = 110
        Me.BtnPMNew.Text = "F2. New"
        Me.BtnPMNew.UseVisualStyleBackColor = False
        '
        'BtnPMMod
        '
        Me.BtnPMMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPMMod.Location = New System.Drawing.Point(336, 456)
        Me.BtnPMMod.Name = "BtnPMMod"
        Me.BtnPMMod.Size = New System.Drawing.Size(77, 24)
        Me.BtnPMMod.TabIndex = 111
        Me.BtnPMMod.Text = "F3. Modify"
        Me.BtnPMMod.UseVisualStyleBackColor = False
        '
        'DgPartyMast
        '
        Me.DgPartyMast.AllowUserToAddRows = False
        Me.DgPartyMast.AllowUserToResizeRows = False
        Me.DgPartyMast.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPartyMast.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle64
        Me.DgPartyMast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPMGSTNo, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle65.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle65.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgPartyMast.DefaultCellStyle = DataGridViewCellStyle65
        Me.DgPartyMast.Location = New System.Drawing.Point(-1, 24)
        Me.DgPartyMast.MultiSelect = False
        Me.DgPartyMast.Name = "DgPartyMast"
        Me.DgPartyMast.ReadOnly = True
        Me.DgPartyMast.RowHeadersVisible = False
        Me.DgPartyMast.RowHeadersWidth = 10
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgPartyMast.RowsDefaultCellStyle = DataGridViewCellStyle66
        Me.DgPartyMast.Size = New System.Drawing.Size(424, 399)
        Me.DgPartyMast.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 200
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        Me.DgPType.Width = 60
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.FillWeight = 70.0!
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        Me.DgPTypeStr.Width = 70
        '
        'DgPMGSTNo
        '
        Me.DgPMGSTNo.DataPropertyName = "GSTNO"
        Me.DgPMGSTNo.HeaderText = "GST No."
        Me.DgPMGSTNo.Name = "DgPMGSTNo"
        Me.DgPMGSTNo.ReadOnly = True
        Me.DgPMGSTNo.Width = 120
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle67
        Me.DgPCLBAL.FillWeight = 80.0!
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
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle68
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'GNewInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlCustSlip)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlGoodGrid)
        Me.Controls.Add(Me.PnlGoods)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GNewInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GNewInvoice"
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlValSummary.ResumeLayout(False)
        Me.PnlValSummary.PerformLayout()
        Me.PnlValDetail.ResumeLayout(False)
        Me.PnlValDetail.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoods.ResumeLayout(False)
        Me.PnlGoods.PerformLayout()
        CType(Me.DgGoods, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodGrid.ResumeLayout(False)
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCustSlip.ResumeLayout(False)
        Me.PnlCustSlip.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgPartyMast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
