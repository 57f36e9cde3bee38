Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GOrdForm))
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
        Me.LblTRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnChallan.AutoSize = True
        Me.BtnChallan.BackColor = System.Drawing.Color.White
        Me.BtnChallan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChallan.Image = CType(resources.GetObject("BtnChallan.Image"), System.Drawing.Image)
        Me.BtnChallan.Location = New System.Drawing.Point(207, 417)
        Me.BtnChallan.Name = "BtnChallan"
        Me.BtnChallan.Size = New System.Drawing.Size(87, 40)
        Me.BtnChallan.TabIndex = 359
        Me.BtnChallan.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quotation"
        Me.BtnChallan.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnChallan.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(4, 436)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(67, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(675, 463)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 15)
        Me.Label14.TabIndex = 272
        Me.Label14.Text = "Month"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 419)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(362, 417)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(67, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(431, 417)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(75, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(508, 417)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(733, 417)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(65, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeight = 40
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgORDDATE, Me.DDgORDDATE, Me.DgORDNO, Me.DgPARTYNM, Me.DgPGSTNo, Me.DgQDATE, Me.DgTotal1, Me.DgValidTo, Me.DgDelDate, Me.DDgQDATE, Me.DgQNO, Me.DgTQTY, Me.DgAMOUNT, Me.DgIGST1, Me.DgSGST1, Me.DgCGST1, Me.DgCess1, Me.DgREMARK, Me.DgPARTYCT, Me.DgPARTYAREA, Me.DgPARTY, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(1, 0)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(796, 415)
        Me.DGrdLst.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "P"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 30
        '
        'DgORDDATE
        '
        Me.DgORDDATE.DataPropertyName = "ORDDATE"
        Me.DgORDDATE.HeaderText = "Order Date"
        Me.DgORDDATE.Name = "DgORDDATE"
        Me.DgORDDATE.ReadOnly = True
        Me.DgORDDATE.Visible = False
        Me.DgORDDATE.Width = 75
        '
        'DDgORDDATE
        '
        Me.DDgORDDATE.DataPropertyName = "DORDDATE"
        Me.DDgORDDATE.HeaderText = "Order Date"
        Me.DDgORDDATE.Name = "DDgORDDATE"
        Me.DDgORDDATE.ReadOnly = True
        Me.DDgORDDATE.Width = 75
        '
        'DgORDNO
        '
        Me.DgORDNO.DataPropertyName = "ORDNO"
        Me.DgORDNO.HeaderText = "Order No."
        Me.DgORDNO.Name = "DgORDNO"
        Me.DgORDNO.ReadOnly = True
        Me.DgORDNO.Width = 80
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Party"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 250
        '
        'DgPGSTNo
        '
        Me.DgPGSTNo.DataPropertyName = "PGSTNo"
        Me.DgPGSTNo.HeaderText = "GSTIN"
        Me.DgPGSTNo.Name = "DgPGSTNo"
        Me.DgPGSTNo.ReadOnly = True
        '
        'DgQDATE
        '
        Me.DgQDATE.DataPropertyName = "QDATE"
        Me.DgQDATE.HeaderText = "Quotation Date"
        Me.DgQDATE.Name = "DgQDATE"
        Me.DgQDATE.ReadOnly = True
        Me.DgQDATE.Visible = False
        Me.DgQDATE.Width = 75
        '
        'DgTotal1
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTotal1.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgTotal1.HeaderText = "Total"
        Me.DgTotal1.Name = "DgTotal1"
        Me.DgTotal1.ReadOnly = True
        '
        'DgValidTo
        '
        Me.DgValidTo.DataPropertyName = "ValidTo"
        Me.DgValidTo.HeaderText = "Valid upto"
        Me.DgValidTo.Name = "DgValidTo"
        Me.DgValidTo.ReadOnly = True
        Me.DgValidTo.Width = 75
        '
        'DgDelDate
        '
        Me.DgDelDate.DataPropertyName = "DelDate"
        Me.DgDelDate.HeaderText = "Delivery Date"
        Me.DgDelDate.Name = "DgDelDate"
        Me.DgDelDate.ReadOnly = True
        Me.DgDelDate.Width = 75
        '
        'DDgQDATE
        '
        Me.DDgQDATE.DataPropertyName = "DQDATE"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.Format = "dd/MM/yyyy"
        Me.DDgQDATE.DefaultCellStyle = DataGridViewCellStyle37
        Me.DDgQDATE.HeaderText = "Quotation Date"
        Me.DDgQDATE.Name = "DDgQDATE"
        Me.DDgQDATE.ReadOnly = True
        Me.DDgQDATE.Width = 75
        '
        'DgQNO
        '
        Me.DgQNO.DataPropertyName = "QNO"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgQNO.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgQNO.HeaderText = "Quotation No."
        Me.DgQNO.Name = "DgQNO"
        Me.DgQNO.ReadOnly = True
        Me.DgQNO.Width = 80
        '
        'DgTQTY
        '
        Me.DgTQTY.DataPropertyName = "TQTY"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTQTY.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgTQTY.HeaderText = "Quantity"
        Me.DgTQTY.Name = "DgTQTY"
        Me.DgTQTY.ReadOnly = True
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgAMOUNT.HeaderText = "Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        Me.DgAMOUNT.Width = 80
        '
        'DgIGST1
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGST1.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgIGST1.HeaderText = "IGST"
        Me.DgIGST1.Name = "DgIGST1"
        Me.DgIGST1.ReadOnly = True
        Me.DgIGST1.Width = 80
        '
        'DgSGST1
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGST1.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgSGST1.HeaderText = "SGST"
        Me.DgSGST1.Name = "DgSGST1"
        Me.DgSGST1.ReadOnly = True
        Me.DgSGST1.Width = 80
        '
        'DgCGST1
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGST1.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgCGST1.HeaderText = "CGST"
        Me.DgCGST1.Name = "DgCGST1"
        Me.DgCGST1.ReadOnly = True
        Me.DgCGST1.Width = 80
        '
        'DgCess1
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCess1.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgCess1.HeaderText = "Cess"
        Me.DgCess1.Name = "DgCess1"
        Me.DgCess1.ReadOnly = True
        Me.DgCess1.Width = 50
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgPARTYCT
        '
        Me.DgPARTYCT.DataPropertyName = "PARTYCT"
        Me.DgPARTYCT.HeaderText = "City"
        Me.DgPARTYCT.Name = "DgPARTYCT"
        Me.DgPARTYCT.ReadOnly = True
        '
        'DgPARTYAREA
        '
        Me.DgPARTYAREA.DataPropertyName = "PARTYAREA"
        Me.DgPARTYAREA.HeaderText = "Area"
        Me.DgPARTYAREA.Name = "DgPARTYAREA"
        Me.DgPARTYAREA.ReadOnly = True
        '
        'DgPARTY
        '
        Me.DgPARTY.DataPropertyName = "PARTY"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPARTY.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgPARTY.HeaderText = "Party ID"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        Me.DgPARTY.Width = 5
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'PnlOthDet
        '
        Me.PnlOthDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlOthDet.Controls.Add(Me.TxtForm3Text)
        Me.PnlOthDet.Controls.Add(Me.Label29)
        Me.PnlOthDet.Controls.Add(Me.Label10)
        Me.PnlOthDet.Controls.Add(Me.BtnOthBack)
        Me.PnlOthDet.Controls.Add(Me.TxtTitle2)
        Me.PnlOthDet.Controls.Add(Me.Label22)
        Me.PnlOthDet.Controls.Add(Me.TxtSubject)
        Me.PnlOthDet.Controls.Add(Me.Label21)
        Me.PnlOthDet.Controls.Add(Me.TxtDearTxt)
        Me.PnlOthDet.Controls.Add(Me.Label20)
        Me.PnlOthDet.Location = New System.Drawing.Point(0, 125)
        Me.PnlOthDet.Name = "PnlOthDet"
        Me.PnlOthDet.Size = New System.Drawing.Size(800, 309)
        Me.PnlOthDet.TabIndex = 526
        Me.PnlOthDet.Visible = False
        '
        'TxtForm3Text
        '
        Me.TxtForm3Text.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtForm3Text.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtForm3Text.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtForm3Text.AllowHelp = False
        Me.TxtForm3Text.AllowsNegative = False
        Me.TxtForm3Text.AllowsSpaces = True
        Me.TxtForm3Text.AllowType = False
        Me.TxtForm3Text.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperPickAsCaseType
        Me.TxtForm3Text.CharCase = True
        Me.TxtForm3Text.conStr = Nothing
        Me.TxtForm3Text.DecimalsPlaces = CType(0, Short)
        Me.TxtForm3Text.EnableHelpButton = False
        Me.TxtForm3Text.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtForm3Text.ForeColor = System.Drawing.Color.Black
        Me.TxtForm3Text.HasParentCntrl = True
        Me.TxtForm3Text.HelpFieldName = ""
        Me.TxtForm3Text.HelpImage = Nothing
        Me.TxtForm3Text.HelpKeyField = ""
        Me.TxtForm3Text.InActiveBackColor = System.Drawing.Color.White
        Me.TxtForm3Text.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtForm3Text.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtForm3Text.Location = New System.Drawing.Point(113, 229)
        Me.TxtForm3Text.MaxValue = 999999999999999.0R
        Me.TxtForm3Text.MinValue = 0R
        Me.TxtForm3Text.Multiline = True
        Me.TxtForm3Text.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtForm3Text.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
        Me.TxtForm3Text.Name = "TxtForm3Text"
        Me.TxtForm3Text.OpenHelpUp = False
        Me.TxtForm3Text.PinCode = False
        Me.TxtForm3Text.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtForm3Text.Size = New System.Drawing.Size(615, 72)
        Me.TxtForm3Text.TabIndex = 17
        Me.TxtForm3Text.TableName = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(28, 232)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 15)
        Me.Label29.TabIndex = 115
        Me.Label29.Text = "Signing Text"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(253, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(279, 15)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "FORMAT-2 / FORMAT-3 / FORMAT-4 INFORMATION"
        '
        'BtnOthBack
        '
        Me.BtnOthBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnOthBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOthBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOthBack.FlatAppearance.BorderSize = 0
        Me.BtnOthBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOthBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOthBack.ForeColor = System.Drawing.Color.Black
        Me.BtnOthBack.Location = New System.Drawing.Point(743, 4)
        Me.BtnOthBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOthBack.Name = "BtnOthBack"
        Me.BtnOthBack.Size = New System.Drawing.Size(48, 26)
        Me.BtnOthBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.style5
        Me.BtnOthBack.TabIndex = 112
        Me.BtnOthBack.TabStop = False
        Me.BtnOthBack.Text = "Back"
        Me.BtnOthBack.UseVisualStyleBackColor = False
        '
        'TxtTitle2
        '
        Me.TxtTitle2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTitle2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTitle2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTitle2.AllowHelp = False
        Me.TxtTitle2.AllowsNegative = False
        Me.TxtTitle2.AllowsSpaces = True
        Me.TxtTitle2.AllowType = False
        Me.TxtTitle2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperPickAsCaseType
        Me.TxtTitle2.CharCase = True
        Me.TxtTitle2.conStr = Nothing
        Me.TxtTitle2.DecimalsPlaces = CType(0, Short)
        Me.TxtTitle2.EnableHelpButton = False
        Me.TxtTitle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitle2.ForeColor = System.Drawing.Color.Black
        Me.TxtTitle2.HasParentCntrl = True
        Me.TxtTitle2.HelpFieldName = ""
        Me.TxtTitle2.HelpImage = Nothing
        Me.TxtTitle2.HelpKeyField = ""
        Me.TxtTitle2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTitle2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTitle2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTitle2.Location = New System.Drawing.Point(113, 151)
        Me.TxtTitle2.MaxValue = 999999999999999.0R
        Me.TxtTitle2.MinValue = 0R
        Me.TxtTitle2.Multiline = True
        Me.TxtTitle2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtTitle2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
        Me.TxtTitle2.Name = "TxtTitle2"
        Me.TxtTitle2.OpenHelpUp = False
        Me.TxtTitle2.PinCode = False
        Me.TxtTitle2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTitle2.Size = New System.Drawing.Size(615, 72)
        Me.TxtTitle2.TabIndex = 16
        Me.TxtTitle2.TableName = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(28, 154)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 15)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Title-2 Text"
        '
        'TxtSubject
        '
        Me.TxtSubject.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtSubject.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSubject.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSubject.AllowHelp = False
        Me.TxtSubject.AllowsNegative = False
        Me.TxtSubject.AllowsSpaces = True
        Me.TxtSubject.AllowType = False
        Me.TxtSubject.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperPickAsCaseType
        Me.TxtSubject.BackColor = System.Drawing.Color.White
        Me.TxtSubject.CharCase = True
        Me.TxtSubject.conStr = Nothing
        Me.TxtSubject.DecimalsPlaces = CType(0, Short)
        Me.TxtSubject.EnableHelpButton = False
        Me.TxtSubject.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubject.ForeColor = System.Drawing.Color.Black
        Me.TxtSubject.HasParentCntrl = True
        Me.TxtSubject.HelpFieldName = ""
        Me.TxtSubject.HelpImage = Nothing
        Me.TxtSubject.HelpKeyField = ""
        Me.TxtSubject.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtSubject.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSubject.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSubject.Location = New System.Drawing.Point(113, 84)
        Me.TxtSubject.MaxValue = 999999999999999.0R
        Me.TxtSubject.MinValue = 0R
        Me.TxtSubject.Multiline = True
        Me.TxtSubject.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtSubject.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
        Me.TxtSubject.Name = "TxtSubject"
        Me.TxtSubject.OpenHelpUp = False
        Me.TxtSubject.PinCode = False
        Me.TxtSubject.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSubject.Size = New System.Drawing.Size(615, 60)
        Me.TxtSubject.TabIndex = 15
        Me.TxtSubject.TableName = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(28, 84)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 15)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Subject"
        '
        'TxtDearTxt
        '
        Me.TxtDearTxt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDearTxt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDearTxt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDearTxt.AllowHelp = False
        Me.TxtDearTxt.AllowsNegative = False
        Me.TxtDearTxt.AllowsSpaces = True
        Me.TxtDearTxt.AllowType = False
        Me.TxtDearTxt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperPickAsCaseType
        Me.TxtDearTxt.CharCase = True
        Me.TxtDearTxt.conStr = Nothing
        Me.TxtDearTxt.DecimalsPlaces = CType(0, Short)
        Me.TxtDearTxt.EnableHelpButton = False
        Me.TxtDearTxt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDearTxt.ForeColor = System.Drawing.Color.Black
        Me.TxtDearTxt.HasParentCntrl = True
        Me.TxtDearTxt.HelpFieldName = ""
        Me.TxtDearTxt.HelpImage = Nothing
        Me.TxtDearTxt.HelpKeyField = ""
        Me.TxtDearTxt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDearTxt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDearTxt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDearTxt.Location = New System.Drawing.Point(113, 31)
        Me.TxtDearTxt.MaxValue = 999999999999999.0R
        Me.TxtDearTxt.MinValue = 0R
        Me.TxtDearTxt.Multiline = True
        Me.TxtDearTxt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtDearTxt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
        Me.TxtDearTxt.Name = "TxtDearTxt"
        Me.TxtDearTxt.OpenHelpUp = False
        Me.TxtDearTxt.PinCode = False
        Me.TxtDearTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDearTxt.Size = New System.Drawing.Size(615, 47)
        Me.TxtDearTxt.TabIndex = 7
        Me.TxtDearTxt.TableName = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(28, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 15)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Title-1 Text"
        '
        'PnlViewRem
        '
        Me.PnlViewRem.BackColor = System.Drawing.Color.MintCream
        Me.PnlViewRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlViewRem.Controls.Add(Me.TxtGRemarkE)
        Me.PnlViewRem.Controls.Add(Me.BtnRemBack)
        Me.PnlViewRem.Controls.Add(Me.Label103)
        Me.PnlViewRem.Location = New System.Drawing.Point(0, 207)
        Me.PnlViewRem.Name = "PnlViewRem"
        Me.PnlViewRem.Size = New System.Drawing.Size(800, 183)
        Me.PnlViewRem.TabIndex = 527
        Me.PnlViewRem.Visible = False
        '
        'TxtGRemarkE
        '
        Me.TxtGRemarkE.ActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemarkE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.AllowHelp = False
        Me.TxtGRemarkE.AllowsNegative = False
        Me.TxtGRemarkE.AllowsSpaces = True
        Me.TxtGRemarkE.AllowType = False
        Me.TxtGRemarkE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGRemarkE.BackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.CharCase = True
        Me.TxtGRemarkE.conStr = Nothing
        Me.TxtGRemarkE.DecimalsPlaces = CType(0, Short)
        Me.TxtGRemarkE.EnableHelpButton = False
        Me.TxtGRemarkE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGRemarkE.ForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.HasParentCntrl = True
        Me.TxtGRemarkE.HelpFieldName = ""
        Me.TxtGRemarkE.HelpImage = Nothing
        Me.TxtGRemarkE.HelpKeyField = ""
        Me.TxtGRemarkE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemarkE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.Location = New System.Drawing.Point(29, 47)
        Me.TxtGRemarkE.MaxValue = 999999999999999.0R
        Me.TxtGRemarkE.MinValue = 0R
        Me.TxtGRemarkE.Multiline = True
        Me.TxtGRemarkE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtGRemarkE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
        Me.TxtGRemarkE.Name = "TxtGRemarkE"
        Me.TxtGRemarkE.OpenHelpUp = False
        Me.TxtGRemarkE.PinCode = False
        Me.TxtGRemarkE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGRemarkE.Size = New System.Drawing.Size(705, 102)
        Me.TxtGRemarkE.TabIndex = 103
        Me.TxtGRemarkE.TableName = ""
        '
        'BtnRemBack
        '
        Me.BtnRemBack.BackColor = System.Drawing.Color.White
        Me.BtnRemBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRemBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnRemBack.FlatAppearance.BorderSize = 0
        Me.BtnRemBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnRemBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnRemBack.Location = New System.Drawing.Point(748, 123)
        Me.BtnRemBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRemBack.Name = "BtnRemBack"
        Me.BtnRemBack.Size = New System.Drawing.Size(42, 26)
        Me.BtnRemBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.style5
        Me.BtnRemBack.TabIndex = 102
        Me.BtnRemBack.Text = "Back"
        Me.BtnRemBack.UseVisualStyleBackColor = False
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label103.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label103.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(0, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(798, 31)
        Me.Label103.TabIndex = 101
        Me.Label103.Text = "DESCRIPTION"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlConDet
        '
        Me.PnlConDet.BackColor = System.Drawing.Color.Honeydew
        Me.PnlConDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlConDet.Controls.Add(Me.btnCPartyHelp)
        Me.PnlConDet.Controls.Add(Me.LblEMAIL)
        Me.PnlConDet.Controls.Add(Me.TxtConEMAIL)
        Me.PnlConDet.Controls.Add(Me.TxtConGSTNO)
        Me.PnlConDet.Controls.Add(Me.Label28)
        Me.PnlConDet.Controls.Add(Me.TxtConNm)
        Me.PnlConDet.Controls.Add(Me.CboCONState)
        Me.PnlConDet.Controls.Add(Me.Label24)
        Me.PnlConDet.Controls.Add(Me.LblNAME)
        Me.PnlConDet.Controls.Add(Me.BtnConBack)
        Me.PnlConDet.Controls.Add(Me.Label25)
        Me.PnlConDet.Controls.Add(Me.Label26)
        Me.PnlConDet.Controls.Add(Me.TxtCONADD1)
        Me.PnlConDet.Controls.Add(Me.TxtCONAREA)
        Me.PnlConDet.Controls.Add(Me.cboCONcity)
        Me.PnlConDet.Controls.Add(Me.LblPIN)
        Me.PnlConDet.Controls.Add(Me.TxtCONPIN)
        Me.PnlConDet.Controls.Add(Me.LblADD1)
        Me.PnlConDet.Controls.Add(Me.txtCONbuildno)
        Me.PnlConDet.Controls.Add(Me.TxtCONADD2)
        Me.PnlConDet.Controls.Add(Me.LblAREA)
        Me.PnlConDet.Controls.Add(Me.LblCITY)
        Me.PnlConDet.Controls.Add(Me.Label27)
        Me.PnlConDet.Location = New System.Drawing.Point(148, 102)
        Me.PnlConDet.Name = "PnlConDet"
        Me.PnlConDet.Size = New System.Drawing.Size(505, 313)
        Me.PnlConDet.TabIndex = 537
        Me.PnlConDet.Visible = False
        '
        'LblEMAIL
        '
        Me.LblEMAIL.AutoSize = True
        Me.LblEMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEMAIL.Location = New System.Drawing.Point(16, 276)
        Me.LblEMAIL.Name = "LblEMAIL"
        Me.LblEMAIL.Size = New System.Drawing.Size(43, 15)
        Me.LblEMAIL.TabIndex = 292
        Me.LblEMAIL.Text = "E-Mail"
        '
        'TxtConEMAIL
        '
        Me.TxtConEMAIL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtConEMAIL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConEMAIL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtConEMAIL.AllowHelp = False
        Me.TxtConEMAIL.AllowsNegative = False
        Me.TxtConEMAIL.AllowsSpaces = True
        Me.TxtConEMAIL.AllowType = False
        Me.TxtConEMAIL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperPickAsCaseType
        Me.TxtConEMAIL.CharCase = True
        Me.TxtConEMAIL.conStr = Nothing
        Me.TxtConEMAIL.DecimalsPlaces = CType(0, Short)
        Me.TxtConEMAIL.EnableHelpButton = False
        Me.TxtConEMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConEMAIL.ForeColor = System.Drawing.Color.Black
        Me.TxtConEMAIL.HasParentCntrl = True
        Me.TxtConEMAIL.HelpFieldName = ""
        Me.TxtConEMAIL.HelpImage = Nothing
        Me.TxtConEMAIL.HelpKeyField = ""
        Me.TxtConEMAIL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtConEMAIL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConEMAIL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtConEMAIL.Location = New System.Drawing.Point(129, 273)
        Me.TxtConEMAIL.MaxLength = 75
        Me.TxtConEMAIL.MaxValue = 999999999999999.0R
        Me.TxtConEMAIL.MinValue = 0R
        Me.TxtConEMAIL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldMailId
        Me.TxtConEMAIL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
        Me.TxtConEMAIL.Name = "TxtConEMAIL"
        Me.TxtConEMAIL.OpenHelpUp = False
        Me.TxtConEMAIL.PinCode = False
        Me.TxtConEMAIL.Size = New System.Drawing.Size(349, 21)
        Me.TxtConEMAIL.TabIndex = 10
        Me.TxtConEMAIL.TableName = ""
        '
        'TxtConGSTNO
        '
        Me.TxtConGSTNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtConGSTNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConGSTNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtConGSTNO.AllowHelp = False
        Me.TxtConGSTNO.AllowsNegative = False
        Me.TxtConGSTNO.AllowsSpaces = True
        Me.TxtConGSTNO.AllowType = False
        Me.TxtConGSTNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtConGSTNO.CharCase = True
        Me.TxtConGSTNO.conStr = Nothing
        Me.TxtConGSTNO.DecimalsPlaces = CType(0, Short)
        Me.TxtConGSTNO.EnableHelpButton = False
        Me.TxtConGSTNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConGSTNO.ForeColor = System.Drawing.Color.Black
        Me.TxtConGSTNO.HasParentCntrl = True
        Me.TxtConGSTNO.HelpFieldName = ""
        Me.TxtConGSTNO.HelpImage = Nothing
        Me.TxtConGSTNO.HelpKeyField = ""
        Me.TxtConGSTNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtConGSTNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtConGSTNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtConGSTNO.Location = New System.Drawing.Point(129, 73)
        Me.TxtConGSTNO.MaxLength = 50
        Me.TxtConGSTNO.MaxValue = 999999999999999.0R
        Me.TxtConGSTNO.MinValue = 0R
        Me.TxtConGSTNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtConGSTNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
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
        Me.TxtConNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtConNm.MinValue = 0R
        Me.TxtConNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtConNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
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
        Me.LblNAME.Size = New System.Drawing.Size(68, 15)
        Me.LblNAME.TabIndex = 286
        Me.LblNAME.Text = "Consignee"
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
        Me.BtnConBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.style5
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
        Me.TxtCONPIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtCONPIN.MinValue = 0R
        Me.TxtCONPIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldNumb
        Me.TxtCONPIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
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
        Me.txtCONbuildno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.txtCONbuildno.MinValue = 0R
        Me.txtCONbuildno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.txtCONbuildno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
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
        Me.TxtCONADD2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtCONADD2.MinValue = 0R
        Me.TxtCONADD2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fldAlpha
        Me.TxtCONADD2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.bothtel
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
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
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
    End Sub
End Class
End Namespace
