Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.txtGCat7.TableName = ""
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Teal
        Me.Button7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(289, 147)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(39, 23)
        Me.Button7.TabIndex = 304
        Me.Button7.Text = "DSC"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'TxtGoodsNm7
        '
        Me.TxtGoodsNm7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm7.AllowHelp = False
        Me.TxtGoodsNm7.AllowsNegative = False
        Me.TxtGoodsNm7.AllowsSpaces = True
        Me.TxtGoodsNm7.AllowType = False
        Me.TxtGoodsNm7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGoodsNm7.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm7.BlankRowAdd = True
        Me.TxtGoodsNm7.CharCase = True
        Me.TxtGoodsNm7.ChkAll = Nothing
        Me.TxtGoodsNm7.conStr = Nothing
        Me.TxtGoodsNm7.DbCondition = ""
        Me.TxtGoodsNm7.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm7.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm7.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm7.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm7.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm7.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Microsoft_Access
        Me.TxtGoodsNm7.DbTableName = "GGOODS"
        Me.TxtGoodsNm7.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm7.EnableHelpButton = False
        Me.TxtGoodsNm7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm7.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm7.GrdHlp = Nothing
        Me.TxtGoodsNm7.GridAllowSorted = True
        Me.TxtGoodsNm7.HasParentCntrl = True
        Me.TxtGoodsNm7.HelpFieldName = ""
        Me.TxtGoodsNm7.HelpImage = Nothing
        Me.TxtGoodsNm7.HelpKeyField = ""
        Me.TxtGoodsNm7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm7.Location = New System.Drawing.Point(7, 147)
        Me.TxtGoodsNm7.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm7.MinValue = 0.0R
        Me.TxtGoodsNm7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.TxtGoodsNm7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.TxtGoodsNm7.Name = "TxtGoodsNm7"
        Me.TxtGoodsNm7.OpenHelpUp = False
        Me.TxtGoodsNm7.PinCode = False
        Me.TxtGoodsNm7.ReadOnly = True
        Me.TxtGoodsNm7.Size = New System.Drawing.Size(149, 21)
        Me.TxtGoodsNm7.TabIndex = 301
        Me.TxtGoodsNm7.TableName = ""
        Me.TxtGoodsNm7.TxtSearch = Nothing
        '
        'txtAmt7
        '
        Me.txtAmt7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt7.AllowHelp = False
        Me.txtAmt7.AllowsNegative = False
        Me.txtAmt7.AllowsSpaces = True
        Me.txtAmt7.AllowType = False
        Me.txtAmt7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtAmt7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt7.CharCase = False
        Me.txtAmt7.conStr = Nothing
        Me.txtAmt7.DecimalsPlaces = CType(2, Short)
        Me.txtAmt7.EnableHelpButton = False
        Me.txtAmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt7.ForeColor = System.Drawing.Color.Black
        Me.txtAmt7.HasParentCntrl = True
        Me.txtAmt7.HelpFieldName = ""
        Me.txtAmt7.HelpImage = Nothing
        Me.txtAmt7.HelpKeyField = ""
        Me.txtAmt7.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt7.Location = New System.Drawing.Point(240, 147)
        Me.txtAmt7.MaxValue = 999999999999999.0R
        Me.txtAmt7.MinValue = 0.0R
        Me.txtAmt7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtAmt7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtAmt7.Name = "txtAmt7"
        Me.txtAmt7.OpenHelpUp = False
        Me.txtAmt7.PinCode = False
        Me.txtAmt7.Size = New System.Drawing.Size(47, 21)
        Me.txtAmt7.TabIndex = 303
        Me.txtAmt7.TableName = ""
        Me.txtAmt7.Text = "0"
        Me.txtAmt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Gainsboro
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(334, 146)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(10, 21)
        Me.Label48.TabIndex = 307
        Me.Label48.Text = "("
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InvoiceDate
        '
        Me.InvoiceDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.InvoiceDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.InvoiceDate.ActiveForeColor = System.Drawing.Color.Red
        Me.InvoiceDate.AllowBlank = True
        Me.InvoiceDate.CalOnUp = False
        Me.InvoiceDate.calVisible = True
        Me.InvoiceDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceDate.ForeColor = System.Drawing.Color.Black
        Me.InvoiceDate.InActiveBackColor = System.Drawing.Color.White
        Me.InvoiceDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.InvoiceDate.InActiveForeColor = System.Drawing.Color.Black
        Me.InvoiceDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.InvoiceDate.Location = New System.Drawing.Point(598, 57)
        Me.InvoiceDate.Mask = "00/00/0000"
        Me.InvoiceDate.MaxDate = New Date(0L)
        Me.InvoiceDate.MinDate = New Date(0L)
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.ShowCalButton = True
        Me.InvoiceDate.Size = New System.Drawing.Size(65, 21)
        Me.InvoiceDate.TabIndex = 293
        Me.InvoiceDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.InvoiceDate.ToolTipText = "Invalid Date !!"
        Me.InvoiceDate.ValidatingType = GetType(Date)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(542, 60)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 15)
        Me.Label39.TabIndex = 294
        Me.Label39.Text = "Bill Date"
        '
        'cboRndType
        '
        Me.cboRndType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRndType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRndType.FormattingEnabled = True
        Me.cboRndType.Items.AddRange(New Object() {"Manual", "Close", "Up", "Down", "No"})
        Me.cboRndType.Location = New System.Drawing.Point(566, 6)
        Me.cboRndType.Name = "cboRndType"
        Me.cboRndType.Size = New System.Drawing.Size(47, 23)
        Me.cboRndType.TabIndex = 291
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(537, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.TabIndex = 290
        Me.Label2.Text = "Rnd"
        '
        'chkBillVerify
        '
        Me.chkBillVerify.BackColor = System.Drawing.Color.Transparent
        Me.chkBillVerify.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBillVerify.Location = New System.Drawing.Point(554, 79)
        Me.chkBillVerify.Name = "chkBillVerify"
        Me.chkBillVerify.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.chkBillVerify.Size = New System.Drawing.Size(109, 19)
        Me.chkBillVerify.TabIndex = 292
        Me.chkBillVerify.Text = "Need 2 Verify?"
        Me.chkBillVerify.UseVisualStyleBackColor = False
        '
        'txtGCat6
        '
        Me.txtGCat6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat6.AllowHelp = False
        Me.txtGCat6.AllowsNegative = False
        Me.txtGCat6.AllowsSpaces = True
        Me.txtGCat6.AllowType = False
        Me.txtGCat6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGCat6.CharCase = True
        Me.txtGCat6.conStr = Nothing
        Me.txtGCat6.DecimalsPlaces = CType(0, Short)
        Me.txtGCat6.EnableHelpButton = False
        Me.txtGCat6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat6.ForeColor = System.Drawing.Color.Black
        Me.txtGCat6.HasParentCntrl = True
        Me.txtGCat6.HelpFieldName = ""
        Me.txtGCat6.HelpImage = Nothing
        Me.txtGCat6.HelpKeyField = ""
        Me.txtGCat6.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat6.Location = New System.Drawing.Point(161, 123)
        Me.txtGCat6.MaxValue = 999999999999999.0R
        Me.txtGCat6.MinValue = 0.0R
        Me.txtGCat6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.txtGCat6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtGCat6.Name = "txtGCat6"
        Me.txtGCat6.OpenHelpUp = False
        Me.txtGCat6.PinCode = False
        Me.txtGCat6.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat6.TabIndex = 17
        Me.txtGCat6.TableName = ""
        '
        'txtGCat5
        '
        Me.txtGCat5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat5.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat5.AllowHelp = False
        Me.txtGCat5.AllowsNegative = False
        Me.txtGCat5.AllowsSpaces = True
        Me.txtGCat5.AllowType = False
        Me.txtGCat5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGCat5.CharCase = True
        Me.txtGCat5.conStr = Nothing
        Me.txtGCat5.DecimalsPlaces = CType(0, Short)
        Me.txtGCat5.EnableHelpButton = False
        Me.txtGCat5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat5.ForeColor = System.Drawing.Color.Black
        Me.txtGCat5.HasParentCntrl = True
        Me.txtGCat5.HelpFieldName = ""
        Me.txtGCat5.HelpImage = Nothing
        Me.txtGCat5.HelpKeyField = ""
        Me.txtGCat5.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat5.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat5.Location = New System.Drawing.Point(161, 99)
        Me.txtGCat5.MaxValue = 999999999999999.0R
        Me.txtGCat5.MinValue = 0.0R
        Me.txtGCat5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.txtGCat5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtGCat5.Name = "txtGCat5"
        Me.txtGCat5.OpenHelpUp = False
        Me.txtGCat5.PinCode = False
        Me.txtGCat5.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat5.TabIndex = 14
        Me.txtGCat5.TableName = ""
        '
        'txtGCat4
        '
        Me.txtGCat4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat4.AllowHelp = False
        Me.txtGCat4.AllowsNegative = False
        Me.txtGCat4.AllowsSpaces = True
        Me.txtGCat4.AllowType = False
        Me.txtGCat4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGCat4.CharCase = True
        Me.txtGCat4.conStr = Nothing
        Me.txtGCat4.DecimalsPlaces = CType(0, Short)
        Me.txtGCat4.EnableHelpButton = False
        Me.txtGCat4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat4.ForeColor = System.Drawing.Color.Black
        Me.txtGCat4.HasParentCntrl = True
        Me.txtGCat4.HelpFieldName = ""
        Me.txtGCat4.HelpImage = Nothing
        Me.txtGCat4.HelpKeyField = ""
        Me.txtGCat4.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat4.Location = New System.Drawing.Point(161, 75)
        Me.txtGCat4.MaxValue = 999999999999999.0R
        Me.txtGCat4.MinValue = 0.0R
        Me.txtGCat4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.txtGCat4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtGCat4.Name = "txtGCat4"
        Me.txtGCat4.OpenHelpUp = False
        Me.txtGCat4.PinCode = False
        Me.txtGCat4.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat4.TabIndex = 11
        Me.txtGCat4.TableName = ""
        '
        'txtGCat3
        '
        Me.txtGCat3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat3.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat3.AllowHelp = False
        Me.txtGCat3.AllowsNegative = False
        Me.txtGCat3.AllowsSpaces = True
        Me.txtGCat3.AllowType = False
        Me.txtGCat3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGCat3.CharCase = True
        Me.txtGCat3.conStr = Nothing
        Me.txtGCat3.DecimalsPlaces = CType(0, Short)
        Me.txtGCat3.EnableHelpButton = False
        Me.txtGCat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat3.ForeColor = System.Drawing.Color.Black
        Me.txtGCat3.HasParentCntrl = True
        Me.txtGCat3.HelpFieldName = ""
        Me.txtGCat3.HelpImage = Nothing
        Me.txtGCat3.HelpKeyField = ""
        Me.txtGCat3.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat3.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat3.Location = New System.Drawing.Point(161, 52)
        Me.txtGCat3.MaxValue = 999999999999999.0R
        Me.txtGCat3.MinValue = 0.0R
        Me.txtGCat3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.txtGCat3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtGCat3.Name = "txtGCat3"
        Me.txtGCat3.OpenHelpUp = False
        Me.txtGCat3.PinCode = False
        Me.txtGCat3.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat3.TabIndex = 8
        Me.txtGCat3.TableName = ""
        '
        'txtGCat2
        '
        Me.txtGCat2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat2.AllowHelp = False
        Me.txtGCat2.AllowsNegative = False
        Me.txtGCat2.AllowsSpaces = True
        Me.txtGCat2.AllowType = False
        Me.txtGCat2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGCat2.CharCase = True
        Me.txtGCat2.conStr = Nothing
        Me.txtGCat2.DecimalsPlaces = CType(0, Short)
        Me.txtGCat2.EnableHelpButton = False
        Me.txtGCat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat2.ForeColor = System.Drawing.Color.Black
        Me.txtGCat2.HasParentCntrl = True
        Me.txtGCat2.HelpFieldName = ""
        Me.txtGCat2.HelpImage = Nothing
        Me.txtGCat2.HelpKeyField = ""
        Me.txtGCat2.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat2.Location = New System.Drawing.Point(161, 29)
        Me.txtGCat2.MaxValue = 999999999999999.0R
        Me.txtGCat2.MinValue = 0.0R
        Me.txtGCat2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.txtGCat2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtGCat2.Name = "txtGCat2"
        Me.txtGCat2.OpenHelpUp = False
        Me.txtGCat2.PinCode = False
        Me.txtGCat2.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat2.TabIndex = 5
        Me.txtGCat2.TableName = ""
        '
        'txtGCat1
        '
        Me.txtGCat1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat1.AllowHelp = False
        Me.txtGCat1.AllowsNegative = False
        Me.txtGCat1.AllowsSpaces = True
        Me.txtGCat1.AllowType = False
        Me.txtGCat1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGCat1.CharCase = True
        Me.txtGCat1.conStr = Nothing
        Me.txtGCat1.DecimalsPlaces = CType(0, Short)
        Me.txtGCat1.EnableHelpButton = False
        Me.txtGCat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat1.ForeColor = System.Drawing.Color.Black
        Me.txtGCat1.HasParentCntrl = True
        Me.txtGCat1.HelpFieldName = ""
        Me.txtGCat1.HelpImage = Nothing
        Me.txtGCat1.HelpKeyField = ""
        Me.txtGCat1.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat1.Location = New System.Drawing.Point(161, 6)
        Me.txtGCat1.MaxValue = 999999999999999.0R
        Me.txtGCat1.MinValue = 0.0R
        Me.txtGCat1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.txtGCat1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtGCat1.Name = "txtGCat1"
        Me.txtGCat1.OpenHelpUp = False
        Me.txtGCat1.PinCode = False
        Me.txtGCat1.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat1.TabIndex = 2
        Me.txtGCat1.TableName = ""
        '
        'txtAVat
        '
        Me.txtAVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAVat.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAVat.AllowHelp = False
        Me.txtAVat.AllowsNegative = False
        Me.txtAVat.AllowsSpaces = True
        Me.txtAVat.AllowType = False
        Me.txtAVat.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtAVat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAVat.CharCase = False
        Me.txtAVat.conStr = Nothing
        Me.txtAVat.DecimalsPlaces = CType(2, Short)
        Me.txtAVat.EnableHelpButton = False
        Me.txtAVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAVat.ForeColor = System.Drawing.Color.Black
        Me.txtAVat.HasParentCntrl = True
        Me.txtAVat.HelpFieldName = ""
        Me.txtAVat.HelpImage = Nothing
        Me.txtAVat.HelpKeyField = ""
        Me.txtAVat.InActiveBackColor = System.Drawing.Color.White
        Me.txtAVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAVat.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAVat.Location = New System.Drawing.Point(481, 122)
        Me.txtAVat.MaxValue = 999999999999999.0R
        Me.txtAVat.MinValue = 0.0R
        Me.txtAVat.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtAVat.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtAVat.Name = "txtAVat"
        Me.txtAVat.OpenHelpUp = False
        Me.txtAVat.PinCode = False
        Me.txtAVat.ReadOnly = True
        Me.txtAVat.Size = New System.Drawing.Size(51, 21)
        Me.txtAVat.TabIndex = 279
        Me.txtAVat.TableName = ""
        Me.txtAVat.Text = "0"
        Me.txtAVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVat
        '
        Me.txtVat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtVat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtVat.ActiveForeColor = System.Drawing.Color.Black
        Me.txtVat.AllowHelp = False
        Me.txtVat.AllowsNegative = False
        Me.txtVat.AllowsSpaces = True
        Me.txtVat.AllowType = False
        Me.txtVat.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtVat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVat.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVat.CharCase = False
        Me.txtVat.conStr = Nothing
        Me.txtVat.DecimalsPlaces = CType(2, Short)
        Me.txtVat.EnableHelpButton = False
        Me.txtVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVat.ForeColor = System.Drawing.Color.Black
        Me.txtVat.HasParentCntrl = True
        Me.txtVat.HelpFieldName = ""
        Me.txtVat.HelpImage = Nothing
        Me.txtVat.HelpKeyField = ""
        Me.txtVat.InActiveBackColor = System.Drawing.Color.White
        Me.txtVat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtVat.InActiveForeColor = System.Drawing.Color.Black
        Me.txtVat.Location = New System.Drawing.Point(481, 97)
        Me.txtVat.MaxValue = 999999999999999.0R
        Me.txtVat.MinValue = 0.0R
        Me.txtVat.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtVat.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtVat.Name = "txtVat"
        Me.txtVat.OpenHelpUp = False
        Me.txtVat.PinCode = False
        Me.txtVat.ReadOnly = True
        Me.txtVat.Size = New System.Drawing.Size(51, 21)
        Me.txtVat.TabIndex = 278
        Me.txtVat.TableName = ""
        Me.txtVat.Text = "0"
        Me.txtVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSShe
        '
        Me.txtSShe.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSShe.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSShe.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSShe.AllowHelp = False
        Me.txtSShe.AllowsNegative = False
        Me.txtSShe.AllowsSpaces = True
        Me.txtSShe.AllowType = False
        Me.txtSShe.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtSShe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSShe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSShe.CharCase = False
        Me.txtSShe.conStr = Nothing
        Me.txtSShe.DecimalsPlaces = CType(2, Short)
        Me.txtSShe.EnableHelpButton = False
        Me.txtSShe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSShe.ForeColor = System.Drawing.Color.Black
        Me.txtSShe.HasParentCntrl = True
        Me.txtSShe.HelpFieldName = ""
        Me.txtSShe.HelpImage = Nothing
        Me.txtSShe.HelpKeyField = ""
        Me.txtSShe.InActiveBackColor = System.Drawing.Color.White
        Me.txtSShe.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSShe.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSShe.Location = New System.Drawing.Point(485, 55)
        Me.txtSShe.MaxValue = 999999999999999.0R
        Me.txtSShe.MinValue = 0.0R
        Me.txtSShe.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtSShe.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtSShe.Name = "txtSShe"
        Me.txtSShe.OpenHelpUp = False
        Me.txtSShe.PinCode = False
        Me.txtSShe.ReadOnly = True
        Me.txtSShe.Size = New System.Drawing.Size(51, 21)
        Me.txtSShe.TabIndex = 277
        Me.txtSShe.TableName = ""
        Me.txtSShe.Text = "0"
        Me.txtSShe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSCess
        '
        Me.txtSCess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSCess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSCess.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSCess.AllowHelp = False
        Me.txtSCess.AllowsNegative = False
        Me.txtSCess.AllowsSpaces = True
        Me.txtSCess.AllowType = False
        Me.txtSCess.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtSCess.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSCess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSCess.CharCase = False
        Me.txtSCess.conStr = Nothing
        Me.txtSCess.DecimalsPlaces = CType(2, Short)
        Me.txtSCess.EnableHelpButton = False
        Me.txtSCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCess.ForeColor = System.Drawing.Color.Black
        Me.txtSCess.HasParentCntrl = True
        Me.txtSCess.HelpFieldName = ""
        Me.txtSCess.HelpImage = Nothing
        Me.txtSCess.HelpKeyField = ""
        Me.txtSCess.InActiveBackColor = System.Drawing.Color.White
        Me.txtSCess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSCess.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSCess.Location = New System.Drawing.Point(485, 30)
        Me.txtSCess.MaxValue = 999999999999999.0R
        Me.txtSCess.MinValue = 0.0R
        Me.txtSCess.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtSCess.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtSCess.Name = "txtSCess"
        Me.txtSCess.OpenHelpUp = False
        Me.txtSCess.PinCode = False
        Me.txtSCess.ReadOnly = True
        Me.txtSCess.Size = New System.Drawing.Size(51, 21)
        Me.txtSCess.TabIndex = 276
        Me.txtSCess.TableName = ""
        Me.txtSCess.Text = "0"
        Me.txtSCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStax
        '
        Me.txtStax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtStax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtStax.ActiveForeColor = System.Drawing.Color.Black
        Me.txtStax.AllowHelp = False
        Me.txtStax.AllowsNegative = False
        Me.txtStax.AllowsSpaces = True
        Me.txtStax.AllowType = False
        Me.txtStax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtStax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStax.CharCase = False
        Me.txtStax.conStr = Nothing
        Me.txtStax.DecimalsPlaces = CType(2, Short)
        Me.txtStax.EnableHelpButton = False
        Me.txtStax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStax.ForeColor = System.Drawing.Color.Black
        Me.txtStax.HasParentCntrl = True
        Me.txtStax.HelpFieldName = ""
        Me.txtStax.HelpImage = Nothing
        Me.txtStax.HelpKeyField = ""
        Me.txtStax.InActiveBackColor = System.Drawing.Color.White
        Me.txtStax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtStax.InActiveForeColor = System.Drawing.Color.Black
        Me.txtStax.Location = New System.Drawing.Point(485, 5)
        Me.txtStax.MaxValue = 999999999999999.0R
        Me.txtStax.MinValue = 0.0R
        Me.txtStax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtStax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtStax.Name = "txtStax"
        Me.txtStax.OpenHelpUp = False
        Me.txtStax.PinCode = False
        Me.txtStax.ReadOnly = True
        Me.txtStax.Size = New System.Drawing.Size(51, 21)
        Me.txtStax.TabIndex = 275
        Me.txtStax.TableName = ""
        Me.txtStax.Text = "0"
        Me.txtStax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(449, 124)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(27, 15)
        Me.Label38.TabIndex = 284
        Me.Label38.Text = "AVT"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(449, 100)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(21, 15)
        Me.Label37.TabIndex = 283
        Me.Label37.Text = "VT"
        '
        'txtTotTax
        '
        Me.txtTotTax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotTax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotTax.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotTax.AllowHelp = False
        Me.txtTotTax.AllowsNegative = False
        Me.txtTotTax.AllowsSpaces = True
        Me.txtTotTax.AllowType = False
        Me.txtTotTax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtTotTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotTax.CharCase = False
        Me.txtTotTax.conStr = Nothing
        Me.txtTotTax.DecimalsPlaces = CType(2, Short)
        Me.txtTotTax.EnableHelpButton = False
        Me.txtTotTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotTax.ForeColor = System.Drawing.Color.Black
        Me.txtTotTax.HasParentCntrl = True
        Me.txtTotTax.HelpFieldName = ""
        Me.txtTotTax.HelpImage = Nothing
        Me.txtTotTax.HelpKeyField = ""
        Me.txtTotTax.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotTax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotTax.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotTax.Location = New System.Drawing.Point(379, 75)
        Me.txtTotTax.MaxValue = 999999999999999.0R
        Me.txtTotTax.MinValue = 0.0R
        Me.txtTotTax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtTotTax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtTotTax.Name = "txtTotTax"
        Me.txtTotTax.OpenHelpUp = False
        Me.txtTotTax.PinCode = False
        Me.txtTotTax.ReadOnly = True
        Me.txtTotTax.Size = New System.Drawing.Size(66, 21)
        Me.txtTotTax.TabIndex = 273
        Me.txtTotTax.TableName = ""
        Me.txtTotTax.Text = "0"
        Me.txtTotTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(332, 102)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 15)
        Me.Label32.TabIndex = 272
        Me.Label32.Text = "Less"
        '
        'txtGLess
        '
        Me.txtGLess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGLess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGLess.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGLess.AllowHelp = False
        Me.txtGLess.AllowsNegative = False
        Me.txtGLess.AllowsSpaces = True
        Me.txtGLess.AllowType = False
        Me.txtGLess.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtGLess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGLess.CharCase = False
        Me.txtGLess.conStr = Nothing
        Me.txtGLess.DecimalsPlaces = CType(2, Short)
        Me.txtGLess.EnableHelpButton = False
        Me.txtGLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGLess.ForeColor = System.Drawing.Color.Black
        Me.txtGLess.HasParentCntrl = True
        Me.txtGLess.HelpFieldName = ""
        Me.txtGLess.HelpImage = Nothing
        Me.txtGLess.HelpKeyField = ""
        Me.txtGLess.InActiveBackColor = System.Drawing.Color.White
        Me.txtGLess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGLess.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGLess.Location = New System.Drawing.Point(378, 99)
        Me.txtGLess.MaxValue = 999999999999999.0R
        Me.txtGLess.MinValue = 0.0R
        Me.txtGLess.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtGLess.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtGLess.Name = "txtGLess"
        Me.txtGLess.OpenHelpUp = False
        Me.txtGLess.PinCode = False
        Me.txtGLess.Size = New System.Drawing.Size(66, 21)
        Me.txtGLess.TabIndex = 28
        Me.txtGLess.TableName = ""
        Me.txtGLess.Text = "0"
        Me.txtGLess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(331, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 15)
        Me.Label31.TabIndex = 270
        Me.Label31.Text = "AftDisc"
        '
        'txtAfterDisc
        '
        Me.txtAfterDisc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAfterDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAfterDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAfterDisc.AllowHelp = False
        Me.txtAfterDisc.AllowsNegative = False
        Me.txtAfterDisc.AllowsSpaces = True
        Me.txtAfterDisc.AllowType = False
        Me.txtAfterDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtAfterDisc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAfterDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAfterDisc.CharCase = False
        Me.txtAfterDisc.conStr = Nothing
        Me.txtAfterDisc.DecimalsPlaces = CType(2, Short)
        Me.txtAfterDisc.EnableHelpButton = False
        Me.txtAfterDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAfterDisc.ForeColor = System.Drawing.Color.Black
        Me.txtAfterDisc.HasParentCntrl = True
        Me.txtAfterDisc.HelpFieldName = ""
        Me.txtAfterDisc.HelpImage = Nothing
        Me.txtAfterDisc.HelpKeyField = ""
        Me.txtAfterDisc.InActiveBackColor = System.Drawing.Color.White
        Me.txtAfterDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAfterDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAfterDisc.Location = New System.Drawing.Point(378, 53)
        Me.txtAfterDisc.MaxValue = 999999999999999.0R
        Me.txtAfterDisc.MinValue = 0.0R
        Me.txtAfterDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtAfterDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtAfterDisc.Name = "txtAfterDisc"
        Me.txtAfterDisc.OpenHelpUp = False
        Me.txtAfterDisc.PinCode = False
        Me.txtAfterDisc.ReadOnly = True
        Me.txtAfterDisc.Size = New System.Drawing.Size(66, 21)
        Me.txtAfterDisc.TabIndex = 269
        Me.txtAfterDisc.TableName = ""
        Me.txtAfterDisc.Text = "0"
        Me.txtAfterDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Teal
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(289, 123)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 23)
        Me.Button1.TabIndex = 268
        Me.Button1.Text = "VUP"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtTaxAmt6
        '
        Me.txtTaxAmt6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt6.AllowHelp = False
        Me.txtTaxAmt6.AllowsNegative = False
        Me.txtTaxAmt6.AllowsSpaces = True
        Me.txtTaxAmt6.AllowType = False
        Me.txtTaxAmt6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtTaxAmt6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaxAmt6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt6.CharCase = False
        Me.txtTaxAmt6.conStr = Nothing
        Me.txtTaxAmt6.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt6.EnableHelpButton = False
        Me.txtTaxAmt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt6.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt6.HasParentCntrl = True
        Me.txtTaxAmt6.HelpFieldName = ""
        Me.txtTaxAmt6.HelpImage = Nothing
        Me.txtTaxAmt6.HelpKeyField = ""
        Me.txtTaxAmt6.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt6.Location = New System.Drawing.Point(687, 123)
        Me.txtTaxAmt6.MaxValue = 999999999999999.0R
        Me.txtTaxAmt6.MinValue = 0.0R
        Me.txtTaxAmt6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtTaxAmt6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtTaxAmt6.Name = "txtTaxAmt6"
        Me.txtTaxAmt6.OpenHelpUp = False
        Me.txtTaxAmt6.PinCode = False
        Me.txtTaxAmt6.ReadOnly = True
        Me.txtTaxAmt6.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt6.TabIndex = 267
        Me.txtTaxAmt6.TableName = ""
        Me.txtTaxAmt6.Text = "0"
        Me.txtTaxAmt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm6
        '
        Me.TxtGoodsNm6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm6.AllowHelp = False
        Me.TxtGoodsNm6.AllowsNegative = False
        Me.TxtGoodsNm6.AllowsSpaces = True
        Me.TxtGoodsNm6.AllowType = False
        Me.TxtGoodsNm6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGoodsNm6.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm6.BlankRowAdd = True
        Me.TxtGoodsNm6.CharCase = True
        Me.TxtGoodsNm6.ChkAll = Nothing
        Me.TxtGoodsNm6.conStr = Nothing
        Me.TxtGoodsNm6.DbCondition = ""
        Me.TxtGoodsNm6.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm6.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm6.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm6.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm6.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm6.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Microsoft_Access
        Me.TxtGoodsNm6.DbTableName = "GGOODS"
        Me.TxtGoodsNm6.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm6.EnableHelpButton = False
        Me.TxtGoodsNm6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm6.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm6.GrdHlp = Nothing
        Me.TxtGoodsNm6.GridAllowSorted = True
        Me.TxtGoodsNm6.HasParentCntrl = True
        Me.TxtGoodsNm6.HelpFieldName = ""
        Me.TxtGoodsNm6.HelpImage = Nothing
        Me.TxtGoodsNm6.HelpKeyField = ""
        Me.TxtGoodsNm6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm6.Location = New System.Drawing.Point(8, 123)
        Me.TxtGoodsNm6.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm6.MinValue = 0.0R
        Me.TxtGoodsNm6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GridHelpColumn
        Me.TxtGoodsNm6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.TxtGoodsNm6.Name = "TxtGoodsNm6"
        Me.TxtGoodsNm6.OpenHelpUp = False
        Me.TxtGoodsNm6.PinCode = False
        Me.TxtGoodsNm6.ReadOnly = True
        Me.TxtGoodsNm6.Size = New System.Drawing.Size(149, 21)
        Me.TxtGoodsNm6.TabIndex = 16
        Me.TxtGoodsNm6.TableName = ""
        Me.TxtGoodsNm6.TxtSearch = Nothing
        '
        'txtAmt6
        '
        Me.txtAmt6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt6.AllowHelp = False
        Me.txtAmt6.AllowsNegative = False
        Me.txtAmt6.AllowsSpaces = True
        Me.txtAmt6.AllowType = False
        Me.txtAmt6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtAmt6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt6.CharCase = False
        Me.txtAmt6.conStr = Nothing
        Me.txtAmt6.DecimalsPlaces = CType(2, Short)
        Me.txtAmt6.EnableHelpButton = False
        Me.txtAmt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt6.ForeColor = System.Drawing.Color.Black
        Me.txtAmt6.HasParentCntrl = True
        Me.txtAmt6.HelpFieldName = ""
        Me.txtAmt6.HelpImage = Nothing
        Me.txtAmt6.HelpKeyField = ""
        Me.txtAmt6.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt6.Location = New System.Drawing.Point(240, 123)
        Me.txtAmt6.MaxValue = 999999999999999.0R
        Me.txtAmt6.MinValue = 0.0R
        Me.txtAmt6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Only
        Me.txtAmt6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SearchDailog
        Me.txtAmt6.Name = "txtAmt6"
        Me.txtAmt6.OpenHelpUp = False
        Me.txtAmt6.PinCode = False
        Me.txtAmt6.Size = New System.Drawing.Size(47, 21)
        Me.txtAmt6.TabIndex = 18
        Me.txtAmt6.TableName = ""
        Me.txtAmt6.Text = "0"
        Me.txtAmt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt6
        '
        Me.txtTotAmt6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt6.AllowHelp = False
        Me.txtTotAmt6.AllowsNegative = False
        Me.txtTotAmt6.AllowsSpaces = True
        Me.txtTotAmt6.AllowType = False
        Me.txtTotAmt6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtTotAmt6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotAmt6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt6.CharCase = False
    End Sub

End Class
End Namespace
