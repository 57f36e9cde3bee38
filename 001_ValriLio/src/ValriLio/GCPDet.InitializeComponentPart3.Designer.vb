Namespace ValriLio
Partial Class GCPDet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GCPDet))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        btnAddGoodsP.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        btnAddGoodsP.FlatAppearance.BorderSize = 0
        btnAddGoodsP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnAddGoodsP.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAddGoodsP.ForeColor = System.Drawing.Color.Green
        btnAddGoodsP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnAddGoodsP.ImageKey = "(none)"
        btnAddGoodsP.Location = New System.Drawing.Point(170, 3)
        btnAddGoodsP.Margin = New System.Windows.Forms.Padding(0)
        btnAddGoodsP.Name = "btnAddGoodsP"
        btnAddGoodsP.Size = New System.Drawing.Size(24, 24)
        btnAddGoodsP.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Control
        btnAddGoodsP.TabIndex = 472
        btnAddGoodsP.Text = "+"
        btnAddGoodsP.UseVisualStyleBackColor = False
        LblPUnit.BackColor = System.Drawing.Color.White
        LblPUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblPUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblPUnit.Location = New System.Drawing.Point(323, 26)
        LblPUnit.Name = "LblPUnit"
        LblPUnit.Size = New System.Drawing.Size(74, 21)
        LblPUnit.TabIndex = 360
        LblPUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TxtPQTY
        TxtPQTY.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPQTY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPQTY.ActiveForeColor = System.Drawing.Color.Black
        TxtPQTY.AllowHelp = False
        TxtPQTY.AllowsNegative = False
        TxtPQTY.AllowsSpaces = True
        TxtPQTY.AllowType = False
        TxtPQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        TxtPQTY.BackColor = System.Drawing.Color.White
        TxtPQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPQTY.CharCase = False
        TxtPQTY.conStr = Nothing
        TxtPQTY.DecimalsPlaces = CType(3, Short)
        TxtPQTY.EnableHelpButton = False
        TxtPQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPQTY.ForeColor = System.Drawing.Color.Black
        TxtPQTY.HasParentCntrl = True
        TxtPQTY.HelpFieldName = ""
        TxtPQTY.HelpImage = Nothing
        TxtPQTY.HelpKeyField = ""
        TxtPQTY.InActiveBackColor = System.Drawing.Color.White
        TxtPQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPQTY.InActiveForeColor = System.Drawing.Color.Black
        TxtPQTY.Location = New System.Drawing.Point(401, 26)
        TxtPQTY.MaxValue = 999999999999999.0R
        TxtPQTY.MinValue = 0.0R
        TxtPQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        TxtPQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneOff
        TxtPQTY.Name = "TxtPQTY"
        TxtPQTY.OpenHelpUp = False
        TxtPQTY.PinCode = False
        TxtPQTY.Size = New System.Drawing.Size(73, 21)
        TxtPQTY.TabIndex = 2
        TxtPQTY.TableName = ""
        TxtPQTY.Text = "0"
        TxtPQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label8
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(347, 8)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(29, 15)
        Label8.TabIndex = 361
        Label8.Text = "Unit"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label10
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(8, 8)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(139, 15)
        Label10.TabIndex = 359
        Label10.Text = "Production goods name"
        'Label11
        Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New System.Drawing.Point(401, 8)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(73, 15)
        Label11.TabIndex = 357
        Label11.Text = "Quantity"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Pnlgrid
        Pnlgrid.BackColor = System.Drawing.Color.WhiteSmoke
        Pnlgrid.BtnPrnt = Me.BtnPrnt
        Pnlgrid.BtnQry = Me.BtnQry
        Pnlgrid.Controls.Add(Me.TxtSearch)
        Pnlgrid.Controls.Add(Me.Label14)
        Pnlgrid.Controls.Add(Me.BtnNew)
        Pnlgrid.Controls.Add(Me.BtnMod)
        Pnlgrid.Controls.Add(Me.BtnRem)
        Pnlgrid.Controls.Add(Me.BtnQry)
        Pnlgrid.Controls.Add(Me.BtnPrnt)
        Pnlgrid.Controls.Add(Me.BtnExit)
        Pnlgrid.Controls.Add(Me.DGrdLst)
        Pnlgrid.DbFieldNames = Nothing
        Pnlgrid.DbPassword = ""
        Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.mdb
        Pnlgrid.DbTableName = "GJOBWORK"
        Pnlgrid.DesignChngOn = False
        Pnlgrid.DGrdLst = Me.DGrdLst
        Pnlgrid.Location = New System.Drawing.Point(0, 31)
        Pnlgrid.Name = "Pnlgrid"
        Pnlgrid.SetDbFldToQry = False
        Pnlgrid.Size = New System.Drawing.Size(800, 486)
        Pnlgrid.TabIndex = 117
        Pnlgrid.TxtSearch = Me.TxtSearch
        'BtnPrnt
        BtnPrnt.BackColor = System.Drawing.Color.White
        BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        BtnPrnt.Location = New System.Drawing.Point(597, 409)
        BtnPrnt.Name = "BtnPrnt"
        BtnPrnt.Size = New System.Drawing.Size(68, 40)
        BtnPrnt.TabIndex = 7
        BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnPrnt.UseVisualStyleBackColor = False

        'BtnQry
        BtnQry.BackColor = System.Drawing.Color.White
        BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        BtnQry.Location = New System.Drawing.Point(526, 409)
        BtnQry.Name = "BtnQry"
        BtnQry.Size = New System.Drawing.Size(69, 40)
        BtnQry.TabIndex = 6
        BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnQry.UseVisualStyleBackColor = False
        'TxtSearch
        TxtSearch.Location = New System.Drawing.Point(59, 426)
        TxtSearch.Name = "TxtSearch"
        TxtSearch.Size = New System.Drawing.Size(141, 20)
        TxtSearch.TabIndex = 2
        'Label14
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(59, 409)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(46, 15)
        Label14.TabIndex = 1
        Label14.Text = "Search"
        'BtnNew
        BtnNew.BackColor = System.Drawing.Color.White
        BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        BtnNew.Location = New System.Drawing.Point(297, 409)
        BtnNew.Name = "BtnNew"
        BtnNew.Size = New System.Drawing.Size(67, 40)
        BtnNew.TabIndex = 3
        BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnNew.UseVisualStyleBackColor = False
        'BtnMod
        BtnMod.BackColor = System.Drawing.Color.White
        BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        BtnMod.Location = New System.Drawing.Point(366, 409)
        BtnMod.Name = "BtnMod"
        BtnMod.Size = New System.Drawing.Size(75, 40)
        BtnMod.TabIndex = 4
        BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnMod.UseVisualStyleBackColor = False
        'BtnRem
        BtnRem.BackColor = System.Drawing.Color.White
        BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        BtnRem.Location = New System.Drawing.Point(443, 409)
        BtnRem.Name = "BtnRem"
        BtnRem.Size = New System.Drawing.Size(81, 40)
        BtnRem.TabIndex = 5
        BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnRem.UseVisualStyleBackColor = False
        'BtnExit
        BtnExit.BackColor = System.Drawing.Color.White
        BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        BtnExit.Location = New System.Drawing.Point(667, 409)
        BtnExit.Name = "BtnExit"
        BtnExit.Size = New System.Drawing.Size(75, 40)
        BtnExit.TabIndex = 8
        BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnExit.UseVisualStyleBackColor = False

        'DGrdLst
        DGrdLst.AllowUserToAddRows = False
        DGrdLst.AllowUserToResizeRows = False
        DGrdLst.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DGrdLst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        DGrdLst.ColumnHeadersHeight = 30
        DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgDocDate, Me.DDgDocDate, Me.DgDOCNO, Me.DgTQTY, Me.DgTValue, Me.DgTCQty, Me.DgTCValue, Me.DgSRNO})
        DGrdLst.Location = New System.Drawing.Point(58, 37)
        DGrdLst.MultiSelect = False
        DGrdLst.Name = "DGrdLst"
        DGrdLst.RowHeadersWidth = 10
        DGrdLst.Size = New System.Drawing.Size(683, 366)
        DGrdLst.TabIndex = 0
        'DgDocDate
        DgDocDate.DataPropertyName = "DocDate"
        DgDocDate.HeaderText = "Document Date"
        DgDocDate.Name = "DgDocDate"
        DgDocDate.ReadOnly = True
        DgDocDate.Visible = False
        'DDgDocDate
        DDgDocDate.DataPropertyName = "DDocDate"
        DDgDocDate.HeaderText = "Document Date"
        DDgDocDate.Name = "DDgDocDate"
        DDgDocDate.ReadOnly = True
        'DgDOCNO
        DgDOCNO.DataPropertyName = "DOCNO"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DgDOCNO.DefaultCellStyle = DataGridViewCellStyle1
        DgDOCNO.HeaderText = "Document No."
        DgDOCNO.Name = "DgDOCNO"
        DgDOCNO.ReadOnly = True
        DgDOCNO.Width = 200
        'DgTQTY
        DgTQTY.DataPropertyName = "TQTY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgTQTY.DefaultCellStyle = DataGridViewCellStyle2
        DgTQTY.HeaderText = "Production Qty."
        DgTQTY.Name = "DgTQTY"
        DgTQTY.ReadOnly = True
        'DgTValue
        DgTValue.DataPropertyName = "TValue"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgTValue.DefaultCellStyle = DataGridViewCellStyle3
        DgTValue.HeaderText = "Production Value"
        DgTValue.Name = "DgTValue"
        DgTValue.ReadOnly = True
        'DgTCQty
        DgTCQty.DataPropertyName = "TCQty"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgTCQty.DefaultCellStyle = DataGridViewCellStyle4
        DgTCQty.HeaderText = "Consumption Qty."
        DgTCQty.Name = "DgTCQty"
        DgTCQty.ReadOnly = True
        DgTCQty.Width = 120
        'DgTCValue
        DgTCValue.DataPropertyName = "TCValue"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgTCValue.DefaultCellStyle = DataGridViewCellStyle5
        DgTCValue.HeaderText = "Consumption Value"
        DgTCValue.Name = "DgTCValue"
        DgTCValue.ReadOnly = True
        DgTCValue.Width = 130
        'DgSRNO
        DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgSRNO.DefaultCellStyle = DataGridViewCellStyle6
        DgSRNO.HeaderText = "SrNo."
        DgSRNO.Name = "DgSRNO"
        DgSRNO.ReadOnly = True
        DgSRNO.Width = 5
        PnlEntry.BackColor = System.Drawing.Color.White
        PnlEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlEntry.Controls.Add(BtnPExit)
        PnlEntry.Controls.Add(Me.PnlProdGrid)
        PnlEntry.Controls.Add(Me.PnlProdEnt)
        PnlEntry.Controls.Add(Me.LblBILL)
        PnlEntry.Controls.Add(Me.PnlConsEnt)
        PnlEntry.Controls.Add(Me.TxtBILL)
        PnlEntry.Controls.Add(Me.LblDATE)
        PnlEntry.Controls.Add(Me.DtDATE)
        PnlEntry.Controls.Add(Me.PnlConsGrid)
        PnlEntry.Location = New System.Drawing.Point(0, 32)
        PnlEntry.Name = "PnlEntry"
        PnlEntry.Size = New System.Drawing.Size(800, 485)
        PnlEntry.TabIndex = 118
        PnlEntry.Visible = False
        '
        'PnlNEntry
        '
        PnlNEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlNEntry.Controls.Add(Me.Label17)
        PnlNEntry.Controls.Add(Me.DtNDoc)
        PnlNEntry.Controls.Add(Me.TxtNDocNo)
        PnlNEntry.Controls.Add(Me.BtnNSave)
        PnlNEntry.Controls.Add(Me.Label30)
        PnlNEntry.Controls.Add(Me.PnlNGdEntry)
        PnlNEntry.Controls.Add(Me.PnlNGdGrid)
        PnlNEntry.Location = New System.Drawing.Point(-1, 31)
        PnlNEntry.Name = "PnlNEntry"
        PnlNEntry.Size = New System.Drawing.Size(801, 486)
        PnlNEntry.TabIndex = 540
        PnlNEntry.Visible = False
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.Location = New System.Drawing.Point(219, 11)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(112, 15)
        Label17.TabIndex = 376
        Label17.Text = "Document Number"
        '
        'DtNDoc
        '
        DtNDoc.ActiveBackColor = System.Drawing.Color.Yellow
        DtNDoc.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtNDoc.ActiveForeColor = System.Drawing.Color.Red
        DtNDoc.AllowBlank = True
        DtNDoc.CalOnUp = False
        DtNDoc.calVisible = True
        DtNDoc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtNDoc.ForeColor = System.Drawing.Color.Black
        DtNDoc.InActiveBackColor = System.Drawing.Color.White
        DtNDoc.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtNDoc.InActiveForeColor = System.Drawing.Color.Black
        DtNDoc.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtNDoc.Location = New System.Drawing.Point(119, 8)
        DtNDoc.Mask = "00/00/0000"
        DtNDoc.MaxDate = New Date(0L)
        DtNDoc.MinDate = New Date(0L)
        DtNDoc.Name = "DtNDoc"
        DtNDoc.ShowCalButton = True
        DtNDoc.Size = New System.Drawing.Size(69, 21)
        DtNDoc.TabIndex = 1
        DtNDoc.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtNDoc.ToolTipText = "Invalid Date !!"
        DtNDoc.ValidatingType = GetType(Date)

        'TxtNDocNo
        '
        TxtNDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtNDocNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNDocNo.ActiveForeColor = System.Drawing.Color.Black
        TxtNDocNo.AllowHelp = False
        TxtNDocNo.AllowsNegative = False
        TxtNDocNo.AllowsSpaces = True
        TxtNDocNo.AllowType = False
        TxtNDocNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        TxtNDocNo.CharCase = True
        TxtNDocNo.conStr = Nothing
        TxtNDocNo.DecimalsPlaces = CType(0, Short)
        TxtNDocNo.EnableHelpButton = False
        TxtNDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtNDocNo.ForeColor = System.Drawing.Color.Black
        TxtNDocNo.HasParentCntrl = True
        TxtNDocNo.HelpFieldName = ""
        TxtNDocNo.HelpImage = Nothing
        TxtNDocNo.HelpKeyField = ""
        TxtNDocNo.InActiveBackColor = System.Drawing.Color.White
        TxtNDocNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNDocNo.InActiveForeColor = System.Drawing.Color.Black
        TxtNDocNo.Location = New System.Drawing.Point(339, 8)
        TxtNDocNo.MaxValue = 999999999999999.0R
        TxtNDocNo.MinValue = 0.0R
        TxtNDocNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        TxtNDocNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneOff
        TxtNDocNo.Name = "TxtNDocNo"
        TxtNDocNo.OpenHelpUp = False
        TxtNDocNo.PinCode = False
        TxtNDocNo.Size = New System.Drawing.Size(169, 21)
        TxtNDocNo.TabIndex = 2
        TxtNDocNo.TableName = ""

        'BtnNSave
        '
        BtnNSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        BtnNSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        BtnNSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnNSave.FlatAppearance.BorderSize = 0
        BtnNSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnNSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnNSave.ForeColor = System.Drawing.Color.Black
        BtnNSave.Location = New System.Drawing.Point(667, 3)
        BtnNSave.Margin = New System.Windows.Forms.Padding(0)
        BtnNSave.Name = "BtnNSave"
        BtnNSave.Size = New System.Drawing.Size(105, 26)
        BtnNSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Control
        BtnNSave.TabIndex = 5
        BtnNSave.TabStop = False
        BtnNSave.Text = "Save && Exit"
        BtnNSave.UseVisualStyleBackColor = False

        'Label30
        '
        Label30.AutoSize = True
        Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(23, 11)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(93, 15)
        Label30.TabIndex = 375
        Label30.Text = "Document Date"
        '
        'PnlNGdEntry
        '
        PnlNGdEntry.BackColor = System.Drawing.Color.Ivory
        PnlNGdEntry.Controls.Add(Me.TxtNQtyProd)
        PnlNGdEntry.Controls.Add(Me.LblNQtyProd)
        PnlNGdEntry.Controls.Add(Me.BtnConsRt)
        PnlNGdEntry.Controls.Add(Me.PnlFormulaOthdet)
        PnlNGdEntry.Controls.Add(Me.PnlProdMargin)
        PnlNGdEntry.Controls.Add(Me.TxtGroup)
        PnlNGdEntry.Controls.Add(Me.LblGroup)
        PnlNGdEntry.Controls.Add(Me.btnEditGoods)
        PnlNGdEntry.Controls.Add(Me.btnAddGoods)
        PnlNGdEntry.Controls.Add(Me.DtDateCol)
        PnlNGdEntry.Controls.Add(Me.TxtCh3)
        PnlNGdEntry.Controls.Add(Me.LblCh3)
        PnlNGdEntry.Controls.Add(Me.LblCh2)
        PnlNGdEntry.Controls.Add(Me.TxtNFMGoods)
        PnlNGdEntry.Controls.Add(Me.Label22)
        PnlNGdEntry.Controls.Add(Me.TxtNVal)
        PnlNGdEntry.Controls.Add(Me.TxtNRate)
        PnlNGdEntry.Controls.Add(Me.RdNVal)
        PnlNGdEntry.Controls.Add(Me.BtnLotDet)
        PnlNGdEntry.Controls.Add(Me.RdNRate)
        PnlNGdEntry.Controls.Add(Me.ChkNFormula)
        PnlNGdEntry.Controls.Add(Me.Label20)
        PnlNGdEntry.Controls.Add(Me.LblNUnit)
        PnlNGdEntry.Controls.Add(Me.BtnNAdd)
        PnlNGdEntry.Controls.Add(Me.TxtNQty)
        PnlNGdEntry.Controls.Add(Me.Panel1)
        PnlNGdEntry.Controls.Add(Me.TxtNGoods)
        PnlNGdEntry.Controls.Add(Me.Label18)
        PnlNGdEntry.Controls.Add(Me.Label29)
        PnlNGdEntry.Controls.Add(Me.TxtCh2)
        PnlNGdEntry.Controls.Add(Me.TxtMedBatch)
        PnlNGdEntry.Controls.Add(Me.PnlGarm)
        PnlNGdEntry.Enabled = False
        PnlNGdEntry.Location = New System.Drawing.Point(0, 220)
        PnlNGdEntry.Name = "PnlNGdEntry"
        PnlNGdEntry.Size = New System.Drawing.Size(799, 260)
        PnlNGdEntry.TabIndex = 4
        PnlNGdEntry.TabStop = True
        '
        'TxtNQtyProd
        '
        TxtNQtyProd.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtNQtyProd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNQtyProd.ActiveForeColor = System.Drawing.Color.Black
        TxtNQtyProd.AllowHelp = False
        TxtNQtyProd.AllowsNegative = False
        TxtNQtyProd.AllowsSpaces = True
        TxtNQtyProd.AllowType = False
        TxtNQtyProd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        TxtNQtyProd.BackColor = System.Drawing.Color.White
        TxtNQtyProd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtNQtyProd.CharCase = False
        TxtNQtyProd.conStr = Nothing
        TxtNQtyProd.DecimalsPlaces = CType(3, Short)
        TxtNQtyProd.EnableHelpButton = False
        TxtNQtyProd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtNQtyProd.ForeColor = System.Drawing.Color.Black
        TxtNQtyProd.HasParentCntrl = True
        TxtNQtyProd.HelpFieldName = ""
        TxtNQtyProd.HelpImage = Nothing
        TxtNQtyProd.HelpKeyField = ""
        TxtNQtyProd.InActiveBackColor = System.Drawing.Color.White
        TxtNQtyProd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNQtyProd.InActiveForeColor = System.Drawing.Color.Black
        TxtNQtyProd.Location = New System.Drawing.Point(84, 147)
        TxtNQtyProd.MaxValue = 999999999999999.0R
        TxtNQtyProd.MinValue = 0.0R
        TxtNQtyProd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        TxtNQtyProd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneOff
        TxtNQtyProd.Name = "TxtNQtyProd"
        TxtNQtyProd.OpenHelpUp = False
        TxtNQtyProd.PinCode = False
        TxtNQtyProd.Size = New System.Drawing.Size(62, 21)
        TxtNQtyProd.TabIndex = 602
        TxtNQtyProd.TableName = ""
        TxtNQtyProd.Text = "0"
        TxtNQtyProd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblNQtyProd
        '
        LblNQtyProd.AutoSize = True
        LblNQtyProd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblNQtyProd.Location = New System.Drawing.Point(81, 129)
        LblNQtyProd.Name = "LblNQtyProd"
        LblNQtyProd.Size = New System.Drawing.Size(66, 15)
        LblNQtyProd.TabIndex = 603
        LblNQtyProd.Text = "Production"
        '
        'BtnConsRt
        '
        BtnConsRt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        BtnConsRt.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnConsRt.FlatAppearance.BorderSize = 2
        BtnConsRt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnConsRt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BtnConsRt.ImageKey = "(none)"
        BtnConsRt.Location = New System.Drawing.Point(56, 125)
        BtnConsRt.Margin = New System.Windows.Forms.Padding(0)
        BtnConsRt.Name = "BtnConsRt"
        BtnConsRt.Size = New System.Drawing.Size(25, 21)
        BtnConsRt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Control
        BtnConsRt.TabIndex = 601
        BtnConsRt.TabStop = False
        BtnConsRt.Text = "..."
        BtnConsRt.UseVisualStyleBackColor = False
        BtnConsRt.Visible = False
        '
        'PnlFormulaOthdet
        '
        PnlFormulaOthdet.Controls.Add(Me.ChkConLastRate)
        PnlFormulaOthdet.Location = New System.Drawing.Point(229, 146)
        PnlFormulaOthdet.Name = "PnlFormulaOthdet"
        PnlFormulaOthdet.Size = New System.Drawing.Size(274, 26)
        PnlFormulaOthdet.TabIndex = 677
        PnlFormulaOthdet.Visible = False
        '
        'ChkConLastRate
        '
        ChkConLastRate.AutoSize = True
        ChkConLastRate.BackColor = System.Drawing.Color.Transparent
        ChkConLastRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkConLastRate.Location = New System.Drawing.Point(13, 4)
        ChkConLastRate.Name = "ChkConLastRate"
        ChkConLastRate.Size = New System.Drawing.Size(260, 19)
        ChkConLastRate.TabIndex = 3
        ChkConLastRate.Text = "Take Last purchase rate for consumption ?"
        ChkConLastRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkConLastRate.UseVisualStyleBackColor = False
        '
        'PnlProdMargin
        '
        PnlProdMargin.BackColor = System.Drawing.Color.LightYellow
        PnlProdMargin.Controls.Add(Me.Label28)
        PnlProdMargin.Controls.Add(Me.Label25)
        PnlProdMargin.Controls.Add(Me.txtPMargin)
        PnlProdMargin.Controls.Add(Me.TxtPMTotAmt)
        PnlProdMargin.Location = New System.Drawing.Point(508, 155)
        PnlProdMargin.Name = "PnlProdMargin"
        PnlProdMargin.Size = New System.Drawing.Size(181, 64)
        PnlProdMargin.TabIndex = 676
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.Location = New System.Drawing.Point(71, 11)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(102, 15)
        Label28.TabIndex = 481
        Label28.Text = "Value with Margin"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.Location = New System.Drawing.Point(7, 11)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(58, 15)
        Label25.TabIndex = 480
        Label25.Text = "Margin %"
        '
        'txtPMargin
        '
        txtPMargin.ActiveBackColor = System.Drawing.Color.LightYellow
        txtPMargin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtPMargin.ActiveForeColor = System.Drawing.Color.Black
        txtPMargin.AllowHelp = False
        txtPMargin.AllowsNegative = False
        txtPMargin.AllowsSpaces = True
        txtPMargin.AllowType = False
        txtPMargin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        txtPMargin.BackColor = System.Drawing.Color.White
        txtPMargin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtPMargin.CharCase = False
        txtPMargin.conStr = Nothing
        txtPMargin.DecimalsPlaces = CType(2, Short)
        txtPMargin.EnableHelpButton = False
        txtPMargin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPMargin.ForeColor = System.Drawing.Color.Black
        txtPMargin.HasParentCntrl = True
        txtPMargin.HelpFieldName = ""
        txtPMargin.HelpImage = Nothing
        txtPMargin.HelpKeyField = ""
        txtPMargin.InActiveBackColor = System.Drawing.Color.White
        txtPMargin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtPMargin.InActiveForeColor = System.Drawing.Color.Black
        txtPMargin.Location = New System.Drawing.Point(15, 34)
        txtPMargin.MaxLength = 10
        txtPMargin.MaxValue = 999999999999999.0R
        txtPMargin.MinValue = 0.0R
        txtPMargin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        txtPMargin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneOff
        txtPMargin.Name = "txtPMargin"
        txtPMargin.OpenHelpUp = False
        txtPMargin.PinCode = False
        txtPMargin.Size = New System.Drawing.Size(43, 21)
        txtPMargin.TabIndex = 478
        txtPMargin.TableName = ""
        txtPMargin.Text = "0"
        txtPMargin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPMTotAmt
        '
        TxtPMTotAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPMTotAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPMTotAmt.ActiveForeColor = System.Drawing.Color.Black
        TxtPMTotAmt.AllowHelp = False
        TxtPMTotAmt.AllowsNegative = False
        TxtPMTotAmt.AllowsSpaces = True
        TxtPMTotAmt.AllowType = False
        TxtPMTotAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        TxtPMTotAmt.BackColor = System.Drawing.Color.Gainsboro
        TxtPMTotAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPMTotAmt.CharCase = False
        TxtPMTotAmt.conStr = Nothing
        TxtPMTotAmt.DecimalsPlaces = CType(3, Short)
        TxtPMTotAmt.Enabled = False
        TxtPMTotAmt.EnableHelpButton = False
        TxtPMTotAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPMTotAmt.ForeColor = System.Drawing.Color.Black
        TxtPMTotAmt.HasParentCntrl = True
        TxtPMTotAmt.HelpFieldName = ""
        TxtPMTotAmt.HelpImage = Nothing
        TxtPMTotAmt.HelpKeyField = ""
        TxtPMTotAmt.InActiveBackColor = System.Drawing.Color.White
        TxtPMTotAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPMTotAmt.InActiveForeColor = System.Drawing.Color.Black
        TxtPMTotAmt.Location = New System.Drawing.Point(71, 34)
        TxtPMTotAmt.MaxValue = 999999999999999.0R
        TxtPMTotAmt.MinValue = 0.0R
        TxtPMTotAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        TxtPMTotAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneOff
        TxtPMTotAmt.Name = "TxtPMTotAmt"
        TxtPMTotAmt.OpenHelpUp = False
        TxtPMTotAmt.PinCode = False
        TxtPMTotAmt.Size = New System.Drawing.Size(99, 21)
        TxtPMTotAmt.TabIndex = 479
        TxtPMTotAmt.TableName = ""
        TxtPMTotAmt.Text = "0"
        TxtPMTotAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGroup
        '
        TxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtGroup.ActiveForeColor = System.Drawing.Color.Black
        TxtGroup.AllowHelp = False
        TxtGroup.AllowsNegative = False
        TxtGroup.AllowsSpaces = True
        TxtGroup.AllowType = False
        TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        TxtGroup.BackColor = System.Drawing.Color.White
        TxtGroup.BlankRowAdd = True
        TxtGroup.CharCase = True
        TxtGroup.ChkAll = Nothing
        TxtGroup.conStr = Nothing
        TxtGroup.DbCondition = ""
        TxtGroup.DbFieldNames = New String() {"GNAME", "GCODE", "GSTRATE", "SRNO"}
        TxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        TxtGroup.DbGridHeadText = New String() {"Group Name", "Group Code", "GST Rate", "Srno"}
        TxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtGroup.DbSourceFile = "ACCDATA.mdb"
        TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.gtld
        TxtGroup.DbTableName = "GGROUP"
        TxtGroup.DecimalsPlaces = CType(0, Short)
        TxtGroup.EnableHelpButton = False
        TxtGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtGroup.ForeColor = System.Drawing.Color.Black
        TxtGroup.GrdHlp = Nothing
        TxtGroup.GridAllowSorted = True
        TxtGroup.HasParentCntrl = True
        TxtGroup.HelpFieldName = ""
        TxtGroup.HelpImage = Nothing
        TxtGroup.HelpKeyField = ""
        TxtGroup.InActiveBackColor = System.Drawing.Color.White
        TxtGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtGroup.InActiveForeColor = System.Drawing.Color.Black
        TxtGroup.Location = New System.Drawing.Point(150, 51)
        TxtGroup.MaxValue = 999999999999999.0R
        TxtGroup.MinValue = 0.0R
        TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneOff
        TxtGroup.Name = "TxtGroup"
        TxtGroup.OpenHelpUp = True
        TxtGroup.PinCode = False
        TxtGroup.ReadOnly = True
        TxtGroup.Size = New System.Drawing.Size(394, 21)
        TxtGroup.TabIndex = 1
        TxtGroup.TableName = ""
        TxtGroup.TxtSearch = Nothing
        TxtGroup.Visible = False
        '
        'LblGroup
        '
        LblGroup.AutoSize = True
        LblGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGroup.Location = New System.Drawing.Point(27, 54)
        LblGroup.Name = "LblGroup"
        LblGroup.Size = New System.Drawing.Size(81, 15)
        LblGroup.TabIndex = 675
        LblGroup.Text = "Goods Group"
        LblGroup.Visible = False
        '
        'btnEditGoods
        '
        btnEditGoods.BackColor = System.Drawing.Color.OldLace
        btnEditGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        btnEditGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        btnEditGoods.FlatAppearance.BorderSize = 0
        btnEditGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnEditGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnEditGoods.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        btnEditGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnEditGoods.ImageKey = "(none)"
        btnEditGoods.Location = New System.Drawing.Point(56, 96)
        btnEditGoods.Margin = New System.Windows.Forms.Padding(0)
        btnEditGoods.Name = "btnEditGoods"
        btnEditGoods.Size = New System.Drawing.Size(14, 24)
        btnEditGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Control
        btnEditGoods.TabIndex = 673
        btnEditGoods.Text = "~"
        btnEditGoods.UseVisualStyleBackColor = False
        '
        'btnAddGoods
        '
        btnAddGoods.BackColor = System.Drawing.Color.OldLace
        btnAddGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        btnAddGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        btnAddGoods.FlatAppearance.BorderSize = 0
        btnAddGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnAddGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnAddGoods.ForeColor = System.Drawing.Color.Green
        btnAddGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnAddGoods.ImageKey = "(none)"
        btnAddGoods.Location = New System.Drawing.Point(30, 96)
        btnAddGoods.Margin = New System.Windows.Forms.Padding(0)
        btnAddGoods.Name = "btnAddGoods"
        btnAddGoods.Size = New System.Drawing.Size(24, 24)
        btnAddGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Control
        btnAddGoods.TabIndex = 672
        btnAddGoods.Text = "+"
        btnAddGoods.UseVisualStyleBackColor = False
        '
        'DtDateCol
        '
        DtDateCol.ActiveBackColor = System.Drawing.Color.Yellow
        DtDateCol.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtDateCol.ActiveForeColor = System.Drawing.Color.Red
        DtDateCol.AllowBlank = True
        DtDateCol.CalOnUp = True
        DtDateCol.calVisible = True
        DtDateCol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtDateCol.ForeColor = System.Drawing.Color.Black
        DtDateCol.InActiveBackColor = System.Drawing.Color.White
        DtDateCol.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtDateCol.InActiveForeColor = System.Drawing.Color.Black
        DtDateCol.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtDateCol.Location = New System.Drawing.Point(346, 198)
        DtDateCol.Mask = "00/00/0000"
        DtDateCol.MaxDate = New Date(0L)
        DtDateCol.MinDate = New Date(0L)
        DtDateCol.Name = "DtDateCol"
        DtDateCol.ShowCalButton = True
        DtDateCol.Size = New System.Drawing.Size(69, 21)
        DtDateCol.TabIndex = 11
        DtDateCol.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtDateCol.ToolTipText = "Invalid Date !!"
        DtDateCol.ValidatingType = GetType(Date)
        DtDateCol.Visible = False
        '
        'TxtCh3
        '
        TxtCh3.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtCh3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtCh3.ActiveForeColor = System.Drawing.Color.Black
        TxtCh3.AllowHelp = False
        TxtCh3.AllowsNegative = False
        TxtCh3.AllowsSpaces = True
        TxtCh3.AllowType = False
        TxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        TxtCh3.CharCase = True
        TxtCh3.conStr = Nothing
        TxtCh3.DecimalsPlaces = CType(0, Short)
        TxtCh3.EnableHelpButton = False
        TxtCh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtCh3.ForeColor = System.Drawing.Color.Black
        TxtCh3.HasParentCntrl = True
        TxtCh3.HelpFieldName = ""
        TxtCh3.HelpImage = Nothing
        TxtCh3.HelpKeyField = ""
        TxtCh3.InActiveBackColor = System.Drawing.Color.White
        TxtCh3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtCh3.InActiveForeColor = System.Drawing.Color.Black
        TxtCh3.Location = New System.Drawing.Point(346, 198)
        TxtCh3.MaxValue = 999999999999999.0R
        TxtCh3.MinValue = 0.0R
        TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        TxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneOff
        TxtCh3.Name = "TxtCh3"
        TxtCh3.OpenHelpUp = False
        TxtCh3.PinCode = False
        TxtCh3.Size = New System.Drawing.Size(159, 21)
        TxtCh3.TabIndex = 11
        TxtCh3.TableName = ""
        TxtCh3.Visible = False
        '
        'LblCh3
        '
        LblCh3.BackColor = System.Drawing.Color.Transparent
        LblCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCh3.Location = New System.Drawing.Point(259, 201)
        LblCh3.Name = "LblCh3"
        LblCh3.Size = New System.Drawing.Size(82, 15)
        LblCh3.TabIndex = 671
        LblCh3.Text = "Label-2"
        LblCh3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblCh3.Visible = False
        '
        'LblCh2
        '
        LblCh2.BackColor = System.Drawing.Color.Transparent
        LblCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCh2.Location = New System.Drawing.Point(259, 176)
        LblCh2.Name = "LblCh2"
        LblCh2.Size = New System.Drawing.Size(82, 15)
        LblCh2.TabIndex = 670
        LblCh2.Text = "Label-1"
        LblCh2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblCh2.Visible = False
        '
        'TxtNFMGoods
        '
        TxtNFMGoods.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtNFMGoods.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNFMGoods.ActiveForeColor = System.Drawing.Color.Black
        TxtNFMGoods.AllowHelp = False
        TxtNFMGoods.AllowsNegative = False
        TxtNFMGoods.AllowsSpaces = True
        TxtNFMGoods.AllowType = False
        TxtNFMGoods.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NONE
        TxtNFMGoods.BackColor = System.Drawing.Color.White
        TxtNFMGoods.BlankRowAdd = False
        TxtNFMGoods.CharCase = True
        TxtNFMGoods.ChkAll = Nothing
        TxtNFMGoods.conStr = Nothing
        TxtNFMGoods.DbCondition = ""
        TxtNFMGoods.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        TxtNFMGoods.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        TxtNFMGoods.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        TxtNFMGoods.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtNFMGoods.DbSourceFile = "ACCYEAR.mdb"
        TxtNFMGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.mdb
        TxtNFMGoods.DbTableName = "GFMMAST"
        TxtNFMGoods.DecimalsPlaces = CType(0, Short)
        TxtNFMGoods.EnableHelpButton = False
        TxtNFMGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtNFMGoods.ForeColor = System.Drawing.Color.Black
        TxtNFMGoods.GrdHlp = Nothing
        TxtNFMGoods.GridAllowSorted = True
        TxtNFMGoods.HasParentCntrl = True
        TxtNFMGoods.HelpFieldName = ""
        TxtNFMGoods.HelpImage = Nothing
        TxtNFMGoods.HelpKeyField = ""
        TxtNFMGoods.InActiveBackColor = System.Drawing.Color.White
        TxtNFMGoods.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    End Sub

End Class
End Namespace
