Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.txtTotAmt3.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt3.Location = New System.Drawing.Point(730, 52)
        Me.txtTotAmt3.MaxValue = 999999999999999.0R
        Me.txtTotAmt3.MinValue = 0
        Me.txtTotAmt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtTotAmt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTotAmt3.Name = "txtTotAmt3"
        Me.txtTotAmt3.OpenHelpUp = False
        Me.txtTotAmt3.PinCode = False
        Me.txtTotAmt3.ReadOnly = True
        Me.txtTotAmt3.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt3.TabIndex = 236
        Me.txtTotAmt3.TableName = ""
        Me.txtTotAmt3.Text = "0"
        Me.txtTotAmt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxAmt2
        '
        Me.txtTaxAmt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt2.AllowHelp = False
        Me.txtTaxAmt2.AllowsNegative = False
        Me.txtTaxAmt2.AllowsSpaces = True
        Me.txtTaxAmt2.AllowType = False
        Me.txtTaxAmt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTaxAmt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaxAmt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt2.CharCase = False
        Me.txtTaxAmt2.conStr = Nothing
        Me.txtTaxAmt2.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt2.EnableHelpButton = False
        Me.txtTaxAmt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt2.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt2.HasParentCntrl = True
        Me.txtTaxAmt2.HelpFieldName = ""
        Me.txtTaxAmt2.HelpImage = Nothing
        Me.txtTaxAmt2.HelpKeyField = ""
        Me.txtTaxAmt2.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt2.Location = New System.Drawing.Point(686, 30)
        Me.txtTaxAmt2.MaxValue = 999999999999999.0R
        Me.txtTaxAmt2.MinValue = 0
        Me.txtTaxAmt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtTaxAmt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTaxAmt2.Name = "txtTaxAmt2"
        Me.txtTaxAmt2.OpenHelpUp = False
        Me.txtTaxAmt2.PinCode = False
        Me.txtTaxAmt2.ReadOnly = True
        Me.txtTaxAmt2.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt2.TabIndex = 233
        Me.txtTaxAmt2.TableName = ""
        Me.txtTaxAmt2.Text = "0"
        Me.txtTaxAmt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm2
        '
        Me.TxtGoodsNm2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm2.AllowHelp = False
        Me.TxtGoodsNm2.AllowsNegative = False
        Me.TxtGoodsNm2.AllowsSpaces = True
        Me.TxtGoodsNm2.AllowType = False
        Me.TxtGoodsNm2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGoodsNm2.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm2.BlankRowAdd = True
        Me.TxtGoodsNm2.CharCase = True
        Me.TxtGoodsNm2.ChkAll = Nothing
        Me.TxtGoodsNm2.conStr = Nothing
        Me.TxtGoodsNm2.DbCondition = ""
        Me.TxtGoodsNm2.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm2.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm2.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm2.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm2.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access2000
        Me.TxtGoodsNm2.DbTableName = "GGOODS"
        Me.TxtGoodsNm2.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm2.EnableHelpButton = False
        Me.TxtGoodsNm2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm2.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm2.GrdHlp = Nothing
        Me.TxtGoodsNm2.GridAllowSorted = True
        Me.TxtGoodsNm2.HasParentCntrl = True
        Me.TxtGoodsNm2.HelpFieldName = ""
        Me.TxtGoodsNm2.HelpImage = Nothing
        Me.TxtGoodsNm2.HelpKeyField = ""
        Me.TxtGoodsNm2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm2.Location = New System.Drawing.Point(7, 29)
        Me.TxtGoodsNm2.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm2.MinValue = 0
        Me.TxtGoodsNm2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.UpperCase
        Me.TxtGoodsNm2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGoodsNm2.Name = "TxtGoodsNm2"
        Me.TxtGoodsNm2.OpenHelpUp = False
        Me.TxtGoodsNm2.PinCode = False
        Me.TxtGoodsNm2.ReadOnly = True
        Me.TxtGoodsNm2.Size = New System.Drawing.Size(149, 21)
        Me.TxtGoodsNm2.TabIndex = 4
        Me.TxtGoodsNm2.TableName = ""
        Me.TxtGoodsNm2.TxtSearch = Nothing
        '
        'txtAmt2
        '
        Me.txtAmt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt2.AllowHelp = False
        Me.txtAmt2.AllowsNegative = False
        Me.txtAmt2.AllowsSpaces = True
        Me.txtAmt2.AllowType = False
        Me.txtAmt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtAmt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt2.CharCase = False
        Me.txtAmt2.conStr = Nothing
        Me.txtAmt2.DecimalsPlaces = CType(2, Short)
        Me.txtAmt2.EnableHelpButton = False
        Me.txtAmt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt2.ForeColor = System.Drawing.Color.Black
        Me.txtAmt2.HasParentCntrl = True
        Me.txtAmt2.HelpFieldName = ""
        Me.txtAmt2.HelpImage = Nothing
        Me.txtAmt2.HelpKeyField = ""
        Me.txtAmt2.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt2.Location = New System.Drawing.Point(239, 29)
        Me.txtAmt2.MaxValue = 999999999999999.0R
        Me.txtAmt2.MinValue = 0
        Me.txtAmt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtAmt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAmt2.Name = "txtAmt2"
        Me.txtAmt2.OpenHelpUp = False
        Me.txtAmt2.PinCode = False
        Me.txtAmt2.Size = New System.Drawing.Size(47, 21)
        Me.txtAmt2.TabIndex = 6
        Me.txtAmt2.TableName = ""
        Me.txtAmt2.Text = "0"
        Me.txtAmt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt2
        '
        Me.txtTotAmt2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt2.AllowHelp = False
        Me.txtTotAmt2.AllowsNegative = False
        Me.txtTotAmt2.AllowsSpaces = True
        Me.txtTotAmt2.AllowType = False
        Me.txtTotAmt2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTotAmt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotAmt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt2.CharCase = False
        Me.txtTotAmt2.conStr = Nothing
        Me.txtTotAmt2.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt2.EnableHelpButton = False
        Me.txtTotAmt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt2.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt2.HasParentCntrl = True
        Me.txtTotAmt2.HelpFieldName = ""
        Me.txtTotAmt2.HelpImage = Nothing
        Me.txtTotAmt2.HelpKeyField = ""
        Me.txtTotAmt2.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt2.Location = New System.Drawing.Point(730, 30)
        Me.txtTotAmt2.MaxValue = 999999999999999.0R
        Me.txtTotAmt2.MinValue = 0
        Me.txtTotAmt2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtTotAmt2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTotAmt2.Name = "txtTotAmt2"
        Me.txtTotAmt2.OpenHelpUp = False
        Me.txtTotAmt2.PinCode = False
        Me.txtTotAmt2.ReadOnly = True
        Me.txtTotAmt2.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt2.TabIndex = 232
        Me.txtTotAmt2.TableName = ""
        Me.txtTotAmt2.Text = "0"
        Me.txtTotAmt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxAmt1
        '
        Me.txtTaxAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt1.AllowHelp = False
        Me.txtTaxAmt1.AllowsNegative = False
        Me.txtTaxAmt1.AllowsSpaces = True
        Me.txtTaxAmt1.AllowType = False
        Me.txtTaxAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTaxAmt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaxAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt1.CharCase = False
        Me.txtTaxAmt1.conStr = Nothing
        Me.txtTaxAmt1.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt1.EnableHelpButton = False
        Me.txtTaxAmt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt1.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt1.HasParentCntrl = True
        Me.txtTaxAmt1.HelpFieldName = ""
        Me.txtTaxAmt1.HelpImage = Nothing
        Me.txtTaxAmt1.HelpKeyField = ""
        Me.txtTaxAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt1.Location = New System.Drawing.Point(686, 8)
        Me.txtTaxAmt1.MaxValue = 999999999999999.0R
        Me.txtTaxAmt1.MinValue = 0
        Me.txtTaxAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtTaxAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTaxAmt1.Name = "txtTaxAmt1"
        Me.txtTaxAmt1.OpenHelpUp = False
        Me.txtTaxAmt1.PinCode = False
        Me.txtTaxAmt1.ReadOnly = True
        Me.txtTaxAmt1.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt1.TabIndex = 229
        Me.txtTaxAmt1.TableName = ""
        Me.txtTaxAmt1.Text = "0"
        Me.txtTaxAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm1
        '
        Me.TxtGoodsNm1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm1.AllowHelp = False
        Me.TxtGoodsNm1.AllowsNegative = False
        Me.TxtGoodsNm1.AllowsSpaces = True
        Me.TxtGoodsNm1.AllowType = False
        Me.TxtGoodsNm1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGoodsNm1.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm1.BlankRowAdd = True
        Me.TxtGoodsNm1.CharCase = True
        Me.TxtGoodsNm1.ChkAll = Nothing
        Me.TxtGoodsNm1.conStr = Nothing
        Me.TxtGoodsNm1.DbCondition = ""
        Me.TxtGoodsNm1.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm1.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm1.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm1.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access2000
        Me.TxtGoodsNm1.DbTableName = "GGOODS"
        Me.TxtGoodsNm1.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm1.EnableHelpButton = False
        Me.TxtGoodsNm1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm1.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm1.GrdHlp = Nothing
        Me.TxtGoodsNm1.GridAllowSorted = True
        Me.TxtGoodsNm1.HasParentCntrl = True
        Me.TxtGoodsNm1.HelpFieldName = ""
        Me.TxtGoodsNm1.HelpImage = Nothing
        Me.TxtGoodsNm1.HelpKeyField = ""
        Me.TxtGoodsNm1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm1.Location = New System.Drawing.Point(7, 6)
        Me.TxtGoodsNm1.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm1.MinValue = 0
        Me.TxtGoodsNm1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.UpperCase
        Me.TxtGoodsNm1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGoodsNm1.Name = "TxtGoodsNm1"
        Me.TxtGoodsNm1.OpenHelpUp = False
        Me.TxtGoodsNm1.PinCode = False
        Me.TxtGoodsNm1.ReadOnly = True
        Me.TxtGoodsNm1.Size = New System.Drawing.Size(149, 21)
        Me.TxtGoodsNm1.TabIndex = 1
        Me.TxtGoodsNm1.TableName = ""
        Me.TxtGoodsNm1.TxtSearch = Nothing
        '
        'txtAmt1
        '
        Me.txtAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt1.AllowHelp = False
        Me.txtAmt1.AllowsNegative = False
        Me.txtAmt1.AllowsSpaces = True
        Me.txtAmt1.AllowType = False
        Me.txtAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt1.CharCase = False
        Me.txtAmt1.conStr = Nothing
        Me.txtAmt1.DecimalsPlaces = CType(2, Short)
        Me.txtAmt1.EnableHelpButton = False
        Me.txtAmt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt1.ForeColor = System.Drawing.Color.Black
        Me.txtAmt1.HasParentCntrl = True
        Me.txtAmt1.HelpFieldName = ""
        Me.txtAmt1.HelpImage = Nothing
        Me.txtAmt1.HelpKeyField = ""
        Me.txtAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt1.Location = New System.Drawing.Point(239, 6)
        Me.txtAmt1.MaxValue = 999999999999999.0R
        Me.txtAmt1.MinValue = 0
        Me.txtAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAmt1.Name = "txtAmt1"
        Me.txtAmt1.OpenHelpUp = False
        Me.txtAmt1.PinCode = False
        Me.txtAmt1.Size = New System.Drawing.Size(47, 21)
        Me.txtAmt1.TabIndex = 3
        Me.txtAmt1.TableName = ""
        Me.txtAmt1.Text = "0"
        Me.txtAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt1
        '
        Me.txtTotAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt1.AllowHelp = False
        Me.txtTotAmt1.AllowsNegative = False
        Me.txtTotAmt1.AllowsSpaces = True
        Me.txtTotAmt1.AllowType = False
        Me.txtTotAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTotAmt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt1.CharCase = False
        Me.txtTotAmt1.conStr = Nothing
        Me.txtTotAmt1.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt1.EnableHelpButton = False
        Me.txtTotAmt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt1.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt1.HasParentCntrl = True
        Me.txtTotAmt1.HelpFieldName = ""
        Me.txtTotAmt1.HelpImage = Nothing
        Me.txtTotAmt1.HelpKeyField = ""
        Me.txtTotAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt1.Location = New System.Drawing.Point(730, 8)
        Me.txtTotAmt1.MaxValue = 999999999999999.0R
        Me.txtTotAmt1.MinValue = 0
        Me.txtTotAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtTotAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTotAmt1.Name = "txtTotAmt1"
        Me.txtTotAmt1.OpenHelpUp = False
        Me.txtTotAmt1.PinCode = False
        Me.txtTotAmt1.ReadOnly = True
        Me.txtTotAmt1.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt1.TabIndex = 228
        Me.txtTotAmt1.TableName = ""
        Me.txtTotAmt1.Text = "0"
        Me.txtTotAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkInvPrepare
        '
        Me.chkInvPrepare.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkInvPrepare.BackColor = System.Drawing.Color.White
        Me.chkInvPrepare.Enabled = False
        Me.chkInvPrepare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInvPrepare.Location = New System.Drawing.Point(534, 101)
        Me.chkInvPrepare.Name = "chkInvPrepare"
        Me.chkInvPrepare.Size = New System.Drawing.Size(25, 45)
        Me.chkInvPrepare.TabIndex = 35
        Me.chkInvPrepare.Text = "I P"
        Me.chkInvPrepare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkInvPrepare.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(446, 58)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 15)
        Me.Label36.TabIndex = 314
        Me.Label36.Text = "IGST"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(446, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(39, 15)
        Me.Label35.TabIndex = 313
        Me.Label35.Text = "SGST"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(446, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 15)
        Me.Label34.TabIndex = 312
        Me.Label34.Text = "CGST"
        '
        'pnlPayType
        '
        Me.pnlPayType.BackColor = System.Drawing.Color.FloralWhite
        Me.pnlPayType.Controls.Add(Me.btnUG24clr)
        Me.pnlPayType.Controls.Add(Me.btnUA24Clr)
        Me.pnlPayType.Controls.Add(Me.btnUG23clr)
        Me.pnlPayType.Controls.Add(Me.btnUA23Clr)
        Me.pnlPayType.Controls.Add(Me.btnUGST21clr)
        Me.pnlPayType.Controls.Add(Me.btnUA22Clr)
        Me.pnlPayType.Controls.Add(Me.btnUAcc21Clr)
        Me.pnlPayType.Controls.Add(Me.chkGCLR)
        Me.pnlPayType.Controls.Add(Me.btnUGST20)
        Me.pnlPayType.Controls.Add(Me.btnUAcc20)
        Me.pnlPayType.Controls.Add(Me.btnUGST)
        Me.pnlPayType.Controls.Add(Me.btnULED)
        Me.pnlPayType.Controls.Add(Me.btnUL)
        Me.pnlPayType.Controls.Add(Me.Label46)
        Me.pnlPayType.Controls.Add(Me.lblRemarkOutside)
        Me.pnlPayType.Controls.Add(Me.txtGSrno)
        Me.pnlPayType.Controls.Add(Me.txtASrno)
        Me.pnlPayType.Controls.Add(Me.lblGSrNo)
        Me.pnlPayType.Controls.Add(Me.lblASrNo)
        Me.pnlPayType.Controls.Add(Me.btnGenInvoice)
        Me.pnlPayType.Controls.Add(Me.btnPayBack)
        Me.pnlPayType.Controls.Add(Me.chkVCLR)
        Me.pnlPayType.Controls.Add(Me.txtEVATSrno)
        Me.pnlPayType.Controls.Add(Me.txtEOSrNo)
        Me.pnlPayType.Controls.Add(Me.Panel2)
        Me.pnlPayType.Controls.Add(Me.Label23)
        Me.pnlPayType.Controls.Add(Me.Label22)
        Me.pnlPayType.Controls.Add(Me.Panel3)
        Me.pnlPayType.Controls.Add(Me.Label21)
        Me.pnlPayType.Controls.Add(Me.txtLANCountVAT)
        Me.pnlPayType.Controls.Add(Me.txtPayRemark)
        Me.pnlPayType.Controls.Add(Me.Label18)
        Me.pnlPayType.Controls.Add(Me.lblPCity)
        Me.pnlPayType.Controls.Add(Me.Label20)
        Me.pnlPayType.Controls.Add(Me.lblPArea)
        Me.pnlPayType.Controls.Add(Me.Label19)
        Me.pnlPayType.Controls.Add(Me.xlblName)
        Me.pnlPayType.Controls.Add(Me.Label15)
        Me.pnlPayType.Controls.Add(Me.xlblChqNo)
        Me.pnlPayType.Controls.Add(Me.xlblDate)
        Me.pnlPayType.Controls.Add(Me.Label13)
        Me.pnlPayType.Controls.Add(Me.Label12)
        Me.pnlPayType.Controls.Add(Me.Label11)
        Me.pnlPayType.Controls.Add(Me.oPaymentType)
        Me.pnlPayType.Controls.Add(Me.txtDSCQty)
        Me.pnlPayType.Controls.Add(Me.txtLANCount)
        Me.pnlPayType.Controls.Add(Me.cmbServiceType)
        Me.pnlPayType.Controls.Add(Me.Label8)
        Me.pnlPayType.Controls.Add(Me.cmbPayRcvdBy)
        Me.pnlPayType.Controls.Add(Me.chkDSC)
        Me.pnlPayType.Controls.Add(Me.SchkeInvest)
        Me.pnlPayType.Controls.Add(Me.SchkEasyVAT)
        Me.pnlPayType.Controls.Add(Me.SchkEasyOffice)
        Me.pnlPayType.Controls.Add(Me.lchkeInvest)
        Me.pnlPayType.Controls.Add(Me.lchkEasyVAT)
        Me.pnlPayType.Controls.Add(Me.LchkEasyOffice)
        Me.pnlPayType.Controls.Add(Me.ichkeXbrl)
        Me.pnlPayType.Controls.Add(Me.iChkECma)
        Me.pnlPayType.Controls.Add(Me.iChkEROC)
        Me.pnlPayType.Controls.Add(Me.iChkeInv)
        Me.pnlPayType.Controls.Add(Me.iChkSTax)
        Me.pnlPayType.Controls.Add(Me.iChkEWealth)
        Me.pnlPayType.Controls.Add(Me.iChkEAudit)
        Me.pnlPayType.Controls.Add(Me.iChkETds)
        Me.pnlPayType.Controls.Add(Me.iChkEVat)
        Me.pnlPayType.Controls.Add(Me.iChkETax)
        Me.pnlPayType.Controls.Add(Me.chkeXbrl)
        Me.pnlPayType.Controls.Add(Me.ChkOther)
        Me.pnlPayType.Controls.Add(Me.ChkUpdt)
        Me.pnlPayType.Controls.Add(Me.ChkInst)
        Me.pnlPayType.Controls.Add(Me.ChkServ)
        Me.pnlPayType.Controls.Add(Me.ChkLan)
        Me.pnlPayType.Controls.Add(Me.ChkECma)
        Me.pnlPayType.Controls.Add(Me.ChkEROC)
        Me.pnlPayType.Controls.Add(Me.ChkeInv)
        Me.pnlPayType.Controls.Add(Me.ChkSTax)
        Me.pnlPayType.Controls.Add(Me.ChkEWealth)
        Me.pnlPayType.Controls.Add(Me.ChkEAudit)
        Me.pnlPayType.Controls.Add(Me.ChkETds)
        Me.pnlPayType.Controls.Add(Me.ChkEVat)
        Me.pnlPayType.Controls.Add(Me.ChkETax)
        Me.pnlPayType.Controls.Add(Me.Label24)
        Me.pnlPayType.Controls.Add(Me.Label9)
        Me.pnlPayType.Controls.Add(Me.btnUG22clr)
        Me.pnlPayType.Controls.Add(Me.pnlRunkey)
        Me.pnlPayType.Location = New System.Drawing.Point(3, 31)
        Me.pnlPayType.Name = "pnlPayType"
        Me.pnlPayType.Size = New System.Drawing.Size(784, 435)
        Me.pnlPayType.TabIndex = 280
        Me.pnlPayType.Visible = False
        '
        'btnUG24clr
        '
        Me.btnUG24clr.BackColor = System.Drawing.Color.PaleGreen
        Me.btnUG24clr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnUG24clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUG24clr.Location = New System.Drawing.Point(552, 266)
        Me.btnUG24clr.Name = "btnUG24clr"
        Me.btnUG24clr.Size = New System.Drawing.Size(43, 22)
        Me.btnUG24clr.TabIndex = 1028
        Me.btnUG24clr.Text = "UG24"
        Me.btnUG24clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUG24clr.UseVisualStyleBackColor = False
        Me.btnUG24clr.Visible = False
        '
        'btnUA24Clr
        '
        Me.btnUA24Clr.BackColor = System.Drawing.Color.Yellow
        Me.btnUA24Clr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnUA24Clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUA24Clr.Location = New System.Drawing.Point(552, 242)
        Me.btnUA24Clr.Name = "btnUA24Clr"
        Me.btnUA24Clr.Size = New System.Drawing.Size(43, 22)
        Me.btnUA24Clr.TabIndex = 1027
        Me.btnUA24Clr.Text = "UA24"
        Me.btnUA24Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUA24Clr.UseVisualStyleBackColor = False
        Me.btnUA24Clr.Visible = False
        '
        'btnUG23clr
        '
        Me.btnUG23clr.BackColor = System.Drawing.Color.PaleGreen
        Me.btnUG23clr.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnUG23clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUG23clr.Location = New System.Drawing.Point(509, 220)
        Me.btnUG23clr.Name = "btnUG23clr"
        Me.btnUG23clr.Size = New System.Drawing.Size(43, 18)
        Me.btnUG23clr.TabIndex = 1020
        Me.btnUG23clr.Text = "UG23"
        Me.btnUG23clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUG23clr.UseVisualStyleBackColor = False
        Me.btnUG23clr.Visible = False
        '
        'btnUA23Clr
        '
        Me.btnUA23Clr.BackColor = System.Drawing.Color.Yellow
        Me.btnUA23Clr.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnUA23Clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUA23Clr.Location = New System.Drawing.Point(461, 220)
        Me.btnUA23Clr.Name = "btnUA23Clr"
        Me.btnUA23Clr.Size = New System.Drawing.Size(43, 18)
        Me.btnUA23Clr.TabIndex = 1019
        Me.btnUA23Clr.Text = "UA23"
        Me.btnUA23Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUA23Clr.UseVisualStyleBackColor = False
        Me.btnUA23Clr.Visible = False
        '
        'btnUGST21clr
        '
        Me.btnUGST21clr.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST21clr.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST21clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUGST21clr.Location = New System.Drawing.Point(325, 220)
        Me.btnUGST21clr.Name = "btnUGST21clr"
        Me.btnUGST21clr.Size = New System.Drawing.Size(37, 18)
        Me.btnUGST21clr.TabIndex = 1009
        Me.btnUGST21clr.Text = "UG21"
        Me.btnUGST21clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST21clr.UseVisualStyleBackColor = False
        Me.btnUGST21clr.Visible = False
        '
        'btnUA22Clr
        '
        Me.btnUA22Clr.BackColor = System.Drawing.Color.Yellow
        Me.btnUA22Clr.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.btnUA22Clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUA22Clr.Location = New System.Drawing.Point(367, 220)
        Me.btnUA22Clr.Name = "btnUA22Clr"
        Me.btnUA22Clr.Size = New System.Drawing.Size(43, 18)
        Me.btnUA22Clr.TabIndex = 1017
        Me.btnUA22Clr.Text = "UA22"
        Me.btnUA22Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUA22Clr.UseVisualStyleBackColor = False
        Me.btnUA22Clr.Visible = False
        '
        'btnUAcc21Clr
        '
        Me.btnUAcc21Clr.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc21Clr.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc21Clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUAcc21Clr.Location = New System.Drawing.Point(283, 220)
        Me.btnUAcc21Clr.Name = "btnUAcc21Clr"
        Me.btnUAcc21Clr.Size = New System.Drawing.Size(37, 18)
        Me.btnUAcc21Clr.TabIndex = 1008
        Me.btnUAcc21Clr.Text = "UA21"
        Me.btnUAcc21Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc21Clr.UseVisualStyleBackColor = False
        Me.btnUAcc21Clr.Visible = False
        '
        'chkGCLR
        '
        Me.chkGCLR.BackColor = System.Drawing.Color.White
        Me.chkGCLR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGCLR.Location = New System.Drawing.Point(474, 269)
        Me.chkGCLR.Name = "chkGCLR"
        Me.chkGCLR.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.chkGCLR.Size = New System.Drawing.Size(78, 18)
        Me.chkGCLR.TabIndex = 1007
        Me.chkGCLR.Text = "GST CLR"
        Me.chkGCLR.UseVisualStyleBackColor = False
        '
        'btnUGST20
        '
        Me.btnUGST20.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST20.Location = New System.Drawing.Point(241, 221)
        Me.btnUGST20.Name = "btnUGST20"
        Me.btnUGST20.Size = New System.Drawing.Size(37, 18)
        Me.btnUGST20.TabIndex = 1006
        Me.btnUGST20.Text = "UG20"
        Me.btnUGST20.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST20.UseVisualStyleBackColor = False
        Me.btnUGST20.Visible = False
        '
        'btnUAcc20
        '
        Me.btnUAcc20.BackColor = System.Drawing.Color.Yellow
        Me.btnUAcc20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc20.Location = New System.Drawing.Point(199, 221)
        Me.btnUAcc20.Name = "btnUAcc20"
        Me.btnUAcc20.Size = New System.Drawing.Size(37, 18)
        Me.btnUAcc20.TabIndex = 1005
        Me.btnUAcc20.Text = "UA20"
        Me.btnUAcc20.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc20.UseVisualStyleBackColor = False
        Me.btnUAcc20.Visible = False
        '
        'btnUGST
        '
        Me.btnUGST.BackColor = System.Drawing.Color.White
        Me.btnUGST.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST.Location = New System.Drawing.Point(431, 267)
        Me.btnUGST.Name = "btnUGST"
        Me.btnUGST.Size = New System.Drawing.Size(37, 22)
        Me.btnUGST.TabIndex = 1004
        Me.btnUGST.Text = "UG19"
        Me.btnUGST.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST.UseVisualStyleBackColor = False
        Me.btnUGST.Visible = False
        '
        'btnULED
        '
        Me.btnULED.BackColor = System.Drawing.Color.White
        Me.btnULED.Location = New System.Drawing.Point(621, 225)
        Me.btnULED.Name = "btnULED"
        Me.btnULED.Size = New System.Drawing.Size(47, 22)
        Me.btnULED.TabIndex = 591
        Me.btnULED.Text = "ULed"
        Me.btnULED.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULED.UseVisualStyleBackColor = False
        Me.btnULED.Visible = False
        '
        'btnUL
        '
        Me.btnUL.BackColor = System.Drawing.Color.White
        Me.btnUL.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUL.Location = New System.Drawing.Point(431, 243)
        Me.btnUL.Name = "btnUL"
        Me.btnUL.Size = New System.Drawing.Size(38, 22)
        Me.btnUL.TabIndex = 590
        Me.btnUL.Text = "UA19"
        Me.btnUL.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUL.UseVisualStyleBackColor = False
        Me.btnUL.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(4, 67)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 15)
        Me.Label46.TabIndex = 298
        Me.Label46.Text = "Outside Remark"
        '
        'lblRemarkOutside
        '
        Me.lblRemarkOutside.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblRemarkOutside.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarkOutside.Location = New System.Drawing.Point(104, 64)
        Me.lblRemarkOutside.Name = "lblRemarkOutside"
        Me.lblRemarkOutside.Size = New System.Drawing.Size(668, 22)
        Me.lblRemarkOutside.TabIndex = 297
        Me.lblRemarkOutside.Text = "Remark"
        Me.lblRemarkOutside.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGSrno
        '
        Me.txtGSrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGSrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSrno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGSrno.AllowHelp = False
        Me.txtGSrno.AllowsNegative = False
        Me.txtGSrno.AllowsSpaces = True
        Me.txtGSrno.AllowType = False
        Me.txtGSrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGSrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGSrno.CharCase = False
        Me.txtGSrno.conStr = Nothing
        Me.txtGSrno.DecimalsPlaces = CType(0, Short)
        Me.txtGSrno.EnableHelpButton = False
        Me.txtGSrno.ForeColor = System.Drawing.Color.Black
        Me.txtGSrno.HasParentCntrl = True
        Me.txtGSrno.HelpFieldName = ""
        Me.txtGSrno.HelpImage = Nothing
        Me.txtGSrno.HelpKeyField = ""
        Me.txtGSrno.InActiveBackColor = System.Drawing.Color.White
        Me.txtGSrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSrno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGSrno.Location = New System.Drawing.Point(671, 268)
        Me.txtGSrno.MaxLength = 15
        Me.txtGSrno.MaxValue = 999999999999999.0R
        Me.txtGSrno.MinValue = 0
        Me.txtGSrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.UpperCase
        Me.txtGSrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGSrno.Name = "txtGSrno"
        Me.txtGSrno.OpenHelpUp = False
        Me.txtGSrno.PinCode = False
        Me.txtGSrno.Size = New System.Drawing.Size(106, 20)
        Me.txtGSrno.TabIndex = 296
        Me.txtGSrno.TableName = ""
        '
        'txtASrno
        '
        Me.txtASrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtASrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtASrno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtASrno.AllowHelp = False
        Me.txtASrno.AllowsNegative = False
        Me.txtASrno.AllowsSpaces = False
        Me.txtASrno.AllowType = False
        Me.txtASrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtASrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtASrno.CharCase = False
        Me.txtASrno.conStr = Nothing
        Me.txtASrno.DecimalsPlaces = CType(0, Short)
        Me.txtASrno.EnableHelpButton = False
        Me.txtASrno.ForeColor = System.Drawing.Color.Black
        Me.txtASrno.HasParentCntrl = True
        Me.txtASrno.HelpFieldName = ""
        Me.txtASrno.HelpImage = Nothing
        Me.txtASrno.HelpKeyField = ""
        Me.txtASrno.InActiveBackColor = System.Drawing.Color.White
        Me.txtASrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtASrno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtASrno.Location = New System.Drawing.Point(671, 244)
        Me.txtASrno.MaxLength = 15
        Me.txtASrno.MaxValue = 999999999999999.0R
        Me.txtASrno.MinValue = 0
        Me.txtASrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.UpperCase
        Me.txtASrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtASrno.Name = "txtASrno"
        Me.txtASrno.OpenHelpUp = False
        Me.txtASrno.PinCode = False
        Me.txtASrno.Size = New System.Drawing.Size(106, 20)
        Me.txtASrno.TabIndex = 295
        Me.txtASrno.TableName = ""
        '
        'lblGSrNo
        '
        Me.lblGSrNo.AutoSize = True
        Me.lblGSrNo.BackColor = System.Drawing.Color.FloralWhite
        Me.lblGSrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSrNo.Location = New System.Drawing.Point(610, 272)
        Me.lblGSrNo.Name = "lblGSrNo"
        Me.lblGSrNo.Size = New System.Drawing.Size(56, 13)
        Me.lblGSrNo.TabIndex = 294
        Me.lblGSrNo.Text = "GST SrNo"
        '
        'lblASrNo
        '
        Me.lblASrNo.AutoSize = True
        Me.lblASrNo.BackColor = System.Drawing.Color.FloralWhite
        Me.lblASrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASrNo.Location = New System.Drawing.Point(610, 248)
        Me.lblASrNo.Name = "lblASrNo"
        Me.lblASrNo.Size = New System.Drawing.Size(55, 13)
        Me.lblASrNo.TabIndex = 293
        Me.lblASrNo.Text = "ACC SrNo"
        '
        'btnGenInvoice
        '
        Me.btnGenInvoice.BackColor = System.Drawing.Color.LightCyan
        Me.btnGenInvoice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenInvoice.Location = New System.Drawing.Point(356, 242)
        Me.btnGenInvoice.Name = "btnGenInvoice"
        Me.btnGenInvoice.Size = New System.Drawing.Size(69, 46)
        Me.btnGenInvoice.TabIndex = 223
        Me.btnGenInvoice.Text = "Prepare Invoice"
        Me.btnGenInvoice.UseVisualStyleBackColor = False
        '
        'btnPayBack
        '
        Me.btnPayBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPayBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayBack.Location = New System.Drawing.Point(695, -1)
        Me.btnPayBack.Name = "btnPayBack"
        Me.btnPayBack.Size = New System.Drawing.Size(77, 23)
        Me.btnPayBack.TabIndex = 184
        Me.btnPayBack.Text = "F10. &Back"
        Me.btnPayBack.UseCompatibleTextRendering = True
        Me.btnPayBack.UseVisualStyleBackColor = False
        '
        'chkVCLR
        '
        Me.chkVCLR.BackColor = System.Drawing.Color.White
        Me.chkVCLR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVCLR.Location = New System.Drawing.Point(474, 245)
        Me.chkVCLR.Name = "chkVCLR"
        Me.chkVCLR.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.chkVCLR.Size = New System.Drawing.Size(78, 18)
        Me.chkVCLR.TabIndex = 220
        Me.chkVCLR.Text = "ACC CLR"
        Me.chkVCLR.UseVisualStyleBackColor = False
        '
        'txtEVATSrno
        '
        Me.txtEVATSrno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEVATSrno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEVATSrno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEVATSrno.AllowHelp = False
        Me.txtEVATSrno.AllowsNegative = False
        Me.txtEVATSrno.AllowsSpaces = True
        Me.txtEVATSrno.AllowType = False
        Me.txtEVATSrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtEVATSrno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEVATSrno.CharCase = False
        Me.txtEVATSrno.conStr = Nothing
        Me.txtEVATSrno.DecimalsPlaces = CType(0, Short)
        Me.txtEVATSrno.EnableHelpButton = False
        Me.txtEVATSrno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEVATSrno.ForeColor = System.Drawing.Color.Black
        Me.txtEVATSrno.HasParentCntrl = True
        Me.txtEVATSrno.HelpFieldName = ""
        Me.txtEVATSrno.HelpImage = Nothing
        Me.txtEVATSrno.HelpKeyField = ""
        Me.txtEVATSrno.InActiveBackColor = System.Drawing.Color.White
        Me.txtEVATSrno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEVATSrno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEVATSrno.Location = New System.Drawing.Point(707, 126)
        Me.txtEVATSrno.MaxLength = 4
        Me.txtEVATSrno.MaxValue = 999999999999999.0R
        Me.txtEVATSrno.MinValue = 0
        Me.txtEVATSrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtEVATSrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtEVATSrno.Name = "txtEVATSrno"
        Me.txtEVATSrno.OpenHelpUp = False
        Me.txtEVATSrno.PinCode = False
        Me.txtEVATSrno.Size = New System.Drawing.Size(59, 21)
        Me.txtEVATSrno.TabIndex = 213
        Me.txtEVATSrno.TableName = ""
        Me.txtEVATSrno.Text = "0"
        Me.txtEVATSrno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEOSrNo
        '
        Me.txtEOSrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEOSrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEOSrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEOSrNo.AllowHelp = False
        Me.txtEOSrNo.AllowsNegative = False
        Me.txtEOSrNo.AllowsSpaces = True
        Me.txtEOSrNo.AllowType = False
        Me.txtEOSrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtEOSrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEOSrNo.CharCase = False
        Me.txtEOSrNo.conStr = Nothing
        Me.txtEOSrNo.DecimalsPlaces = CType(0, Short)
        Me.txtEOSrNo.EnableHelpButton = False
        Me.txtEOSrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEOSrNo.ForeColor = System.Drawing.Color.Black
        Me.txtEOSrNo.HasParentCntrl = True
        Me.txtEOSrNo.HelpFieldName = ""
        Me.txtEOSrNo.HelpImage = Nothing
        Me.txtEOSrNo.HelpKeyField = ""
        Me.txtEOSrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtEOSrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtEOSrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEOSrNo.Location = New System.Drawing.Point(611, 127)
        Me.txtEOSrNo.MaxLength = 4
        Me.txtEOSrNo.MaxValue = 999999999999999.0R
        Me.txtEOSrNo.MinValue = 0
        Me.txtEOSrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TotalFlot
        Me.txtEOSrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtEOSrNo.Name = "txtEOSrNo"
        Me.txtEOSrNo.OpenHelpUp = False
        Me.txtEOSrNo.PinCode = False
        Me.txtEOSrNo.Size = New System.Drawing.Size(59, 21)
        Me.txtEOSrNo.TabIndex = 212
        Me.txtEOSrNo.TableName = ""
        Me.txtEOSrNo.Text = "0"
        Me.txtEOSrNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.rdEVatUlight)
        Me.Panel2.Controls.Add(Me.rdEVatFull)
        Me.Panel2.Controls.Add(Me.rdEVatPopular)
        Me.Panel2.Controls.Add(Me.rdEVatLight)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(701, 149)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(72, 90)
        Me.Panel2.TabIndex = 209
        '
        'rdEVatUlight
        '
        Me.rdEVatUlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rdEVatUlight.Location = New System.Drawing.Point(5, 68)
        Me.rdEVatUlight.Name = "rdEVatUlight"
        Me.rdEVatUlight.Size = New System.Drawing.Size(66, 17)
        Me.rdEVatUlight.TabIndex = 5
        Me.rdEVatUlight.TabStop = True
        Me.rdEVatUlight.Text = "U-Light"
        Me.rdEVatUlight.UseVisualStyleBackColor = False
        '
        'rdEVatFull
        '
        Me.rdEVatFull.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rdEVatFull.Location = New System.Drawing.Point(5, 2)
        Me.rdEVatFull.Name = "rdEVatFull"
        Me.rdEVatFull.Size = New System.Drawing.Size(66, 17)
        Me.rdEVatFull.TabIndex = 1
        Me.rdEVatFull.TabStop = True
        Me.rdEVatFull.Text = "Full"
        Me.rdEVatFull.UseVisualStyleBackColor = False
        '
        'rdEVatPopular
        '
        Me.rdEVatPopular.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rdEVatPopular.Location = New System.Drawing.Point(5, 47)
    End Sub

End Class
End Namespace
