Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GPurcSale))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnOldGDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnOldGDet.TabIndex = 383
        Me.BtnOldGDet.Text = "View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "History"
        Me.BtnOldGDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnOldGDet.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.White
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgQTY, Me.DgGstRate, Me.DgGUnit, Me.DgRATEWOTAX, Me.DgGTOTWOTAX, Me.DgDISCAMT, Me.DgGROSSWOTAX, Me.DgCGST, Me.DgSGST, Me.DgIGST, Me.DgGCess, Me.DgAMTWITHTAX1, Me.DgGRem, Me.DgGDisc, Me.DgSGSTRT, Me.DgCGSTRT, Me.DgIGSTRT, Me.DgGCessRt, Me.DgRATE, Me.DgGTOT1, Me.DgGTAXABLE, Me.DgGGroup, Me.DgGGOODS, Me.DgTAXES1, Me.DgGSRNO})
        Me.DgGoodsDet.Location = New System.Drawing.Point(10, 3)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 5
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(779, 144)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods/Service Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 170
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 50
        '
        'DgGstRate
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGstRate.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgGstRate.HeaderText = "Gst Rate%"
        Me.DgGstRate.Name = "DgGstRate"
        Me.DgGstRate.Width = 65
        '
        'DgGUnit
        '
        Me.DgGUnit.DataPropertyName = "UNITSTR"
        Me.DgGUnit.HeaderText = "Unit"
        Me.DgGUnit.Name = "DgGUnit"
        Me.DgGUnit.ReadOnly = True
        Me.DgGUnit.Width = 40
        '
        'DgRATEWOTAX
        '
        Me.DgRATEWOTAX.DataPropertyName = "RATEWOTAX"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATEWOTAX.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgRATEWOTAX.HeaderText = "Rate"
        Me.DgRATEWOTAX.Name = "DgRATEWOTAX"
        Me.DgRATEWOTAX.ReadOnly = True
        Me.DgRATEWOTAX.Width = 50
        '
        'DgGTOTWOTAX
        '
        Me.DgGTOTWOTAX.DataPropertyName = "GTOT1"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOTWOTAX.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgGTOTWOTAX.HeaderText = "Gross Value"
        Me.DgGTOTWOTAX.Name = "DgGTOTWOTAX"
        Me.DgGTOTWOTAX.ReadOnly = True
        Me.DgGTOTWOTAX.Width = 80
        '
        'DgDISCAMT
        '
        Me.DgDISCAMT.DataPropertyName = "DISCAMT"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDISCAMT.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgDISCAMT.HeaderText = "Discount"
        Me.DgDISCAMT.Name = "DgDISCAMT"
        Me.DgDISCAMT.ReadOnly = True
        Me.DgDISCAMT.Width = 50
        '
        'DgGROSSWOTAX
        '
        Me.DgGROSSWOTAX.DataPropertyName = "GROSSWOTAX"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGROSSWOTAX.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgGROSSWOTAX.HeaderText = "Taxable Value"
        Me.DgGROSSWOTAX.Name = "DgGROSSWOTAX"
        Me.DgGROSSWOTAX.ReadOnly = True
        '
        'DgCGST
        '
        Me.DgCGST.DataPropertyName = "CGST"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGST.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgCGST.HeaderText = "CGST"
        Me.DgCGST.Name = "DgCGST"
        Me.DgCGST.ReadOnly = True
        Me.DgCGST.Width = 60
        '
        'DgSGST
        '
        Me.DgSGST.DataPropertyName = "SGST"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGST.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgSGST.HeaderText = "SGST"
        Me.DgSGST.Name = "DgSGST"
        Me.DgSGST.ReadOnly = True
        Me.DgSGST.Width = 60
        '
        'DgIGST
        '
        Me.DgIGST.DataPropertyName = "IGST"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGST.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgIGST.HeaderText = "IGST"
        Me.DgIGST.Name = "DgIGST"
        Me.DgIGST.ReadOnly = True
        Me.DgIGST.Width = 60
        '
        'DgGCess
        '
        Me.DgGCess.DataPropertyName = "CESS"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGCess.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgGCess.HeaderText = "Cess"
        Me.DgGCess.Name = "DgGCess"
        Me.DgGCess.ReadOnly = True
        Me.DgGCess.Width = 60
        '
        'DgAMTWITHTAX1
        '
        Me.DgAMTWITHTAX1.DataPropertyName = "AMTWITHTAX"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMTWITHTAX1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgAMTWITHTAX1.HeaderText = "Total Value"
        Me.DgAMTWITHTAX1.Name = "DgAMTWITHTAX1"
        Me.DgAMTWITHTAX1.ReadOnly = True
        '
        'DgGRem
        '
        Me.DgGRem.HeaderText = "Remark"
        Me.DgGRem.Name = "DgGRem"
        Me.DgGRem.ReadOnly = True
        Me.DgGRem.Width = 125
        '
        'DgGDisc
        '
        Me.DgGDisc.DataPropertyName = "GDISC"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGDisc.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgGDisc.HeaderText = "Discount @"
        Me.DgGDisc.Name = "DgGDisc"
        Me.DgGDisc.ReadOnly = True
        Me.DgGDisc.Width = 60
        '
        'DgSGSTRT
        '
        Me.DgSGSTRT.DataPropertyName = "SGSTRT"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGSTRT.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgSGSTRT.HeaderText = "SGST @"
        Me.DgSGSTRT.Name = "DgSGSTRT"
        Me.DgSGSTRT.ReadOnly = True
        Me.DgSGSTRT.Width = 50
        '
        'DgCGSTRT
        '
        Me.DgCGSTRT.DataPropertyName = "CGSTRT"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGSTRT.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgCGSTRT.HeaderText = "CGST @"
        Me.DgCGSTRT.Name = "DgCGSTRT"
        Me.DgCGSTRT.ReadOnly = True
        Me.DgCGSTRT.Width = 50
        '
        'DgIGSTRT
        '
        Me.DgIGSTRT.DataPropertyName = "IGSTRT"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGSTRT.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgIGSTRT.HeaderText = "IGST @"
        Me.DgIGSTRT.Name = "DgIGSTRT"
        Me.DgIGSTRT.ReadOnly = True
        Me.DgIGSTRT.Width = 50
        '
        'DgGCessRt
        '
        Me.DgGCessRt.DataPropertyName = "CESSRT"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGCessRt.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgGCessRt.HeaderText = "Cess @"
        Me.DgGCessRt.Name = "DgGCessRt"
        Me.DgGCessRt.ReadOnly = True
        Me.DgGCessRt.Width = 50
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgRATE.HeaderText = "Rate with Tax"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Visible = False
        Me.DgRATE.Width = 50
        '
        'DgGTOT1
        '
        Me.DgGTOT1.DataPropertyName = "GTOT1"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOT1.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgGTOT1.HeaderText = "Gross Total"
        Me.DgGTOT1.Name = "DgGTOT1"
        Me.DgGTOT1.ReadOnly = True
        Me.DgGTOT1.Visible = False
        Me.DgGTOT1.Width = 80
        '
        'DgGTAXABLE
        '
        Me.DgGTAXABLE.DataPropertyName = "GTAXABLE"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTAXABLE.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgGTAXABLE.HeaderText = "Amount without tax"
        Me.DgGTAXABLE.Name = "DgGTAXABLE"
        Me.DgGTAXABLE.ReadOnly = True
        Me.DgGTAXABLE.Visible = False
        Me.DgGTAXABLE.Width = 80
        '
        'DgGGroup
        '
        Me.DgGGroup.HeaderText = "Group"
        Me.DgGGroup.Name = "DgGGroup"
        Me.DgGGroup.ReadOnly = True
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        Me.DgGGOODS.Width = 5
        '
        'DgTAXES1
        '
        Me.DgTAXES1.DataPropertyName = "TAXES"
        Me.DgTAXES1.HeaderText = "Taxes"
        Me.DgTAXES1.Name = "DgTAXES1"
        Me.DgTAXES1.ReadOnly = True
        Me.DgTAXES1.Width = 5
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        Me.DgGSRNO.Width = 5
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSearch.Location = New System.Drawing.Point(11, 166)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(60, 21)
        Me.TxtGSearch.TabIndex = 8
        '
        'BtnGNew
        '
        Me.BtnGNew.BackColor = System.Drawing.Color.White
        Me.BtnGNew.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BtnGNew.Image = CType(resources.GetObject("BtnGNew.Image"), System.Drawing.Image)
        Me.BtnGNew.Location = New System.Drawing.Point(555, 148)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(69, 40)
        Me.BtnGNew.TabIndex = 1
        Me.BtnGNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnGNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGNew.UseVisualStyleBackColor = False
        '
        'BtnGRem
        '
        Me.BtnGRem.BackColor = System.Drawing.Color.White
        Me.BtnGRem.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BtnGRem.Image = CType(resources.GetObject("BtnGRem.Image"), System.Drawing.Image)
        Me.BtnGRem.Location = New System.Drawing.Point(709, 148)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(79, 40)
        Me.BtnGRem.TabIndex = 3
        Me.BtnGRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnGRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGRem.UseVisualStyleBackColor = False
        '
        'BtnGMod
        '
        Me.BtnGMod.BackColor = System.Drawing.Color.White
        Me.BtnGMod.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BtnGMod.Image = CType(resources.GetObject("BtnGMod.Image"), System.Drawing.Image)
        Me.BtnGMod.Location = New System.Drawing.Point(627, 148)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(79, 40)
        Me.BtnGMod.TabIndex = 2
        Me.BtnGMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnGMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGMod.UseVisualStyleBackColor = False
        '
        'PnlCash
        '
        Me.PnlCash.Controls.Add(Me.TxtCParty)
        Me.PnlCash.Controls.Add(Me.TxtCGSTNo)
        Me.PnlCash.Controls.Add(Me.Label60)
        Me.PnlCash.Controls.Add(Me.Label59)
        Me.PnlCash.Location = New System.Drawing.Point(188, 109)
        Me.PnlCash.Name = "PnlCash"
        Me.PnlCash.Size = New System.Drawing.Size(609, 28)
        Me.PnlCash.TabIndex = 7
        Me.PnlCash.Visible = False
        '
        'TxtCParty
        '
        Me.TxtCParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCParty.AllowHelp = False
        Me.TxtCParty.AllowsNegative = False
        Me.TxtCParty.AllowsSpaces = True
        Me.TxtCParty.AllowType = False
        Me.TxtCParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.TxtCParty.CharCase = True
        Me.TxtCParty.conStr = Nothing
        Me.TxtCParty.DecimalsPlaces = CType(0, Short)
        Me.TxtCParty.EnableHelpButton = False
        Me.TxtCParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCParty.ForeColor = System.Drawing.Color.Black
        Me.TxtCParty.HasParentCntrl = True
        Me.TxtCParty.HelpFieldName = ""
        Me.TxtCParty.HelpImage = Nothing
        Me.TxtCParty.HelpKeyField = ""
        Me.TxtCParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCParty.Location = New System.Drawing.Point(93, 3)
        Me.TxtCParty.MaxLength = 50
        Me.TxtCParty.MaxValue = 999999999999999.0R
        Me.TxtCParty.MinValue = 0.0R
        Me.TxtCParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtCParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.TxtCParty.Name = "TxtCParty"
        Me.TxtCParty.OpenHelpUp = False
        Me.TxtCParty.PinCode = False
        Me.TxtCParty.Size = New System.Drawing.Size(280, 20)
        Me.TxtCParty.TabIndex = 365
        Me.TxtCParty.TableName = ""
        '
        'TxtCGSTNo
        '
        Me.TxtCGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.AllowHelp = False
        Me.TxtCGSTNo.AllowsNegative = False
        Me.TxtCGSTNo.AllowsSpaces = True
        Me.TxtCGSTNo.AllowType = False
        Me.TxtCGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.TxtCGSTNo.CharCase = True
        Me.TxtCGSTNo.conStr = Nothing
        Me.TxtCGSTNo.DecimalsPlaces = CType(0, Short)
        Me.TxtCGSTNo.EnableHelpButton = False
        Me.TxtCGSTNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGSTNo.ForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.HasParentCntrl = True
        Me.TxtCGSTNo.HelpFieldName = ""
        Me.TxtCGSTNo.HelpImage = Nothing
        Me.TxtCGSTNo.HelpKeyField = ""
        Me.TxtCGSTNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.Location = New System.Drawing.Point(419, 3)
        Me.TxtCGSTNo.MaxLength = 15
        Me.TxtCGSTNo.MaxValue = 999999999999999.0R
        Me.TxtCGSTNo.MinValue = 0.0R
        Me.TxtCGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtCGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.TxtCGSTNo.Name = "TxtCGSTNo"
        Me.TxtCGSTNo.OpenHelpUp = False
        Me.TxtCGSTNo.PinCode = False
        Me.TxtCGSTNo.Size = New System.Drawing.Size(172, 20)
        Me.TxtCGSTNo.TabIndex = 367
        Me.TxtCGSTNo.TableName = ""
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(376, 6)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(43, 15)
        Me.Label60.TabIndex = 368
        Me.Label60.Text = "GSTIN"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(14, 6)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(59, 15)
        Me.Label59.TabIndex = 366
        Me.Label59.Text = "Party (F1)"
        '
        'PnlInvDet
        '
        Me.PnlInvDet.Controls.Add(Me.BtnOrdDet)
        Me.PnlInvDet.Controls.Add(Me.lblTransporter)
        Me.PnlInvDet.Controls.Add(Me.txtTransporter)
        Me.PnlInvDet.Controls.Add(Me.CboInvType)
        Me.PnlInvDet.Controls.Add(Me.PnlCourier)
        Me.PnlInvDet.Controls.Add(Me.LblExpDate)
        Me.PnlInvDet.Controls.Add(Me.TxtPortNo)
        Me.PnlInvDet.Controls.Add(Me.LblPortNo)
        Me.PnlInvDet.Controls.Add(Me.TxtExpNo)
        Me.PnlInvDet.Controls.Add(Me.CboExpFormat)
        Me.PnlInvDet.Controls.Add(Me.LblExpNo)
        Me.PnlInvDet.Controls.Add(Me.DtExp)
        Me.PnlInvDet.Controls.Add(Me.LbleOpName)
        Me.PnlInvDet.Controls.Add(Me.TxteOpName)
        Me.PnlInvDet.Controls.Add(Me.Label3)
        Me.PnlInvDet.Controls.Add(Me.CboCategory)
        Me.PnlInvDet.Controls.Add(Me.TxtOthInvc)
        Me.PnlInvDet.Controls.Add(Me.Label37)
        Me.PnlInvDet.Controls.Add(Me.ChkShipAddr)
        Me.PnlInvDet.Controls.Add(Me.LblExpFormat)
        Me.PnlInvDet.Controls.Add(Me.ChkSec7)
        Me.PnlInvDet.Location = New System.Drawing.Point(198, 3)
        Me.PnlInvDet.Name = "PnlInvDet"
        Me.PnlInvDet.Size = New System.Drawing.Size(599, 81)
        Me.PnlInvDet.TabIndex = 6
        '
        'BtnOrdDet
        '
        Me.BtnOrdDet.BackColor = System.Drawing.Color.Linen
        Me.BtnOrdDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOrdDet.FlatAppearance.BorderSize = 2
        Me.BtnOrdDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrdDet.ForeColor = System.Drawing.Color.Black
        Me.BtnOrdDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOrdDet.ImageKey = "(none)"
        Me.BtnOrdDet.Location = New System.Drawing.Point(541, 2)
        Me.BtnOrdDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOrdDet.Name = "BtnOrdDet"
        Me.BtnOrdDet.Size = New System.Drawing.Size(54, 52)
        Me.BtnOrdDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnOrdDet.TabIndex = 10
        Me.BtnOrdDet.Text = "Order/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Delivery Detail"
        Me.BtnOrdDet.UseVisualStyleBackColor = False
        '
        'lblTransporter
        '
        Me.lblTransporter.AutoSize = True
        Me.lblTransporter.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransporter.Location = New System.Drawing.Point(475, 44)
        Me.lblTransporter.Name = "lblTransporter"
        Me.lblTransporter.Size = New System.Drawing.Size(52, 12)
        Me.lblTransporter.TabIndex = 546
        Me.lblTransporter.Text = "Transporter"
        '
        'txtTransporter
        '
        Me.txtTransporter.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTransporter.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTransporter.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTransporter.AllowHelp = False
        Me.txtTransporter.AllowsNegative = False
        Me.txtTransporter.AllowsSpaces = True
        Me.txtTransporter.AllowType = False
        Me.txtTransporter.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.txtTransporter.CharCase = True
        Me.txtTransporter.conStr = Nothing
        Me.txtTransporter.DecimalsPlaces = CType(0, Short)
        Me.txtTransporter.EnableHelpButton = False
        Me.txtTransporter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransporter.ForeColor = System.Drawing.Color.Black
        Me.txtTransporter.HasParentCntrl = True
        Me.txtTransporter.HelpFieldName = ""
        Me.txtTransporter.HelpImage = Nothing
        Me.txtTransporter.HelpKeyField = ""
        Me.txtTransporter.InActiveBackColor = System.Drawing.Color.White
        Me.txtTransporter.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTransporter.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTransporter.Location = New System.Drawing.Point(478, 56)
        Me.txtTransporter.MaxLength = 50
        Me.txtTransporter.MaxValue = 999999999999999.0R
        Me.txtTransporter.MinValue = 0.0R
        Me.txtTransporter.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.txtTransporter.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.txtTransporter.Name = "txtTransporter"
        Me.txtTransporter.OpenHelpUp = False
        Me.txtTransporter.PinCode = False
        Me.txtTransporter.Size = New System.Drawing.Size(116, 21)
        Me.txtTransporter.TabIndex = 545
        Me.txtTransporter.TableName = ""
        '
        'CboInvType
        '
        Me.CboInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvType.FormattingEnabled = True
        Me.CboInvType.Items.AddRange(New Object() {"Tax Invoice", "Bill of Supply", "Export", "Deemed Export", "Nil Rated", "Non-GST", "Zero Rated", "SEZ", "Other"})
        Me.CboInvType.Location = New System.Drawing.Point(76, 4)
        Me.CboInvType.Name = "CboInvType"
        Me.CboInvType.Size = New System.Drawing.Size(133, 23)
        Me.CboInvType.TabIndex = 1
        '
        'PnlCourier
        '
        Me.PnlCourier.Controls.Add(Me.DtCTo)
        Me.PnlCourier.Controls.Add(Me.DtCFrom)
        Me.PnlCourier.Controls.Add(Me.Label158)
        Me.PnlCourier.Controls.Add(Me.Label159)
        Me.PnlCourier.Location = New System.Drawing.Point(215, 28)
        Me.PnlCourier.Name = "PnlCourier"
        Me.PnlCourier.Size = New System.Drawing.Size(257, 26)
        Me.PnlCourier.TabIndex = 8
        Me.PnlCourier.Visible = False
        '
        'DtCTo
        '
        Me.DtCTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCTo.AllowBlank = True
        Me.DtCTo.CalOnUp = False
        Me.DtCTo.calVisible = True
        Me.DtCTo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtCTo.ForeColor = System.Drawing.Color.Black
        Me.DtCTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtCTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCTo.Location = New System.Drawing.Point(171, 3)
        Me.DtCTo.Mask = "00/00/0000"
        Me.DtCTo.MaxDate = New Date(0L)
        Me.DtCTo.MinDate = New Date(0L)
        Me.DtCTo.Name = "DtCTo"
        Me.DtCTo.ShowCalButton = True
        Me.DtCTo.Size = New System.Drawing.Size(69, 21)
        Me.DtCTo.TabIndex = 514
        Me.DtCTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCTo.ToolTipText = "Invalid Date !!"
        Me.DtCTo.ValidatingType = GetType(Date)
        '
        'DtCFrom
        '
        Me.DtCFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCFrom.AllowBlank = True
        Me.DtCFrom.CalOnUp = False
        Me.DtCFrom.calVisible = True
        Me.DtCFrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtCFrom.ForeColor = System.Drawing.Color.Black
        Me.DtCFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtCFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCFrom.Location = New System.Drawing.Point(77, 3)
        Me.DtCFrom.Mask = "00/00/0000"
        Me.DtCFrom.MaxDate = New Date(0L)
        Me.DtCFrom.MinDate = New Date(0L)
        Me.DtCFrom.Name = "DtCFrom"
        Me.DtCFrom.ShowCalButton = True
        Me.DtCFrom.Size = New System.Drawing.Size(69, 21)
        Me.DtCFrom.TabIndex = 354
        Me.DtCFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCFrom.ToolTipText = "Invalid Date !!"
        Me.DtCFrom.ValidatingType = GetType(Date)
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(1, 6)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(75, 15)
        Me.Label158.TabIndex = 355
        Me.Label158.Text = "Period From"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(148, 6)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(20, 15)
        Me.Label159.TabIndex = 515
        Me.Label159.Text = "To"
        '
        'LblExpDate
        '
        Me.LblExpDate.AutoSize = True
        Me.LblExpDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExpDate.Location = New System.Drawing.Point(211, 8)
        Me.LblExpDate.Name = "LblExpDate"
        Me.LblExpDate.Size = New System.Drawing.Size(67, 15)
        Me.LblExpDate.TabIndex = 348
        Me.LblExpDate.Text = "Shiping Dt."
        '
        'TxtPortNo
        '
        Me.TxtPortNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPortNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPortNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPortNo.AllowHelp = False
        Me.TxtPortNo.AllowsNegative = False
        Me.TxtPortNo.AllowsSpaces = True
        Me.TxtPortNo.AllowType = False
        Me.TxtPortNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.TxtPortNo.CharCase = True
        Me.TxtPortNo.conStr = Nothing
        Me.TxtPortNo.DecimalsPlaces = CType(0, Short)
        Me.TxtPortNo.EnableHelpButton = False
        Me.TxtPortNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPortNo.ForeColor = System.Drawing.Color.Black
        Me.TxtPortNo.HasParentCntrl = True
        Me.TxtPortNo.HelpFieldName = ""
        Me.TxtPortNo.HelpImage = Nothing
        Me.TxtPortNo.HelpKeyField = ""
        Me.TxtPortNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPortNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPortNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPortNo.Location = New System.Drawing.Point(468, 5)
        Me.TxtPortNo.MaxValue = 999999999999999.0R
        Me.TxtPortNo.MinValue = 0.0R
        Me.TxtPortNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtPortNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.TxtPortNo.Name = "TxtPortNo"
        Me.TxtPortNo.OpenHelpUp = False
        Me.TxtPortNo.PinCode = False
        Me.TxtPortNo.Size = New System.Drawing.Size(55, 21)
        Me.TxtPortNo.TabIndex = 5
        Me.TxtPortNo.TableName = ""
        '
        'LblPortNo
        '
        Me.LblPortNo.AutoSize = True
        Me.LblPortNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortNo.Location = New System.Drawing.Point(436, 8)
        Me.LblPortNo.Name = "LblPortNo"
        Me.LblPortNo.Size = New System.Drawing.Size(29, 15)
        Me.LblPortNo.TabIndex = 501
        Me.LblPortNo.Text = "Port"
        '
        'TxtExpNo
        '
        Me.TxtExpNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtExpNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExpNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtExpNo.AllowHelp = False
        Me.TxtExpNo.AllowsNegative = False
        Me.TxtExpNo.AllowsSpaces = True
        Me.TxtExpNo.AllowType = False
        Me.TxtExpNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.TxtExpNo.CharCase = True
        Me.TxtExpNo.conStr = Nothing
        Me.TxtExpNo.DecimalsPlaces = CType(0, Short)
        Me.TxtExpNo.EnableHelpButton = False
        Me.TxtExpNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExpNo.ForeColor = System.Drawing.Color.Black
        Me.TxtExpNo.HasParentCntrl = True
        Me.TxtExpNo.HelpFieldName = ""
        Me.TxtExpNo.HelpImage = Nothing
        Me.TxtExpNo.HelpKeyField = ""
        Me.TxtExpNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExpNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtExpNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExpNo.Location = New System.Drawing.Point(386, 5)
        Me.TxtExpNo.MaxValue = 999999999999999.0R
        Me.TxtExpNo.MinValue = 0.0R
        Me.TxtExpNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtExpNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.TxtExpNo.Name = "TxtExpNo"
        Me.TxtExpNo.OpenHelpUp = False
        Me.TxtExpNo.PinCode = False
        Me.TxtExpNo.Size = New System.Drawing.Size(46, 21)
        Me.TxtExpNo.TabIndex = 4
        Me.TxtExpNo.TableName = ""
        '
        'CboExpFormat
        '
        Me.CboExpFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboExpFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboExpFormat.FormattingEnabled = True
        Me.CboExpFormat.Items.AddRange(New Object() {"Supply Meant For Export On Payment Of IGST", "Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST"})
        Me.CboExpFormat.Location = New System.Drawing.Point(76, 56)
        Me.CboExpFormat.Name = "CboExpFormat"
        Me.CboExpFormat.Size = New System.Drawing.Size(185, 23)
        Me.CboExpFormat.TabIndex = 7
        '
        'LblExpNo
        '
        Me.LblExpNo.AutoSize = True
        Me.LblExpNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExpNo.Location = New System.Drawing.Point(350, 8)
        Me.LblExpNo.Name = "LblExpNo"
        Me.LblExpNo.Size = New System.Drawing.Size(34, 15)
        Me.LblExpNo.TabIndex = 349
        Me.LblExpNo.Text = "Bill #"
        '
        'DtExp
        '
        Me.DtExp.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtExp.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtExp.ActiveForeColor = System.Drawing.Color.Red
        Me.DtExp.AllowBlank = True
        Me.DtExp.CalOnUp = False
        Me.DtExp.calVisible = True
        Me.DtExp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtExp.ForeColor = System.Drawing.Color.Black
        Me.DtExp.InActiveBackColor = System.Drawing.Color.White
        Me.DtExp.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtExp.InActiveForeColor = System.Drawing.Color.Black
        Me.DtExp.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtExp.Location = New System.Drawing.Point(279, 5)
        Me.DtExp.Mask = "00/00/0000"
        Me.DtExp.MaxDate = New Date(0L)
        Me.DtExp.MinDate = New Date(0L)
        Me.DtExp.Name = "DtExp"
        Me.DtExp.ShowCalButton = True
        Me.DtExp.Size = New System.Drawing.Size(69, 21)
        Me.DtExp.TabIndex = 3
        Me.DtExp.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtExp.ToolTipText = "Invalid Date !!"
        Me.DtExp.ValidatingType = GetType(Date)
        '
        'LbleOpName
        '
        Me.LbleOpName.AutoSize = True
        Me.LbleOpName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbleOpName.Location = New System.Drawing.Point(214, 34)
        Me.LbleOpName.Name = "LbleOpName"
        Me.LbleOpName.Size = New System.Drawing.Size(55, 15)
        Me.LbleOpName.TabIndex = 337
        Me.LbleOpName.Text = "Operator"
        '
        'TxteOpName
        '
        Me.TxteOpName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxteOpName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxteOpName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxteOpName.AllowHelp = False
        Me.TxteOpName.AllowsNegative = False
        Me.TxteOpName.AllowsSpaces = True
        Me.TxteOpName.AllowType = False
        Me.TxteOpName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.TxteOpName.BackColor = System.Drawing.Color.White
        Me.TxteOpName.BlankRowAdd = True
        Me.TxteOpName.CharCase = True
        Me.TxteOpName.ChkAll = Nothing
        Me.TxteOpName.conStr = Nothing
        Me.TxteOpName.DbCondition = ""
        Me.TxteOpName.DbFieldNames = New String() {"NAME", "PTYPE", "TYPE", "SRNO"}
        Me.TxteOpName.DbFieldWidth = New Integer() {350, 120, 100, 1}
        Me.TxteOpName.DbGridHeadText = New String() {"Operator", "A/c Type", "Type", "Srno"}
        Me.TxteOpName.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxteOpName.DbSourceFile = "ACCDATA.mdb"
        Me.TxteOpName.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleSrc
        Me.TxteOpName.DbTableName = "PARTY"
        Me.TxteOpName.DecimalsPlaces = CType(0, Short)
        Me.TxteOpName.EnableHelpButton = False
        Me.TxteOpName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxteOpName.ForeColor = System.Drawing.Color.Black
        Me.TxteOpName.GrdHlp = Nothing
        Me.TxteOpName.GridAllowSorted = True
        Me.TxteOpName.HasParentCntrl = True
        Me.TxteOpName.HelpFieldName = ""
        Me.TxteOpName.HelpImage = Nothing
        Me.TxteOpName.HelpKeyField = ""
        Me.TxteOpName.InActiveBackColor = System.Drawing.Color.White
        Me.TxteOpName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxteOpName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxteOpName.Location = New System.Drawing.Point(279, 31)
        Me.TxteOpName.MaxValue = 999999999999999.0R
        Me.TxteOpName.MinValue = 0.0R
        Me.TxteOpName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxteOpName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.TxteOpName.Name = "TxteOpName"
        Me.TxteOpName.OpenHelpUp = False
        Me.TxteOpName.PinCode = False
        Me.TxteOpName.ReadOnly = True
        Me.TxteOpName.Size = New System.Drawing.Size(188, 21)
        Me.TxteOpName.TabIndex = 8
        Me.TxteOpName.TableName = ""
        Me.TxteOpName.TxtSearch = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 335
        Me.Label3.Text = "Category"
        '
        'CboCategory
        '
        Me.CboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCategory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCategory.FormattingEnabled = True
        Me.CboCategory.Items.AddRange(New Object() {"None", "Reverse Charge", "TCS", "TDS", "TDS & TCS"})
        Me.CboCategory.Location = New System.Drawing.Point(76, 30)
        Me.CboCategory.Name = "CboCategory"
        Me.CboCategory.Size = New System.Drawing.Size(132, 23)
        Me.CboCategory.TabIndex = 6
        '
        'TxtOthInvc
        '
        Me.TxtOthInvc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthInvc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthInvc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthInvc.AllowHelp = False
        Me.TxtOthInvc.AllowsNegative = False
        Me.TxtOthInvc.AllowsSpaces = True
        Me.TxtOthInvc.AllowType = False
        Me.TxtOthInvc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.TxtOthInvc.BackColor = System.Drawing.Color.SeaShell
        Me.TxtOthInvc.CharCase = True
        Me.TxtOthInvc.conStr = Nothing
        Me.TxtOthInvc.DecimalsPlaces = CType(0, Short)
        Me.TxtOthInvc.EnableHelpButton = False
        Me.TxtOthInvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOthInvc.ForeColor = System.Drawing.Color.Black
        Me.TxtOthInvc.HasParentCntrl = True
        Me.TxtOthInvc.HelpFieldName = ""
        Me.TxtOthInvc.HelpImage = Nothing
        Me.TxtOthInvc.HelpKeyField = ""
        Me.TxtOthInvc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthInvc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthInvc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthInvc.Location = New System.Drawing.Point(208, 5)
        Me.TxtOthInvc.MaxLength = 30
        Me.TxtOthInvc.MaxValue = 999999999999999.0R
        Me.TxtOthInvc.MinValue = 0.0R
        Me.TxtOthInvc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.txt
        Me.TxtOthInvc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.TxtOthInvc.Name = "TxtOthInvc"
        Me.TxtOthInvc.OpenHelpUp = False
        Me.TxtOthInvc.PinCode = False
        Me.TxtOthInvc.Size = New System.Drawing.Size(308, 21)
        Me.TxtOthInvc.TabIndex = 2
        Me.TxtOthInvc.TableName = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(5, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 15)
        Me.Label37.TabIndex = 281
        Me.Label37.Text = "Invoice Type"
        '
        'ChkShipAddr
        '
        Me.ChkShipAddr.AutoSize = True
        Me.ChkShipAddr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkShipAddr.Location = New System.Drawing.Point(269, 59)
        Me.ChkShipAddr.Name = "ChkShipAddr"
        Me.ChkShipAddr.Size = New System.Drawing.Size(190, 18)
        Me.ChkShipAddr.TabIndex = 9
        Me.ChkShipAddr.Text = "Shipping Address same as billing?"
        Me.ChkShipAddr.UseVisualStyleBackColor = True
        '
        'LblExpFormat
        '
        Me.LblExpFormat.AutoSize = True
        Me.LblExpFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExpFormat.Location = New System.Drawing.Point(5, 59)
        Me.LblExpFormat.Name = "LblExpFormat"
        Me.LblExpFormat.Size = New System.Drawing.Size(46, 15)
        Me.LblExpFormat.TabIndex = 351
        Me.LblExpFormat.Text = "Format"
        '
        'ChkSec7
        '
        Me.ChkSec7.AutoSize = True
        Me.ChkSec7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSec7.Location = New System.Drawing.Point(478, 28)
        Me.ChkSec7.Name = "ChkSec7"
        Me.ChkSec7.Size = New System.Drawing.Size(66, 18)
        Me.ChkSec7.TabIndex = 544
        Me.ChkSec7.Text = "Sect.7 ?"
        Me.ChkSec7.UseVisualStyleBackColor = True
        Me.ChkSec7.Visible = False
        '
        'PnlDbCrNote
        '
        Me.PnlDbCrNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PnlDbCrNote.Controls.Add(Me.PnlLogDNoteOpt)
        Me.PnlDbCrNote.Controls.Add(Me.CboDReason)
        Me.PnlDbCrNote.Controls.Add(Me.CboFYr)
        Me.PnlDbCrNote.Controls.Add(Me.Label153)
        Me.PnlDbCrNote.Controls.Add(Me.Label99)
        Me.PnlDbCrNote.Controls.Add(Me.Label40)
        Me.PnlDbCrNote.Controls.Add(Me.RdSaleInv)
        Me.PnlDbCrNote.Controls.Add(Me.TxtInvHelp)
        Me.PnlDbCrNote.Controls.Add(Me.RdPurcInv)
        Me.PnlDbCrNote.Controls.Add(Me.RdExpenditure)
        Me.PnlDbCrNote.Location = New System.Drawing.Point(198, 3)
        Me.PnlDbCrNote.Name = "PnlDbCrNote"
        Me.PnlDbCrNote.Size = New System.Drawing.Size(599, 80)
        Me.PnlDbCrNote.TabIndex = 4
        Me.PnlDbCrNote.Visible = False
        '
        'PnlLogDNoteOpt
        '
        Me.PnlLogDNoteOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PnlLogDNoteOpt.Controls.Add(Me.CboRefInvType)
        Me.PnlLogDNoteOpt.Controls.Add(Me.Label180)
        Me.PnlLogDNoteOpt.Controls.Add(Me.CboRefExFormat)
        Me.PnlLogDNoteOpt.Controls.Add(Me.Label181)
        Me.PnlLogDNoteOpt.Controls.Add(Me.Label182)
        Me.PnlLogDNoteOpt.Controls.Add(Me.TxtRefIAmt)
        Me.PnlLogDNoteOpt.Controls.Add(Me.Label183)
        Me.PnlLogDNoteOpt.Controls.Add(Me.TxtRefINo)
        Me.PnlLogDNoteOpt.Controls.Add(Me.DtRefI)
        Me.PnlLogDNoteOpt.Controls.Add(Me.Label184)
        Me.PnlLogDNoteOpt.Location = New System.Drawing.Point(89, 1)
        Me.PnlLogDNoteOpt.Name = "PnlLogDNoteOpt"
        Me.PnlLogDNoteOpt.Size = New System.Drawing.Size(509, 48)
        Me.PnlLogDNoteOpt.TabIndex = 9
        Me.PnlLogDNoteOpt.Visible = False
        '
        'CboRefInvType
        '
        Me.CboRefInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboRefInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRefInvType.FormattingEnabled = True
        Me.CboRefInvType.Items.AddRange(New Object() {"Tax Invoice", "Bill of Supply", "Export", "Deemed Export", "Nil Rated", "Non-GST", "Zero Rated", "SEZ", "Other"})
        Me.CboRefInvType.Location = New System.Drawing.Point(239, 0)
        Me.CboRefInvType.Name = "CboRefInvType"
        Me.CboRefInvType.Size = New System.Drawing.Size(132, 23)
        Me.CboRefInvType.TabIndex = 3
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(161, 28)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(46, 15)
        Me.Label180.TabIndex = 382
        Me.Label180.Text = "Format"
        '
        'CboRefExFormat
        '
        Me.CboRefExFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboRefExFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRefExFormat.FormattingEnabled = True
        Me.CboRefExFormat.Items.AddRange(New Object() {"Supply Meant For Export On Payment Of IGST", "Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST"})
        Me.CboRefExFormat.Location = New System.Drawing.Point(239, 24)
        Me.CboRefExFormat.Name = "CboRefExFormat"
        Me.CboRefExFormat.Size = New System.Drawing.Size(71, 23)
        Me.CboRefExFormat.TabIndex = 380
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(161, 4)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(73, 15)
        Me.Label181.TabIndex = 381
        Me.Label181.Text = "Invoice Type"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label182.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(416, 4)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(49, 15)
        Me.Label182.TabIndex = 377
        Me.Label182.Text = "Amount"
        '
        'TxtRefIAmt
        '
        Me.TxtRefIAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRefIAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRefIAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRefIAmt.AllowHelp = False
        Me.TxtRefIAmt.AllowsNegative = False
        Me.TxtRefIAmt.AllowsSpaces = True
        Me.TxtRefIAmt.AllowType = False
        Me.TxtRefIAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.nocase
        Me.TxtRefIAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRefIAmt.CharCase = False
        Me.TxtRefIAmt.conStr = Nothing
        Me.TxtRefIAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtRefIAmt.EnableHelpButton = False
        Me.TxtRefIAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefIAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtRefIAmt.HasParentCntrl = True
        Me.TxtRefIAmt.HelpFieldName = ""
        Me.TxtRefIAmt.HelpImage = Nothing
        Me.TxtRefIAmt.HelpKeyField = ""
        Me.TxtRefIAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRefIAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRefIAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRefIAmt.Location = New System.Drawing.Point(394, 23)
        Me.TxtRefIAmt.MaxValue = 999999999999999.0R
        Me.TxtRefIAmt.MinValue = 0.0R
        Me.TxtRefIAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.num
        Me.TxtRefIAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.txt
        Me.TxtRefIAmt.Name = "TxtRefIAmt"
        Me.TxtRefIAmt.OpenHelpUp = False
        Me.TxtRefIAmt.PinCode = False
        Me.TxtRefIAmt.Size = New System.Drawing.Size(93, 21)
        Me.TxtRefIAmt.TabIndex = 376
        Me.TxtRefIAmt.TableName = ""
        Me.TxtRefIAmt.Text = "0"
        Me.TxtRefIAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(5, 28)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(52, 15)
        Me.Label183.TabIndex = 10
        Me.Label183.Text = "Number"
        '
        'TxtRefINo
        '
        Me.TxtRefINo.ActiveBackColor = System.Drawing.Color.LightYellow
    End Sub

End Class
End Namespace
