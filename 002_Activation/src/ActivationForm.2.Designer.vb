Imports myGTOOL.Tools
Imports a

Partial Class ActivationForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivationForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FinancialYearLabel = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.OtpActivationBox = New myGTOOL.Tools.MyTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New myGTOOL.Tools.MyTextbox()
        Me.TextBox1 = New myGTOOL.Tools.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox10 = New myGTOOL.Tools.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox3 = New myGTOOL.Tools.MyTextbox()
        Me.Panel2SubmitButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New myGTOOL.Tools.MyTextbox()
        Me.TextBox5 = New myGTOOL.Tools.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel3OtpCaptionLabel = New System.Windows.Forms.Label()
        Me.TextBox11 = New myGTOOL.Tools.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel3SubmitButton = New System.Windows.Forms.Button()
        Me.Panel3ClientIdBox = New myGTOOL.Tools.MyTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ResendLanOtpButton = New System.Windows.Forms.Button()
        Me.LanOtpMessageLabel = New System.Windows.Forms.Label()
        Me.LanOtpHintLabel = New System.Windows.Forms.Label()
        Me.LanOtpBox = New myGTOOL.Tools.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.LanKeyCaptionLabel = New System.Windows.Forms.Label()
        Me.TextBox7 = New myGTOOL.Tools.MyTextbox()
        Me.LanClientIdBox = New myGTOOL.Tools.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox9 = New myGTOOL.Tools.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PleaseWaitLabel = New System.Windows.Forms.Label()
        Me.ClientBlockPanel = New System.Windows.Forms.Panel()
        Me.ClientVerifyMessageLabel = New System.Windows.Forms.Label()
        Me.ModuleActivationPanel = New System.Windows.Forms.Panel()
        Me.ModuleOtpBox = New myGTOOL.Tools.MyTextbox()
        Me.ActivationYearLabel = New System.Windows.Forms.Label()
        Me.ModuleNameLabel = New System.Windows.Forms.Label()
        Me.ResendModuleOtpButton = New System.Windows.Forms.Button()
        Me.ModuleOtpMessageLabel = New System.Windows.Forms.Label()
        Me.ModuleOtpHintLabel = New System.Windows.Forms.Label()
        Me.ModuleActivationHintLabel = New System.Windows.Forms.Label()
        Me.ActivateModuleButton = New System.Windows.Forms.Button()
        Me.ActivationKeyHintLabel = New System.Windows.Forms.Label()
        Me.ModuleActivationKeyBox = New myGTOOL.Tools.MyTextbox()
        Me.ModuleClientIdBox = New myGTOOL.Tools.MyTextbox()
        Me.ClientIdHintLabel = New System.Windows.Forms.Label()
        Me.MembershipNumberLabel = New System.Windows.Forms.Label()
        Me.UpdateContactPanel = New System.Windows.Forms.Panel()
        Me.ContactMobileLabel = New System.Windows.Forms.Label()
        Me.SendContactOtpButton = New System.Windows.Forms.Button()
        Me.ContactOtpLabel = New System.Windows.Forms.Label()
        Me.ContactOtpHintLabel = New System.Windows.Forms.Label()
        Me.ContactOtpBox = New myGTOOL.Tools.MyTextbox()
        Me.ContactSubmitHintLabel = New System.Windows.Forms.Label()
        Me.ContactSubmitButton = New System.Windows.Forms.Button()
        Me.ContactEmailLabel = New System.Windows.Forms.Label()
        Me.ContactClientIdBox = New myGTOOL.Tools.MyTextbox()
        Me.ContactClientHintLabel = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ClientBlockPanel.SuspendLayout()
        Me.ModuleActivationPanel.SuspendLayout()
        Me.UpdateContactPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MintCream
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.FinancialYearLabel)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.OtpActivationBox)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(14, 88)
        Me.Panel1.Name = AppResources.Panel1Name()
        Me.Panel1.Size = New System.Drawing.Size(560, 294)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Visible = False
        '
        'FinancialYearLabel
        '
        Me.FinancialYearLabel.BackColor = System.Drawing.Color.LightYellow
        Me.FinancialYearLabel.Font = New System.Drawing.Font(AppResources.FontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FinancialYearLabel.ForeColor = System.Drawing.Color.Purple
        Me.FinancialYearLabel.Location = New System.Drawing.Point(418, 96)
        Me.FinancialYearLabel.Name = AppResources.FinancialYearLabelName()
        Me.FinancialYearLabel.Size = New System.Drawing.Size(104, 44)
        Me.FinancialYearLabel.TabIndex = 23
        Me.FinancialYearLabel.Text = AppResources.YearLabelCaption()
        Me.FinancialYearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FinancialYearLabel.Visible = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.Font = New System.Drawing.Font(AppResources.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(47, 206)
        Me.Button11.Name = AppResources.Button11Name()
        Me.Button11.Size = New System.Drawing.Size(59, 38)
        Me.Button11.TabIndex = 22
        Me.Button11.Text = AppResources.OtpButtonCaption()
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.MintCream
        Me.Label22.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(112, 171)
        Me.Label22.Name = AppResources.Label22Name()
        Me.Label22.Size = New System.Drawing.Size(291, 75)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = resources.GetString(AppResources.Label22TextKey())
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(47, 152)
        Me.Label23.Name = AppResources.Label23Name()
        Me.Label23.Size = New System.Drawing.Size(31, 15)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = AppResources.OtpLabelCaption()
        '
        'OtpActivationBox
        '
        Me.OtpActivationBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.OtpActivationBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.OtpActivationBox.ActiveForeColor = System.Drawing.Color.Black
        Me.OtpActivationBox.AllowHelp = False
        Me.OtpActivationBox.AllowsNegative = False
        Me.OtpActivationBox.AllowsSpaces = True
        Me.OtpActivationBox.AllowType = False
        Me.OtpActivationBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.OtpActivationBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OtpActivationBox.CharCase = False
        Me.OtpActivationBox.conStr = Nothing
        Me.OtpActivationBox.DecimalsPlaces = CType(0, Short)
        Me.OtpActivationBox.EnableHelpButton = False
        Me.OtpActivationBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtpActivationBox.ForeColor = System.Drawing.Color.Black
        Me.OtpActivationBox.HasParentCntrl = True
        Me.OtpActivationBox.HelpFieldName = AppResources.HelpTableName()
        Me.OtpActivationBox.HelpImage = Nothing
        Me.OtpActivationBox.HelpKeyField = AppResources.HelpTableName()
        Me.OtpActivationBox.InActiveBackColor = System.Drawing.Color.White
        Me.OtpActivationBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.OtpActivationBox.InActiveForeColor = System.Drawing.Color.Black
        Me.OtpActivationBox.Location = New System.Drawing.Point(47, 171)
        Me.OtpActivationBox.MaxLength = 5
        Me.OtpActivationBox.MaxValue = 999999999999999.0R
        Me.OtpActivationBox.MinValue = 0R
        Me.OtpActivationBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.OtpActivationBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.OtpActivationBox.Name = AppResources.OtpActivationBoxName()
        Me.OtpActivationBox.OpenHelpUp = False
        Me.OtpActivationBox.PinCode = False
        Me.OtpActivationBox.Size = New System.Drawing.Size(60, 29)
        Me.OtpActivationBox.TabIndex = 3
        Me.OtpActivationBox.TableName = AppResources.HelpTableName()
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.MintCream
        Me.Label11.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(355, 3)
        Me.Label11.Name = AppResources.Label11Name()
        Me.Label11.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Label11.Size = New System.Drawing.Size(180, 21)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = AppResources.Label11Text()
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Font = New System.Drawing.Font(AppResources.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(334, 62)
        Me.Button6.Name = AppResources.Button6Name()
        Me.Button6.Size = New System.Drawing.Size(40, 29)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = AppResources.Button6Text()
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font(AppResources.FontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(418, 171)
        Me.Button1.Name = AppResources.Button1Name()
        Me.Button1.Size = New System.Drawing.Size(104, 73)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = AppResources.SubmitButtonCaption()
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 99)
        Me.Label2.Name = AppResources.Label2Name()
        Me.Label2.Size = New System.Drawing.Size(161, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = AppResources.Label2Text()
        '
        'TextBox2
        '
        Me.TextBox2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox2.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox2.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox2.AllowHelp = False
        Me.TextBox2.AllowsNegative = False
        Me.TextBox2.AllowsSpaces = True
        Me.TextBox2.AllowType = False
        Me.TextBox2.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.CharCase = False
        Me.TextBox2.conStr = Nothing
        Me.TextBox2.DecimalsPlaces = CType(0, Short)
        Me.TextBox2.EnableHelpButton = False
        Me.TextBox2.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.HasParentCntrl = True
        Me.TextBox2.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox2.HelpImage = Nothing
        Me.TextBox2.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox2.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox2.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox2.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(47, 118)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.MaxValue = 999999999999999.0R
        Me.TextBox2.MinValue = 0R
        Me.TextBox2.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox2.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox2.Name = AppResources.TextBox2Name()
        Me.TextBox2.OpenHelpUp = False
        Me.TextBox2.PinCode = False
        Me.TextBox2.Size = New System.Drawing.Size(319, 29)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.TableName = AppResources.HelpTableName()
        '
        'TextBox1
        '
        Me.TextBox1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox1.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox1.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox1.AllowHelp = False
        Me.TextBox1.AllowsNegative = False
        Me.TextBox1.AllowsSpaces = True
        Me.TextBox1.AllowType = False
        Me.TextBox1.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.CharCase = False
        Me.TextBox1.conStr = Nothing
        Me.TextBox1.DecimalsPlaces = CType(0, Short)
        Me.TextBox1.EnableHelpButton = False
        Me.TextBox1.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.HasParentCntrl = True
        Me.TextBox1.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox1.HelpImage = Nothing
        Me.TextBox1.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox1.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox1.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox1.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(47, 62)
        Me.TextBox1.MaxLength = 20
        Me.TextBox1.MaxValue = 999999999999999.0R
        Me.TextBox1.MinValue = 0R
        Me.TextBox1.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox1.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox1.Name = AppResources.TextBox1Name()
        Me.TextBox1.OpenHelpUp = False
        Me.TextBox1.PinCode = False
        Me.TextBox1.Size = New System.Drawing.Size(278, 29)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.TableName = AppResources.HelpTableName()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 44)
        Me.Label1.Name = AppResources.Label1Name()
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = AppResources.ClientIdLabelCaption()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.MintCream
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = AppResources.Label3Name()
        Me.Label3.Size = New System.Drawing.Size(586, 33)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = AppResources.Label3Text()
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.MintCream
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font(AppResources.FontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(553, 2)
        Me.Button2.Name = AppResources.Button2Name()
        Me.Button2.Size = New System.Drawing.Size(33, 28)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = AppResources.Button2Text()
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Ivory
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button9)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.TextBox10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TextBox3)
        Me.Panel2.Controls.Add(Me.Panel2SubmitButton)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TextBox4)
        Me.Panel2.Controls.Add(Me.TextBox5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(14, 88)
        Me.Panel2.Name = AppResources.Panel2Name()
        Me.Panel2.Size = New System.Drawing.Size(560, 294)
        Me.Panel2.TabIndex = 9
        Me.Panel2.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.Font = New System.Drawing.Font(AppResources.FontName(), 8.0!)
        Me.Button9.Location = New System.Drawing.Point(47, 234)
        Me.Button9.Name = AppResources.Button9Name()
        Me.Button9.Size = New System.Drawing.Size(60, 36)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = AppResources.OtpButtonCaption()
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Ivory
        Me.Label19.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(118, 194)
        Me.Label19.Name = AppResources.Label19Name()
        Me.Label19.Size = New System.Drawing.Size(295, 78)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = resources.GetString(AppResources.Label19TextKey())
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(47, 180)
        Me.Label18.Name = AppResources.Label18Name()
        Me.Label18.Size = New System.Drawing.Size(31, 15)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = AppResources.OtpLabelCaption()
        '
        'TextBox10
        '
        Me.TextBox10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox10.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox10.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox10.AllowHelp = False
        Me.TextBox10.AllowsNegative = False
        Me.TextBox10.AllowsSpaces = True
        Me.TextBox10.AllowType = False
        Me.TextBox10.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox10.CharCase = False
        Me.TextBox10.conStr = Nothing
        Me.TextBox10.DecimalsPlaces = CType(0, Short)
        Me.TextBox10.EnableHelpButton = False
        Me.TextBox10.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.HasParentCntrl = True
        Me.TextBox10.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox10.HelpImage = Nothing
        Me.TextBox10.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox10.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox10.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox10.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox10.Location = New System.Drawing.Point(47, 199)
        Me.TextBox10.MaxLength = 5
        Me.TextBox10.MaxValue = 999999999999999.0R
        Me.TextBox10.MinValue = 0R
        Me.TextBox10.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox10.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox10.Name = AppResources.TextBox10Name()
        Me.TextBox10.OpenHelpUp = False
        Me.TextBox10.PinCode = False
        Me.TextBox10.Size = New System.Drawing.Size(60, 29)
        Me.TextBox10.TabIndex = 16
        Me.TextBox10.TableName = AppResources.HelpTableName()
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Ivory
        Me.Label12.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(433, 1)
        Me.Label12.Name = AppResources.Label12Name()
        Me.Label12.Size = New System.Drawing.Size(105, 21)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = AppResources.Label12Text()
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 67)
        Me.Label4.Name = AppResources.Label4Name()
        Me.Label4.Size = New System.Drawing.Size(111, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = AppResources.Label4Text()
        '
        'TextBox3
        '
        Me.TextBox3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox3.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox3.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox3.AllowHelp = False
        Me.TextBox3.AllowsNegative = False
        Me.TextBox3.AllowsSpaces = True
        Me.TextBox3.AllowType = False
        Me.TextBox3.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.CharCase = False
        Me.TextBox3.conStr = Nothing
        Me.TextBox3.DecimalsPlaces = CType(0, Short)
        Me.TextBox3.EnableHelpButton = False
        Me.TextBox3.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.HasParentCntrl = True
        Me.TextBox3.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox3.HelpImage = Nothing
        Me.TextBox3.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox3.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox3.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox3.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(47, 86)
        Me.TextBox3.MaxLength = 25
        Me.TextBox3.MaxValue = 999999999999999.0R
        Me.TextBox3.MinValue = 0R
        Me.TextBox3.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox3.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox3.Name = AppResources.TextBox3Name()
        Me.TextBox3.OpenHelpUp = False
        Me.TextBox3.PinCode = False
        Me.TextBox3.Size = New System.Drawing.Size(334, 29)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.TableName = AppResources.HelpTableName()
        '
        'Panel2SubmitButton
        '
        Me.Panel2SubmitButton.BackColor = System.Drawing.Color.Honeydew
        Me.Panel2SubmitButton.Font = New System.Drawing.Font(AppResources.FontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2SubmitButton.Location = New System.Drawing.Point(441, 199)
        Me.Panel2SubmitButton.Name = AppResources.Panel2SubmitButtonName()
        Me.Panel2SubmitButton.Size = New System.Drawing.Size(94, 71)
        Me.Panel2SubmitButton.TabIndex = 4
        Me.Panel2SubmitButton.Text = AppResources.SubmitButtonCaption()
        Me.Panel2SubmitButton.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(47, 122)
        Me.Label5.Name = AppResources.Label5Name()
        Me.Label5.Size = New System.Drawing.Size(183, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = AppResources.Label5Text()
        '
        'TextBox4
        '
        Me.TextBox4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox4.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox4.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox4.AllowHelp = False
        Me.TextBox4.AllowsNegative = False
        Me.TextBox4.AllowsSpaces = True
        Me.TextBox4.AllowType = False
        Me.TextBox4.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox4.CharCase = False
        Me.TextBox4.conStr = Nothing
        Me.TextBox4.DecimalsPlaces = CType(0, Short)
        Me.TextBox4.EnableHelpButton = False
        Me.TextBox4.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.HasParentCntrl = True
        Me.TextBox4.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox4.HelpImage = Nothing
        Me.TextBox4.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox4.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox4.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox4.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(47, 141)
        Me.TextBox4.MaxLength = 25
        Me.TextBox4.MaxValue = 999999999999999.0R
        Me.TextBox4.MinValue = 0R
        Me.TextBox4.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox4.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox4.Name = AppResources.TextBox4Name()
        Me.TextBox4.OpenHelpUp = False
        Me.TextBox4.PinCode = False
        Me.TextBox4.Size = New System.Drawing.Size(334, 29)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.TableName = AppResources.HelpTableName()
        '
        'TextBox5
        '
        Me.TextBox5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox5.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox5.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox5.AllowHelp = False
        Me.TextBox5.AllowsNegative = False
        Me.TextBox5.AllowsSpaces = True
        Me.TextBox5.AllowType = False
        Me.TextBox5.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.CharCase = False
        Me.TextBox5.conStr = Nothing
        Me.TextBox5.DecimalsPlaces = CType(0, Short)
        Me.TextBox5.EnableHelpButton = False
        Me.TextBox5.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.HasParentCntrl = True
        Me.TextBox5.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox5.HelpImage = Nothing
        Me.TextBox5.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox5.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox5.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox5.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox5.Location = New System.Drawing.Point(47, 33)
        Me.TextBox5.MaxLength = 20
        Me.TextBox5.MaxValue = 999999999999999.0R
        Me.TextBox5.MinValue = 0R
        Me.TextBox5.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox5.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox5.Name = AppResources.TextBox5Name()
        Me.TextBox5.OpenHelpUp = False
        Me.TextBox5.PinCode = False
        Me.TextBox5.Size = New System.Drawing.Size(278, 29)
        Me.TextBox5.TabIndex = 1
        Me.TextBox5.TableName = AppResources.HelpTableName()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(47, 15)
        Me.Label6.Name = AppResources.Label6Name()
        Me.Label6.Size = New System.Drawing.Size(65, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = AppResources.ClientIdLabelCaption()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 33)
        Me.Label7.Name = AppResources.Label7Name()
        Me.Label7.Size = New System.Drawing.Size(586, 23)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = AppResources.Label7Text()
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Snow
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Button10)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Panel3OtpCaptionLabel)
        Me.Panel3.Controls.Add(Me.TextBox11)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Panel3SubmitButton)
        Me.Panel3.Controls.Add(Me.Panel3ClientIdBox)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(14, 88)
        Me.Panel3.Name = AppResources.Panel3Name()
        Me.Panel3.Size = New System.Drawing.Size(560, 294)
        Me.Panel3.TabIndex = 12
        Me.Panel3.Visible = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.Font = New System.Drawing.Font(AppResources.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(42, 180)
        Me.Button10.Name = AppResources.Button10Name()
        Me.Button10.Size = New System.Drawing.Size(61, 41)
        Me.Button10.TabIndex = 22
        Me.Button10.Text = AppResources.OtpButtonCaption()
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Snow
        Me.Label20.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(109, 144)
        Me.Label20.Name = AppResources.Label20Name()
        Me.Label20.Size = New System.Drawing.Size(300, 77)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = resources.GetString(AppResources.Label20TextKey())
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Visible = False
        '
        'Panel3OtpCaptionLabel
        '
        Me.Panel3OtpCaptionLabel.AutoSize = True
        Me.Panel3OtpCaptionLabel.Location = New System.Drawing.Point(43, 126)
        Me.Panel3OtpCaptionLabel.Name = AppResources.Panel3OtpCaptionLabelName()
        Me.Panel3OtpCaptionLabel.Size = New System.Drawing.Size(31, 15)
        Me.Panel3OtpCaptionLabel.TabIndex = 19
        Me.Panel3OtpCaptionLabel.Text = AppResources.OtpLabelCaption()
        '
        'TextBox11
        '
        Me.TextBox11.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox11.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox11.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox11.AllowHelp = False
        Me.TextBox11.AllowsNegative = False
        Me.TextBox11.AllowsSpaces = True
        Me.TextBox11.AllowType = False
        Me.TextBox11.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox11.CharCase = False
        Me.TextBox11.conStr = Nothing
        Me.TextBox11.DecimalsPlaces = CType(0, Short)
        Me.TextBox11.EnableHelpButton = False
        Me.TextBox11.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.HasParentCntrl = True
        Me.TextBox11.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox11.HelpImage = Nothing
        Me.TextBox11.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox11.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox11.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox11.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox11.Location = New System.Drawing.Point(42, 145)
        Me.TextBox11.MaxLength = 5
        Me.TextBox11.MaxValue = 999999999999999.0R
        Me.TextBox11.MinValue = 0R
        Me.TextBox11.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox11.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox11.Name = AppResources.TextBox11Name()
        Me.TextBox11.OpenHelpUp = False
        Me.TextBox11.PinCode = False
        Me.TextBox11.Size = New System.Drawing.Size(60, 29)
        Me.TextBox11.TabIndex = 2
        Me.TextBox11.TableName = AppResources.HelpTableName()
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Snow
        Me.Label14.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(447, 3)
        Me.Label14.Name = AppResources.Label14Name()
        Me.Label14.Size = New System.Drawing.Size(88, 20)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = AppResources.Label14Text()
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3SubmitButton
        '
        Me.Panel3SubmitButton.BackColor = System.Drawing.Color.Honeydew
        Me.Panel3SubmitButton.Font = New System.Drawing.Font(AppResources.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3SubmitButton.Location = New System.Drawing.Point(422, 144)
        Me.Panel3SubmitButton.Name = AppResources.Panel3SubmitButtonName()
        Me.Panel3SubmitButton.Size = New System.Drawing.Size(94, 77)
        Me.Panel3SubmitButton.TabIndex = 4
        Me.Panel3SubmitButton.Text = AppResources.SubmitButtonCaption()
        Me.Panel3SubmitButton.UseVisualStyleBackColor = False
        '
        'Panel3ClientIdBox
        '
        Me.Panel3ClientIdBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Panel3ClientIdBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.Panel3ClientIdBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Panel3ClientIdBox.AllowHelp = False
        Me.Panel3ClientIdBox.AllowsNegative = False
        Me.Panel3ClientIdBox.AllowsSpaces = True
        Me.Panel3ClientIdBox.AllowType = False
        Me.Panel3ClientIdBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.Panel3ClientIdBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Panel3ClientIdBox.CharCase = False
        Me.Panel3ClientIdBox.conStr = Nothing
        Me.Panel3ClientIdBox.DecimalsPlaces = CType(0, Short)
        Me.Panel3ClientIdBox.EnableHelpButton = False
        Me.Panel3ClientIdBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3ClientIdBox.ForeColor = System.Drawing.Color.Black
        Me.Panel3ClientIdBox.HasParentCntrl = True
        Me.Panel3ClientIdBox.HelpFieldName = AppResources.HelpTableName()
        Me.Panel3ClientIdBox.HelpImage = Nothing
        Me.Panel3ClientIdBox.HelpKeyField = AppResources.HelpTableName()
        Me.Panel3ClientIdBox.InActiveBackColor = System.Drawing.Color.White
        Me.Panel3ClientIdBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.Panel3ClientIdBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Panel3ClientIdBox.Location = New System.Drawing.Point(42, 90)
        Me.Panel3ClientIdBox.MaxLength = 20
        Me.Panel3ClientIdBox.MaxValue = 999999999999999.0R
        Me.Panel3ClientIdBox.MinValue = 0R
        Me.Panel3ClientIdBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.Panel3ClientIdBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.Panel3ClientIdBox.Name = AppResources.Panel3ClientIdBoxName()
        Me.Panel3ClientIdBox.OpenHelpUp = False
        Me.Panel3ClientIdBox.PinCode = False
        Me.Panel3ClientIdBox.Size = New System.Drawing.Size(278, 29)
        Me.Panel3ClientIdBox.TabIndex = 1
        Me.Panel3ClientIdBox.TableName = AppResources.HelpTableName()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(42, 69)
        Me.Label8.Name = AppResources.Label8Name()
        Me.Label8.Size = New System.Drawing.Size(65, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = AppResources.ClientIdLabelCaption()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ResendLanOtpButton)
        Me.Panel4.Controls.Add(Me.LanOtpMessageLabel)
        Me.Panel4.Controls.Add(Me.LanOtpHintLabel)
        Me.Panel4.Controls.Add(Me.LanOtpBox)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Button5)
        Me.Panel4.Controls.Add(Me.LanKeyCaptionLabel)
        Me.Panel4.Controls.Add(Me.TextBox7)
        Me.Panel4.Controls.Add(Me.LanClientIdBox)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Location = New System.Drawing.Point(14, 88)
        Me.Panel4.Name = AppResources.Panel4Name()
        Me.Panel4.Size = New System.Drawing.Size(560, 294)
        Me.Panel4.TabIndex = 13
        Me.Panel4.Visible = False
        '
        'ResendLanOtpButton
        '
        Me.ResendLanOtpButton.BackColor = System.Drawing.Color.White
        Me.ResendLanOtpButton.Font = New System.Drawing.Font(AppResources.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResendLanOtpButton.Location = New System.Drawing.Point(42, 204)
        Me.ResendLanOtpButton.Name = AppResources.ResendLanOtpButtonName()
        Me.ResendLanOtpButton.Size = New System.Drawing.Size(60, 38)
        Me.ResendLanOtpButton.TabIndex = 27
        Me.ResendLanOtpButton.Text = AppResources.OtpButtonCaption()
        Me.ResendLanOtpButton.UseVisualStyleBackColor = False
        '
        'LanOtpMessageLabel
        '
        Me.LanOtpMessageLabel.BackColor = System.Drawing.Color.Snow
        Me.LanOtpMessageLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LanOtpMessageLabel.ForeColor = System.Drawing.Color.Navy
        Me.LanOtpMessageLabel.Location = New System.Drawing.Point(109, 168)
        Me.LanOtpMessageLabel.Name = AppResources.LanOtpMessageLabelName()
        Me.LanOtpMessageLabel.Size = New System.Drawing.Size(300, 74)
        Me.LanOtpMessageLabel.TabIndex = 26
        Me.LanOtpMessageLabel.Text = resources.GetString(AppResources.LanOtpMessageLabelTextKey())
        Me.LanOtpMessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LanOtpMessageLabel.Visible = False
        '
        'LanOtpHintLabel
        '
        Me.LanOtpHintLabel.AutoSize = True
        Me.LanOtpHintLabel.Location = New System.Drawing.Point(42, 151)
        Me.LanOtpHintLabel.Name = AppResources.LanOtpHintLabelName()
        Me.LanOtpHintLabel.Size = New System.Drawing.Size(31, 15)
        Me.LanOtpHintLabel.TabIndex = 25
        Me.LanOtpHintLabel.Text = AppResources.OtpLabelCaption()
        '
        'LanOtpBox
        '
        Me.LanOtpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LanOtpBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.LanOtpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.LanOtpBox.AllowHelp = False
        Me.LanOtpBox.AllowsNegative = False
        Me.LanOtpBox.AllowsSpaces = True
        Me.LanOtpBox.AllowType = False
        Me.LanOtpBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.LanOtpBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LanOtpBox.CharCase = False
        Me.LanOtpBox.conStr = Nothing
        Me.LanOtpBox.DecimalsPlaces = CType(0, Short)
        Me.LanOtpBox.EnableHelpButton = False
        Me.LanOtpBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LanOtpBox.ForeColor = System.Drawing.Color.Black
        Me.LanOtpBox.HasParentCntrl = True
        Me.LanOtpBox.HelpFieldName = AppResources.HelpTableName()
        Me.LanOtpBox.HelpImage = Nothing
        Me.LanOtpBox.HelpKeyField = AppResources.HelpTableName()
        Me.LanOtpBox.InActiveBackColor = System.Drawing.Color.White
        Me.LanOtpBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.LanOtpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.LanOtpBox.Location = New System.Drawing.Point(42, 170)
        Me.LanOtpBox.MaxLength = 5
        Me.LanOtpBox.MaxValue = 999999999999999.0R
        Me.LanOtpBox.MinValue = 0R
        Me.LanOtpBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.LanOtpBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.LanOtpBox.Name = AppResources.LanOtpBoxName()
        Me.LanOtpBox.OpenHelpUp = False
        Me.LanOtpBox.PinCode = False
        Me.LanOtpBox.Size = New System.Drawing.Size(60, 29)
        Me.LanOtpBox.TabIndex = 3
        Me.LanOtpBox.TableName = AppResources.HelpTableName()
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.GhostWhite
        Me.Label13.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(430, 1)
        Me.Label13.Name = AppResources.Label13Name()
        Me.Label13.Size = New System.Drawing.Size(108, 22)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = AppResources.Label13Text()
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Honeydew
        Me.Button5.Font = New System.Drawing.Font(AppResources.FontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(436, 171)
        Me.Button5.Name = AppResources.Button5Name()
        Me.Button5.Size = New System.Drawing.Size(94, 76)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = AppResources.SubmitButtonCaption()
        Me.Button5.UseVisualStyleBackColor = False
        '
        'LanKeyCaptionLabel
        '
        Me.LanKeyCaptionLabel.AutoSize = True
        Me.LanKeyCaptionLabel.Location = New System.Drawing.Point(42, 96)
        Me.LanKeyCaptionLabel.Name = AppResources.LanKeyCaptionLabelName()
        Me.LanKeyCaptionLabel.Size = New System.Drawing.Size(124, 15)
        Me.LanKeyCaptionLabel.TabIndex = 3
        Me.LanKeyCaptionLabel.Text = AppResources.LanKeyCaptionLabelText()
        '
        'TextBox7
        '
        Me.TextBox7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox7.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox7.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox7.AllowHelp = False
        Me.TextBox7.AllowsNegative = False
        Me.TextBox7.AllowsSpaces = True
        Me.TextBox7.AllowType = False
        Me.TextBox7.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox7.CharCase = False
        Me.TextBox7.conStr = Nothing
        Me.TextBox7.DecimalsPlaces = CType(0, Short)
        Me.TextBox7.EnableHelpButton = False
        Me.TextBox7.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.HasParentCntrl = True
        Me.TextBox7.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox7.HelpImage = Nothing
        Me.TextBox7.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox7.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox7.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox7.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(42, 115)
        Me.TextBox7.MaxLength = 25
        Me.TextBox7.MaxValue = 999999999999999.0R
        Me.TextBox7.MinValue = 0R
        Me.TextBox7.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox7.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox7.Name = AppResources.TextBox7Name()
        Me.TextBox7.OpenHelpUp = False
        Me.TextBox7.PinCode = False
        Me.TextBox7.Size = New System.Drawing.Size(319, 29)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.TableName = AppResources.HelpTableName()
        '
        'LanClientIdBox
        '
        Me.LanClientIdBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LanClientIdBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.LanClientIdBox.ActiveForeColor = System.Drawing.Color.Black
        Me.LanClientIdBox.AllowHelp = False
        Me.LanClientIdBox.AllowsNegative = False
        Me.LanClientIdBox.AllowsSpaces = True
        Me.LanClientIdBox.AllowType = False
        Me.LanClientIdBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.LanClientIdBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LanClientIdBox.CharCase = False
        Me.LanClientIdBox.conStr = Nothing
        Me.LanClientIdBox.DecimalsPlaces = CType(0, Short)
        Me.LanClientIdBox.EnableHelpButton = False
        Me.LanClientIdBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LanClientIdBox.ForeColor = System.Drawing.Color.Black
        Me.LanClientIdBox.HasParentCntrl = True
        Me.LanClientIdBox.HelpFieldName = AppResources.HelpTableName()
        Me.LanClientIdBox.HelpImage = Nothing
        Me.LanClientIdBox.HelpKeyField = AppResources.HelpTableName()
        Me.LanClientIdBox.InActiveBackColor = System.Drawing.Color.White
        Me.LanClientIdBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.LanClientIdBox.InActiveForeColor = System.Drawing.Color.Black
        Me.LanClientIdBox.Location = New System.Drawing.Point(42, 49)
        Me.LanClientIdBox.MaxLength = 20
        Me.LanClientIdBox.MaxValue = 999999999999999.0R
        Me.LanClientIdBox.MinValue = 0R
        Me.LanClientIdBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.LanClientIdBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.LanClientIdBox.Name = AppResources.LanClientIdBoxName()
        Me.LanClientIdBox.OpenHelpUp = False
        Me.LanClientIdBox.PinCode = False
        Me.LanClientIdBox.Size = New System.Drawing.Size(278, 29)
        Me.LanClientIdBox.TabIndex = 1
        Me.LanClientIdBox.TableName = AppResources.HelpTableName()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(42, 31)
        Me.Label10.Name = AppResources.Label10Name()
        Me.Label10.Size = New System.Drawing.Size(65, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = AppResources.ClientIdLabelCaption()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Button7)
        Me.Panel5.Controls.Add(Me.Button8)
        Me.Panel5.Controls.Add(Me.TextBox9)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.PleaseWaitLabel)
        Me.Panel5.Location = New System.Drawing.Point(14, 88)
        Me.Panel5.Name = AppResources.Panel5Name()
        Me.Panel5.Size = New System.Drawing.Size(560, 294)
        Me.Panel5.TabIndex = 14
        Me.Panel5.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.MintCream
        Me.Label15.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(436, 3)
        Me.Label15.Name = AppResources.Label15Name()
        Me.Label15.Size = New System.Drawing.Size(99, 21)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = AppResources.Label15Text()
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.LightYellow
        Me.Button7.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(389, 163)
        Me.Button7.Name = AppResources.Button7Name()
        Me.Button7.Size = New System.Drawing.Size(124, 58)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = AppResources.Button7Text()
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.Button8.Font = New System.Drawing.Font(AppResources.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(355, 81)
        Me.Button8.Name = AppResources.Button8Name()
        Me.Button8.Size = New System.Drawing.Size(94, 44)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = AppResources.Button8Text()
        Me.Button8.UseVisualStyleBackColor = False
        '
        'TextBox9
        '
        Me.TextBox9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox9.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox9.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox9.AllowHelp = False
        Me.TextBox9.AllowsNegative = False
        Me.TextBox9.AllowsSpaces = True
        Me.TextBox9.AllowType = False
        Me.TextBox9.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.CharCase = False
        Me.TextBox9.conStr = Nothing
        Me.TextBox9.DecimalsPlaces = CType(0, Short)
        Me.TextBox9.EnableHelpButton = False
        Me.TextBox9.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.HasParentCntrl = True
        Me.TextBox9.HelpFieldName = AppResources.HelpTableName()
        Me.TextBox9.HelpImage = Nothing
        Me.TextBox9.HelpKeyField = AppResources.HelpTableName()
        Me.TextBox9.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox9.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.TextBox9.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(68, 90)
        Me.TextBox9.MaxLength = 20
        Me.TextBox9.MaxValue = 999999999999999.0R
        Me.TextBox9.MinValue = 0R
        Me.TextBox9.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.TextBox9.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.TextBox9.Name = AppResources.TextBox9Name()
        Me.TextBox9.OpenHelpUp = False
        Me.TextBox9.PinCode = False
        Me.TextBox9.Size = New System.Drawing.Size(278, 29)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.TableName = AppResources.HelpTableName()
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(68, 72)
        Me.Label17.Name = AppResources.Label17Name()
        Me.Label17.Size = New System.Drawing.Size(65, 15)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = AppResources.ClientIdLabelCaption()
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font(AppResources.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(13, 153)
        Me.Label16.Name = AppResources.Label16Name()
        Me.Label16.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label16.Size = New System.Drawing.Size(512, 77)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = AppResources.Label16Text()
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PleaseWaitLabel
        '
        Me.PleaseWaitLabel.BackColor = System.Drawing.Color.White
        Me.PleaseWaitLabel.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PleaseWaitLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PleaseWaitLabel.Location = New System.Drawing.Point(-1, 38)
        Me.PleaseWaitLabel.Name = AppResources.PleaseWaitLabelName()
        Me.PleaseWaitLabel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PleaseWaitLabel.Size = New System.Drawing.Size(539, 29)
        Me.PleaseWaitLabel.TabIndex = 16
        Me.PleaseWaitLabel.Text = AppResources.PleaseWaitLabelText()
        Me.PleaseWaitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PleaseWaitLabel.Visible = False
        '
        'ClientBlockPanel
        '
        Me.ClientBlockPanel.BackColor = System.Drawing.Color.MintCream
        Me.ClientBlockPanel.Controls.Add(Me.ClientVerifyMessageLabel)
        Me.ClientBlockPanel.Location = New System.Drawing.Point(14, 88)
        Me.ClientBlockPanel.Name = AppResources.ClientBlockPanelName()
        Me.ClientBlockPanel.Size = New System.Drawing.Size(560, 294)
        Me.ClientBlockPanel.TabIndex = 76
        Me.ClientBlockPanel.Visible = False
        '
        'ClientVerifyMessageLabel
        '
        Me.ClientVerifyMessageLabel.BackColor = System.Drawing.Color.White
        Me.ClientVerifyMessageLabel.Font = New System.Drawing.Font(AppResources.AltFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientVerifyMessageLabel.ForeColor = System.Drawing.Color.Purple
        Me.ClientVerifyMessageLabel.Location = New System.Drawing.Point(32, 38)
        Me.ClientVerifyMessageLabel.Name = AppResources.ClientVerifyMessageLabelName()
        Me.ClientVerifyMessageLabel.Size = New System.Drawing.Size(482, 190)
        Me.ClientVerifyMessageLabel.TabIndex = 0
        Me.ClientVerifyMessageLabel.Text = AppResources.ClientVerifyMessageLabelText()
        Me.ClientVerifyMessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ModuleActivationPanel
        '
        Me.ModuleActivationPanel.BackColor = System.Drawing.Color.GhostWhite
        Me.ModuleActivationPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ModuleActivationPanel.Controls.Add(Me.ModuleOtpBox)
        Me.ModuleActivationPanel.Controls.Add(Me.ActivationYearLabel)
        Me.ModuleActivationPanel.Controls.Add(Me.ModuleNameLabel)
        Me.ModuleActivationPanel.Controls.Add(Me.ResendModuleOtpButton)
        Me.ModuleActivationPanel.Controls.Add(Me.ModuleOtpMessageLabel)
        Me.ModuleActivationPanel.Controls.Add(Me.ModuleOtpHintLabel)
        Me.ModuleActivationPanel.Controls.Add(Me.ModuleActivationHintLabel)
        Me.ModuleActivationPanel.Controls.Add(Me.ActivateModuleButton)
        Me.ModuleActivationPanel.Controls.Add(Me.ActivationKeyHintLabel)
        Me.ModuleActivationPanel.Controls.Add(Me.ModuleActivationKeyBox)
        Me.ModuleActivationPanel.Controls.Add(Me.ModuleClientIdBox)
        Me.ModuleActivationPanel.Controls.Add(Me.ClientIdHintLabel)
        Me.ModuleActivationPanel.Location = New System.Drawing.Point(14, 88)
        Me.ModuleActivationPanel.Name = AppResources.ModuleActivationPanelName()
        Me.ModuleActivationPanel.Size = New System.Drawing.Size(560, 294)
        Me.ModuleActivationPanel.TabIndex = 77
        Me.ModuleActivationPanel.Visible = False
        '
        'ModuleOtpBox
        '
        Me.ModuleOtpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ModuleOtpBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ModuleOtpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ModuleOtpBox.AllowHelp = False
        Me.ModuleOtpBox.AllowsNegative = False
        Me.ModuleOtpBox.AllowsSpaces = True
        Me.ModuleOtpBox.AllowType = False
        Me.ModuleOtpBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.ModuleOtpBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ModuleOtpBox.CharCase = False
        Me.ModuleOtpBox.conStr = Nothing
        Me.ModuleOtpBox.DecimalsPlaces = CType(0, Short)
        Me.ModuleOtpBox.EnableHelpButton = False
        Me.ModuleOtpBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleOtpBox.ForeColor = System.Drawing.Color.Black
        Me.ModuleOtpBox.HasParentCntrl = True
        Me.ModuleOtpBox.HelpFieldName = AppResources.HelpTableName()
        Me.ModuleOtpBox.HelpImage = Nothing
        Me.ModuleOtpBox.HelpKeyField = AppResources.HelpTableName()
        Me.ModuleOtpBox.InActiveBackColor = System.Drawing.Color.White
        Me.ModuleOtpBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ModuleOtpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ModuleOtpBox.Location = New System.Drawing.Point(41, 174)
        Me.ModuleOtpBox.MaxLength = 5
        Me.ModuleOtpBox.MaxValue = 999999999999999.0R
        Me.ModuleOtpBox.MinValue = 0R
        Me.ModuleOtpBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.ModuleOtpBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.ModuleOtpBox.Name = AppResources.ModuleOtpBoxName()
        Me.ModuleOtpBox.OpenHelpUp = False
        Me.ModuleOtpBox.PinCode = False
        Me.ModuleOtpBox.Size = New System.Drawing.Size(60, 29)
        Me.ModuleOtpBox.TabIndex = 3
        Me.ModuleOtpBox.TableName = AppResources.HelpTableName()
        '
        'ActivationYearLabel
        '
        Me.ActivationYearLabel.BackColor = System.Drawing.Color.LightYellow
        Me.ActivationYearLabel.Font = New System.Drawing.Font(AppResources.FontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActivationYearLabel.ForeColor = System.Drawing.Color.Purple
        Me.ActivationYearLabel.Location = New System.Drawing.Point(415, 105)
        Me.ActivationYearLabel.Name = AppResources.ActivationYearLabelName()
        Me.ActivationYearLabel.Size = New System.Drawing.Size(104, 44)
        Me.ActivationYearLabel.TabIndex = 24
        Me.ActivationYearLabel.Text = AppResources.YearLabelCaption()
        Me.ActivationYearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ActivationYearLabel.Visible = False
        '
        'ModuleNameLabel
        '
        Me.ModuleNameLabel.BackColor = System.Drawing.Color.White
        Me.ModuleNameLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleNameLabel.Location = New System.Drawing.Point(415, 81)
        Me.ModuleNameLabel.Name = AppResources.ModuleNameLabelName()
        Me.ModuleNameLabel.Size = New System.Drawing.Size(104, 21)
        Me.ModuleNameLabel.TabIndex = 23
        Me.ModuleNameLabel.Text = AppResources.ModuleNameLabelText()
        Me.ModuleNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ResendModuleOtpButton
        '
        Me.ResendModuleOtpButton.BackColor = System.Drawing.Color.White
        Me.ResendModuleOtpButton.Font = New System.Drawing.Font(AppResources.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResendModuleOtpButton.Location = New System.Drawing.Point(41, 209)
        Me.ResendModuleOtpButton.Name = AppResources.ResendModuleOtpButtonName()
        Me.ResendModuleOtpButton.Size = New System.Drawing.Size(60, 38)
        Me.ResendModuleOtpButton.TabIndex = 22
        Me.ResendModuleOtpButton.Text = AppResources.OtpButtonCaption()
        Me.ResendModuleOtpButton.UseVisualStyleBackColor = False
        '
        'ModuleOtpMessageLabel
        '
        Me.ModuleOtpMessageLabel.BackColor = System.Drawing.Color.White
        Me.ModuleOtpMessageLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleOtpMessageLabel.ForeColor = System.Drawing.Color.Navy
        Me.ModuleOtpMessageLabel.Location = New System.Drawing.Point(107, 173)
        Me.ModuleOtpMessageLabel.Name = AppResources.ModuleOtpMessageLabelName()
        Me.ModuleOtpMessageLabel.Size = New System.Drawing.Size(296, 75)
        Me.ModuleOtpMessageLabel.TabIndex = 21
        Me.ModuleOtpMessageLabel.Text = resources.GetString(AppResources.ModuleOtpMessageLabelTextKey())
        Me.ModuleOtpMessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ModuleOtpMessageLabel.Visible = False
        '
        'ModuleOtpHintLabel
        '
        Me.ModuleOtpHintLabel.AutoSize = True
        Me.ModuleOtpHintLabel.Location = New System.Drawing.Point(41, 156)
        Me.ModuleOtpHintLabel.Name = AppResources.ModuleOtpHintLabelName()
        Me.ModuleOtpHintLabel.Size = New System.Drawing.Size(31, 15)
        Me.ModuleOtpHintLabel.TabIndex = 19
        Me.ModuleOtpHintLabel.Text = AppResources.OtpLabelCaption()
        '
        'ModuleActivationHintLabel
        '
        Me.ModuleActivationHintLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.ModuleActivationHintLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleActivationHintLabel.Location = New System.Drawing.Point(316, 3)
        Me.ModuleActivationHintLabel.Name = AppResources.ModuleActivationHintLabelName()
        Me.ModuleActivationHintLabel.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.ModuleActivationHintLabel.Size = New System.Drawing.Size(219, 21)
        Me.ModuleActivationHintLabel.TabIndex = 15
        Me.ModuleActivationHintLabel.Text = AppResources.ModuleActivationHintLabelText()
        Me.ModuleActivationHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ActivateModuleButton
        '
        Me.ActivateModuleButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.ActivateModuleButton.Font = New System.Drawing.Font(AppResources.FontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActivateModuleButton.Location = New System.Drawing.Point(415, 174)
        Me.ActivateModuleButton.Name = AppResources.ActivateModuleButtonName()
        Me.ActivateModuleButton.Size = New System.Drawing.Size(104, 73)
        Me.ActivateModuleButton.TabIndex = 5
        Me.ActivateModuleButton.Text = AppResources.SubmitButtonCaption()
        Me.ActivateModuleButton.UseVisualStyleBackColor = False
        '
        'ActivationKeyHintLabel
        '
        Me.ActivationKeyHintLabel.AutoSize = True
        Me.ActivationKeyHintLabel.Location = New System.Drawing.Point(41, 99)
        Me.ActivationKeyHintLabel.Name = AppResources.ActivationKeyHintLabelName()
        Me.ActivationKeyHintLabel.Size = New System.Drawing.Size(152, 15)
        Me.ActivationKeyHintLabel.TabIndex = 3
        Me.ActivationKeyHintLabel.Text = AppResources.ActivationKeyHintLabelText()
        '
        'ModuleActivationKeyBox
        '
        Me.ModuleActivationKeyBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ModuleActivationKeyBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ModuleActivationKeyBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ModuleActivationKeyBox.AllowHelp = False
        Me.ModuleActivationKeyBox.AllowsNegative = False
        Me.ModuleActivationKeyBox.AllowsSpaces = True
        Me.ModuleActivationKeyBox.AllowType = False
        Me.ModuleActivationKeyBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.ModuleActivationKeyBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ModuleActivationKeyBox.CharCase = False
        Me.ModuleActivationKeyBox.conStr = Nothing
        Me.ModuleActivationKeyBox.DecimalsPlaces = CType(0, Short)
        Me.ModuleActivationKeyBox.EnableHelpButton = False
        Me.ModuleActivationKeyBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleActivationKeyBox.ForeColor = System.Drawing.Color.Black
        Me.ModuleActivationKeyBox.HasParentCntrl = True
        Me.ModuleActivationKeyBox.HelpFieldName = AppResources.HelpTableName()
        Me.ModuleActivationKeyBox.HelpImage = Nothing
        Me.ModuleActivationKeyBox.HelpKeyField = AppResources.HelpTableName()
        Me.ModuleActivationKeyBox.InActiveBackColor = System.Drawing.Color.White
        Me.ModuleActivationKeyBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ModuleActivationKeyBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ModuleActivationKeyBox.Location = New System.Drawing.Point(41, 118)
        Me.ModuleActivationKeyBox.MaxLength = 50
        Me.ModuleActivationKeyBox.MaxValue = 999999999999999.0R
        Me.ModuleActivationKeyBox.MinValue = 0R
        Me.ModuleActivationKeyBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.ModuleActivationKeyBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.ModuleActivationKeyBox.Name = AppResources.ModuleActivationKeyBoxName()
        Me.ModuleActivationKeyBox.OpenHelpUp = False
        Me.ModuleActivationKeyBox.PinCode = False
        Me.ModuleActivationKeyBox.Size = New System.Drawing.Size(319, 29)
        Me.ModuleActivationKeyBox.TabIndex = 2
        Me.ModuleActivationKeyBox.TableName = AppResources.HelpTableName()
        '
        'ModuleClientIdBox
        '
        Me.ModuleClientIdBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ModuleClientIdBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ModuleClientIdBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ModuleClientIdBox.AllowHelp = False
        Me.ModuleClientIdBox.AllowsNegative = False
        Me.ModuleClientIdBox.AllowsSpaces = True
        Me.ModuleClientIdBox.AllowType = False
        Me.ModuleClientIdBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.ModuleClientIdBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ModuleClientIdBox.CharCase = False
        Me.ModuleClientIdBox.conStr = Nothing
        Me.ModuleClientIdBox.DecimalsPlaces = CType(0, Short)
        Me.ModuleClientIdBox.EnableHelpButton = False
        Me.ModuleClientIdBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleClientIdBox.ForeColor = System.Drawing.Color.Black
        Me.ModuleClientIdBox.HasParentCntrl = True
        Me.ModuleClientIdBox.HelpFieldName = AppResources.HelpTableName()
        Me.ModuleClientIdBox.HelpImage = Nothing
        Me.ModuleClientIdBox.HelpKeyField = AppResources.HelpTableName()
        Me.ModuleClientIdBox.InActiveBackColor = System.Drawing.Color.White
        Me.ModuleClientIdBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ModuleClientIdBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ModuleClientIdBox.Location = New System.Drawing.Point(41, 62)
        Me.ModuleClientIdBox.MaxLength = 20
        Me.ModuleClientIdBox.MaxValue = 999999999999999.0R
        Me.ModuleClientIdBox.MinValue = 0R
        Me.ModuleClientIdBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.ModuleClientIdBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.ModuleClientIdBox.Name = AppResources.ModuleClientIdBoxName()
        Me.ModuleClientIdBox.OpenHelpUp = False
        Me.ModuleClientIdBox.PinCode = False
        Me.ModuleClientIdBox.Size = New System.Drawing.Size(278, 29)
        Me.ModuleClientIdBox.TabIndex = 1
        Me.ModuleClientIdBox.TableName = AppResources.HelpTableName()
        '
        'ClientIdHintLabel
        '
        Me.ClientIdHintLabel.AutoSize = True
        Me.ClientIdHintLabel.Location = New System.Drawing.Point(41, 44)
        Me.ClientIdHintLabel.Name = AppResources.ClientIdHintLabelName()
        Me.ClientIdHintLabel.Size = New System.Drawing.Size(65, 15)
        Me.ClientIdHintLabel.TabIndex = 0
        Me.ClientIdHintLabel.Text = AppResources.ClientIdLabelCaption()
        '
        'MembershipNumberLabel
        '
        Me.MembershipNumberLabel.BackColor = System.Drawing.Color.Snow
        Me.MembershipNumberLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MembershipNumberLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MembershipNumberLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MembershipNumberLabel.Location = New System.Drawing.Point(0, 56)
        Me.MembershipNumberLabel.Name = AppResources.MembershipNumberLabelName()
        Me.MembershipNumberLabel.Size = New System.Drawing.Size(586, 23)
        Me.MembershipNumberLabel.TabIndex = 10
        Me.MembershipNumberLabel.Text = AppResources.MembershipNumberLabelText()
        Me.MembershipNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MembershipNumberLabel.Visible = False
        '
        'UpdateContactPanel
        '
        Me.UpdateContactPanel.BackColor = System.Drawing.Color.GhostWhite
        Me.UpdateContactPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UpdateContactPanel.Controls.Add(Me.ContactMobileLabel)
        Me.UpdateContactPanel.Controls.Add(Me.SendContactOtpButton)
        Me.UpdateContactPanel.Controls.Add(Me.ContactOtpLabel)
        Me.UpdateContactPanel.Controls.Add(Me.ContactOtpHintLabel)
        Me.UpdateContactPanel.Controls.Add(Me.ContactOtpBox)
        Me.UpdateContactPanel.Controls.Add(Me.ContactSubmitHintLabel)
        Me.UpdateContactPanel.Controls.Add(Me.ContactSubmitButton)
        Me.UpdateContactPanel.Controls.Add(Me.ContactEmailLabel)
        Me.UpdateContactPanel.Controls.Add(Me.ContactClientIdBox)
        Me.UpdateContactPanel.Controls.Add(Me.ContactClientHintLabel)
        Me.UpdateContactPanel.Location = New System.Drawing.Point(14, 88)
        Me.UpdateContactPanel.Name = AppResources.UpdateContactPanelName()
        Me.UpdateContactPanel.Size = New System.Drawing.Size(560, 294)
        Me.UpdateContactPanel.TabIndex = 78
        Me.UpdateContactPanel.Visible = False
        '
        'ContactMobileLabel
        '
        Me.ContactMobileLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactMobileLabel.Location = New System.Drawing.Point(42, 123)
        Me.ContactMobileLabel.Name = AppResources.ContactMobileLabelName()
        Me.ContactMobileLabel.Size = New System.Drawing.Size(471, 20)
        Me.ContactMobileLabel.TabIndex = 28
        Me.ContactMobileLabel.Visible = False
        '
        'SendContactOtpButton
        '
        Me.SendContactOtpButton.BackColor = System.Drawing.Color.White
        Me.SendContactOtpButton.Font = New System.Drawing.Font(AppResources.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendContactOtpButton.Location = New System.Drawing.Point(42, 207)
        Me.SendContactOtpButton.Name = AppResources.SendContactOtpButtonName()
        Me.SendContactOtpButton.Size = New System.Drawing.Size(60, 40)
        Me.SendContactOtpButton.TabIndex = 27
        Me.SendContactOtpButton.Text = AppResources.OtpButtonCaption()
        Me.SendContactOtpButton.UseVisualStyleBackColor = False
        '
        'ContactOtpLabel
        '
        Me.ContactOtpLabel.BackColor = System.Drawing.Color.Snow
        Me.ContactOtpLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactOtpLabel.ForeColor = System.Drawing.Color.Navy
        Me.ContactOtpLabel.Location = New System.Drawing.Point(113, 165)
        Me.ContactOtpLabel.Name = AppResources.ContactOtpLabelName()
        Me.ContactOtpLabel.Size = New System.Drawing.Size(312, 82)
        Me.ContactOtpLabel.TabIndex = 26
        Me.ContactOtpLabel.Text = resources.GetString(AppResources.ContactOtpLabelTextKey())
        Me.ContactOtpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ContactOtpLabel.Visible = False
        '
        'ContactOtpHintLabel
        '
        Me.ContactOtpHintLabel.AutoSize = True
        Me.ContactOtpHintLabel.Location = New System.Drawing.Point(42, 151)
        Me.ContactOtpHintLabel.Name = AppResources.ContactOtpHintLabelName()
        Me.ContactOtpHintLabel.Size = New System.Drawing.Size(31, 15)
        Me.ContactOtpHintLabel.TabIndex = 25
        Me.ContactOtpHintLabel.Text = AppResources.OtpLabelCaption()
        '
        'ContactOtpBox
        '
        Me.ContactOtpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ContactOtpBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ContactOtpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ContactOtpBox.AllowHelp = False
        Me.ContactOtpBox.AllowsNegative = False
        Me.ContactOtpBox.AllowsSpaces = True
        Me.ContactOtpBox.AllowType = False
        Me.ContactOtpBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.ContactOtpBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ContactOtpBox.CharCase = False
        Me.ContactOtpBox.conStr = Nothing
        Me.ContactOtpBox.DecimalsPlaces = CType(0, Short)
        Me.ContactOtpBox.EnableHelpButton = False
        Me.ContactOtpBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactOtpBox.ForeColor = System.Drawing.Color.Black
        Me.ContactOtpBox.HasParentCntrl = True
        Me.ContactOtpBox.HelpFieldName = AppResources.HelpTableName()
        Me.ContactOtpBox.HelpImage = Nothing
        Me.ContactOtpBox.HelpKeyField = AppResources.HelpTableName()
        Me.ContactOtpBox.InActiveBackColor = System.Drawing.Color.White
        Me.ContactOtpBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ContactOtpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ContactOtpBox.Location = New System.Drawing.Point(42, 170)
        Me.ContactOtpBox.MaxLength = 5
        Me.ContactOtpBox.MaxValue = 999999999999999.0R
        Me.ContactOtpBox.MinValue = 0R
        Me.ContactOtpBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.ContactOtpBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.ContactOtpBox.Name = AppResources.ContactOtpBoxName()
        Me.ContactOtpBox.OpenHelpUp = False
        Me.ContactOtpBox.PinCode = False
        Me.ContactOtpBox.Size = New System.Drawing.Size(60, 29)
        Me.ContactOtpBox.TabIndex = 3
        Me.ContactOtpBox.TableName = AppResources.HelpTableName()
        '
        'ContactSubmitHintLabel
        '
        Me.ContactSubmitHintLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.ContactSubmitHintLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactSubmitHintLabel.Location = New System.Drawing.Point(415, 1)
        Me.ContactSubmitHintLabel.Name = AppResources.ContactSubmitHintLabelName()
        Me.ContactSubmitHintLabel.Size = New System.Drawing.Size(123, 22)
        Me.ContactSubmitHintLabel.TabIndex = 15
        Me.ContactSubmitHintLabel.Text = AppResources.ContactSubmitHintLabelText()
        Me.ContactSubmitHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContactSubmitButton
        '
        Me.ContactSubmitButton.BackColor = System.Drawing.Color.Honeydew
        Me.ContactSubmitButton.Font = New System.Drawing.Font(AppResources.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactSubmitButton.Location = New System.Drawing.Point(431, 170)
        Me.ContactSubmitButton.Name = AppResources.ContactSubmitButtonName()
        Me.ContactSubmitButton.Size = New System.Drawing.Size(94, 77)
        Me.ContactSubmitButton.TabIndex = 5
        Me.ContactSubmitButton.Text = AppResources.SubmitButtonCaption()
        Me.ContactSubmitButton.UseVisualStyleBackColor = False
        '
        'ContactEmailLabel
        '
        Me.ContactEmailLabel.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactEmailLabel.Location = New System.Drawing.Point(42, 93)
        Me.ContactEmailLabel.Name = AppResources.ContactEmailLabelName()
        Me.ContactEmailLabel.Size = New System.Drawing.Size(471, 20)
        Me.ContactEmailLabel.TabIndex = 3
        Me.ContactEmailLabel.Visible = False
        '
        'ContactClientIdBox
        '
        Me.ContactClientIdBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ContactClientIdBox.ActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ContactClientIdBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ContactClientIdBox.AllowHelp = False
        Me.ContactClientIdBox.AllowsNegative = False
        Me.ContactClientIdBox.AllowsSpaces = True
        Me.ContactClientIdBox.AllowType = False
        Me.ContactClientIdBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
        Me.ContactClientIdBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ContactClientIdBox.CharCase = False
        Me.ContactClientIdBox.conStr = Nothing
        Me.ContactClientIdBox.DecimalsPlaces = CType(0, Short)
        Me.ContactClientIdBox.EnableHelpButton = False
        Me.ContactClientIdBox.Font = New System.Drawing.Font(AppResources.FontName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactClientIdBox.ForeColor = System.Drawing.Color.Black
        Me.ContactClientIdBox.HasParentCntrl = True
        Me.ContactClientIdBox.HelpFieldName = AppResources.HelpTableName()
        Me.ContactClientIdBox.HelpImage = Nothing
        Me.ContactClientIdBox.HelpKeyField = AppResources.HelpTableName()
        Me.ContactClientIdBox.InActiveBackColor = System.Drawing.Color.White
        Me.ContactClientIdBox.InActiveFont = New System.Drawing.Font(AppResources.AltFontName(), 9.0!)
        Me.ContactClientIdBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ContactClientIdBox.Location = New System.Drawing.Point(42, 49)
        Me.ContactClientIdBox.MaxLength = 20
        Me.ContactClientIdBox.MaxValue = 999999999999999.0R
        Me.ContactClientIdBox.MinValue = 0R
        Me.ContactClientIdBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.None
        Me.ContactClientIdBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.None
        Me.ContactClientIdBox.Name = AppResources.ContactClientIdBoxName()
        Me.ContactClientIdBox.OpenHelpUp = False
        Me.ContactClientIdBox.PinCode = False
        Me.ContactClientIdBox.Size = New System.Drawing.Size(278, 29)
        Me.ContactClientIdBox.TabIndex = 1
        Me.ContactClientIdBox.TableName = AppResources.HelpTableName()
        '
        'ContactClientHintLabel
        '
        Me.ContactClientHintLabel.AutoSize = True
        Me.ContactClientHintLabel.Location = New System.Drawing.Point(42, 31)
        Me.ContactClientHintLabel.Name = AppResources.ContactClientHintLabelName()
        Me.ContactClientHintLabel.Size = New System.Drawing.Size(65, 15)
        Me.ContactClientHintLabel.TabIndex = 0
        Me.ContactClientHintLabel.Text = AppResources.ClientIdLabelCaption()
        '
        'ActivationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(586, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.MembershipNumberLabel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.UpdateContactPanel)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.ModuleActivationPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ClientBlockPanel)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font(AppResources.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = AppResources.FormName()
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = AppResources.FormTitle()
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ClientBlockPanel.ResumeLayout(False)
        Me.ModuleActivationPanel.ResumeLayout(False)
        Me.ModuleActivationPanel.PerformLayout()
        Me.UpdateContactPanel.ResumeLayout(False)
        Me.UpdateContactPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
