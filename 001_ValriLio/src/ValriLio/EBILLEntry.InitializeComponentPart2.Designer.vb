Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtMCESS.ForeColor = System.Drawing.Color.Black
        Me.txtMCESS.HasParentCntrl = True
        Me.txtMCESS.HelpFieldName = ""
        Me.txtMCESS.HelpImage = Nothing
        Me.txtMCESS.HelpKeyField = ""
        Me.txtMCESS.InActiveBackColor = System.Drawing.Color.White
        Me.txtMCESS.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMCESS.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMCESS.Location = New System.Drawing.Point(621, 22)
        Me.txtMCESS.MaxValue = 999999999999999.0R
        Me.txtMCESS.MinValue = 0R
        Me.txtMCESS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMCESS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtMCESS.Name = "txtMCESS"
        Me.txtMCESS.OpenHelpUp = False
        Me.txtMCESS.PinCode = False
        Me.txtMCESS.ReadOnly = True
        Me.txtMCESS.Size = New System.Drawing.Size(73, 21)
        Me.txtMCESS.TabIndex = 40
        Me.txtMCESS.TableName = ""
        Me.txtMCESS.TabStop = False
        Me.txtMCESS.Text = "0.00"
        Me.txtMCESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(495, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 14)
        Me.Label30.TabIndex = 486
        Me.Label30.Text = "CGST"
        '
        'txtMSGST
        '
        Me.txtMSGST.ActiveBackColor = System.Drawing.Color.White
        Me.txtMSGST.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMSGST.AllowHelp = False
        Me.txtMSGST.AllowsNegative = False
        Me.txtMSGST.AllowsSpaces = True
        Me.txtMSGST.AllowType = False
        Me.txtMSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtMSGST.BackColor = System.Drawing.Color.White
        Me.txtMSGST.CharCase = True
        Me.txtMSGST.conStr = Nothing
        Me.txtMSGST.DecimalsPlaces = CType(2, Short)
        Me.txtMSGST.Enabled = False
        Me.txtMSGST.EnableHelpButton = False
        Me.txtMSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSGST.ForeColor = System.Drawing.Color.Black
        Me.txtMSGST.HasParentCntrl = True
        Me.txtMSGST.HelpFieldName = ""
        Me.txtMSGST.HelpImage = Nothing
        Me.txtMSGST.HelpKeyField = ""
        Me.txtMSGST.InActiveBackColor = System.Drawing.Color.White
        Me.txtMSGST.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMSGST.Location = New System.Drawing.Point(539, 22)
        Me.txtMSGST.MaxValue = 999999999999999.0R
        Me.txtMSGST.MinValue = 0R
        Me.txtMSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtMSGST.Name = "txtMSGST"
        Me.txtMSGST.OpenHelpUp = False
        Me.txtMSGST.PinCode = False
        Me.txtMSGST.ReadOnly = True
        Me.txtMSGST.Size = New System.Drawing.Size(73, 21)
        Me.txtMSGST.TabIndex = 39
        Me.txtMSGST.TableName = ""
        Me.txtMSGST.TabStop = False
        Me.txtMSGST.Text = "0.00"
        Me.txtMSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(577, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 14)
        Me.Label31.TabIndex = 487
        Me.Label31.Text = "SGST"
        '
        'txtMCGST
        '
        Me.txtMCGST.ActiveBackColor = System.Drawing.Color.White
        Me.txtMCGST.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMCGST.AllowHelp = False
        Me.txtMCGST.AllowsNegative = False
        Me.txtMCGST.AllowsSpaces = True
        Me.txtMCGST.AllowType = False
        Me.txtMCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtMCGST.BackColor = System.Drawing.Color.White
        Me.txtMCGST.CharCase = True
        Me.txtMCGST.conStr = Nothing
        Me.txtMCGST.DecimalsPlaces = CType(2, Short)
        Me.txtMCGST.Enabled = False
        Me.txtMCGST.EnableHelpButton = False
        Me.txtMCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMCGST.ForeColor = System.Drawing.Color.Black
        Me.txtMCGST.HasParentCntrl = True
        Me.txtMCGST.HelpFieldName = ""
        Me.txtMCGST.HelpImage = Nothing
        Me.txtMCGST.HelpKeyField = ""
        Me.txtMCGST.InActiveBackColor = System.Drawing.Color.White
        Me.txtMCGST.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMCGST.Location = New System.Drawing.Point(457, 22)
        Me.txtMCGST.MaxValue = 999999999999999.0R
        Me.txtMCGST.MinValue = 0R
        Me.txtMCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtMCGST.Name = "txtMCGST"
        Me.txtMCGST.OpenHelpUp = False
        Me.txtMCGST.PinCode = False
        Me.txtMCGST.ReadOnly = True
        Me.txtMCGST.Size = New System.Drawing.Size(73, 21)
        Me.txtMCGST.TabIndex = 38
        Me.txtMCGST.TableName = ""
        Me.txtMCGST.TabStop = False
        Me.txtMCGST.Text = "0.00"
        Me.txtMCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(660, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 14)
        Me.Label32.TabIndex = 487
        Me.Label32.Text = "CESS"
        '
        'txtMIGST
        '
        Me.txtMIGST.ActiveBackColor = System.Drawing.Color.White
        Me.txtMIGST.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMIGST.AllowHelp = False
        Me.txtMIGST.AllowsNegative = False
        Me.txtMIGST.AllowsSpaces = True
        Me.txtMIGST.AllowType = False
        Me.txtMIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtMIGST.BackColor = System.Drawing.Color.White
        Me.txtMIGST.CharCase = True
        Me.txtMIGST.conStr = Nothing
        Me.txtMIGST.DecimalsPlaces = CType(2, Short)
        Me.txtMIGST.Enabled = False
        Me.txtMIGST.EnableHelpButton = False
        Me.txtMIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMIGST.ForeColor = System.Drawing.Color.Black
        Me.txtMIGST.HasParentCntrl = True
        Me.txtMIGST.HelpFieldName = ""
        Me.txtMIGST.HelpImage = Nothing
        Me.txtMIGST.HelpKeyField = ""
        Me.txtMIGST.InActiveBackColor = System.Drawing.Color.White
        Me.txtMIGST.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMIGST.Location = New System.Drawing.Point(375, 22)
        Me.txtMIGST.MaxValue = 999999999999999.0R
        Me.txtMIGST.MinValue = 0R
        Me.txtMIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtMIGST.Name = "txtMIGST"
        Me.txtMIGST.OpenHelpUp = False
        Me.txtMIGST.PinCode = False
        Me.txtMIGST.ReadOnly = True
        Me.txtMIGST.Size = New System.Drawing.Size(73, 21)
        Me.txtMIGST.TabIndex = 37
        Me.txtMIGST.TableName = ""
        Me.txtMIGST.TabStop = False
        Me.txtMIGST.Text = "0.00"
        Me.txtMIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(705, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(77, 14)
        Me.Label33.TabIndex = 488
        Me.Label33.Text = "TOTAL VALUE"
        '
        'txtMTotalVal
        '
        Me.txtMTotalVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtMTotalVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMTotalVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMTotalVal.AllowHelp = False
        Me.txtMTotalVal.AllowsNegative = False
        Me.txtMTotalVal.AllowsSpaces = True
        Me.txtMTotalVal.AllowType = False
        Me.txtMTotalVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtMTotalVal.BackColor = System.Drawing.Color.OldLace
        Me.txtMTotalVal.CharCase = True
        Me.txtMTotalVal.conStr = Nothing
        Me.txtMTotalVal.DecimalsPlaces = CType(2, Short)
        Me.txtMTotalVal.Enabled = False
        Me.txtMTotalVal.EnableHelpButton = False
        Me.txtMTotalVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMTotalVal.ForeColor = System.Drawing.Color.Black
        Me.txtMTotalVal.HasParentCntrl = True
        Me.txtMTotalVal.HelpFieldName = ""
        Me.txtMTotalVal.HelpImage = Nothing
        Me.txtMTotalVal.HelpKeyField = ""
        Me.txtMTotalVal.InActiveBackColor = System.Drawing.Color.White
        Me.txtMTotalVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMTotalVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMTotalVal.Location = New System.Drawing.Point(703, 22)
        Me.txtMTotalVal.MaxValue = 999999999999999.0R
        Me.txtMTotalVal.MinValue = 0R
        Me.txtMTotalVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMTotalVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtMTotalVal.Name = "txtMTotalVal"
        Me.txtMTotalVal.OpenHelpUp = False
        Me.txtMTotalVal.PinCode = False
        Me.txtMTotalVal.ReadOnly = True
        Me.txtMTotalVal.Size = New System.Drawing.Size(82, 21)
        Me.txtMTotalVal.TabIndex = 41
        Me.txtMTotalVal.TableName = ""
        Me.txtMTotalVal.Text = "0.00"
        Me.txtMTotalVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(218, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 14)
        Me.Label34.TabIndex = 489
        Me.Label34.Text = "DISCOUNT "
        '
        'txtMDiscount
        '
        Me.txtMDiscount.ActiveBackColor = System.Drawing.Color.White
        Me.txtMDiscount.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMDiscount.ActiveForeColor = System.Drawing.Color.Black
        Me.txtMDiscount.AllowHelp = False
        Me.txtMDiscount.AllowsNegative = False
        Me.txtMDiscount.AllowsSpaces = True
        Me.txtMDiscount.AllowType = False
        Me.txtMDiscount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtMDiscount.BackColor = System.Drawing.Color.White
        Me.txtMDiscount.CharCase = True
        Me.txtMDiscount.conStr = Nothing
        Me.txtMDiscount.DecimalsPlaces = CType(2, Short)
        Me.txtMDiscount.Enabled = False
        Me.txtMDiscount.EnableHelpButton = False
        Me.txtMDiscount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtMDiscount.HasParentCntrl = True
        Me.txtMDiscount.HelpFieldName = ""
        Me.txtMDiscount.HelpImage = Nothing
        Me.txtMDiscount.HelpKeyField = ""
        Me.txtMDiscount.InActiveBackColor = System.Drawing.Color.White
        Me.txtMDiscount.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMDiscount.InActiveForeColor = System.Drawing.Color.Black
        Me.txtMDiscount.Location = New System.Drawing.Point(217, 22)
        Me.txtMDiscount.MaxValue = 999999999999999.0R
        Me.txtMDiscount.MinValue = 0R
        Me.txtMDiscount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txtMDiscount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtMDiscount.Name = "txtMDiscount"
        Me.txtMDiscount.OpenHelpUp = False
        Me.txtMDiscount.PinCode = False
        Me.txtMDiscount.ReadOnly = True
        Me.txtMDiscount.Size = New System.Drawing.Size(62, 21)
        Me.txtMDiscount.TabIndex = 35
        Me.txtMDiscount.TableName = ""
        Me.txtMDiscount.TabStop = False
        Me.txtMDiscount.Text = "0.00"
        Me.txtMDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgMGrid
        '
        Me.dgMGrid.AllowUserToAddRows = False
        Me.dgMGrid.AllowUserToDeleteRows = False
        Me.dgMGrid.AllowUserToOrderColumns = True
        Me.dgMGrid.AllowUserToResizeRows = False
        Me.dgMGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgMGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgMGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgMGrid.ColumnHeadersHeight = 30
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMGrid.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgMGrid.EnableHeadersVisualStyles = False
        Me.dgMGrid.Location = New System.Drawing.Point(6, 5)
        Me.dgMGrid.MultiSelect = False
        Me.dgMGrid.Name = "dgMGrid"
        Me.dgMGrid.RowHeadersVisible = False
        Me.dgMGrid.Size = New System.Drawing.Size(770, 367)
        Me.dgMGrid.TabIndex = 89
        '
        'pnlMEntry
        '
        Me.pnlMEntry.BackColor = System.Drawing.Color.White
        Me.pnlMEntry.Controls.Add(Me.lblSubsupplyTypeOther)
        Me.pnlMEntry.Controls.Add(Me.cmbTransactionType)
        Me.pnlMEntry.Controls.Add(Me.lblTransactionType)
        Me.pnlMEntry.Controls.Add(Me.txtTransName)
        Me.pnlMEntry.Controls.Add(Me.txtTransGSTIN)
        Me.pnlMEntry.Controls.Add(Me.txtDocNo)
        Me.pnlMEntry.Controls.Add(Me.dtDocDate)
        Me.pnlMEntry.Controls.Add(Me.Label18)
        Me.pnlMEntry.Controls.Add(Me.txtDistance)
        Me.pnlMEntry.Controls.Add(Me.Label39)
        Me.pnlMEntry.Controls.Add(Me.Label38)
        Me.pnlMEntry.Controls.Add(Me.lblTransGSTIN)
        Me.pnlMEntry.Controls.Add(Me.dtEBillDate)
        Me.pnlMEntry.Controls.Add(Me.BtnTransHelp)
        Me.pnlMEntry.Controls.Add(Me.lblDocDate)
        Me.pnlMEntry.Controls.Add(Me.lblDocNo)
        Me.pnlMEntry.Controls.Add(Me.txtEBillNo)
        Me.pnlMEntry.Controls.Add(Me.Label20)
        Me.pnlMEntry.Controls.Add(Me.cmbSupplyType)
        Me.pnlMEntry.Controls.Add(Me.lblTransName)
        Me.pnlMEntry.Controls.Add(Me.LblInward)
        Me.pnlMEntry.Controls.Add(Me.cmbDocType)
        Me.pnlMEntry.Controls.Add(Me.cmbSubSupplyType)
        Me.pnlMEntry.Controls.Add(Me.Label3)
        Me.pnlMEntry.Controls.Add(Me.Label2)
        Me.pnlMEntry.Controls.Add(Me.pnlPartyDet)
        Me.pnlMEntry.Controls.Add(Me.txtSubSupplyTypeOther)
        Me.pnlMEntry.Controls.Add(Me.pnlCGrid)
        Me.pnlMEntry.Controls.Add(Me.PnlCEntry)
        Me.pnlMEntry.Location = New System.Drawing.Point(-1, 28)
        Me.pnlMEntry.Name = "pnlMEntry"
        Me.pnlMEntry.Size = New System.Drawing.Size(782, 470)
        Me.pnlMEntry.TabIndex = 478
        Me.pnlMEntry.Visible = False
        '
        'lblSubsupplyTypeOther
        '
        Me.lblSubsupplyTypeOther.AutoSize = True
        Me.lblSubsupplyTypeOther.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubsupplyTypeOther.ForeColor = System.Drawing.Color.Maroon
        Me.lblSubsupplyTypeOther.Location = New System.Drawing.Point(28, 58)
        Me.lblSubsupplyTypeOther.Name = "lblSubsupplyTypeOther"
        Me.lblSubsupplyTypeOther.Size = New System.Drawing.Size(60, 14)
        Me.lblSubsupplyTypeOther.TabIndex = 844
        Me.lblSubsupplyTypeOther.Text = "OTHERS ..."
        '
        'cmbTransactionType
        '
        Me.cmbTransactionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTransactionType.FormattingEnabled = True
        Me.cmbTransactionType.Items.AddRange(New Object() {"Select", "Regular", "Bill To-Ship To", "Bill From-Dispatch From", "Combination of 2 and 3"})
        Me.cmbTransactionType.Location = New System.Drawing.Point(643, 54)
        Me.cmbTransactionType.Name = "cmbTransactionType"
        Me.cmbTransactionType.Size = New System.Drawing.Size(109, 22)
        Me.cmbTransactionType.TabIndex = 841
        '
        'lblTransactionType
        '
        Me.lblTransactionType.AutoSize = True
        Me.lblTransactionType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransactionType.ForeColor = System.Drawing.Color.Maroon
        Me.lblTransactionType.Location = New System.Drawing.Point(534, 58)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Size = New System.Drawing.Size(109, 14)
        Me.lblTransactionType.TabIndex = 842
        Me.lblTransactionType.Text = "TRANSACTION TYPE"
        '
        'txtTransName
        '
        Me.txtTransName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTransName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTransName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTransName.AllowHelp = False
        Me.txtTransName.AllowsNegative = False
        Me.txtTransName.AllowsSpaces = True
        Me.txtTransName.AllowType = False
        Me.txtTransName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTransName.BackColor = System.Drawing.Color.White
        Me.txtTransName.BlankRowAdd = False
        Me.txtTransName.CharCase = True
        Me.txtTransName.ChkAll = Nothing
        Me.txtTransName.conStr = Nothing
        Me.txtTransName.DbCondition = "TYPE=25"
        Me.txtTransName.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "TYPE", "SRNO"}
        Me.txtTransName.DbFieldWidth = New Integer() {350, 120, 150, 1, 1}
        Me.txtTransName.DbGridHeadText = New String() {"Agent A/c", "A/c Type", "GSTIN", "Type", "Srno"}
        Me.txtTransName.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.txtTransName.DbSourceFile = "ACCYEAR.mdb"
        Me.txtTransName.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessTy
        Me.txtTransName.DbTableName = "BALANCE"
        Me.txtTransName.DecimalsPlaces = CType(0, Short)
        Me.txtTransName.EnableHelpButton = False
        Me.txtTransName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransName.ForeColor = System.Drawing.Color.Black
        Me.txtTransName.GrdHlp = Nothing
        Me.txtTransName.GridAllowSorted = True
        Me.txtTransName.HasParentCntrl = True
        Me.txtTransName.HelpFieldName = ""
        Me.txtTransName.HelpImage = Nothing
        Me.txtTransName.HelpKeyField = ""
        Me.txtTransName.InActiveBackColor = System.Drawing.Color.White
        Me.txtTransName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTransName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTransName.Location = New System.Drawing.Point(38, 248)
        Me.txtTransName.MaxValue = 999999999999999.0R
        Me.txtTransName.MinValue = 0R
        Me.txtTransName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtTransName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtTransName.Name = "txtTransName"
        Me.txtTransName.OpenHelpUp = False
        Me.txtTransName.PinCode = False
        Me.txtTransName.ReadOnly = True
        Me.txtTransName.Size = New System.Drawing.Size(412, 21)
        Me.txtTransName.TabIndex = 8
        Me.txtTransName.TableName = ""
        Me.txtTransName.TxtSearch = Nothing
        '
        'txtTransGSTIN
        '
        Me.txtTransGSTIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTransGSTIN.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTransGSTIN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTransGSTIN.AllowHelp = False
        Me.txtTransGSTIN.AllowsNegative = False
        Me.txtTransGSTIN.AllowsSpaces = True
        Me.txtTransGSTIN.AllowType = False
        Me.txtTransGSTIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTransGSTIN.CharCase = True
        Me.txtTransGSTIN.conStr = Nothing
        Me.txtTransGSTIN.DecimalsPlaces = CType(0, Short)
        Me.txtTransGSTIN.EnableHelpButton = False
        Me.txtTransGSTIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransGSTIN.ForeColor = System.Drawing.Color.Black
        Me.txtTransGSTIN.HasParentCntrl = True
        Me.txtTransGSTIN.HelpFieldName = ""
        Me.txtTransGSTIN.HelpImage = Nothing
        Me.txtTransGSTIN.HelpKeyField = ""
        Me.txtTransGSTIN.InActiveBackColor = System.Drawing.Color.White
        Me.txtTransGSTIN.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTransGSTIN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTransGSTIN.Location = New System.Drawing.Point(494, 248)
        Me.txtTransGSTIN.MaxValue = 999999999999999.0R
        Me.txtTransGSTIN.MinValue = 0R
        Me.txtTransGSTIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtTransGSTIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtTransGSTIN.Name = "txtTransGSTIN"
        Me.txtTransGSTIN.OpenHelpUp = False
        Me.txtTransGSTIN.PinCode = False
        Me.txtTransGSTIN.Size = New System.Drawing.Size(127, 21)
        Me.txtTransGSTIN.TabIndex = 9
        Me.txtTransGSTIN.TableName = ""
        '
        'txtDocNo
        '
        Me.txtDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDocNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDocNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDocNo.AllowHelp = False
        Me.txtDocNo.AllowsNegative = False
        Me.txtDocNo.AllowsSpaces = True
        Me.txtDocNo.AllowType = False
        Me.txtDocNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtDocNo.CharCase = True
        Me.txtDocNo.conStr = Nothing
        Me.txtDocNo.DecimalsPlaces = CType(0, Short)
        Me.txtDocNo.EnableHelpButton = False
        Me.txtDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocNo.ForeColor = System.Drawing.Color.Black
        Me.txtDocNo.HasParentCntrl = True
        Me.txtDocNo.HelpFieldName = ""
        Me.txtDocNo.HelpImage = Nothing
        Me.txtDocNo.HelpKeyField = ""
        Me.txtDocNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtDocNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDocNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDocNo.Location = New System.Drawing.Point(343, 30)
        Me.txtDocNo.MaxValue = 999999999999999.0R
        Me.txtDocNo.MinValue = 0R
        Me.txtDocNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtDocNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtDocNo.Name = "txtDocNo"
        Me.txtDocNo.OpenHelpUp = False
        Me.txtDocNo.PinCode = False
        Me.txtDocNo.Size = New System.Drawing.Size(69, 21)
        Me.txtDocNo.TabIndex = 5
        Me.txtDocNo.TableName = ""
        '
        'dtDocDate
        '
        Me.dtDocDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDocDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtDocDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDocDate.AllowBlank = True
        Me.dtDocDate.CalOnUp = False
        Me.dtDocDate.calVisible = True
        Me.dtDocDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDocDate.ForeColor = System.Drawing.Color.Black
        Me.dtDocDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtDocDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtDocDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDocDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDocDate.Location = New System.Drawing.Point(343, 55)
        Me.dtDocDate.Mask = "00/00/0000"
        Me.dtDocDate.MaxDate = New Date(CType(0, Long))
        Me.dtDocDate.MinDate = New Date(CType(0, Long))
        Me.dtDocDate.Name = "dtDocDate"
        Me.dtDocDate.ShowCalButton = True
        Me.dtDocDate.Size = New System.Drawing.Size(69, 21)
        Me.dtDocDate.TabIndex = 6
        Me.dtDocDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDocDate.ToolTipText = "Invalid Date !!"
        Me.dtDocDate.ValidatingType = GetType(Date)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(617, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(133, 14)
        Me.Label18.TabIndex = 653
        Me.Label18.Text = "APPRX. DISTANCE (in KM)"
        '
        'txtDistance
        '
        Me.txtDistance.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDistance.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDistance.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDistance.AllowHelp = False
        Me.txtDistance.AllowsNegative = False
        Me.txtDistance.AllowsSpaces = True
        Me.txtDistance.AllowType = False
        Me.txtDistance.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtDistance.CharCase = True
        Me.txtDistance.conStr = Nothing
        Me.txtDistance.DecimalsPlaces = CType(0, Short)
        Me.txtDistance.EnableHelpButton = False
        Me.txtDistance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistance.ForeColor = System.Drawing.Color.Black
        Me.txtDistance.HasParentCntrl = True
        Me.txtDistance.HelpFieldName = ""
        Me.txtDistance.HelpImage = Nothing
        Me.txtDistance.HelpKeyField = ""
        Me.txtDistance.InActiveBackColor = System.Drawing.Color.White
        Me.txtDistance.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtDistance.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDistance.Location = New System.Drawing.Point(693, 248)
        Me.txtDistance.MaxValue = 999999999999999.0R
        Me.txtDistance.MinValue = 0R
        Me.txtDistance.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtDistance.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtDistance.Name = "txtDistance"
        Me.txtDistance.OpenHelpUp = False
        Me.txtDistance.PinCode = False
        Me.txtDistance.Size = New System.Drawing.Size(52, 21)
        Me.txtDistance.TabIndex = 10
        Me.txtDistance.TableName = ""
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.OldLace
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(459, 4)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(316, 17)
        Me.Label39.TabIndex = 701
        Me.Label39.Text = "GENERATED EWAY BILL"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(670, 27)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 14)
        Me.Label38.TabIndex = 695
        Me.Label38.Text = "DATE"
        '
        'lblTransGSTIN
        '
        Me.lblTransGSTIN.AutoSize = True
        Me.lblTransGSTIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransGSTIN.Location = New System.Drawing.Point(491, 232)
        Me.lblTransGSTIN.Name = "lblTransGSTIN"
        Me.lblTransGSTIN.Size = New System.Drawing.Size(94, 14)
        Me.lblTransGSTIN.TabIndex = 659
        Me.lblTransGSTIN.Text = "TRANSPORTER ID"
        '
        'dtEBillDate
        '
        Me.dtEBillDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtEBillDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtEBillDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtEBillDate.AllowBlank = True
        Me.dtEBillDate.CalOnUp = False
        Me.dtEBillDate.calVisible = True
        Me.dtEBillDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEBillDate.ForeColor = System.Drawing.Color.Black
        Me.dtEBillDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtEBillDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtEBillDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtEBillDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtEBillDate.Location = New System.Drawing.Point(707, 24)
        Me.dtEBillDate.Mask = "00/00/0000"
        Me.dtEBillDate.MaxDate = New Date(CType(0, Long))
        Me.dtEBillDate.MinDate = New Date(CType(0, Long))
        Me.dtEBillDate.Name = "dtEBillDate"
        Me.dtEBillDate.ShowCalButton = True
        Me.dtEBillDate.Size = New System.Drawing.Size(69, 21)
        Me.dtEBillDate.TabIndex = 26
        Me.dtEBillDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtEBillDate.ToolTipText = "Invalid Date !!"
        Me.dtEBillDate.ValidatingType = GetType(Date)
        '
        'BtnTransHelp
        '
        Me.BtnTransHelp.Location = New System.Drawing.Point(422, 248)
        Me.BtnTransHelp.Name = "BtnTransHelp"
        Me.BtnTransHelp.Size = New System.Drawing.Size(27, 20)
        Me.BtnTransHelp.TabIndex = 1
        Me.BtnTransHelp.TabStop = False
        Me.BtnTransHelp.Text = "F1"
        Me.BtnTransHelp.UseVisualStyleBackColor = True
        Me.BtnTransHelp.Visible = False
        '
        'lblDocDate
        '
        Me.lblDocDate.AutoSize = True
        Me.lblDocDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocDate.ForeColor = System.Drawing.Color.Maroon
        Me.lblDocDate.Location = New System.Drawing.Point(246, 58)
        Me.lblDocDate.Name = "lblDocDate"
        Me.lblDocDate.Size = New System.Drawing.Size(92, 14)
        Me.lblDocDate.TabIndex = 654
        Me.lblDocDate.Text = "DOCUMENT DATE"
        '
        'lblDocNo
        '
        Me.lblDocNo.AutoSize = True
        Me.lblDocNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocNo.ForeColor = System.Drawing.Color.Maroon
        Me.lblDocNo.Location = New System.Drawing.Point(246, 33)
        Me.lblDocNo.Name = "lblDocNo"
        Me.lblDocNo.Size = New System.Drawing.Size(84, 14)
        Me.lblDocNo.TabIndex = 653
        Me.lblDocNo.Text = "DOCUMENT NO."
        '
        'txtEBillNo
        '
        Me.txtEBillNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEBillNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEBillNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEBillNo.AllowHelp = False
        Me.txtEBillNo.AllowsNegative = False
        Me.txtEBillNo.AllowsSpaces = True
        Me.txtEBillNo.AllowType = False
        Me.txtEBillNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtEBillNo.CharCase = True
        Me.txtEBillNo.conStr = Nothing
        Me.txtEBillNo.DecimalsPlaces = CType(0, Short)
        Me.txtEBillNo.EnableHelpButton = False
        Me.txtEBillNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEBillNo.ForeColor = System.Drawing.Color.Black
        Me.txtEBillNo.HasParentCntrl = True
        Me.txtEBillNo.HelpFieldName = ""
        Me.txtEBillNo.HelpImage = Nothing
        Me.txtEBillNo.HelpKeyField = ""
        Me.txtEBillNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtEBillNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEBillNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEBillNo.Location = New System.Drawing.Point(540, 24)
        Me.txtEBillNo.MaxValue = 999999999999999.0R
        Me.txtEBillNo.MinValue = 0R
        Me.txtEBillNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtEBillNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtEBillNo.Name = "txtEBillNo"
        Me.txtEBillNo.OpenHelpUp = False
        Me.txtEBillNo.PinCode = False
        Me.txtEBillNo.Size = New System.Drawing.Size(120, 21)
        Me.txtEBillNo.TabIndex = 25
        Me.txtEBillNo.TableName = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(454, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 14)
        Me.Label20.TabIndex = 691
        Me.Label20.Text = "EWAY BILL NO."
        '
        'cmbSupplyType
        '
        Me.cmbSupplyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupplyType.FormattingEnabled = True
        Me.cmbSupplyType.Items.AddRange(New Object() {"Select", "Outward", "Inward"})
        Me.cmbSupplyType.Location = New System.Drawing.Point(131, 5)
        Me.cmbSupplyType.Name = "cmbSupplyType"
        Me.cmbSupplyType.Size = New System.Drawing.Size(109, 22)
        Me.cmbSupplyType.TabIndex = 1
        '
        'lblTransName
        '
        Me.lblTransName.AutoSize = True
        Me.lblTransName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransName.Location = New System.Drawing.Point(35, 232)
        Me.lblTransName.Name = "lblTransName"
        Me.lblTransName.Size = New System.Drawing.Size(114, 14)
        Me.lblTransName.TabIndex = 662
        Me.lblTransName.Text = "TRANSPORTER NAME"
        '
        'LblInward
        '
        Me.LblInward.AutoSize = True
        Me.LblInward.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInward.ForeColor = System.Drawing.Color.Maroon
        Me.LblInward.Location = New System.Drawing.Point(28, 9)
        Me.LblInward.Name = "LblInward"
        Me.LblInward.Size = New System.Drawing.Size(75, 14)
        Me.LblInward.TabIndex = 650
        Me.LblInward.Text = "SUPPLY TYPE"
        '
        'cmbDocType
        '
        Me.cmbDocType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDocType.FormattingEnabled = True
        Me.cmbDocType.Items.AddRange(New Object() {"Select", "Tax Invoice", "Bill of Supply", "Bill of Entry", "Challan", "Credit Note", "Others"})
        Me.cmbDocType.Location = New System.Drawing.Point(343, 6)
        Me.cmbDocType.Name = "cmbDocType"
        Me.cmbDocType.Size = New System.Drawing.Size(109, 22)
        Me.cmbDocType.TabIndex = 4
        '
        'cmbSubSupplyType
        '
        Me.cmbSubSupplyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSubSupplyType.FormattingEnabled = True
        Me.cmbSubSupplyType.Items.AddRange(New Object() {"Select", "Supply", "Import", "Export", "Job Work", "For Own Use", "Job work Returns", "Sales Return", "Others", "SKD/CKD", "Line Sales", "Recipient Not Known", "Exhibition or Fairs"})
        Me.cmbSubSupplyType.Location = New System.Drawing.Point(131, 29)
        Me.cmbSubSupplyType.Name = "cmbSubSupplyType"
        Me.cmbSubSupplyType.Size = New System.Drawing.Size(109, 22)
        Me.cmbSubSupplyType.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(246, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 14)
        Me.Label3.TabIndex = 503
        Me.Label3.Text = "DOCUMENT TYPE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(28, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 14)
        Me.Label2.TabIndex = 503
        Me.Label2.Text = "SUB SUPPLY TYPE"
        '
        'pnlPartyDet
        '
        Me.pnlPartyDet.Controls.Add(Me.pnlConsigAddress)
        Me.pnlPartyDet.Controls.Add(Me.Panel3)
        Me.pnlPartyDet.Location = New System.Drawing.Point(32, 80)
        Me.pnlPartyDet.Name = "pnlPartyDet"
        Me.pnlPartyDet.Size = New System.Drawing.Size(720, 149)
        Me.pnlPartyDet.TabIndex = 7
        '
        'pnlConsigAddress
        '
        Me.pnlConsigAddress.BackColor = System.Drawing.Color.Ivory
        Me.pnlConsigAddress.Controls.Add(Me.txtCName)
        Me.pnlConsigAddress.Controls.Add(Me.Label45)
        Me.pnlConsigAddress.Controls.Add(Me.Label37)
        Me.pnlConsigAddress.Controls.Add(Me.Label8)
        Me.pnlConsigAddress.Controls.Add(Me.txtCPlace)
        Me.pnlConsigAddress.Controls.Add(Me.cmbShipState)
        Me.pnlConsigAddress.Controls.Add(Me.Label9)
        Me.pnlConsigAddress.Controls.Add(Me.Label10)
        Me.pnlConsigAddress.Controls.Add(Me.Label11)
        Me.pnlConsigAddress.Controls.Add(Me.txtCPin)
        Me.pnlConsigAddress.Controls.Add(Me.Label12)
        Me.pnlConsigAddress.Controls.Add(Me.Label14)
        Me.pnlConsigAddress.Controls.Add(Me.txtCGSTIN)
        Me.pnlConsigAddress.Controls.Add(Me.Label13)
        Me.pnlConsigAddress.Controls.Add(Me.txtCAdd1)
        Me.pnlConsigAddress.Controls.Add(Me.txtCAdd2)
        Me.pnlConsigAddress.Controls.Add(Me.cmbCState)
        Me.pnlConsigAddress.Controls.Add(Me.btnCHelp)
        Me.pnlConsigAddress.Controls.Add(Me.txtCId)
        Me.pnlConsigAddress.Location = New System.Drawing.Point(367, 3)
        Me.pnlConsigAddress.Name = "pnlConsigAddress"
        Me.pnlConsigAddress.Size = New System.Drawing.Size(347, 144)
        Me.pnlConsigAddress.TabIndex = 2
        '
        'txtCName
        '
        Me.txtCName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCName.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCName.AllowHelp = False
        Me.txtCName.AllowsNegative = False
        Me.txtCName.AllowsSpaces = True
        Me.txtCName.AllowType = False
        Me.txtCName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCName.BackColor = System.Drawing.Color.White
        Me.txtCName.CharCase = True
        Me.txtCName.conStr = Nothing
        Me.txtCName.DecimalsPlaces = CType(0, Short)
        Me.txtCName.EnableHelpButton = False
        Me.txtCName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCName.ForeColor = System.Drawing.Color.Black
        Me.txtCName.HasParentCntrl = True
        Me.txtCName.HelpFieldName = ""
        Me.txtCName.HelpImage = Nothing
        Me.txtCName.HelpKeyField = ""
        Me.txtCName.InActiveBackColor = System.Drawing.Color.White
        Me.txtCName.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCName.Location = New System.Drawing.Point(75, 23)
        Me.txtCName.MaxValue = 999999999999999.0R
        Me.txtCName.MinValue = 0R
        Me.txtCName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtCName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtCName.Name = "txtCName"
        Me.txtCName.OpenHelpUp = False
        Me.txtCName.PinCode = False
        Me.txtCName.Size = New System.Drawing.Size(263, 21)
        Me.txtCName.TabIndex = 1
        Me.txtCName.TableName = ""
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Maroon
        Me.Label45.Location = New System.Drawing.Point(4, 121)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 14)
        Me.Label45.TabIndex = 864
        Me.Label45.Text = "SHIP TO STATE"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Ivory
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(347, 19)
        Me.Label37.TabIndex = 694
        Me.Label37.Text = "BILL SHIP TO"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 14)
        Me.Label8.TabIndex = 672
        Me.Label8.Text = "PARTY NAME"
        '
        'txtCPlace
        '
        Me.txtCPlace.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCPlace.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCPlace.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCPlace.AllowHelp = False
        Me.txtCPlace.AllowsNegative = False
        Me.txtCPlace.AllowsSpaces = True
        Me.txtCPlace.AllowType = False
        Me.txtCPlace.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCPlace.CharCase = True
        Me.txtCPlace.conStr = Nothing
        Me.txtCPlace.DecimalsPlaces = CType(0, Short)
        Me.txtCPlace.EnableHelpButton = False
        Me.txtCPlace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPlace.ForeColor = System.Drawing.Color.Black
        Me.txtCPlace.HasParentCntrl = True
        Me.txtCPlace.HelpFieldName = ""
        Me.txtCPlace.HelpImage = Nothing
        Me.txtCPlace.HelpKeyField = ""
        Me.txtCPlace.InActiveBackColor = System.Drawing.Color.White
        Me.txtCPlace.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCPlace.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCPlace.Location = New System.Drawing.Point(238, 70)
        Me.txtCPlace.MaxValue = 999999999999999.0R
        Me.txtCPlace.MinValue = 0R
        Me.txtCPlace.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtCPlace.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtCPlace.Name = "txtCPlace"
        Me.txtCPlace.OpenHelpUp = False
        Me.txtCPlace.PinCode = False
        Me.txtCPlace.Size = New System.Drawing.Size(100, 21)
        Me.txtCPlace.TabIndex = 6
        Me.txtCPlace.TableName = ""
        '
        'cmbShipState
        '
        Me.cmbShipState.DropDownHeight = 200
        Me.cmbShipState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShipState.FormattingEnabled = True
        Me.cmbShipState.IntegralHeight = False
        Me.cmbShipState.Location = New System.Drawing.Point(138, 117)
        Me.cmbShipState.Name = "cmbShipState"
        Me.cmbShipState.Size = New System.Drawing.Size(201, 22)
        Me.cmbShipState.TabIndex = 863
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(3, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 14)
        Me.Label9.TabIndex = 673
        Me.Label9.Text = "GSTIN"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 14)
        Me.Label10.TabIndex = 673
        Me.Label10.Text = "ADDRESS 1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 14)
        Me.Label11.TabIndex = 673
        Me.Label11.Text = "ADDRESS 2"
        '
        'txtCPin
        '
        Me.txtCPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCPin.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCPin.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCPin.AllowHelp = False
        Me.txtCPin.AllowsNegative = False
        Me.txtCPin.AllowsSpaces = True
        Me.txtCPin.AllowType = False
        Me.txtCPin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCPin.CharCase = True
        Me.txtCPin.conStr = Nothing
        Me.txtCPin.DecimalsPlaces = CType(0, Short)
        Me.txtCPin.EnableHelpButton = False
        Me.txtCPin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPin.ForeColor = System.Drawing.Color.Black
        Me.txtCPin.HasParentCntrl = True
        Me.txtCPin.HelpFieldName = ""
        Me.txtCPin.HelpImage = Nothing
        Me.txtCPin.HelpKeyField = ""
        Me.txtCPin.InActiveBackColor = System.Drawing.Color.White
        Me.txtCPin.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCPin.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCPin.Location = New System.Drawing.Point(238, 94)
        Me.txtCPin.MaxValue = 999999999999999.0R
        Me.txtCPin.MinValue = 0R
        Me.txtCPin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtCPin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tab
        Me.txtCPin.Name = "txtCPin"
        Me.txtCPin.OpenHelpUp = False
        Me.txtCPin.PinCode = False
        Me.txtCPin.Size = New System.Drawing.Size(100, 21)
        Me.txtCPin.TabIndex = 7
        Me.txtCPin.TableName = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(197, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 14)
        Me.Label12.TabIndex = 674
        Me.Label12.Text = "STATE"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(197, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 14)
        Me.Label14.TabIndex = 676
        Me.Label14.Text = "PIN"
        '
        'txtCGSTIN
        '
        Me.txtCGSTIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCGSTIN.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCGSTIN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCGSTIN.AllowHelp = False
        Me.txtCGSTIN.AllowsNegative = False
        Me.txtCGSTIN.AllowsSpaces = True
        Me.txtCGSTIN.AllowType = False
        Me.txtCGSTIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCGSTIN.CharCase = True
        Me.txtCGSTIN.conStr = Nothing
        Me.txtCGSTIN.DecimalsPlaces = CType(0, Short)
        Me.txtCGSTIN.EnableHelpButton = False
    End Sub
End Class
End Namespace
