Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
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
        Me.TxtSOthA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBMDB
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
        Me.TxtSOthA.Location = New System.Drawing.Point(257, 141)
        Me.TxtSOthA.MaxValue = 999999999999999.0R
        Me.TxtSOthA.MinValue = 0R
        Me.TxtSOthA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.VCHCash
        Me.TxtSOthA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.TxtSNet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSNet.Location = New System.Drawing.Point(145, 238)
        Me.TxtSNet.MaxValue = 999999999999999.0R
        Me.TxtSNet.MinValue = 0R
        Me.TxtSNet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.HdrVchDat
        Me.TxtSNet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
        Me.TxtSNet.Name = "TxtSNet"
        Me.TxtSNet.OpenHelpUp = False
        Me.TxtSNet.PinCode = False
        Me.TxtSNet.Size = New System.Drawing.Size(106, 26)
        Me.TxtSNet.TabIndex = 14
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
        Me.TxtSPTA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSPTA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBMDB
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
        Me.TxtSPTA.Location = New System.Drawing.Point(257, 117)
        Me.TxtSPTA.MaxValue = 999999999999999.0R
        Me.TxtSPTA.MinValue = 0R
        Me.TxtSPTA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.VCHCash
        Me.TxtSPTA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.TxtSPFA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSPFA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBMDB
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
        Me.TxtSPFA.Location = New System.Drawing.Point(257, 93)
        Me.TxtSPFA.MaxValue = 999999999999999.0R
        Me.TxtSPFA.MinValue = 0R
        Me.TxtSPFA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.VCHCash
        Me.TxtSPFA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.Label60.Location = New System.Drawing.Point(14, 241)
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
        Me.TxtSTds.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSTds.Location = New System.Drawing.Point(145, 69)
        Me.TxtSTds.MaxValue = 999999999999999.0R
        Me.TxtSTds.MinValue = 0R
        Me.TxtSTds.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.HdrVchDat
        Me.TxtSTds.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.TxtSTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSTAmt.MinValue = 0R
        Me.TxtSTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.HdrVchDat
        Me.TxtSTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.Label61.Location = New System.Drawing.Point(63, 144)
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
        Me.TxtSOth.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSOth.Location = New System.Drawing.Point(145, 141)
        Me.TxtSOth.MaxValue = 999999999999999.0R
        Me.TxtSOth.MinValue = 0R
        Me.TxtSOth.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.HdrVchDat
        Me.TxtSOth.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.Label63.Location = New System.Drawing.Point(63, 72)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 15)
        Me.Label63.TabIndex = 106
        Me.Label63.Text = "TDS Amount"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(63, 120)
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
        Me.TxtSpf.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSpf.Location = New System.Drawing.Point(145, 93)
        Me.TxtSpf.MaxValue = 999999999999999.0R
        Me.TxtSpf.MinValue = 0R
        Me.TxtSpf.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.HdrVchDat
        Me.TxtSpf.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.TxtSpt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.TxtSpt.Location = New System.Drawing.Point(145, 117)
        Me.TxtSpt.MaxValue = 999999999999999.0R
        Me.TxtSpt.MinValue = 0R
        Me.TxtSpt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.HdrVchDat
        Me.TxtSpt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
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
        Me.Label65.Location = New System.Drawing.Point(63, 96)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(30, 15)
        Me.Label65.TabIndex = 110
        Me.Label65.Text = "EPF"
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(770, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Red
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlPaySlip
        '
        Me.PnlPaySlip.BackColor = System.Drawing.Color.White
        Me.PnlPaySlip.Controls.Add(Me.pnlPayType)
        Me.PnlPaySlip.Controls.Add(Me.pnlInvoice)
        Me.PnlPaySlip.Controls.Add(Me.pnlEntrMain)
        Me.PnlPaySlip.Controls.Add(Me.LblAccName)
        Me.PnlPaySlip.DataFromGrid = False
        Me.PnlPaySlip.DbFieldNames = Nothing
        Me.PnlPaySlip.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlPaySlip.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBMDB
        Me.PnlPaySlip.DbTableName = "BBook"
        Me.PnlPaySlip.DesignChngOn = False
        Me.PnlPaySlip.Location = New System.Drawing.Point(4, 69)
        Me.PnlPaySlip.Name = "PnlPaySlip"
        Me.PnlPaySlip.Size = New System.Drawing.Size(793, 444)
        Me.PnlPaySlip.TabIndex = 98
        '
        'LblAccName
        '
        Me.LblAccName.BackColor = System.Drawing.Color.Gainsboro
        Me.LblAccName.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAccName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAccName.Location = New System.Drawing.Point(0, 0)
        Me.LblAccName.Name = "LblAccName"
        Me.LblAccName.Size = New System.Drawing.Size(793, 23)
        Me.LblAccName.TabIndex = 98
        Me.LblAccName.Text = "Bank Name"
        Me.LblAccName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlPayType
        '
        Me.pnlPayType.BackColor = System.Drawing.Color.White
        Me.pnlPayType.Controls.Add(Me.btnUG24clr)
        Me.pnlPayType.Controls.Add(Me.btnUA24Clr)
        Me.pnlPayType.Controls.Add(Me.btnUG23clr)
        Me.pnlPayType.Controls.Add(Me.btnUA23Clr)
        Me.pnlPayType.Controls.Add(Me.btnPayBack)
        Me.pnlPayType.Controls.Add(Me.btnUG22clr)
        Me.pnlPayType.Controls.Add(Me.btnUA22Clr)
        Me.pnlPayType.Controls.Add(Me.btnUGST21clr)
        Me.pnlPayType.Controls.Add(Me.btnUAcc21Clr)
        Me.pnlPayType.Controls.Add(Me.lblPGSTIN)
        Me.pnlPayType.Controls.Add(Me.Label88)
        Me.pnlPayType.Controls.Add(Me.chkGCLR)
        Me.pnlPayType.Controls.Add(Me.btnUGST20)
        Me.pnlPayType.Controls.Add(Me.btnUAcc20)
        Me.pnlPayType.Controls.Add(Me.btnUGST)
        Me.pnlPayType.Controls.Add(Me.btnULED)
        Me.pnlPayType.Controls.Add(Me.btnUL)
        Me.pnlPayType.Controls.Add(Me.txtGSrno)
        Me.pnlPayType.Controls.Add(Me.txtASrno)
        Me.pnlPayType.Controls.Add(Me.lblGSrNo)
        Me.pnlPayType.Controls.Add(Me.lblASrNo)
        Me.pnlPayType.Controls.Add(Me.Label46)
        Me.pnlPayType.Controls.Add(Me.lblRemarkOutside)
        Me.pnlPayType.Controls.Add(Me.btnGenInvoice)
        Me.pnlPayType.Controls.Add(Me.txtLANCountVAT)
        Me.pnlPayType.Controls.Add(Me.chkVCLR)
        Me.pnlPayType.Controls.Add(Me.txtEVATSrno)
        Me.pnlPayType.Controls.Add(Me.Panel2)
        Me.pnlPayType.Controls.Add(Me.Label23)
        Me.pnlPayType.Controls.Add(Me.Label22)
        Me.pnlPayType.Controls.Add(Me.txtEOSrNo)
        Me.pnlPayType.Controls.Add(Me.Panel1)
        Me.pnlPayType.Controls.Add(Me.Label21)
        Me.pnlPayType.Controls.Add(Me.Label24)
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
        Me.pnlPayType.Controls.Add(Me.pnlRunkey)
        Me.pnlPayType.Controls.Add(Me.Label9)
        Me.pnlPayType.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlPayType.Location = New System.Drawing.Point(4, 4)
        Me.pnlPayType.Name = "pnlPayType"
        Me.pnlPayType.Size = New System.Drawing.Size(784, 409)
        Me.pnlPayType.TabIndex = 106
        Me.pnlPayType.Visible = False
        '
        'btnUG24clr
        '
        Me.btnUG24clr.BackColor = System.Drawing.Color.PaleGreen
        Me.btnUG24clr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnUG24clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUG24clr.Location = New System.Drawing.Point(562, 280)
        Me.btnUG24clr.Name = "btnUG24clr"
        Me.btnUG24clr.Size = New System.Drawing.Size(43, 22)
        Me.btnUG24clr.TabIndex = 1024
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
        Me.btnUA24Clr.Location = New System.Drawing.Point(562, 256)
        Me.btnUA24Clr.Name = "btnUA24Clr"
        Me.btnUA24Clr.Size = New System.Drawing.Size(43, 22)
        Me.btnUA24Clr.TabIndex = 1023
        Me.btnUA24Clr.Text = "UA24"
        Me.btnUA24Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUA24Clr.UseVisualStyleBackColor = False
        Me.btnUA24Clr.Visible = False
        '
        'btnUG23clr
        '
        Me.btnUG23clr.BackColor = System.Drawing.Color.Honeydew
        Me.btnUG23clr.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnUG23clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUG23clr.Location = New System.Drawing.Point(578, 228)
        Me.btnUG23clr.Name = "btnUG23clr"
        Me.btnUG23clr.Size = New System.Drawing.Size(28, 21)
        Me.btnUG23clr.TabIndex = 1022
        Me.btnUG23clr.Text = "G23"
        Me.btnUG23clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUG23clr.UseVisualStyleBackColor = False
        Me.btnUG23clr.Visible = False
        '
        'btnUA23Clr
        '
        Me.btnUA23Clr.BackColor = System.Drawing.Color.Ivory
        Me.btnUA23Clr.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnUA23Clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUA23Clr.Location = New System.Drawing.Point(578, 206)
        Me.btnUA23Clr.Name = "btnUA23Clr"
        Me.btnUA23Clr.Size = New System.Drawing.Size(28, 21)
        Me.btnUA23Clr.TabIndex = 1021
        Me.btnUA23Clr.Text = "A23"
        Me.btnUA23Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUA23Clr.UseVisualStyleBackColor = False
        Me.btnUA23Clr.Visible = False
        '
        'btnPayBack
        '
        Me.btnPayBack.BackColor = System.Drawing.Color.MistyRose
        Me.btnPayBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayBack.Location = New System.Drawing.Point(700, -2)
        Me.btnPayBack.Name = "btnPayBack"
        Me.btnPayBack.Size = New System.Drawing.Size(77, 24)
        Me.btnPayBack.TabIndex = 184
        Me.btnPayBack.Text = "F10. Back"
        Me.btnPayBack.UseVisualStyleBackColor = False
        '
        'btnUG22clr
        '
        Me.btnUG22clr.BackColor = System.Drawing.Color.Honeydew
        Me.btnUG22clr.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUG22clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUG22clr.Location = New System.Drawing.Point(549, 228)
        Me.btnUG22clr.Name = "btnUG22clr"
        Me.btnUG22clr.Size = New System.Drawing.Size(28, 21)
        Me.btnUG22clr.TabIndex = 595
        Me.btnUG22clr.Text = "G22"
        Me.btnUG22clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUG22clr.UseVisualStyleBackColor = False
        Me.btnUG22clr.Visible = False
        '
        'btnUA22Clr
        '
        Me.btnUA22Clr.BackColor = System.Drawing.Color.Ivory
        Me.btnUA22Clr.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUA22Clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUA22Clr.Location = New System.Drawing.Point(549, 206)
        Me.btnUA22Clr.Name = "btnUA22Clr"
        Me.btnUA22Clr.Size = New System.Drawing.Size(28, 21)
        Me.btnUA22Clr.TabIndex = 594
        Me.btnUA22Clr.Text = "A22"
        Me.btnUA22Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUA22Clr.UseVisualStyleBackColor = False
        Me.btnUA22Clr.Visible = False
        '
        'btnUGST21clr
        '
        Me.btnUGST21clr.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST21clr.Font = New System.Drawing.Font("Arial Narrow", 7.0!)
        Me.btnUGST21clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUGST21clr.Location = New System.Drawing.Point(520, 228)
        Me.btnUGST21clr.Name = "btnUGST21clr"
        Me.btnUGST21clr.Size = New System.Drawing.Size(28, 21)
        Me.btnUGST21clr.TabIndex = 593
        Me.btnUGST21clr.Text = "G21"
        Me.btnUGST21clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST21clr.UseCompatibleTextRendering = True
        Me.btnUGST21clr.UseVisualStyleBackColor = False
        Me.btnUGST21clr.Visible = False
        '
        'btnUAcc21Clr
        '
        Me.btnUAcc21Clr.BackColor = System.Drawing.Color.Ivory
        Me.btnUAcc21Clr.Font = New System.Drawing.Font("Arial Narrow", 7.0!)
        Me.btnUAcc21Clr.ForeColor = System.Drawing.Color.Navy
        Me.btnUAcc21Clr.Location = New System.Drawing.Point(520, 206)
        Me.btnUAcc21Clr.Name = "btnUAcc21Clr"
        Me.btnUAcc21Clr.Size = New System.Drawing.Size(28, 21)
        Me.btnUAcc21Clr.TabIndex = 592
        Me.btnUAcc21Clr.Text = "A21"
        Me.btnUAcc21Clr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc21Clr.UseCompatibleTextRendering = True
        Me.btnUAcc21Clr.UseVisualStyleBackColor = False
        Me.btnUAcc21Clr.Visible = False
        '
        'lblPGSTIN
        '
        Me.lblPGSTIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPGSTIN.Location = New System.Drawing.Point(437, 26)
        Me.lblPGSTIN.Name = "lblPGSTIN"
        Me.lblPGSTIN.Size = New System.Drawing.Size(131, 15)
        Me.lblPGSTIN.TabIndex = 591
        Me.lblPGSTIN.Text = "GSTIN"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Thistle
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(391, 26)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(43, 15)
        Me.Label88.TabIndex = 590
        Me.Label88.Text = "GSTIN"
        '
        'chkGCLR
        '
        Me.chkGCLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGCLR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGCLR.Location = New System.Drawing.Point(479, 285)
        Me.chkGCLR.Name = "chkGCLR"
        Me.chkGCLR.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.chkGCLR.Size = New System.Drawing.Size(79, 15)
        Me.chkGCLR.TabIndex = 589
        Me.chkGCLR.Text = "GST CLR"
        Me.chkGCLR.UseVisualStyleBackColor = False
        '
        'btnUGST20
        '
        Me.btnUGST20.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST20.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST20.Location = New System.Drawing.Point(491, 228)
        Me.btnUGST20.Name = "btnUGST20"
        Me.btnUGST20.Size = New System.Drawing.Size(28, 21)
        Me.btnUGST20.TabIndex = 588
        Me.btnUGST20.Text = "G20"
        Me.btnUGST20.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST20.UseCompatibleTextRendering = True
        Me.btnUGST20.UseVisualStyleBackColor = False
        Me.btnUGST20.Visible = False
        '
        'btnUAcc20
        '
        Me.btnUAcc20.BackColor = System.Drawing.Color.Ivory
        Me.btnUAcc20.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAcc20.Location = New System.Drawing.Point(491, 206)
        Me.btnUAcc20.Name = "btnUAcc20"
        Me.btnUAcc20.Size = New System.Drawing.Size(28, 21)
        Me.btnUAcc20.TabIndex = 587
        Me.btnUAcc20.Text = "A20"
        Me.btnUAcc20.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUAcc20.UseCompatibleTextRendering = True
        Me.btnUAcc20.UseVisualStyleBackColor = False
        Me.btnUAcc20.Visible = False
        '
        'btnUGST
        '
        Me.btnUGST.BackColor = System.Drawing.Color.Honeydew
        Me.btnUGST.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUGST.Location = New System.Drawing.Point(462, 228)
        Me.btnUGST.Name = "btnUGST"
        Me.btnUGST.Size = New System.Drawing.Size(28, 21)
        Me.btnUGST.TabIndex = 586
        Me.btnUGST.Text = "G19"
        Me.btnUGST.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUGST.UseCompatibleTextRendering = True
        Me.btnUGST.UseVisualStyleBackColor = False
        Me.btnUGST.Visible = False
        '
        'btnULED
        '
        Me.btnULED.BackColor = System.Drawing.Color.White
        Me.btnULED.Location = New System.Drawing.Point(653, 234)
        Me.btnULED.Name = "btnULED"
        Me.btnULED.Size = New System.Drawing.Size(39, 22)
        Me.btnULED.TabIndex = 585
        Me.btnULED.Text = "ULed"
        Me.btnULED.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULED.UseVisualStyleBackColor = False
        Me.btnULED.Visible = False
        '
        'btnUL
        '
        Me.btnUL.BackColor = System.Drawing.Color.Ivory
        Me.btnUL.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUL.Location = New System.Drawing.Point(462, 206)
        Me.btnUL.Name = "btnUL"
        Me.btnUL.Size = New System.Drawing.Size(28, 21)
        Me.btnUL.TabIndex = 584
        Me.btnUL.Text = "A19"
        Me.btnUL.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUL.UseCompatibleTextRendering = True
        Me.btnUL.UseVisualStyleBackColor = False
        Me.btnUL.Visible = False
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
        Me.txtGSrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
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
        Me.txtGSrno.Location = New System.Drawing.Point(671, 283)
        Me.txtGSrno.MaxLength = 15
        Me.txtGSrno.MaxValue = 999999999999999.0R
        Me.txtGSrno.MinValue = 0R
        Me.txtGSrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.VCHCash
        Me.txtGSrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
        Me.txtGSrno.Name = "txtGSrno"
        Me.txtGSrno.OpenHelpUp = False
        Me.txtGSrno.PinCode = False
        Me.txtGSrno.Size = New System.Drawing.Size(106, 21)
        Me.txtGSrno.TabIndex = 292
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
        Me.txtASrno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.BOTH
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
        Me.txtASrno.Location = New System.Drawing.Point(671, 259)
        Me.txtASrno.MaxLength = 15
        Me.txtASrno.MaxValue = 999999999999999.0R
        Me.txtASrno.MinValue = 0R
        Me.txtASrno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.VCHCash
        Me.txtASrno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.SndDbt
        Me.txtASrno.Name = "txtASrno"
        Me.txtASrno.OpenHelpUp = False
        Me.txtASrno.PinCode = False
        Me.txtASrno.Size = New System.Drawing.Size(106, 21)
        Me.txtASrno.TabIndex = 291
        Me.txtASrno.TableName = ""
        '
        'lblGSrNo
        '
        Me.lblGSrNo.AutoSize = True
        Me.lblGSrNo.BackColor = System.Drawing.Color.White
        Me.lblGSrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSrNo.Location = New System.Drawing.Point(610, 287)
        Me.lblGSrNo.Name = "lblGSrNo"
        Me.lblGSrNo.Size = New System.Drawing.Size(56, 13)
        Me.lblGSrNo.TabIndex = 290
        Me.lblGSrNo.Text = "GST SrNo"
        '
        'lblASrNo
        '
        Me.lblASrNo.AutoSize = True
        Me.lblASrNo.BackColor = System.Drawing.Color.White
        Me.lblASrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASrNo.Location = New System.Drawing.Point(610, 263)
        Me.lblASrNo.Name = "lblASrNo"
        Me.lblASrNo.Size = New System.Drawing.Size(55, 13)
        Me.lblASrNo.TabIndex = 289
        Me.lblASrNo.Text = "ACC SrNo"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(6, 73)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 15)
        Me.Label46.TabIndex = 224
        Me.Label46.Text = "Outside Remark"
        '
        'lblRemarkOutside
        '
        Me.lblRemarkOutside.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblRemarkOutside.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarkOutside.Location = New System.Drawing.Point(106, 70)
        Me.lblRemarkOutside.Name = "lblRemarkOutside"
        Me.lblRemarkOutside.Size = New System.Drawing.Size(668, 22)
        Me.lblRemarkOutside.TabIndex = 223
        Me.lblRemarkOutside.Text = "Remark"
        Me.lblRemarkOutside.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnGenInvoice
        '
        Me.btnGenInvoice.BackColor = System.Drawing.Color.LightCyan
        Me.btnGenInvoice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenInvoice.Location = New System.Drawing.Point(295, 254)
        Me.btnGenInvoice.Name = "btnGenInvoice"
        Me.btnGenInvoice.Size = New System.Drawing.Size(131, 24)
        Me.btnGenInvoice.TabIndex = 222
        Me.btnGenInvoice.Text = "Prepare Invoice"
        Me.btnGenInvoice.UseVisualStyleBackColor = False
        '
        'txtLANCountVAT
        '
        Me.txtLANCountVAT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtLANCountVAT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtLANCountVAT.ActiveForeColor = System.Drawing.Color.Black
        Me.txtLANCountVAT.AllowHelp = False
        Me.txtLANCountVAT.AllowsNegative = False
        Me.txtLANCountVAT.AllowsSpaces = True
        Me.txtLANCountVAT.AllowType = False
        Me.txtLANCountVAT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtLANCountVAT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLANCountVAT.CharCase = False
        Me.txtLANCountVAT.conStr = Nothing
        Me.txtLANCountVAT.DecimalsPlaces = CType(0, Short)
        Me.txtLANCountVAT.EnableHelpButton = False
    End Sub

End Class
End Namespace
