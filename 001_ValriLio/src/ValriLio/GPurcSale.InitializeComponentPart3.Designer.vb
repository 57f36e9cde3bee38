Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.BtnOJWDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOJWDet.Name = "BtnOJWDet"
        Me.BtnOJWDet.Size = New System.Drawing.Size(124, 23)
        Me.BtnOJWDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Corporate
        Me.BtnOJWDet.TabIndex = 476
        Me.BtnOJWDet.Text = "Jobwork Challan Detail"
        Me.BtnOJWDet.UseVisualStyleBackColor = False
        Me.BtnOJWDet.Visible = False
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Gainsboro
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(540, 461)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(10, 15)
        Me.Label120.TabIndex = 537
        Me.Label120.Text = "|"
        Me.Label120.Visible = False
        '
        'TxtAComm
        '
        Me.TxtAComm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAComm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAComm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAComm.AllowHelp = False
        Me.TxtAComm.AllowsNegative = False
        Me.TxtAComm.AllowsSpaces = True
        Me.TxtAComm.AllowType = False
        Me.TxtAComm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtAComm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAComm.CharCase = False
        Me.TxtAComm.conStr = Nothing
        Me.TxtAComm.DecimalsPlaces = CType(2, Short)
        Me.TxtAComm.Enabled = False
        Me.TxtAComm.EnableHelpButton = False
        Me.TxtAComm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAComm.ForeColor = System.Drawing.Color.Black
        Me.TxtAComm.HasParentCntrl = True
        Me.TxtAComm.HelpFieldName = ""
        Me.TxtAComm.HelpImage = Nothing
        Me.TxtAComm.HelpKeyField = ""
        Me.TxtAComm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAComm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAComm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAComm.Location = New System.Drawing.Point(349, 458)
        Me.TxtAComm.MaxValue = 999999999999999.0R
        Me.TxtAComm.MinValue = 0.0R
        Me.TxtAComm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtAComm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAComm.Name = "TxtAComm"
        Me.TxtAComm.OpenHelpUp = False
        Me.TxtAComm.PinCode = False
        Me.TxtAComm.Size = New System.Drawing.Size(60, 21)
        Me.TxtAComm.TabIndex = 44
        Me.TxtAComm.TableName = ""
        Me.TxtAComm.Text = "0"
        Me.TxtAComm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Gainsboro
        Me.Label119.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(409, 462)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(23, 15)
        Me.Label119.TabIndex = 536
        Me.Label119.Text = "A/c"
        '
        'TxtAgCommAc
        '
        Me.TxtAgCommAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgCommAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgCommAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgCommAc.AllowHelp = False
        Me.TxtAgCommAc.AllowsNegative = False
        Me.TxtAgCommAc.AllowsSpaces = True
        Me.TxtAgCommAc.AllowType = False
        Me.TxtAgCommAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtAgCommAc.BackColor = System.Drawing.Color.White
        Me.TxtAgCommAc.BlankRowAdd = False
        Me.TxtAgCommAc.CharCase = True
        Me.TxtAgCommAc.ChkAll = Nothing
        Me.TxtAgCommAc.conStr = Nothing
        Me.TxtAgCommAc.DbCondition = "TYPE=1"
        Me.TxtAgCommAc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAgCommAc.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtAgCommAc.DbGridHeadText = New String() {"Agent A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtAgCommAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgCommAc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgCommAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtAgCommAc.DbTableName = "BALANCE"
        Me.TxtAgCommAc.DecimalsPlaces = CType(0, Short)
        Me.TxtAgCommAc.Enabled = False
        Me.TxtAgCommAc.EnableHelpButton = False
        Me.TxtAgCommAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgCommAc.ForeColor = System.Drawing.Color.Black
        Me.TxtAgCommAc.GrdHlp = Nothing
        Me.TxtAgCommAc.GridAllowSorted = True
        Me.TxtAgCommAc.HasParentCntrl = True
        Me.TxtAgCommAc.HelpFieldName = ""
        Me.TxtAgCommAc.HelpImage = Nothing
        Me.TxtAgCommAc.HelpKeyField = ""
        Me.TxtAgCommAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgCommAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgCommAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgCommAc.Location = New System.Drawing.Point(432, 458)
        Me.TxtAgCommAc.MaxValue = 999999999999999.0R
        Me.TxtAgCommAc.MinValue = 0.0R
        Me.TxtAgCommAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String_Vry_Help
        Me.TxtAgCommAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAgCommAc.Name = "TxtAgCommAc"
        Me.TxtAgCommAc.OpenHelpUp = True
        Me.TxtAgCommAc.PinCode = False
        Me.TxtAgCommAc.ReadOnly = True
        Me.TxtAgCommAc.Size = New System.Drawing.Size(99, 21)
        Me.TxtAgCommAc.TabIndex = 45
        Me.TxtAgCommAc.TableName = ""
        Me.TxtAgCommAc.TxtSearch = Nothing
        '
        'TxtACommRt
        '
        Me.TxtACommRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtACommRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACommRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtACommRt.AllowHelp = False
        Me.TxtACommRt.AllowsNegative = False
        Me.TxtACommRt.AllowsSpaces = True
        Me.TxtACommRt.AllowType = False
        Me.TxtACommRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtACommRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtACommRt.CharCase = False
        Me.TxtACommRt.conStr = Nothing
        Me.TxtACommRt.DecimalsPlaces = CType(2, Short)
        Me.TxtACommRt.EnableHelpButton = False
        Me.TxtACommRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtACommRt.ForeColor = System.Drawing.Color.Black
        Me.TxtACommRt.HasParentCntrl = True
        Me.TxtACommRt.HelpFieldName = ""
        Me.TxtACommRt.HelpImage = Nothing
        Me.TxtACommRt.HelpKeyField = ""
        Me.TxtACommRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtACommRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACommRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtACommRt.Location = New System.Drawing.Point(301, 458)
        Me.TxtACommRt.MaxLength = 10
        Me.TxtACommRt.MaxValue = 999999999999999.0R
        Me.TxtACommRt.MinValue = 0.0R
        Me.TxtACommRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtACommRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtACommRt.Name = "TxtACommRt"
        Me.TxtACommRt.OpenHelpUp = False
        Me.TxtACommRt.PinCode = False
        Me.TxtACommRt.Size = New System.Drawing.Size(33, 21)
        Me.TxtACommRt.TabIndex = 43
        Me.TxtACommRt.TableName = ""
        Me.TxtACommRt.Text = "0"
        Me.TxtACommRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTDSAc
        '
        Me.TxtTDSAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTDSAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSAc.AllowHelp = False
        Me.TxtTDSAc.AllowsNegative = False
        Me.TxtTDSAc.AllowsSpaces = True
        Me.TxtTDSAc.AllowType = False
        Me.TxtTDSAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtTDSAc.BackColor = System.Drawing.Color.White
        Me.TxtTDSAc.BlankRowAdd = True
        Me.TxtTDSAc.CharCase = True
        Me.TxtTDSAc.ChkAll = Nothing
        Me.TxtTDSAc.conStr = Nothing
        Me.TxtTDSAc.DbCondition = "TYPE=15"
        Me.TxtTDSAc.DbFieldNames = New String() {"PARTYNM", "CLBAL", "SRNO"}
        Me.TxtTDSAc.DbFieldWidth = New Integer() {350, 120, 1}
        Me.TxtTDSAc.DbGridHeadText = New String() {"TDS A/c", "Balance", "Srno"}
        Me.TxtTDSAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTDSAc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTDSAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtTDSAc.DbTableName = "BALANCE"
        Me.TxtTDSAc.DecimalsPlaces = CType(0, Short)
        Me.TxtTDSAc.EnableHelpButton = False
        Me.TxtTDSAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTDSAc.ForeColor = System.Drawing.Color.Black
        Me.TxtTDSAc.GrdHlp = Nothing
        Me.TxtTDSAc.GridAllowSorted = True
        Me.TxtTDSAc.HasParentCntrl = True
        Me.TxtTDSAc.HelpFieldName = ""
        Me.TxtTDSAc.HelpImage = Nothing
        Me.TxtTDSAc.HelpKeyField = ""
        Me.TxtTDSAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTDSAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSAc.Location = New System.Drawing.Point(330, 375)
        Me.TxtTDSAc.MaxValue = 999999999999999.0R
        Me.TxtTDSAc.MinValue = 0.0R
        Me.TxtTDSAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String_Vry_Help
        Me.TxtTDSAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTDSAc.Name = "TxtTDSAc"
        Me.TxtTDSAc.OpenHelpUp = True
        Me.TxtTDSAc.PinCode = False
        Me.TxtTDSAc.ReadOnly = True
        Me.TxtTDSAc.Size = New System.Drawing.Size(124, 21)
        Me.TxtTDSAc.TabIndex = 34
        Me.TxtTDSAc.TableName = ""
        Me.TxtTDSAc.TxtSearch = Nothing
        '
        'lblTDSAc
        '
        Me.lblTDSAc.AutoSize = True
        Me.lblTDSAc.BackColor = System.Drawing.Color.Transparent
        Me.lblTDSAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTDSAc.Location = New System.Drawing.Point(302, 378)
        Me.lblTDSAc.Name = "lblTDSAc"
        Me.lblTDSAc.Size = New System.Drawing.Size(23, 15)
        Me.lblTDSAc.TabIndex = 534
        Me.lblTDSAc.Text = "A/c"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(413, 327)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(55, 15)
        Me.Label118.TabIndex = 523
        Me.Label118.Text = "Discount"
        '
        'TxtDiscAmtI
        '
        Me.TxtDiscAmtI.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDiscAmtI.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscAmtI.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscAmtI.AllowHelp = False
        Me.TxtDiscAmtI.AllowsNegative = False
        Me.TxtDiscAmtI.AllowsSpaces = True
        Me.TxtDiscAmtI.AllowType = False
        Me.TxtDiscAmtI.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtDiscAmtI.BackColor = System.Drawing.Color.White
        Me.TxtDiscAmtI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDiscAmtI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDiscAmtI.CharCase = False
        Me.TxtDiscAmtI.conStr = Nothing
        Me.TxtDiscAmtI.DecimalsPlaces = CType(3, Short)
        Me.TxtDiscAmtI.EnableHelpButton = False
        Me.TxtDiscAmtI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscAmtI.ForeColor = System.Drawing.Color.Black
        Me.TxtDiscAmtI.HasParentCntrl = True
        Me.TxtDiscAmtI.HelpFieldName = ""
        Me.TxtDiscAmtI.HelpImage = Nothing
        Me.TxtDiscAmtI.HelpKeyField = ""
        Me.TxtDiscAmtI.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDiscAmtI.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscAmtI.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscAmtI.Location = New System.Drawing.Point(642, 326)
        Me.TxtDiscAmtI.MaxValue = 999999999999999.0R
        Me.TxtDiscAmtI.MinValue = 0.0R
        Me.TxtDiscAmtI.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtDiscAmtI.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtDiscAmtI.Name = "TxtDiscAmtI"
        Me.TxtDiscAmtI.OpenHelpUp = False
        Me.TxtDiscAmtI.PinCode = False
        Me.TxtDiscAmtI.Size = New System.Drawing.Size(81, 21)
        Me.TxtDiscAmtI.TabIndex = 28
        Me.TxtDiscAmtI.TableName = ""
        Me.TxtDiscAmtI.Text = "0"
        Me.TxtDiscAmtI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDiscStr
        '
        Me.TxtDiscStr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDiscStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscStr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscStr.AllowHelp = False
        Me.TxtDiscStr.AllowsNegative = False
        Me.TxtDiscStr.AllowsSpaces = True
        Me.TxtDiscStr.AllowType = False
        Me.TxtDiscStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtDiscStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDiscStr.CharCase = True
        Me.TxtDiscStr.conStr = Nothing
        Me.TxtDiscStr.DecimalsPlaces = CType(0, Short)
        Me.TxtDiscStr.EnableHelpButton = False
        Me.TxtDiscStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscStr.ForeColor = System.Drawing.Color.Black
        Me.TxtDiscStr.HasParentCntrl = True
        Me.TxtDiscStr.HelpFieldName = ""
        Me.TxtDiscStr.HelpImage = Nothing
        Me.TxtDiscStr.HelpKeyField = ""
        Me.TxtDiscStr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDiscStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscStr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscStr.Location = New System.Drawing.Point(473, 325)
        Me.TxtDiscStr.MaxLength = 20
        Me.TxtDiscStr.MaxValue = 999999999999999.0R
        Me.TxtDiscStr.MinValue = 0.0R
        Me.TxtDiscStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String_Vry_Help
        Me.TxtDiscStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtDiscStr.Name = "TxtDiscStr"
        Me.TxtDiscStr.OpenHelpUp = False
        Me.TxtDiscStr.PinCode = False
        Me.TxtDiscStr.Size = New System.Drawing.Size(107, 21)
        Me.TxtDiscStr.TabIndex = 26
        Me.TxtDiscStr.TableName = ""
        '
        'TxtDiscR
        '
        Me.TxtDiscR.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDiscR.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscR.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscR.AllowHelp = False
        Me.TxtDiscR.AllowsNegative = False
        Me.TxtDiscR.AllowsSpaces = True
        Me.TxtDiscR.AllowType = False
        Me.TxtDiscR.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtDiscR.BackColor = System.Drawing.Color.White
        Me.TxtDiscR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDiscR.CharCase = False
        Me.TxtDiscR.conStr = Nothing
        Me.TxtDiscR.DecimalsPlaces = CType(2, Short)
        Me.TxtDiscR.EnableHelpButton = False
        Me.TxtDiscR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiscR.ForeColor = System.Drawing.Color.Black
        Me.TxtDiscR.HasParentCntrl = True
        Me.TxtDiscR.HelpFieldName = ""
        Me.TxtDiscR.HelpImage = Nothing
        Me.TxtDiscR.HelpKeyField = ""
        Me.TxtDiscR.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDiscR.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDiscR.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDiscR.Location = New System.Drawing.Point(583, 325)
        Me.TxtDiscR.MaxLength = 5
        Me.TxtDiscR.MaxValue = 999999999999999.0R
        Me.TxtDiscR.MinValue = 0.0R
        Me.TxtDiscR.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtDiscR.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtDiscR.Name = "TxtDiscR"
        Me.TxtDiscR.OpenHelpUp = False
        Me.TxtDiscR.PinCode = False
        Me.TxtDiscR.Size = New System.Drawing.Size(40, 21)
        Me.TxtDiscR.TabIndex = 27
        Me.TxtDiscR.TableName = ""
        Me.TxtDiscR.Text = "0"
        Me.TxtDiscR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDiscR.Visible = False
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(623, 328)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(18, 15)
        Me.Label117.TabIndex = 520
        Me.Label117.Text = "%"
        Me.Label117.Visible = False
        '
        'txtROff
        '
        Me.txtROff.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtROff.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtROff.ActiveForeColor = System.Drawing.Color.Black
        Me.txtROff.AllowHelp = False
        Me.txtROff.AllowsNegative = False
        Me.txtROff.AllowsSpaces = True
        Me.txtROff.AllowType = False
        Me.txtROff.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.txtROff.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtROff.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtROff.CharCase = False
        Me.txtROff.conStr = Nothing
        Me.txtROff.DecimalsPlaces = CType(2, Short)
        Me.txtROff.Enabled = False
        Me.txtROff.EnableHelpButton = False
        Me.txtROff.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtROff.ForeColor = System.Drawing.Color.Black
        Me.txtROff.HasParentCntrl = True
        Me.txtROff.HelpFieldName = ""
        Me.txtROff.HelpImage = Nothing
        Me.txtROff.HelpKeyField = ""
        Me.txtROff.InActiveBackColor = System.Drawing.Color.White
        Me.txtROff.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtROff.InActiveForeColor = System.Drawing.Color.Black
        Me.txtROff.Location = New System.Drawing.Point(656, 436)
        Me.txtROff.MaxValue = 999999999999999.0R
        Me.txtROff.MinValue = 0.0R
        Me.txtROff.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.txtROff.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtROff.Name = "txtROff"
        Me.txtROff.OpenHelpUp = False
        Me.txtROff.PinCode = False
        Me.txtROff.Size = New System.Drawing.Size(33, 15)
        Me.txtROff.TabIndex = 479
        Me.txtROff.TableName = ""
        Me.txtROff.Text = "0"
        Me.txtROff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRCESS
        '
        Me.TxtRCESS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRCESS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.AllowHelp = False
        Me.TxtRCESS.AllowsNegative = False
        Me.TxtRCESS.AllowsSpaces = True
        Me.TxtRCESS.AllowType = False
        Me.TxtRCESS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtRCESS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtRCESS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRCESS.CharCase = False
        Me.TxtRCESS.conStr = Nothing
        Me.TxtRCESS.DecimalsPlaces = CType(2, Short)
        Me.TxtRCESS.Enabled = False
        Me.TxtRCESS.EnableHelpButton = False
        Me.TxtRCESS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRCESS.ForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.HasParentCntrl = True
        Me.TxtRCESS.HelpFieldName = ""
        Me.TxtRCESS.HelpImage = Nothing
        Me.TxtRCESS.HelpKeyField = ""
        Me.TxtRCESS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRCESS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.Location = New System.Drawing.Point(577, 436)
        Me.TxtRCESS.MaxValue = 999999999999999.0R
        Me.TxtRCESS.MinValue = 0.0R
        Me.TxtRCESS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtRCESS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtRCESS.Name = "TxtRCESS"
        Me.TxtRCESS.OpenHelpUp = False
        Me.TxtRCESS.PinCode = False
        Me.TxtRCESS.Size = New System.Drawing.Size(66, 15)
        Me.TxtRCESS.TabIndex = 23
        Me.TxtRCESS.TableName = ""
        Me.TxtRCESS.Text = "0"
        Me.TxtRCESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(642, 436)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(14, 15)
        Me.Label115.TabIndex = 481
        Me.Label115.Text = "+"
        Me.Label115.Visible = False
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(323, 436)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(14, 15)
        Me.Label112.TabIndex = 477
        Me.Label112.Text = "+"
        Me.Label112.Visible = False
        '
        'txtAddLess
        '
        Me.txtAddLess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAddLess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAddLess.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAddLess.AllowHelp = False
        Me.txtAddLess.AllowsNegative = False
        Me.txtAddLess.AllowsSpaces = True
        Me.txtAddLess.AllowType = False
        Me.txtAddLess.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.txtAddLess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddLess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddLess.CharCase = False
        Me.txtAddLess.conStr = Nothing
        Me.txtAddLess.DecimalsPlaces = CType(2, Short)
        Me.txtAddLess.Enabled = False
        Me.txtAddLess.EnableHelpButton = False
        Me.txtAddLess.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddLess.ForeColor = System.Drawing.Color.Black
        Me.txtAddLess.HasParentCntrl = True
        Me.txtAddLess.HelpFieldName = ""
        Me.txtAddLess.HelpImage = Nothing
        Me.txtAddLess.HelpKeyField = ""
        Me.txtAddLess.InActiveBackColor = System.Drawing.Color.White
        Me.txtAddLess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAddLess.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAddLess.Location = New System.Drawing.Point(273, 436)
        Me.txtAddLess.MaxValue = 999999999999999.0R
        Me.txtAddLess.MinValue = 0.0R
        Me.txtAddLess.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.txtAddLess.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAddLess.Name = "txtAddLess"
        Me.txtAddLess.OpenHelpUp = False
        Me.txtAddLess.PinCode = False
        Me.txtAddLess.Size = New System.Drawing.Size(50, 15)
        Me.txtAddLess.TabIndex = 476
        Me.txtAddLess.TableName = ""
        Me.txtAddLess.Text = "0"
        Me.txtAddLess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDISCV
        '
        Me.TxtDISCV.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCV.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCV.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.AllowHelp = False
        Me.TxtDISCV.AllowsNegative = False
        Me.TxtDISCV.AllowsSpaces = True
        Me.TxtDISCV.AllowType = False
        Me.TxtDISCV.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtDISCV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDISCV.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCV.CharCase = False
        Me.TxtDISCV.conStr = Nothing
        Me.TxtDISCV.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCV.Enabled = False
        Me.TxtDISCV.EnableHelpButton = False
        Me.TxtDISCV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCV.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.HasParentCntrl = True
        Me.TxtDISCV.HelpFieldName = ""
        Me.TxtDISCV.HelpImage = Nothing
        Me.TxtDISCV.HelpKeyField = ""
        Me.TxtDISCV.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCV.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCV.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.Location = New System.Drawing.Point(11, 436)
        Me.TxtDISCV.MaxValue = 999999999999999.0R
        Me.TxtDISCV.MinValue = 0.0R
        Me.TxtDISCV.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtDISCV.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtDISCV.Name = "TxtDISCV"
        Me.TxtDISCV.OpenHelpUp = False
        Me.TxtDISCV.PinCode = False
        Me.TxtDISCV.Size = New System.Drawing.Size(77, 15)
        Me.TxtDISCV.TabIndex = 17
        Me.TxtDISCV.TableName = ""
        Me.TxtDISCV.Text = "0"
        Me.TxtDISCV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnEditParty
        '
        Me.btnEditParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEditParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditParty.FlatAppearance.BorderSize = 0
        Me.btnEditParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditParty.ImageKey = "(none)"
        Me.btnEditParty.Location = New System.Drawing.Point(45, 82)
        Me.btnEditParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditParty.Name = "btnEditParty"
        Me.btnEditParty.Size = New System.Drawing.Size(14, 24)
        Me.btnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Corporate
        Me.btnEditParty.TabIndex = 475
        Me.btnEditParty.Text = "~"
        Me.btnEditParty.UseVisualStyleBackColor = False
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Gainsboro
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(332, 461)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(18, 15)
        Me.Label107.TabIndex = 472
        Me.Label107.Text = "%"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Gainsboro
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(255, 461)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(48, 15)
        Me.Label108.TabIndex = 473
        Me.Label108.Text = "Comm."
        '
        'btnAddParty
        '
        Me.btnAddParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAddParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddParty.FlatAppearance.BorderSize = 0
        Me.btnAddParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddParty.ForeColor = System.Drawing.Color.Green
        Me.btnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddParty.ImageKey = "(none)"
        Me.btnAddParty.Location = New System.Drawing.Point(62, 82)
        Me.btnAddParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddParty.Name = "btnAddParty"
        Me.btnAddParty.Size = New System.Drawing.Size(14, 24)
        Me.btnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Corporate
        Me.btnAddParty.TabIndex = 470
        Me.btnAddParty.Text = "+"
        Me.btnAddParty.UseVisualStyleBackColor = False
        '
        'TxtTDS
        '
        Me.TxtTDS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTDS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDS.AllowHelp = False
        Me.TxtTDS.AllowsNegative = False
        Me.TxtTDS.AllowsSpaces = True
        Me.TxtTDS.AllowType = False
        Me.TxtTDS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtTDS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTDS.CharCase = False
        Me.TxtTDS.conStr = Nothing
        Me.TxtTDS.DecimalsPlaces = CType(2, Short)
        Me.TxtTDS.EnableHelpButton = False
        Me.TxtTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTDS.ForeColor = System.Drawing.Color.Black
        Me.TxtTDS.HasParentCntrl = True
        Me.TxtTDS.HelpFieldName = ""
        Me.TxtTDS.HelpImage = Nothing
        Me.TxtTDS.HelpKeyField = ""
        Me.TxtTDS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTDS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDS.Location = New System.Drawing.Point(169, 374)
        Me.TxtTDS.MaxValue = 999999999999999.0R
        Me.TxtTDS.MinValue = 0.0R
        Me.TxtTDS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtTDS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTDS.Name = "TxtTDS"
        Me.TxtTDS.OpenHelpUp = False
        Me.TxtTDS.PinCode = False
        Me.TxtTDS.Size = New System.Drawing.Size(81, 21)
        Me.TxtTDS.TabIndex = 33
        Me.TxtTDS.TableName = ""
        Me.TxtTDS.Text = "0"
        Me.TxtTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTDS.Visible = False
        '
        'TxtTotAL
        '
        Me.TxtTotAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTotAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotAL.AllowHelp = False
        Me.TxtTotAL.AllowsNegative = False
        Me.TxtTotAL.AllowsSpaces = True
        Me.TxtTotAL.AllowType = False
        Me.TxtTotAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtTotAL.BackColor = System.Drawing.Color.MintCream
        Me.TxtTotAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotAL.CharCase = False
        Me.TxtTotAL.conStr = Nothing
        Me.TxtTotAL.DecimalsPlaces = CType(2, Short)
        Me.TxtTotAL.Enabled = False
        Me.TxtTotAL.EnableHelpButton = False
        Me.TxtTotAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotAL.ForeColor = System.Drawing.Color.Black
        Me.TxtTotAL.HasParentCntrl = True
        Me.TxtTotAL.HelpFieldName = ""
        Me.TxtTotAL.HelpImage = Nothing
        Me.TxtTotAL.HelpKeyField = ""
        Me.TxtTotAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTotAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotAL.Location = New System.Drawing.Point(642, 349)
        Me.TxtTotAL.MaxValue = 999999999999999.0R
        Me.TxtTotAL.MinValue = 0.0R
        Me.TxtTotAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtTotAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTotAL.Name = "TxtTotAL"
        Me.TxtTotAL.OpenHelpUp = False
        Me.TxtTotAL.PinCode = False
        Me.TxtTotAL.Size = New System.Drawing.Size(81, 22)
        Me.TxtTotAL.TabIndex = 405
        Me.TxtTotAL.TableName = ""
        Me.TxtTotAL.Text = "0"
        Me.TxtTotAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnAddLs
        '
        Me.BtnAddLs.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnAddLs.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddLs.FlatAppearance.BorderSize = 2
        Me.BtnAddLs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddLs.ForeColor = System.Drawing.Color.Black
        Me.BtnAddLs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddLs.ImageKey = "(none)"
        Me.BtnAddLs.Location = New System.Drawing.Point(559, 349)
        Me.BtnAddLs.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddLs.Name = "BtnAddLs"
        Me.BtnAddLs.Size = New System.Drawing.Size(80, 22)
        Me.BtnAddLs.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Corporate
        Me.BtnAddLs.TabIndex = 29
        Me.BtnAddLs.Text = "Charges (F7)"
        Me.BtnAddLs.UseCompatibleTextRendering = True
        Me.BtnAddLs.UseVisualStyleBackColor = True
        '
        'LblTDSAmt
        '
        Me.LblTDSAmt.AutoSize = True
        Me.LblTDSAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTDSAmt.ForeColor = System.Drawing.Color.Black
        Me.LblTDSAmt.Location = New System.Drawing.Point(130, 377)
        Me.LblTDSAmt.Name = "LblTDSAmt"
        Me.LblTDSAmt.Size = New System.Drawing.Size(37, 15)
        Me.LblTDSAmt.TabIndex = 401
        Me.LblTDSAmt.Text = "Value"
        Me.LblTDSAmt.Visible = False
        '
        'LblTDS
        '
        Me.LblTDS.AutoSize = True
        Me.LblTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTDS.ForeColor = System.Drawing.Color.Black
        Me.LblTDS.Location = New System.Drawing.Point(8, 377)
        Me.LblTDS.Name = "LblTDS"
        Me.LblTDS.Size = New System.Drawing.Size(46, 15)
        Me.LblTDS.TabIndex = 399
        Me.LblTDS.Text = "TDS @"
        Me.LblTDS.Visible = False
        '
        'TxtTDSRt
        '
        Me.TxtTDSRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTDSRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSRt.AllowHelp = False
        Me.TxtTDSRt.AllowsNegative = False
        Me.TxtTDSRt.AllowsSpaces = True
        Me.TxtTDSRt.AllowType = False
        Me.TxtTDSRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtTDSRt.BackColor = System.Drawing.Color.White
        Me.TxtTDSRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTDSRt.CharCase = False
        Me.TxtTDSRt.conStr = Nothing
        Me.TxtTDSRt.DecimalsPlaces = CType(3, Short)
        Me.TxtTDSRt.EnableHelpButton = False
        Me.TxtTDSRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTDSRt.ForeColor = System.Drawing.Color.Black
        Me.TxtTDSRt.HasParentCntrl = True
        Me.TxtTDSRt.HelpFieldName = ""
        Me.TxtTDSRt.HelpImage = Nothing
        Me.TxtTDSRt.HelpKeyField = ""
        Me.TxtTDSRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTDSRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTDSRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTDSRt.Location = New System.Drawing.Point(64, 374)
        Me.TxtTDSRt.MaxLength = 5
        Me.TxtTDSRt.MaxValue = 999999999999999.0R
        Me.TxtTDSRt.MinValue = 0.0R
        Me.TxtTDSRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtTDSRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTDSRt.Name = "TxtTDSRt"
        Me.TxtTDSRt.OpenHelpUp = False
        Me.TxtTDSRt.PinCode = False
        Me.TxtTDSRt.Size = New System.Drawing.Size(63, 21)
        Me.TxtTDSRt.TabIndex = 32
        Me.TxtTDSRt.TableName = ""
        Me.TxtTDSRt.Text = "0"
        Me.TxtTDSRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTDSRt.Visible = False
        '
        'cboRndType
        '
        Me.cboRndType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRndType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRndType.FormattingEnabled = True
        Me.cboRndType.Items.AddRange(New Object() {"Nearest", "Up", "Down", "No", "Manual"})
        Me.cboRndType.Location = New System.Drawing.Point(619, 373)
        Me.cboRndType.Name = "cboRndType"
        Me.cboRndType.Size = New System.Drawing.Size(60, 22)
        Me.cboRndType.TabIndex = 30
        Me.cboRndType.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(541, 377)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(74, 15)
        Me.Label50.TabIndex = 365
        Me.Label50.Text = "Rounded off"
        '
        'TxtDISCA
        '
        Me.TxtDISCA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.AllowHelp = False
        Me.TxtDISCA.AllowsNegative = True
        Me.TxtDISCA.AllowsSpaces = True
        Me.TxtDISCA.AllowType = False
        Me.TxtDISCA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtDISCA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtDISCA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCA.CharCase = False
        Me.TxtDISCA.conStr = Nothing
        Me.TxtDISCA.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCA.Enabled = False
        Me.TxtDISCA.EnableHelpButton = False
        Me.TxtDISCA.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCA.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.HasParentCntrl = True
        Me.TxtDISCA.HelpFieldName = ""
        Me.TxtDISCA.HelpImage = Nothing
        Me.TxtDISCA.HelpKeyField = ""
        Me.TxtDISCA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.Location = New System.Drawing.Point(99, 436)
        Me.TxtDISCA.MaxValue = 999999999999999.0R
        Me.TxtDISCA.MinValue = 0.0R
        Me.TxtDISCA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtDISCA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtDISCA.Name = "TxtDISCA"
        Me.TxtDISCA.OpenHelpUp = False
        Me.TxtDISCA.PinCode = False
        Me.TxtDISCA.Size = New System.Drawing.Size(61, 15)
        Me.TxtDISCA.TabIndex = 18
        Me.TxtDISCA.TableName = ""
        Me.TxtDISCA.Text = "0"
        Me.TxtDISCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(88, 436)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 15)
        Me.Label48.TabIndex = 364
        Me.Label48.Text = "-"
        Me.Label48.Visible = False
        '
        'TxtAmtAftDisc
        '
        Me.TxtAmtAftDisc.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.AllowHelp = False
        Me.TxtAmtAftDisc.AllowsNegative = False
        Me.TxtAmtAftDisc.AllowsSpaces = True
        Me.TxtAmtAftDisc.AllowType = False
        Me.TxtAmtAftDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtAmtAftDisc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAmtAftDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtAftDisc.CharCase = False
        Me.TxtAmtAftDisc.conStr = Nothing
        Me.TxtAmtAftDisc.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtAftDisc.Enabled = False
        Me.TxtAmtAftDisc.EnableHelpButton = False
        Me.TxtAmtAftDisc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtAftDisc.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.HasParentCntrl = True
        Me.TxtAmtAftDisc.HelpFieldName = ""
        Me.TxtAmtAftDisc.HelpImage = Nothing
        Me.TxtAmtAftDisc.HelpKeyField = ""
        Me.TxtAmtAftDisc.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.Location = New System.Drawing.Point(174, 436)
        Me.TxtAmtAftDisc.MaxValue = 999999999999999.0R
        Me.TxtAmtAftDisc.MinValue = 0.0R
        Me.TxtAmtAftDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric_Vry_Help
        Me.TxtAmtAftDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAmtAftDisc.Name = "TxtAmtAftDisc"
        Me.TxtAmtAftDisc.OpenHelpUp = False
        Me.TxtAmtAftDisc.PinCode = False
        Me.TxtAmtAftDisc.Size = New System.Drawing.Size(85, 15)
        Me.TxtAmtAftDisc.TabIndex = 19
        Me.TxtAmtAftDisc.TableName = ""
        Me.TxtAmtAftDisc.Text = "0"
        Me.TxtAmtAftDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(160, 436)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 15)
        Me.Label47.TabIndex = 363
        Me.Label47.Text = "="
        Me.Label47.Visible = False
        '
        'TxtIGST
        '
        Me.TxtIGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.AllowHelp = False
        Me.TxtIGST.AllowsNegative = False
    End Sub

End Class
End Namespace
