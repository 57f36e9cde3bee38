Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Me.TxtSAdd2A.ChkAll = Nothing
        Me.TxtSAdd2A.conStr = Nothing
        Me.TxtSAdd2A.DbCondition = ""
        Me.TxtSAdd2A.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        Me.TxtSAdd2A.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        Me.TxtSAdd2A.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
        Me.TxtSAdd2A.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSAdd2A.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSAdd2A.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb_file
        Me.TxtSAdd2A.DbTableName = "BALANCE"
        Me.TxtSAdd2A.DecimalsPlaces = CType(0, Short)
        Me.TxtSAdd2A.EnableHelpButton = False
        Me.TxtSAdd2A.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSAdd2A.ForeColor = System.Drawing.Color.Black
        Me.TxtSAdd2A.GrdHlp = Nothing
        Me.TxtSAdd2A.GridAllowSorted = True
        Me.TxtSAdd2A.HasParentCntrl = True
        Me.TxtSAdd2A.HelpFieldName = ""
        Me.TxtSAdd2A.HelpImage = Nothing
        Me.TxtSAdd2A.HelpKeyField = ""
        Me.TxtSAdd2A.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSAdd2A.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSAdd2A.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSAdd2A.Location = New System.Drawing.Point(257, 208)
        Me.TxtSAdd2A.MaxValue = 999999999999999.0R
        Me.TxtSAdd2A.MinValue = 0.0R
        Me.TxtSAdd2A.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSAdd2A.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSAdd2A.Name = "TxtSAdd2A"
        Me.TxtSAdd2A.OpenHelpUp = False
        Me.TxtSAdd2A.PinCode = False
        Me.TxtSAdd2A.ReadOnly = True
        Me.TxtSAdd2A.Size = New System.Drawing.Size(450, 21)
        Me.TxtSAdd2A.TabIndex = 15
        Me.TxtSAdd2A.TableName = ""
        Me.TxtSAdd2A.TxtSearch = Nothing
        '
        'TxtSAdd1
        '
        Me.TxtSAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSAdd1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSAdd1.AllowHelp = False
        Me.TxtSAdd1.AllowsNegative = False
        Me.TxtSAdd1.AllowsSpaces = True
        Me.TxtSAdd1.AllowType = False
        Me.TxtSAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSAdd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSAdd1.CharCase = False
        Me.TxtSAdd1.conStr = Nothing
        Me.TxtSAdd1.DecimalsPlaces = CType(0, Short)
        Me.TxtSAdd1.EnableHelpButton = False
        Me.TxtSAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSAdd1.ForeColor = System.Drawing.Color.Black
        Me.TxtSAdd1.HasParentCntrl = True
        Me.TxtSAdd1.HelpFieldName = ""
        Me.TxtSAdd1.HelpImage = Nothing
        Me.TxtSAdd1.HelpKeyField = ""
        Me.TxtSAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSAdd1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSAdd1.Location = New System.Drawing.Point(145, 184)
        Me.TxtSAdd1.MaxValue = 999999999999999.0R
        Me.TxtSAdd1.MinValue = 0.0R
        Me.TxtSAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSAdd1.Name = "TxtSAdd1"
        Me.TxtSAdd1.OpenHelpUp = False
        Me.TxtSAdd1.PinCode = False
        Me.TxtSAdd1.Size = New System.Drawing.Size(106, 21)
        Me.TxtSAdd1.TabIndex = 12
        Me.TxtSAdd1.TableName = ""
        Me.TxtSAdd1.Text = "0"
        Me.TxtSAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(63, 187)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(14, 15)
        Me.Label57.TabIndex = 120
        Me.Label57.Text = "1"
        '
        'TxtSAdd2
        '
        Me.TxtSAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSAdd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSAdd2.AllowHelp = False
        Me.TxtSAdd2.AllowsNegative = False
        Me.TxtSAdd2.AllowsSpaces = True
        Me.TxtSAdd2.AllowType = False
        Me.TxtSAdd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSAdd2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSAdd2.CharCase = False
        Me.TxtSAdd2.conStr = Nothing
        Me.TxtSAdd2.DecimalsPlaces = CType(0, Short)
        Me.TxtSAdd2.EnableHelpButton = False
        Me.TxtSAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSAdd2.ForeColor = System.Drawing.Color.Black
        Me.TxtSAdd2.HasParentCntrl = True
        Me.TxtSAdd2.HelpFieldName = ""
        Me.TxtSAdd2.HelpImage = Nothing
        Me.TxtSAdd2.HelpKeyField = ""
        Me.TxtSAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSAdd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSAdd2.Location = New System.Drawing.Point(145, 208)
        Me.TxtSAdd2.MaxValue = 999999999999999.0R
        Me.TxtSAdd2.MinValue = 0.0R
        Me.TxtSAdd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSAdd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSAdd2.Name = "TxtSAdd2"
        Me.TxtSAdd2.OpenHelpUp = False
        Me.TxtSAdd2.PinCode = False
        Me.TxtSAdd2.Size = New System.Drawing.Size(106, 21)
        Me.TxtSAdd2.TabIndex = 14
        Me.TxtSAdd2.TableName = ""
        Me.TxtSAdd2.Text = "0"
        Me.TxtSAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(63, 211)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(14, 15)
        Me.Label58.TabIndex = 121
        Me.Label58.Text = "2"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(14, 76)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(41, 15)
        Me.Label59.TabIndex = 115
        Me.Label59.Text = "Less :"
        '
        'TxtSTDSA
        '
        Me.TxtSTDSA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTDSA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTDSA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTDSA.AllowHelp = False
        Me.TxtSTDSA.AllowsNegative = False
        Me.TxtSTDSA.AllowsSpaces = True
        Me.TxtSTDSA.AllowType = False
        Me.TxtSTDSA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSTDSA.BackColor = System.Drawing.Color.White
        Me.TxtSTDSA.BlankRowAdd = True
        Me.TxtSTDSA.CharCase = True
        Me.TxtSTDSA.ChkAll = Nothing
        Me.TxtSTDSA.conStr = Nothing
        Me.TxtSTDSA.DbCondition = ""
        Me.TxtSTDSA.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        Me.TxtSTDSA.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        Me.TxtSTDSA.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
        Me.TxtSTDSA.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSTDSA.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSTDSA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb_file
        Me.TxtSTDSA.DbTableName = "BALANCE"
        Me.TxtSTDSA.DecimalsPlaces = CType(0, Short)
        Me.TxtSTDSA.EnableHelpButton = False
        Me.TxtSTDSA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTDSA.ForeColor = System.Drawing.Color.Black
        Me.TxtSTDSA.GrdHlp = Nothing
        Me.TxtSTDSA.GridAllowSorted = True
        Me.TxtSTDSA.HasParentCntrl = True
        Me.TxtSTDSA.HelpFieldName = ""
        Me.TxtSTDSA.HelpImage = Nothing
        Me.TxtSTDSA.HelpKeyField = ""
        Me.TxtSTDSA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTDSA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTDSA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTDSA.Location = New System.Drawing.Point(257, 73)
        Me.TxtSTDSA.MaxValue = 999999999999999.0R
        Me.TxtSTDSA.MinValue = 0.0R
        Me.TxtSTDSA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSTDSA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSTDSA.Name = "TxtSTDSA"
        Me.TxtSTDSA.OpenHelpUp = False
        Me.TxtSTDSA.PinCode = False
        Me.TxtSTDSA.ReadOnly = True
        Me.TxtSTDSA.Size = New System.Drawing.Size(450, 21)
        Me.TxtSTDSA.TabIndex = 5
        Me.TxtSTDSA.TableName = ""
        Me.TxtSTDSA.TxtSearch = Nothing
        '
        'TxtSOthA
        '
        Me.TxtSOthA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSOthA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSOthA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSOthA.AllowHelp = False
        Me.TxtSOthA.AllowsNegative = False
        Me.TxtSOthA.AllowsSpaces = True
        Me.TxtSOthA.AllowType = False
        Me.TxtSOthA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSOthA.BackColor = System.Drawing.Color.White
        Me.TxtSOthA.BlankRowAdd = True
        Me.TxtSOthA.CharCase = True
        Me.TxtSOthA.ChkAll = Nothing
        Me.TxtSOthA.conStr = Nothing
        Me.TxtSOthA.DbCondition = ""
        Me.TxtSOthA.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        Me.TxtSOthA.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        Me.TxtSOthA.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
        Me.TxtSOthA.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSOthA.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSOthA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb_file
        Me.TxtSOthA.DbTableName = "BALANCE"
        Me.TxtSOthA.DecimalsPlaces = CType(0, Short)
        Me.TxtSOthA.EnableHelpButton = False
        Me.TxtSOthA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSOthA.ForeColor = System.Drawing.Color.Black
        Me.TxtSOthA.GrdHlp = Nothing
        Me.TxtSOthA.GridAllowSorted = True
        Me.TxtSOthA.HasParentCntrl = True
        Me.TxtSOthA.HelpFieldName = ""
        Me.TxtSOthA.HelpImage = Nothing
        Me.TxtSOthA.HelpKeyField = ""
        Me.TxtSOthA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSOthA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSOthA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSOthA.Location = New System.Drawing.Point(257, 145)
        Me.TxtSOthA.MaxValue = 999999999999999.0R
        Me.TxtSOthA.MinValue = 0.0R
        Me.TxtSOthA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSOthA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSOthA.Name = "TxtSOthA"
        Me.TxtSOthA.OpenHelpUp = False
        Me.TxtSOthA.PinCode = False
        Me.TxtSOthA.ReadOnly = True
        Me.TxtSOthA.Size = New System.Drawing.Size(450, 21)
        Me.TxtSOthA.TabIndex = 11
        Me.TxtSOthA.TableName = ""
        Me.TxtSOthA.TxtSearch = Nothing
        '
        'TxtSNet
        '
        Me.TxtSNet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSNet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSNet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSNet.AllowHelp = False
        Me.TxtSNet.AllowsNegative = False
        Me.TxtSNet.AllowsSpaces = True
        Me.TxtSNet.AllowType = False
        Me.TxtSNet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSNet.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtSNet.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSNet.CharCase = False
        Me.TxtSNet.conStr = Nothing
        Me.TxtSNet.DecimalsPlaces = CType(0, Short)
        Me.TxtSNet.Enabled = False
        Me.TxtSNet.EnableHelpButton = False
        Me.TxtSNet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSNet.ForeColor = System.Drawing.Color.Black
        Me.TxtSNet.HasParentCntrl = True
        Me.TxtSNet.HelpFieldName = ""
        Me.TxtSNet.HelpImage = Nothing
        Me.TxtSNet.HelpKeyField = ""
        Me.TxtSNet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSNet.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSNet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSNet.Location = New System.Drawing.Point(145, 246)
        Me.TxtSNet.MaxValue = 999999999999999.0R
        Me.TxtSNet.MinValue = 0.0R
        Me.TxtSNet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSNet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSNet.Name = "TxtSNet"
        Me.TxtSNet.OpenHelpUp = False
        Me.TxtSNet.PinCode = False
        Me.TxtSNet.Size = New System.Drawing.Size(106, 26)
        Me.TxtSNet.TabIndex = 16
        Me.TxtSNet.TableName = ""
        Me.TxtSNet.Text = "0"
        Me.TxtSNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSPTA
        '
        Me.TxtSPTA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSPTA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPTA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPTA.AllowHelp = False
        Me.TxtSPTA.AllowsNegative = False
        Me.TxtSPTA.AllowsSpaces = True
        Me.TxtSPTA.AllowType = False
        Me.TxtSPTA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSPTA.BackColor = System.Drawing.Color.White
        Me.TxtSPTA.BlankRowAdd = True
        Me.TxtSPTA.CharCase = True
        Me.TxtSPTA.ChkAll = Nothing
        Me.TxtSPTA.conStr = Nothing
        Me.TxtSPTA.DbCondition = ""
        Me.TxtSPTA.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        Me.TxtSPTA.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        Me.TxtSPTA.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
        Me.TxtSPTA.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSPTA.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSPTA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb_file
        Me.TxtSPTA.DbTableName = "BALANCE"
        Me.TxtSPTA.DecimalsPlaces = CType(0, Short)
        Me.TxtSPTA.EnableHelpButton = False
        Me.TxtSPTA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSPTA.ForeColor = System.Drawing.Color.Black
        Me.TxtSPTA.GrdHlp = Nothing
        Me.TxtSPTA.GridAllowSorted = True
        Me.TxtSPTA.HasParentCntrl = True
        Me.TxtSPTA.HelpFieldName = ""
        Me.TxtSPTA.HelpImage = Nothing
        Me.TxtSPTA.HelpKeyField = ""
        Me.TxtSPTA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSPTA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPTA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPTA.Location = New System.Drawing.Point(257, 121)
        Me.TxtSPTA.MaxValue = 999999999999999.0R
        Me.TxtSPTA.MinValue = 0.0R
        Me.TxtSPTA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSPTA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSPTA.Name = "TxtSPTA"
        Me.TxtSPTA.OpenHelpUp = False
        Me.TxtSPTA.PinCode = False
        Me.TxtSPTA.ReadOnly = True
        Me.TxtSPTA.Size = New System.Drawing.Size(450, 21)
        Me.TxtSPTA.TabIndex = 9
        Me.TxtSPTA.TableName = ""
        Me.TxtSPTA.TxtSearch = Nothing
        '
        'TxtSPFA
        '
        Me.TxtSPFA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSPFA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPFA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPFA.AllowHelp = False
        Me.TxtSPFA.AllowsNegative = False
        Me.TxtSPFA.AllowsSpaces = True
        Me.TxtSPFA.AllowType = False
        Me.TxtSPFA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSPFA.BackColor = System.Drawing.Color.White
        Me.TxtSPFA.BlankRowAdd = True
        Me.TxtSPFA.CharCase = True
        Me.TxtSPFA.ChkAll = Nothing
        Me.TxtSPFA.conStr = Nothing
        Me.TxtSPFA.DbCondition = ""
        Me.TxtSPFA.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        Me.TxtSPFA.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        Me.TxtSPFA.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
        Me.TxtSPFA.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSPFA.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSPFA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb_file
        Me.TxtSPFA.DbTableName = "BALANCE"
        Me.TxtSPFA.DecimalsPlaces = CType(0, Short)
        Me.TxtSPFA.EnableHelpButton = False
        Me.TxtSPFA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSPFA.ForeColor = System.Drawing.Color.Black
        Me.TxtSPFA.GrdHlp = Nothing
        Me.TxtSPFA.GridAllowSorted = True
        Me.TxtSPFA.HasParentCntrl = True
        Me.TxtSPFA.HelpFieldName = ""
        Me.TxtSPFA.HelpImage = Nothing
        Me.TxtSPFA.HelpKeyField = ""
        Me.TxtSPFA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSPFA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSPFA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSPFA.Location = New System.Drawing.Point(257, 97)
        Me.TxtSPFA.MaxValue = 999999999999999.0R
        Me.TxtSPFA.MinValue = 0.0R
        Me.TxtSPFA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSPFA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSPFA.Name = "TxtSPFA"
        Me.TxtSPFA.OpenHelpUp = False
        Me.TxtSPFA.PinCode = False
        Me.TxtSPFA.ReadOnly = True
        Me.TxtSPFA.Size = New System.Drawing.Size(450, 21)
        Me.TxtSPFA.TabIndex = 7
        Me.TxtSPFA.TableName = ""
        Me.TxtSPFA.TxtSearch = Nothing
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(14, 249)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(70, 15)
        Me.Label60.TabIndex = 108
        Me.Label60.Text = "Net Amount"
        '
        'TxtSTds
        '
        Me.TxtSTds.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTds.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTds.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTds.AllowHelp = False
        Me.TxtSTds.AllowsNegative = False
        Me.TxtSTds.AllowsSpaces = True
        Me.TxtSTds.AllowType = False
        Me.TxtSTds.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSTds.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSTds.CharCase = False
        Me.TxtSTds.conStr = Nothing
        Me.TxtSTds.DecimalsPlaces = CType(0, Short)
        Me.TxtSTds.EnableHelpButton = False
        Me.TxtSTds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTds.ForeColor = System.Drawing.Color.Black
        Me.TxtSTds.HasParentCntrl = True
        Me.TxtSTds.HelpFieldName = ""
        Me.TxtSTds.HelpImage = Nothing
        Me.TxtSTds.HelpKeyField = ""
        Me.TxtSTds.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTds.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTds.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTds.Location = New System.Drawing.Point(145, 73)
        Me.TxtSTds.MaxValue = 999999999999999.0R
        Me.TxtSTds.MinValue = 0.0R
        Me.TxtSTds.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSTds.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSTds.Name = "TxtSTds"
        Me.TxtSTds.OpenHelpUp = False
        Me.TxtSTds.PinCode = False
        Me.TxtSTds.Size = New System.Drawing.Size(106, 21)
        Me.TxtSTds.TabIndex = 4
        Me.TxtSTds.TableName = ""
        Me.TxtSTds.Text = "0"
        Me.TxtSTds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSTAmt
        '
        Me.TxtSTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTAmt.AllowHelp = False
        Me.TxtSTAmt.AllowsNegative = False
        Me.TxtSTAmt.AllowsSpaces = True
        Me.TxtSTAmt.AllowType = False
        Me.TxtSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSTAmt.CharCase = False
        Me.TxtSTAmt.conStr = Nothing
        Me.TxtSTAmt.DecimalsPlaces = CType(0, Short)
        Me.TxtSTAmt.EnableHelpButton = False
        Me.TxtSTAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtSTAmt.HasParentCntrl = True
        Me.TxtSTAmt.HelpFieldName = ""
        Me.TxtSTAmt.HelpImage = Nothing
        Me.TxtSTAmt.HelpKeyField = ""
        Me.TxtSTAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSTAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTAmt.Location = New System.Drawing.Point(145, 12)
        Me.TxtSTAmt.MaxValue = 999999999999999.0R
        Me.TxtSTAmt.MinValue = 0.0R
        Me.TxtSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSTAmt.Name = "TxtSTAmt"
        Me.TxtSTAmt.OpenHelpUp = False
        Me.TxtSTAmt.PinCode = False
        Me.TxtSTAmt.Size = New System.Drawing.Size(106, 21)
        Me.TxtSTAmt.TabIndex = 1
        Me.TxtSTAmt.TableName = ""
        Me.TxtSTAmt.Text = "0"
        Me.TxtSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(63, 148)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(37, 15)
        Me.Label61.TabIndex = 114
        Me.Label61.Text = "Other"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(14, 15)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(70, 15)
        Me.Label62.TabIndex = 104
        Me.Label62.Text = "Total Salary"
        '
        'TxtSOth
        '
        Me.TxtSOth.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSOth.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSOth.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSOth.AllowHelp = False
        Me.TxtSOth.AllowsNegative = False
        Me.TxtSOth.AllowsSpaces = True
        Me.TxtSOth.AllowType = False
        Me.TxtSOth.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSOth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSOth.CharCase = False
        Me.TxtSOth.conStr = Nothing
        Me.TxtSOth.DecimalsPlaces = CType(0, Short)
        Me.TxtSOth.EnableHelpButton = False
        Me.TxtSOth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSOth.ForeColor = System.Drawing.Color.Black
        Me.TxtSOth.HasParentCntrl = True
        Me.TxtSOth.HelpFieldName = ""
        Me.TxtSOth.HelpImage = Nothing
        Me.TxtSOth.HelpKeyField = ""
        Me.TxtSOth.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSOth.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSOth.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSOth.Location = New System.Drawing.Point(145, 145)
        Me.TxtSOth.MaxValue = 999999999999999.0R
        Me.TxtSOth.MinValue = 0.0R
        Me.TxtSOth.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSOth.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSOth.Name = "TxtSOth"
        Me.TxtSOth.OpenHelpUp = False
        Me.TxtSOth.PinCode = False
        Me.TxtSOth.Size = New System.Drawing.Size(106, 21)
        Me.TxtSOth.TabIndex = 10
        Me.TxtSOth.TableName = ""
        Me.TxtSOth.Text = "0"
        Me.TxtSOth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(63, 76)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 15)
        Me.Label63.TabIndex = 106
        Me.Label63.Text = "TDS Amount"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(63, 124)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(22, 15)
        Me.Label64.TabIndex = 112
        Me.Label64.Text = "PT"
        '
        'TxtSpf
        '
        Me.TxtSpf.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSpf.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSpf.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSpf.AllowHelp = False
        Me.TxtSpf.AllowsNegative = False
        Me.TxtSpf.AllowsSpaces = True
        Me.TxtSpf.AllowType = False
        Me.TxtSpf.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSpf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSpf.CharCase = False
        Me.TxtSpf.conStr = Nothing
        Me.TxtSpf.DecimalsPlaces = CType(0, Short)
        Me.TxtSpf.EnableHelpButton = False
        Me.TxtSpf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSpf.ForeColor = System.Drawing.Color.Black
        Me.TxtSpf.HasParentCntrl = True
        Me.TxtSpf.HelpFieldName = ""
        Me.TxtSpf.HelpImage = Nothing
        Me.TxtSpf.HelpKeyField = ""
        Me.TxtSpf.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSpf.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSpf.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSpf.Location = New System.Drawing.Point(145, 97)
        Me.TxtSpf.MaxValue = 999999999999999.0R
        Me.TxtSpf.MinValue = 0.0R
        Me.TxtSpf.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSpf.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSpf.Name = "TxtSpf"
        Me.TxtSpf.OpenHelpUp = False
        Me.TxtSpf.PinCode = False
        Me.TxtSpf.Size = New System.Drawing.Size(106, 21)
        Me.TxtSpf.TabIndex = 6
        Me.TxtSpf.TableName = ""
        Me.TxtSpf.Text = "0"
        Me.TxtSpf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSpt
        '
        Me.TxtSpt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSpt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSpt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSpt.AllowHelp = False
        Me.TxtSpt.AllowsNegative = False
        Me.TxtSpt.AllowsSpaces = True
        Me.TxtSpt.AllowType = False
        Me.TxtSpt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSpt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSpt.CharCase = False
        Me.TxtSpt.conStr = Nothing
        Me.TxtSpt.DecimalsPlaces = CType(0, Short)
        Me.TxtSpt.EnableHelpButton = False
        Me.TxtSpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSpt.ForeColor = System.Drawing.Color.Black
        Me.TxtSpt.HasParentCntrl = True
        Me.TxtSpt.HelpFieldName = ""
        Me.TxtSpt.HelpImage = Nothing
        Me.TxtSpt.HelpKeyField = ""
        Me.TxtSpt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSpt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSpt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSpt.Location = New System.Drawing.Point(145, 121)
        Me.TxtSpt.MaxValue = 999999999999999.0R
        Me.TxtSpt.MinValue = 0.0R
        Me.TxtSpt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.properData
        Me.TxtSpt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.TxtSpt.Name = "TxtSpt"
        Me.TxtSpt.OpenHelpUp = False
        Me.TxtSpt.PinCode = False
        Me.TxtSpt.Size = New System.Drawing.Size(106, 21)
        Me.TxtSpt.TabIndex = 8
        Me.TxtSpt.TableName = ""
        Me.TxtSpt.Text = "0"
        Me.TxtSpt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(63, 100)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(30, 15)
        Me.Label65.TabIndex = 110
        Me.Label65.Text = "EPF"
        '
        'pnlBRemark
        '
        Me.pnlBRemark.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlBRemark.Controls.Add(Me.btnrmarkback)
        Me.pnlBRemark.Controls.Add(Me.txtBillRemark)
        Me.pnlBRemark.Location = New System.Drawing.Point(350, 227)
        Me.pnlBRemark.Name = "pnlBRemark"
        Me.pnlBRemark.Size = New System.Drawing.Size(433, 163)
        Me.pnlBRemark.TabIndex = 392
        Me.pnlBRemark.Visible = False
        '
        'btnrmarkback
        '
        Me.btnrmarkback.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnrmarkback.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrmarkback.Location = New System.Drawing.Point(369, 138)
        Me.btnrmarkback.Name = "btnrmarkback"
        Me.btnrmarkback.Size = New System.Drawing.Size(52, 21)
        Me.btnrmarkback.TabIndex = 185
        Me.btnrmarkback.Text = "Back"
        Me.btnrmarkback.UseCompatibleTextRendering = True
        Me.btnrmarkback.UseVisualStyleBackColor = True
        '
        'txtBillRemark
        '
        Me.txtBillRemark.Location = New System.Drawing.Point(12, 12)
        Me.txtBillRemark.Multiline = True
        Me.txtBillRemark.Name = "txtBillRemark"
        Me.txtBillRemark.Size = New System.Drawing.Size(408, 122)
        Me.txtBillRemark.TabIndex = 1
        '
        'btnULed1
        '
        Me.btnULed1.BackColor = System.Drawing.Color.White
        Me.btnULed1.FlatAppearance.BorderSize = 0
        Me.btnULed1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnULed1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.Location = New System.Drawing.Point(11, 4)
        Me.btnULed1.Name = "btnULed1"
        Me.btnULed1.Size = New System.Drawing.Size(93, 22)
        Me.btnULed1.TabIndex = 1005
        Me.btnULed1.TabStop = False
        Me.btnULed1.Text = "Party Ledger"
        Me.btnULed1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULed1.UseVisualStyleBackColor = False
        '
        'btnUL1
        '
        Me.btnUL1.BackColor = System.Drawing.Color.White
        Me.btnUL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUL1.Location = New System.Drawing.Point(107, 4)
        Me.btnUL1.Name = "btnUL1"
        Me.btnUL1.Size = New System.Drawing.Size(23, 19)
        Me.btnUL1.TabIndex = 1004
        Me.btnUL1.TabStop = False
        Me.btnUL1.Text = "UL"
        Me.btnUL1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUL1.UseVisualStyleBackColor = False
        Me.btnUL1.Visible = False
        '
        'lblUpdateGrid
        '
        Me.lblUpdateGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblUpdateGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateGrid.ForeColor = System.Drawing.Color.Blue
        Me.lblUpdateGrid.Location = New System.Drawing.Point(495, 6)
        Me.lblUpdateGrid.Name = "lblUpdateGrid"
        Me.lblUpdateGrid.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblUpdateGrid.Size = New System.Drawing.Size(269, 19)
        Me.lblUpdateGrid.TabIndex = 1003
        Me.lblUpdateGrid.Text = "update"
        Me.lblUpdateGrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUpdateGrid.Visible = False
        '
        'PnlAutoNo
        '
        Me.PnlAutoNo.Controls.Add(Me.txtPostFix)
        Me.PnlAutoNo.Controls.Add(Me.txtPrefix)
        Me.PnlAutoNo.Controls.Add(Me.Label6)
        Me.PnlAutoNo.Controls.Add(Me.btnAutoBack)
        Me.PnlAutoNo.Controls.Add(Me.DtAutoDate)
        Me.PnlAutoNo.Controls.Add(Me.Label7)
        Me.PnlAutoNo.Controls.Add(Me.BtnAutoNoOK)
        Me.PnlAutoNo.Controls.Add(Me.Label10)
        Me.PnlAutoNo.Controls.Add(Me.TxtStartNo)
        Me.PnlAutoNo.Controls.Add(Me.Label28)
        Me.PnlAutoNo.Controls.Add(Me.Label45)
        Me.PnlAutoNo.Location = New System.Drawing.Point(3, 422)
        Me.PnlAutoNo.Name = "PnlAutoNo"
        Me.PnlAutoNo.Size = New System.Drawing.Size(795, 89)
        Me.PnlAutoNo.TabIndex = 1006
        Me.PnlAutoNo.Visible = False
        '
        'txtPostFix
        '
        Me.txtPostFix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPostFix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPostFix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPostFix.AllowHelp = False
        Me.txtPostFix.AllowsNegative = False
        Me.txtPostFix.AllowsSpaces = True
        Me.txtPostFix.AllowType = False
        Me.txtPostFix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtPostFix.CharCase = True
        Me.txtPostFix.conStr = Nothing
        Me.txtPostFix.DecimalsPlaces = CType(0, Short)
        Me.txtPostFix.EnableHelpButton = False
        Me.txtPostFix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostFix.ForeColor = System.Drawing.Color.Black
        Me.txtPostFix.HasParentCntrl = True
        Me.txtPostFix.HelpFieldName = ""
        Me.txtPostFix.HelpImage = Nothing
        Me.txtPostFix.HelpKeyField = ""
        Me.txtPostFix.InActiveBackColor = System.Drawing.Color.White
        Me.txtPostFix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPostFix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPostFix.Location = New System.Drawing.Point(435, 48)
        Me.txtPostFix.MaxLength = 6
        Me.txtPostFix.MaxValue = 999999999999999.0R
        Me.txtPostFix.MinValue = 0.0R
        Me.txtPostFix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtPostFix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.txtPostFix.Name = "txtPostFix"
        Me.txtPostFix.OpenHelpUp = False
        Me.txtPostFix.PinCode = False
        Me.txtPostFix.Size = New System.Drawing.Size(64, 21)
        Me.txtPostFix.TabIndex = 529
        Me.txtPostFix.TableName = ""
        '
        'txtPrefix
        '
        Me.txtPrefix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPrefix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPrefix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPrefix.AllowHelp = False
        Me.txtPrefix.AllowsNegative = False
        Me.txtPrefix.AllowsSpaces = True
        Me.txtPrefix.AllowType = False
        Me.txtPrefix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtPrefix.CharCase = True
        Me.txtPrefix.conStr = Nothing
        Me.txtPrefix.DecimalsPlaces = CType(0, Short)
        Me.txtPrefix.EnableHelpButton = False
        Me.txtPrefix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefix.ForeColor = System.Drawing.Color.Black
        Me.txtPrefix.HasParentCntrl = True
        Me.txtPrefix.HelpFieldName = ""
        Me.txtPrefix.HelpImage = Nothing
        Me.txtPrefix.HelpKeyField = ""
        Me.txtPrefix.InActiveBackColor = System.Drawing.Color.White
        Me.txtPrefix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPrefix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPrefix.Location = New System.Drawing.Point(178, 48)
        Me.txtPrefix.MaxLength = 6
        Me.txtPrefix.MaxValue = 999999999999999.0R
        Me.txtPrefix.MinValue = 0.0R
        Me.txtPrefix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtPrefix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHcheck
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.OpenHelpUp = False
        Me.txtPrefix.PinCode = False
        Me.txtPrefix.Size = New System.Drawing.Size(64, 21)
        Me.txtPrefix.TabIndex = 528
        Me.txtPrefix.TableName = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(795, 30)
        Me.Label6.TabIndex = 527
        Me.Label6.Text = "CASH PAID - AUTO NUMBERING"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAutoBack
        '
        Me.btnAutoBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAutoBack.Location = New System.Drawing.Point(16, 40)
        Me.btnAutoBack.Name = "btnAutoBack"
        Me.btnAutoBack.Size = New System.Drawing.Size(80, 36)
        Me.btnAutoBack.TabIndex = 6
        Me.btnAutoBack.Text = "Back"
        Me.btnAutoBack.UseVisualStyleBackColor = False
        '
        'DtAutoDate
        '
        Me.DtAutoDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtAutoDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtAutoDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtAutoDate.AllowBlank = True
        Me.DtAutoDate.CalOnUp = False
        Me.DtAutoDate.calVisible = True
        Me.DtAutoDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtAutoDate.ForeColor = System.Drawing.Color.Black
        Me.DtAutoDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtAutoDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtAutoDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtAutoDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtAutoDate.Location = New System.Drawing.Point(598, 48)
        Me.DtAutoDate.Mask = "00/00/0000"
        Me.DtAutoDate.MaxDate = New Date(0L)
        Me.DtAutoDate.MinDate = New Date(0L)
        Me.DtAutoDate.Name = "DtAutoDate"
        Me.DtAutoDate.ShowCalButton = True
        Me.DtAutoDate.Size = New System.Drawing.Size(69, 21)
        Me.DtAutoDate.TabIndex = 4
        Me.DtAutoDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtAutoDate.ToolTipText = "Invalid Date !!"
        Me.DtAutoDate.ValidatingType = GetType(Date)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(530, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 15)
        Me.Label7.TabIndex = 526
        Me.Label7.Text = "From Date"
        '
        'BtnAutoNoOK
        '
        Me.BtnAutoNoOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAutoNoOK.Location = New System.Drawing.Point(685, 40)
        Me.BtnAutoNoOK.Name = "BtnAutoNoOK"
        Me.BtnAutoNoOK.Size = New System.Drawing.Size(80, 36)
        Me.BtnAutoNoOK.TabIndex = 5
        Me.BtnAutoNoOK.Text = "Proceed"
        Me.BtnAutoNoOK.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(266, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 15)
        Me.Label10.TabIndex = 523
        Me.Label10.Text = "Start No."
        '
        'TxtStartNo
        '
        Me.TxtStartNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtStartNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStartNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtStartNo.AllowHelp = False
        Me.TxtStartNo.AllowsNegative = False
        Me.TxtStartNo.AllowsSpaces = True
        Me.TxtStartNo.AllowType = False
        Me.TxtStartNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtStartNo.CharCase = True
        Me.TxtStartNo.conStr = Nothing
        Me.TxtStartNo.DecimalsPlaces = CType(0, Short)
        Me.TxtStartNo.EnableHelpButton = False
        Me.TxtStartNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStartNo.ForeColor = System.Drawing.Color.Black
        Me.TxtStartNo.HasParentCntrl = True
        Me.TxtStartNo.HelpFieldName = ""
        Me.TxtStartNo.HelpImage = Nothing
        Me.TxtStartNo.HelpKeyField = ""
        Me.TxtStartNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtStartNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStartNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtStartNo.Location = New System.Drawing.Point(322, 48)
        Me.TxtStartNo.MaxLength = 10
        Me.TxtStartNo.MaxValue = 999999999999999.0R
    End Sub

End Class
End Namespace
