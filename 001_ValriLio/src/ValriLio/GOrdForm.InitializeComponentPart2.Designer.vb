Namespace ValriLio
Partial Class GOrdForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle133 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle134 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle135 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle136 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle137 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle140 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle141 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle142 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle143 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle144 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle145 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DtORDDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtORDDATE.ForeColor = System.Drawing.Color.Black
        Me.DtORDDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtORDDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtORDDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtORDDATE.Location = New System.Drawing.Point(16, 22)
        Me.DtORDDATE.Mask = "00/00/0000"
        Me.DtORDDATE.MaxDate = New Date(0L)
        Me.DtORDDATE.MinDate = New Date(0L)
        Me.DtORDDATE.Name = "DtORDDATE"
        Me.DtORDDATE.ShowCalButton = True
        Me.DtORDDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtORDDATE.TabIndex = 1
        Me.DtORDDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtORDDATE.ToolTipText = "Invalid Date !!"
        Me.DtORDDATE.ValidatingType = GetType(Date)
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtREMARK1.BackColor = System.Drawing.Color.White
        Me.TxtREMARK1.CharCase = True
        Me.TxtREMARK1.conStr = Nothing
        Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK1.EnableHelpButton = False
        Me.TxtREMARK1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.HasParentCntrl = True
        Me.TxtREMARK1.HelpFieldName = ""
        Me.TxtREMARK1.HelpImage = Nothing
        Me.TxtREMARK1.HelpKeyField = ""
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(10, 420)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = 0.0R
        Me.TxtREMARK1.Multiline = True
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myEnable
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK1.Size = New System.Drawing.Size(364, 58)
        Me.TxtREMARK1.TabIndex = 13
        Me.TxtREMARK1.TableName = ""
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(10, 404)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 15)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark"
        '
        'DtQDATE
        '
        Me.DtQDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtQDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtQDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtQDATE.AllowBlank = True
        Me.DtQDATE.CalOnUp = False
        Me.DtQDATE.calVisible = True
        Me.DtQDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtQDATE.ForeColor = System.Drawing.Color.Black
        Me.DtQDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtQDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtQDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtQDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtQDATE.Location = New System.Drawing.Point(270, 22)
        Me.DtQDATE.Mask = "00/00/0000"
        Me.DtQDATE.MaxDate = New Date(0L)
        Me.DtQDATE.MinDate = New Date(0L)
        Me.DtQDATE.Name = "DtQDATE"
        Me.DtQDATE.ShowCalButton = True
        Me.DtQDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtQDATE.TabIndex = 3
        Me.DtQDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtQDATE.ToolTipText = "Invalid Date !!"
        Me.DtQDATE.ValidatingType = GetType(Date)
        '
        'TxtQno
        '
        Me.TxtQno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQno.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQno.AllowHelp = False
        Me.TxtQno.AllowsNegative = False
        Me.TxtQno.AllowsSpaces = True
        Me.TxtQno.AllowType = False
        Me.TxtQno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtQno.CharCase = True
        Me.TxtQno.conStr = Nothing
        Me.TxtQno.DecimalsPlaces = CType(0, Short)
        Me.TxtQno.EnableHelpButton = False
        Me.TxtQno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQno.ForeColor = System.Drawing.Color.Black
        Me.TxtQno.HasParentCntrl = True
        Me.TxtQno.HelpFieldName = ""
        Me.TxtQno.HelpImage = Nothing
        Me.TxtQno.HelpKeyField = ""
        Me.TxtQno.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQno.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQno.Location = New System.Drawing.Point(357, 22)
        Me.TxtQno.MaxValue = 999999999999999.0R
        Me.TxtQno.MinValue = 0.0R
        Me.TxtQno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myEnable
        Me.TxtQno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtQno.Name = "TxtQno"
        Me.TxtQno.OpenHelpUp = False
        Me.TxtQno.PinCode = False
        Me.TxtQno.Size = New System.Drawing.Size(173, 21)
        Me.TxtQno.TabIndex = 4
        Me.TxtQno.TableName = ""
        '
        'TxtOrdNo
        '
        Me.TxtOrdNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOrdNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOrdNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOrdNo.AllowHelp = False
        Me.TxtOrdNo.AllowsNegative = False
        Me.TxtOrdNo.AllowsSpaces = True
        Me.TxtOrdNo.AllowType = False
        Me.TxtOrdNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtOrdNo.CharCase = True
        Me.TxtOrdNo.conStr = Nothing
        Me.TxtOrdNo.DecimalsPlaces = CType(0, Short)
        Me.TxtOrdNo.EnableHelpButton = False
        Me.TxtOrdNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdNo.ForeColor = System.Drawing.Color.Black
        Me.TxtOrdNo.HasParentCntrl = True
        Me.TxtOrdNo.HelpFieldName = ""
        Me.TxtOrdNo.HelpImage = Nothing
        Me.TxtOrdNo.HelpKeyField = ""
        Me.TxtOrdNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOrdNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOrdNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOrdNo.Location = New System.Drawing.Point(89, 22)
        Me.TxtOrdNo.MaxValue = 999999999999999.0R
        Me.TxtOrdNo.MinValue = 0.0R
        Me.TxtOrdNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myEnable
        Me.TxtOrdNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtOrdNo.Name = "TxtOrdNo"
        Me.TxtOrdNo.OpenHelpUp = False
        Me.TxtOrdNo.PinCode = False
        Me.TxtOrdNo.Size = New System.Drawing.Size(167, 21)
        Me.TxtOrdNo.TabIndex = 2
        Me.TxtOrdNo.TableName = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(355, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 15)
        Me.Label17.TabIndex = 478
        Me.Label17.Text = "Number"
        '
        'LblValidupto
        '
        Me.LblValidupto.AutoSize = True
        Me.LblValidupto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValidupto.Location = New System.Drawing.Point(655, 4)
        Me.LblValidupto.Name = "LblValidupto"
        Me.LblValidupto.Size = New System.Drawing.Size(60, 15)
        Me.LblValidupto.TabIndex = 379
        Me.LblValidupto.Text = "Valid upto"
        '
        'LblDelDate
        '
        Me.LblDelDate.AutoSize = True
        Me.LblDelDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDelDate.Location = New System.Drawing.Point(558, 4)
        Me.LblDelDate.Name = "LblDelDate"
        Me.LblDelDate.Size = New System.Drawing.Size(79, 15)
        Me.LblDelDate.TabIndex = 377
        Me.LblDelDate.Text = "Delivery Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(268, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 15)
        Me.Label9.TabIndex = 373
        Me.Label9.Text = "Quotation date"
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(14, 4)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(67, 15)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Order Date"
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBILL.Location = New System.Drawing.Point(95, 4)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(60, 15)
        Me.LblBILL.TabIndex = 6
        Me.LblBILL.Text = "Order No."
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.Azure
        Me.PnlGoodGrid.Controls.Add(Me.PnlGTotal)
        Me.PnlGoodGrid.Controls.Add(Me.Label7)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTotQty)
        Me.PnlGoodGrid.Controls.Add(Me.Label2)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTOTGVAL)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.PnlGoodGrid.DbTableName = "Ggooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 203)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 200)
        Me.PnlGoodGrid.TabIndex = 12
        Me.PnlGoodGrid.TabStop = True
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'PnlGTotal
        '
        Me.PnlGTotal.Controls.Add(Me.txtAddLess)
        Me.PnlGTotal.Controls.Add(Me.BtnAddLs)
        Me.PnlGTotal.Controls.Add(Me.Label16)
        Me.PnlGTotal.Controls.Add(Me.TxtTTotal)
        Me.PnlGTotal.Controls.Add(Me.Label13)
        Me.PnlGTotal.Controls.Add(Me.TxtTCESS)
        Me.PnlGTotal.Controls.Add(Me.Label15)
        Me.PnlGTotal.Controls.Add(Me.TxtTCGST)
        Me.PnlGTotal.Controls.Add(Me.Label12)
        Me.PnlGTotal.Controls.Add(Me.TxtTSGST)
        Me.PnlGTotal.Controls.Add(Me.Label11)
        Me.PnlGTotal.Controls.Add(Me.TxtTIGST)
        Me.PnlGTotal.Location = New System.Drawing.Point(181, 156)
        Me.PnlGTotal.Name = "PnlGTotal"
        Me.PnlGTotal.Size = New System.Drawing.Size(432, 42)
        Me.PnlGTotal.TabIndex = 377
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(395, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 15)
        Me.Label16.TabIndex = 376
        Me.Label16.Text = "Total"
        '
        'TxtTTotal
        '
        Me.TxtTTotal.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTTotal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTTotal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTTotal.AllowHelp = False
        Me.TxtTTotal.AllowsNegative = False
        Me.TxtTTotal.AllowsSpaces = True
        Me.TxtTTotal.AllowType = False
        Me.TxtTTotal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtTTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTTotal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTTotal.CharCase = False
        Me.TxtTTotal.conStr = Nothing
        Me.TxtTTotal.DecimalsPlaces = CType(2, Short)
        Me.TxtTTotal.Enabled = False
        Me.TxtTTotal.EnableHelpButton = False
        Me.TxtTTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTotal.ForeColor = System.Drawing.Color.Black
        Me.TxtTTotal.HasParentCntrl = True
        Me.TxtTTotal.HelpFieldName = ""
        Me.TxtTTotal.HelpImage = Nothing
        Me.TxtTTotal.HelpKeyField = ""
        Me.TxtTTotal.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTTotal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTTotal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTTotal.Location = New System.Drawing.Point(346, 18)
        Me.TxtTTotal.MaxValue = 999999999999999.0R
        Me.TxtTTotal.MinValue = 0.0R
        Me.TxtTTotal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDisabled
        Me.TxtTTotal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtTTotal.Name = "TxtTTotal"
        Me.TxtTTotal.OpenHelpUp = False
        Me.TxtTTotal.PinCode = False
        Me.TxtTTotal.Size = New System.Drawing.Size(84, 22)
        Me.TxtTTotal.TabIndex = 375
        Me.TxtTTotal.TableName = ""
        Me.TxtTTotal.Text = "0"
        Me.TxtTTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(232, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 14)
        Me.Label13.TabIndex = 374
        Me.Label13.Text = "CESS"
        '
        'TxtTCESS
        '
        Me.TxtTCESS.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTCESS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCESS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCESS.AllowHelp = False
        Me.TxtTCESS.AllowsNegative = False
        Me.TxtTCESS.AllowsSpaces = True
        Me.TxtTCESS.AllowType = False
        Me.TxtTCESS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtTCESS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTCESS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTCESS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTCESS.CharCase = False
        Me.TxtTCESS.conStr = Nothing
        Me.TxtTCESS.DecimalsPlaces = CType(2, Short)
        Me.TxtTCESS.Enabled = False
        Me.TxtTCESS.EnableHelpButton = False
        Me.TxtTCESS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTCESS.ForeColor = System.Drawing.Color.Black
        Me.TxtTCESS.HasParentCntrl = True
        Me.TxtTCESS.HelpFieldName = ""
        Me.TxtTCESS.HelpImage = Nothing
        Me.TxtTCESS.HelpKeyField = ""
        Me.TxtTCESS.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTCESS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCESS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCESS.Location = New System.Drawing.Point(217, 18)
        Me.TxtTCESS.MaxValue = 999999999999999.0R
        Me.TxtTCESS.MinValue = 0.0R
        Me.TxtTCESS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDisabled
        Me.TxtTCESS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtTCESS.Name = "TxtTCESS"
        Me.TxtTCESS.OpenHelpUp = False
        Me.TxtTCESS.PinCode = False
        Me.TxtTCESS.Size = New System.Drawing.Size(49, 22)
        Me.TxtTCESS.TabIndex = 373
        Me.TxtTCESS.TableName = ""
        Me.TxtTCESS.Text = "0"
        Me.TxtTCESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(40, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 14)
        Me.Label15.TabIndex = 372
        Me.Label15.Text = "CGST"
        '
        'TxtTCGST
        '
        Me.TxtTCGST.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCGST.AllowHelp = False
        Me.TxtTCGST.AllowsNegative = False
        Me.TxtTCGST.AllowsSpaces = True
        Me.TxtTCGST.AllowType = False
        Me.TxtTCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtTCGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTCGST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTCGST.CharCase = False
        Me.TxtTCGST.conStr = Nothing
        Me.TxtTCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtTCGST.Enabled = False
        Me.TxtTCGST.EnableHelpButton = False
        Me.TxtTCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtTCGST.HasParentCntrl = True
        Me.TxtTCGST.HelpFieldName = ""
        Me.TxtTCGST.HelpImage = Nothing
        Me.TxtTCGST.HelpKeyField = ""
        Me.TxtTCGST.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCGST.Location = New System.Drawing.Point(6, 18)
        Me.TxtTCGST.MaxValue = 999999999999999.0R
        Me.TxtTCGST.MinValue = 0.0R
        Me.TxtTCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDisabled
        Me.TxtTCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtTCGST.Name = "TxtTCGST"
        Me.TxtTCGST.OpenHelpUp = False
        Me.TxtTCGST.PinCode = False
        Me.TxtTCGST.Size = New System.Drawing.Size(64, 22)
        Me.TxtTCGST.TabIndex = 371
        Me.TxtTCGST.TableName = ""
        Me.TxtTCGST.Text = "0"
        Me.TxtTCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(107, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 14)
        Me.Label12.TabIndex = 370
        Me.Label12.Text = "SGST"
        '
        'TxtTSGST
        '
        Me.TxtTSGST.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTSGST.AllowHelp = False
        Me.TxtTSGST.AllowsNegative = False
        Me.TxtTSGST.AllowsSpaces = True
        Me.TxtTSGST.AllowType = False
        Me.TxtTSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtTSGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTSGST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTSGST.CharCase = False
        Me.TxtTSGST.conStr = Nothing
        Me.TxtTSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtTSGST.Enabled = False
        Me.TxtTSGST.EnableHelpButton = False
        Me.TxtTSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtTSGST.HasParentCntrl = True
        Me.TxtTSGST.HelpFieldName = ""
        Me.TxtTSGST.HelpImage = Nothing
        Me.TxtTSGST.HelpKeyField = ""
        Me.TxtTSGST.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTSGST.Location = New System.Drawing.Point(77, 18)
        Me.TxtTSGST.MaxValue = 999999999999999.0R
        Me.TxtTSGST.MinValue = 0.0R
        Me.TxtTSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDisabled
        Me.TxtTSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtTSGST.Name = "TxtTSGST"
        Me.TxtTSGST.OpenHelpUp = False
        Me.TxtTSGST.PinCode = False
        Me.TxtTSGST.Size = New System.Drawing.Size(64, 22)
        Me.TxtTSGST.TabIndex = 369
        Me.TxtTSGST.TableName = ""
        Me.TxtTSGST.Text = "0"
        Me.TxtTSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(177, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 15)
        Me.Label11.TabIndex = 368
        Me.Label11.Text = "IGST"
        '
        'TxtTIGST
        '
        Me.TxtTIGST.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIGST.AllowHelp = False
        Me.TxtTIGST.AllowsNegative = False
        Me.TxtTIGST.AllowsSpaces = True
        Me.TxtTIGST.AllowType = False
        Me.TxtTIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtTIGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTIGST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTIGST.CharCase = False
        Me.TxtTIGST.conStr = Nothing
        Me.TxtTIGST.DecimalsPlaces = CType(2, Short)
        Me.TxtTIGST.Enabled = False
        Me.TxtTIGST.EnableHelpButton = False
        Me.TxtTIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTIGST.ForeColor = System.Drawing.Color.Black
        Me.TxtTIGST.HasParentCntrl = True
        Me.TxtTIGST.HelpFieldName = ""
        Me.TxtTIGST.HelpImage = Nothing
        Me.TxtTIGST.HelpKeyField = ""
        Me.TxtTIGST.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIGST.Location = New System.Drawing.Point(148, 18)
        Me.TxtTIGST.MaxValue = 999999999999999.0R
        Me.TxtTIGST.MinValue = 0.0R
        Me.TxtTIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDisabled
        Me.TxtTIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtTIGST.Name = "TxtTIGST"
        Me.TxtTIGST.OpenHelpUp = False
        Me.TxtTIGST.PinCode = False
        Me.TxtTIGST.Size = New System.Drawing.Size(63, 22)
        Me.TxtTIGST.TabIndex = 367
        Me.TxtTIGST.TableName = ""
        Me.TxtTIGST.Text = "0"
        Me.TxtTIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(28, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 366
        Me.Label7.Text = "Total Qty."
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
        Me.TxtTotQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtTotQty.BackColor = System.Drawing.Color.WhiteSmoke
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
        Me.TxtTotQty.Location = New System.Drawing.Point(10, 174)
        Me.TxtTotQty.MaxValue = 999999999999999.0R
        Me.TxtTotQty.MinValue = 0.0R
        Me.TxtTotQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDisabled
        Me.TxtTotQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtTotQty.Name = "TxtTotQty"
        Me.TxtTotQty.OpenHelpUp = False
        Me.TxtTotQty.PinCode = False
        Me.TxtTotQty.Size = New System.Drawing.Size(68, 22)
        Me.TxtTotQty.TabIndex = 365
        Me.TxtTotQty.TableName = ""
        Me.TxtTotQty.Text = "0"
        Me.TxtTotQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(97, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 15)
        Me.Label2.TabIndex = 364
        Me.Label2.Text = "Goods Value"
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
        Me.BtnGNew.Location = New System.Drawing.Point(616, 159)
        Me.BtnGNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(53, 36)
        Me.BtnGNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Plain
        Me.BtnGNew.TabIndex = 363
        Me.BtnGNew.TabStop = False
        Me.BtnGNew.Text = "New"
        Me.BtnGNew.UseVisualStyleBackColor = False
        '
        'BtnGMod
        '
        Me.BtnGMod.BackColor = System.Drawing.Color.White
        Me.BtnGMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGMod.FlatAppearance.BorderSize = 0
        Me.BtnGMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGMod.ForeColor = System.Drawing.Color.Black
        Me.BtnGMod.Location = New System.Drawing.Point(671, 159)
        Me.BtnGMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(49, 36)
        Me.BtnGMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Plain
        Me.BtnGMod.TabIndex = 362
        Me.BtnGMod.TabStop = False
        Me.BtnGMod.Text = "Modify"
        Me.BtnGMod.UseVisualStyleBackColor = False
        '
        'BtnGRem
        '
        Me.BtnGRem.BackColor = System.Drawing.Color.MistyRose
        Me.BtnGRem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGRem.FlatAppearance.BorderSize = 0
        Me.BtnGRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGRem.ForeColor = System.Drawing.Color.Black
        Me.BtnGRem.Location = New System.Drawing.Point(723, 159)
        Me.BtnGRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(65, 36)
        Me.BtnGRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Plain
        Me.BtnGRem.TabIndex = 111
        Me.BtnGRem.TabStop = False
        Me.BtnGRem.Text = "Remove"
        Me.BtnGRem.UseVisualStyleBackColor = False
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgGoodsDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgGSTRT, Me.DgQTY, Me.DgRATE, Me.DgTOTAMT, Me.DgCGST, Me.DgSGST, Me.DgIGST, Me.DgCess, Me.DgTOTAL, Me.DgGGOODS, Me.DgGDelDate, Me.DgGRem, Me.DgGSRNO, Me.DgGTEXT1, Me.DgGTEXT2, Me.DgGTEXT3, Me.DgGTEXT4, Me.DgGTEXT5, Me.DgGTEXT6, Me.DgGTEXT7, Me.DgGTEXT8, Me.DgGNUMBER1, Me.DgGNUMBER2, Me.DgGNUMBER3, Me.DgGNUMBER4, Me.DgGDATE1, Me.DgGDATE2, Me.DgGQTYDET})
        Me.DgGoodsDet.Location = New System.Drawing.Point(11, 4)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 5
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(777, 152)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGNAME.Width = 400
        '
        'DgGSTRT
        '
        Me.DgGSTRT.DataPropertyName = "GSTRATE"
        DataGridViewCellStyle132.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSTRT.DefaultCellStyle = DataGridViewCellStyle132
        Me.DgGSTRT.HeaderText = "GST @"
        Me.DgGSTRT.Name = "DgGSTRT"
        Me.DgGSTRT.ReadOnly = True
        Me.DgGSTRT.Width = 50
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle133.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle133
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 80
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle134.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle134
        Me.DgRATE.HeaderText = "Rate"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Width = 70
        '
        'DgTOTAMT
        '
        Me.DgTOTAMT.DataPropertyName = "TOTAMT"
        DataGridViewCellStyle135.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTOTAMT.DefaultCellStyle = DataGridViewCellStyle135
        Me.DgTOTAMT.HeaderText = "Goods Value"
        Me.DgTOTAMT.Name = "DgTOTAMT"
        Me.DgTOTAMT.ReadOnly = True
        '
        'DgCGST
        '
        Me.DgCGST.DataPropertyName = "CGST"
        DataGridViewCellStyle136.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGST.DefaultCellStyle = DataGridViewCellStyle136
        Me.DgCGST.HeaderText = "CGST"
        Me.DgCGST.Name = "DgCGST"
        Me.DgCGST.ReadOnly = True
        Me.DgCGST.Width = 70
        '
        'DgSGST
        '
        Me.DgSGST.DataPropertyName = "SGST"
        DataGridViewCellStyle137.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGST.DefaultCellStyle = DataGridViewCellStyle137
        Me.DgSGST.HeaderText = "SGST"
        Me.DgSGST.Name = "DgSGST"
        Me.DgSGST.ReadOnly = True
        Me.DgSGST.Width = 70
        '
        'DgIGST
        '
        Me.DgIGST.DataPropertyName = "IGST"
        DataGridViewCellStyle138.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGST.DefaultCellStyle = DataGridViewCellStyle138
        Me.DgIGST.HeaderText = "IGST"
        Me.DgIGST.Name = "DgIGST"
        Me.DgIGST.ReadOnly = True
        Me.DgIGST.Width = 70
        '
        'DgCess
        '
        Me.DgCess.DataPropertyName = "Cess"
        DataGridViewCellStyle139.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCess.DefaultCellStyle = DataGridViewCellStyle139
        Me.DgCess.HeaderText = "Cess"
        Me.DgCess.Name = "DgCess"
        Me.DgCess.ReadOnly = True
        Me.DgCess.Width = 70
        '
        'DgTOTAL
        '
        Me.DgTOTAL.DataPropertyName = "TOTAL"
        DataGridViewCellStyle140.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTOTAL.DefaultCellStyle = DataGridViewCellStyle140
        Me.DgTOTAL.HeaderText = "Total"
        Me.DgTOTAL.Name = "DgTOTAL"
        Me.DgTOTAL.ReadOnly = True
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle141.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle141
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        Me.DgGGOODS.Width = 5
        '
        'DgGDelDate
        '
        Me.DgGDelDate.HeaderText = "Delv.Date"
        Me.DgGDelDate.Name = "DgGDelDate"
        Me.DgGDelDate.ReadOnly = True
        Me.DgGDelDate.Width = 70
        '
        'DgGRem
        '
        Me.DgGRem.HeaderText = "Goods Description"
        Me.DgGRem.Name = "DgGRem"
        Me.DgGRem.ReadOnly = True
        Me.DgGRem.Width = 125
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle142.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle142
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        Me.DgGSRNO.Width = 5
        '
        'DgGTEXT1
        '
        Me.DgGTEXT1.HeaderText = "DgGTEXT1"
        Me.DgGTEXT1.Name = "DgGTEXT1"
        Me.DgGTEXT1.ReadOnly = True
        '
        'DgGTEXT2
        '
        Me.DgGTEXT2.HeaderText = "DgGTEXT2"
        Me.DgGTEXT2.Name = "DgGTEXT2"
        Me.DgGTEXT2.ReadOnly = True
        '
        'DgGTEXT3
        '
        Me.DgGTEXT3.HeaderText = "DgGTEXT3"
        Me.DgGTEXT3.Name = "DgGTEXT3"
        Me.DgGTEXT3.ReadOnly = True
        '
        'DgGTEXT4
        '
        Me.DgGTEXT4.HeaderText = "DgGTEXT4"
        Me.DgGTEXT4.Name = "DgGTEXT4"
        Me.DgGTEXT4.ReadOnly = True
        '
        'DgGTEXT5
        '
        Me.DgGTEXT5.HeaderText = "DgGTEXT5"
        Me.DgGTEXT5.Name = "DgGTEXT5"
        Me.DgGTEXT5.ReadOnly = True
        '
        'DgGTEXT6
        '
        Me.DgGTEXT6.HeaderText = "DgGTEXT6"
        Me.DgGTEXT6.Name = "DgGTEXT6"
        Me.DgGTEXT6.ReadOnly = True
        '
        'DgGTEXT7
        '
        Me.DgGTEXT7.HeaderText = "DgGTEXT7"
        Me.DgGTEXT7.Name = "DgGTEXT7"
        Me.DgGTEXT7.ReadOnly = True
        '
        'DgGTEXT8
        '
        Me.DgGTEXT8.HeaderText = "DgGTEXT8"
        Me.DgGTEXT8.Name = "DgGTEXT8"
        Me.DgGTEXT8.ReadOnly = True
        '
        'DgGNUMBER1
        '
        DataGridViewCellStyle143.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGNUMBER1.DefaultCellStyle = DataGridViewCellStyle143
        Me.DgGNUMBER1.HeaderText = "DgGNUMBER1"
        Me.DgGNUMBER1.Name = "DgGNUMBER1"
        Me.DgGNUMBER1.ReadOnly = True
        '
        'DgGNUMBER2
        '
        DataGridViewCellStyle144.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGNUMBER2.DefaultCellStyle = DataGridViewCellStyle144
        Me.DgGNUMBER2.HeaderText = "DgGNUMBER2"
        Me.DgGNUMBER2.Name = "DgGNUMBER2"
        Me.DgGNUMBER2.ReadOnly = True
        '
        'DgGNUMBER3
        '
        DataGridViewCellStyle145.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGNUMBER3.DefaultCellStyle = DataGridViewCellStyle145
        Me.DgGNUMBER3.HeaderText = "DgGNUMBER3"
        Me.DgGNUMBER3.Name = "DgGNUMBER3"
        Me.DgGNUMBER3.ReadOnly = True
        '
        'DgGNUMBER4
        '
        DataGridViewCellStyle146.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGNUMBER4.DefaultCellStyle = DataGridViewCellStyle146
        Me.DgGNUMBER4.HeaderText = "DgGNUMBER4"
        Me.DgGNUMBER4.Name = "DgGNUMBER4"
        Me.DgGNUMBER4.ReadOnly = True
        '
        'DgGDATE1
        '
        Me.DgGDATE1.HeaderText = "DgGDATE1"
        Me.DgGDATE1.Name = "DgGDATE1"
        Me.DgGDATE1.ReadOnly = True
        '
        'DgGDATE2
        '
        Me.DgGDATE2.HeaderText = "DgGDATE2"
        Me.DgGDATE2.Name = "DgGDATE2"
        Me.DgGDATE2.ReadOnly = True
        '
        'DgGQTYDET
        '
        Me.DgGQTYDET.HeaderText = "Qty. breakup"
        Me.DgGQTYDET.Name = "DgGQTYDET"
        Me.DgGQTYDET.ReadOnly = True
        Me.DgGQTYDET.Visible = False
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSearch.Location = New System.Drawing.Point(12, 237)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(74, 21)
        Me.TxtGSearch.TabIndex = 8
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
        Me.TxtTOTGVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NotApplicable
        Me.TxtTOTGVAL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtTOTGVAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.TxtTOTGVAL.Location = New System.Drawing.Point(84, 174)
        Me.TxtTOTGVAL.MaxValue = 999999999999999.0R
        Me.TxtTOTGVAL.MinValue = 0.0R
        Me.TxtTOTGVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDisabled
        Me.TxtTOTGVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.myEnable
        Me.TxtTOTGVAL.Name = "TxtTOTGVAL"
        Me.TxtTOTGVAL.OpenHelpUp = False
        Me.TxtTOTGVAL.PinCode = False
        Me.TxtTOTGVAL.Size = New System.Drawing.Size(90, 22)
        Me.TxtTOTGVAL.TabIndex = 24
        Me.TxtTOTGVAL.TableName = ""
        Me.TxtTOTGVAL.Text = "0"
        Me.TxtTOTGVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlGoodsEnt
        '
        Me.PnlGoodsEnt.BackColor = System.Drawing.Color.FloralWhite
        Me.PnlGoodsEnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodsEnt.Controls.Add(Me.BtnQtyDet)
        Me.PnlGoodsEnt.Controls.Add(Me.btnMoreDetail)
        Me.PnlGoodsEnt.Controls.Add(Me.BtnGoodsHelp)
        Me.PnlGoodsEnt.Controls.Add(Me.btnEditGoods)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodsEnt.Controls.Add(Me.btnAddGoods)
        Me.PnlGoodsEnt.Controls.Add(Me.BtnViewRem)
        Me.PnlGoodsEnt.Controls.Add(Me.txtGRemark)
        Me.PnlGoodsEnt.Controls.Add(Me.Label49)
        Me.PnlGoodsEnt.Controls.Add(Me.LblGDelDate)
        Me.PnlGoodsEnt.Controls.Add(Me.DtGDeldate)
        Me.PnlGoodsEnt.Controls.Add(Me.pnlGTaxEntry)
        Me.PnlGoodsEnt.Controls.Add(Me.LblGSTRate)
        Me.PnlGoodsEnt.Controls.Add(Me.LblUnit)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGTOTAL)
        Me.PnlGoodsEnt.Controls.Add(Me.LblGSTRate1)
        Me.PnlGoodsEnt.Controls.Add(Me.Label3)
        Me.PnlGoodsEnt.Controls.Add(Me.Label19)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtRATE)
        Me.PnlGoodsEnt.Controls.Add(Me.BtnGSave)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.RdRate)
        Me.PnlGoodsEnt.Controls.Add(Me.LblQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.RdValue)
        Me.PnlGoodsEnt.Enabled = False
        Me.PnlGoodsEnt.Location = New System.Drawing.Point(0, 92)
        Me.PnlGoodsEnt.Name = "PnlGoodsEnt"
        Me.PnlGoodsEnt.Size = New System.Drawing.Size(800, 112)
        Me.PnlGoodsEnt.TabIndex = 11
        Me.PnlGoodsEnt.TabStop = True
        '
        'BtnQtyDet
        '
        Me.BtnQtyDet.BackColor = System.Drawing.Color.White
        Me.BtnQtyDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQtyDet.FlatAppearance.BorderSize = 2
        Me.BtnQtyDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQtyDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnQtyDet.ImageKey = "(none)"
        Me.BtnQtyDet.Location = New System.Drawing.Point(72, 31)
        Me.BtnQtyDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQtyDet.Name = "BtnQtyDet"
        Me.BtnQtyDet.Size = New System.Drawing.Size(19, 21)
        Me.BtnQtyDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Plain
        Me.BtnQtyDet.TabIndex = 670
        Me.BtnQtyDet.TabStop = False
        Me.BtnQtyDet.Text = "D"
        Me.BtnQtyDet.UseVisualStyleBackColor = False
        '
        'btnMoreDetail
        '
        Me.btnMoreDetail.BackColor = System.Drawing.Color.White
        Me.btnMoreDetail.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnMoreDetail.FlatAppearance.BorderSize = 2
        Me.btnMoreDetail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoreDetail.ForeColor = System.Drawing.Color.Black
        Me.btnMoreDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoreDetail.ImageKey = "(none)"
        Me.btnMoreDetail.Location = New System.Drawing.Point(622, 55)
        Me.btnMoreDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMoreDetail.Name = "btnMoreDetail"
        Me.btnMoreDetail.Size = New System.Drawing.Size(89, 23)
        Me.btnMoreDetail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Plain
        Me.btnMoreDetail.TabIndex = 667
        Me.btnMoreDetail.Text = "More detail"
        Me.btnMoreDetail.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
    End Sub

End Class
End Namespace
