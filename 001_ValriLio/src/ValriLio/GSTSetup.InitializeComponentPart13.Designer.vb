Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        '
        'TxtBSRCd
        '
        Me.TxtBSRCd.AllowType = False
        Me.TxtBSRCd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtBSRCd.CharCase = True
        Me.TxtBSRCd.conStr = Nothing
        Me.TxtBSRCd.DecimalsPlaces = CType(0, Short)
        Me.TxtBSRCd.EnableHelpButton = False
        Me.TxtBSRCd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBSRCd.ForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.HasParentCntrl = True
        Me.TxtBSRCd.HelpFieldName = ""
        Me.TxtBSRCd.HelpImage = Nothing
        Me.TxtBSRCd.HelpKeyField = ""
        Me.TxtBSRCd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBSRCd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBSRCd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBSRCd.Location = New System.Drawing.Point(309, 122)
        Me.TxtBSRCd.MaxLength = 10
        Me.TxtBSRCd.MaxValue = 999999999999999.0R
        Me.TxtBSRCd.MinValue = 0.0R
        Me.TxtBSRCd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtBSRCd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtBSRCd.Name = "TxtBSRCd"
        Me.TxtBSRCd.OpenHelpUp = False
        Me.TxtBSRCd.PinCode = False
        Me.TxtBSRCd.Size = New System.Drawing.Size(84, 21)
        Me.TxtBSRCd.TabIndex = 7
        Me.TxtBSRCd.TableName = ""
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Gainsboro
        Me.Label142.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(0, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Padding = New System.Windows.Forms.Padding(2, 2, 0, 0)
        Me.Label142.Size = New System.Drawing.Size(416, 33)
        Me.Label142.TabIndex = 353
        Me.Label142.Text = "BANK DETAIL FOR INVOICE PRINTING"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlLogistic
        '
        Me.PnlLogistic.BackColor = System.Drawing.Color.MintCream
        Me.PnlLogistic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlLogistic.Controls.Add(Me.Label167)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText11)
        Me.PnlLogistic.Controls.Add(Me.Label168)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText10)
        Me.PnlLogistic.Controls.Add(Me.btnLogisticBack)
        Me.PnlLogistic.Controls.Add(Me.Label151)
        Me.PnlLogistic.Controls.Add(Me.TxtLCDate1)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText9)
        Me.PnlLogistic.Controls.Add(Me.TxtLCNum1)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText8)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText7)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText6)
        Me.PnlLogistic.Controls.Add(Me.LblLogistic)
        Me.PnlLogistic.Controls.Add(Me.CboLogistic)
        Me.PnlLogistic.Controls.Add(Me.Label139)
        Me.PnlLogistic.Controls.Add(Me.Label140)
        Me.PnlLogistic.Controls.Add(Me.Label141)
        Me.PnlLogistic.Controls.Add(Me.Label143)
        Me.PnlLogistic.Controls.Add(Me.Label144)
        Me.PnlLogistic.Controls.Add(Me.Label145)
        Me.PnlLogistic.Controls.Add(Me.Label146)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText5)
        Me.PnlLogistic.Controls.Add(Me.Label147)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText4)
        Me.PnlLogistic.Controls.Add(Me.Label148)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText3)
        Me.PnlLogistic.Controls.Add(Me.Label149)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText2)
        Me.PnlLogistic.Controls.Add(Me.Label150)
        Me.PnlLogistic.Controls.Add(Me.TxtLCText1)
        Me.PnlLogistic.Location = New System.Drawing.Point(160, 171)
        Me.PnlLogistic.Name = "PnlLogistic"
        Me.PnlLogistic.Size = New System.Drawing.Size(481, 280)
        Me.PnlLogistic.TabIndex = 623
        Me.PnlLogistic.Visible = False
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(225, 245)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(52, 15)
        Me.Label167.TabIndex = 663
        Me.Label167.Text = "TEXT-11"
        '
        'TxtLCText11
        '
        Me.TxtLCText11.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText11.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText11.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText11.AllowHelp = False
        Me.TxtLCText11.AllowsNegative = False
        Me.TxtLCText11.AllowsSpaces = True
        Me.TxtLCText11.AllowType = False
        Me.TxtLCText11.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText11.CharCase = True
        Me.TxtLCText11.conStr = Nothing
        Me.TxtLCText11.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText11.EnableHelpButton = False
        Me.TxtLCText11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText11.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText11.HasParentCntrl = True
        Me.TxtLCText11.HelpFieldName = ""
        Me.TxtLCText11.HelpImage = Nothing
        Me.TxtLCText11.HelpKeyField = ""
        Me.TxtLCText11.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText11.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText11.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText11.Location = New System.Drawing.Point(297, 241)
        Me.TxtLCText11.MaxValue = 999999999999999.0R
        Me.TxtLCText11.MinValue = 0.0R
        Me.TxtLCText11.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText11.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText11.Name = "TxtLCText11"
        Me.TxtLCText11.OpenHelpUp = False
        Me.TxtLCText11.PinCode = False
        Me.TxtLCText11.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCText11.TabIndex = 13
        Me.TxtLCText11.TableName = ""
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(225, 220)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(53, 15)
        Me.Label168.TabIndex = 661
        Me.Label168.Text = "TEXT-10"
        '
        'TxtLCText10
        '
        Me.TxtLCText10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText10.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText10.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText10.AllowHelp = False
        Me.TxtLCText10.AllowsNegative = False
        Me.TxtLCText10.AllowsSpaces = True
        Me.TxtLCText10.AllowType = False
        Me.TxtLCText10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText10.CharCase = True
        Me.TxtLCText10.conStr = Nothing
        Me.TxtLCText10.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText10.EnableHelpButton = False
        Me.TxtLCText10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText10.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText10.HasParentCntrl = True
        Me.TxtLCText10.HelpFieldName = ""
        Me.TxtLCText10.HelpImage = Nothing
        Me.TxtLCText10.HelpKeyField = ""
        Me.TxtLCText10.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText10.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText10.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText10.Location = New System.Drawing.Point(297, 217)
        Me.TxtLCText10.MaxValue = 999999999999999.0R
        Me.TxtLCText10.MinValue = 0.0R
        Me.TxtLCText10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText10.Name = "TxtLCText10"
        Me.TxtLCText10.OpenHelpUp = False
        Me.TxtLCText10.PinCode = False
        Me.TxtLCText10.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCText10.TabIndex = 12
        Me.TxtLCText10.TableName = ""
        '
        'btnLogisticBack
        '
        Me.btnLogisticBack.BackColor = System.Drawing.Color.White
        Me.btnLogisticBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnLogisticBack.FlatAppearance.BorderSize = 2
        Me.btnLogisticBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogisticBack.ForeColor = System.Drawing.Color.Red
        Me.btnLogisticBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogisticBack.ImageKey = "(none)"
        Me.btnLogisticBack.Location = New System.Drawing.Point(420, 9)
        Me.btnLogisticBack.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLogisticBack.Name = "btnLogisticBack"
        Me.btnLogisticBack.Size = New System.Drawing.Size(40, 24)
        Me.btnLogisticBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Palatinate
        Me.btnLogisticBack.TabIndex = 14
        Me.btnLogisticBack.Text = "Back"
        Me.btnLogisticBack.UseVisualStyleBackColor = False
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(10, 7)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(454, 28)
        Me.Label151.TabIndex = 622
        Me.Label151.Text = "SETUP FOR LOGISTIC INVOICE"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtLCDate1
        '
        Me.TxtLCDate1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCDate1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCDate1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCDate1.AllowHelp = False
        Me.TxtLCDate1.AllowsNegative = False
        Me.TxtLCDate1.AllowsSpaces = True
        Me.TxtLCDate1.AllowType = False
        Me.TxtLCDate1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCDate1.CharCase = True
        Me.TxtLCDate1.conStr = Nothing
        Me.TxtLCDate1.DecimalsPlaces = CType(0, Short)
        Me.TxtLCDate1.EnableHelpButton = False
        Me.TxtLCDate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCDate1.ForeColor = System.Drawing.Color.Black
        Me.TxtLCDate1.HasParentCntrl = True
        Me.TxtLCDate1.HelpFieldName = ""
        Me.TxtLCDate1.HelpImage = Nothing
        Me.TxtLCDate1.HelpKeyField = ""
        Me.TxtLCDate1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCDate1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCDate1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCDate1.Location = New System.Drawing.Point(297, 193)
        Me.TxtLCDate1.MaxValue = 999999999999999.0R
        Me.TxtLCDate1.MinValue = 0.0R
        Me.TxtLCDate1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCDate1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCDate1.Name = "TxtLCDate1"
        Me.TxtLCDate1.OpenHelpUp = False
        Me.TxtLCDate1.PinCode = False
        Me.TxtLCDate1.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCDate1.TabIndex = 11
        Me.TxtLCDate1.TableName = ""
        '
        'TxtLCText9
        '
        Me.TxtLCText9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText9.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText9.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText9.AllowHelp = False
        Me.TxtLCText9.AllowsNegative = False
        Me.TxtLCText9.AllowsSpaces = True
        Me.TxtLCText9.AllowType = False
        Me.TxtLCText9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText9.CharCase = True
        Me.TxtLCText9.conStr = Nothing
        Me.TxtLCText9.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText9.EnableHelpButton = False
        Me.TxtLCText9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText9.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText9.HasParentCntrl = True
        Me.TxtLCText9.HelpFieldName = ""
        Me.TxtLCText9.HelpImage = Nothing
        Me.TxtLCText9.HelpKeyField = ""
        Me.TxtLCText9.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText9.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText9.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText9.Location = New System.Drawing.Point(297, 145)
        Me.TxtLCText9.MaxValue = 999999999999999.0R
        Me.TxtLCText9.MinValue = 0.0R
        Me.TxtLCText9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText9.Name = "TxtLCText9"
        Me.TxtLCText9.OpenHelpUp = False
        Me.TxtLCText9.PinCode = False
        Me.TxtLCText9.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCText9.TabIndex = 9
        Me.TxtLCText9.TableName = ""
        '
        'TxtLCNum1
        '
        Me.TxtLCNum1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCNum1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCNum1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCNum1.AllowHelp = False
        Me.TxtLCNum1.AllowsNegative = False
        Me.TxtLCNum1.AllowsSpaces = True
        Me.TxtLCNum1.AllowType = False
        Me.TxtLCNum1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCNum1.CharCase = True
        Me.TxtLCNum1.conStr = Nothing
        Me.TxtLCNum1.DecimalsPlaces = CType(0, Short)
        Me.TxtLCNum1.EnableHelpButton = False
        Me.TxtLCNum1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCNum1.ForeColor = System.Drawing.Color.Black
        Me.TxtLCNum1.HasParentCntrl = True
        Me.TxtLCNum1.HelpFieldName = ""
        Me.TxtLCNum1.HelpImage = Nothing
        Me.TxtLCNum1.HelpKeyField = ""
        Me.TxtLCNum1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCNum1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCNum1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCNum1.Location = New System.Drawing.Point(297, 169)
        Me.TxtLCNum1.MaxValue = 999999999999999.0R
        Me.TxtLCNum1.MinValue = 0.0R
        Me.TxtLCNum1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCNum1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCNum1.Name = "TxtLCNum1"
        Me.TxtLCNum1.OpenHelpUp = False
        Me.TxtLCNum1.PinCode = False
        Me.TxtLCNum1.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCNum1.TabIndex = 10
        Me.TxtLCNum1.TableName = ""
        '
        'TxtLCText8
        '
        Me.TxtLCText8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText8.AllowHelp = False
        Me.TxtLCText8.AllowsNegative = False
        Me.TxtLCText8.AllowsSpaces = True
        Me.TxtLCText8.AllowType = False
        Me.TxtLCText8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText8.CharCase = True
        Me.TxtLCText8.conStr = Nothing
        Me.TxtLCText8.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText8.EnableHelpButton = False
        Me.TxtLCText8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText8.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText8.HasParentCntrl = True
        Me.TxtLCText8.HelpFieldName = ""
        Me.TxtLCText8.HelpImage = Nothing
        Me.TxtLCText8.HelpKeyField = ""
        Me.TxtLCText8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText8.Location = New System.Drawing.Point(297, 121)
        Me.TxtLCText8.MaxValue = 999999999999999.0R
        Me.TxtLCText8.MinValue = 0.0R
        Me.TxtLCText8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText8.Name = "TxtLCText8"
        Me.TxtLCText8.OpenHelpUp = False
        Me.TxtLCText8.PinCode = False
        Me.TxtLCText8.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCText8.TabIndex = 8
        Me.TxtLCText8.TableName = ""
        '
        'TxtLCText7
        '
        Me.TxtLCText7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText7.AllowHelp = False
        Me.TxtLCText7.AllowsNegative = False
        Me.TxtLCText7.AllowsSpaces = True
        Me.TxtLCText7.AllowType = False
        Me.TxtLCText7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText7.CharCase = True
        Me.TxtLCText7.conStr = Nothing
        Me.TxtLCText7.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText7.EnableHelpButton = False
        Me.TxtLCText7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText7.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText7.HasParentCntrl = True
        Me.TxtLCText7.HelpFieldName = ""
        Me.TxtLCText7.HelpImage = Nothing
        Me.TxtLCText7.HelpKeyField = ""
        Me.TxtLCText7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText7.Location = New System.Drawing.Point(297, 97)
        Me.TxtLCText7.MaxValue = 999999999999999.0R
        Me.TxtLCText7.MinValue = 0.0R
        Me.TxtLCText7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText7.Name = "TxtLCText7"
        Me.TxtLCText7.OpenHelpUp = False
        Me.TxtLCText7.PinCode = False
        Me.TxtLCText7.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCText7.TabIndex = 7
        Me.TxtLCText7.TableName = ""
        '
        'TxtLCText6
        '
        Me.TxtLCText6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText6.AllowHelp = False
        Me.TxtLCText6.AllowsNegative = False
        Me.TxtLCText6.AllowsSpaces = True
        Me.TxtLCText6.AllowType = False
        Me.TxtLCText6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText6.CharCase = True
        Me.TxtLCText6.conStr = Nothing
        Me.TxtLCText6.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText6.EnableHelpButton = False
        Me.TxtLCText6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText6.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText6.HasParentCntrl = True
        Me.TxtLCText6.HelpFieldName = ""
        Me.TxtLCText6.HelpImage = Nothing
        Me.TxtLCText6.HelpKeyField = ""
        Me.TxtLCText6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText6.Location = New System.Drawing.Point(297, 73)
        Me.TxtLCText6.MaxValue = 999999999999999.0R
        Me.TxtLCText6.MinValue = 0.0R
        Me.TxtLCText6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText6.Name = "TxtLCText6"
        Me.TxtLCText6.OpenHelpUp = False
        Me.TxtLCText6.PinCode = False
        Me.TxtLCText6.Size = New System.Drawing.Size(168, 21)
        Me.TxtLCText6.TabIndex = 6
        Me.TxtLCText6.TableName = ""
        '
        'LblLogistic
        '
        Me.LblLogistic.AutoSize = True
        Me.LblLogistic.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLogistic.Location = New System.Drawing.Point(9, 48)
        Me.LblLogistic.Name = "LblLogistic"
        Me.LblLogistic.Size = New System.Drawing.Size(50, 15)
        Me.LblLogistic.TabIndex = 621
        Me.LblLogistic.Text = "Logistic"
        '
        'CboLogistic
        '
        Me.CboLogistic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboLogistic.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboLogistic.FormattingEnabled = True
        Me.CboLogistic.Items.AddRange(New Object() {"Not Applicable", "Format-1", "Format-2", "Format-3"})
        Me.CboLogistic.Location = New System.Drawing.Point(62, 44)
        Me.CboLogistic.Name = "CboLogistic"
        Me.CboLogistic.Size = New System.Drawing.Size(129, 23)
        Me.CboLogistic.TabIndex = 0
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(225, 196)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(48, 15)
        Me.Label139.TabIndex = 497
        Me.Label139.Text = "DATE-1"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(225, 148)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(46, 15)
        Me.Label140.TabIndex = 495
        Me.Label140.Text = "TEXT-9"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(225, 172)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(70, 15)
        Me.Label141.TabIndex = 493
        Me.Label141.Text = "NUMBER-1"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(225, 124)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(46, 15)
        Me.Label143.TabIndex = 491
        Me.Label143.Text = "TEXT-8"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(225, 100)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(46, 15)
        Me.Label144.TabIndex = 490
        Me.Label144.Text = "TEXT-7"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(225, 76)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(46, 15)
        Me.Label145.TabIndex = 489
        Me.Label145.Text = "TEXT-6"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(9, 172)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(46, 15)
        Me.Label146.TabIndex = 488
        Me.Label146.Text = "TEXT-5"
        '
        'TxtLCText5
        '
        Me.TxtLCText5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText5.AllowHelp = False
        Me.TxtLCText5.AllowsNegative = False
        Me.TxtLCText5.AllowsSpaces = True
        Me.TxtLCText5.AllowType = False
        Me.TxtLCText5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText5.CharCase = True
        Me.TxtLCText5.conStr = Nothing
        Me.TxtLCText5.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText5.EnableHelpButton = False
        Me.TxtLCText5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText5.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText5.HasParentCntrl = True
        Me.TxtLCText5.HelpFieldName = ""
        Me.TxtLCText5.HelpImage = Nothing
        Me.TxtLCText5.HelpKeyField = ""
        Me.TxtLCText5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText5.Location = New System.Drawing.Point(62, 169)
        Me.TxtLCText5.MaxValue = 999999999999999.0R
        Me.TxtLCText5.MinValue = 0.0R
        Me.TxtLCText5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText5.Name = "TxtLCText5"
        Me.TxtLCText5.OpenHelpUp = False
        Me.TxtLCText5.PinCode = False
        Me.TxtLCText5.Size = New System.Drawing.Size(155, 21)
        Me.TxtLCText5.TabIndex = 5
        Me.TxtLCText5.TableName = ""
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(9, 148)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(46, 15)
        Me.Label147.TabIndex = 484
        Me.Label147.Text = "TEXT-4"
        '
        'TxtLCText4
        '
        Me.TxtLCText4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText4.AllowHelp = False
        Me.TxtLCText4.AllowsNegative = False
        Me.TxtLCText4.AllowsSpaces = True
        Me.TxtLCText4.AllowType = False
        Me.TxtLCText4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText4.CharCase = True
        Me.TxtLCText4.conStr = Nothing
        Me.TxtLCText4.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText4.EnableHelpButton = False
        Me.TxtLCText4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText4.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText4.HasParentCntrl = True
        Me.TxtLCText4.HelpFieldName = ""
        Me.TxtLCText4.HelpImage = Nothing
        Me.TxtLCText4.HelpKeyField = ""
        Me.TxtLCText4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText4.Location = New System.Drawing.Point(62, 145)
        Me.TxtLCText4.MaxValue = 999999999999999.0R
        Me.TxtLCText4.MinValue = 0.0R
        Me.TxtLCText4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText4.Name = "TxtLCText4"
        Me.TxtLCText4.OpenHelpUp = False
        Me.TxtLCText4.PinCode = False
        Me.TxtLCText4.Size = New System.Drawing.Size(155, 21)
        Me.TxtLCText4.TabIndex = 4
        Me.TxtLCText4.TableName = ""
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(9, 124)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(46, 15)
        Me.Label148.TabIndex = 483
        Me.Label148.Text = "TEXT-3"
        '
        'TxtLCText3
        '
        Me.TxtLCText3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText3.AllowHelp = False
        Me.TxtLCText3.AllowsNegative = False
        Me.TxtLCText3.AllowsSpaces = True
        Me.TxtLCText3.AllowType = False
        Me.TxtLCText3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText3.CharCase = True
        Me.TxtLCText3.conStr = Nothing
        Me.TxtLCText3.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText3.EnableHelpButton = False
        Me.TxtLCText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText3.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText3.HasParentCntrl = True
        Me.TxtLCText3.HelpFieldName = ""
        Me.TxtLCText3.HelpImage = Nothing
        Me.TxtLCText3.HelpKeyField = ""
        Me.TxtLCText3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText3.Location = New System.Drawing.Point(62, 121)
        Me.TxtLCText3.MaxValue = 999999999999999.0R
        Me.TxtLCText3.MinValue = 0.0R
        Me.TxtLCText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText3.Name = "TxtLCText3"
        Me.TxtLCText3.OpenHelpUp = False
        Me.TxtLCText3.PinCode = False
        Me.TxtLCText3.Size = New System.Drawing.Size(155, 21)
        Me.TxtLCText3.TabIndex = 3
        Me.TxtLCText3.TableName = ""
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(9, 100)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(46, 15)
        Me.Label149.TabIndex = 482
        Me.Label149.Text = "TEXT-2"
        '
        'TxtLCText2
        '
        Me.TxtLCText2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText2.AllowHelp = False
        Me.TxtLCText2.AllowsNegative = False
        Me.TxtLCText2.AllowsSpaces = True
        Me.TxtLCText2.AllowType = False
        Me.TxtLCText2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText2.CharCase = True
        Me.TxtLCText2.conStr = Nothing
        Me.TxtLCText2.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText2.EnableHelpButton = False
        Me.TxtLCText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText2.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText2.HasParentCntrl = True
        Me.TxtLCText2.HelpFieldName = ""
        Me.TxtLCText2.HelpImage = Nothing
        Me.TxtLCText2.HelpKeyField = ""
        Me.TxtLCText2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText2.Location = New System.Drawing.Point(62, 97)
        Me.TxtLCText2.MaxValue = 999999999999999.0R
        Me.TxtLCText2.MinValue = 0.0R
        Me.TxtLCText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText2.Name = "TxtLCText2"
        Me.TxtLCText2.OpenHelpUp = False
        Me.TxtLCText2.PinCode = False
        Me.TxtLCText2.Size = New System.Drawing.Size(155, 21)
        Me.TxtLCText2.TabIndex = 2
        Me.TxtLCText2.TableName = ""
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(9, 76)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(46, 15)
        Me.Label150.TabIndex = 481
        Me.Label150.Text = "TEXT-1"
        '
        'TxtLCText1
        '
        Me.TxtLCText1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLCText1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText1.AllowHelp = False
        Me.TxtLCText1.AllowsNegative = False
        Me.TxtLCText1.AllowsSpaces = True
        Me.TxtLCText1.AllowType = False
        Me.TxtLCText1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.InitCap
        Me.TxtLCText1.CharCase = True
        Me.TxtLCText1.conStr = Nothing
        Me.TxtLCText1.DecimalsPlaces = CType(0, Short)
        Me.TxtLCText1.EnableHelpButton = False
        Me.TxtLCText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCText1.ForeColor = System.Drawing.Color.Black
        Me.TxtLCText1.HasParentCntrl = True
        Me.TxtLCText1.HelpFieldName = ""
        Me.TxtLCText1.HelpImage = Nothing
        Me.TxtLCText1.HelpKeyField = ""
        Me.TxtLCText1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLCText1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLCText1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLCText1.Location = New System.Drawing.Point(62, 73)
        Me.TxtLCText1.MaxValue = 999999999999999.0R
        Me.TxtLCText1.MinValue = 0.0R
        Me.TxtLCText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtLCText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoRestrictions
        Me.TxtLCText1.Name = "TxtLCText1"
        Me.TxtLCText1.OpenHelpUp = False
        Me.TxtLCText1.PinCode = False
        Me.TxtLCText1.Size = New System.Drawing.Size(155, 21)
        Me.TxtLCText1.TabIndex = 1
        Me.TxtLCText1.TableName = ""
        '
        'btnCopyPrevYrSetup
        '
        Me.btnCopyPrevYrSetup.BackColor = System.Drawing.Color.White
        Me.btnCopyPrevYrSetup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCopyPrevYrSetup.FlatAppearance.BorderSize = 2
        Me.btnCopyPrevYrSetup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyPrevYrSetup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCopyPrevYrSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyPrevYrSetup.ImageKey = "(none)"
        Me.btnCopyPrevYrSetup.Location = New System.Drawing.Point(545, 3)
        Me.btnCopyPrevYrSetup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCopyPrevYrSetup.Name = "btnCopyPrevYrSetup"
        Me.btnCopyPrevYrSetup.Size = New System.Drawing.Size(204, 25)
        Me.btnCopyPrevYrSetup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Palatinate
        Me.btnCopyPrevYrSetup.TabIndex = 624
        Me.btnCopyPrevYrSetup.Text = "Copy setup from Previous year"
        Me.btnCopyPrevYrSetup.UseVisualStyleBackColor = False
        '
        'GSTSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnCopyPrevYrSetup)
        Me.Controls.Add(Me.btnCopySetup)
        Me.Controls.Add(Me.BtnDefAcBack)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlTitleChange)
        Me.Controls.Add(Me.PnlLogistic)
        Me.Controls.Add(Me.PnlBankOthDet)
        Me.Controls.Add(Me.pnlInvPrintOpt)
        Me.Controls.Add(Me.PnlHelpSetup)
        Me.Controls.Add(Me.pnlInvoiceEntry)
        Me.Controls.Add(Me.PnlGarm)
        Me.Controls.Add(Me.PnlCopyOld)
        Me.Controls.Add(Me.pnlInvMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GSTSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GSTSetup"
        Me.pnlInvMain.ResumeLayout(False)
        Me.pnlInvMain.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInvPrintOpt.ResumeLayout(False)
        Me.pnlInvPrintOpt.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlInvoiceEntry.ResumeLayout(False)
        Me.pnlInvoiceEntry.PerformLayout()
        Me.PnlHelpSetup.ResumeLayout(False)
        Me.PnlHelpSetup.PerformLayout()
        Me.PnlGDType.ResumeLayout(False)
        Me.PnlGDType.PerformLayout()
        Me.PnlPartyHelpCol.ResumeLayout(False)
        Me.PnlPartyHelpCol.PerformLayout()
        Me.PnlGdHelpCol.ResumeLayout(False)
        Me.PnlGdHelpCol.PerformLayout()
        Me.PnlGarm.ResumeLayout(False)
        Me.PnlGarm.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlTitleChange.ResumeLayout(False)
        Me.pnlTitleChange.PerformLayout()
        Me.PnlCopyOld.ResumeLayout(False)
        Me.PnlCopyOld.PerformLayout()
        Me.PnlBankOthDet.ResumeLayout(False)
        Me.PnlBankOthDet.PerformLayout()
        Me.PnlLogistic.ResumeLayout(False)
        Me.PnlLogistic.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
