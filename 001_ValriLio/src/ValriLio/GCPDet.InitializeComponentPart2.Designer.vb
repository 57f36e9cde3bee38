Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtPFMGoodsNm.MinValue = CType(0, Double)
        Me.TxtPFMGoodsNm.myFlag = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtPFMGoodsNm.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtPFMGoodsNm.Name = "TxtPFMGoodsNm"
        Me.TxtPFMGoodsNm.OpenHelpUp = False
        Me.TxtPFMGoodsNm.PinCode = False
        Me.TxtPFMGoodsNm.ReadOnly = True
        Me.TxtPFMGoodsNm.Size = New System.Drawing.Size(353, 21)
        Me.TxtPFMGoodsNm.TabIndex = 1
        Me.TxtPFMGoodsNm.TableName = ""
        Me.TxtPFMGoodsNm.TxtSearch = Nothing
        '
        'PnlConsGrid
        '
        Me.PnlConsGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlConsGrid.Controls.Add(Me.pnlbtnCons)
        Me.PnlConsGrid.Controls.Add(Me.Label1)
        Me.PnlConsGrid.Controls.Add(Me.TxtTotQty)
        Me.PnlConsGrid.Controls.Add(Me.DgConsDet)
        Me.PnlConsGrid.Controls.Add(Me.TxtTOTGVAL)
        Me.PnlConsGrid.Controls.Add(Me.Label7)
        Me.PnlConsGrid.Controls.Add(Me.Label2)
        Me.PnlConsGrid.DbFieldNames = Nothing
        Me.PnlConsGrid.DbPassword = ""
        Me.PnlConsGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlConsGrid.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlConsGrid.DbTableName = "Ggooddet"
        Me.PnlConsGrid.DesignChngOn = False
        Me.PnlConsGrid.DGrdLst = Me.DgConsDet
        Me.PnlConsGrid.Location = New System.Drawing.Point(0, 242)
        Me.PnlConsGrid.Name = "PnlConsGrid"
        Me.PnlConsGrid.SetDbFldToQry = False
        Me.PnlConsGrid.Size = New System.Drawing.Size(800, 192)
        Me.PnlConsGrid.TabIndex = 5
        Me.PnlConsGrid.TabStop = True
        '
        'pnlbtnCons
        '
        Me.pnlbtnCons.Controls.Add(Me.BtnGNew)
        Me.pnlbtnCons.Controls.Add(Me.BtnGMod)
        Me.pnlbtnCons.Controls.Add(Me.BtnGRem)
        Me.pnlbtnCons.Location = New System.Drawing.Point(708, 21)
        Me.pnlbtnCons.Name = "pnlbtnCons"
        Me.pnlbtnCons.Size = New System.Drawing.Size(85, 87)
        Me.pnlbtnCons.TabIndex = 373
        '
        'BtnGNew
        '
        Me.BtnGNew.BackColor = System.Drawing.Color.White
        Me.BtnGNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGNew.FlatAppearance.BorderSize = 0
        Me.BtnGNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGNew.ForeColor = System.Drawing.Color.Black
        Me.BtnGNew.Location = New System.Drawing.Point(7, 4)
        Me.BtnGNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(72, 26)
        Me.BtnGNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnGNew.TabIndex = 3
        Me.BtnGNew.TabStop = False
        Me.BtnGNew.Text = "New"
        Me.BtnGNew.UseVisualStyleBackColor = False
        '
        'BtnGMod
        '
        Me.BtnGMod.BackColor = System.Drawing.Color.Azure
        Me.BtnGMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGMod.FlatAppearance.BorderSize = 0
        Me.BtnGMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGMod.ForeColor = System.Drawing.Color.Black
        Me.BtnGMod.Location = New System.Drawing.Point(7, 31)
        Me.BtnGMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(72, 26)
        Me.BtnGMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnGMod.TabIndex = 4
        Me.BtnGMod.TabStop = False
        Me.BtnGMod.Text = "Modify"
        Me.BtnGMod.UseVisualStyleBackColor = False
        '
        'BtnGRem
        '
        Me.BtnGRem.BackColor = System.Drawing.Color.SeaShell
        Me.BtnGRem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGRem.FlatAppearance.BorderSize = 0
        Me.BtnGRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGRem.ForeColor = System.Drawing.Color.Black
        Me.BtnGRem.Location = New System.Drawing.Point(7, 58)
        Me.BtnGRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(72, 26)
        Me.BtnGRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnGRem.TabIndex = 5
        Me.BtnGRem.TabStop = False
        Me.BtnGRem.Text = "Remove"
        Me.BtnGRem.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 20)
        Me.Label1.TabIndex = 372
        Me.Label1.Text = "GST CONSUMPTION DETAIL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtTotQty
        '
        Me.TxtTotQty.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.AllowHelp = False
        Me.TxtTotQty.AllowsNegative = False
        Me.TxtTotQty.AllowsSpaces = True
        Me.TxtTotQty.AllowType = False
        Me.TxtTotQty.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtTotQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotQty.CharCase = False
        Me.TxtTotQty.conStr = Nothing
        Me.TxtTotQty.DecimalsPlaces = CType(2, Short)
        Me.TxtTotQty.Enabled = False
        Me.TxtTotQty.EnableHelpButton = False
        Me.TxtTotQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotQty.ForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.HasParentCntrl = True
        Me.TxtTotQty.HelpFieldName = ""
        Me.TxtTotQty.HelpImage = Nothing
        Me.TxtTotQty.HelpKeyField = ""
        Me.TxtTotQty.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.Location = New System.Drawing.Point(714, 127)
        Me.TxtTotQty.MaxValue = 999999999999999.0R
        Me.TxtTotQty.MinValue = 0R
        Me.TxtTotQty.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtTotQty.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtTotQty.Name = "TxtTotQty"
        Me.TxtTotQty.OpenHelpUp = False
        Me.TxtTotQty.PinCode = False
        Me.TxtTotQty.Size = New System.Drawing.Size(72, 22)
        Me.TxtTotQty.TabIndex = 365
        Me.TxtTotQty.TableName = ""
        Me.TxtTotQty.Text = "0"
        Me.TxtTotQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgConsDet
        '
        Me.DgConsDet.AllowUserToAddRows = False
        Me.DgConsDet.AllowUserToResizeRows = False
        Me.DgConsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgConsDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgConsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgUnit, Me.DgQTY, Me.DgRATE, Me.DgTOTAMT, Me.DgGGOODS, Me.DgGSRNO})
        Me.DgConsDet.Location = New System.Drawing.Point(8, 23)
        Me.DgConsDet.MultiSelect = False
        Me.DgConsDet.Name = "DgConsDet"
        Me.DgConsDet.RowHeadersWidth = 15
        Me.DgConsDet.RowTemplate.Height = 18
        Me.DgConsDet.Size = New System.Drawing.Size(693, 168)
        Me.DgConsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGNAME.Width = 300
        '
        'DgUnit
        '
        Me.DgUnit.DataPropertyName = "Unitstr"
        Me.DgUnit.HeaderText = "Unit"
        Me.DgUnit.Name = "DgUnit"
        Me.DgUnit.ReadOnly = True
        Me.DgUnit.Width = 80
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 80
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgRATE.HeaderText = "Rate"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        '
        'DgTOTAMT
        '
        Me.DgTOTAMT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTOTAMT.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgTOTAMT.HeaderText = "Total Value"
        Me.DgTOTAMT.Name = "DgTOTAMT"
        Me.DgTOTAMT.ReadOnly = True
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        Me.DgGGOODS.Width = 5
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle50
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        Me.DgGSRNO.Width = 5
        '
        'TxtTOTGVAL
        '
        Me.TxtTOTGVAL.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.AllowHelp = False
        Me.TxtTOTGVAL.AllowsNegative = False
        Me.TxtTOTGVAL.AllowsSpaces = True
        Me.TxtTOTGVAL.AllowType = False
        Me.TxtTOTGVAL.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtTOTGVAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTOTGVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTOTGVAL.CharCase = False
        Me.TxtTOTGVAL.conStr = Nothing
        Me.TxtTOTGVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtTOTGVAL.Enabled = False
        Me.TxtTOTGVAL.EnableHelpButton = False
        Me.TxtTOTGVAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTGVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.HasParentCntrl = True
        Me.TxtTOTGVAL.HelpFieldName = ""
        Me.TxtTOTGVAL.HelpImage = Nothing
        Me.TxtTOTGVAL.HelpKeyField = ""
        Me.TxtTOTGVAL.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.Location = New System.Drawing.Point(706, 169)
        Me.TxtTOTGVAL.MaxValue = 999999999999999.0R
        Me.TxtTOTGVAL.MinValue = 0R
        Me.TxtTOTGVAL.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtTOTGVAL.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtTOTGVAL.Name = "TxtTOTGVAL"
        Me.TxtTOTGVAL.OpenHelpUp = False
        Me.TxtTOTGVAL.PinCode = False
        Me.TxtTOTGVAL.Size = New System.Drawing.Size(90, 22)
        Me.TxtTOTGVAL.TabIndex = 24
        Me.TxtTOTGVAL.TableName = ""
        Me.TxtTOTGVAL.Text = "0"
        Me.TxtTOTGVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(724, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 366
        Me.Label7.Text = "Total Qty."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(718, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 15)
        Me.Label2.TabIndex = 364
        Me.Label2.Text = "Total Value"
        '
        'PnlProdGrid
        '
        Me.PnlProdGrid.BackColor = System.Drawing.Color.Honeydew
        Me.PnlProdGrid.Controls.Add(Me.pnlBtnProd)
        Me.PnlProdGrid.Controls.Add(Me.TxtTotPQTY)
        Me.PnlProdGrid.Controls.Add(Me.Label15)
        Me.PnlProdGrid.Controls.Add(Me.Label4)
        Me.PnlProdGrid.Controls.Add(Me.DgProdGrid)
        Me.PnlProdGrid.Controls.Add(Me.txtTotPVal)
        Me.PnlProdGrid.DbFieldNames = Nothing
        Me.PnlProdGrid.DbPassword = ""
        Me.PnlProdGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlProdGrid.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlProdGrid.DbTableName = "Ggooddet"
        Me.PnlProdGrid.DesignChngOn = False
        Me.PnlProdGrid.DGrdLst = Me.DgProdGrid
        Me.PnlProdGrid.Location = New System.Drawing.Point(0, 33)
        Me.PnlProdGrid.Name = "PnlProdGrid"
        Me.PnlProdGrid.SetDbFldToQry = False
        Me.PnlProdGrid.Size = New System.Drawing.Size(800, 151)
        Me.PnlProdGrid.TabIndex = 3
        Me.PnlProdGrid.TabStop = True
        '
        'pnlBtnProd
        '
        Me.pnlBtnProd.Controls.Add(Me.BtnPNew)
        Me.pnlBtnProd.Controls.Add(Me.BtnPMod)
        Me.pnlBtnProd.Controls.Add(Me.BtnPRem)
        Me.pnlBtnProd.Location = New System.Drawing.Point(707, 20)
        Me.pnlBtnProd.Name = "pnlBtnProd"
        Me.pnlBtnProd.Size = New System.Drawing.Size(86, 85)
        Me.pnlBtnProd.TabIndex = 380
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.White
        Me.BtnPNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPNew.FlatAppearance.BorderSize = 0
        Me.BtnPNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPNew.ForeColor = System.Drawing.Color.Black
        Me.BtnPNew.Location = New System.Drawing.Point(7, 2)
        Me.BtnPNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(72, 26)
        Me.BtnPNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnPNew.TabIndex = 1
        Me.BtnPNew.Text = "New"
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.Azure
        Me.BtnPMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPMod.FlatAppearance.BorderSize = 0
        Me.BtnPMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPMod.ForeColor = System.Drawing.Color.Black
        Me.BtnPMod.Location = New System.Drawing.Point(7, 29)
        Me.BtnPMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPMod.Name = "BtnPMod"
        Me.BtnPMod.Size = New System.Drawing.Size(72, 26)
        Me.BtnPMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnPMod.TabIndex = 4
        Me.BtnPMod.TabStop = False
        Me.BtnPMod.Text = "Modify"
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'BtnPRem
        '
        Me.BtnPRem.BackColor = System.Drawing.Color.SeaShell
        Me.BtnPRem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPRem.FlatAppearance.BorderSize = 0
        Me.BtnPRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPRem.ForeColor = System.Drawing.Color.Black
        Me.BtnPRem.Location = New System.Drawing.Point(7, 56)
        Me.BtnPRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPRem.Name = "BtnPRem"
        Me.BtnPRem.Size = New System.Drawing.Size(72, 26)
        Me.BtnPRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnPRem.TabIndex = 5
        Me.BtnPRem.TabStop = False
        Me.BtnPRem.Text = "Remove"
        Me.BtnPRem.UseVisualStyleBackColor = False
        '
        'TxtTotPQTY
        '
        Me.TxtTotPQTY.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotPQTY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotPQTY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotPQTY.AllowHelp = False
        Me.TxtTotPQTY.AllowsNegative = False
        Me.TxtTotPQTY.AllowsSpaces = True
        Me.TxtTotPQTY.AllowType = False
        Me.TxtTotPQTY.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtTotPQTY.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotPQTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotPQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotPQTY.CharCase = False
        Me.TxtTotPQTY.conStr = Nothing
        Me.TxtTotPQTY.DecimalsPlaces = CType(2, Short)
        Me.TxtTotPQTY.Enabled = False
        Me.TxtTotPQTY.EnableHelpButton = False
        Me.TxtTotPQTY.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotPQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtTotPQTY.HasParentCntrl = True
        Me.TxtTotPQTY.HelpFieldName = ""
        Me.TxtTotPQTY.HelpImage = Nothing
        Me.TxtTotPQTY.HelpKeyField = ""
        Me.TxtTotPQTY.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotPQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotPQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotPQTY.Location = New System.Drawing.Point(714, 121)
        Me.TxtTotPQTY.MaxValue = 999999999999999.0R
        Me.TxtTotPQTY.MinValue = 0R
        Me.TxtTotPQTY.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtTotPQTY.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtTotPQTY.Name = "TxtTotPQTY"
        Me.TxtTotPQTY.OpenHelpUp = False
        Me.TxtTotPQTY.PinCode = False
        Me.TxtTotPQTY.Size = New System.Drawing.Size(75, 22)
        Me.TxtTotPQTY.TabIndex = 378
        Me.TxtTotPQTY.TableName = ""
        Me.TxtTotPQTY.Text = "0"
        Me.TxtTotPQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(724, 105)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 15)
        Me.Label15.TabIndex = 379
        Me.Label15.Text = "Total Qty."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 20)
        Me.Label4.TabIndex = 372
        Me.Label4.Text = "GST PRODUCTION DETAIL"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgProdGrid
        '
        Me.DgProdGrid.AllowUserToAddRows = False
        Me.DgProdGrid.AllowUserToResizeRows = False
        Me.DgProdGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgProdGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgProdGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPGNAME, Me.DgPUnit, Me.DgPQTY, Me.DgPRate, Me.DgPTot, Me.DgPGOODS, Me.DgPFMLINK, Me.DgPSRNO})
        Me.DgProdGrid.Location = New System.Drawing.Point(8, 22)
        Me.DgProdGrid.MultiSelect = False
        Me.DgProdGrid.Name = "DgProdGrid"
        Me.DgProdGrid.RowHeadersWidth = 15
        Me.DgProdGrid.RowTemplate.Height = 18
        Me.DgProdGrid.Size = New System.Drawing.Size(693, 125)
        Me.DgProdGrid.TabIndex = 7
        '
        'DgPGNAME
        '
        Me.DgPGNAME.DataPropertyName = "GNAME"
        Me.DgPGNAME.HeaderText = "Goods Name"
        Me.DgPGNAME.Name = "DgPGNAME"
        Me.DgPGNAME.ReadOnly = True
        Me.DgPGNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPGNAME.Width = 300
        '
        'DgPUnit
        '
        Me.DgPUnit.DataPropertyName = "Unitstr"
        Me.DgPUnit.HeaderText = "Unit"
        Me.DgPUnit.Name = "DgPUnit"
        Me.DgPUnit.ReadOnly = True
        Me.DgPUnit.Width = 90
        '
        'DgPQTY
        '
        Me.DgPQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPQTY.DefaultCellStyle = DataGridViewCellStyle51
        Me.DgPQTY.HeaderText = "Quantity"
        Me.DgPQTY.Name = "DgPQTY"
        Me.DgPQTY.ReadOnly = True
        Me.DgPQTY.Width = 90
        '
        'DgPRate
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPRate.DefaultCellStyle = DataGridViewCellStyle52
        Me.DgPRate.HeaderText = "Rate"
        Me.DgPRate.Name = "DgPRate"
        Me.DgPRate.ReadOnly = True
        Me.DgPRate.Width = 90
        '
        'DgPTot
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPTot.DefaultCellStyle = DataGridViewCellStyle53
        Me.DgPTot.HeaderText = "Total Value"
        Me.DgPTot.Name = "DgPTot"
        Me.DgPTot.ReadOnly = True
        '
        'DgPGOODS
        '
        Me.DgPGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPGOODS.DefaultCellStyle = DataGridViewCellStyle54
        Me.DgPGOODS.HeaderText = "Goods ID"
        Me.DgPGOODS.Name = "DgPGOODS"
        Me.DgPGOODS.ReadOnly = True
        Me.DgPGOODS.Visible = False
        Me.DgPGOODS.Width = 5
        '
        'DgPFMLINK
        '
        Me.DgPFMLINK.DataPropertyName = "FMLINK"
        Me.DgPFMLINK.HeaderText = "FMLink"
        Me.DgPFMLINK.Name = "DgPFMLINK"
        Me.DgPFMLINK.ReadOnly = True
        Me.DgPFMLINK.Width = 5
        '
        'DgPSRNO
        '
        Me.DgPSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSRNO.DefaultCellStyle = DataGridViewCellStyle55
        Me.DgPSRNO.HeaderText = "Srno"
        Me.DgPSRNO.Name = "DgPSRNO"
        Me.DgPSRNO.ReadOnly = True
        Me.DgPSRNO.Width = 5
        '
        'txtTotPVal
        '
        Me.txtTotPVal.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotPVal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTotPVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotPVal.AllowHelp = False
        Me.txtTotPVal.AllowsNegative = False
        Me.txtTotPVal.AllowsSpaces = True
        Me.txtTotPVal.AllowType = False
        Me.txtTotPVal.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtTotPVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotPVal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotPVal.CharCase = False
        Me.txtTotPVal.conStr = Nothing
        Me.txtTotPVal.DecimalsPlaces = CType(2, Short)
        Me.txtTotPVal.Enabled = False
        Me.txtTotPVal.EnableHelpButton = False
        Me.txtTotPVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPVal.ForeColor = System.Drawing.Color.Black
        Me.txtTotPVal.HasParentCntrl = True
        Me.txtTotPVal.HelpFieldName = ""
        Me.txtTotPVal.HelpImage = Nothing
        Me.txtTotPVal.HelpKeyField = ""
        Me.txtTotPVal.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotPVal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTotPVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotPVal.Location = New System.Drawing.Point(714, 121)
        Me.txtTotPVal.MaxValue = 999999999999999.0R
        Me.txtTotPVal.MinValue = 0R
        Me.txtTotPVal.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.txtTotPVal.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.txtTotPVal.Name = "txtTotPVal"
        Me.txtTotPVal.OpenHelpUp = False
        Me.txtTotPVal.PinCode = False
        Me.txtTotPVal.Size = New System.Drawing.Size(75, 22)
        Me.txtTotPVal.TabIndex = 374
        Me.txtTotPVal.TableName = ""
        Me.txtTotPVal.Text = "0"
        Me.txtTotPVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotPVal.Visible = False
        '
        'BtnPExit
        '
        Me.BtnPExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPExit.FlatAppearance.BorderSize = 0
        Me.BtnPExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPExit.ForeColor = System.Drawing.Color.Black
        Me.BtnPExit.Location = New System.Drawing.Point(666, 2)
        Me.BtnPExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPExit.Name = "BtnPExit"
        Me.BtnPExit.Size = New System.Drawing.Size(126, 28)
        Me.BtnPExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnPExit.TabIndex = 377
        Me.BtnPExit.TabStop = False
        Me.BtnPExit.Text = "F10. SAVE && EXIT"
        Me.BtnPExit.UseVisualStyleBackColor = False
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBILL.Location = New System.Drawing.Point(204, 9)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(112, 15)
        Me.LblBILL.TabIndex = 376
        Me.LblBILL.Text = "Document Number"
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
        Me.TxtBILL.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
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
        Me.TxtBILL.Location = New System.Drawing.Point(324, 6)
        Me.TxtBILL.MaxValue = 999999999999999.0R
        Me.TxtBILL.MinValue = 0R
        Me.TxtBILL.myFlag = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtBILL.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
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
        Me.DtDATE.Location = New System.Drawing.Point(109, 6)
        Me.DtDATE.Mask = "00/00/0000"
        Me.DtDATE.MaxDate = New Date(0L)
        Me.DtDATE.MinDate = New Date(0L)
        Me.DtDATE.Name = "DtDATE"
        Me.DtDATE.ShowCalButton = True
        Me.DtDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtDATE.TabIndex = 1
        Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATE.ToolTipText = "Invalid Date !!"
        Me.DtDATE.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(8, 9)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(93, 15)
        Me.LblDATE.TabIndex = 375
        Me.LblDATE.Text = "Document Date"
        '
        'PnlProdEnt
        '
        Me.PnlProdEnt.BackColor = System.Drawing.Color.Honeydew
        Me.PnlProdEnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlProdEnt.Controls.Add(Me.BtnPGSave)
        Me.PnlProdEnt.Controls.Add(Me.ChkAutoP)
        Me.PnlProdEnt.Controls.Add(Me.PnlProd)
        Me.PnlProdEnt.Controls.Add(Me.PnlPAuto)
        Me.PnlProdEnt.Enabled = False
        Me.PnlProdEnt.Location = New System.Drawing.Point(0, 179)
        Me.PnlProdEnt.Name = "PnlProdEnt"
        Me.PnlProdEnt.Size = New System.Drawing.Size(799, 58)
        Me.PnlProdEnt.TabIndex = 4
        Me.PnlProdEnt.TabStop = True
        '
        'BtnPGSave
        '
        Me.BtnPGSave.BackColor = System.Drawing.Color.White
        Me.BtnPGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPGSave.FlatAppearance.BorderSize = 2
        Me.BtnPGSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnPGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPGSave.ImageKey = "(none)"
        Me.BtnPGSave.Location = New System.Drawing.Point(714, 22)
        Me.BtnPGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPGSave.Name = "BtnPGSave"
        Me.BtnPGSave.Size = New System.Drawing.Size(72, 32)
        Me.BtnPGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.BtnPGSave.TabIndex = 5
        Me.BtnPGSave.Text = "ADD"
        Me.BtnPGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPGSave.UseVisualStyleBackColor = False
        '
        'PnlProd
        '
        Me.PnlProd.BackColor = System.Drawing.Color.Honeydew
        Me.PnlProd.Controls.Add(Me.TxtPGoodsNm)
        Me.PnlProd.Controls.Add(Me.StylishButton1)
        Me.PnlProd.Controls.Add(Me.Label5)
        Me.PnlProd.Controls.Add(Me.Label6)
        Me.PnlProd.Controls.Add(Me.TxtPRate)
        Me.PnlProd.Controls.Add(Me.TxtPTot)
        Me.PnlProd.Controls.Add(Me.btnAddGoodsP)
        Me.PnlProd.Controls.Add(Me.LblPUnit)
        Me.PnlProd.Controls.Add(Me.TxtPQTY)
        Me.PnlProd.Controls.Add(Me.Label8)
        Me.PnlProd.Controls.Add(Me.Label10)
        Me.PnlProd.Controls.Add(Me.Label11)
        Me.PnlProd.Location = New System.Drawing.Point(7, 2)
        Me.PnlProd.Name = "PnlProd"
        Me.PnlProd.Size = New System.Drawing.Size(693, 52)
        Me.PnlProd.TabIndex = 2
        '
        'TxtPGoodsNm
        '
        Me.TxtPGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGoodsNm.AllowHelp = False
        Me.TxtPGoodsNm.AllowsNegative = False
        Me.TxtPGoodsNm.AllowsSpaces = True
        Me.TxtPGoodsNm.AllowType = False
        Me.TxtPGoodsNm.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtPGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtPGoodsNm.BlankRowAdd = False
        Me.TxtPGoodsNm.CharCase = True
        Me.TxtPGoodsNm.ChkAll = Nothing
        Me.TxtPGoodsNm.conStr = Nothing
        Me.TxtPGoodsNm.DbCondition = ""
        Me.TxtPGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtPGoodsNm.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtPGoodsNm.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        Me.TxtPGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtPGoodsNm.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.TxtPGoodsNm.DbTableName = "GGOODS"
        Me.TxtPGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPGoodsNm.EnableHelpButton = False
        Me.TxtPGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtPGoodsNm.GrdHlp = Nothing
        Me.TxtPGoodsNm.GridAllowSorted = True
        Me.TxtPGoodsNm.HasParentCntrl = True
        Me.TxtPGoodsNm.HelpFieldName = ""
        Me.TxtPGoodsNm.HelpImage = Nothing
        Me.TxtPGoodsNm.HelpKeyField = ""
        Me.TxtPGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGoodsNm.Location = New System.Drawing.Point(8, 26)
        Me.TxtPGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtPGoodsNm.MinValue = 0R
        Me.TxtPGoodsNm.myFlag = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtPGoodsNm.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtPGoodsNm.Name = "TxtPGoodsNm"
        Me.TxtPGoodsNm.OpenHelpUp = True
        Me.TxtPGoodsNm.PinCode = False
        Me.TxtPGoodsNm.ReadOnly = True
        Me.TxtPGoodsNm.Size = New System.Drawing.Size(310, 21)
        Me.TxtPGoodsNm.TabIndex = 1
        Me.TxtPGoodsNm.TableName = ""
        Me.TxtPGoodsNm.TxtSearch = Nothing
        '
        'StylishButton1
        '
        Me.StylishButton1.BackColor = System.Drawing.Color.Honeydew
        Me.StylishButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StylishButton1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton1.FlatAppearance.BorderSize = 0
        Me.StylishButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StylishButton1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StylishButton1.ImageKey = "(none)"
        Me.StylishButton1.Location = New System.Drawing.Point(194, 3)
        Me.StylishButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton1.Name = "StylishButton1"
        Me.StylishButton1.Size = New System.Drawing.Size(14, 24)
        Me.StylishButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Default2
        Me.StylishButton1.TabIndex = 674
        Me.StylishButton1.Text = "~"
        Me.StylishButton1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(558, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 15)
        Me.Label5.TabIndex = 657
        Me.Label5.Text = "Total"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(480, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 15)
        Me.Label6.TabIndex = 656
        Me.Label6.Text = "Rate"
        '
        'TxtPRate
        '
        Me.TxtPRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRate.AllowHelp = False
        Me.TxtPRate.AllowsNegative = False
        Me.TxtPRate.AllowsSpaces = True
        Me.TxtPRate.AllowType = False
        Me.TxtPRate.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtPRate.BackColor = System.Drawing.Color.White
        Me.TxtPRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPRate.CharCase = False
        Me.TxtPRate.conStr = Nothing
        Me.TxtPRate.DecimalsPlaces = CType(2, Short)
        Me.TxtPRate.EnableHelpButton = False
        Me.TxtPRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPRate.ForeColor = System.Drawing.Color.Black
        Me.TxtPRate.HasParentCntrl = True
        Me.TxtPRate.HelpFieldName = ""
        Me.TxtPRate.HelpImage = Nothing
        Me.TxtPRate.HelpKeyField = ""
        Me.TxtPRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPRate.Location = New System.Drawing.Point(480, 26)
        Me.TxtPRate.MaxValue = 999999999999999.0R
        Me.TxtPRate.MinValue = 0R
        Me.TxtPRate.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtPRate.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtPRate.Name = "TxtPRate"
        Me.TxtPRate.OpenHelpUp = False
        Me.TxtPRate.PinCode = False
        Me.TxtPRate.Size = New System.Drawing.Size(68, 21)
        Me.TxtPRate.TabIndex = 3
        Me.TxtPRate.TableName = ""
        Me.TxtPRate.Text = "0"
        Me.TxtPRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPTot
        '
        Me.TxtPTot.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPTot.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPTot.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPTot.AllowHelp = False
        Me.TxtPTot.AllowsNegative = False
        Me.TxtPTot.AllowsSpaces = True
        Me.TxtPTot.AllowType = False
        Me.TxtPTot.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.TxtPTot.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtPTot.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPTot.CharCase = False
        Me.TxtPTot.conStr = Nothing
        Me.TxtPTot.DecimalsPlaces = CType(3, Short)
        Me.TxtPTot.Enabled = False
        Me.TxtPTot.EnableHelpButton = False
        Me.TxtPTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPTot.ForeColor = System.Drawing.Color.Black
        Me.TxtPTot.HasParentCntrl = True
        Me.TxtPTot.HelpFieldName = ""
        Me.TxtPTot.HelpImage = Nothing
        Me.TxtPTot.HelpKeyField = ""
        Me.TxtPTot.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPTot.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPTot.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPTot.Location = New System.Drawing.Point(558, 26)
        Me.TxtPTot.MaxValue = 999999999999999.0R
        Me.TxtPTot.MinValue = 0R
        Me.TxtPTot.myFlag = CType(2, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.TxtPTot.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.TxtPTot.Name = "TxtPTot"
        Me.TxtPTot.OpenHelpUp = False
        Me.TxtPTot.PinCode = False
        Me.TxtPTot.Size = New System.Drawing.Size(91, 21)
        Me.TxtPTot.TabIndex = 4
        Me.TxtPTot.TableName = ""
        Me.TxtPTot.Text = "0"
        Me.TxtPTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAddGoodsP
        '
        Me.btnAddGoodsP.BackColor = System.Drawing.Color.Honeydew
        Me.btnAddGoodsP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    End Sub
End Class
End Namespace
