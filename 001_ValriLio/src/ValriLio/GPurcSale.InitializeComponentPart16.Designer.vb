Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle133 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle134 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtALsgst2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALsgst2.Name = "TxtALsgst2"
        Me.TxtALsgst2.OpenHelpUp = False
        Me.TxtALsgst2.PinCode = False
        Me.TxtALsgst2.Size = New System.Drawing.Size(81, 21)
        Me.TxtALsgst2.TabIndex = 11
        Me.TxtALsgst2.TableName = ""
        Me.TxtALsgst2.Text = "0"
        Me.TxtALsgst2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALigst1
        '
        Me.TxtALigst1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALigst1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst1.AllowHelp = False
        Me.TxtALigst1.AllowsNegative = False
        Me.TxtALigst1.AllowsSpaces = True
        Me.TxtALigst1.AllowType = False
        Me.TxtALigst1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALigst1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALigst1.CharCase = False
        Me.TxtALigst1.conStr = Nothing
        Me.TxtALigst1.DecimalsPlaces = CType(2, Short)
        Me.TxtALigst1.Enabled = False
        Me.TxtALigst1.EnableHelpButton = False
        Me.TxtALigst1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALigst1.ForeColor = System.Drawing.Color.Black
        Me.TxtALigst1.HasParentCntrl = True
        Me.TxtALigst1.HelpFieldName = ""
        Me.TxtALigst1.HelpImage = Nothing
        Me.TxtALigst1.HelpKeyField = ""
        Me.TxtALigst1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALigst1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALigst1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALigst1.Location = New System.Drawing.Point(464, 78)
        Me.TxtALigst1.MaxValue = 999999999999999.0R
        Me.TxtALigst1.MinValue = 0R
        Me.TxtALigst1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALigst1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALigst1.Name = "TxtALigst1"
        Me.TxtALigst1.OpenHelpUp = False
        Me.TxtALigst1.PinCode = False
        Me.TxtALigst1.Size = New System.Drawing.Size(81, 21)
        Me.TxtALigst1.TabIndex = 4
        Me.TxtALigst1.TableName = ""
        Me.TxtALigst1.Text = "0"
        Me.TxtALigst1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALcgst1
        '
        Me.TxtALcgst1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALcgst1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst1.AllowHelp = False
        Me.TxtALcgst1.AllowsNegative = False
        Me.TxtALcgst1.AllowsSpaces = True
        Me.TxtALcgst1.AllowType = False
        Me.TxtALcgst1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALcgst1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALcgst1.CharCase = False
        Me.TxtALcgst1.conStr = Nothing
        Me.TxtALcgst1.DecimalsPlaces = CType(2, Short)
        Me.TxtALcgst1.Enabled = False
        Me.TxtALcgst1.EnableHelpButton = False
        Me.TxtALcgst1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALcgst1.ForeColor = System.Drawing.Color.Black
        Me.TxtALcgst1.HasParentCntrl = True
        Me.TxtALcgst1.HelpFieldName = ""
        Me.TxtALcgst1.HelpImage = Nothing
        Me.TxtALcgst1.HelpKeyField = ""
        Me.TxtALcgst1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALcgst1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALcgst1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALcgst1.Location = New System.Drawing.Point(628, 78)
        Me.TxtALcgst1.MaxValue = 999999999999999.0R
        Me.TxtALcgst1.MinValue = 0R
        Me.TxtALcgst1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALcgst1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALcgst1.Name = "TxtALcgst1"
        Me.TxtALcgst1.OpenHelpUp = False
        Me.TxtALcgst1.PinCode = False
        Me.TxtALcgst1.Size = New System.Drawing.Size(81, 21)
        Me.TxtALcgst1.TabIndex = 6
        Me.TxtALcgst1.TableName = ""
        Me.TxtALcgst1.Text = "0"
        Me.TxtALcgst1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtALsgst1
        '
        Me.TxtALsgst1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALsgst1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst1.AllowHelp = False
        Me.TxtALsgst1.AllowsNegative = False
        Me.TxtALsgst1.AllowsSpaces = True
        Me.TxtALsgst1.AllowType = False
        Me.TxtALsgst1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALsgst1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALsgst1.CharCase = False
        Me.TxtALsgst1.conStr = Nothing
        Me.TxtALsgst1.DecimalsPlaces = CType(2, Short)
        Me.TxtALsgst1.Enabled = False
        Me.TxtALsgst1.EnableHelpButton = False
        Me.TxtALsgst1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALsgst1.ForeColor = System.Drawing.Color.Black
        Me.TxtALsgst1.HasParentCntrl = True
        Me.TxtALsgst1.HelpFieldName = ""
        Me.TxtALsgst1.HelpImage = Nothing
        Me.TxtALsgst1.HelpKeyField = ""
        Me.TxtALsgst1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALsgst1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALsgst1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALsgst1.Location = New System.Drawing.Point(546, 78)
        Me.TxtALsgst1.MaxValue = 999999999999999.0R
        Me.TxtALsgst1.MinValue = 0R
        Me.TxtALsgst1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALsgst1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALsgst1.Name = "TxtALsgst1"
        Me.TxtALsgst1.OpenHelpUp = False
        Me.TxtALsgst1.PinCode = False
        Me.TxtALsgst1.Size = New System.Drawing.Size(81, 21)
        Me.TxtALsgst1.TabIndex = 5
        Me.TxtALsgst1.TableName = ""
        Me.TxtALsgst1.Text = "0"
        Me.TxtALsgst1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(511, 56)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 15)
        Me.Label70.TabIndex = 384
        Me.Label70.Text = "IGST"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(588, 56)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(39, 15)
        Me.Label72.TabIndex = 383
        Me.Label72.Text = "SGST"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(669, 56)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 15)
        Me.Label74.TabIndex = 382
        Me.Label74.Text = "CGST"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(413, 56)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(49, 15)
        Me.Label69.TabIndex = 378
        Me.Label69.Text = "Amount"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(28, 56)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(66, 15)
        Me.Label80.TabIndex = 377
        Me.Label80.Text = "Particulars"
        '
        'TxtALAmt5
        '
        Me.TxtALAmt5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt5.AllowHelp = False
        Me.TxtALAmt5.AllowsNegative = True
        Me.TxtALAmt5.AllowsSpaces = True
        Me.TxtALAmt5.AllowType = False
        Me.TxtALAmt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALAmt5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt5.CharCase = False
        Me.TxtALAmt5.conStr = Nothing
        Me.TxtALAmt5.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt5.EnableHelpButton = False
        Me.TxtALAmt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt5.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt5.HasParentCntrl = True
        Me.TxtALAmt5.HelpFieldName = ""
        Me.TxtALAmt5.HelpImage = Nothing
        Me.TxtALAmt5.HelpKeyField = ""
        Me.TxtALAmt5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt5.Location = New System.Drawing.Point(368, 175)
        Me.TxtALAmt5.MaxLength = 13
        Me.TxtALAmt5.MaxValue = 999999999999999.0R
        Me.TxtALAmt5.MinValue = 0R
        Me.TxtALAmt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALAmt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALAmt5.Name = "TxtALAmt5"
        Me.TxtALAmt5.OpenHelpUp = False
        Me.TxtALAmt5.PinCode = False
        Me.TxtALAmt5.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt5.TabIndex = 27
        Me.TxtALAmt5.TableName = ""
        Me.TxtALAmt5.Text = "0"
        Me.TxtALAmt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAL5
        '
        Me.TxtAL5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL5.AllowHelp = False
        Me.TxtAL5.AllowsNegative = False
        Me.TxtAL5.AllowsSpaces = True
        Me.TxtAL5.AllowType = False
        Me.TxtAL5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtAL5.BackColor = System.Drawing.Color.White
        Me.TxtAL5.BlankRowAdd = True
        Me.TxtAL5.CharCase = True
        Me.TxtAL5.ChkAll = Nothing
        Me.TxtAL5.conStr = Nothing
        Me.TxtAL5.DbCondition = ""
        Me.TxtAL5.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL5.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL5.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL5.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL5.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL5.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccData
        Me.TxtAL5.DbTableName = "GADDLS"
        Me.TxtAL5.DecimalsPlaces = CType(0, Short)
        Me.TxtAL5.EnableHelpButton = False
        Me.TxtAL5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL5.ForeColor = System.Drawing.Color.Black
        Me.TxtAL5.GrdHlp = Nothing
        Me.TxtAL5.GridAllowSorted = True
        Me.TxtAL5.HasParentCntrl = True
        Me.TxtAL5.HelpFieldName = ""
        Me.TxtAL5.HelpImage = Nothing
        Me.TxtAL5.HelpKeyField = ""
        Me.TxtAL5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL5.Location = New System.Drawing.Point(28, 175)
        Me.TxtAL5.MaxValue = 999999999999999.0R
        Me.TxtAL5.MinValue = 0R
        Me.TxtAL5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtAL5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL5.Name = "TxtAL5"
        Me.TxtAL5.OpenHelpUp = True
        Me.TxtAL5.PinCode = False
        Me.TxtAL5.ReadOnly = True
        Me.TxtAL5.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL5.TabIndex = 25
        Me.TxtAL5.TableName = ""
        Me.TxtAL5.TxtSearch = Nothing
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(10, 178)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(14, 15)
        Me.Label81.TabIndex = 375
        Me.Label81.Text = "5"
        '
        'TxtALAmt4
        '
        Me.TxtALAmt4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt4.AllowHelp = False
        Me.TxtALAmt4.AllowsNegative = True
        Me.TxtALAmt4.AllowsSpaces = True
        Me.TxtALAmt4.AllowType = False
        Me.TxtALAmt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALAmt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt4.CharCase = False
        Me.TxtALAmt4.conStr = Nothing
        Me.TxtALAmt4.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt4.EnableHelpButton = False
        Me.TxtALAmt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt4.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt4.HasParentCntrl = True
        Me.TxtALAmt4.HelpFieldName = ""
        Me.TxtALAmt4.HelpImage = Nothing
        Me.TxtALAmt4.HelpKeyField = ""
        Me.TxtALAmt4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt4.Location = New System.Drawing.Point(368, 151)
        Me.TxtALAmt4.MaxLength = 13
        Me.TxtALAmt4.MaxValue = 999999999999999.0R
        Me.TxtALAmt4.MinValue = 0R
        Me.TxtALAmt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALAmt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALAmt4.Name = "TxtALAmt4"
        Me.TxtALAmt4.OpenHelpUp = False
        Me.TxtALAmt4.PinCode = False
        Me.TxtALAmt4.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt4.TabIndex = 21
        Me.TxtALAmt4.TableName = ""
        Me.TxtALAmt4.Text = "0"
        Me.TxtALAmt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAL4
        '
        Me.TxtAL4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL4.AllowHelp = False
        Me.TxtAL4.AllowsNegative = False
        Me.TxtAL4.AllowsSpaces = True
        Me.TxtAL4.AllowType = False
        Me.TxtAL4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtAL4.BackColor = System.Drawing.Color.White
        Me.TxtAL4.BlankRowAdd = True
        Me.TxtAL4.CharCase = True
        Me.TxtAL4.ChkAll = Nothing
        Me.TxtAL4.conStr = Nothing
        Me.TxtAL4.DbCondition = ""
        Me.TxtAL4.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL4.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL4.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL4.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL4.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL4.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccData
        Me.TxtAL4.DbTableName = "GADDLS"
        Me.TxtAL4.DecimalsPlaces = CType(0, Short)
        Me.TxtAL4.EnableHelpButton = False
        Me.TxtAL4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL4.ForeColor = System.Drawing.Color.Black
        Me.TxtAL4.GrdHlp = Nothing
        Me.TxtAL4.GridAllowSorted = True
        Me.TxtAL4.HasParentCntrl = True
        Me.TxtAL4.HelpFieldName = ""
        Me.TxtAL4.HelpImage = Nothing
        Me.TxtAL4.HelpKeyField = ""
        Me.TxtAL4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL4.Location = New System.Drawing.Point(28, 151)
        Me.TxtAL4.MaxValue = 999999999999999.0R
        Me.TxtAL4.MinValue = 0R
        Me.TxtAL4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtAL4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL4.Name = "TxtAL4"
        Me.TxtAL4.OpenHelpUp = True
        Me.TxtAL4.PinCode = False
        Me.TxtAL4.ReadOnly = True
        Me.TxtAL4.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL4.TabIndex = 19
        Me.TxtAL4.TableName = ""
        Me.TxtAL4.TxtSearch = Nothing
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(10, 154)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(14, 15)
        Me.Label82.TabIndex = 372
        Me.Label82.Text = "4"
        '
        'TxtALAmt3
        '
        Me.TxtALAmt3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt3.AllowHelp = False
        Me.TxtALAmt3.AllowsNegative = True
        Me.TxtALAmt3.AllowsSpaces = True
        Me.TxtALAmt3.AllowType = False
        Me.TxtALAmt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALAmt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt3.CharCase = False
        Me.TxtALAmt3.conStr = Nothing
        Me.TxtALAmt3.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt3.EnableHelpButton = False
        Me.TxtALAmt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt3.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt3.HasParentCntrl = True
        Me.TxtALAmt3.HelpFieldName = ""
        Me.TxtALAmt3.HelpImage = Nothing
        Me.TxtALAmt3.HelpKeyField = ""
        Me.TxtALAmt3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt3.Location = New System.Drawing.Point(368, 127)
        Me.TxtALAmt3.MaxLength = 13
        Me.TxtALAmt3.MaxValue = 999999999999999.0R
        Me.TxtALAmt3.MinValue = 0R
        Me.TxtALAmt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALAmt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALAmt3.Name = "TxtALAmt3"
        Me.TxtALAmt3.OpenHelpUp = False
        Me.TxtALAmt3.PinCode = False
        Me.TxtALAmt3.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt3.TabIndex = 15
        Me.TxtALAmt3.TableName = ""
        Me.TxtALAmt3.Text = "0"
        Me.TxtALAmt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAL3
        '
        Me.TxtAL3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL3.AllowHelp = False
        Me.TxtAL3.AllowsNegative = False
        Me.TxtAL3.AllowsSpaces = True
        Me.TxtAL3.AllowType = False
        Me.TxtAL3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtAL3.BackColor = System.Drawing.Color.White
        Me.TxtAL3.BlankRowAdd = True
        Me.TxtAL3.CharCase = True
        Me.TxtAL3.ChkAll = Nothing
        Me.TxtAL3.conStr = Nothing
        Me.TxtAL3.DbCondition = ""
        Me.TxtAL3.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL3.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL3.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL3.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL3.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL3.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccData
        Me.TxtAL3.DbTableName = "GADDLS"
        Me.TxtAL3.DecimalsPlaces = CType(0, Short)
        Me.TxtAL3.EnableHelpButton = False
        Me.TxtAL3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL3.ForeColor = System.Drawing.Color.Black
        Me.TxtAL3.GrdHlp = Nothing
        Me.TxtAL3.GridAllowSorted = True
        Me.TxtAL3.HasParentCntrl = True
        Me.TxtAL3.HelpFieldName = ""
        Me.TxtAL3.HelpImage = Nothing
        Me.TxtAL3.HelpKeyField = ""
        Me.TxtAL3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL3.Location = New System.Drawing.Point(28, 127)
        Me.TxtAL3.MaxValue = 999999999999999.0R
        Me.TxtAL3.MinValue = 0R
        Me.TxtAL3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtAL3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL3.Name = "TxtAL3"
        Me.TxtAL3.OpenHelpUp = True
        Me.TxtAL3.PinCode = False
        Me.TxtAL3.ReadOnly = True
        Me.TxtAL3.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL3.TabIndex = 13
        Me.TxtAL3.TableName = ""
        Me.TxtAL3.TxtSearch = Nothing
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(10, 130)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(14, 15)
        Me.Label83.TabIndex = 369
        Me.Label83.Text = "3"
        '
        'TxtALAmt2
        '
        Me.TxtALAmt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt2.AllowHelp = False
        Me.TxtALAmt2.AllowsNegative = True
        Me.TxtALAmt2.AllowsSpaces = True
        Me.TxtALAmt2.AllowType = False
        Me.TxtALAmt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALAmt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt2.CharCase = False
        Me.TxtALAmt2.conStr = Nothing
        Me.TxtALAmt2.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt2.EnableHelpButton = False
        Me.TxtALAmt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt2.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt2.HasParentCntrl = True
        Me.TxtALAmt2.HelpFieldName = ""
        Me.TxtALAmt2.HelpImage = Nothing
        Me.TxtALAmt2.HelpKeyField = ""
        Me.TxtALAmt2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt2.Location = New System.Drawing.Point(368, 102)
        Me.TxtALAmt2.MaxLength = 13
        Me.TxtALAmt2.MaxValue = 999999999999999.0R
        Me.TxtALAmt2.MinValue = 0R
        Me.TxtALAmt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALAmt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALAmt2.Name = "TxtALAmt2"
        Me.TxtALAmt2.OpenHelpUp = False
        Me.TxtALAmt2.PinCode = False
        Me.TxtALAmt2.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt2.TabIndex = 9
        Me.TxtALAmt2.TableName = ""
        Me.TxtALAmt2.Text = "0"
        Me.TxtALAmt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAL2
        '
        Me.TxtAL2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL2.AllowHelp = False
        Me.TxtAL2.AllowsNegative = False
        Me.TxtAL2.AllowsSpaces = True
        Me.TxtAL2.AllowType = False
        Me.TxtAL2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtAL2.BackColor = System.Drawing.Color.White
        Me.TxtAL2.BlankRowAdd = True
        Me.TxtAL2.CharCase = True
        Me.TxtAL2.ChkAll = Nothing
        Me.TxtAL2.conStr = Nothing
        Me.TxtAL2.DbCondition = ""
        Me.TxtAL2.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL2.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL2.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL2.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL2.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccData
        Me.TxtAL2.DbTableName = "GADDLS"
        Me.TxtAL2.DecimalsPlaces = CType(0, Short)
        Me.TxtAL2.EnableHelpButton = False
        Me.TxtAL2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL2.ForeColor = System.Drawing.Color.Black
        Me.TxtAL2.GrdHlp = Nothing
        Me.TxtAL2.GridAllowSorted = True
        Me.TxtAL2.HasParentCntrl = True
        Me.TxtAL2.HelpFieldName = ""
        Me.TxtAL2.HelpImage = Nothing
        Me.TxtAL2.HelpKeyField = ""
        Me.TxtAL2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL2.Location = New System.Drawing.Point(28, 102)
        Me.TxtAL2.MaxValue = 999999999999999.0R
        Me.TxtAL2.MinValue = 0R
        Me.TxtAL2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtAL2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL2.Name = "TxtAL2"
        Me.TxtAL2.OpenHelpUp = True
        Me.TxtAL2.PinCode = False
        Me.TxtAL2.ReadOnly = True
        Me.TxtAL2.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL2.TabIndex = 7
        Me.TxtAL2.TableName = ""
        Me.TxtAL2.TxtSearch = Nothing
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(10, 105)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(14, 15)
        Me.Label84.TabIndex = 366
        Me.Label84.Text = "2"
        '
        'TxtALAmt1
        '
        Me.TxtALAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtALAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt1.AllowHelp = False
        Me.TxtALAmt1.AllowsNegative = True
        Me.TxtALAmt1.AllowsSpaces = True
        Me.TxtALAmt1.AllowType = False
        Me.TxtALAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtALAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtALAmt1.CharCase = False
        Me.TxtALAmt1.conStr = Nothing
        Me.TxtALAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtALAmt1.EnableHelpButton = False
        Me.TxtALAmt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtALAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtALAmt1.HasParentCntrl = True
        Me.TxtALAmt1.HelpFieldName = ""
        Me.TxtALAmt1.HelpImage = Nothing
        Me.TxtALAmt1.HelpKeyField = ""
        Me.TxtALAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtALAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtALAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtALAmt1.Location = New System.Drawing.Point(368, 78)
        Me.TxtALAmt1.MaxLength = 13
        Me.TxtALAmt1.MaxValue = 999999999999999.0R
        Me.TxtALAmt1.MinValue = 0R
        Me.TxtALAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtALAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtALAmt1.Name = "TxtALAmt1"
        Me.TxtALAmt1.OpenHelpUp = False
        Me.TxtALAmt1.PinCode = False
        Me.TxtALAmt1.Size = New System.Drawing.Size(94, 21)
        Me.TxtALAmt1.TabIndex = 3
        Me.TxtALAmt1.TableName = ""
        Me.TxtALAmt1.Text = "0"
        Me.TxtALAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnALBack
        '
        Me.BtnALBack.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.BtnALBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnALBack.FlatAppearance.BorderSize = 2
        Me.BtnALBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnALBack.ForeColor = System.Drawing.Color.Black
        Me.BtnALBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnALBack.ImageKey = "(none)"
        Me.BtnALBack.Location = New System.Drawing.Point(750, 4)
        Me.BtnALBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnALBack.Name = "BtnALBack"
        Me.BtnALBack.Size = New System.Drawing.Size(40, 20)
        Me.BtnALBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnALBack.TabIndex = 31
        Me.BtnALBack.Text = "Back"
        Me.BtnALBack.UseCompatibleTextRendering = True
        Me.BtnALBack.UseVisualStyleBackColor = True
        '
        'TxtAL1
        '
        Me.TxtAL1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAL1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL1.AllowHelp = False
        Me.TxtAL1.AllowsNegative = False
        Me.TxtAL1.AllowsSpaces = True
        Me.TxtAL1.AllowType = False
        Me.TxtAL1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.TxtAL1.BackColor = System.Drawing.Color.White
        Me.TxtAL1.BlankRowAdd = True
        Me.TxtAL1.CharCase = True
        Me.TxtAL1.ChkAll = Nothing
        Me.TxtAL1.conStr = Nothing
        Me.TxtAL1.DbCondition = ""
        Me.TxtAL1.DbFieldNames = New String() {"PARTICULAR", "PARTYNM", "PARTYTY", "GAPLI", "GSTRT", "PARTY", "SRNO"}
        Me.TxtAL1.DbFieldWidth = New Integer() {150, 120, 50, 30, 40, 1, 1}
        Me.TxtAL1.DbGridHeadText = New String() {"Particulars", "A/c Name", "A/c Type", "GST Applicable?", "GST @", "PARTY", "Srno"}
        Me.TxtAL1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAL1.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAL1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccData
        Me.TxtAL1.DbTableName = "GADDLS"
        Me.TxtAL1.DecimalsPlaces = CType(0, Short)
        Me.TxtAL1.EnableHelpButton = False
        Me.TxtAL1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAL1.ForeColor = System.Drawing.Color.Black
        Me.TxtAL1.GrdHlp = Nothing
        Me.TxtAL1.GridAllowSorted = True
        Me.TxtAL1.HasParentCntrl = True
        Me.TxtAL1.HelpFieldName = ""
        Me.TxtAL1.HelpImage = Nothing
        Me.TxtAL1.HelpKeyField = ""
        Me.TxtAL1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAL1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAL1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAL1.Location = New System.Drawing.Point(28, 78)
        Me.TxtAL1.MaxValue = 999999999999999.0R
        Me.TxtAL1.MinValue = 0R
        Me.TxtAL1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtAL1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAL1.Name = "TxtAL1"
        Me.TxtAL1.OpenHelpUp = True
        Me.TxtAL1.PinCode = False
        Me.TxtAL1.ReadOnly = True
        Me.TxtAL1.Size = New System.Drawing.Size(292, 21)
        Me.TxtAL1.TabIndex = 1
        Me.TxtAL1.TableName = ""
        Me.TxtAL1.TxtSearch = Nothing
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(10, 81)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(14, 15)
        Me.Label85.TabIndex = 12
        Me.Label85.Text = "1"
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Azure
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(0, 198)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(798, 19)
        Me.Label86.TabIndex = 404
        Me.Label86.Text = "Enter negative value (- sign) at Amount for Less Particular"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label86.Visible = False
        '
        'LblMaxGSTRt
        '
        Me.LblMaxGSTRt.BackColor = System.Drawing.Color.LightCyan
        Me.LblMaxGSTRt.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblMaxGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMaxGSTRt.ForeColor = System.Drawing.Color.Blue
        Me.LblMaxGSTRt.Location = New System.Drawing.Point(0, 0)
        Me.LblMaxGSTRt.Name = "LblMaxGSTRt"
        Me.LblMaxGSTRt.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.LblMaxGSTRt.Size = New System.Drawing.Size(798, 30)
        Me.LblMaxGSTRt.TabIndex = 403
        Me.LblMaxGSTRt.Text = "Maximum GST Rate entered in Goods Detail is @ 0.00 %"
        Me.LblMaxGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlDCDet
        '
        Me.PnlDCDet.BackColor = System.Drawing.Color.Azure
        Me.PnlDCDet.Controls.Add(Me.Label98)
        Me.PnlDCDet.Controls.Add(Me.Label97)
        Me.PnlDCDet.Controls.Add(Me.TxtDsearch)
        Me.PnlDCDet.Controls.Add(Me.BtnDSelect)
        Me.PnlDCDet.Controls.Add(Me.DgDCDet)
        Me.PnlDCDet.Controls.Add(Me.BtnDCDetBack)
        Me.PnlDCDet.DbFieldNames = Nothing
        Me.PnlDCDet.DbPassword = ""
        Me.PnlDCDet.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlDCDet.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccYear
        Me.PnlDCDet.DbTableName = "Ggooddet"
        Me.PnlDCDet.DesignChngOn = False
        Me.PnlDCDet.Location = New System.Drawing.Point(0, 30)
        Me.PnlDCDet.Name = "PnlDCDet"
        Me.PnlDCDet.SetDbFldToQry = False
        Me.PnlDCDet.Size = New System.Drawing.Size(800, 140)
        Me.PnlDCDet.TabIndex = 437
        Me.PnlDCDet.TabStop = True
        Me.PnlDCDet.TxtSearch = Me.TxtDsearch
        Me.PnlDCDet.Visible = False
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(342, 6)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(127, 15)
        Me.Label98.TabIndex = 104
        Me.Label98.Text = "DELIVERY CHALLANS"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(7, 5)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(46, 15)
        Me.Label97.TabIndex = 102
        Me.Label97.Text = "Search"
        '
        'TxtDsearch
        '
        Me.TxtDsearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDsearch.Location = New System.Drawing.Point(61, 2)
        Me.TxtDsearch.Name = "TxtDsearch"
        Me.TxtDsearch.Size = New System.Drawing.Size(171, 21)
        Me.TxtDsearch.TabIndex = 103
        '
        'BtnDSelect
        '
        Me.BtnDSelect.BackColor = System.Drawing.Color.Honeydew
        Me.BtnDSelect.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDSelect.FlatAppearance.BorderSize = 2
        Me.BtnDSelect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDSelect.ForeColor = System.Drawing.Color.Black
        Me.BtnDSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDSelect.ImageKey = "(none)"
        Me.BtnDSelect.Location = New System.Drawing.Point(724, 99)
        Me.BtnDSelect.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDSelect.Name = "BtnDSelect"
        Me.BtnDSelect.Size = New System.Drawing.Size(65, 35)
        Me.BtnDSelect.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnDSelect.TabIndex = 101
        Me.BtnDSelect.Text = "Select"
        Me.BtnDSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnDSelect.UseCompatibleTextRendering = True
        Me.BtnDSelect.UseVisualStyleBackColor = False
        '
        'DgDCDet
        '
        Me.DgDCDet.AllowUserToAddRows = False
        Me.DgDCDet.AllowUserToResizeRows = False
        Me.DgDCDet.BackgroundColor = System.Drawing.Color.Azure
        Me.DgDCDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgDCDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgDMark, Me.DgDCDATE, Me.DDgDCDATE, Me.DgDCNO, Me.DgDORDDATE, Me.DDgDORDDATE, Me.DgDORDNO, Me.DgDPARTYNM, Me.DgDPGSTNO, Me.DgDTQTY, Me.DgDAMOUNT, Me.DgDREMARK, Me.DgDPARTYCT, Me.DgDPARTYAREA, Me.DgDPARTY, Me.DgDSRNO})
        Me.DgDCDet.Location = New System.Drawing.Point(10, 24)
        Me.DgDCDet.MultiSelect = False
        Me.DgDCDet.Name = "DgDCDet"
        Me.DgDCDet.RowHeadersWidth = 10
        Me.DgDCDet.Size = New System.Drawing.Size(708, 110)
        Me.DgDCDet.TabIndex = 100
        '
        'DgDMark
        '
        Me.DgDMark.HeaderText = "S"
        Me.DgDMark.Name = "DgDMark"
        Me.DgDMark.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgDMark.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgDMark.Width = 25
        '
        'DgDCDATE
        '
        Me.DgDCDATE.DataPropertyName = "DATE"
        Me.DgDCDATE.HeaderText = "Challan Date"
        Me.DgDCDATE.Name = "DgDCDATE"
        Me.DgDCDATE.ReadOnly = True
        Me.DgDCDATE.Visible = False
        '
        'DDgDCDATE
        '
        Me.DDgDCDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle130.Format = "dd/MM/yyyy"
        Me.DDgDCDATE.DefaultCellStyle = DataGridViewCellStyle130
        Me.DDgDCDATE.HeaderText = "Challan Date"
        Me.DDgDCDATE.Name = "DDgDCDATE"
        Me.DDgDCDATE.ReadOnly = True
        '
        'DgDCNO
        '
        Me.DgDCNO.DataPropertyName = "DOCNO"
        DataGridViewCellStyle131.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDCNO.DefaultCellStyle = DataGridViewCellStyle131
        Me.DgDCNO.HeaderText = "Challan No."
        Me.DgDCNO.Name = "DgDCNO"
        Me.DgDCNO.ReadOnly = True
        Me.DgDCNO.Width = 90
        '
        'DgDORDDATE
        '
        Me.DgDORDDATE.DataPropertyName = "ORDDATE"
        Me.DgDORDDATE.HeaderText = "Order Date"
        Me.DgDORDDATE.Name = "DgDORDDATE"
        Me.DgDORDDATE.ReadOnly = True
        Me.DgDORDDATE.Visible = False
        Me.DgDORDDATE.Width = 85
        '
        'DDgDORDDATE
        '
        Me.DDgDORDDATE.DataPropertyName = "DORDDATE"
        Me.DDgDORDDATE.HeaderText = "Order Date"
        Me.DDgDORDDATE.Name = "DDgDORDDATE"
        Me.DDgDORDDATE.ReadOnly = True
        Me.DDgDORDDATE.Width = 85
        '
        'DgDORDNO
        '
        Me.DgDORDNO.DataPropertyName = "ORDNO"
        Me.DgDORDNO.HeaderText = "Order No."
        Me.DgDORDNO.Name = "DgDORDNO"
        Me.DgDORDNO.ReadOnly = True
        Me.DgDORDNO.Width = 80
        '
        'DgDPARTYNM
        '
        Me.DgDPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgDPARTYNM.HeaderText = "Customer"
        Me.DgDPARTYNM.Name = "DgDPARTYNM"
        Me.DgDPARTYNM.ReadOnly = True
        Me.DgDPARTYNM.Visible = False
        '
        'DgDPGSTNO
        '
        Me.DgDPGSTNO.DataPropertyName = "PGSTNo"
        Me.DgDPGSTNO.HeaderText = "GSTIN"
        Me.DgDPGSTNO.Name = "DgDPGSTNO"
        Me.DgDPGSTNO.ReadOnly = True
        Me.DgDPGSTNO.Visible = False
        '
        'DgDTQTY
        '
        Me.DgDTQTY.DataPropertyName = "TQTY"
        DataGridViewCellStyle132.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDTQTY.DefaultCellStyle = DataGridViewCellStyle132
        Me.DgDTQTY.HeaderText = "Quantity"
        Me.DgDTQTY.Name = "DgDTQTY"
        Me.DgDTQTY.ReadOnly = True
        '
        'DgDAMOUNT
        '
        Me.DgDAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle133.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDAMOUNT.DefaultCellStyle = DataGridViewCellStyle133
        Me.DgDAMOUNT.HeaderText = "Amount"
        Me.DgDAMOUNT.Name = "DgDAMOUNT"
        Me.DgDAMOUNT.ReadOnly = True
        Me.DgDAMOUNT.Width = 80
        '
        'DgDREMARK
        '
        Me.DgDREMARK.DataPropertyName = "REMARK"
        dataGridViewCellStyle134.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDREMARK.DefaultCellStyle = dataGridViewCellStyle134
        Me.DgDREMARK.HeaderText = "Remark"
        Me.DgDREMARK.Name = "DgDREMARK"
        Me.DgDREMARK.ReadOnly = True
        Me.DgDREMARK.Width = 115
        '
        'DgDPARTYCT
        '
        Me.DgDPARTYCT.DataPropertyName = "PARTYCT"
        Me.DgDPARTYCT.HeaderText = "City"
        Me.DgDPARTYCT.Name = "DgDPARTYCT"

    End Sub
End Class
End Namespace
