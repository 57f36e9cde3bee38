Imports Resources

Partial Class ActivationForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivationForm))
        Me.Panel01 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Textbox51 = New myGTOOL.Tools.MyTextbox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button06 = New System.Windows.Forms.Button()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.Textbox05 = New myGTOOL.Tools.MyTextbox()
        Me.Textbox03 = New myGTOOL.Tools.MyTextbox()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.Label07 = New System.Windows.Forms.Label()
        Me.Button08 = New System.Windows.Forms.Button()
        Me.Panel09 = New System.Windows.Forms.Panel()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Textbox42 = New myGTOOL.Tools.MyTextbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Textbox11 = New myGTOOL.Tools.MyTextbox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Textbox14 = New myGTOOL.Tools.MyTextbox()
        Me.Textbox15 = New myGTOOL.Tools.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Textbox48 = New myGTOOL.Tools.MyTextbox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Textbox21 = New myGTOOL.Tools.MyTextbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Textbox52 = New myGTOOL.Tools.MyTextbox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Textbox26 = New myGTOOL.Tools.MyTextbox()
        Me.Textbox27 = New myGTOOL.Tools.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Textbox39 = New myGTOOL.Tools.MyTextbox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Textbox53 = New myGTOOL.Tools.MyTextbox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Textbox54 = New myGTOOL.Tools.MyTextbox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel01.SuspendLayout()
        Me.Panel09.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel01
        '
        Me.Panel01.BackColor = System.Drawing.Color.MintCream
        Me.Panel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel01.Controls.Add(Me.Label51)
        Me.Panel01.Controls.Add(Me.Button49)
        Me.Panel01.Controls.Add(Me.Label50)
        Me.Panel01.Controls.Add(Me.Label52)
        Me.Panel01.Controls.Add(Me.Textbox51)
        Me.Panel01.Controls.Add(Me.Label30)
        Me.Panel01.Controls.Add(Me.Button29)
        Me.Panel01.Controls.Add(Me.Button06)
        Me.Panel01.Controls.Add(Me.Label04)
        Me.Panel01.Controls.Add(Me.Textbox05)
        Me.Panel01.Controls.Add(Me.Textbox03)
        Me.Panel01.Controls.Add(Me.Label02)
        Me.Panel01.Location = New System.Drawing.Point(14, 88)
        Me.Panel01.Name = StringTable.CachedString227()
        Me.Panel01.Size = New System.Drawing.Size(541, 253)
        Me.Panel01.TabIndex = 0
        Me.Panel01.Visible = False
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.LightYellow
        Me.Label51.Font = New System.Drawing.Font(StringTable.CachedString228(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Purple
        Me.Label51.Location = New System.Drawing.Point(408, 88)
        Me.Label51.Name = StringTable.CachedString229()
        Me.Label51.Size = New System.Drawing.Size(104, 44)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = StringTable.CachedString230()
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label51.Visible = False
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.Color.White
        Me.Button49.Font = New System.Drawing.Font(StringTable.CachedString228(), 7.0!)
        Me.Button49.Location = New System.Drawing.Point(33, 196)
        Me.Button49.Name = StringTable.CachedString231()
        Me.Button49.Size = New System.Drawing.Size(74, 29)
        Me.Button49.TabIndex = 22
        Me.Button49.Text = StringTable.CachedString232()
        Me.Button49.UseCompatibleTextRendering = True
        Me.Button49.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.MintCream
        Me.Label50.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Navy
        Me.Label50.Location = New System.Drawing.Point(113, 143)
        Me.Label50.Name = StringTable.CachedString233()
        Me.Label50.Size = New System.Drawing.Size(286, 83)
        Me.Label50.TabIndex = 21
        Me.Label50.Text = resourceManager.GetString(StringTable.CachedString234())
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(33, 142)
        Me.Label52.Name = StringTable.CachedString235()
        Me.Label52.Size = New System.Drawing.Size(31, 15)
        Me.Label52.TabIndex = 19
        Me.Label52.Text = StringTable.CachedString236()
        '
        'Textbox51
        '
        Me.Textbox51.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox51.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox51.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox51.AllowHelp = False
        Me.Textbox51.AllowsNegative = False
        Me.Textbox51.AllowsSpaces = True
        Me.Textbox51.AllowType = False
        Me.Textbox51.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox51.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox51.CharCase = False
        Me.Textbox51.conStr = Nothing
        Me.Textbox51.DecimalsPlaces = CType(0, Short)
        Me.Textbox51.EnableHelpButton = False
        Me.Textbox51.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox51.ForeColor = System.Drawing.Color.Black
        Me.Textbox51.HasParentCntrl = True
        Me.Textbox51.HelpFieldName = StringTable.CachedString0()
        Me.Textbox51.HelpImage = Nothing
        Me.Textbox51.HelpKeyField = StringTable.CachedString0()
        Me.Textbox51.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox51.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox51.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox51.Location = New System.Drawing.Point(33, 161)
        Me.Textbox51.MaxLength = 5
        Me.Textbox51.MaxValue = 999999999999999.0R
        Me.Textbox51.MinValue = 0R
        Me.Textbox51.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox51.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox51.Name = StringTable.CachedString238()
        Me.Textbox51.OpenHelpUp = False
        Me.Textbox51.PinCode = False
        Me.Textbox51.Size = New System.Drawing.Size(74, 29)
        Me.Textbox51.TabIndex = 3
        Me.Textbox51.TableName = StringTable.CachedString0()
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.MintCream
        Me.Label30.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(355, 3)
        Me.Label30.Name = StringTable.CachedString239()
        Me.Label30.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Label30.Size = New System.Drawing.Size(180, 26)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = StringTable.CachedString240()
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.White
        Me.Button29.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(320, 52)
        Me.Button29.Name = StringTable.CachedString241()
        Me.Button29.Size = New System.Drawing.Size(40, 29)
        Me.Button29.TabIndex = 8
        Me.Button29.Text = StringTable.CachedString242()
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button06
        '
        Me.Button06.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.Button06.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button06.Location = New System.Drawing.Point(413, 151)
        Me.Button06.Name = StringTable.CachedString243()
        Me.Button06.Size = New System.Drawing.Size(94, 65)
        Me.Button06.TabIndex = 5
        Me.Button06.Text = StringTable.CachedString244()
        Me.Button06.UseVisualStyleBackColor = False
        '
        'Label04
        '
        Me.Label04.AutoSize = True
        Me.Label04.Location = New System.Drawing.Point(33, 89)
        Me.Label04.Name = StringTable.CachedString245()
        Me.Label04.Size = New System.Drawing.Size(161, 15)
        Me.Label04.TabIndex = 3
        Me.Label04.Text = StringTable.CachedString246()
        '
        'Textbox05
        '
        Me.Textbox05.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox05.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox05.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox05.AllowHelp = False
        Me.Textbox05.AllowsNegative = False
        Me.Textbox05.AllowsSpaces = True
        Me.Textbox05.AllowType = False
        Me.Textbox05.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox05.CharCase = False
        Me.Textbox05.conStr = Nothing
        Me.Textbox05.DecimalsPlaces = CType(0, Short)
        Me.Textbox05.EnableHelpButton = False
        Me.Textbox05.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox05.ForeColor = System.Drawing.Color.Black
        Me.Textbox05.HasParentCntrl = True
        Me.Textbox05.HelpFieldName = StringTable.CachedString0()
        Me.Textbox05.HelpImage = Nothing
        Me.Textbox05.HelpKeyField = StringTable.CachedString0()
        Me.Textbox05.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox05.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox05.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox05.Location = New System.Drawing.Point(33, 108)
        Me.Textbox05.MaxLength = 50
        Me.Textbox05.MaxValue = 999999999999999.0R
        Me.Textbox05.MinValue = 0R
        Me.Textbox05.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox05.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox05.Name = StringTable.CachedString247()
        Me.Textbox05.OpenHelpUp = False
        Me.Textbox05.PinCode = False
        Me.Textbox05.Size = New System.Drawing.Size(319, 29)
        Me.Textbox05.TabIndex = 2
        Me.Textbox05.TableName = StringTable.CachedString0()
        '
        'Textbox03
        '
        Me.Textbox03.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox03.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox03.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox03.AllowHelp = False
        Me.Textbox03.AllowsNegative = False
        Me.Textbox03.AllowsSpaces = True
        Me.Textbox03.AllowType = False
        Me.Textbox03.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox03.CharCase = False
        Me.Textbox03.conStr = Nothing
        Me.Textbox03.DecimalsPlaces = CType(0, Short)
        Me.Textbox03.EnableHelpButton = False
        Me.Textbox03.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox03.ForeColor = System.Drawing.Color.Black
        Me.Textbox03.HasParentCntrl = True
        Me.Textbox03.HelpFieldName = StringTable.CachedString0()
        Me.Textbox03.HelpImage = Nothing
        Me.Textbox03.HelpKeyField = StringTable.CachedString0()
        Me.Textbox03.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox03.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox03.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox03.Location = New System.Drawing.Point(33, 52)
        Me.Textbox03.MaxLength = 20
        Me.Textbox03.MaxValue = 999999999999999.0R
        Me.Textbox03.MinValue = 0R
        Me.Textbox03.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox03.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox03.Name = StringTable.CachedString248()
        Me.Textbox03.OpenHelpUp = False
        Me.Textbox03.PinCode = False
        Me.Textbox03.Size = New System.Drawing.Size(278, 29)
        Me.Textbox03.TabIndex = 1
        Me.Textbox03.TableName = StringTable.CachedString0()
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Location = New System.Drawing.Point(33, 34)
        Me.Label02.Name = StringTable.CachedString249()
        Me.Label02.Size = New System.Drawing.Size(65, 15)
        Me.Label02.TabIndex = 0
        Me.Label02.Text = StringTable.CachedString250()
        '
        'Label07
        '
        Me.Label07.BackColor = System.Drawing.Color.White
        Me.Label07.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label07.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label07.Location = New System.Drawing.Point(0, 0)
        Me.Label07.Name = StringTable.CachedString251()
        Me.Label07.Size = New System.Drawing.Size(572, 33)
        Me.Label07.TabIndex = 4
        Me.Label07.Text = StringTable.CachedString252()
        Me.Label07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button08
        '
        Me.Button08.BackColor = System.Drawing.Color.White
        Me.Button08.FlatAppearance.BorderSize = 0
        Me.Button08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button08.Font = New System.Drawing.Font(StringTable.CachedString228(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button08.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button08.Location = New System.Drawing.Point(535, 1)
        Me.Button08.Name = StringTable.CachedString253()
        Me.Button08.Size = New System.Drawing.Size(33, 28)
        Me.Button08.TabIndex = 8
        Me.Button08.Text = StringTable.CachedString254()
        Me.Button08.UseVisualStyleBackColor = False
        '
        'Panel09
        '
        Me.Panel09.BackColor = System.Drawing.Color.Ivory
        Me.Panel09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel09.Controls.Add(Me.Button44)
        Me.Panel09.Controls.Add(Me.Label43)
        Me.Panel09.Controls.Add(Me.Label41)
        Me.Panel09.Controls.Add(Me.Textbox42)
        Me.Panel09.Controls.Add(Me.Label31)
        Me.Panel09.Controls.Add(Me.Label10)
        Me.Panel09.Controls.Add(Me.Textbox11)
        Me.Panel09.Controls.Add(Me.Button12)
        Me.Panel09.Controls.Add(Me.Label13)
        Me.Panel09.Controls.Add(Me.Textbox14)
        Me.Panel09.Controls.Add(Me.Textbox15)
        Me.Panel09.Controls.Add(Me.Label16)
        Me.Panel09.Location = New System.Drawing.Point(14, 88)
        Me.Panel09.Name = StringTable.CachedString255()
        Me.Panel09.Size = New System.Drawing.Size(541, 253)
        Me.Panel09.TabIndex = 9
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.White
        Me.Button44.Font = New System.Drawing.Font(StringTable.CachedString228(), 7.0!)
        Me.Button44.Location = New System.Drawing.Point(124, 203)
        Me.Button44.Name = StringTable.CachedString256()
        Me.Button44.Size = New System.Drawing.Size(45, 29)
        Me.Button44.TabIndex = 18
        Me.Button44.Text = StringTable.CachedString232()
        Me.Button44.UseCompatibleTextRendering = True
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Ivory
        Me.Label43.Font = New System.Drawing.Font(StringTable.CachedString228(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Navy
        Me.Label43.Location = New System.Drawing.Point(175, 175)
        Me.Label43.Name = StringTable.CachedString257()
        Me.Label43.Size = New System.Drawing.Size(224, 71)
        Me.Label43.TabIndex = 17
        Me.Label43.Text = resourceManager.GetString(StringTable.CachedString258())
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label43.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(47, 184)
        Me.Label41.Name = StringTable.CachedString259()
        Me.Label41.Size = New System.Drawing.Size(31, 15)
        Me.Label41.TabIndex = 15
        Me.Label41.Text = StringTable.CachedString236()
        '
        'Textbox42
        '
        Me.Textbox42.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox42.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox42.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox42.AllowHelp = False
        Me.Textbox42.AllowsNegative = False
        Me.Textbox42.AllowsSpaces = True
        Me.Textbox42.AllowType = False
        Me.Textbox42.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox42.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox42.CharCase = False
        Me.Textbox42.conStr = Nothing
        Me.Textbox42.DecimalsPlaces = CType(0, Short)
        Me.Textbox42.EnableHelpButton = False
        Me.Textbox42.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox42.ForeColor = System.Drawing.Color.Black
        Me.Textbox42.HasParentCntrl = True
        Me.Textbox42.HelpFieldName = StringTable.CachedString0()
        Me.Textbox42.HelpImage = Nothing
        Me.Textbox42.HelpKeyField = StringTable.CachedString0()
        Me.Textbox42.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox42.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox42.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox42.Location = New System.Drawing.Point(47, 203)
        Me.Textbox42.MaxLength = 5
        Me.Textbox42.MaxValue = 999999999999999.0R
        Me.Textbox42.MinValue = 0R
        Me.Textbox42.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox42.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox42.Name = StringTable.CachedString260()
        Me.Textbox42.OpenHelpUp = False
        Me.Textbox42.PinCode = False
        Me.Textbox42.Size = New System.Drawing.Size(74, 29)
        Me.Textbox42.TabIndex = 16
        Me.Textbox42.TableName = StringTable.CachedString0()
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Ivory
        Me.Label31.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(433, 1)
        Me.Label31.Name = StringTable.CachedString261()
        Me.Label31.Size = New System.Drawing.Size(105, 21)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = StringTable.CachedString262()
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(47, 67)
        Me.Label10.Name = StringTable.CachedString263()
        Me.Label10.Size = New System.Drawing.Size(111, 15)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = StringTable.CachedString264()
        '
        'Textbox11
        '
        Me.Textbox11.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox11.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox11.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox11.AllowHelp = False
        Me.Textbox11.AllowsNegative = False
        Me.Textbox11.AllowsSpaces = True
        Me.Textbox11.AllowType = False
        Me.Textbox11.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox11.CharCase = False
        Me.Textbox11.conStr = Nothing
        Me.Textbox11.DecimalsPlaces = CType(0, Short)
        Me.Textbox11.EnableHelpButton = False
        Me.Textbox11.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox11.ForeColor = System.Drawing.Color.Black
        Me.Textbox11.HasParentCntrl = True
        Me.Textbox11.HelpFieldName = StringTable.CachedString0()
        Me.Textbox11.HelpImage = Nothing
        Me.Textbox11.HelpKeyField = StringTable.CachedString0()
        Me.Textbox11.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox11.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox11.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox11.Location = New System.Drawing.Point(47, 86)
        Me.Textbox11.MaxLength = 25
        Me.Textbox11.MaxValue = 999999999999999.0R
        Me.Textbox11.MinValue = 0R
        Me.Textbox11.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox11.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox11.Name = StringTable.CachedString265()
        Me.Textbox11.OpenHelpUp = False
        Me.Textbox11.PinCode = False
        Me.Textbox11.Size = New System.Drawing.Size(334, 29)
        Me.Textbox11.TabIndex = 2
        Me.Textbox11.TableName = StringTable.CachedString0()
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Honeydew
        Me.Button12.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(419, 183)
        Me.Button12.Name = StringTable.CachedString266()
        Me.Button12.Size = New System.Drawing.Size(94, 44)
        Me.Button12.TabIndex = 4
        Me.Button12.Text = StringTable.CachedString244()
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(47, 122)
        Me.Label13.Name = StringTable.CachedString267()
        Me.Label13.Size = New System.Drawing.Size(183, 15)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = StringTable.CachedString268()
        '
        'Textbox14
        '
        Me.Textbox14.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox14.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox14.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox14.AllowHelp = False
        Me.Textbox14.AllowsNegative = False
        Me.Textbox14.AllowsSpaces = True
        Me.Textbox14.AllowType = False
        Me.Textbox14.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox14.CharCase = False
        Me.Textbox14.conStr = Nothing
        Me.Textbox14.DecimalsPlaces = CType(0, Short)
        Me.Textbox14.EnableHelpButton = False
        Me.Textbox14.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox14.ForeColor = System.Drawing.Color.Black
        Me.Textbox14.HasParentCntrl = True
        Me.Textbox14.HelpFieldName = StringTable.CachedString0()
        Me.Textbox14.HelpImage = Nothing
        Me.Textbox14.HelpKeyField = StringTable.CachedString0()
        Me.Textbox14.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox14.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox14.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox14.Location = New System.Drawing.Point(47, 141)
        Me.Textbox14.MaxLength = 25
        Me.Textbox14.MaxValue = 999999999999999.0R
        Me.Textbox14.MinValue = 0R
        Me.Textbox14.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox14.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox14.Name = StringTable.CachedString269()
        Me.Textbox14.OpenHelpUp = False
        Me.Textbox14.PinCode = False
        Me.Textbox14.Size = New System.Drawing.Size(334, 29)
        Me.Textbox14.TabIndex = 3
        Me.Textbox14.TableName = StringTable.CachedString0()
        '
        'Textbox15
        '
        Me.Textbox15.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox15.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox15.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox15.AllowHelp = False
        Me.Textbox15.AllowsNegative = False
        Me.Textbox15.AllowsSpaces = True
        Me.Textbox15.AllowType = False
        Me.Textbox15.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox15.CharCase = False
        Me.Textbox15.conStr = Nothing
        Me.Textbox15.DecimalsPlaces = CType(0, Short)
        Me.Textbox15.EnableHelpButton = False
        Me.Textbox15.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox15.ForeColor = System.Drawing.Color.Black
        Me.Textbox15.HasParentCntrl = True
        Me.Textbox15.HelpFieldName = StringTable.CachedString0()
        Me.Textbox15.HelpImage = Nothing
        Me.Textbox15.HelpKeyField = StringTable.CachedString0()
        Me.Textbox15.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox15.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox15.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox15.Location = New System.Drawing.Point(47, 33)
        Me.Textbox15.MaxLength = 13
        Me.Textbox15.MaxValue = 999999999999999.0R
        Me.Textbox15.MinValue = 0R
        Me.Textbox15.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox15.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox15.Name = StringTable.CachedString270()
        Me.Textbox15.OpenHelpUp = False
        Me.Textbox15.PinCode = False
        Me.Textbox15.Size = New System.Drawing.Size(278, 29)
        Me.Textbox15.TabIndex = 1
        Me.Textbox15.TableName = StringTable.CachedString0()
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(47, 15)
        Me.Label16.Name = StringTable.CachedString271()
        Me.Label16.Size = New System.Drawing.Size(65, 15)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = StringTable.CachedString250()
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Snow
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 33)
        Me.Label17.Name = StringTable.CachedString272()
        Me.Label17.Size = New System.Drawing.Size(572, 23)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = StringTable.CachedString273()
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 56)
        Me.Label18.Name = StringTable.CachedString274()
        Me.Label18.Size = New System.Drawing.Size(572, 23)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = StringTable.CachedString275()
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.Visible = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Snow
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Button45)
        Me.Panel19.Controls.Add(Me.Label53)
        Me.Panel19.Controls.Add(Me.Label47)
        Me.Panel19.Controls.Add(Me.Textbox48)
        Me.Panel19.Controls.Add(Me.Label33)
        Me.Panel19.Controls.Add(Me.Button20)
        Me.Panel19.Controls.Add(Me.Textbox21)
        Me.Panel19.Controls.Add(Me.Label22)
        Me.Panel19.Location = New System.Drawing.Point(14, 88)
        Me.Panel19.Name = StringTable.CachedString276()
        Me.Panel19.Size = New System.Drawing.Size(541, 253)
        Me.Panel19.TabIndex = 12
        Me.Panel19.Visible = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.Color.White
        Me.Button45.Font = New System.Drawing.Font(StringTable.CachedString228(), 7.0!)
        Me.Button45.Location = New System.Drawing.Point(129, 145)
        Me.Button45.Name = StringTable.CachedString277()
        Me.Button45.Size = New System.Drawing.Size(45, 29)
        Me.Button45.TabIndex = 22
        Me.Button45.Text = StringTable.CachedString232()
        Me.Button45.UseCompatibleTextRendering = True
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Snow
        Me.Label53.Font = New System.Drawing.Font(StringTable.CachedString228(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Navy
        Me.Label53.Location = New System.Drawing.Point(180, 137)
        Me.Label53.Name = StringTable.CachedString278()
        Me.Label53.Size = New System.Drawing.Size(206, 77)
        Me.Label53.TabIndex = 21
        Me.Label53.Text = resourceManager.GetString(StringTable.CachedString279())
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label53.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(52, 126)
        Me.Label47.Name = StringTable.CachedString280()
        Me.Label47.Size = New System.Drawing.Size(31, 15)
        Me.Label47.TabIndex = 19
        Me.Label47.Text = StringTable.CachedString236()
        '
        'Textbox48
        '
        Me.Textbox48.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox48.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox48.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox48.AllowHelp = False
        Me.Textbox48.AllowsNegative = False
        Me.Textbox48.AllowsSpaces = True
        Me.Textbox48.AllowType = False
        Me.Textbox48.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox48.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox48.CharCase = False
        Me.Textbox48.conStr = Nothing
        Me.Textbox48.DecimalsPlaces = CType(0, Short)
        Me.Textbox48.EnableHelpButton = False
        Me.Textbox48.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox48.ForeColor = System.Drawing.Color.Black
        Me.Textbox48.HasParentCntrl = True
        Me.Textbox48.HelpFieldName = StringTable.CachedString0()
        Me.Textbox48.HelpImage = Nothing
        Me.Textbox48.HelpKeyField = StringTable.CachedString0()
        Me.Textbox48.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox48.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox48.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox48.Location = New System.Drawing.Point(51, 145)
        Me.Textbox48.MaxLength = 5
        Me.Textbox48.MaxValue = 999999999999999.0R
        Me.Textbox48.MinValue = 0R
        Me.Textbox48.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox48.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox48.Name = StringTable.CachedString281()
        Me.Textbox48.OpenHelpUp = False
        Me.Textbox48.PinCode = False
        Me.Textbox48.Size = New System.Drawing.Size(74, 29)
        Me.Textbox48.TabIndex = 2
        Me.Textbox48.TableName = StringTable.CachedString0()
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Snow
        Me.Label33.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(447, 3)
        Me.Label33.Name = StringTable.CachedString282()
        Me.Label33.Size = New System.Drawing.Size(88, 20)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = StringTable.CachedString283()
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Honeydew
        Me.Button20.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(393, 137)
        Me.Button20.Name = StringTable.CachedString284()
        Me.Button20.Size = New System.Drawing.Size(94, 44)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = StringTable.CachedString244()
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Textbox21
        '
        Me.Textbox21.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox21.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox21.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox21.AllowHelp = False
        Me.Textbox21.AllowsNegative = False
        Me.Textbox21.AllowsSpaces = True
        Me.Textbox21.AllowType = False
        Me.Textbox21.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox21.CharCase = False
        Me.Textbox21.conStr = Nothing
        Me.Textbox21.DecimalsPlaces = CType(0, Short)
        Me.Textbox21.EnableHelpButton = False
        Me.Textbox21.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox21.ForeColor = System.Drawing.Color.Black
        Me.Textbox21.HasParentCntrl = True
        Me.Textbox21.HelpFieldName = StringTable.CachedString0()
        Me.Textbox21.HelpImage = Nothing
        Me.Textbox21.HelpKeyField = StringTable.CachedString0()
        Me.Textbox21.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox21.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox21.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox21.Location = New System.Drawing.Point(51, 90)
        Me.Textbox21.MaxLength = 13
        Me.Textbox21.MaxValue = 999999999999999.0R
        Me.Textbox21.MinValue = 0R
        Me.Textbox21.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox21.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox21.Name = StringTable.CachedString285()
        Me.Textbox21.OpenHelpUp = False
        Me.Textbox21.PinCode = False
        Me.Textbox21.Size = New System.Drawing.Size(278, 29)
        Me.Textbox21.TabIndex = 1
        Me.Textbox21.TableName = StringTable.CachedString0()
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(51, 69)
        Me.Label22.Name = StringTable.CachedString286()
        Me.Label22.Size = New System.Drawing.Size(65, 15)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = StringTable.CachedString250()
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Button51)
        Me.Panel23.Controls.Add(Me.Label54)
        Me.Panel23.Controls.Add(Me.Label55)
        Me.Panel23.Controls.Add(Me.Textbox52)
        Me.Panel23.Controls.Add(Me.Label32)
        Me.Panel23.Controls.Add(Me.Button24)
        Me.Panel23.Controls.Add(Me.Label25)
        Me.Panel23.Controls.Add(Me.Textbox26)
        Me.Panel23.Controls.Add(Me.Textbox27)
        Me.Panel23.Controls.Add(Me.Label28)
        Me.Panel23.Location = New System.Drawing.Point(14, 88)
        Me.Panel23.Name = StringTable.CachedString287()
        Me.Panel23.Size = New System.Drawing.Size(541, 253)
        Me.Panel23.TabIndex = 13
        Me.Panel23.Visible = False
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.White
        Me.Button51.Font = New System.Drawing.Font(StringTable.CachedString228(), 7.0!)
        Me.Button51.Location = New System.Drawing.Point(119, 170)
        Me.Button51.Name = StringTable.CachedString288()
        Me.Button51.Size = New System.Drawing.Size(45, 29)
        Me.Button51.TabIndex = 27
        Me.Button51.Text = StringTable.CachedString232()
        Me.Button51.UseCompatibleTextRendering = True
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Snow
        Me.Label54.Font = New System.Drawing.Font(StringTable.CachedString228(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Navy
        Me.Label54.Location = New System.Drawing.Point(169, 152)
        Me.Label54.Name = StringTable.CachedString289()
        Me.Label54.Size = New System.Drawing.Size(217, 82)
        Me.Label54.TabIndex = 26
        Me.Label54.Text = resourceManager.GetString(StringTable.CachedString290())
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label54.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(42, 151)
        Me.Label55.Name = StringTable.CachedString291()
        Me.Label55.Size = New System.Drawing.Size(31, 15)
        Me.Label55.TabIndex = 25
        Me.Label55.Text = StringTable.CachedString236()
        '
        'Textbox52
        '
        Me.Textbox52.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox52.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox52.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox52.AllowHelp = False
        Me.Textbox52.AllowsNegative = False
        Me.Textbox52.AllowsSpaces = True
        Me.Textbox52.AllowType = False
        Me.Textbox52.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox52.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox52.CharCase = False
        Me.Textbox52.conStr = Nothing
        Me.Textbox52.DecimalsPlaces = CType(0, Short)
        Me.Textbox52.EnableHelpButton = False
        Me.Textbox52.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox52.ForeColor = System.Drawing.Color.Black
        Me.Textbox52.HasParentCntrl = True
        Me.Textbox52.HelpFieldName = StringTable.CachedString0()
        Me.Textbox52.HelpImage = Nothing
        Me.Textbox52.HelpKeyField = StringTable.CachedString0()
        Me.Textbox52.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox52.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox52.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox52.Location = New System.Drawing.Point(42, 170)
        Me.Textbox52.MaxLength = 5
        Me.Textbox52.MaxValue = 999999999999999.0R
        Me.Textbox52.MinValue = 0R
        Me.Textbox52.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox52.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox52.Name = StringTable.CachedString292()
        Me.Textbox52.OpenHelpUp = False
        Me.Textbox52.PinCode = False
        Me.Textbox52.Size = New System.Drawing.Size(74, 29)
        Me.Textbox52.TabIndex = 3
        Me.Textbox52.TableName = StringTable.CachedString0()
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.GhostWhite
        Me.Label32.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(430, 1)
        Me.Label32.Name = StringTable.CachedString293()
        Me.Label32.Size = New System.Drawing.Size(108, 22)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = StringTable.CachedString294()
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Honeydew
        Me.Button24.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(393, 159)
        Me.Button24.Name = StringTable.CachedString295()
        Me.Button24.Size = New System.Drawing.Size(94, 44)
        Me.Button24.TabIndex = 5
        Me.Button24.Text = StringTable.CachedString244()
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(42, 96)
        Me.Label25.Name = StringTable.CachedString296()
        Me.Label25.Size = New System.Drawing.Size(124, 15)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = StringTable.CachedString297()
        '
        'Textbox26
        '
        Me.Textbox26.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox26.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox26.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox26.AllowHelp = False
        Me.Textbox26.AllowsNegative = False
        Me.Textbox26.AllowsSpaces = True
        Me.Textbox26.AllowType = False
        Me.Textbox26.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox26.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox26.CharCase = False
        Me.Textbox26.conStr = Nothing
        Me.Textbox26.DecimalsPlaces = CType(0, Short)
        Me.Textbox26.EnableHelpButton = False
        Me.Textbox26.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox26.ForeColor = System.Drawing.Color.Black
        Me.Textbox26.HasParentCntrl = True
        Me.Textbox26.HelpFieldName = StringTable.CachedString0()
        Me.Textbox26.HelpImage = Nothing
        Me.Textbox26.HelpKeyField = StringTable.CachedString0()
        Me.Textbox26.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox26.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox26.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox26.Location = New System.Drawing.Point(42, 115)
        Me.Textbox26.MaxLength = 25
        Me.Textbox26.MaxValue = 999999999999999.0R
        Me.Textbox26.MinValue = 0R
        Me.Textbox26.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox26.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox26.Name = StringTable.CachedString298()
        Me.Textbox26.OpenHelpUp = False
        Me.Textbox26.PinCode = False
        Me.Textbox26.Size = New System.Drawing.Size(319, 29)
        Me.Textbox26.TabIndex = 2
        Me.Textbox26.TableName = StringTable.CachedString0()
        '
        'Textbox27
        '
        Me.Textbox27.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox27.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox27.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox27.AllowHelp = False
        Me.Textbox27.AllowsNegative = False
        Me.Textbox27.AllowsSpaces = True
        Me.Textbox27.AllowType = False
        Me.Textbox27.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox27.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox27.CharCase = False
        Me.Textbox27.conStr = Nothing
        Me.Textbox27.DecimalsPlaces = CType(0, Short)
        Me.Textbox27.EnableHelpButton = False
        Me.Textbox27.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox27.ForeColor = System.Drawing.Color.Black
        Me.Textbox27.HasParentCntrl = True
        Me.Textbox27.HelpFieldName = StringTable.CachedString0()
        Me.Textbox27.HelpImage = Nothing
        Me.Textbox27.HelpKeyField = StringTable.CachedString0()
        Me.Textbox27.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox27.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox27.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox27.Location = New System.Drawing.Point(42, 49)
        Me.Textbox27.MaxLength = 13
        Me.Textbox27.MaxValue = 999999999999999.0R
        Me.Textbox27.MinValue = 0R
        Me.Textbox27.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox27.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox27.Name = StringTable.CachedString299()
        Me.Textbox27.OpenHelpUp = False
        Me.Textbox27.PinCode = False
        Me.Textbox27.Size = New System.Drawing.Size(278, 29)
        Me.Textbox27.TabIndex = 1
        Me.Textbox27.TableName = StringTable.CachedString0()
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(42, 31)
        Me.Label28.Name = StringTable.CachedString300()
        Me.Label28.Size = New System.Drawing.Size(65, 15)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = StringTable.CachedString250()
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.White
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label35)
        Me.Panel34.Controls.Add(Me.Button36)
        Me.Panel34.Controls.Add(Me.Button38)
        Me.Panel34.Controls.Add(Me.Textbox39)
        Me.Panel34.Controls.Add(Me.Label40)
        Me.Panel34.Controls.Add(Me.Label37)
        Me.Panel34.Controls.Add(Me.Label56)
        Me.Panel34.Location = New System.Drawing.Point(14, 88)
        Me.Panel34.Name = StringTable.CachedString301()
        Me.Panel34.Size = New System.Drawing.Size(541, 253)
        Me.Panel34.TabIndex = 14
        Me.Panel34.Visible = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.MintCream
        Me.Label35.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(436, 3)
        Me.Label35.Name = StringTable.CachedString302()
        Me.Label35.Size = New System.Drawing.Size(99, 21)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = StringTable.CachedString303()
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.LightYellow
        Me.Button36.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(389, 163)
        Me.Button36.Name = StringTable.CachedString304()
        Me.Button36.Size = New System.Drawing.Size(124, 58)
        Me.Button36.TabIndex = 7
        Me.Button36.Text = StringTable.CachedString305()
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.Button38.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.Location = New System.Drawing.Point(355, 81)
        Me.Button38.Name = StringTable.CachedString306()
        Me.Button38.Size = New System.Drawing.Size(94, 44)
        Me.Button38.TabIndex = 5
        Me.Button38.Text = StringTable.CachedString307()
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Textbox39
        '
        Me.Textbox39.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox39.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox39.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox39.AllowHelp = False
        Me.Textbox39.AllowsNegative = False
        Me.Textbox39.AllowsSpaces = True
        Me.Textbox39.AllowType = False
        Me.Textbox39.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox39.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox39.CharCase = False
        Me.Textbox39.conStr = Nothing
        Me.Textbox39.DecimalsPlaces = CType(0, Short)
        Me.Textbox39.EnableHelpButton = False
        Me.Textbox39.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox39.ForeColor = System.Drawing.Color.Black
        Me.Textbox39.HasParentCntrl = True
        Me.Textbox39.HelpFieldName = StringTable.CachedString0()
        Me.Textbox39.HelpImage = Nothing
        Me.Textbox39.HelpKeyField = StringTable.CachedString0()
        Me.Textbox39.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox39.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox39.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox39.Location = New System.Drawing.Point(68, 90)
        Me.Textbox39.MaxLength = 20
        Me.Textbox39.MaxValue = 999999999999999.0R
        Me.Textbox39.MinValue = 0R
        Me.Textbox39.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox39.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox39.Name = StringTable.CachedString308()
        Me.Textbox39.OpenHelpUp = False
        Me.Textbox39.PinCode = False
        Me.Textbox39.Size = New System.Drawing.Size(278, 29)
        Me.Textbox39.TabIndex = 1
        Me.Textbox39.TableName = StringTable.CachedString0()
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(68, 72)
        Me.Label40.Name = StringTable.CachedString309()
        Me.Label40.Size = New System.Drawing.Size(65, 15)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = StringTable.CachedString250()
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(13, 153)
        Me.Label37.Name = StringTable.CachedString310()
        Me.Label37.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label37.Size = New System.Drawing.Size(512, 77)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = StringTable.CachedString311()
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(-1, 38)
        Me.Label56.Name = StringTable.CachedString312()
        Me.Label56.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label56.Size = New System.Drawing.Size(539, 192)
        Me.Label56.TabIndex = 16
        Me.Label56.Text = StringTable.CachedString313()
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.Visible = False
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.MintCream
        Me.Panel51.Controls.Add(Me.Label57)
        Me.Panel51.Location = New System.Drawing.Point(14, 88)
        Me.Panel51.Name = StringTable.CachedString314()
        Me.Panel51.Size = New System.Drawing.Size(541, 253)
        Me.Panel51.TabIndex = 76
        Me.Panel51.Visible = False
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Font = New System.Drawing.Font(StringTable.CachedString237(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Purple
        Me.Label57.Location = New System.Drawing.Point(32, 38)
        Me.Label57.Name = StringTable.CachedString315()
        Me.Label57.Size = New System.Drawing.Size(482, 190)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = StringTable.CachedString316()
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label58)
        Me.Panel52.Controls.Add(Me.Button52)
        Me.Panel52.Controls.Add(Me.Label59)
        Me.Panel52.Controls.Add(Me.Label60)
        Me.Panel52.Controls.Add(Me.Textbox53)
        Me.Panel52.Controls.Add(Me.Label61)
        Me.Panel52.Controls.Add(Me.Button53)
        Me.Panel52.Controls.Add(Me.Label62)
        Me.Panel52.Controls.Add(Me.Textbox54)
        Me.Panel52.Controls.Add(Me.Label63)
        Me.Panel52.Location = New System.Drawing.Point(14, 88)
        Me.Panel52.Name = StringTable.CachedString317()
        Me.Panel52.Size = New System.Drawing.Size(541, 253)
        Me.Panel52.TabIndex = 79
        Me.Panel52.Visible = False
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(42, 123)
        Me.Label58.Name = StringTable.CachedString318()
        Me.Label58.Size = New System.Drawing.Size(471, 20)
        Me.Label58.TabIndex = 28
        Me.Label58.Visible = False
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.White
        Me.Button52.Font = New System.Drawing.Font(StringTable.CachedString228(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.Location = New System.Drawing.Point(42, 207)
        Me.Button52.Name = StringTable.CachedString319()
        Me.Button52.Size = New System.Drawing.Size(60, 40)
        Me.Button52.TabIndex = 27
        Me.Button52.Text = StringTable.CachedString320()
        Me.Button52.UseVisualStyleBackColor = False
        Me.Button52.Visible = False
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Snow
        Me.Label59.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Navy
        Me.Label59.Location = New System.Drawing.Point(113, 165)
        Me.Label59.Name = StringTable.CachedString321()
        Me.Label59.Size = New System.Drawing.Size(312, 82)
        Me.Label59.TabIndex = 26
        Me.Label59.Text = resourceManager.GetString(StringTable.CachedString322())
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label59.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(42, 151)
        Me.Label60.Name = StringTable.CachedString323()
        Me.Label60.Size = New System.Drawing.Size(31, 15)
        Me.Label60.TabIndex = 25
        Me.Label60.Text = StringTable.CachedString236()
        Me.Label60.Visible = False
        '
        'Textbox53
        '
        Me.Textbox53.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox53.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox53.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox53.AllowHelp = False
        Me.Textbox53.AllowsNegative = False
        Me.Textbox53.AllowsSpaces = True
        Me.Textbox53.AllowType = False
        Me.Textbox53.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox53.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox53.CharCase = False
        Me.Textbox53.conStr = Nothing
        Me.Textbox53.DecimalsPlaces = CType(0, Short)
        Me.Textbox53.EnableHelpButton = False
        Me.Textbox53.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox53.ForeColor = System.Drawing.Color.Black
        Me.Textbox53.HasParentCntrl = True
        Me.Textbox53.HelpFieldName = StringTable.CachedString0()
        Me.Textbox53.HelpImage = Nothing
        Me.Textbox53.HelpKeyField = StringTable.CachedString0()
        Me.Textbox53.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox53.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox53.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox53.Location = New System.Drawing.Point(42, 170)
        Me.Textbox53.MaxLength = 5
        Me.Textbox53.MaxValue = 999999999999999.0R
        Me.Textbox53.MinValue = 0R
        Me.Textbox53.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox53.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox53.Name = StringTable.CachedString324()
        Me.Textbox53.OpenHelpUp = False
        Me.Textbox53.PinCode = False
        Me.Textbox53.Size = New System.Drawing.Size(60, 29)
        Me.Textbox53.TabIndex = 3
        Me.Textbox53.TableName = StringTable.CachedString0()
        Me.Textbox53.Visible = False
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.GhostWhite
        Me.Label61.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(415, 1)
        Me.Label61.Name = StringTable.CachedString325()
        Me.Label61.Size = New System.Drawing.Size(123, 22)
        Me.Label61.TabIndex = 15
        Me.Label61.Text = StringTable.CachedString326()
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.Honeydew
        Me.Button53.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.Location = New System.Drawing.Point(431, 170)
        Me.Button53.Name = StringTable.CachedString327()
        Me.Button53.Size = New System.Drawing.Size(94, 77)
        Me.Button53.TabIndex = 5
        Me.Button53.Text = StringTable.CachedString244()
        Me.Button53.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(42, 93)
        Me.Label62.Name = StringTable.CachedString328()
        Me.Label62.Size = New System.Drawing.Size(471, 20)
        Me.Label62.TabIndex = 3
        Me.Label62.Visible = False
        '
        'Textbox54
        '
        Me.Textbox54.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox54.ActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox54.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox54.AllowHelp = False
        Me.Textbox54.AllowsNegative = False
        Me.Textbox54.AllowsSpaces = True
        Me.Textbox54.AllowType = False
        Me.Textbox54.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.None
        Me.Textbox54.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Textbox54.CharCase = False
        Me.Textbox54.conStr = Nothing
        Me.Textbox54.DecimalsPlaces = CType(0, Short)
        Me.Textbox54.EnableHelpButton = False
        Me.Textbox54.Font = New System.Drawing.Font(StringTable.CachedString228(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbox54.ForeColor = System.Drawing.Color.Black
        Me.Textbox54.HasParentCntrl = True
        Me.Textbox54.HelpFieldName = StringTable.CachedString0()
        Me.Textbox54.HelpImage = Nothing
        Me.Textbox54.HelpKeyField = StringTable.CachedString0()
        Me.Textbox54.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox54.InActiveFont = New System.Drawing.Font(StringTable.CachedString237(), 9.0!)
        Me.Textbox54.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox54.Location = New System.Drawing.Point(42, 49)
        Me.Textbox54.MaxLength = 20
        Me.Textbox54.MaxValue = 999999999999999.0R
        Me.Textbox54.MinValue = 0R
        Me.Textbox54.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.isEng
        Me.Textbox54.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.isPhone
        Me.Textbox54.Name = StringTable.CachedString329()
        Me.Textbox54.OpenHelpUp = False
        Me.Textbox54.PinCode = False
        Me.Textbox54.Size = New System.Drawing.Size(278, 29)
        Me.Textbox54.TabIndex = 1
        Me.Textbox54.TableName = StringTable.CachedString0()
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(42, 31)
        Me.Label63.Name = StringTable.CachedString330()
        Me.Label63.Size = New System.Drawing.Size(65, 15)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = StringTable.CachedString250()
        '
        'ActivationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(572, 356)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button08)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label07)
        Me.Controls.Add(Me.Panel01)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Panel09)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel34)
        Me.Controls.Add(Me.Panel52)
        Me.Font = New System.Drawing.Font(StringTable.CachedString228(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = StringTable.CachedString331()
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.CachedString332()
        Me.TopMost = True
        Me.Panel01.ResumeLayout(False)
        Me.Panel01.PerformLayout()
        Me.Panel09.ResumeLayout(False)
        Me.Panel09.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel01 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Textbox51 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button06 As System.Windows.Forms.Button
    Friend WithEvents Label04 As System.Windows.Forms.Label
    Friend WithEvents Textbox05 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Textbox03 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label02 As System.Windows.Forms.Label
    Friend WithEvents Label07 As System.Windows.Forms.Label
    Friend WithEvents Button08 As System.Windows.Forms.Button
    Friend WithEvents Panel09 As System.Windows.Forms.Panel
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Textbox42 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Textbox11 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Textbox14 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Textbox15 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Textbox48 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Textbox21 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Textbox52 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Textbox26 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Textbox27 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Textbox39 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Textbox53 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Textbox54 As myGTOOL.Tools.MyTextbox
    Friend WithEvents Label63 As System.Windows.Forms.Label
End Class
