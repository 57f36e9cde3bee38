Namespace ValriLio
Partial Class Company
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Company))
        Me.DtCST.ShowCalButton = True
        Me.DtCST.Size = New System.Drawing.Size(65, 20)
        Me.DtCST.TabIndex = 50
        Me.DtCST.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCST.ToolTipText = "Invalid Date !!"
        Me.DtCST.ValidatingType = GetType(Date)
        Me.TxtCST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCST.AllowHelp = False
        Me.TxtCST.AllowsNegative = False
        Me.TxtCST.AllowsSpaces = True
        Me.TxtCST.AllowType = False
        Me.TxtCST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtCST.CharCase = True
        Me.TxtCST.conStr = Nothing
        Me.TxtCST.DecimalsPlaces = CType(0, Short)
        Me.TxtCST.EnableHelpButton = False
        Me.TxtCST.ForeColor = System.Drawing.Color.Black
        Me.TxtCST.HasParentCntrl = True
        Me.TxtCST.HelpFieldName = ""
        Me.TxtCST.HelpImage = Nothing
        Me.TxtCST.HelpKeyField = ""
        Me.TxtCST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCST.Location = New System.Drawing.Point(497, 413)
        Me.TxtCST.MaxLength = 11
        Me.TxtCST.MaxValue = 999999999999999.0R
        Me.TxtCST.MinValue = 0R
        Me.TxtCST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtCST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtCST.Name = "TxtCST"
        Me.TxtCST.OpenHelpUp = False
        Me.TxtCST.PinCode = False
        Me.TxtCST.Size = New System.Drawing.Size(109, 20)
        Me.TxtCST.TabIndex = 49
        Me.TxtCST.TableName = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(440, 416)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 15)
        Me.Label8.TabIndex = 219
        Me.Label8.Text = "CST No."
        '
        'DtSTax
        '
        Me.DtSTax.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtSTax.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtSTax.ActiveForeColor = System.Drawing.Color.Red
        Me.DtSTax.AllowBlank = True
        Me.DtSTax.CalOnUp = True
        Me.DtSTax.calVisible = True
        Me.DtSTax.ForeColor = System.Drawing.Color.Black
        Me.DtSTax.InActiveBackColor = System.Drawing.Color.White
        Me.DtSTax.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtSTax.InActiveForeColor = System.Drawing.Color.Black
        Me.DtSTax.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtSTax.Location = New System.Drawing.Point(644, 389)
        Me.DtSTax.Mask = "00/00/0000"
        Me.DtSTax.MaxDate = New Date(CType(0, Long))
        Me.DtSTax.MinDate = New Date(CType(0, Long))
        Me.DtSTax.Name = "DtSTax"
        Me.DtSTax.ShowCalButton = True
        Me.DtSTax.Size = New System.Drawing.Size(65, 20)
        Me.DtSTax.TabIndex = 48
        Me.DtSTax.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtSTax.ToolTipText = "Invalid Date !!"
        Me.DtSTax.ValidatingType = GetType(Date)
        '
        'TxtSTaxNo
        '
        Me.TxtSTaxNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTaxNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxNo.AllowHelp = False
        Me.TxtSTaxNo.AllowsNegative = False
        Me.TxtSTaxNo.AllowsSpaces = True
        Me.TxtSTaxNo.AllowType = False
        Me.TxtSTaxNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtSTaxNo.CharCase = True
        Me.TxtSTaxNo.conStr = Nothing
        Me.TxtSTaxNo.DecimalsPlaces = CType(0, Short)
        Me.TxtSTaxNo.EnableHelpButton = False
        Me.TxtSTaxNo.ForeColor = System.Drawing.Color.Black
        Me.TxtSTaxNo.HasParentCntrl = True
        Me.TxtSTaxNo.HelpFieldName = ""
        Me.TxtSTaxNo.HelpImage = Nothing
        Me.TxtSTaxNo.HelpKeyField = ""
        Me.TxtSTaxNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTaxNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTaxNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTaxNo.Location = New System.Drawing.Point(497, 389)
        Me.TxtSTaxNo.MaxLength = 11
        Me.TxtSTaxNo.MaxValue = 999999999999999.0R
        Me.TxtSTaxNo.MinValue = 0R
        Me.TxtSTaxNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtSTaxNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtSTaxNo.Name = "TxtSTaxNo"
        Me.TxtSTaxNo.OpenHelpUp = False
        Me.TxtSTaxNo.PinCode = False
        Me.TxtSTaxNo.Size = New System.Drawing.Size(109, 20)
        Me.TxtSTaxNo.TabIndex = 47
        Me.TxtSTaxNo.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(440, 392)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 15)
        Me.Label5.TabIndex = 215
        Me.Label5.Text = "TIN"
        '
        'TxtCName
        '
        Me.TxtCName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCName.ActiveFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCName.AllowHelp = False
        Me.TxtCName.AllowsNegative = False
        Me.TxtCName.AllowsSpaces = True
        Me.TxtCName.AllowType = False
        Me.TxtCName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtCName.CharCase = True
        Me.TxtCName.conStr = Nothing
        Me.TxtCName.DecimalsPlaces = CType(0, Short)
        Me.TxtCName.EnableHelpButton = False
        Me.TxtCName.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.TxtCName.ForeColor = System.Drawing.Color.Black
        Me.TxtCName.HasParentCntrl = True
        Me.TxtCName.HelpFieldName = ""
        Me.TxtCName.HelpImage = Nothing
        Me.TxtCName.HelpKeyField = ""
        Me.TxtCName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCName.InActiveFont = New System.Drawing.Font("Arial", 9.75!)
        Me.TxtCName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCName.Location = New System.Drawing.Point(175, 5)
        Me.TxtCName.MaxLength = 75
        Me.TxtCName.MaxValue = 999999999999999.0R
        Me.TxtCName.MinValue = 0R
        Me.TxtCName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtCName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtCName.Name = "TxtCName"
        Me.TxtCName.OpenHelpUp = False
        Me.TxtCName.PinCode = False
        Me.TxtCName.Size = New System.Drawing.Size(430, 22)
        Me.TxtCName.TabIndex = 1
        Me.TxtCName.TableName = ""
        '
        'TxtGroup
        '
        Me.TxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.AllowHelp = False
        Me.TxtGroup.AllowsNegative = False
        Me.TxtGroup.AllowsSpaces = True
        Me.TxtGroup.AllowType = False
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtGroup.CharCase = True
        Me.TxtGroup.conStr = Nothing
        Me.TxtGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtGroup.EnableHelpButton = False
        Me.TxtGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtGroup.HasParentCntrl = True
        Me.TxtGroup.HelpFieldName = ""
        Me.TxtGroup.HelpImage = Nothing
        Me.TxtGroup.HelpKeyField = ""
        Me.TxtGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.Location = New System.Drawing.Point(497, 536)
        Me.TxtGroup.MaxLength = 35
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = 0R
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.OpenHelpUp = False
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.Size = New System.Drawing.Size(173, 20)
        Me.TxtGroup.TabIndex = 12
        Me.TxtGroup.TableName = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(404, 540)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 15)
        Me.Label3.TabIndex = 212
        Me.Label3.Text = "Group Name"
        '
        'TxtMob
        '
        Me.TxtMob.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMob.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMob.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMob.AllowHelp = False
        Me.TxtMob.AllowsNegative = False
        Me.TxtMob.AllowsSpaces = True
        Me.TxtMob.AllowType = False
        Me.TxtMob.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtMob.CharCase = True
        Me.TxtMob.conStr = Nothing
        Me.TxtMob.DecimalsPlaces = CType(0, Short)
        Me.TxtMob.EnableHelpButton = False
        Me.TxtMob.ForeColor = System.Drawing.Color.Black
        Me.TxtMob.HasParentCntrl = True
        Me.TxtMob.HelpFieldName = ""
        Me.TxtMob.HelpImage = Nothing
        Me.TxtMob.HelpKeyField = ""
        Me.TxtMob.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMob.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMob.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMob.Location = New System.Drawing.Point(588, 337)
        Me.TxtMob.MaxLength = 30
        Me.TxtMob.MaxValue = 999999999999999.0R
        Me.TxtMob.MinValue = 0R
        Me.TxtMob.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtMob.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtMob.Name = "TxtMob"
        Me.TxtMob.OpenHelpUp = False
        Me.TxtMob.PinCode = False
        Me.TxtMob.Size = New System.Drawing.Size(194, 20)
        Me.TxtMob.TabIndex = 37
        Me.TxtMob.TableName = ""
        '
        'TxtFax
        '
        Me.TxtFax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFax.AllowHelp = False
        Me.TxtFax.AllowsNegative = False
        Me.TxtFax.AllowsSpaces = True
        Me.TxtFax.AllowType = False
        Me.TxtFax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtFax.CharCase = True
        Me.TxtFax.conStr = Nothing
        Me.TxtFax.DecimalsPlaces = CType(0, Short)
        Me.TxtFax.EnableHelpButton = False
        Me.TxtFax.ForeColor = System.Drawing.Color.Black
        Me.TxtFax.HasParentCntrl = True
        Me.TxtFax.HelpFieldName = ""
        Me.TxtFax.HelpImage = Nothing
        Me.TxtFax.HelpKeyField = ""
        Me.TxtFax.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFax.Location = New System.Drawing.Point(588, 313)
        Me.TxtFax.MaxLength = 30
        Me.TxtFax.MaxValue = 999999999999999.0R
        Me.TxtFax.MinValue = 0R
        Me.TxtFax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtFax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.OpenHelpUp = False
        Me.TxtFax.PinCode = False
        Me.TxtFax.Size = New System.Drawing.Size(194, 20)
        Me.TxtFax.TabIndex = 36
        Me.TxtFax.TableName = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(532, 316)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 15)
        Me.Label2.TabIndex = 208
        Me.Label2.Text = "Fax"
        '
        'txtPhone
        '
        Me.txtPhone.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPhone.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPhone.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPhone.AllowHelp = False
        Me.txtPhone.AllowsNegative = False
        Me.txtPhone.AllowsSpaces = True
        Me.txtPhone.AllowType = False
        Me.txtPhone.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtPhone.CharCase = True
        Me.txtPhone.conStr = Nothing
        Me.txtPhone.DecimalsPlaces = CType(0, Short)
        Me.txtPhone.EnableHelpButton = False
        Me.txtPhone.ForeColor = System.Drawing.Color.Black
        Me.txtPhone.HasParentCntrl = True
        Me.txtPhone.HelpFieldName = ""
        Me.txtPhone.HelpImage = Nothing
        Me.txtPhone.HelpKeyField = ""
        Me.txtPhone.InActiveBackColor = System.Drawing.Color.White
        Me.txtPhone.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPhone.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPhone.Location = New System.Drawing.Point(588, 287)
        Me.txtPhone.MaxLength = 30
        Me.txtPhone.MaxValue = 999999999999999.0R
        Me.txtPhone.MinValue = 0R
        Me.txtPhone.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.txtPhone.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.OpenHelpUp = False
        Me.txtPhone.PinCode = False
        Me.txtPhone.Size = New System.Drawing.Size(194, 20)
        Me.txtPhone.TabIndex = 35
        Me.txtPhone.TableName = ""
        '
        'TxtPin
        '
        Me.TxtPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPin.AllowHelp = False
        Me.TxtPin.AllowsNegative = False
        Me.TxtPin.AllowsSpaces = True
        Me.TxtPin.AllowType = False
        Me.TxtPin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtPin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPin.CharCase = False
        Me.TxtPin.conStr = Nothing
        Me.TxtPin.DecimalsPlaces = CType(0, Short)
        Me.TxtPin.EnableHelpButton = False
        Me.TxtPin.ForeColor = System.Drawing.Color.Black
        Me.TxtPin.HasParentCntrl = True
        Me.TxtPin.HelpFieldName = ""
        Me.TxtPin.HelpImage = Nothing
        Me.TxtPin.HelpKeyField = ""
        Me.TxtPin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPin.Location = New System.Drawing.Point(460, 260)
        Me.TxtPin.MaxLength = 6
        Me.TxtPin.MaxValue = 999999999999999.0R
        Me.TxtPin.MinValue = 0R
        Me.TxtPin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtPin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtPin.Name = "TxtPin"
        Me.TxtPin.OpenHelpUp = False
        Me.TxtPin.PinCode = True
        Me.TxtPin.Size = New System.Drawing.Size(63, 20)
        Me.TxtPin.TabIndex = 25
        Me.TxtPin.TableName = ""
        '
        'TxtAdd2
        '
        Me.TxtAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd2.AllowHelp = False
        Me.TxtAdd2.AllowsNegative = False
        Me.TxtAdd2.AllowsSpaces = True
        Me.TxtAdd2.AllowType = False
        Me.TxtAdd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtAdd2.CharCase = True
        Me.TxtAdd2.conStr = Nothing
        Me.TxtAdd2.DecimalsPlaces = CType(0, Short)
        Me.TxtAdd2.EnableHelpButton = False
        Me.TxtAdd2.ForeColor = System.Drawing.Color.Black
        Me.TxtAdd2.HasParentCntrl = True
        Me.TxtAdd2.HelpFieldName = ""
        Me.TxtAdd2.HelpImage = Nothing
        Me.TxtAdd2.HelpKeyField = ""
        Me.TxtAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd2.Location = New System.Drawing.Point(175, 210)
        Me.TxtAdd2.MaxLength = 35
        Me.TxtAdd2.MaxValue = 999999999999999.0R
        Me.TxtAdd2.MinValue = 0R
        Me.TxtAdd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtAdd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtAdd2.Name = "TxtAdd2"
        Me.TxtAdd2.OpenHelpUp = False
        Me.TxtAdd2.PinCode = False
        Me.TxtAdd2.Size = New System.Drawing.Size(348, 20)
        Me.TxtAdd2.TabIndex = 22
        Me.TxtAdd2.TableName = ""
        '
        'TxtAdd1
        '
        Me.TxtAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdd1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd1.AllowHelp = False
        Me.TxtAdd1.AllowsNegative = False
        Me.TxtAdd1.AllowsSpaces = True
        Me.TxtAdd1.AllowType = False
        Me.TxtAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtAdd1.CharCase = True
        Me.TxtAdd1.conStr = Nothing
        Me.TxtAdd1.DecimalsPlaces = CType(0, Short)
        Me.TxtAdd1.EnableHelpButton = False
        Me.TxtAdd1.ForeColor = System.Drawing.Color.Black
        Me.TxtAdd1.HasParentCntrl = True
        Me.TxtAdd1.HelpFieldName = ""
        Me.TxtAdd1.HelpImage = Nothing
        Me.TxtAdd1.HelpKeyField = ""
        Me.TxtAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdd1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd1.Location = New System.Drawing.Point(175, 187)
        Me.TxtAdd1.MaxLength = 35
        Me.TxtAdd1.MaxValue = 999999999999999.0R
        Me.TxtAdd1.MinValue = 0R
        Me.TxtAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtAdd1.Name = "TxtAdd1"
        Me.TxtAdd1.OpenHelpUp = False
        Me.TxtAdd1.PinCode = False
        Me.TxtAdd1.Size = New System.Drawing.Size(348, 20)
        Me.TxtAdd1.TabIndex = 21
        Me.TxtAdd1.TableName = ""
        '
        'txtPAN
        '
        Me.txtPAN.BackColor = System.Drawing.Color.White
        Me.txtPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtPAN.Location = New System.Drawing.Point(509, 112)
        Me.txtPAN.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPAN.Mask = "LLLLL9999L"
        Me.txtPAN.Name = "txtPAN"
        Me.txtPAN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPAN.Size = New System.Drawing.Size(109, 21)
        Me.txtPAN.TabIndex = 16
        '
        'LblDedrType
        '
        Me.LblDedrType.AutoSize = True
        Me.LblDedrType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDedrType.Location = New System.Drawing.Point(51, 62)
        Me.LblDedrType.Name = "LblDedrType"
        Me.LblDedrType.Size = New System.Drawing.Size(88, 15)
        Me.LblDedrType.TabIndex = 197
        Me.LblDedrType.Text = "Company Type"
        '
        'CboCType
        '
        Me.CboCType.BackColor = System.Drawing.Color.White
        Me.CboCType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCType.FormattingEnabled = True
        Me.CboCType.Items.AddRange(New Object() {"Main", "Group Company"})
        Me.CboCType.Location = New System.Drawing.Point(723, 433)
        Me.CboCType.Name = "CboCType"
        Me.CboCType.Size = New System.Drawing.Size(67, 23)
        Me.CboCType.TabIndex = 9
        '
        'txtArea
        '
        Me.txtArea.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtArea.BackColor = System.Drawing.Color.White
        Me.txtArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea.FormattingEnabled = True
        Me.txtArea.Location = New System.Drawing.Point(175, 233)
        Me.txtArea.MaxLength = 25
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(348, 23)
        Me.txtArea.TabIndex = 23
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(532, 290)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(43, 15)
        Me.Label27.TabIndex = 137
        Me.Label27.Text = "Phone"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(532, 340)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 15)
        Me.Label29.TabIndex = 136
        Me.Label29.Text = "Mobile"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(427, 263)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 15)
        Me.Label30.TabIndex = 135
        Me.Label30.Text = "Pin "
        '
        'cbocity
        '
        Me.cbocity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocity.BackColor = System.Drawing.Color.White
        Me.cbocity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocity.FormattingEnabled = True
        Me.cbocity.Location = New System.Drawing.Point(175, 259)
        Me.cbocity.MaxLength = 20
        Me.cbocity.Name = "cbocity"
        Me.cbocity.Size = New System.Drawing.Size(251, 23)
        Me.cbocity.TabIndex = 24
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(52, 263)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 15)
        Me.Label34.TabIndex = 105
        Me.Label34.Text = "City"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(52, 188)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 15)
        Me.Label36.TabIndex = 103
        Me.Label36.Text = "Postal Address"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(52, 239)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 15)
        Me.Label40.TabIndex = 98
        Me.Label40.Text = "Area"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(51, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 15)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Company Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(474, 115)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 15)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "PAN"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(530, 185)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(192, 64)
        Me.Label58.TabIndex = 493
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtIEDate
        '
        Me.DtIEDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtIEDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIEDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtIEDate.AllowBlank = True
        Me.DtIEDate.CalOnUp = True
        Me.DtIEDate.calVisible = True
        Me.DtIEDate.ForeColor = System.Drawing.Color.Black
        Me.DtIEDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtIEDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIEDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtIEDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtIEDate.Location = New System.Drawing.Point(366, 438)
        Me.DtIEDate.Mask = "00/00/0000"
        Me.DtIEDate.MaxDate = New Date(CType(0, Long))
        Me.DtIEDate.MinDate = New Date(CType(0, Long))
        Me.DtIEDate.Name = "DtIEDate"
        Me.DtIEDate.ShowCalButton = True
        Me.DtIEDate.Size = New System.Drawing.Size(65, 20)
        Me.DtIEDate.TabIndex = 46
        Me.DtIEDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtIEDate.ToolTipText = "Invalid Date !!"
        Me.DtIEDate.ValidatingType = GetType(Date)
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(326, 62)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(78, 15)
        Me.Label73.TabIndex = 642
        Me.Label73.Text = "Group Name"
        '
        'TxtGroupName
        '
        Me.TxtGroupName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroupName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroupName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroupName.AllowHelp = False
        Me.TxtGroupName.AllowsNegative = False
        Me.TxtGroupName.AllowsSpaces = True
        Me.TxtGroupName.AllowType = False
        Me.TxtGroupName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtGroupName.BackColor = System.Drawing.Color.White
        Me.TxtGroupName.BlankRowAdd = False
        Me.TxtGroupName.CharCase = True
        Me.TxtGroupName.ChkAll = Nothing
        Me.TxtGroupName.conStr = Nothing
        Me.TxtGroupName.DbCondition = ""
        Me.TxtGroupName.DbFieldNames = New String() {"NAME", "REMARK", "SRNO"}
        Me.TxtGroupName.DbFieldWidth = New Integer() {250, 200, 1}
        Me.TxtGroupName.DbGridHeadText = New String() {"Name", "Remark", "Srno."}
        Me.TxtGroupName.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGroupName.DbSourceFile = "MASTERS.MDB"
        Me.TxtGroupName.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtGroupName.DbTableName = "COMPANY"
        Me.TxtGroupName.DecimalsPlaces = CType(0, Short)
        Me.TxtGroupName.EnableHelpButton = False
        Me.TxtGroupName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroupName.ForeColor = System.Drawing.Color.Black
        Me.TxtGroupName.GrdHlp = Nothing
        Me.TxtGroupName.GridAllowSorted = True
        Me.TxtGroupName.HasParentCntrl = True
        Me.TxtGroupName.HelpFieldName = ""
        Me.TxtGroupName.HelpImage = Nothing
        Me.TxtGroupName.HelpKeyField = ""
        Me.TxtGroupName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGroupName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroupName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroupName.Location = New System.Drawing.Point(406, 59)
        Me.TxtGroupName.MaxValue = 999999999999999.0R
        Me.TxtGroupName.MinValue = 0R
        Me.TxtGroupName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.normal
        Me.TxtGroupName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.normal
        Me.TxtGroupName.Name = "TxtGroupName"
        Me.TxtGroupName.OpenHelpUp = False
        Me.TxtGroupName.PinCode = False
        Me.TxtGroupName.ReadOnly = True
        Me.TxtGroupName.Size = New System.Drawing.Size(315, 21)
        Me.TxtGroupName.TabIndex = 11
        Me.TxtGroupName.TableName = ""
        Me.TxtGroupName.TxtSearch = Nothing
        '
        'lblUdynRegNo
        '
        Me.lblUdynRegNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUdynRegNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblUdynRegNo.Location = New System.Drawing.Point(422, 361)
        Me.lblUdynRegNo.Name = "lblUdynRegNo"
        Me.lblUdynRegNo.Size = New System.Drawing.Size(167, 21)
        Me.lblUdynRegNo.TabIndex = 644
        Me.lblUdynRegNo.Text = "Udyam/MSME Registration#"
        Me.lblUdynRegNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(1, 361)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(48, 0, 0, 0)
        Me.Label43.Size = New System.Drawing.Size(798, 22)
        Me.Label43.TabIndex = 298
        Me.Label43.Text = "EXISTING REGISTRATION NUMBER"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnMin
        '
        Me.BtnMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMin.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMin.FlatAppearance.BorderSize = 0
        Me.BtnMin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMin.ForeColor = System.Drawing.Color.Black
        Me.BtnMin.Location = New System.Drawing.Point(7, 4)
        Me.BtnMin.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Size = New System.Drawing.Size(26, 26)
        Me.BtnMin.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.HSB
        Me.BtnMin.TabIndex = 92
        Me.BtnMin.TabStop = False
        Me.BtnMin.Text = "--"
        Me.BtnMin.UseCompatibleTextRendering = True
        Me.BtnMin.UseVisualStyleBackColor = False
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(769, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.HSB
        Me.btn_exit.TabIndex = 89
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.lblFinYear)
        Me.PnlGrid.Controls.Add(Me.PictureBox1)
        Me.PnlGrid.Controls.Add(Me.ChkShowClose)
        Me.PnlGrid.Controls.Add(Me.ProgressBar1)
        Me.PnlGrid.Controls.Add(Me.BtnGrpBack)
        Me.PnlGrid.Controls.Add(Me.PnlGroupOpt)
        Me.PnlGrid.Controls.Add(Me.ChkShowAll)
        Me.PnlGrid.Controls.Add(Me.Label46)
        Me.PnlGrid.Controls.Add(Me.btnLanUpdate)
        Me.PnlGrid.Controls.Add(Me.btnLANSetup)
        Me.PnlGrid.Controls.Add(Me.btnRefFrnd)
        Me.PnlGrid.Controls.Add(Me.btnSuggestion)
        Me.PnlGrid.Controls.Add(Me.btnQuery)
        Me.PnlGrid.Controls.Add(Me.BtnRestore)
        Me.PnlGrid.Controls.Add(Me.BtnBackup)
        Me.PnlGrid.Controls.Add(Me.btnSetPasswd)
        Me.PnlGrid.Controls.Add(Me.btnNewUser)
        Me.PnlGrid.Controls.Add(Me.BtnSched)
        Me.PnlGrid.Controls.Add(Me.BtnLedger)
        Me.PnlGrid.Controls.Add(Me.BtnHelpTxt)
        Me.PnlGrid.Controls.Add(Me.TxtSearch)
        Me.PnlGrid.Controls.Add(Me.BtnProceed)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.BtnNew)
        Me.PnlGrid.Controls.Add(Me.BtnMod)
        Me.PnlGrid.Controls.Add(Me.BtnRem)
        Me.PnlGrid.Controls.Add(Me.BtnPrnt)
        Me.PnlGrid.Controls.Add(Me.BtnExit)
        Me.PnlGrid.Controls.Add(Me.BtnQry)
        Me.PnlGrid.Controls.Add(Me.Label25)
        Me.PnlGrid.Controls.Add(Me.DgCmpList)
        Me.PnlGrid.Controls.Add(Me.BtnAccSch)
        Me.PnlGrid.Controls.Add(Me.btnRectifyMaster)
        Me.PnlGrid.Controls.Add(Me.Label26)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E: \SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.PnlGrid.DbSourceType = CType(1, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlGrid.DbTableName = "Company"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DgCmpList
        Me.PnlGrid.Location = New System.Drawing.Point(0, 34)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(798, 564)
        Me.PnlGrid.TabIndex = 91
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(264, 445)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(73, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnQry
        '
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(340, 445)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(68, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ChkShowClose
        '
        Me.ChkShowClose.AutoSize = True
        Me.ChkShowClose.BackColor = System.Drawing.Color.White
        Me.ChkShowClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkShowClose.ForeColor = System.Drawing.Color.Black
        Me.ChkShowClose.Location = New System.Drawing.Point(40, 489)
        Me.ChkShowClose.Name = "ChkShowClose"
        Me.ChkShowClose.Size = New System.Drawing.Size(139, 18)
        Me.ChkShowClose.TabIndex = 561
        Me.ChkShowClose.Text = "Show Closed Company"
        Me.ChkShowClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkShowClose.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(340, 494)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(411, 14)
        Me.ProgressBar1.TabIndex = 560
        Me.ProgressBar1.Visible = False
        '
        'BtnGrpBack
        '
        Me.BtnGrpBack.BackColor = System.Drawing.Color.MistyRose
        Me.BtnGrpBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGrpBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGrpBack.FlatAppearance.BorderSize = 2
        Me.BtnGrpBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrpBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnGrpBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGrpBack.ImageKey = "(none)"
        Me.BtnGrpBack.Location = New System.Drawing.Point(753, 115)
        Me.BtnGrpBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGrpBack.Name = "BtnGrpBack"
        Me.BtnGrpBack.Size = New System.Drawing.Size(39, 26)
        Me.BtnGrpBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.HSB
        Me.BtnGrpBack.TabIndex = 559
        Me.BtnGrpBack.Text = "Back"
        Me.BtnGrpBack.UseVisualStyleBackColor = False
        Me.BtnGrpBack.Visible = False
        '
        'PnlGroupOpt
        '
        Me.PnlGroupOpt.Controls.Add(Me.RdGroupCmp)
        Me.PnlGroupOpt.Controls.Add(Me.RdDirCmpGrp)
        Me.PnlGroupOpt.Controls.Add(Me.RdGroup)
        Me.PnlGroupOpt.Controls.Add(Me.RdAll)
        Me.PnlGroupOpt.Controls.Add(Me.RdDirCmp)
        Me.PnlGroupOpt.Location = New System.Drawing.Point(202, 45)
        Me.PnlGroupOpt.Name = "PnlGroupOpt"
        Me.PnlGroupOpt.Size = New System.Drawing.Size(585, 29)
        Me.PnlGroupOpt.TabIndex = 558
        '
        'RdGroupCmp
        '
        Me.RdGroupCmp.AutoSize = True
        Me.RdGroupCmp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGroupCmp.Location = New System.Drawing.Point(272, 5)
        Me.RdGroupCmp.Name = "RdGroupCmp"
        Me.RdGroupCmp.Size = New System.Drawing.Size(115, 19)
        Me.RdGroupCmp.TabIndex = 356
        Me.RdGroupCmp.Text = "Group Company"
        Me.RdGroupCmp.UseVisualStyleBackColor = True
        '
        'RdDirCmpGrp
        '
        Me.RdDirCmpGrp.AutoSize = True
        Me.RdDirCmpGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDirCmpGrp.Location = New System.Drawing.Point(398, 5)
        Me.RdDirCmpGrp.Name = "RdDirCmpGrp"
        Me.RdDirCmpGrp.Size = New System.Drawing.Size(161, 19)
        Me.RdDirCmpGrp.TabIndex = 355
        Me.RdDirCmpGrp.Text = "Direct company or Group"
        Me.RdDirCmpGrp.UseVisualStyleBackColor = True
        '
        'RdGroup
        '
        Me.RdGroup.AutoSize = True
        Me.RdGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGroup.Location = New System.Drawing.Point(202, 5)
        Me.RdGroup.Name = "RdGroup"
        Me.RdGroup.Size = New System.Drawing.Size(59, 19)
        Me.RdGroup.TabIndex = 354
        Me.RdGroup.Text = "Group"
        Me.RdGroup.UseVisualStyleBackColor = True
        '
        'RdAll
        '
        Me.RdAll.AutoSize = True
        Me.RdAll.Checked = True
        Me.RdAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAll.Location = New System.Drawing.Point(25, 5)
        Me.RdAll.Name = "RdAll"
        Me.RdAll.Size = New System.Drawing.Size(38, 19)
        Me.RdAll.TabIndex = 353
        Me.RdAll.TabStop = True
        Me.RdAll.Text = "All"
        Me.RdAll.UseVisualStyleBackColor = True
        '
        'RdDirCmp
        '
        Me.RdDirCmp.AutoSize = True
        Me.RdDirCmp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDirCmp.Location = New System.Drawing.Point(74, 5)
        Me.RdDirCmp.Name = "RdDirCmp"
        Me.RdDirCmp.Size = New System.Drawing.Size(110, 19)
        Me.RdDirCmp.TabIndex = 352
        Me.RdDirCmp.Text = "Direct company"
        Me.RdDirCmp.UseVisualStyleBackColor = True
        '
        'ChkShowAll
        '
        Me.ChkShowAll.AutoSize = True
        Me.ChkShowAll.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChkShowAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkShowAll.ForeColor = System.Drawing.Color.Black
        Me.ChkShowAll.Location = New System.Drawing.Point(701, 85)
        Me.ChkShowAll.Name = "ChkShowAll"
        Me.ChkShowAll.Size = New System.Drawing.Size(91, 19)
        Me.ChkShowAll.TabIndex = 550
        Me.ChkShowAll.Text = "Clear Query"
        Me.ChkShowAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkShowAll.UseVisualStyleBackColor = False
        Me.ChkShowAll.Visible = False
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.MintCream
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Comic Sans MS", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(13, 11)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(180, 57)
        Me.Label46.TabIndex = 408
        Me.Label46.Text = "VALRILIO"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLanUpdate
        '
        Me.btnLanUpdate.BackColor = System.Drawing.Color.White
        Me.btnLanUpdate.Location = New System.Drawing.Point(345, 522)
        Me.btnLanUpdate.Name = "btnLanUpdate"
        Me.btnLanUpdate.Size = New System.Drawing.Size(53, 40)
        Me.btnLanUpdate.TabIndex = 407
        Me.btnLanUpdate.Text = "LAN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Update"
        Me.btnLanUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnLanUpdate.UseVisualStyleBackColor = False
        '
        'btnLANSetup
        '
        Me.btnLANSetup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLANSetup.Location = New System.Drawing.Point(289, 522)
        Me.btnLANSetup.Name = "btnLANSetup"
        Me.btnLANSetup.Size = New System.Drawing.Size(53, 40)
        Me.btnLANSetup.TabIndex = 406
        Me.btnLANSetup.Text = "LAN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setup"
        Me.btnLANSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnLANSetup.UseVisualStyleBackColor = False
        '
        'btnRefFrnd
        '
        Me.btnRefFrnd.BackColor = System.Drawing.Color.White
        Me.btnRefFrnd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefFrnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefFrnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRefFrnd.Location = New System.Drawing.Point(135, 534)
        Me.btnRefFrnd.Name = "btnRefFrnd"
        Me.btnRefFrnd.Size = New System.Drawing.Size(93, 28)
        Me.btnRefFrnd.TabIndex = 405
        Me.btnRefFrnd.Text = "Refer a Friend"
        Me.btnRefFrnd.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRefFrnd.UseVisualStyleBackColor = False
        '
        'btnSuggestion
        '
        Me.btnSuggestion.BackColor = System.Drawing.Color.White
        Me.btnSuggestion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSuggestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuggestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSuggestion.Location = New System.Drawing.Point(60, 534)
        Me.btnSuggestion.Name = "btnSuggestion"
        Me.btnSuggestion.Size = New System.Drawing.Size(73, 28)
        Me.btnSuggestion.TabIndex = 404
        Me.btnSuggestion.Text = "Suggetion"
        Me.btnSuggestion.UseVisualStyleBackColor = False
        '
        'btnQuery
        '
        Me.btnQuery.BackColor = System.Drawing.Color.White
        Me.btnQuery.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuery.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnQuery.Location = New System.Drawing.Point(7, 534)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(51, 28)
        Me.btnQuery.TabIndex = 403
        Me.btnQuery.Text = "Query"
        Me.btnQuery.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnQuery.UseVisualStyleBackColor = False
        '
        'BtnRestore
        '
        Me.BtnRestore.BackColor = System.Drawing.Color.White
        Me.BtnRestore.Image = CType(resources.GetObject("BtnRestore.Image"), System.Drawing.Image)
        Me.BtnRestore.Location = New System.Drawing.Point(490, 445)
        Me.BtnRestore.Name = "BtnRestore"
        Me.BtnRestore.Size = New System.Drawing.Size(76, 40)
        Me.BtnRestore.TabIndex = 397
        Me.BtnRestore.Text = "Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Restore"
        Me.BtnRestore.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRestore.UseVisualStyleBackColor = False
        '
        'BtnBackup
        '
        Me.BtnBackup.BackColor = System.Drawing.Color.White
        Me.BtnBackup.Image = CType(resources.GetObject("BtnBackup.Image"), System.Drawing.Image)
        Me.BtnBackup.Location = New System.Drawing.Point(411, 445)
        Me.BtnBackup.Name = "BtnBackup"
        Me.BtnBackup.Size = New System.Drawing.Size(76, 40)
        Me.BtnBackup.TabIndex = 396
        Me.BtnBackup.Text = "Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Backup"
        Me.BtnBackup.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBackup.UseVisualStyleBackColor = False
        '
        'btnSetPasswd
        '
        Me.btnSetPasswd.BackColor = System.Drawing.Color.White
        Me.btnSetPasswd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetPasswd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSetPasswd.Image = CType(resources.GetObject("btnSetPasswd.Image"), System.Drawing.Image)
        Me.btnSetPasswd.Location = New System.Drawing.Point(569, 445)
        Me.btnSetPasswd.Name = "btnSetPasswd"
    End Sub

End Class
End Namespace
