Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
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
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        TxtIntDay.MaxValue = 999999999999999
        TxtIntDay.MinValue = 0.0R
        TxtIntDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.hLeft
        TxtIntDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PH_ALPHA
        TxtIntDay.Name = "TxtIntDay"
        TxtIntDay.OpenHelpUp = False
        TxtIntDay.PinCode = False
        TxtIntDay.Size = New System.Drawing.Size(39, 21)
        TxtIntDay.TabIndex = 542
        TxtIntDay.TableName = ""
        TxtIntDay.Text = "30"
        TxtIntDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblUptoIntDate
        '
        LblUptoIntDate.AutoSize = True
        LblUptoIntDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUptoIntDate.Location = New System.Drawing.Point(369, 15)
        LblUptoIntDate.Name = "LblUptoIntDate"
        LblUptoIntDate.Size = New System.Drawing.Size(77, 15)
        LblUptoIntDate.TabIndex = 547
        LblUptoIntDate.Text = "Interest Upto"
        '
        'LblIntrRatePerc
        '
        LblIntrRatePerc.AutoSize = True
        LblIntrRatePerc.BackColor = System.Drawing.Color.Transparent
        LblIntrRatePerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblIntrRatePerc.Location = New System.Drawing.Point(228, 15)
        LblIntrRatePerc.Name = "LblIntrRatePerc"
        LblIntrRatePerc.Size = New System.Drawing.Size(18, 15)
        LblIntrRatePerc.TabIndex = 544
        LblIntrRatePerc.Text = "%"
        '
        'TxtSearch
        '
        TxtSearch.Location = New System.Drawing.Point(41, 6)
        TxtSearch.Name = "TxtSearch"
        TxtSearch.Size = New System.Drawing.Size(77, 20)
        TxtSearch.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCancel.FlatAppearance.BorderSize = 2
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Maroon
        Me.btnCancel.Location = New System.Drawing.Point(198, 5)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(48, 22)
        Me.btnCancel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.btnCancel.TabIndex = 358
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'PnlGoods
        '
        Me.PnlGoods.BackColor = System.Drawing.Color.LightCyan
        Me.PnlGoods.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoods.Controls.Add(Me.btnGFilterAll)
        Me.PnlGoods.Controls.Add(Me.btnGFilter)
        Me.PnlGoods.Controls.Add(Me.btnGoodsBack)
        Me.PnlGoods.Controls.Add(Me.TxtMSearch)
        Me.PnlGoods.Controls.Add(Me.DgGoods)
        Me.PnlGoods.Controls.Add(Me.Label116)
        Me.PnlGoods.Controls.Add(Me.btnGoodsNew)
        Me.PnlGoods.Controls.Add(Me.btnGoodsModify)
        Me.PnlGoods.DbFieldNames = Nothing
        Me.PnlGoods.DbPassword = ""
        Me.PnlGoods.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoods.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlGoods.DbTableName = "GGOODS"
        Me.PnlGoods.DesignChngOn = False
        Me.PnlGoods.DGrdLst = Me.DgGoods
        Me.PnlGoods.Location = New System.Drawing.Point(367, 32)
        Me.PnlGoods.Name = "PnlGoods"
        Me.PnlGoods.SetDbFldToQry = False
        Me.PnlGoods.Size = New System.Drawing.Size(432, 485)
        Me.PnlGoods.TabIndex = 537
        Me.PnlGoods.TxtSearch = Me.TxtMSearch
        Me.PnlGoods.Visible = False
        '
        'btnGFilterAll
        '
        Me.btnGFilterAll.BackColor = System.Drawing.Color.White
        Me.btnGFilterAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGFilterAll.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGFilterAll.FlatAppearance.BorderSize = 2
        Me.btnGFilterAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGFilterAll.ForeColor = System.Drawing.Color.Black
        Me.btnGFilterAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGFilterAll.ImageKey = "(none)"
        Me.btnGFilterAll.Location = New System.Drawing.Point(220, 454)
        Me.btnGFilterAll.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGFilterAll.Name = "btnGFilterAll"
        Me.btnGFilterAll.Size = New System.Drawing.Size(68, 23)
        Me.btnGFilterAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.btnGFilterAll.TabIndex = 116
        Me.btnGFilterAll.Text = "All records"
        Me.btnGFilterAll.UseVisualStyleBackColor = False
        '
        'btnGFilter
        '
        Me.btnGFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGFilter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGFilter.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGFilter.FlatAppearance.BorderSize = 2
        Me.btnGFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGFilter.ForeColor = System.Drawing.Color.Black
        Me.btnGFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGFilter.ImageKey = "(none)"
        Me.btnGFilter.Location = New System.Drawing.Point(174, 454)
        Me.btnGFilter.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGFilter.Name = "btnGFilter"
        Me.btnGFilter.Size = New System.Drawing.Size(41, 23)
        Me.btnGFilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.btnGFilter.TabIndex = 115
        Me.btnGFilter.Text = "Filter"
        Me.btnGFilter.UseVisualStyleBackColor = False
        '
        'btnGoodsBack
        '
        Me.btnGoodsBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGoodsBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnGoodsBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGoodsBack.FlatAppearance.BorderSize = 2
        Me.btnGoodsBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoodsBack.ForeColor = System.Drawing.Color.Black
        Me.btnGoodsBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGoodsBack.ImageKey = "(none)"
        Me.btnGoodsBack.Location = New System.Drawing.Point(1, 454)
        Me.btnGoodsBack.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGoodsBack.Name = "btnGoodsBack"
        Me.btnGoodsBack.Size = New System.Drawing.Size(41, 23)
        Me.btnGoodsBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.btnGoodsBack.TabIndex = 114
        Me.btnGoodsBack.Text = "Back"
        Me.btnGoodsBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(88, 455)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(81, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'DgGoods
        '
        Me.DgGoods.AllowUserToAddRows = False
        Me.DgGoods.AllowUserToResizeRows = False
        Me.DgGoods.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoods.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle51
        Me.DgGoods.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgHGName, Me.DgHCCode, Me.DgHGCode, Me.DgHGstRate, Me.DgHCESSRT, Me.DgHGTypeStr, Me.DgHDetail, Me.DgHGType, Me.DgHUType, Me.DgHGSrNo})
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgGoods.DefaultCellStyle = DataGridViewCellStyle52
        Me.DgGoods.Location = New System.Drawing.Point(-1, -1)
        Me.DgGoods.MultiSelect = False
        Me.DgGoods.Name = "DgGoods"
        Me.DgGoods.ReadOnly = True
        Me.DgGoods.RowHeadersVisible = False
        Me.DgGoods.RowHeadersWidth = 10
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgGoods.RowsDefaultCellStyle = DataGridViewCellStyle53
        Me.DgGoods.Size = New System.Drawing.Size(432, 449)
        Me.DgGoods.TabIndex = 6
        '
        'DgHGName
        '
        Me.DgHGName.DataPropertyName = "NAME"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHGName.DefaultCellStyle = DataGridViewCellStyle54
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
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGstRate.DefaultCellStyle = DataGridViewCellStyle55
        Me.DgHGstRate.HeaderText = "Gst Rate"
        Me.DgHGstRate.Name = "DgHGstRate"
        Me.DgHGstRate.ReadOnly = True
        Me.DgHGstRate.Width = 60
        '
        'DgHCESSRT
        '
        Me.DgHCESSRT.DataPropertyName = "CESSRT"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHCESSRT.DefaultCellStyle = DataGridViewCellStyle56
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
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGSrNo.DefaultCellStyle = DataGridViewCellStyle57
        Me.DgHGSrNo.HeaderText = "SrNo"
        Me.DgHGSrNo.Name = "DgHGSrNo"
        Me.DgHGSrNo.ReadOnly = True
        Me.DgHGSrNo.Visible = False
        Me.DgHGSrNo.Width = 5
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(46, 459)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(41, 13)
        Me.Label116.TabIndex = 112
        Me.Label116.Text = "Search"
        '
        'btnGoodsNew
        '
        Me.btnGoodsNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnGoodsNew.Location = New System.Drawing.Point(293, 453)
        Me.btnGoodsNew.Name = "btnGoodsNew"
        Me.btnGoodsNew.Size = New System.Drawing.Size(63, 24)
        Me.btnGoodsNew.TabIndex = 110
        Me.btnGoodsNew.Text = "F2. New"
        Me.btnGoodsNew.UseVisualStyleBackColor = False
        '
        'btnGoodsModify
        '
        Me.btnGoodsModify.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnGoodsModify.Location = New System.Drawing.Point(357, 453)
        Me.btnGoodsModify.Name = "btnGoodsModify"
        Me.btnGoodsModify.Size = New System.Drawing.Size(71, 24)
        Me.btnGoodsModify.TabIndex = 111
        Me.btnGoodsModify.Text = "F3. Modify"
        Me.btnGoodsModify.UseVisualStyleBackColor = False
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.Location = New System.Drawing.Point(2, 9)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(42, 14)
        Me.lblSearch.TabIndex = 1
        Me.lblSearch.Text = "Search"
        '
        'PnlShipDet
        '
        Me.PnlShipDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlShipDet.Controls.Add(Me.TxtSGSTIN)
        Me.PnlShipDet.Controls.Add(Me.Label192)
        Me.PnlShipDet.Controls.Add(Me.BtnEditSParty)
        Me.PnlShipDet.Controls.Add(Me.BtnAddSParty)
        Me.PnlShipDet.Controls.Add(Me.CboSState)
        Me.PnlShipDet.Controls.Add(Me.Label4)
        Me.PnlShipDet.Controls.Add(Me.TxtSPartyNm)
        Me.PnlShipDet.Controls.Add(Me.LblNAME)
        Me.PnlShipDet.Controls.Add(Me.BtnShipBack)
        Me.PnlShipDet.Controls.Add(Me.Label22)
        Me.PnlShipDet.Controls.Add(Me.Label23)
        Me.PnlShipDet.Controls.Add(Me.TxtSADD1)
        Me.PnlShipDet.Controls.Add(Me.TxtSAREA)
        Me.PnlShipDet.Controls.Add(Me.cboScity)
        Me.PnlShipDet.Controls.Add(Me.LblPIN)
        Me.PnlShipDet.Controls.Add(Me.TxtSPIN)
        Me.PnlShipDet.Controls.Add(Me.LblADD1)
        Me.PnlShipDet.Controls.Add(Me.txtSbuildno)
        Me.PnlShipDet.Controls.Add(Me.TxtSADD2)
        Me.PnlShipDet.Controls.Add(Me.LblAREA)
        Me.PnlShipDet.Controls.Add(Me.LblCITY)
        Me.PnlShipDet.Controls.Add(Me.Label26)
        Me.PnlShipDet.Location = New System.Drawing.Point(287, 140)
        Me.PnlShipDet.Name = "PnlShipDet"
        Me.PnlShipDet.Size = New System.Drawing.Size(505, 261)
        Me.PnlShipDet.TabIndex = 115
        Me.PnlShipDet.Visible = False
        '
        'TxtSGSTIN
        '
        Me.TxtSGSTIN.BackColor = System.Drawing.Color.White
        Me.TxtSGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGSTIN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtSGSTIN.Location = New System.Drawing.Point(129, 233)
        Me.TxtSGSTIN.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtSGSTIN.Mask = "99LLLLL9999LAAA"
        Me.TxtSGSTIN.Name = "TxtSGSTIN"
        Me.TxtSGSTIN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtSGSTIN.Size = New System.Drawing.Size(125, 21)
        Me.TxtSGSTIN.TabIndex = 288
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(24, 236)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(43, 15)
        Me.Label192.TabIndex = 479
        Me.Label192.Text = "GSTIN"
        '
        'BtnEditSParty
        '
        Me.BtnEditSParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnEditSParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnEditSParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnEditSParty.FlatAppearance.BorderSize = 0
        Me.BtnEditSParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEditSParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEditSParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnEditSParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEditSParty.ImageKey = "(none)"
        Me.BtnEditSParty.Location = New System.Drawing.Point(96, 47)
        Me.BtnEditSParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnEditSParty.Name = "BtnEditSParty"
        Me.BtnEditSParty.Size = New System.Drawing.Size(14, 24)
        Me.BtnEditSParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.BtnEditSParty.TabIndex = 477
        Me.BtnEditSParty.Text = "~"
        Me.BtnEditSParty.UseVisualStyleBackColor = False
        '
        'BtnAddSParty
        '
        Me.BtnAddSParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnAddSParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnAddSParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddSParty.FlatAppearance.BorderSize = 0
        Me.BtnAddSParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddSParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddSParty.ForeColor = System.Drawing.Color.Green
        Me.BtnAddSParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddSParty.ImageKey = "(none)"
        Me.BtnAddSParty.Location = New System.Drawing.Point(113, 47)
        Me.BtnAddSParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddSParty.Name = "BtnAddSParty"
        Me.BtnAddSParty.Size = New System.Drawing.Size(14, 24)
        Me.BtnAddSParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.BtnAddSParty.TabIndex = 476
        Me.BtnAddSParty.Text = "+"
        Me.BtnAddSParty.UseVisualStyleBackColor = False
        '
        'CboSState
        '
        Me.CboSState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboSState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboSState.BackColor = System.Drawing.Color.White
        Me.CboSState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSState.FormattingEnabled = True
        Me.CboSState.Location = New System.Drawing.Point(129, 206)
        Me.CboSState.MaxLength = 20
        Me.CboSState.Name = "CboSState"
        Me.CboSState.Size = New System.Drawing.Size(349, 23)
        Me.CboSState.TabIndex = 287
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 15)
        Me.Label4.TabIndex = 288
        Me.Label4.Text = "State"
        '
        'TxtSPartyNm
        '
        Me.TxtSPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPartyNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPartyNm.AllowHelp = False
        Me.TxtSPartyNm.AllowsNegative = False
        Me.TxtSPartyNm.AllowsSpaces = True
        Me.TxtSPartyNm.AllowType = False
        Me.TxtSPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.PropCase
        Me.TxtSPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtSPartyNm.BlankRowAdd = True
        Me.TxtSPartyNm.CharCase = True
        Me.TxtSPartyNm.ChkAll = Nothing
        Me.TxtSPartyNm.conStr = Nothing
        Me.TxtSPartyNm.DbCondition = ""
        Me.TxtSPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtSPartyNm.DbFieldWidth = New Integer() {350, 120, 120, 50, 50}
        Me.TxtSPartyNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtSPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.TxtSPartyNm.DbTableName = "BALANCE"
        Me.TxtSPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtSPartyNm.EnableHelpButton = False
        Me.TxtSPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSPartyNm.ForeColor = System.Drawing.Color.Black
        Me.TxtSPartyNm.GrdHlp = Nothing
        Me.TxtSPartyNm.GridAllowSorted = True
        Me.TxtSPartyNm.HasParentCntrl = True
        Me.TxtSPartyNm.HelpFieldName = ""
        Me.TxtSPartyNm.HelpImage = Nothing
        Me.TxtSPartyNm.HelpKeyField = ""
        Me.TxtSPartyNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPartyNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPartyNm.Location = New System.Drawing.Point(129, 49)
        Me.TxtSPartyNm.MaxValue = 999999999999999
        Me.TxtSPartyNm.MinValue = 0.0R
        Me.TxtSPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.hCenter
        Me.TxtSPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PH_ALPHA
        Me.TxtSPartyNm.Name = "TxtSPartyNm"
        Me.TxtSPartyNm.OpenHelpUp = False
        Me.TxtSPartyNm.PinCode = False
        Me.TxtSPartyNm.ReadOnly = True
        Me.TxtSPartyNm.Size = New System.Drawing.Size(349, 21)
        Me.TxtSPartyNm.TabIndex = 1
        Me.TxtSPartyNm.TableName = ""
        Me.TxtSPartyNm.TxtSearch = Nothing
        '
        'LblNAME
        '
        Me.LblNAME.AutoSize = True
        Me.LblNAME.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNAME.Location = New System.Drawing.Point(24, 52)
        Me.LblNAME.Name = "LblNAME"
        Me.LblNAME.Size = New System.Drawing.Size(71, 15)
        Me.LblNAME.TabIndex = 286
        Me.LblNAME.Text = "Party Name"
        '
        'BtnShipBack
        '
        Me.BtnShipBack.BackColor = System.Drawing.Color.White
        Me.BtnShipBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnShipBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnShipBack.FlatAppearance.BorderSize = 2
        Me.BtnShipBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShipBack.ForeColor = System.Drawing.Color.Red
        Me.BtnShipBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnShipBack.ImageKey = "(none)"
        Me.BtnShipBack.Location = New System.Drawing.Point(470, 4)
        Me.BtnShipBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnShipBack.Name = "BtnShipBack"
        Me.BtnShipBack.Size = New System.Drawing.Size(28, 26)
        Me.BtnShipBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.BtnShipBack.TabIndex = 288
        Me.BtnShipBack.Text = "X"
        Me.BtnShipBack.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(24, 129)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 15)
        Me.Label22.TabIndex = 282
        Me.Label22.Text = "Road"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(24, 104)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 15)
        Me.Label23.TabIndex = 281
        Me.Label23.Text = "Building Name"
        '
        'TxtSADD1
        '
        Me.TxtSADD1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtSADD1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSADD1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSADD1.FormattingEnabled = True
        Me.TxtSADD1.Location = New System.Drawing.Point(129, 99)
        Me.TxtSADD1.MaxLength = 35
        Me.TxtSADD1.Name = "TxtSADD1"
        Me.TxtSADD1.Size = New System.Drawing.Size(349, 23)
        Me.TxtSADD1.TabIndex = 273
        '
        'TxtSAREA
        '
        Me.TxtSAREA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtSAREA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSAREA.BackColor = System.Drawing.Color.White
        Me.TxtSAREA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSAREA.FormattingEnabled = True
        Me.TxtSAREA.Location = New System.Drawing.Point(129, 150)
        Me.TxtSAREA.MaxLength = 35
        Me.TxtSAREA.Name = "TxtSAREA"
        Me.TxtSAREA.Size = New System.Drawing.Size(349, 23)
        Me.TxtSAREA.TabIndex = 275
        '
        'cboScity
        '
        Me.cboScity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboScity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboScity.BackColor = System.Drawing.Color.White
        Me.cboScity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboScity.FormattingEnabled = True
        Me.cboScity.Location = New System.Drawing.Point(129, 177)
        Me.cboScity.MaxLength = 20
        Me.cboScity.Name = "cboScity"
        Me.cboScity.Size = New System.Drawing.Size(243, 23)
        Me.cboScity.TabIndex = 277
        '
        'LblPIN
        '
        Me.LblPIN.AutoSize = True
        Me.LblPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPIN.Location = New System.Drawing.Point(387, 181)
        Me.LblPIN.Name = "LblPIN"
        Me.LblPIN.Size = New System.Drawing.Size(25, 15)
        Me.LblPIN.TabIndex = 280
        Me.LblPIN.Text = "Pin"
        '
        'TxtSPIN
        '
        Me.TxtSPIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSPIN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPIN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPIN.AllowHelp = False
        Me.TxtSPIN.AllowsNegative = False
        Me.TxtSPIN.AllowsSpaces = True
        Me.TxtSPIN.AllowType = False
        Me.TxtSPIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.PropCase
        Me.TxtSPIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSPIN.CharCase = False
        Me.TxtSPIN.conStr = Nothing
        Me.TxtSPIN.DecimalsPlaces = CType(0, Short)
        Me.TxtSPIN.EnableHelpButton = False
        Me.TxtSPIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSPIN.ForeColor = System.Drawing.Color.Black
        Me.TxtSPIN.HasParentCntrl = True
        Me.TxtSPIN.HelpFieldName = ""
        Me.TxtSPIN.HelpImage = Nothing
        Me.TxtSPIN.HelpKeyField = ""
        Me.TxtSPIN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSPIN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPIN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPIN.Location = New System.Drawing.Point(421, 178)
        Me.TxtSPIN.MaxLength = 6
        Me.TxtSPIN.MaxValue = 999999999999999
        Me.TxtSPIN.MinValue = 0.0R
        Me.TxtSPIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.hLeft
        Me.TxtSPIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PH_ALPHA
        Me.TxtSPIN.Name = "TxtSPIN"
        Me.TxtSPIN.OpenHelpUp = False
        Me.TxtSPIN.PinCode = True
        Me.TxtSPIN.Size = New System.Drawing.Size(57, 21)
        Me.TxtSPIN.TabIndex = 279
        Me.TxtSPIN.TableName = ""
        '
        'LblADD1
        '
        Me.LblADD1.AutoSize = True
        Me.LblADD1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADD1.Location = New System.Drawing.Point(24, 79)
        Me.LblADD1.Name = "LblADD1"
        Me.LblADD1.Size = New System.Drawing.Size(74, 15)
        Me.LblADD1.TabIndex = 271
        Me.LblADD1.Text = "Building No."
        '
        'txtSbuildno
        '
        Me.txtSbuildno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSbuildno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSbuildno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSbuildno.AllowHelp = False
        Me.txtSbuildno.AllowsNegative = False
        Me.txtSbuildno.AllowsSpaces = True
        Me.txtSbuildno.AllowType = False
        Me.txtSbuildno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.PropCase
        Me.txtSbuildno.CharCase = True
        Me.txtSbuildno.conStr = Nothing
        Me.txtSbuildno.DecimalsPlaces = CType(0, Short)
        Me.txtSbuildno.EnableHelpButton = False
        Me.txtSbuildno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSbuildno.ForeColor = System.Drawing.Color.Black
        Me.txtSbuildno.HasParentCntrl = True
        Me.txtSbuildno.HelpFieldName = ""
        Me.txtSbuildno.HelpImage = Nothing
        Me.txtSbuildno.HelpKeyField = ""
        Me.txtSbuildno.InActiveBackColor = System.Drawing.Color.White
        Me.txtSbuildno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSbuildno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSbuildno.Location = New System.Drawing.Point(129, 75)
        Me.txtSbuildno.MaxLength = 35
        Me.txtSbuildno.MaxValue = 999999999999999
        Me.txtSbuildno.MinValue = 0.0R
        Me.txtSbuildno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.hCenter
        Me.txtSbuildno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PH_ALPHA
        Me.txtSbuildno.Name = "txtSbuildno"
        Me.txtSbuildno.OpenHelpUp = False
        Me.txtSbuildno.PinCode = False
        Me.txtSbuildno.Size = New System.Drawing.Size(349, 21)
        Me.txtSbuildno.TabIndex = 272
        Me.txtSbuildno.TableName = ""
        '
        'TxtSADD2
        '
        Me.TxtSADD2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSADD2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSADD2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSADD2.AllowHelp = False
        Me.TxtSADD2.AllowsNegative = False
        Me.TxtSADD2.AllowsSpaces = True
        Me.TxtSADD2.AllowType = False
        Me.TxtSADD2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.PropCase
        Me.TxtSADD2.CharCase = True
        Me.TxtSADD2.conStr = Nothing
        Me.TxtSADD2.DecimalsPlaces = CType(0, Short)
        Me.TxtSADD2.EnableHelpButton = False
        Me.TxtSADD2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSADD2.ForeColor = System.Drawing.Color.Black
        Me.TxtSADD2.HasParentCntrl = True
        Me.TxtSADD2.HelpFieldName = ""
        Me.TxtSADD2.HelpImage = Nothing
        Me.TxtSADD2.HelpKeyField = ""
        Me.TxtSADD2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSADD2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSADD2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSADD2.Location = New System.Drawing.Point(129, 125)
        Me.TxtSADD2.MaxLength = 35
        Me.TxtSADD2.MaxValue = 999999999999999
        Me.TxtSADD2.MinValue = 0.0R
        Me.TxtSADD2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.hCenter
        Me.TxtSADD2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PH_ALPHA
        Me.TxtSADD2.Name = "TxtSADD2"
        Me.TxtSADD2.OpenHelpUp = False
        Me.TxtSADD2.PinCode = False
        Me.TxtSADD2.Size = New System.Drawing.Size(349, 21)
        Me.TxtSADD2.TabIndex = 274
        Me.TxtSADD2.TableName = ""
        '
        'LblAREA
        '
        Me.LblAREA.AutoSize = True
        Me.LblAREA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAREA.Location = New System.Drawing.Point(24, 155)
        Me.LblAREA.Name = "LblAREA"
        Me.LblAREA.Size = New System.Drawing.Size(32, 15)
        Me.LblAREA.TabIndex = 276
        Me.LblAREA.Text = "Area"
        '
        'LblCITY
        '
        Me.LblCITY.AutoSize = True
        Me.LblCITY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCITY.Location = New System.Drawing.Point(24, 182)
        Me.LblCITY.Name = "LblCITY"
        Me.LblCITY.Size = New System.Drawing.Size(27, 15)
        Me.LblCITY.TabIndex = 278
        Me.LblCITY.Text = "City"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(503, 35)
        Me.Label26.TabIndex = 284
        Me.Label26.Text = "SHIPPING ADDRESS DETAIL"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlOldGDet
        '
        Me.PnlOldGDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlOldGDet.Controls.Add(Me.lblPartyNameD)
        Me.PnlOldGDet.Controls.Add(Me.BtnOInvBack)
        Me.PnlOldGDet.Controls.Add(Me.Panel3)
        Me.PnlOldGDet.Controls.Add(Me.DgOldGDet)
        Me.PnlOldGDet.DbFieldNames = Nothing
        Me.PnlOldGDet.DbPassword = ""
        Me.PnlOldGDet.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlOldGDet.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.PnlOldGDet.DbTableName = "Ggooddet"
        Me.PnlOldGDet.DesignChngOn = False
        Me.PnlOldGDet.DGrdLst = Me.DgOldGDet
        Me.PnlOldGDet.Location = New System.Drawing.Point(0, 30)
        Me.PnlOldGDet.Name = "PnlOldGDet"
        Me.PnlOldGDet.SetDbFldToQry = False
        Me.PnlOldGDet.Size = New System.Drawing.Size(800, 140)
        Me.PnlOldGDet.TabIndex = 411
        Me.PnlOldGDet.TabStop = True
        Me.PnlOldGDet.Visible = False
        '
        'lblPartyNameD
        '
        Me.lblPartyNameD.BackColor = System.Drawing.Color.White
        Me.lblPartyNameD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyNameD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPartyNameD.Location = New System.Drawing.Point(241, 5)
        Me.lblPartyNameD.Name = "lblPartyNameD"
        Me.lblPartyNameD.Size = New System.Drawing.Size(446, 15)
        Me.lblPartyNameD.TabIndex = 100
        Me.lblPartyNameD.Text = "Party"
        Me.lblPartyNameD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnOInvBack
        '
        Me.BtnOInvBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnOInvBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOInvBack.FlatAppearance.BorderSize = 2
        Me.BtnOInvBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOInvBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnOInvBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOInvBack.ImageKey = "(none)"
        Me.BtnOInvBack.Location = New System.Drawing.Point(743, 2)
        Me.BtnOInvBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOInvBack.Name = "BtnOInvBack"
        Me.BtnOInvBack.Size = New System.Drawing.Size(47, 20)
        Me.BtnOInvBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button
        Me.BtnOInvBack.TabIndex = 99
        Me.BtnOInvBack.Text = "Back"
        Me.BtnOInvBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnOInvBack.UseCompatibleTextRendering = True
        Me.BtnOInvBack.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.RdGd)
        Me.Panel3.Controls.Add(Me.RdInvc)
        Me.Panel3.Location = New System.Drawing.Point(10, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(193, 23)
        Me.Panel3.TabIndex = 98
        '
        'RdGd
        '
        Me.RdGd.AutoSize = True
        Me.RdGd.Checked = True
        Me.RdGd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGd.Location = New System.Drawing.Point(8, 3)
        Me.RdGd.Name = "RdGd"
        Me.RdGd.Size = New System.Drawing.Size(86, 18)
        Me.RdGd.TabIndex = 1
        Me.RdGd.TabStop = True
        Me.RdGd.Text = "Goods Detail"
        Me.RdGd.UseVisualStyleBackColor = True
        '
        'RdInvc
        '
        Me.RdInvc.AutoSize = True
        Me.RdInvc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdInvc.Location = New System.Drawing.Point(99, 3)
        Me.RdInvc.Name = "RdInvc"
        Me.RdInvc.Size = New System.Drawing.Size(87, 18)
        Me.RdInvc.TabIndex = 2
        Me.RdInvc.Text = "Invoice detail"
        Me.RdInvc.UseVisualStyleBackColor = True
        '
        'DgOldGDet
        '
        Me.DgOldGDet.AllowUserToAddRows = False
        Me.DgOldGDet.AllowUserToDeleteRows = False
        Me.DgOldGDet.AllowUserToResizeRows = False
        Me.DgOldGDet.BackgroundColor = System.Drawing.Color.Ivory
        Me.DgOldGDet.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DgOldGDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgOBill, Me.DgODate, Me.DgODue, Me.DgOGName, Me.DgOQTY, Me.DgOGRATE, Me.DgOUSTR, Me.DgORATE, Me.DgOGTOT1, Me.DgOGDISC, Me.DgOGWOTAX, Me.DgOCGST, Me.DgOSGST, Me.DgOIGST, Me.DgOCESS, Me.DgOAMTWTAX, Me.DgODISCRT, Me.DgOSGSTRT, Me.DgOCGSTRT, Me.DgOIGSTRT, Me.DgOCESSRT, Me.DgOREM, Me.DgOGOODS, Me.DgOSRNO})
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgOldGDet.DefaultCellStyle = DataGridViewCellStyle58
        Me.DgOldGDet.Location = New System.Drawing.Point(10, 23)
        Me.DgOldGDet.MultiSelect = False
        Me.DgOldGDet.Name = "DgOldGDet"
        Me.DgOldGDet.RowHeadersWidth = 5
        Me.DgOldGDet.RowTemplate.Height = 18
        Me.DgOldGDet.Size = New System.Drawing.Size(779, 117)
        Me.DgOldGDet.TabIndex = 7
        '
        'DgOBill
        '
        Me.DgOBill.HeaderText = "Invoice No."
        Me.DgOBill.Name = "DgOBill"
        Me.DgOBill.ReadOnly = True
        Me.DgOBill.Width = 70
        '
        'DgODate
        '
        Me.DgODate.HeaderText = "Date"
        Me.DgODate.Name = "DgODate"
        Me.DgODate.ReadOnly = True
        Me.DgODate.Width = 70
        '
        'DgODue
        '
        Me.DgODue.HeaderText = "Due Date"
        Me.DgODue.Name = "DgODue"
        Me.DgODue.ReadOnly = True
        Me.DgODue.Width = 70
        '
        'DgOGName
        '
        Me.DgOGName.DataPropertyName = "GNAME"
        Me.DgOGName.HeaderText = "Goods/Service"
        Me.DgOGName.Name = "DgOGName"
        Me.DgOGName.ReadOnly = True
        '
        'DgOQTY
        '
        Me.DgOQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOQTY.DefaultCellStyle = DataGridViewCellStyle59
        Me.DgOQTY.HeaderText = "Qty."
        Me.DgOQTY.Name = "DgOQTY"
        Me.DgOQTY.ReadOnly = True
        Me.DgOQTY.Width = 40
        '
        'DgOGRATE
        '
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOGRATE.DefaultCellStyle = DataGridViewCellStyle60
        Me.DgOGRATE.HeaderText = "GRate%"
        Me.DgOGRATE.Name = "DgOGRATE"
        Me.DgOGRATE.ReadOnly = True
        Me.DgOGRATE.Width = 60
        '
        'DgOUSTR
        '
        Me.DgOUSTR.DataPropertyName = "UNITSTR"
        Me.DgOUSTR.HeaderText = "Unit"
        Me.DgOUSTR.Name = "DgOUSTR"
        Me.DgOUSTR.ReadOnly = True
        Me.DgOUSTR.Width = 40
        '
        'DgORATE
        '
        Me.DgORATE.DataPropertyName = "RATEWOTAX"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgORATE.DefaultCellStyle = DataGridViewCellStyle61
        Me.DgORATE.HeaderText = "Rate"
        Me.DgORATE.Name = "DgORATE"
        Me.DgORATE.ReadOnly = True
        Me.DgORATE.Width = 50
        '
        'DgOGTOT1
        '
        Me.DgOGTOT1.DataPropertyName = "GTOT1"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOGTOT1.DefaultCellStyle = DataGridViewCellStyle62
        Me.DgOGTOT1.HeaderText = "Gross Value"
        Me.DgOGTOT1.Name = "DgOGTOT1"
        Me.DgOGTOT1.ReadOnly = True
        Me.DgOGTOT1.Width = 80
        '
        'DgOGDISC
        '
        Me.DgOGDISC.DataPropertyName = "DISCAMT"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOGDISC.DefaultCellStyle = DataGridViewCellStyle63
        Me.DgOGDISC.HeaderText = "Discount"
        Me.DgOGDISC.Name = "DgOGDISC"
        Me.DgOGDISC.ReadOnly = True
        Me.DgOGDISC.Width = 50
        '
        'DgOGWOTAX
        '
        Me.DgOGWOTAX.DataPropertyName = "GROSSWOTAX"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOGWOTAX.DefaultCellStyle = DataGridViewCellStyle64
        Me.DgOGWOTAX.HeaderText = "Taxable"
        Me.DgOGWOTAX.Name = "DgOGWOTAX"
        Me.DgOGWOTAX.ReadOnly = True
        Me.DgOGWOTAX.Width = 80
        '
        'DgOCGST
        '
        Me.DgOCGST.DataPropertyName = "CGST"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOCGST.DefaultCellStyle = DataGridViewCellStyle65
        Me.DgOCGST.HeaderText = "CGST"
        Me.DgOCGST.Name = "DgOCGST"
        Me.DgOCGST.ReadOnly = True
        Me.DgOCGST.Width = 60
        '
        'DgOSGST
        '
        Me.DgOSGST.DataPropertyName = "SGST"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOSGST.DefaultCellStyle = DataGridViewCellStyle66
        Me.DgOSGST.HeaderText = "SGST"
        Me.DgOSGST.Name = "DgOSGST"
        Me.DgOSGST.ReadOnly = True
        Me.DgOSGST.Width = 60
        '
        'DgOIGST
        '
        Me.DgOIGST.DataPropertyName = "IGST"
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOIGST.DefaultCellStyle = DataGridViewCellStyle67
        Me.DgOIGST.HeaderText = "IGST"
        Me.DgOIGST.Name = "DgOIGST"
        Me.DgOIGST.ReadOnly = True
        Me.DgOIGST.Width = 60
        '
        'DgOCESS
        '
        Me.DgOCESS.DataPropertyName = "CESS"
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOCESS.DefaultCellStyle = DataGridViewCellStyle68
        Me.DgOCESS.HeaderText = "Cess"
        Me.DgOCESS.Name = "DgOCESS"
        Me.DgOCESS.ReadOnly = True
        Me.DgOCESS.Width = 60
        '
        'DgOAMTWTAX
        '
        Me.DgOAMTWTAX.DataPropertyName = "AMTWITHTAX"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOAMTWTAX.DefaultCellStyle = DataGridViewCellStyle69
        Me.DgOAMTWTAX.HeaderText = "Total Value"
        Me.DgOAMTWTAX.Name = "DgOAMTWTAX"
        Me.DgOAMTWTAX.ReadOnly = True
        Me.DgOAMTWTAX.Width = 80
        '
        'DgODISCRT
        '
        Me.DgODISCRT.DataPropertyName = "GDISC"
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgODISCRT.DefaultCellStyle = DataGridViewCellStyle70
        Me.DgODISCRT.HeaderText = "Discount @"
        Me.DgODISCRT.Name = "DgODISCRT"
        Me.DgODISCRT.ReadOnly = True
        Me.DgODISCRT.Width = 60
        '
        'DgOSGSTRT
        '
        Me.DgOSGSTRT.DataPropertyName = "SGSTRT"
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOSGSTRT.DefaultCellStyle = DataGridViewCellStyle71
        Me.DgOSGSTRT.HeaderText = "SGST @"
        Me.DgOSGSTRT.Name = "DgOSGSTRT"
        Me.DgOSGSTRT.ReadOnly = True
        Me.DgOSGSTRT.Width = 50
        '
        'DgOCGSTRT
        '
        Me.DgOCGSTRT.DataPropertyName = "CGSTRT"
    End Sub

End Class
End Namespace
