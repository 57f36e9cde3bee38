Namespace App.Forms
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.EntryPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.Caption3Label = New System.Windows.Forms.Label()
        Me.TradeAccountNameBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.AgentNameBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PartyNameBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.Caption6Label = New System.Windows.Forms.Label()
        Me.SortByPartyRadio = New System.Windows.Forms.RadioButton()
        Me.SortByDateRadio = New System.Windows.Forms.RadioButton()
        Me.Caption5Label = New System.Windows.Forms.Label()
        Me.ToDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.FromDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.Caption4Label = New System.Windows.Forms.Label()
        Me.InterestDayBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption1Label = New System.Windows.Forms.Label()
        Me.InterestRateBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption2Label = New System.Windows.Forms.Label()
        Me.AgentCombo = New System.Windows.Forms.ComboBox()
        Me.TradeAccountCombo = New System.Windows.Forms.ComboBox()
        Me.PartyCombo = New System.Windows.Forms.ComboBox()
        Me.PartyLabel = New System.Windows.Forms.Label()
        Me.AgentLabel = New System.Windows.Forms.Label()
        Me.TradeAccountLabel = New System.Windows.Forms.Label()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.EffectiveDayLabel = New System.Windows.Forms.Label()
        Me.InvoicePaidRadio = New System.Windows.Forms.RadioButton()
        Me.InvoiceDueRadio = New System.Windows.Forms.RadioButton()
        Me.DetailRadio = New System.Windows.Forms.RadioButton()
        Me.SummaryRadio = New System.Windows.Forms.RadioButton()
        Me.InvoiceDueDayBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.InvoiceDueDayLabel = New System.Windows.Forms.Label()
        Me.EntryPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 96
        Me.TitleLabel.Text = Localization.StringTable.GetText29925()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(768, 3)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = Localization.StringTable.ExitButtonName()
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.ExitButton.TabIndex = 100
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = Localization.StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'EntryPanel
        '
        Me.EntryPanel.BackColor = System.Drawing.Color.White
        Me.EntryPanel.Controls.Add(Me.Caption3Label)
        Me.EntryPanel.Controls.Add(Me.TradeAccountNameBox)
        Me.EntryPanel.Controls.Add(Me.AgentNameBox)
        Me.EntryPanel.Controls.Add(Me.PartyNameBox)
        Me.EntryPanel.Controls.Add(Me.FooterPanel)
        Me.EntryPanel.Controls.Add(Me.Caption5Label)
        Me.EntryPanel.Controls.Add(Me.ToDatePicker)
        Me.EntryPanel.Controls.Add(Me.FromDatePicker)
        Me.EntryPanel.Controls.Add(Me.DateLabel)
        Me.EntryPanel.Controls.Add(Me.Caption4Label)
        Me.EntryPanel.Controls.Add(Me.InterestDayBox)
        Me.EntryPanel.Controls.Add(Me.Caption1Label)
        Me.EntryPanel.Controls.Add(Me.InterestRateBox)
        Me.EntryPanel.Controls.Add(Me.Caption2Label)
        Me.EntryPanel.Controls.Add(Me.AgentCombo)
        Me.EntryPanel.Controls.Add(Me.TradeAccountCombo)
        Me.EntryPanel.Controls.Add(Me.PartyCombo)
        Me.EntryPanel.Controls.Add(Me.PartyLabel)
        Me.EntryPanel.Controls.Add(Me.AgentLabel)
        Me.EntryPanel.Controls.Add(Me.TradeAccountLabel)
        Me.EntryPanel.Controls.Add(Me.ProceedButton)
        Me.EntryPanel.Controls.Add(Me.HeaderPanel)
        Me.EntryPanel.DbFieldNames = Nothing
        Me.EntryPanel.DbPassword = Localization.StringTable.DefaultValue()
        Me.EntryPanel.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.EntryPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.accessWithPwd
        Me.EntryPanel.DbTableName = Localization.StringTable.DefaultValue()
        Me.EntryPanel.DesignChngOn = False
        Me.EntryPanel.Location = New System.Drawing.Point(3, 34)
        Me.EntryPanel.Name = Localization.StringTable.CachedString18181()
        Me.EntryPanel.SetDbFldToQry = False
        Me.EntryPanel.Size = New System.Drawing.Size(797, 483)
        Me.EntryPanel.TabIndex = 101
        '
        'Caption3Label
        '
        Me.Caption3Label.AutoSize = True
        Me.Caption3Label.Location = New System.Drawing.Point(43, 131)
        Me.Caption3Label.Name = Localization.StringTable.CachedString606()
        Me.Caption3Label.Size = New System.Drawing.Size(73, 13)
        Me.Caption3Label.TabIndex = 293
        Me.Caption3Label.Text = Localization.StringTable.CachedString18198()
        '
        'TradeAccountNameBox
        '
        Me.TradeAccountNameBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TradeAccountNameBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TradeAccountNameBox.ActiveForeColor = System.Drawing.Color.Black
        Me.TradeAccountNameBox.AllowHelp = False
        Me.TradeAccountNameBox.AllowsNegative = False
        Me.TradeAccountNameBox.AllowsSpaces = True
        Me.TradeAccountNameBox.AllowType = False
        Me.TradeAccountNameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TradeAccountNameBox.BackColor = System.Drawing.Color.White
        Me.TradeAccountNameBox.BlankRowAdd = False
        Me.TradeAccountNameBox.CharCase = True
        Me.TradeAccountNameBox.ChkAll = Nothing
        Me.TradeAccountNameBox.conStr = Nothing
        Me.TradeAccountNameBox.DbCondition = Localization.StringTable.DefaultValue()
        Me.TradeAccountNameBox.DbFieldNames = New String() {Localization.StringTable.HelpFieldName1(), Localization.StringTable.HelpFieldName2(), Localization.StringTable.HelpFieldName3(), Localization.StringTable.HelpFieldName4(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.TradeAccountNameBox.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TradeAccountNameBox.DbGridHeadText = New String() {Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HelpHeaderText4(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.TradeAccountNameBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TradeAccountNameBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.TradeAccountNameBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.acess2007
        Me.TradeAccountNameBox.DbTableName = Localization.StringTable.HelpTableName()
        Me.TradeAccountNameBox.DecimalsPlaces = CType(0, Short)
        Me.TradeAccountNameBox.EnableHelpButton = False
        Me.TradeAccountNameBox.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeAccountNameBox.ForeColor = System.Drawing.Color.Black
        Me.TradeAccountNameBox.GrdHlp = Nothing
        Me.TradeAccountNameBox.GridAllowSorted = True
        Me.TradeAccountNameBox.HasParentCntrl = True
        Me.TradeAccountNameBox.HelpFieldName = Localization.StringTable.DefaultValue()
        Me.TradeAccountNameBox.HelpImage = Nothing
        Me.TradeAccountNameBox.HelpKeyField = Localization.StringTable.DefaultValue()
        Me.TradeAccountNameBox.InActiveBackColor = System.Drawing.Color.White
        Me.TradeAccountNameBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TradeAccountNameBox.InActiveForeColor = System.Drawing.Color.Black
        Me.TradeAccountNameBox.Location = New System.Drawing.Point(129, 44)
        Me.TradeAccountNameBox.MaxValue = 9.99999999999999E+14R
        Me.TradeAccountNameBox.MinValue = 0R
        Me.TradeAccountNameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.text
        Me.TradeAccountNameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phone1
        Me.TradeAccountNameBox.Name = Localization.StringTable.GetString5954()
        Me.TradeAccountNameBox.OpenHelpUp = False
        Me.TradeAccountNameBox.PinCode = False
        Me.TradeAccountNameBox.ReadOnly = True
        Me.TradeAccountNameBox.Size = New System.Drawing.Size(634, 21)
        Me.TradeAccountNameBox.TabIndex = 1
        Me.TradeAccountNameBox.TableName = Localization.StringTable.DefaultValue()
        Me.TradeAccountNameBox.TxtSearch = Nothing
        '
        'AgentNameBox
        '
        Me.AgentNameBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AgentNameBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.AgentNameBox.ActiveForeColor = System.Drawing.Color.Black
        Me.AgentNameBox.AllowHelp = False
        Me.AgentNameBox.AllowsNegative = False
        Me.AgentNameBox.AllowsSpaces = True
        Me.AgentNameBox.AllowType = False
        Me.AgentNameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.AgentNameBox.BackColor = System.Drawing.Color.White
        Me.AgentNameBox.BlankRowAdd = True
        Me.AgentNameBox.CharCase = True
        Me.AgentNameBox.ChkAll = Nothing
        Me.AgentNameBox.conStr = Nothing
        Me.AgentNameBox.DbCondition = Localization.StringTable.DefaultValue()
        Me.AgentNameBox.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.HelpFieldName1(), Localization.StringTable.HelpFieldName2(), Localization.StringTable.HelpFieldName3(), Localization.StringTable.HelpFieldName4(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.AgentNameBox.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.AgentNameBox.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HelpHeaderText4(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.AgentNameBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.AgentNameBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.AgentNameBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.acess2007
        Me.AgentNameBox.DbTableName = Localization.StringTable.HelpTableName()
        Me.AgentNameBox.DecimalsPlaces = CType(0, Short)
        Me.AgentNameBox.EnableHelpButton = False
        Me.AgentNameBox.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgentNameBox.ForeColor = System.Drawing.Color.Black
        Me.AgentNameBox.GrdHlp = Nothing
        Me.AgentNameBox.GridAllowSorted = True
        Me.AgentNameBox.HasParentCntrl = True
        Me.AgentNameBox.HelpFieldName = Localization.StringTable.HelpFieldName8()
        Me.AgentNameBox.HelpImage = Nothing
        Me.AgentNameBox.HelpKeyField = Localization.StringTable.DefaultValue()
        Me.AgentNameBox.InActiveBackColor = System.Drawing.Color.White
        Me.AgentNameBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.AgentNameBox.InActiveForeColor = System.Drawing.Color.Black
        Me.AgentNameBox.Location = New System.Drawing.Point(129, 95)
        Me.AgentNameBox.MaxValue = 9.99999999999999E+14R
        Me.AgentNameBox.MinValue = 0R
        Me.AgentNameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.text
        Me.AgentNameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phone1
        Me.AgentNameBox.Name = Localization.StringTable.GetString5955()
        Me.AgentNameBox.OpenHelpUp = False
        Me.AgentNameBox.PinCode = False
        Me.AgentNameBox.ReadOnly = True
        Me.AgentNameBox.Size = New System.Drawing.Size(634, 21)
        Me.AgentNameBox.TabIndex = 3
        Me.AgentNameBox.TableName = Localization.StringTable.DefaultValue()
        Me.AgentNameBox.TxtSearch = Nothing
        '
        'PartyNameBox
        '
        Me.PartyNameBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PartyNameBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.PartyNameBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PartyNameBox.AllowHelp = False
        Me.PartyNameBox.AllowsNegative = False
        Me.PartyNameBox.AllowsSpaces = True
        Me.PartyNameBox.AllowType = False
        Me.PartyNameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.PartyNameBox.BackColor = System.Drawing.Color.White
        Me.PartyNameBox.BlankRowAdd = True
        Me.PartyNameBox.CharCase = True
        Me.PartyNameBox.ChkAll = Nothing
        Me.PartyNameBox.conStr = Nothing
        Me.PartyNameBox.DbCondition = Localization.StringTable.DefaultValue()
        Me.PartyNameBox.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.HelpFieldName1(), Localization.StringTable.HelpFieldName2(), Localization.StringTable.HelpFieldName3(), Localization.StringTable.HelpFieldName4(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.PartyNameBox.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.PartyNameBox.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HelpHeaderText4(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.PartyNameBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.PartyNameBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.PartyNameBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.acess2007
        Me.PartyNameBox.DbTableName = Localization.StringTable.HelpTableName()
        Me.PartyNameBox.DecimalsPlaces = CType(0, Short)
        Me.PartyNameBox.EnableHelpButton = False
        Me.PartyNameBox.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyNameBox.ForeColor = System.Drawing.Color.Black
        Me.PartyNameBox.GrdHlp = Nothing
        Me.PartyNameBox.GridAllowSorted = True
        Me.PartyNameBox.HasParentCntrl = True
        Me.PartyNameBox.HelpFieldName = Localization.StringTable.DefaultValue()
        Me.PartyNameBox.HelpImage = Nothing
        Me.PartyNameBox.HelpKeyField = Localization.StringTable.DefaultValue()
        Me.PartyNameBox.InActiveBackColor = System.Drawing.Color.White
        Me.PartyNameBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.PartyNameBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PartyNameBox.Location = New System.Drawing.Point(129, 69)
        Me.PartyNameBox.MaxValue = 9.99999999999999E+14R
        Me.PartyNameBox.MinValue = 0R
        Me.PartyNameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.text
        Me.PartyNameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phone1
        Me.PartyNameBox.Name = Localization.StringTable.GetString5896()
        Me.PartyNameBox.OpenHelpUp = False
        Me.PartyNameBox.PinCode = False
        Me.PartyNameBox.ReadOnly = True
        Me.PartyNameBox.Size = New System.Drawing.Size(634, 21)
        Me.PartyNameBox.TabIndex = 2
        Me.PartyNameBox.TableName = Localization.StringTable.DefaultValue()
        Me.PartyNameBox.TxtSearch = Nothing
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.White
        Me.FooterPanel.Controls.Add(Me.Caption6Label)
        Me.FooterPanel.Controls.Add(Me.SortByPartyRadio)
        Me.FooterPanel.Controls.Add(Me.SortByDateRadio)
        Me.FooterPanel.Location = New System.Drawing.Point(618, 187)
        Me.FooterPanel.Name = Localization.StringTable.FooterPanelName()
        Me.FooterPanel.Size = New System.Drawing.Size(145, 56)
        Me.FooterPanel.TabIndex = 9
        '
        'Caption6Label
        '
        Me.Caption6Label.AutoSize = True
        Me.Caption6Label.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption6Label.Location = New System.Drawing.Point(3, 10)
        Me.Caption6Label.Name = Localization.StringTable.Caption6LabelName()
        Me.Caption6Label.Size = New System.Drawing.Size(68, 15)
        Me.Caption6Label.TabIndex = 292
        Me.Caption6Label.Text = Localization.StringTable.LazyStringAt32340()
        '
        'SortByPartyRadio
        '
        Me.SortByPartyRadio.AutoSize = True
        Me.SortByPartyRadio.Location = New System.Drawing.Point(82, 32)
        Me.SortByPartyRadio.Name = Localization.StringTable.LookupString18447()
        Me.SortByPartyRadio.Size = New System.Drawing.Size(49, 17)
        Me.SortByPartyRadio.TabIndex = 2
        Me.SortByPartyRadio.Text = Localization.StringTable.LazyString2009()
        Me.SortByPartyRadio.UseVisualStyleBackColor = True
        '
        'SortByDateRadio
        '
        Me.SortByDateRadio.AutoSize = True
        Me.SortByDateRadio.Checked = True
        Me.SortByDateRadio.Location = New System.Drawing.Point(82, 9)
        Me.SortByDateRadio.Name = Localization.StringTable.LookupString18448()
        Me.SortByDateRadio.Size = New System.Drawing.Size(48, 17)
        Me.SortByDateRadio.TabIndex = 1
        Me.SortByDateRadio.TabStop = True
        Me.SortByDateRadio.Text = Localization.StringTable.SortByDateText()
        Me.SortByDateRadio.UseVisualStyleBackColor = True
        '
        'Caption5Label
        '
        Me.Caption5Label.AutoSize = True
        Me.Caption5Label.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption5Label.Location = New System.Drawing.Point(227, 302)
        Me.Caption5Label.Name = Localization.StringTable.Caption5LabelName()
        Me.Caption5Label.Size = New System.Drawing.Size(11, 15)
        Me.Caption5Label.TabIndex = 292
        Me.Caption5Label.Text = Localization.StringTable.CachedText1480()
        '
        'ToDatePicker
        '
        Me.ToDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.ToDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.ToDatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.ToDatePicker.AllowBlank = True
        Me.ToDatePicker.CalOnUp = False
        Me.ToDatePicker.calVisible = True
        Me.ToDatePicker.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToDatePicker.ForeColor = System.Drawing.Color.Black
        Me.ToDatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.ToDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.ToDatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.ToDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.ToDatePicker.Location = New System.Drawing.Point(245, 299)
        Me.ToDatePicker.Mask = Localization.StringTable.DateMask()
        Me.ToDatePicker.MaxDate = New Date(CType(0, Long))
        Me.ToDatePicker.MinDate = New Date(CType(0, Long))
        Me.ToDatePicker.Name = Localization.StringTable.GetCachedString2686()
        Me.ToDatePicker.ShowCalButton = True
        Me.ToDatePicker.Size = New System.Drawing.Size(65, 21)
        Me.ToDatePicker.TabIndex = 8
        Me.ToDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.ToDatePicker.ToolTipText = Localization.StringTable.DateToolTip()
        Me.ToDatePicker.ValidatingType = GetType(Date)
        '
        'FromDatePicker
        '
        Me.FromDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.FromDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.FromDatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.FromDatePicker.AllowBlank = True
        Me.FromDatePicker.CalOnUp = False
        Me.FromDatePicker.calVisible = True
        Me.FromDatePicker.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromDatePicker.ForeColor = System.Drawing.Color.Black
        Me.FromDatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.FromDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.FromDatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.FromDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.FromDatePicker.Location = New System.Drawing.Point(156, 299)
        Me.FromDatePicker.Mask = Localization.StringTable.DateMask()
        Me.FromDatePicker.MaxDate = New Date(CType(0, Long))
        Me.FromDatePicker.MinDate = New Date(CType(0, Long))
        Me.FromDatePicker.Name = Localization.StringTable.GetCachedString2685()
        Me.FromDatePicker.ShowCalButton = True
        Me.FromDatePicker.Size = New System.Drawing.Size(65, 21)
        Me.FromDatePicker.TabIndex = 7
        Me.FromDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.FromDatePicker.ToolTipText = Localization.StringTable.DateToolTip()
        Me.FromDatePicker.ValidatingType = GetType(Date)
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.Location = New System.Drawing.Point(43, 302)
        Me.DateLabel.Name = Localization.StringTable.CachedString615()
        Me.DateLabel.Size = New System.Drawing.Size(73, 15)
        Me.DateLabel.TabIndex = 291
        Me.DateLabel.Text = Localization.StringTable.GetCachedString2680()
        '
        'Caption4Label
        '
        Me.Caption4Label.AutoSize = True
        Me.Caption4Label.BackColor = System.Drawing.Color.Transparent
        Me.Caption4Label.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption4Label.Location = New System.Drawing.Point(243, 263)
        Me.Caption4Label.Name = Localization.StringTable.Caption4LabelName()
        Me.Caption4Label.Size = New System.Drawing.Size(49, 15)
        Me.Caption4Label.TabIndex = 288
        Me.Caption4Label.Text = Localization.StringTable.StringAt6562()
        '
        'InterestDayBox
        '
        Me.InterestDayBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InterestDayBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.InterestDayBox.ActiveForeColor = System.Drawing.Color.Black
        Me.InterestDayBox.AllowHelp = False
        Me.InterestDayBox.AllowsNegative = False
        Me.InterestDayBox.AllowsSpaces = True
        Me.InterestDayBox.AllowType = False
        Me.InterestDayBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.InterestDayBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InterestDayBox.CharCase = False
        Me.InterestDayBox.conStr = Nothing
        Me.InterestDayBox.DecimalsPlaces = CType(0, Short)
        Me.InterestDayBox.EnableHelpButton = False
        Me.InterestDayBox.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InterestDayBox.ForeColor = System.Drawing.Color.Black
        Me.InterestDayBox.HasParentCntrl = True
        Me.InterestDayBox.HelpFieldName = Localization.StringTable.DefaultValue()
        Me.InterestDayBox.HelpImage = Nothing
        Me.InterestDayBox.HelpKeyField = Localization.StringTable.DefaultValue()
        Me.InterestDayBox.InActiveBackColor = System.Drawing.Color.White
        Me.InterestDayBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.InterestDayBox.InActiveForeColor = System.Drawing.Color.Black
        Me.InterestDayBox.Location = New System.Drawing.Point(302, 260)
        Me.InterestDayBox.MaxLength = 3
        Me.InterestDayBox.MaxValue = 9.99999999999999E+14R
        Me.InterestDayBox.MinValue = 0R
        Me.InterestDayBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.number
        Me.InterestDayBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phone1
        Me.InterestDayBox.Name = Localization.StringTable.StringAt6564()
        Me.InterestDayBox.OpenHelpUp = False
        Me.InterestDayBox.PinCode = False
        Me.InterestDayBox.Size = New System.Drawing.Size(39, 21)
        Me.InterestDayBox.TabIndex = 6
        Me.InterestDayBox.TableName = Localization.StringTable.DefaultValue()
        Me.InterestDayBox.Text = Localization.StringTable.NumberBoxText()
        Me.InterestDayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption1Label
        '
        Me.Caption1Label.AutoSize = True
        Me.Caption1Label.BackColor = System.Drawing.Color.Transparent
        Me.Caption1Label.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption1Label.Location = New System.Drawing.Point(215, 263)
        Me.Caption1Label.Name = Localization.StringTable.GetString831()
        Me.Caption1Label.Size = New System.Drawing.Size(18, 15)
        Me.Caption1Label.TabIndex = 286
        Me.Caption1Label.Text = Localization.StringTable.Caption1Text()
        '
        'InterestRateBox
        '
        Me.InterestRateBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InterestRateBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.InterestRateBox.ActiveForeColor = System.Drawing.Color.Black
        Me.InterestRateBox.AllowHelp = False
        Me.InterestRateBox.AllowsNegative = False
        Me.InterestRateBox.AllowsSpaces = True
        Me.InterestRateBox.AllowType = False
        Me.InterestRateBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.InterestRateBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InterestRateBox.CharCase = False
        Me.InterestRateBox.conStr = Nothing
        Me.InterestRateBox.DecimalsPlaces = CType(2, Short)
        Me.InterestRateBox.EnableHelpButton = False
        Me.InterestRateBox.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InterestRateBox.ForeColor = System.Drawing.Color.Black
        Me.InterestRateBox.HasParentCntrl = True
        Me.InterestRateBox.HelpFieldName = Localization.StringTable.DefaultValue()
        Me.InterestRateBox.HelpImage = Nothing
        Me.InterestRateBox.HelpKeyField = Localization.StringTable.DefaultValue()
        Me.InterestRateBox.InActiveBackColor = System.Drawing.Color.White
        Me.InterestRateBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.InterestRateBox.InActiveForeColor = System.Drawing.Color.Black
        Me.InterestRateBox.Location = New System.Drawing.Point(156, 260)
        Me.InterestRateBox.MaxLength = 5
        Me.InterestRateBox.MaxValue = 9.99999999999999E+14R
        Me.InterestRateBox.MinValue = 0R
        Me.InterestRateBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.number
        Me.InterestRateBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phone1
        Me.InterestRateBox.Name = Localization.StringTable.StringAt6560()
        Me.InterestRateBox.OpenHelpUp = False
        Me.InterestRateBox.PinCode = False
        Me.InterestRateBox.Size = New System.Drawing.Size(51, 21)
        Me.InterestRateBox.TabIndex = 5
        Me.InterestRateBox.TableName = Localization.StringTable.DefaultValue()
        Me.InterestRateBox.Text = Localization.StringTable.NumberBoxText()
        Me.InterestRateBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption2Label
        '
        Me.Caption2Label.AutoSize = True
        Me.Caption2Label.BackColor = System.Drawing.Color.Transparent
        Me.Caption2Label.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption2Label.Location = New System.Drawing.Point(43, 263)
        Me.Caption2Label.Name = Localization.StringTable.Caption2LabelName()
        Me.Caption2Label.Size = New System.Drawing.Size(76, 15)
        Me.Caption2Label.TabIndex = 285
        Me.Caption2Label.Text = Localization.StringTable.StringAt6557()
        '
        'AgentCombo
        '
        Me.AgentCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AgentCombo.Font = New System.Drawing.Font(Localization.StringTable.ComboFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgentCombo.FormattingEnabled = True
        Me.AgentCombo.Location = New System.Drawing.Point(144, 445)
        Me.AgentCombo.Name = Localization.StringTable.LazyStringAt32341()
        Me.AgentCombo.Size = New System.Drawing.Size(477, 23)
        Me.AgentCombo.TabIndex = 3
        Me.AgentCombo.Visible = False
        '
        'TradeAccountCombo
        '
        Me.TradeAccountCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TradeAccountCombo.Font = New System.Drawing.Font(Localization.StringTable.ComboFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeAccountCombo.FormattingEnabled = True
        Me.TradeAccountCombo.Location = New System.Drawing.Point(144, 393)
        Me.TradeAccountCombo.Name = Localization.StringTable.StringAt32606()
        Me.TradeAccountCombo.Size = New System.Drawing.Size(477, 23)
        Me.TradeAccountCombo.TabIndex = 1
        Me.TradeAccountCombo.Visible = False
        '
        'PartyCombo
        '
        Me.PartyCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PartyCombo.Font = New System.Drawing.Font(Localization.StringTable.ComboFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyCombo.FormattingEnabled = True
        Me.PartyCombo.Location = New System.Drawing.Point(144, 419)
        Me.PartyCombo.Name = Localization.StringTable.LazyStringAt32342()
        Me.PartyCombo.Size = New System.Drawing.Size(477, 23)
        Me.PartyCombo.TabIndex = 2
        Me.PartyCombo.Visible = False
        '
        'PartyLabel
        '
        Me.PartyLabel.AutoSize = True
        Me.PartyLabel.Location = New System.Drawing.Point(43, 73)
        Me.PartyLabel.Name = Localization.StringTable.CachedString618()
        Me.PartyLabel.Size = New System.Drawing.Size(31, 13)
        Me.PartyLabel.TabIndex = 281
        Me.PartyLabel.Text = Localization.StringTable.LazyString2009()
        '
        'AgentLabel
        '
        Me.AgentLabel.AutoSize = True
        Me.AgentLabel.Location = New System.Drawing.Point(43, 99)
        Me.AgentLabel.Name = Localization.StringTable.GetString5868()
        Me.AgentLabel.Size = New System.Drawing.Size(35, 13)
        Me.AgentLabel.TabIndex = 282
        Me.AgentLabel.Text = Localization.StringTable.GetString837()
        '
        'TradeAccountLabel
        '
        Me.TradeAccountLabel.AutoSize = True
        Me.TradeAccountLabel.Location = New System.Drawing.Point(43, 48)
        Me.TradeAccountLabel.Name = Localization.StringTable.GetString5873()
        Me.TradeAccountLabel.Size = New System.Drawing.Size(73, 13)
        Me.TradeAccountLabel.TabIndex = 283
        Me.TradeAccountLabel.Text = Localization.StringTable.StringAt6485()
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.Honeydew
        Me.ProceedButton.Location = New System.Drawing.Point(683, 265)
        Me.ProceedButton.Name = Localization.StringTable.CachedString695()
        Me.ProceedButton.Size = New System.Drawing.Size(80, 52)
        Me.ProceedButton.TabIndex = 10
        Me.ProceedButton.Text = Localization.StringTable.LookupString17297()
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.HeaderPanel.Controls.Add(Me.EffectiveDayLabel)
        Me.HeaderPanel.Controls.Add(Me.InvoicePaidRadio)
        Me.HeaderPanel.Controls.Add(Me.InvoiceDueRadio)
        Me.HeaderPanel.Controls.Add(Me.DetailRadio)
        Me.HeaderPanel.Controls.Add(Me.SummaryRadio)
        Me.HeaderPanel.Controls.Add(Me.InvoiceDueDayBox)
        Me.HeaderPanel.Controls.Add(Me.InvoiceDueDayLabel)
        Me.HeaderPanel.Location = New System.Drawing.Point(129, 128)
        Me.HeaderPanel.Name = Localization.StringTable.HeaderPanelName()
        Me.HeaderPanel.Size = New System.Drawing.Size(477, 115)
        Me.HeaderPanel.TabIndex = 4
        '
        'EffectiveDayLabel
        '
        Me.EffectiveDayLabel.AutoSize = True
        Me.EffectiveDayLabel.BackColor = System.Drawing.Color.Transparent
        Me.EffectiveDayLabel.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EffectiveDayLabel.Location = New System.Drawing.Point(347, 62)
        Me.EffectiveDayLabel.Name = Localization.StringTable.StringAt32607()
        Me.EffectiveDayLabel.Size = New System.Drawing.Size(34, 15)
        Me.EffectiveDayLabel.TabIndex = 274
        Me.EffectiveDayLabel.Text = Localization.StringTable.CachedText5999()
        '
        'InvoicePaidRadio
        '
        Me.InvoicePaidRadio.AutoSize = True
        Me.InvoicePaidRadio.Location = New System.Drawing.Point(15, 84)
        Me.InvoicePaidRadio.Name = Localization.StringTable.LookupString18456()
        Me.InvoicePaidRadio.Size = New System.Drawing.Size(123, 17)
        Me.InvoicePaidRadio.TabIndex = 4
        Me.InvoicePaidRadio.Text = Localization.StringTable.LookupString18457()
        Me.InvoicePaidRadio.UseVisualStyleBackColor = True
        '
        'InvoiceDueRadio
        '
        Me.InvoiceDueRadio.AutoSize = True
        Me.InvoiceDueRadio.Location = New System.Drawing.Point(15, 61)
        Me.InvoiceDueRadio.Name = Localization.StringTable.LookupString18458()
        Me.InvoiceDueRadio.Size = New System.Drawing.Size(150, 17)
        Me.InvoiceDueRadio.TabIndex = 3
        Me.InvoiceDueRadio.Text = Localization.StringTable.LazyStringAt32343()
        Me.InvoiceDueRadio.UseVisualStyleBackColor = True
        '
        'DetailRadio
        '
        Me.DetailRadio.AutoSize = True
        Me.DetailRadio.Location = New System.Drawing.Point(15, 38)
        Me.DetailRadio.Name = Localization.StringTable.CachedString18200()
        Me.DetailRadio.Size = New System.Drawing.Size(184, 17)
        Me.DetailRadio.TabIndex = 2
        Me.DetailRadio.Text = Localization.StringTable.LookupString18460()
        Me.DetailRadio.UseVisualStyleBackColor = True
        '
        'SummaryRadio
        '
        Me.SummaryRadio.AutoSize = True
        Me.SummaryRadio.Checked = True
        Me.SummaryRadio.Location = New System.Drawing.Point(15, 15)
        Me.SummaryRadio.Name = Localization.StringTable.CachedString18202()
        Me.SummaryRadio.Size = New System.Drawing.Size(68, 17)
        Me.SummaryRadio.TabIndex = 1
        Me.SummaryRadio.TabStop = True
        Me.SummaryRadio.Text = Localization.StringTable.CachedString18203()
        Me.SummaryRadio.UseVisualStyleBackColor = True
        '
        'InvoiceDueDayBox
        '
        Me.InvoiceDueDayBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InvoiceDueDayBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.InvoiceDueDayBox.ActiveForeColor = System.Drawing.Color.Black
        Me.InvoiceDueDayBox.AllowHelp = False
        Me.InvoiceDueDayBox.AllowsNegative = False
        Me.InvoiceDueDayBox.AllowsSpaces = True
        Me.InvoiceDueDayBox.AllowType = False
        Me.InvoiceDueDayBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.InvoiceDueDayBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InvoiceDueDayBox.CharCase = False
        Me.InvoiceDueDayBox.conStr = Nothing
        Me.InvoiceDueDayBox.DecimalsPlaces = CType(0, Short)
        Me.InvoiceDueDayBox.EnableHelpButton = False
        Me.InvoiceDueDayBox.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceDueDayBox.ForeColor = System.Drawing.Color.Black
        Me.InvoiceDueDayBox.HasParentCntrl = True
        Me.InvoiceDueDayBox.HelpFieldName = Localization.StringTable.DefaultValue()
        Me.InvoiceDueDayBox.HelpImage = Nothing
        Me.InvoiceDueDayBox.HelpKeyField = Localization.StringTable.DefaultValue()
        Me.InvoiceDueDayBox.InActiveBackColor = System.Drawing.Color.White
        Me.InvoiceDueDayBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.InvoiceDueDayBox.InActiveForeColor = System.Drawing.Color.Black
        Me.InvoiceDueDayBox.Location = New System.Drawing.Point(302, 59)
        Me.InvoiceDueDayBox.MaxLength = 3
        Me.InvoiceDueDayBox.MaxValue = 9.99999999999999E+14R
        Me.InvoiceDueDayBox.MinValue = 0R
        Me.InvoiceDueDayBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.number
        Me.InvoiceDueDayBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phone1
        Me.InvoiceDueDayBox.Name = Localization.StringTable.StringAt32473()
        Me.InvoiceDueDayBox.OpenHelpUp = False
        Me.InvoiceDueDayBox.PinCode = False
        Me.InvoiceDueDayBox.Size = New System.Drawing.Size(39, 21)
        Me.InvoiceDueDayBox.TabIndex = 4
        Me.InvoiceDueDayBox.TableName = Localization.StringTable.DefaultValue()
        Me.InvoiceDueDayBox.Text = Localization.StringTable.NumberBoxText()
        Me.InvoiceDueDayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InvoiceDueDayLabel
        '
        Me.InvoiceDueDayLabel.AutoSize = True
        Me.InvoiceDueDayLabel.BackColor = System.Drawing.Color.Transparent
        Me.InvoiceDueDayLabel.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceDueDayLabel.Location = New System.Drawing.Point(220, 62)
        Me.InvoiceDueDayLabel.Name = Localization.StringTable.StringAt32474()
        Me.InvoiceDueDayLabel.Size = New System.Drawing.Size(76, 15)
        Me.InvoiceDueDayLabel.TabIndex = 273
        Me.InvoiceDueDayLabel.Text = Localization.StringTable.StringAt32608()
        '
        'ReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.EntryPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.StringAt32609()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
