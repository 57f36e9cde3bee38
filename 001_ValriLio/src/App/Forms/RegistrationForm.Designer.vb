Namespace App.Forms
Partial Class RegistrationForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StylishButton3 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtdailNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbShortName = New System.Windows.Forms.ComboBox()
        Me.txtEmail = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.StylishButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtFileN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPinCode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPersonInCharge = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtCity = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGstno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtbranch = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbArea = New System.Windows.Forms.ComboBox()
        Me.txtHo_Cin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtEmpCode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cmbSuplierCategory = New System.Windows.Forms.ComboBox()
        Me.txtBankName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtTransportName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CmbDetainer = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.StylishButton4 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.dtpFSSAIEXPDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.txtPanNo = New myGTOOL.Tools.MyTextbox()
        Me.txtFSSAINo = New myGTOOL.Tools.MyTextbox()
        Me.cmbState = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtLabourCode = New myGTOOL.Tools.MyTextbox()
        Me.txtAccountNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.P9 = New System.Windows.Forms.Panel()
        Me.txtRefCode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.FSSAIImport = New System.Windows.Forms.Button()
        Me.FSSAIview = New System.Windows.Forms.Button()
        Me.P11 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.P13 = New System.Windows.Forms.Panel()
        Me.btnHideP13 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtHoAdd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtwarrantyInterval = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtLinkerID = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtBlockageDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtBlockageDate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtpDealerAgreement = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.btnChangeCatg = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnCancelCatg = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.cmbWarrantyType = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.BtnHideP3 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.pnlAgreementLogo = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.P4.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P9.SuspendLayout()
        Me.P11.SuspendLayout()
        Me.P13.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = Localization.StringTable.Label1Name()
        Me.Label1.Size = New System.Drawing.Size(735, 38)
        Me.Label1.TabIndex = 302
        Me.Label1.Text = Localization.StringTable.GetCachedString26781()
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton3
        '
        Me.StylishButton3.BackColor = System.Drawing.Color.White
        Me.StylishButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StylishButton3.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton3.FlatAppearance.BorderSize = 0
        Me.StylishButton3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StylishButton3.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton3.ForeColor = System.Drawing.Color.Red
        Me.StylishButton3.Location = New System.Drawing.Point(704, 5)
        Me.StylishButton3.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton3.Name = Localization.StringTable.StylishButton3Name()
        Me.StylishButton3.Size = New System.Drawing.Size(26, 26)
        Me.StylishButton3.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SecondryImgButton
        Me.StylishButton3.TabIndex = 303
        Me.StylishButton3.TabStop = False
        Me.StylishButton3.Text = Localization.StringTable.MarkText()
        Me.StylishButton3.UseVisualStyleBackColor = False
        '
        'txtdailNo
        '
        Me.txtdailNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtdailNo.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtdailNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtdailNo.AllowHelp = False
        Me.txtdailNo.AllowsNegative = False
        Me.txtdailNo.AllowsSpaces = True
        Me.txtdailNo.AllowType = False
        Me.txtdailNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.uCase
        Me.txtdailNo.CharCase = True
        Me.txtdailNo.conStr = Nothing
        Me.txtdailNo.DecimalsPlaces = CType(0, Short)
        Me.txtdailNo.EnableHelpButton = False
        Me.txtdailNo.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdailNo.ForeColor = System.Drawing.Color.Black
        Me.txtdailNo.HasParentCntrl = True
        Me.txtdailNo.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtdailNo.HelpImage = Nothing
        Me.txtdailNo.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtdailNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtdailNo.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtdailNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtdailNo.Location = New System.Drawing.Point(111, 248)
        Me.txtdailNo.MaxLength = 100
        Me.txtdailNo.MaxValue = 999999999999999.0R
        Me.txtdailNo.MinValue = 0R
        Me.txtdailNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fEmail
        Me.txtdailNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtdailNo.Name = Localization.StringTable.CachedString688()
        Me.txtdailNo.OpenHelpUp = False
        Me.txtdailNo.PinCode = False
        Me.txtdailNo.Size = New System.Drawing.Size(348, 21)
        Me.txtdailNo.TabIndex = 12
        Me.txtdailNo.TableName = Localization.StringTable.BlankText()
        '
        'cmbShortName
        '
        Me.cmbShortName.BackColor = System.Drawing.Color.White
        Me.cmbShortName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShortName.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShortName.FormattingEnabled = True
        Me.cmbShortName.Items.AddRange(New Object() {Localization.StringTable.GetCachedText12693(), Localization.StringTable.GetCachedText12694(), Localization.StringTable.GetCachedText12695(), Localization.StringTable.GetCachedText12696(), Localization.StringTable.GetCachedText12697(), Localization.StringTable.GetCachedText12698(), Localization.StringTable.LazyString2106(), Localization.StringTable.DecodedText3283()})
        Me.cmbShortName.Location = New System.Drawing.Point(111, 34)
        Me.cmbShortName.Name = Localization.StringTable.GetCachedText12699()
        Me.cmbShortName.Size = New System.Drawing.Size(185, 23)
        Me.cmbShortName.TabIndex = 2
        '
        'txtEmail
        '
        Me.txtEmail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEmail.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtEmail.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEmail.AllowHelp = False
        Me.txtEmail.AllowsNegative = False
        Me.txtEmail.AllowsSpaces = True
        Me.txtEmail.AllowType = False
        Me.txtEmail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.uCase
        Me.txtEmail.CharCase = True
        Me.txtEmail.conStr = Nothing
        Me.txtEmail.DecimalsPlaces = CType(0, Short)
        Me.txtEmail.EnableHelpButton = False
        Me.txtEmail.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.HasParentCntrl = True
        Me.txtEmail.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtEmail.HelpImage = Nothing
        Me.txtEmail.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtEmail.InActiveBackColor = System.Drawing.Color.White
        Me.txtEmail.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtEmail.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEmail.Location = New System.Drawing.Point(133, 28)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.MaxValue = 999999999999999.0R
        Me.txtEmail.MinValue = 0R
        Me.txtEmail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtEmail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtEmail.Name = Localization.StringTable.GetCachedString26782()
        Me.txtEmail.OpenHelpUp = False
        Me.txtEmail.PinCode = False
        Me.txtEmail.Size = New System.Drawing.Size(146, 21)
        Me.txtEmail.TabIndex = 16
        Me.txtEmail.TableName = Localization.StringTable.BlankText()
        Me.txtEmail.Visible = False
        '
        'StylishButton2
        '
        Me.StylishButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StylishButton2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton2.FlatAppearance.BorderSize = 2
        Me.StylishButton2.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton2.ForeColor = System.Drawing.Color.Maroon
        Me.StylishButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StylishButton2.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.StylishButton2.Location = New System.Drawing.Point(647, 371)
        Me.StylishButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton2.Name = Localization.StringTable.CachedString631()
        Me.StylishButton2.Size = New System.Drawing.Size(76, 46)
        Me.StylishButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SecondryImgButton
        Me.StylishButton2.TabIndex = 20
        Me.StylishButton2.Text = Localization.StringTable.GetCachedText12650()
        Me.StylishButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton2.UseVisualStyleBackColor = False
        '
        'txtFileN
        '
        Me.txtFileN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFileN.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtFileN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFileN.AllowHelp = False
        Me.txtFileN.AllowsNegative = False
        Me.txtFileN.AllowsSpaces = True
        Me.txtFileN.AllowType = False
        Me.txtFileN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtFileN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFileN.CharCase = False
        Me.txtFileN.conStr = Nothing
        Me.txtFileN.DecimalsPlaces = CType(0, Short)
        Me.txtFileN.EnableHelpButton = False
        Me.txtFileN.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileN.ForeColor = System.Drawing.Color.Black
        Me.txtFileN.HasParentCntrl = True
        Me.txtFileN.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtFileN.HelpImage = Nothing
        Me.txtFileN.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtFileN.InActiveBackColor = System.Drawing.Color.White
        Me.txtFileN.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtFileN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFileN.Location = New System.Drawing.Point(111, 64)
        Me.txtFileN.MaxLength = 50
        Me.txtFileN.MaxValue = 999999999999999.0R
        Me.txtFileN.MinValue = 0R
        Me.txtFileN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtFileN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtFileN.Name = Localization.StringTable.GetCachedText12651()
        Me.txtFileN.OpenHelpUp = False
        Me.txtFileN.PinCode = False
        Me.txtFileN.Size = New System.Drawing.Size(348, 21)
        Me.txtFileN.TabIndex = 4
        Me.txtFileN.TableName = Localization.StringTable.BlankText()
        '
        'txtAdd1
        '
        Me.txtAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAdd1.ActiveFont = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAdd1.AllowHelp = False
        Me.txtAdd1.AllowsNegative = False
        Me.txtAdd1.AllowsSpaces = True
        Me.txtAdd1.AllowType = False
        Me.txtAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtAdd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdd1.CharCase = False
        Me.txtAdd1.conStr = Nothing
        Me.txtAdd1.DecimalsPlaces = CType(0, Short)
        Me.txtAdd1.EnableHelpButton = False
        Me.txtAdd1.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd1.ForeColor = System.Drawing.Color.Black
        Me.txtAdd1.HasParentCntrl = True
        Me.txtAdd1.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtAdd1.HelpImage = Nothing
        Me.txtAdd1.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.txtAdd1.InActiveFont = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!)
        Me.txtAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAdd1.Location = New System.Drawing.Point(111, 9)
        Me.txtAdd1.MaxLength = 75
        Me.txtAdd1.MaxValue = 999999999999999.0R
        Me.txtAdd1.MinValue = 0R
        Me.txtAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtAdd1.Name = Localization.StringTable.GetCachedText12701()
        Me.txtAdd1.OpenHelpUp = False
        Me.txtAdd1.PinCode = False
        Me.txtAdd1.Size = New System.Drawing.Size(348, 21)
        Me.txtAdd1.TabIndex = 1
        Me.txtAdd1.TableName = Localization.StringTable.BlankText()
        '
        'txtPinCode
        '
        Me.txtPinCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPinCode.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtPinCode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPinCode.AllowHelp = False
        Me.txtPinCode.AllowsNegative = False
        Me.txtPinCode.AllowsSpaces = True
        Me.txtPinCode.AllowType = False
        Me.txtPinCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtPinCode.CharCase = True
        Me.txtPinCode.conStr = Nothing
        Me.txtPinCode.DecimalsPlaces = CType(0, Short)
        Me.txtPinCode.EnableHelpButton = False
        Me.txtPinCode.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPinCode.ForeColor = System.Drawing.Color.Black
        Me.txtPinCode.HasParentCntrl = True
        Me.txtPinCode.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtPinCode.HelpImage = Nothing
        Me.txtPinCode.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtPinCode.InActiveBackColor = System.Drawing.Color.White
        Me.txtPinCode.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtPinCode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPinCode.Location = New System.Drawing.Point(111, 274)
        Me.txtPinCode.MaxLength = 10
        Me.txtPinCode.MaxValue = 999999999999999.0R
        Me.txtPinCode.MinValue = 0R
        Me.txtPinCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fText
        Me.txtPinCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtPinCode.Name = Localization.StringTable.GetCachedText12652()
        Me.txtPinCode.OpenHelpUp = False
        Me.txtPinCode.PinCode = False
        Me.txtPinCode.Size = New System.Drawing.Size(144, 21)
        Me.txtPinCode.TabIndex = 13
        Me.txtPinCode.TableName = Localization.StringTable.BlankText()
        Me.txtPinCode.Text = Localization.StringTable.DefaultNumberText()
        Me.txtPinCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPersonInCharge
        '
        Me.txtPersonInCharge.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPersonInCharge.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtPersonInCharge.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPersonInCharge.AllowHelp = False
        Me.txtPersonInCharge.AllowsNegative = False
        Me.txtPersonInCharge.AllowsSpaces = True
        Me.txtPersonInCharge.AllowType = False
        Me.txtPersonInCharge.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtPersonInCharge.CharCase = True
        Me.txtPersonInCharge.conStr = Nothing
        Me.txtPersonInCharge.DecimalsPlaces = CType(0, Short)
        Me.txtPersonInCharge.EnableHelpButton = False
        Me.txtPersonInCharge.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPersonInCharge.ForeColor = System.Drawing.Color.Black
        Me.txtPersonInCharge.HasParentCntrl = True
        Me.txtPersonInCharge.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtPersonInCharge.HelpImage = Nothing
        Me.txtPersonInCharge.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtPersonInCharge.InActiveBackColor = System.Drawing.Color.White
        Me.txtPersonInCharge.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtPersonInCharge.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPersonInCharge.Location = New System.Drawing.Point(325, 274)
        Me.txtPersonInCharge.MaxLength = 15
        Me.txtPersonInCharge.MaxValue = 999999999999999.0R
        Me.txtPersonInCharge.MinValue = 0R
        Me.txtPersonInCharge.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtPersonInCharge.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtPersonInCharge.Name = Localization.StringTable.StringAt24004()
        Me.txtPersonInCharge.OpenHelpUp = False
        Me.txtPersonInCharge.PinCode = False
        Me.txtPersonInCharge.Size = New System.Drawing.Size(135, 21)
        Me.txtPersonInCharge.TabIndex = 14
        Me.txtPersonInCharge.TableName = Localization.StringTable.BlankText()
        '
        'txtRemark
        '
        Me.txtRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRemark.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRemark.AllowHelp = False
        Me.txtRemark.AllowsNegative = False
        Me.txtRemark.AllowsSpaces = True
        Me.txtRemark.AllowType = False
        Me.txtRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtRemark.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemark.CharCase = False
        Me.txtRemark.conStr = Nothing
        Me.txtRemark.DecimalsPlaces = CType(0, Short)
        Me.txtRemark.EnableHelpButton = False
        Me.txtRemark.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemark.ForeColor = System.Drawing.Color.Black
        Me.txtRemark.HasParentCntrl = True
        Me.txtRemark.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtRemark.HelpImage = Nothing
        Me.txtRemark.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtRemark.InActiveBackColor = System.Drawing.Color.White
        Me.txtRemark.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRemark.Location = New System.Drawing.Point(396, 221)
        Me.txtRemark.MaxLength = 6
        Me.txtRemark.MaxValue = 999999999999999.0R
        Me.txtRemark.MinValue = 0R
        Me.txtRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fText
        Me.txtRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtRemark.Name = Localization.StringTable.GetString23875()
        Me.txtRemark.OpenHelpUp = False
        Me.txtRemark.PinCode = True
        Me.txtRemark.Size = New System.Drawing.Size(63, 21)
        Me.txtRemark.TabIndex = 11
        Me.txtRemark.TableName = Localization.StringTable.BlankText()
        '
        'txtCity
        '
        Me.txtCity.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCity.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtCity.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCity.AllowHelp = False
        Me.txtCity.AllowsNegative = False
        Me.txtCity.AllowsSpaces = True
        Me.txtCity.AllowType = False
        Me.txtCity.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCity.CharCase = False
        Me.txtCity.conStr = Nothing
        Me.txtCity.DecimalsPlaces = CType(0, Short)
        Me.txtCity.EnableHelpButton = False
        Me.txtCity.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.ForeColor = System.Drawing.Color.Black
        Me.txtCity.HasParentCntrl = True
        Me.txtCity.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtCity.HelpImage = Nothing
        Me.txtCity.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtCity.InActiveBackColor = System.Drawing.Color.White
        Me.txtCity.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtCity.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCity.Location = New System.Drawing.Point(111, 139)
        Me.txtCity.MaxLength = 50
        Me.txtCity.MaxValue = 999999999999999.0R
        Me.txtCity.MinValue = 0R
        Me.txtCity.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtCity.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtCity.Name = Localization.StringTable.GetString23876()
        Me.txtCity.OpenHelpUp = False
        Me.txtCity.PinCode = False
        Me.txtCity.Size = New System.Drawing.Size(348, 21)
        Me.txtCity.TabIndex = 7
        Me.txtCity.TableName = Localization.StringTable.BlankText()
        '
        'txtGstno
        '
        Me.txtGstno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGstno.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtGstno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGstno.AllowHelp = False
        Me.txtGstno.AllowsNegative = False
        Me.txtGstno.AllowsSpaces = True
        Me.txtGstno.AllowType = False
        Me.txtGstno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtGstno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGstno.CharCase = False
        Me.txtGstno.conStr = Nothing
        Me.txtGstno.DecimalsPlaces = CType(0, Short)
        Me.txtGstno.EnableHelpButton = False
        Me.txtGstno.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGstno.ForeColor = System.Drawing.Color.Black
        Me.txtGstno.HasParentCntrl = True
        Me.txtGstno.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtGstno.HelpImage = Nothing
        Me.txtGstno.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtGstno.InActiveBackColor = System.Drawing.Color.White
        Me.txtGstno.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtGstno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGstno.Location = New System.Drawing.Point(111, 115)
        Me.txtGstno.MaxLength = 50
        Me.txtGstno.MaxValue = 999999999999999.0R
        Me.txtGstno.MinValue = 0R
        Me.txtGstno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtGstno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtGstno.Name = Localization.StringTable.GetString23877()
        Me.txtGstno.OpenHelpUp = False
        Me.txtGstno.PinCode = False
        Me.txtGstno.Size = New System.Drawing.Size(348, 21)
        Me.txtGstno.TabIndex = 6
        Me.txtGstno.TableName = Localization.StringTable.BlankText()
        '
        'txtbranch
        '
        Me.txtbranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtbranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtbranch.BackColor = System.Drawing.Color.White
        Me.txtbranch.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbranch.FormattingEnabled = True
        Me.txtbranch.Location = New System.Drawing.Point(111, 163)
        Me.txtbranch.MaxLength = 50
        Me.txtbranch.Name = Localization.StringTable.BranchBoxName()
        Me.txtbranch.Size = New System.Drawing.Size(348, 23)
        Me.txtbranch.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(264, 277)
        Me.Label24.Name = Localization.StringTable.Label24Name()
        Me.Label24.Size = New System.Drawing.Size(55, 15)
        Me.Label24.TabIndex = 309
        Me.Label24.Text = Localization.StringTable.GetCachedString26783()
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(356, 224)
        Me.Label25.Name = Localization.StringTable.Label25Name()
        Me.Label25.Size = New System.Drawing.Size(28, 15)
        Me.Label25.TabIndex = 307
        Me.Label25.Text = Localization.StringTable.GetString23878()
        '
        'cmbArea
        '
        Me.cmbArea.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbArea.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbArea.BackColor = System.Drawing.Color.White
        Me.cmbArea.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbArea.FormattingEnabled = True
        Me.cmbArea.Location = New System.Drawing.Point(111, 191)
        Me.cmbArea.MaxLength = 50
        Me.cmbArea.Name = Localization.StringTable.CachedString670()
        Me.cmbArea.Size = New System.Drawing.Size(348, 23)
        Me.cmbArea.TabIndex = 9
        '
        'txtHo_Cin
        '
        Me.txtHo_Cin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtHo_Cin.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtHo_Cin.ActiveForeColor = System.Drawing.Color.Black
        Me.txtHo_Cin.AllowHelp = False
        Me.txtHo_Cin.AllowsNegative = False
        Me.txtHo_Cin.AllowsSpaces = True
        Me.txtHo_Cin.AllowType = False
        Me.txtHo_Cin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtHo_Cin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHo_Cin.CharCase = False
        Me.txtHo_Cin.conStr = Nothing
        Me.txtHo_Cin.DecimalsPlaces = CType(0, Short)
        Me.txtHo_Cin.EnableHelpButton = False
        Me.txtHo_Cin.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHo_Cin.ForeColor = System.Drawing.Color.Black
        Me.txtHo_Cin.HasParentCntrl = True
        Me.txtHo_Cin.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtHo_Cin.HelpImage = Nothing
        Me.txtHo_Cin.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtHo_Cin.InActiveBackColor = System.Drawing.Color.White
        Me.txtHo_Cin.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtHo_Cin.InActiveForeColor = System.Drawing.Color.Black
        Me.txtHo_Cin.Location = New System.Drawing.Point(302, 36)
        Me.txtHo_Cin.MaxLength = 50
        Me.txtHo_Cin.MaxValue = 999999999999999.0R
        Me.txtHo_Cin.MinValue = 0R
        Me.txtHo_Cin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtHo_Cin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtHo_Cin.Name = Localization.StringTable.GetCachedString26784()
        Me.txtHo_Cin.OpenHelpUp = False
        Me.txtHo_Cin.PinCode = False
        Me.txtHo_Cin.Size = New System.Drawing.Size(158, 21)
        Me.txtHo_Cin.TabIndex = 3
        Me.txtHo_Cin.TableName = Localization.StringTable.BlankText()
        '
        'txtEmpCode
        '
        Me.txtEmpCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEmpCode.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtEmpCode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEmpCode.AllowHelp = False
        Me.txtEmpCode.AllowsNegative = False
        Me.txtEmpCode.AllowsSpaces = True
        Me.txtEmpCode.AllowType = False
        Me.txtEmpCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtEmpCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmpCode.CharCase = False
        Me.txtEmpCode.conStr = Nothing
        Me.txtEmpCode.DecimalsPlaces = CType(0, Short)
        Me.txtEmpCode.EnableHelpButton = False
        Me.txtEmpCode.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpCode.ForeColor = System.Drawing.Color.Black
        Me.txtEmpCode.HasParentCntrl = True
        Me.txtEmpCode.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtEmpCode.HelpImage = Nothing
        Me.txtEmpCode.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtEmpCode.InActiveBackColor = System.Drawing.Color.White
        Me.txtEmpCode.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtEmpCode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEmpCode.Location = New System.Drawing.Point(111, 89)
        Me.txtEmpCode.MaxLength = 50
        Me.txtEmpCode.MaxValue = 999999999999999.0R
        Me.txtEmpCode.MinValue = 0R
        Me.txtEmpCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtEmpCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtEmpCode.Name = Localization.StringTable.GetCachedText12653()
        Me.txtEmpCode.OpenHelpUp = False
        Me.txtEmpCode.PinCode = False
        Me.txtEmpCode.Size = New System.Drawing.Size(348, 21)
        Me.txtEmpCode.TabIndex = 5
        Me.txtEmpCode.TableName = Localization.StringTable.BlankText()
        '
        'cmbSuplierCategory
        '
        Me.cmbSuplierCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSuplierCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSuplierCategory.BackColor = System.Drawing.Color.White
        Me.cmbSuplierCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSuplierCategory.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSuplierCategory.FormattingEnabled = True
        Me.cmbSuplierCategory.Location = New System.Drawing.Point(111, 219)
        Me.cmbSuplierCategory.MaxLength = 50
        Me.cmbSuplierCategory.Name = Localization.StringTable.CachedString650()
        Me.cmbSuplierCategory.Size = New System.Drawing.Size(232, 23)
        Me.cmbSuplierCategory.TabIndex = 10
        '
        'txtBankName
        '
        Me.txtBankName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBankName.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtBankName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBankName.AllowHelp = False
        Me.txtBankName.AllowsNegative = False
        Me.txtBankName.AllowsSpaces = True
        Me.txtBankName.AllowType = False
        Me.txtBankName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.uCase
        Me.txtBankName.CharCase = True
        Me.txtBankName.conStr = Nothing
        Me.txtBankName.DecimalsPlaces = CType(0, Short)
        Me.txtBankName.EnableHelpButton = False
        Me.txtBankName.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankName.ForeColor = System.Drawing.Color.Black
        Me.txtBankName.HasParentCntrl = True
        Me.txtBankName.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtBankName.HelpImage = Nothing
        Me.txtBankName.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtBankName.InActiveBackColor = System.Drawing.Color.White
        Me.txtBankName.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtBankName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBankName.Location = New System.Drawing.Point(315, 31)
        Me.txtBankName.MaxLength = 100
        Me.txtBankName.MaxValue = 999999999999999.0R
        Me.txtBankName.MinValue = 0R
        Me.txtBankName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtBankName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtBankName.Name = Localization.StringTable.GetCachedString26785()
        Me.txtBankName.OpenHelpUp = False
        Me.txtBankName.PinCode = False
        Me.txtBankName.Size = New System.Drawing.Size(146, 21)
        Me.txtBankName.TabIndex = 17
        Me.txtBankName.TableName = Localization.StringTable.BlankText()
        Me.txtBankName.Visible = False
        '
        'txtTransportName
        '
        Me.txtTransportName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTransportName.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtTransportName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTransportName.AllowHelp = False
        Me.txtTransportName.AllowsNegative = False
        Me.txtTransportName.AllowsSpaces = True
        Me.txtTransportName.AllowType = False
        Me.txtTransportName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.uCase
        Me.txtTransportName.CharCase = True
        Me.txtTransportName.conStr = Nothing
        Me.txtTransportName.DecimalsPlaces = CType(0, Short)
        Me.txtTransportName.EnableHelpButton = False
        Me.txtTransportName.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportName.ForeColor = System.Drawing.Color.Black
        Me.txtTransportName.HasParentCntrl = True
        Me.txtTransportName.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtTransportName.HelpImage = Nothing
        Me.txtTransportName.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtTransportName.InActiveBackColor = System.Drawing.Color.White
        Me.txtTransportName.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtTransportName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTransportName.Location = New System.Drawing.Point(481, 31)
        Me.txtTransportName.MaxLength = 100
        Me.txtTransportName.MaxValue = 999999999999999.0R
        Me.txtTransportName.MinValue = 0R
        Me.txtTransportName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtTransportName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtTransportName.Name = Localization.StringTable.GetCachedString26786()
        Me.txtTransportName.OpenHelpUp = False
        Me.txtTransportName.PinCode = False
        Me.txtTransportName.Size = New System.Drawing.Size(146, 21)
        Me.txtTransportName.TabIndex = 18
        Me.txtTransportName.TableName = Localization.StringTable.BlankText()
        Me.txtTransportName.Visible = False
        '
        'CmbDetainer
        '
        Me.CmbDetainer.BackColor = System.Drawing.Color.White
        Me.CmbDetainer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDetainer.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDetainer.FormattingEnabled = True
        Me.CmbDetainer.Items.AddRange(New Object() {Localization.StringTable.DetainerItem1(), Localization.StringTable.DetainerItem2(), Localization.StringTable.DetainerItem3(), Localization.StringTable.GetCachedString26787(), Localization.StringTable.GetCachedString26788(), Localization.StringTable.GetCachedString26789(), Localization.StringTable.GetCachedString26790(), Localization.StringTable.GetCachedString26791(), Localization.StringTable.GetCachedString26792(), Localization.StringTable.GetCachedString26793(), Localization.StringTable.GetCachedString26794()})
        Me.CmbDetainer.Location = New System.Drawing.Point(548, 8)
        Me.CmbDetainer.Name = Localization.StringTable.GetCachedText12649()
        Me.CmbDetainer.Size = New System.Drawing.Size(129, 23)
        Me.CmbDetainer.TabIndex = 15
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(475, 11)
        Me.Label20.Name = Localization.StringTable.Label20Name()
        Me.Label20.Size = New System.Drawing.Size(62, 15)
        Me.Label20.TabIndex = 328
        Me.Label20.Text = Localization.StringTable.GetCachedText12656()
        '
        'StylishButton4
        '
        Me.StylishButton4.BackColor = System.Drawing.Color.White
        Me.StylishButton4.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton4.FlatAppearance.BorderSize = 2
        Me.StylishButton4.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton4.ForeColor = System.Drawing.Color.Black
        Me.StylishButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StylishButton4.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.StylishButton4.Location = New System.Drawing.Point(565, 371)
        Me.StylishButton4.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton4.Name = Localization.StringTable.GetCachedString2716()
        Me.StylishButton4.Size = New System.Drawing.Size(71, 46)
        Me.StylishButton4.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SecondryImgButton
        Me.StylishButton4.TabIndex = 21
        Me.StylishButton4.Text = Localization.StringTable.GetCachedText12648()
        Me.StylishButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton4.UseVisualStyleBackColor = False
        '
        'dtpFSSAIEXPDATE
        '
        Me.dtpFSSAIEXPDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtpFSSAIEXPDATE.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpFSSAIEXPDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.dtpFSSAIEXPDATE.AllowBlank = True
        Me.dtpFSSAIEXPDATE.CalOnUp = False
        Me.dtpFSSAIEXPDATE.calVisible = True
        Me.dtpFSSAIEXPDATE.ForeColor = System.Drawing.Color.Black
        Me.dtpFSSAIEXPDATE.InActiveBackColor = System.Drawing.Color.White
        Me.dtpFSSAIEXPDATE.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpFSSAIEXPDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.dtpFSSAIEXPDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtpFSSAIEXPDATE.Location = New System.Drawing.Point(548, 36)
        Me.dtpFSSAIEXPDATE.Mask = Localization.StringTable.DateMask()
        Me.dtpFSSAIEXPDATE.MaxDate = New Date(0L)
        Me.dtpFSSAIEXPDATE.MinDate = New Date(0L)
        Me.dtpFSSAIEXPDATE.Name = Localization.StringTable.GetCachedText12655()
        Me.dtpFSSAIEXPDATE.ShowCalButton = True
        Me.dtpFSSAIEXPDATE.Size = New System.Drawing.Size(65, 20)
        Me.dtpFSSAIEXPDATE.TabIndex = 19
        Me.dtpFSSAIEXPDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtpFSSAIEXPDATE.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtpFSSAIEXPDATE.ValidatingType = GetType(Date)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(475, 39)
        Me.Label26.Name = Localization.StringTable.CachedString411()
        Me.Label26.Size = New System.Drawing.Size(33, 15)
        Me.Label26.TabIndex = 331
        Me.Label26.Text = Localization.StringTable.ShortLabelText()
        '
        'P4
        '
        Me.P4.BackColor = System.Drawing.Color.White
        Me.P4.Controls.Add(Me.P1)
        Me.P4.Controls.Add(Me.txtAccountNo)
        Me.P4.Controls.Add(Me.Label17)
        Me.P4.Controls.Add(Me.dtpFSSAIEXPDATE)
        Me.P4.Controls.Add(Me.Label26)
        Me.P4.Controls.Add(Me.CmbDetainer)
        Me.P4.Controls.Add(Me.Label20)
        Me.P4.Controls.Add(Me.cmbSuplierCategory)
        Me.P4.Controls.Add(Me.txtHo_Cin)
        Me.P4.Controls.Add(Me.txtdailNo)
        Me.P4.Controls.Add(Me.cmbShortName)
        Me.P4.Controls.Add(Me.txtFileN)
        Me.P4.Controls.Add(Me.txtAdd1)
        Me.P4.Controls.Add(Me.txtPinCode)
        Me.P4.Controls.Add(Me.txtPersonInCharge)
        Me.P4.Controls.Add(Me.txtRemark)
        Me.P4.Controls.Add(Me.txtCity)
        Me.P4.Controls.Add(Me.txtGstno)
        Me.P4.Controls.Add(Me.txtbranch)
        Me.P4.Controls.Add(Me.Label24)
        Me.P4.Controls.Add(Me.Label25)
        Me.P4.Controls.Add(Me.cmbArea)
        Me.P4.Controls.Add(Me.txtEmpCode)
        Me.P4.Controls.Add(Me.Label2)
        Me.P4.Controls.Add(Me.Label3)
        Me.P4.Controls.Add(Me.Label6)
        Me.P4.Controls.Add(Me.Label7)
        Me.P4.Controls.Add(Me.Label10)
        Me.P4.Controls.Add(Me.Label11)
        Me.P4.Controls.Add(Me.Label27)
        Me.P4.Controls.Add(Me.Label12)
        Me.P4.Controls.Add(Me.Label39)
        Me.P4.Controls.Add(Me.Label5)
        Me.P4.Controls.Add(Me.Label23)
        Me.P4.Location = New System.Drawing.Point(4, 40)
        Me.P4.Name = Localization.StringTable.GetCachedText12813()
        Me.P4.Size = New System.Drawing.Size(729, 317)
        Me.P4.TabIndex = 332
        '
        'P1
        '
        Me.P1.Controls.Add(Me.txtPanNo)
        Me.P1.Controls.Add(Me.txtFSSAINo)
        Me.P1.Controls.Add(Me.cmbState)
        Me.P1.Controls.Add(Me.Label8)
        Me.P1.Controls.Add(Me.Label9)
        Me.P1.Controls.Add(Me.Label13)
        Me.P1.Controls.Add(Me.Label14)
        Me.P1.Controls.Add(Me.Label36)
        Me.P1.Controls.Add(Me.txtLabourCode)
        Me.P1.Location = New System.Drawing.Point(472, 87)
        Me.P1.Name = Localization.StringTable.GetCachedString26795()
        Me.P1.Size = New System.Drawing.Size(250, 222)
        Me.P1.TabIndex = 649
        Me.P1.Visible = False
        '
        'txtPanNo
        '
        Me.txtPanNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPanNo.ActiveFont = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!)
        Me.txtPanNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPanNo.AllowHelp = False
        Me.txtPanNo.AllowsNegative = False
        Me.txtPanNo.AllowsSpaces = True
        Me.txtPanNo.AllowType = False
        Me.txtPanNo.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.uCase
        Me.txtPanNo.CharCase = True
        Me.txtPanNo.conStr = Nothing
        Me.txtPanNo.DecimalsPlaces = CType(0, Short)
        Me.txtPanNo.EnableHelpButton = False
        Me.txtPanNo.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPanNo.ForeColor = System.Drawing.Color.Black
        Me.txtPanNo.HasParentCntrl = True
        Me.txtPanNo.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtPanNo.HelpImage = Nothing
        Me.txtPanNo.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtPanNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtPanNo.InActiveFont = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!)
        Me.txtPanNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPanNo.Location = New System.Drawing.Point(76, 110)
        Me.txtPanNo.MaxLength = 15
        Me.txtPanNo.MaxValue = 999999999999999.0R
        Me.txtPanNo.MinValue = 0R
        Me.txtPanNo.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.fMobile
        Me.txtPanNo.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.pMobile
        Me.txtPanNo.Name = Localization.StringTable.GetCachedString26796()
        Me.txtPanNo.OpenHelpUp = False
        Me.txtPanNo.PinCode = False
        Me.txtPanNo.Size = New System.Drawing.Size(166, 21)
        Me.txtPanNo.TabIndex = 2
        Me.txtPanNo.TableName = Localization.StringTable.BlankText()
        '
        'txtFSSAINo
        '
        Me.txtFSSAINo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFSSAINo.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtFSSAINo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFSSAINo.AllowHelp = False
        Me.txtFSSAINo.AllowsNegative = False
        Me.txtFSSAINo.AllowsSpaces = True
        Me.txtFSSAINo.AllowType = False
        Me.txtFSSAINo.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.uCase
        Me.txtFSSAINo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFSSAINo.CharCase = False
        Me.txtFSSAINo.conStr = Nothing
        Me.txtFSSAINo.DecimalsPlaces = CType(0, Short)
        Me.txtFSSAINo.EnableHelpButton = False
        Me.txtFSSAINo.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFSSAINo.ForeColor = System.Drawing.Color.Black
        Me.txtFSSAINo.HasParentCntrl = True
        Me.txtFSSAINo.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtFSSAINo.HelpImage = Nothing
        Me.txtFSSAINo.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtFSSAINo.InActiveBackColor = System.Drawing.Color.White
        Me.txtFSSAINo.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtFSSAINo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFSSAINo.Location = New System.Drawing.Point(76, 175)
        Me.txtFSSAINo.MaxLength = 50
        Me.txtFSSAINo.MaxValue = 999999999999999.0R
        Me.txtFSSAINo.MinValue = 0R
        Me.txtFSSAINo.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.fMobile
        Me.txtFSSAINo.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.pMobile
        Me.txtFSSAINo.Name = Localization.StringTable.GetCachedString26797()
        Me.txtFSSAINo.OpenHelpUp = False
        Me.txtFSSAINo.PinCode = False
        Me.txtFSSAINo.Size = New System.Drawing.Size(120, 22)
        Me.txtFSSAINo.TabIndex = 4
        Me.txtFSSAINo.TableName = Localization.StringTable.BlankText()
        Me.txtFSSAINo.Visible = False
        '
        'cmbState
        '
        Me.cmbState.BackColor = System.Drawing.Color.White
        Me.cmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbState.FormattingEnabled = True
        Me.cmbState.Items.AddRange(New Object() {Localization.StringTable.CachedString539(), Localization.StringTable.GetCachedString26798(), Localization.StringTable.GetString838(), Localization.StringTable.GetCachedString26799(), Localization.StringTable.GetCachedString26800(), Localization.StringTable.GetCachedString26801(), Localization.StringTable.GetCachedString26802(), Localization.StringTable.GetCachedString26803(), Localization.StringTable.GetCachedString26804(), Localization.StringTable.GetCachedString26805(), Localization.StringTable.GetCachedString26806(), Localization.StringTable.GetCachedString26807(), Localization.StringTable.GetCachedString26808(), Localization.StringTable.DecodedText3283()})
        Me.cmbState.Location = New System.Drawing.Point(76, 146)
        Me.cmbState.Name = Localization.StringTable.GetCachedString26809()
        Me.cmbState.Size = New System.Drawing.Size(143, 24)
        Me.cmbState.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 146)
        Me.Label8.Name = Localization.StringTable.GetCachedString26810()
        Me.Label8.Size = New System.Drawing.Size(67, 48)
        Me.Label8.TabIndex = 666
        Me.Label8.Text = Localization.StringTable.GetCachedString26811()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.0!)
        Me.Label9.Location = New System.Drawing.Point(197, 179)
        Me.Label9.Name = Localization.StringTable.StringAt6403()
        Me.Label9.Size = New System.Drawing.Size(46, 14)
        Me.Label9.TabIndex = 667
        Me.Label9.Text = Localization.StringTable.GetCachedString26812()
        Me.Label9.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(4, 123)
        Me.Label13.Name = Localization.StringTable.Label13Name()
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 663
        Me.Label13.Text = Localization.StringTable.GetCachedString26813()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 108)
        Me.Label14.Name = Localization.StringTable.Label14Name()
        Me.Label14.Size = New System.Drawing.Size(43, 15)
        Me.Label14.TabIndex = 662
        Me.Label14.Text = Localization.StringTable.Label14Text()
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!)
        Me.Label36.Location = New System.Drawing.Point(4, 7)
        Me.Label36.Name = Localization.StringTable.Label36Name()
        Me.Label36.Size = New System.Drawing.Size(55, 15)
        Me.Label36.TabIndex = 659
        Me.Label36.Text = Localization.StringTable.GetCachedString26814()
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLabourCode
        '
        Me.txtLabourCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtLabourCode.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtLabourCode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtLabourCode.AllowHelp = False
        Me.txtLabourCode.AllowsNegative = False
        Me.txtLabourCode.AllowsSpaces = True
        Me.txtLabourCode.AllowType = False
        Me.txtLabourCode.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.uCase
        Me.txtLabourCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLabourCode.CharCase = False
        Me.txtLabourCode.conStr = Nothing
        Me.txtLabourCode.DecimalsPlaces = CType(0, Short)
        Me.txtLabourCode.EnableHelpButton = False
        Me.txtLabourCode.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabourCode.ForeColor = System.Drawing.Color.Black
        Me.txtLabourCode.HasParentCntrl = True
        Me.txtLabourCode.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtLabourCode.HelpImage = Nothing
        Me.txtLabourCode.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtLabourCode.InActiveBackColor = System.Drawing.Color.White
        Me.txtLabourCode.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtLabourCode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtLabourCode.Location = New System.Drawing.Point(76, 4)
        Me.txtLabourCode.MaxLength = 100
        Me.txtLabourCode.MaxValue = 999999999999999.0R
        Me.txtLabourCode.MinValue = 0R
        Me.txtLabourCode.Multiline = True
        Me.txtLabourCode.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.fMobile
        Me.txtLabourCode.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.pMobile
        Me.txtLabourCode.Name = Localization.StringTable.CachedString9798()
        Me.txtLabourCode.OpenHelpUp = False
        Me.txtLabourCode.PinCode = False
        Me.txtLabourCode.Size = New System.Drawing.Size(166, 99)
        Me.txtLabourCode.TabIndex = 1
        Me.txtLabourCode.TableName = Localization.StringTable.BlankText()
        '
        'txtAccountNo
        '
        Me.txtAccountNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAccountNo.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtAccountNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAccountNo.AllowHelp = False
        Me.txtAccountNo.AllowsNegative = False
        Me.txtAccountNo.AllowsSpaces = True
        Me.txtAccountNo.AllowType = False
        Me.txtAccountNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtAccountNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccountNo.CharCase = False
        Me.txtAccountNo.conStr = Nothing
        Me.txtAccountNo.DecimalsPlaces = CType(0, Short)
        Me.txtAccountNo.EnableHelpButton = False
        Me.txtAccountNo.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountNo.ForeColor = System.Drawing.Color.Black
        Me.txtAccountNo.HasParentCntrl = True
        Me.txtAccountNo.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtAccountNo.HelpImage = Nothing
        Me.txtAccountNo.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtAccountNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtAccountNo.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtAccountNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAccountNo.Location = New System.Drawing.Point(548, 64)
        Me.txtAccountNo.MaxLength = 50
        Me.txtAccountNo.MaxValue = 999999999999999.0R
        Me.txtAccountNo.MinValue = 0R
        Me.txtAccountNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtAccountNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtAccountNo.Name = Localization.StringTable.GetCachedString26815()
        Me.txtAccountNo.OpenHelpUp = False
        Me.txtAccountNo.PinCode = False
        Me.txtAccountNo.Size = New System.Drawing.Size(139, 21)
        Me.txtAccountNo.TabIndex = 648
        Me.txtAccountNo.TableName = Localization.StringTable.BlankText()
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(475, 67)
        Me.Label17.Name = Localization.StringTable.Label17Name()
        Me.Label17.Size = New System.Drawing.Size(55, 15)
        Me.Label17.TabIndex = 647
        Me.Label17.Text = Localization.StringTable.GetCachedString26816()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(13, 223)
        Me.Label2.Name = Localization.StringTable.CachedString606()
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 678
        Me.Label2.Text = Localization.StringTable.GetString13465()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 142)
        Me.Label3.Name = Localization.StringTable.Label3Name()
        Me.Label3.Size = New System.Drawing.Size(67, 16)
        Me.Label3.TabIndex = 677
        Me.Label3.Text = Localization.StringTable.Label3Text()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 92)
        Me.Label6.Name = Localization.StringTable.GetString831()
        Me.Label6.Size = New System.Drawing.Size(76, 16)
        Me.Label6.TabIndex = 676
        Me.Label6.Text = Localization.StringTable.StringAt12265()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(13, 250)
        Me.Label7.Name = Localization.StringTable.CachedString686()
        Me.Label7.Size = New System.Drawing.Size(52, 16)
        Me.Label7.TabIndex = 675
        Me.Label7.Text = Localization.StringTable.GetCachedString26817()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 67)
        Me.Label10.Name = Localization.StringTable.CachedString523()
        Me.Label10.Size = New System.Drawing.Size(98, 16)
        Me.Label10.TabIndex = 674
        Me.Label10.Text = Localization.StringTable.StringAt12292()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(13, 38)
        Me.Label11.Name = Localization.StringTable.GetCachedText12702()
        Me.Label11.Size = New System.Drawing.Size(44, 16)
        Me.Label11.TabIndex = 673
        Me.Label11.Text = Localization.StringTable.GetCachedString26818()
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(13, 276)
        Me.Label27.Name = Localization.StringTable.Label27Name()
        Me.Label27.Size = New System.Drawing.Size(55, 16)
        Me.Label27.TabIndex = 672
        Me.Label27.Text = Localization.StringTable.GetCachedString26819()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(13, 195)
        Me.Label12.Name = Localization.StringTable.Label12Name()
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 671
        Me.Label12.Text = Localization.StringTable.GetCachedString26820()
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(13, 118)
        Me.Label39.Name = Localization.StringTable.Label39Name()
        Me.Label39.Size = New System.Drawing.Size(76, 16)
        Me.Label39.TabIndex = 670
        Me.Label39.Text = Localization.StringTable.GetCachedString26821()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(13, 167)
        Me.Label5.Name = Localization.StringTable.CachedString660()
        Me.Label5.Size = New System.Drawing.Size(35, 16)
        Me.Label5.TabIndex = 669
        Me.Label5.Text = Localization.StringTable.Label5Text()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(13, 12)
        Me.Label23.Name = Localization.StringTable.CachedString400()
        Me.Label23.Size = New System.Drawing.Size(81, 16)
        Me.Label23.TabIndex = 668
        Me.Label23.Text = Localization.StringTable.GetCachedString26822()
        '
        'P9
        '
        Me.P9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P9.Controls.Add(Me.txtRefCode)
        Me.P9.Controls.Add(Me.Label28)
        Me.P9.Controls.Add(Me.txtTransportName)
        Me.P9.Controls.Add(Me.txtBankName)
        Me.P9.Controls.Add(Me.txtEmail)
        Me.P9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P9.Location = New System.Drawing.Point(0, 452)
        Me.P9.Name = Localization.StringTable.GetCachedString26823()
        Me.P9.Size = New System.Drawing.Size(735, 73)
        Me.P9.TabIndex = 334
        Me.P9.Visible = False
        '
        'txtRefCode
        '
        Me.txtRefCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRefCode.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtRefCode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRefCode.AllowHelp = False
        Me.txtRefCode.AllowsNegative = False
        Me.txtRefCode.AllowsSpaces = True
        Me.txtRefCode.AllowType = False
        Me.txtRefCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtRefCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRefCode.CharCase = True
        Me.txtRefCode.conStr = Nothing
        Me.txtRefCode.DecimalsPlaces = CType(0, Short)
        Me.txtRefCode.Enabled = False
        Me.txtRefCode.EnableHelpButton = False
        Me.txtRefCode.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefCode.ForeColor = System.Drawing.Color.Black
        Me.txtRefCode.HasParentCntrl = True
        Me.txtRefCode.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtRefCode.HelpImage = Nothing
        Me.txtRefCode.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtRefCode.InActiveBackColor = System.Drawing.Color.White
        Me.txtRefCode.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtRefCode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRefCode.Location = New System.Drawing.Point(22, 31)
        Me.txtRefCode.MaxLength = 50
        Me.txtRefCode.MaxValue = 999999999999999.0R
        Me.txtRefCode.MinValue = 0R
        Me.txtRefCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtRefCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtRefCode.Name = Localization.StringTable.GetCachedText12706()
        Me.txtRefCode.OpenHelpUp = False
        Me.txtRefCode.PinCode = False
        Me.txtRefCode.Size = New System.Drawing.Size(95, 21)
        Me.txtRefCode.TabIndex = 328
        Me.txtRefCode.TableName = Localization.StringTable.BlankText()
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 4)
        Me.Label28.Name = Localization.StringTable.Label28Name()
        Me.Label28.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label28.Size = New System.Drawing.Size(118, 58)
        Me.Label28.TabIndex = 327
        Me.Label28.Text = Localization.StringTable.GetCachedString26824()
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label28.Visible = False
        '
        'FSSAIImport
        '
        Me.FSSAIImport.BackColor = System.Drawing.Color.White
        Me.FSSAIImport.FlatAppearance.BorderSize = 0
        Me.FSSAIImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FSSAIImport.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FSSAIImport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FSSAIImport.Location = New System.Drawing.Point(-2, 430)
        Me.FSSAIImport.Name = Localization.StringTable.FssaiImportName()
        Me.FSSAIImport.Size = New System.Drawing.Size(737, 22)
        Me.FSSAIImport.TabIndex = 596
        Me.FSSAIImport.Text = Localization.StringTable.GetCachedString26825()
        Me.FSSAIImport.UseVisualStyleBackColor = False
        '
        'FSSAIview
        '
        Me.FSSAIview.BackColor = System.Drawing.Color.White
        Me.FSSAIview.FlatAppearance.BorderSize = 0
        Me.FSSAIview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FSSAIview.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FSSAIview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FSSAIview.Location = New System.Drawing.Point(240, 381)
        Me.FSSAIview.Name = Localization.StringTable.FssaiViewName()
        Me.FSSAIview.Size = New System.Drawing.Size(269, 46)
        Me.FSSAIview.TabIndex = 595
        Me.FSSAIview.Text = Localization.StringTable.GetCachedString26826()
        Me.FSSAIview.UseVisualStyleBackColor = False
        '
        'P11
        '
        Me.P11.BackColor = System.Drawing.Color.LightYellow
        Me.P11.Controls.Add(Me.Label141)
        Me.P11.Controls.Add(Me.Label142)
        Me.P11.Controls.Add(Me.Label143)
        Me.P11.Location = New System.Drawing.Point(-1, 451)
        Me.P11.Name = Localization.StringTable.GetCachedString26827()
        Me.P11.Size = New System.Drawing.Size(737, 73)
        Me.P11.TabIndex = 597
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.LightYellow
        Me.Label141.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Teal
        Me.Label141.Location = New System.Drawing.Point(1, 48)
        Me.Label141.Name = Localization.StringTable.CachedString401()
        Me.Label141.Size = New System.Drawing.Size(735, 19)
        Me.Label141.TabIndex = 339
        Me.Label141.Text = Localization.StringTable.GetCachedString26828()
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.LightYellow
        Me.Label142.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Blue
        Me.Label142.Location = New System.Drawing.Point(1, 29)
        Me.Label142.Name = Localization.StringTable.CachedString399()
        Me.Label142.Size = New System.Drawing.Size(735, 17)
        Me.Label142.TabIndex = 338
        Me.Label142.Text = Localization.StringTable.GetCachedString26829()
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.LightYellow
        Me.Label143.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Maroon
        Me.Label143.Location = New System.Drawing.Point(1, 6)
        Me.Label143.Name = Localization.StringTable.CachedString507()
        Me.Label143.Size = New System.Drawing.Size(735, 19)
        Me.Label143.TabIndex = 0
        Me.Label143.Text = Localization.StringTable.GetString23853()
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLogo
        '
        Me.pnlLogo.BackgroundImage = Global.App.ImageResources.LoadBitmap08()
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLogo.Location = New System.Drawing.Point(28, 361)
        Me.pnlLogo.Name = Localization.StringTable.GetCachedText12708()
        Me.pnlLogo.Size = New System.Drawing.Size(178, 70)
        Me.pnlLogo.TabIndex = 598
        '
        'P13
        '
        Me.P13.BackColor = System.Drawing.Color.Honeydew
        Me.P13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P13.Controls.Add(Me.btnHideP13)
        Me.P13.Controls.Add(Me.txtHoAdd)
        Me.P13.Controls.Add(Me.txtwarrantyInterval)
        Me.P13.Controls.Add(Me.txtLinkerID)
        Me.P13.Controls.Add(Me.txtBlockageDay)
        Me.P13.Controls.Add(Me.txtBlockageDate)
        Me.P13.Controls.Add(Me.DtpDealerAgreement)
        Me.P13.Controls.Add(Me.Label147)
        Me.P13.Controls.Add(Me.btnChangeCatg)
        Me.P13.Controls.Add(Me.Label44)
        Me.P13.Controls.Add(Me.btnCancelCatg)
        Me.P13.Controls.Add(Me.Label43)
        Me.P13.Controls.Add(Me.Label146)
        Me.P13.Controls.Add(Me.cmbWarrantyType)
        Me.P13.Controls.Add(Me.Label34)
        Me.P13.Controls.Add(Me.Label37)
        Me.P13.Controls.Add(Me.Label48)
        Me.P13.Controls.Add(Me.Label151)
        Me.P13.Location = New System.Drawing.Point(490, 115)
        Me.P13.Name = Localization.StringTable.P13Name()
        Me.P13.Size = New System.Drawing.Size(234, 239)
        Me.P13.TabIndex = 599
        Me.P13.Visible = False
        '
        'btnHideP13
        '
        Me.btnHideP13.BackColor = System.Drawing.Color.White
        Me.btnHideP13.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnHideP13.FlatAppearance.BorderSize = 2
        Me.btnHideP13.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHideP13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnHideP13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHideP13.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.btnHideP13.Location = New System.Drawing.Point(97, 213)
        Me.btnHideP13.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHideP13.Name = Localization.StringTable.LazyString26075()
        Me.btnHideP13.Size = New System.Drawing.Size(99, 22)
        Me.btnHideP13.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SecondryImgButton
        Me.btnHideP13.TabIndex = 601
        Me.btnHideP13.Text = Localization.StringTable.GetCachedString26830()
        Me.btnHideP13.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnHideP13.UseVisualStyleBackColor = False
        '
        'txtHoAdd
        '
        Me.txtHoAdd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtHoAdd.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtHoAdd.ActiveForeColor = System.Drawing.Color.Black
        Me.txtHoAdd.AllowHelp = False
        Me.txtHoAdd.AllowsNegative = False
        Me.txtHoAdd.AllowsSpaces = True
        Me.txtHoAdd.AllowType = False
        Me.txtHoAdd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtHoAdd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHoAdd.CharCase = False
        Me.txtHoAdd.conStr = Nothing
        Me.txtHoAdd.DecimalsPlaces = CType(0, Short)
        Me.txtHoAdd.EnableHelpButton = False
        Me.txtHoAdd.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoAdd.ForeColor = System.Drawing.Color.Black
        Me.txtHoAdd.HasParentCntrl = True
        Me.txtHoAdd.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtHoAdd.HelpImage = Nothing
        Me.txtHoAdd.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtHoAdd.InActiveBackColor = System.Drawing.Color.White
        Me.txtHoAdd.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtHoAdd.InActiveForeColor = System.Drawing.Color.Black
        Me.txtHoAdd.Location = New System.Drawing.Point(8, 189)
        Me.txtHoAdd.MaxLength = 100
        Me.txtHoAdd.MaxValue = 999999999999999.0R
        Me.txtHoAdd.MinValue = 0R
        Me.txtHoAdd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtHoAdd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtHoAdd.Name = Localization.StringTable.LazyString26077()
        Me.txtHoAdd.OpenHelpUp = False
        Me.txtHoAdd.PinCode = False
        Me.txtHoAdd.Size = New System.Drawing.Size(194, 21)
        Me.txtHoAdd.TabIndex = 659
        Me.txtHoAdd.TableName = Localization.StringTable.BlankText()
        '
        'txtwarrantyInterval
        '
        Me.txtwarrantyInterval.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtwarrantyInterval.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtwarrantyInterval.ActiveForeColor = System.Drawing.Color.Black
        Me.txtwarrantyInterval.AllowHelp = False
        Me.txtwarrantyInterval.AllowsNegative = False
        Me.txtwarrantyInterval.AllowsSpaces = True
        Me.txtwarrantyInterval.AllowType = False
        Me.txtwarrantyInterval.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtwarrantyInterval.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtwarrantyInterval.CharCase = False
        Me.txtwarrantyInterval.conStr = Nothing
        Me.txtwarrantyInterval.DecimalsPlaces = CType(0, Short)
        Me.txtwarrantyInterval.EnableHelpButton = False
        Me.txtwarrantyInterval.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwarrantyInterval.ForeColor = System.Drawing.Color.Black
        Me.txtwarrantyInterval.HasParentCntrl = True
        Me.txtwarrantyInterval.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtwarrantyInterval.HelpImage = Nothing
        Me.txtwarrantyInterval.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtwarrantyInterval.InActiveBackColor = System.Drawing.Color.White
        Me.txtwarrantyInterval.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtwarrantyInterval.InActiveForeColor = System.Drawing.Color.Black
        Me.txtwarrantyInterval.Location = New System.Drawing.Point(97, 151)
        Me.txtwarrantyInterval.MaxLength = 15
        Me.txtwarrantyInterval.MaxValue = 999999999999999.0R
        Me.txtwarrantyInterval.MinValue = 0R
        Me.txtwarrantyInterval.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtwarrantyInterval.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtwarrantyInterval.Name = Localization.StringTable.Text16135()
        Me.txtwarrantyInterval.OpenHelpUp = False
        Me.txtwarrantyInterval.PinCode = False
        Me.txtwarrantyInterval.Size = New System.Drawing.Size(126, 21)
        Me.txtwarrantyInterval.TabIndex = 658
        Me.txtwarrantyInterval.TableName = Localization.StringTable.BlankText()
        '
        'txtLinkerID
        '
        Me.txtLinkerID.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtLinkerID.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtLinkerID.ActiveForeColor = System.Drawing.Color.Black
        Me.txtLinkerID.AllowHelp = False
        Me.txtLinkerID.AllowsNegative = False
        Me.txtLinkerID.AllowsSpaces = True
        Me.txtLinkerID.AllowType = False
        Me.txtLinkerID.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtLinkerID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLinkerID.CharCase = False
        Me.txtLinkerID.conStr = Nothing
        Me.txtLinkerID.DecimalsPlaces = CType(0, Short)
        Me.txtLinkerID.EnableHelpButton = False
        Me.txtLinkerID.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLinkerID.ForeColor = System.Drawing.Color.Black
        Me.txtLinkerID.HasParentCntrl = True
        Me.txtLinkerID.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtLinkerID.HelpImage = Nothing
        Me.txtLinkerID.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtLinkerID.InActiveBackColor = System.Drawing.Color.White
        Me.txtLinkerID.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtLinkerID.InActiveForeColor = System.Drawing.Color.Black
        Me.txtLinkerID.Location = New System.Drawing.Point(97, 127)
        Me.txtLinkerID.MaxLength = 50
        Me.txtLinkerID.MaxValue = 999999999999999.0R
        Me.txtLinkerID.MinValue = 0R
        Me.txtLinkerID.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtLinkerID.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtLinkerID.Name = Localization.StringTable.LazyString26078()
        Me.txtLinkerID.OpenHelpUp = False
        Me.txtLinkerID.PinCode = False
        Me.txtLinkerID.Size = New System.Drawing.Size(126, 21)
        Me.txtLinkerID.TabIndex = 657
        Me.txtLinkerID.TableName = Localization.StringTable.BlankText()
        '
        'txtBlockageDay
        '
        Me.txtBlockageDay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBlockageDay.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtBlockageDay.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBlockageDay.AllowHelp = False
        Me.txtBlockageDay.AllowsNegative = False
        Me.txtBlockageDay.AllowsSpaces = True
        Me.txtBlockageDay.AllowType = False
        Me.txtBlockageDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtBlockageDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBlockageDay.CharCase = False
        Me.txtBlockageDay.conStr = Nothing
        Me.txtBlockageDay.DecimalsPlaces = CType(0, Short)
        Me.txtBlockageDay.EnableHelpButton = False
        Me.txtBlockageDay.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockageDay.ForeColor = System.Drawing.Color.Black
        Me.txtBlockageDay.HasParentCntrl = True
        Me.txtBlockageDay.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtBlockageDay.HelpImage = Nothing
        Me.txtBlockageDay.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtBlockageDay.InActiveBackColor = System.Drawing.Color.White
        Me.txtBlockageDay.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtBlockageDay.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBlockageDay.Location = New System.Drawing.Point(97, 103)
        Me.txtBlockageDay.MaxLength = 50
        Me.txtBlockageDay.MaxValue = 999999999999999.0R
        Me.txtBlockageDay.MinValue = 0R
        Me.txtBlockageDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fText
        Me.txtBlockageDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtBlockageDay.Name = Localization.StringTable.LazyString26079()
        Me.txtBlockageDay.OpenHelpUp = False
        Me.txtBlockageDay.PinCode = False
        Me.txtBlockageDay.Size = New System.Drawing.Size(82, 21)
        Me.txtBlockageDay.TabIndex = 656
        Me.txtBlockageDay.TableName = Localization.StringTable.BlankText()
        Me.txtBlockageDay.Text = Localization.StringTable.DefaultNumberText()
        Me.txtBlockageDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBlockageDate
        '
        Me.txtBlockageDate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBlockageDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtBlockageDate.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBlockageDate.AllowHelp = False
        Me.txtBlockageDate.AllowsNegative = False
        Me.txtBlockageDate.AllowsSpaces = True
        Me.txtBlockageDate.AllowType = False
        Me.txtBlockageDate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.lCase
        Me.txtBlockageDate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBlockageDate.CharCase = False
        Me.txtBlockageDate.conStr = Nothing
        Me.txtBlockageDate.DecimalsPlaces = CType(0, Short)
        Me.txtBlockageDate.EnableHelpButton = False
        Me.txtBlockageDate.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockageDate.ForeColor = System.Drawing.Color.Black
        Me.txtBlockageDate.HasParentCntrl = True
        Me.txtBlockageDate.HelpFieldName = Localization.StringTable.BlankText()
        Me.txtBlockageDate.HelpImage = Nothing
        Me.txtBlockageDate.HelpKeyField = Localization.StringTable.BlankText()
        Me.txtBlockageDate.InActiveBackColor = System.Drawing.Color.White
        Me.txtBlockageDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.txtBlockageDate.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBlockageDate.Location = New System.Drawing.Point(97, 79)
        Me.txtBlockageDate.MaxLength = 50
        Me.txtBlockageDate.MaxValue = 999999999999999.0R
        Me.txtBlockageDate.MinValue = 0R
        Me.txtBlockageDate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.fMobile
        Me.txtBlockageDate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.pMobile
        Me.txtBlockageDate.Name = Localization.StringTable.LazyString26080()
        Me.txtBlockageDate.OpenHelpUp = False
        Me.txtBlockageDate.PinCode = False
        Me.txtBlockageDate.Size = New System.Drawing.Size(126, 21)
        Me.txtBlockageDate.TabIndex = 649
        Me.txtBlockageDate.TableName = Localization.StringTable.BlankText()
        '
        'DtpDealerAgreement
        '
        Me.DtpDealerAgreement.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtpDealerAgreement.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtpDealerAgreement.ActiveForeColor = System.Drawing.Color.Red
        Me.DtpDealerAgreement.AllowBlank = True
        Me.DtpDealerAgreement.CalOnUp = False
        Me.DtpDealerAgreement.calVisible = True
        Me.DtpDealerAgreement.ForeColor = System.Drawing.Color.Black
        Me.DtpDealerAgreement.InActiveBackColor = System.Drawing.Color.White
        Me.DtpDealerAgreement.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtpDealerAgreement.InActiveForeColor = System.Drawing.Color.Black
        Me.DtpDealerAgreement.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtpDealerAgreement.Location = New System.Drawing.Point(97, 29)
        Me.DtpDealerAgreement.Mask = Localization.StringTable.DateMask()
        Me.DtpDealerAgreement.MaxDate = New Date(0L)
        Me.DtpDealerAgreement.MinDate = New Date(0L)
        Me.DtpDealerAgreement.Name = Localization.StringTable.LazyString26081()
        Me.DtpDealerAgreement.ShowCalButton = True
        Me.DtpDealerAgreement.Size = New System.Drawing.Size(65, 20)
        Me.DtpDealerAgreement.TabIndex = 332
        Me.DtpDealerAgreement.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtpDealerAgreement.ToolTipText = Localization.StringTable.DateToolTip()
        Me.DtpDealerAgreement.ValidatingType = GetType(Date)
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(5, 154)
        Me.Label147.Name = Localization.StringTable.Label147Name()
        Me.Label147.Size = New System.Drawing.Size(53, 15)
        Me.Label147.TabIndex = 655
        Me.Label147.Text = Localization.StringTable.GetString973()
        '
        'btnChangeCatg
        '
        Me.btnChangeCatg.BackColor = System.Drawing.Color.White
        Me.btnChangeCatg.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeCatg.ForeColor = System.Drawing.Color.DimGray
        Me.btnChangeCatg.Location = New System.Drawing.Point(205, 187)
        Me.btnChangeCatg.Name = Localization.StringTable.LazyString26082()
        Me.btnChangeCatg.Size = New System.Drawing.Size(20, 24)
        Me.btnChangeCatg.TabIndex = 653
        Me.btnChangeCatg.TabStop = False
        Me.btnChangeCatg.Text = Localization.StringTable.GetString4535()
        Me.btnChangeCatg.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(5, 174)
        Me.Label44.Name = Localization.StringTable.Label44Name()
        Me.Label44.Size = New System.Drawing.Size(146, 14)
        Me.Label44.TabIndex = 649
        Me.Label44.Text = Localization.StringTable.LazyString26083()
        '
        'btnCancelCatg
        '
        Me.btnCancelCatg.BackColor = System.Drawing.Color.LightGray
        Me.btnCancelCatg.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelCatg.ForeColor = System.Drawing.Color.DimGray
        Me.btnCancelCatg.Location = New System.Drawing.Point(589, 190)
        Me.btnCancelCatg.Name = Localization.StringTable.LazyString26084()
        Me.btnCancelCatg.Size = New System.Drawing.Size(33, 24)
        Me.btnCancelCatg.TabIndex = 643
        Me.btnCancelCatg.TabStop = False
        Me.btnCancelCatg.Text = Localization.StringTable.GetString4535()
        Me.btnCancelCatg.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(5, 82)
        Me.Label43.Name = Localization.StringTable.CachedString483()
        Me.Label43.Size = New System.Drawing.Size(86, 15)
        Me.Label43.TabIndex = 644
        Me.Label43.Text = Localization.StringTable.LazyString21460()
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(5, 56)
        Me.Label146.Name = Localization.StringTable.CachedString500()
        Me.Label146.Size = New System.Drawing.Size(90, 15)
        Me.Label146.TabIndex = 646
        Me.Label146.Text = Localization.StringTable.LazyString26085()
        '
        'cmbWarrantyType
        '
        Me.cmbWarrantyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWarrantyType.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbWarrantyType.FormattingEnabled = True
        Me.cmbWarrantyType.Items.AddRange(New Object() {Localization.StringTable.WarrantyTypeItem1(), Localization.StringTable.WarrantyTypeItem2(), Localization.StringTable.GetCachedString26831(), Localization.StringTable.GetCachedString26832(), Localization.StringTable.GetString11674(), Localization.StringTable.GetCachedString26833(), Localization.StringTable.GetCachedString26834()})
        Me.cmbWarrantyType.Location = New System.Drawing.Point(97, 52)
        Me.cmbWarrantyType.MaxLength = 50
        Me.cmbWarrantyType.Name = Localization.StringTable.LazyString26089()
        Me.cmbWarrantyType.Size = New System.Drawing.Size(126, 24)
        Me.cmbWarrantyType.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(5, 129)
        Me.Label34.Name = Localization.StringTable.Label34Name()
        Me.Label34.Size = New System.Drawing.Size(88, 15)
        Me.Label34.TabIndex = 647
        Me.Label34.Text = Localization.StringTable.LazyString26090()
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(5, 106)
        Me.Label37.Name = Localization.StringTable.CachedString497()
        Me.Label37.Size = New System.Drawing.Size(77, 15)
        Me.Label37.TabIndex = 648
        Me.Label37.Text = Localization.StringTable.LazyString26091()
        Me.Label37.UseMnemonic = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(5, 30)
        Me.Label48.Name = Localization.StringTable.Label48Name()
        Me.Label48.Size = New System.Drawing.Size(35, 16)
        Me.Label48.TabIndex = 334
        Me.Label48.Text = Localization.StringTable.ShortLabelText()
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.MistyRose
        Me.Label151.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label151.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(0, 0)
        Me.Label151.Name = Localization.StringTable.Label151Name()
        Me.Label151.Size = New System.Drawing.Size(232, 25)
        Me.Label151.TabIndex = 0
        Me.Label151.Text = Localization.StringTable.LazyString26092()
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P3
        '
        Me.P3.BackColor = System.Drawing.Color.MintCream
        Me.P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P3.Controls.Add(Me.BtnHideP3)
        Me.P3.Controls.Add(Me.Label35)
        Me.P3.Controls.Add(Me.Label31)
        Me.P3.Controls.Add(Me.Label32)
        Me.P3.Controls.Add(Me.Label38)
        Me.P3.Location = New System.Drawing.Point(8, 42)
        Me.P3.Name = Localization.StringTable.GetString23600()
        Me.P3.Size = New System.Drawing.Size(474, 312)
        Me.P3.TabIndex = 600
        Me.P3.Visible = False
        '
        'BtnHideP3
        '
        Me.BtnHideP3.BackColor = System.Drawing.Color.White
        Me.BtnHideP3.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnHideP3.FlatAppearance.BorderSize = 2
        Me.BtnHideP3.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHideP3.ForeColor = System.Drawing.Color.Black
        Me.BtnHideP3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnHideP3.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnHideP3.Location = New System.Drawing.Point(393, 15)
        Me.BtnHideP3.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnHideP3.Name = Localization.StringTable.CachedString9745()
        Me.BtnHideP3.Size = New System.Drawing.Size(71, 28)
        Me.BtnHideP3.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SecondryImgButton
        Me.BtnHideP3.TabIndex = 601
        Me.BtnHideP3.Text = Localization.StringTable.CloseButtonText()
        Me.BtnHideP3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnHideP3.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Ivory
        Me.Label35.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(-3, 73)
        Me.Label35.Name = Localization.StringTable.CachedText6243()
        Me.Label35.Size = New System.Drawing.Size(476, 35)
        Me.Label35.TabIndex = 597
        Me.Label35.Text = Localization.StringTable.GetString23853()
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(33, 125)
        Me.Label31.Name = Localization.StringTable.Text6728()
        Me.Label31.Size = New System.Drawing.Size(407, 154)
        Me.Label31.TabIndex = 596
        Me.Label31.Text = Localization.StringTable.GetCachedString26835()
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(751, 17)
        Me.Label32.Name = Localization.StringTable.GetString23855()
        Me.Label32.Size = New System.Drawing.Size(14, 14)
        Me.Label32.TabIndex = 594
        Me.Label32.Text = Localization.StringTable.MarkText()
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label38.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = Localization.StringTable.StringAt6395()
        Me.Label38.Size = New System.Drawing.Size(472, 59)
        Me.Label38.TabIndex = 593
        Me.Label38.Text = Localization.StringTable.GetString23856()
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = Localization.StringTable.DialogFileName()
        '
        'P2
        '
        Me.P2.Controls.Add(Me.Button11)
        Me.P2.Controls.Add(Me.Button12)
        Me.P2.Controls.Add(Me.pnlAgreementLogo)
        Me.P2.Controls.Add(Me.Label49)
        Me.P2.Controls.Add(Me.Button15)
        Me.P2.Controls.Add(Me.Button16)
        Me.P2.Location = New System.Drawing.Point(3, 39)
        Me.P2.Name = Localization.StringTable.GetCachedString26836()
        Me.P2.Size = New System.Drawing.Size(728, 414)
        Me.P2.TabIndex = 601
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(80, 161)
        Me.Button11.Name = Localization.StringTable.GetCachedString26837()
        Me.Button11.Size = New System.Drawing.Size(146, 43)
        Me.Button11.TabIndex = 601
        Me.Button11.Text = Localization.StringTable.GetCachedString26838()
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.LightYellow
        Me.Button12.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Purple
        Me.Button12.Location = New System.Drawing.Point(269, 161)
        Me.Button12.Name = Localization.StringTable.GetCachedString26839()
        Me.Button12.Size = New System.Drawing.Size(170, 103)
        Me.Button12.TabIndex = 600
        Me.Button12.Text = Localization.StringTable.GetCachedString26840()
        Me.Button12.UseVisualStyleBackColor = False
        '
        'pnlAgreementLogo
        '
        Me.pnlAgreementLogo.BackgroundImage = Global.App.ImageResources.LoadBitmap08()
        Me.pnlAgreementLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlAgreementLogo.Location = New System.Drawing.Point(260, 41)
        Me.pnlAgreementLogo.Name = Localization.StringTable.LogoPanelName()
        Me.pnlAgreementLogo.Size = New System.Drawing.Size(209, 96)
        Me.pnlAgreementLogo.TabIndex = 599
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Snow
        Me.Label49.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label49.Location = New System.Drawing.Point(60, 297)
        Me.Label49.Margin = New System.Windows.Forms.Padding(5)
        Me.Label49.Name = Localization.StringTable.Label49Name()
        Me.Label49.Size = New System.Drawing.Size(608, 95)
        Me.Label49.TabIndex = 337
        Me.Label49.Text = resources.GetString(Localization.StringTable.GetCachedString26841())
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button15.Location = New System.Drawing.Point(80, 221)
        Me.Button15.Name = Localization.StringTable.GetCachedString26842()
        Me.Button15.Size = New System.Drawing.Size(146, 43)
        Me.Button15.TabIndex = 1
        Me.Button15.Text = Localization.StringTable.GetCachedString26843()
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.MintCream
        Me.Button16.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Button16.Location = New System.Drawing.Point(479, 161)
        Me.Button16.Name = Localization.StringTable.GetCachedString26844()
        Me.Button16.Size = New System.Drawing.Size(170, 103)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = Localization.StringTable.GetCachedString26845()
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Yellow
        Me.Label16.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(4, 6)
        Me.Label16.Name = Localization.StringTable.GetString4612()
        Me.Label16.Size = New System.Drawing.Size(163, 24)
        Me.Label16.TabIndex = 679
        Me.Label16.Text = Localization.StringTable.GetText3512()
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.Visible = False
        '
        'RegistrationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(735, 525)
        Me.ControlBox = False
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.P11)
        Me.Controls.Add(Me.FSSAIview)
        Me.Controls.Add(Me.StylishButton4)
        Me.Controls.Add(Me.StylishButton3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StylishButton2)
        Me.Controls.Add(Me.P9)
        Me.Controls.Add(Me.FSSAIImport)
        Me.Controls.Add(Me.P13)
        Me.Controls.Add(Me.P3)
        Me.Controls.Add(Me.P4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject(Localization.StringTable.GetCachedString11291()), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.GetCachedString26846()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.P4.ResumeLayout(False)
        Me.P4.PerformLayout()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P9.ResumeLayout(False)
        Me.P9.PerformLayout()
        Me.P11.ResumeLayout(False)
        Me.P13.ResumeLayout(False)
        Me.P13.PerformLayout()
        Me.P3.ResumeLayout(False)
        Me.P3.PerformLayout()
        Me.P2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
