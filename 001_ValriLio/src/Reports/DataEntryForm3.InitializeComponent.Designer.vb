Imports Localization

Namespace Reports
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SubmitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.FirstChoice = New System.Windows.Forms.RadioButton()
        Me.SecondChoice = New System.Windows.Forms.RadioButton()
        Me.SecondChoiceLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.ThirdChoice = New System.Windows.Forms.RadioButton()
        Me.FourthChoice = New System.Windows.Forms.RadioButton()
        Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.HelpPanel = New System.Windows.Forms.Panel()
        Me.FifthChoice = New System.Windows.Forms.RadioButton()
        Me.SixthChoice = New System.Windows.Forms.RadioButton()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.ConfirmLabel = New System.Windows.Forms.Label()
        Me.StartDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.EndDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.DatePanel = New System.Windows.Forms.Panel()
        Me.SeventhChoice = New System.Windows.Forms.RadioButton()
        Me.EighthChoice = New System.Windows.Forms.RadioButton()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.GridPanel = New PanelGridList()
        Me.TwentySecondLabel = New System.Windows.Forms.Label()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.FifteenthLabel = New System.Windows.Forms.Label()
        Me.SixteenthLabel = New System.Windows.Forms.Label()
        Me.SeventeenthLabel = New System.Windows.Forms.Label()
        Me.EighteenthLabel = New System.Windows.Forms.Label()
        Me.NineteenthLabel = New System.Windows.Forms.Label()
        Me.TwentiethLabel = New System.Windows.Forms.Label()
        Me.TwentyFirstLabel = New System.Windows.Forms.Label()
        Me.GridLabel = New System.Windows.Forms.Label()
        Me.ClearButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnOne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnTwo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnThree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnFour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnFive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnSix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnSeven = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetTextColumnEight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultsLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.SearchHelp = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.SearchPanel = New System.Windows.Forms.Panel()
        Me.NinthChoice = New System.Windows.Forms.RadioButton()
        Me.TenthChoice = New System.Windows.Forms.RadioButton()
        Me.GetStatusLabel = New System.Windows.Forms.Label()
        Me.GetDetailPanel = New System.Windows.Forms.Panel()
        Me.GetFirstRadioButton = New System.Windows.Forms.RadioButton()
        Me.GetSecondRadioButton = New System.Windows.Forms.RadioButton()
        Me.GetHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.GetActionButtonOne = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GetEntryTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.GetGridPanel = New PanelGridList()
        Me.GetActionButtonTwo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GetCloseButton = New System.Windows.Forms.Button()
        Me.GetInfoLabel2 = New System.Windows.Forms.Label()
        Me.GetSelectionComboBox = New System.Windows.Forms.ComboBox()
        Me.GetActionButtonThree = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GetNotesTextBox = New System.Windows.Forms.TextBox()
        Me.GetNoteLabel = New System.Windows.Forms.Label()
        Me.GetRecordsGrid = New System.Windows.Forms.DataGridView()
        Me.GetGridColumnOne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumnTwo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumnThree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumnFour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumnFive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumnSix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumnSeven = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumnEight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetCaptionLabel = New System.Windows.Forms.Label()
        Me.GetSecondGridPanel = New PanelGridList()
        Me.GetActionButtonFour = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GetOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetActionButtonFive = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GetApplyButton = New System.Windows.Forms.Button()
        Me.GetSearchTextBox = New System.Windows.Forms.TextBox()
        Me.GetDetailGrid = New System.Windows.Forms.DataGridView()
        Me.GetSelectionColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GetDetailColumnOne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailColumnTwo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailColumnThree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailColumnFour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailColumnFive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailColumnSix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDetailColumnSeven = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGoodsTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetUnitTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGoodsSrNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetInfoLabel = New System.Windows.Forms.Label()
        Me.GetCategoryLabel = New System.Windows.Forms.Label()
        Me.GetGoodsHelpButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GetGoodsNameTextBox = New System.Windows.Forms.TextBox()
        Me.GetOptionPanel = New System.Windows.Forms.Panel()
        Me.HeaderPanel.SuspendLayout
        Me.DetailPanel.SuspendLayout
        Me.HelpPanel.SuspendLayout
        Me.DatePanel.SuspendLayout
        Me.GridPanel.SuspendLayout
        CType(Me.ResultsGrid,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SearchPanel.SuspendLayout
        Me.GetDetailPanel.SuspendLayout
        Me.GetGridPanel.SuspendLayout
        CType(Me.GetRecordsGrid,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GetSecondGridPanel.SuspendLayout
        CType(Me.GetDetailGrid,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GetOptionPanel.SuspendLayout
        Me.SuspendLayout
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.White
        Me.SubmitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SubmitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SubmitButton.FlatAppearance.BorderSize = 0
        Me.SubmitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.SubmitButton.Font = New System.Drawing.Font(StringTable.FontName(), 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SubmitButton.ForeColor = System.Drawing.Color.Red
        Me.SubmitButton.Location = New System.Drawing.Point(768, 2)
        Me.SubmitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SubmitButton.Name = StringTable.NameOfSubmitButton()
        Me.SubmitButton.Size = New System.Drawing.Size(26, 26)
        Me.SubmitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.SubmitButton.TabIndex = 102
        Me.SubmitButton.TabStop = false
        Me.SubmitButton.Text = StringTable.TextOfSubmitButton()
        Me.SubmitButton.UseVisualStyleBackColor = false
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.FontName(), 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.NameOfTitleLabel()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 101
        Me.TitleLabel.Text = StringTable.LookupString17287()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HeaderPanel.Controls.Add(Me.FirstChoice)
        Me.HeaderPanel.Controls.Add(Me.SecondChoice)
        Me.HeaderPanel.Location = New System.Drawing.Point(61, 108)
        Me.HeaderPanel.Name = StringTable.LookupString17288()
        Me.HeaderPanel.Size = New System.Drawing.Size(124, 28)
        Me.HeaderPanel.TabIndex = 9
        '
        'FirstChoice
        '
        Me.FirstChoice.AutoSize = true
        Me.FirstChoice.Checked = true
        Me.FirstChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FirstChoice.Location = New System.Drawing.Point(5, 4)
        Me.FirstChoice.Name = StringTable.LookupString17289()
        Me.FirstChoice.Size = New System.Drawing.Size(38, 19)
        Me.FirstChoice.TabIndex = 3
        Me.FirstChoice.TabStop = true
        Me.FirstChoice.Text = StringTable.FirstOptionText()
        Me.FirstChoice.UseVisualStyleBackColor = true
        '
        'SecondChoice
        '
        Me.SecondChoice.AutoSize = true
        Me.SecondChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SecondChoice.Location = New System.Drawing.Point(48, 4)
        Me.SecondChoice.Name = StringTable.LookupString17290()
        Me.SecondChoice.Size = New System.Drawing.Size(73, 19)
        Me.SecondChoice.TabIndex = 1
        Me.SecondChoice.Text = StringTable.LazyString2080()
        Me.SecondChoice.UseVisualStyleBackColor = true
        '
        'SecondChoiceLabel
        '
        Me.SecondChoiceLabel.AutoSize = true
        Me.SecondChoiceLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SecondChoiceLabel.Location = New System.Drawing.Point(9, 116)
        Me.SecondChoiceLabel.Name = StringTable.NameOfSecondChoiceLabel()
        Me.SecondChoiceLabel.Size = New System.Drawing.Size(44, 15)
        Me.SecondChoiceLabel.TabIndex = 535
        Me.SecondChoiceLabel.Text = StringTable.GetStringSlot2440()
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSize = true
        Me.DetailLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DetailLabel.Location = New System.Drawing.Point(9, 37)
        Me.DetailLabel.Name = StringTable.CachedString618()
        Me.DetailLabel.Size = New System.Drawing.Size(34, 15)
        Me.DetailLabel.TabIndex = 534
        Me.DetailLabel.Text = StringTable.LazyString2009()
        '
        'DetailPanel
        '
        Me.DetailPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DetailPanel.Controls.Add(Me.ThirdChoice)
        Me.DetailPanel.Controls.Add(Me.FourthChoice)
        Me.DetailPanel.Location = New System.Drawing.Point(61, 29)
        Me.DetailPanel.Name = StringTable.NameOfDetailPanel()
        Me.DetailPanel.Size = New System.Drawing.Size(124, 28)
        Me.DetailPanel.TabIndex = 3
        '
        'ThirdChoice
        '
        Me.ThirdChoice.AutoSize = true
        Me.ThirdChoice.Checked = true
        Me.ThirdChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ThirdChoice.Location = New System.Drawing.Point(5, 4)
        Me.ThirdChoice.Name = StringTable.LookupString17291()
        Me.ThirdChoice.Size = New System.Drawing.Size(38, 19)
        Me.ThirdChoice.TabIndex = 3
        Me.ThirdChoice.TabStop = true
        Me.ThirdChoice.Text = StringTable.FirstOptionText()
        Me.ThirdChoice.UseVisualStyleBackColor = true
        '
        'FourthChoice
        '
        Me.FourthChoice.AutoSize = true
        Me.FourthChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FourthChoice.Location = New System.Drawing.Point(48, 4)
        Me.FourthChoice.Name = StringTable.LookupString17292()
        Me.FourthChoice.Size = New System.Drawing.Size(73, 19)
        Me.FourthChoice.TabIndex = 1
        Me.FourthChoice.Text = StringTable.LazyString2080()
        Me.FourthChoice.UseVisualStyleBackColor = true
        '
        'HelpBox
        '
        Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.AllowHelp = false
        Me.HelpBox.AllowsNegative = false
        Me.HelpBox.AllowsSpaces = true
        Me.HelpBox.AllowType = false
        Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.HelpBox.BackColor = System.Drawing.Color.White
        Me.HelpBox.BlankRowAdd = true
        Me.HelpBox.CharCase = true
        Me.HelpBox.ChkAll = Nothing
        Me.HelpBox.conStr = Nothing
        Me.HelpBox.DbCondition = StringTable.CommonValue()
        Me.HelpBox.DbFieldNames = New String() {StringTable.LazyString2231(), StringTable.HelpFieldTwo(), StringTable.HelpFieldThree(), StringTable.HelpFieldFour(), StringTable.HelpFieldFive(), StringTable.CachedText1351(), StringTable.CachedText1352(), StringTable.HelpFieldEight(), StringTable.HelpFieldNine()}
        Me.HelpBox.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.HelpBox.DbGridHeadText = New String() {StringTable.CachedText1416(), StringTable.GetString4895(), StringTable.CachedString528(), StringTable.HelpHeadFour(), StringTable.HelpHeadFive(), StringTable.LookupString17293(), StringTable.LookupString17294(), StringTable.HelpFieldEight(), StringTable.HelpFieldNine()}
        Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpBox.DbSourceFile = StringTable.HelpSourceFile()
        Me.HelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.HelpBox.DbTableName = StringTable.HelpHeadFour()
        Me.HelpBox.DecimalsPlaces = CType(0, Short)
        Me.HelpBox.Enabled = false
        Me.HelpBox.EnableHelpButton = false
        Me.HelpBox.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.Black
        Me.HelpBox.GrdHlp = Nothing
        Me.HelpBox.GridAllowSorted = true
        Me.HelpBox.HasParentCntrl = true
        Me.HelpBox.HelpFieldName = StringTable.HelpFieldNine()
        Me.HelpBox.HelpImage = Nothing
        Me.HelpBox.HelpKeyField = StringTable.CommonValue()
        Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.Location = New System.Drawing.Point(187, 60)
        Me.HelpBox.MaxValue = 999999999999999.0R
        Me.HelpBox.MinValue = 0R
        Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myLText
        Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unknown
        Me.HelpBox.Name = StringTable.GetString5955()
        Me.HelpBox.OpenHelpUp = false
        Me.HelpBox.PinCode = false
        Me.HelpBox.ReadOnly = true
        Me.HelpBox.Size = New System.Drawing.Size(529, 21)
        Me.HelpBox.TabIndex = 6
        Me.HelpBox.TableName = StringTable.CommonValue()
        Me.HelpBox.TxtSearch = Nothing
        '
        'HelpLabel
        '
        Me.HelpLabel.AutoSize = true
        Me.HelpLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.HelpLabel.Location = New System.Drawing.Point(9, 63)
        Me.HelpLabel.Name = StringTable.GetString5868()
        Me.HelpLabel.Size = New System.Drawing.Size(38, 15)
        Me.HelpLabel.TabIndex = 541
        Me.HelpLabel.Text = StringTable.GetString837()
        '
        'HelpPanel
        '
        Me.HelpPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HelpPanel.Controls.Add(Me.FifthChoice)
        Me.HelpPanel.Controls.Add(Me.SixthChoice)
        Me.HelpPanel.Location = New System.Drawing.Point(61, 56)
        Me.HelpPanel.Name = StringTable.NameOfHelpPanel()
        Me.HelpPanel.Size = New System.Drawing.Size(124, 28)
        Me.HelpPanel.TabIndex = 5
        '
        'FifthChoice
        '
        Me.FifthChoice.AutoSize = true
        Me.FifthChoice.Checked = true
        Me.FifthChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FifthChoice.Location = New System.Drawing.Point(5, 4)
        Me.FifthChoice.Name = StringTable.LookupString17295()
        Me.FifthChoice.Size = New System.Drawing.Size(38, 19)
        Me.FifthChoice.TabIndex = 3
        Me.FifthChoice.TabStop = true
        Me.FifthChoice.Text = StringTable.FirstOptionText()
        Me.FifthChoice.UseVisualStyleBackColor = true
        '
        'SixthChoice
        '
        Me.SixthChoice.AutoSize = true
        Me.SixthChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SixthChoice.Location = New System.Drawing.Point(48, 4)
        Me.SixthChoice.Name = StringTable.LookupString17296()
        Me.SixthChoice.Size = New System.Drawing.Size(73, 19)
        Me.SixthChoice.TabIndex = 1
        Me.SixthChoice.Text = StringTable.LazyString2080()
        Me.SixthChoice.UseVisualStyleBackColor = true
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.ConfirmButton.Location = New System.Drawing.Point(728, 60)
        Me.ConfirmButton.Name = StringTable.CachedString695()
        Me.ConfirmButton.Size = New System.Drawing.Size(64, 52)
        Me.ConfirmButton.TabIndex = 20
        Me.ConfirmButton.Text = StringTable.LookupString17297()
        Me.ConfirmButton.UseVisualStyleBackColor = false
        '
        'ConfirmLabel
        '
        Me.ConfirmLabel.AutoSize = true
        Me.ConfirmLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ConfirmLabel.Location = New System.Drawing.Point(260, 138)
        Me.ConfirmLabel.Name = StringTable.GetCachedString2684()
        Me.ConfirmLabel.Size = New System.Drawing.Size(20, 15)
        Me.ConfirmLabel.TabIndex = 545
        Me.ConfirmLabel.Text = StringTable.GetString5994()
        '
        'StartDate
        '
        Me.StartDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.StartDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9!)
        Me.StartDate.ActiveForeColor = System.Drawing.Color.Red
        Me.StartDate.AllowBlank = true
        Me.StartDate.CalOnUp = false
        Me.StartDate.calVisible = true
        Me.StartDate.Font = New System.Drawing.Font(StringTable.InputFontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.StartDate.ForeColor = System.Drawing.Color.Black
        Me.StartDate.InActiveBackColor = System.Drawing.Color.White
        Me.StartDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9!)
        Me.StartDate.InActiveForeColor = System.Drawing.Color.Black
        Me.StartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.StartDate.Location = New System.Drawing.Point(187, 135)
        Me.StartDate.Mask = StringTable.DateMask()
        Me.StartDate.MaxDate = New Date(0L)
        Me.StartDate.MinDate = New Date(0L)
        Me.StartDate.Name = StringTable.GetCachedString2685()
        Me.StartDate.ShowCalButton = true
        Me.StartDate.Size = New System.Drawing.Size(65, 21)
        Me.StartDate.TabIndex = 12
        Me.StartDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.StartDate.ToolTipText = StringTable.DateToolTip()
        Me.StartDate.ValidatingType = GetType(Date)
        '
        'EndDate
        '
        Me.EndDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.EndDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9!)
        Me.EndDate.ActiveForeColor = System.Drawing.Color.Red
        Me.EndDate.AllowBlank = true
        Me.EndDate.CalOnUp = false
        Me.EndDate.calVisible = true
        Me.EndDate.Font = New System.Drawing.Font(StringTable.InputFontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EndDate.ForeColor = System.Drawing.Color.Black
        Me.EndDate.InActiveBackColor = System.Drawing.Color.White
        Me.EndDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9!)
        Me.EndDate.InActiveForeColor = System.Drawing.Color.Black
        Me.EndDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.EndDate.Location = New System.Drawing.Point(289, 135)
        Me.EndDate.Mask = StringTable.DateMask()
        Me.EndDate.MaxDate = New Date(0L)
        Me.EndDate.MinDate = New Date(0L)
        Me.EndDate.Name = StringTable.GetCachedString2686()
        Me.EndDate.ShowCalButton = true
        Me.EndDate.Size = New System.Drawing.Size(65, 21)
        Me.EndDate.TabIndex = 13
        Me.EndDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.EndDate.ToolTipText = StringTable.DateToolTip()
        Me.EndDate.ValidatingType = GetType(Date)
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = true
        Me.StartDateLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.StartDateLabel.Location = New System.Drawing.Point(9, 139)
        Me.StartDateLabel.Name = StringTable.GetString831()
        Me.StartDateLabel.Size = New System.Drawing.Size(74, 15)
        Me.StartDateLabel.TabIndex = 546
        Me.StartDateLabel.Text = StringTable.GetString3874()
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = true
        Me.EndDateLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EndDateLabel.Location = New System.Drawing.Point(152, 139)
        Me.EndDateLabel.Name = StringTable.NameOfEndDateLabel()
        Me.EndDateLabel.Size = New System.Drawing.Size(36, 15)
        Me.EndDateLabel.TabIndex = 547
        Me.EndDateLabel.Text = StringTable.CachedString619()
        '
        'DatePanel
        '
        Me.DatePanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DatePanel.Controls.Add(Me.SeventhChoice)
        Me.DatePanel.Controls.Add(Me.EighthChoice)
        Me.DatePanel.Location = New System.Drawing.Point(61, 2)
        Me.DatePanel.Name = StringTable.LazyString2032()
        Me.DatePanel.Size = New System.Drawing.Size(124, 28)
        Me.DatePanel.TabIndex = 1
        '
        'SeventhChoice
        '
        Me.SeventhChoice.AutoSize = true
        Me.SeventhChoice.Checked = true
        Me.SeventhChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SeventhChoice.Location = New System.Drawing.Point(5, 4)
        Me.SeventhChoice.Name = StringTable.LookupString17298()
        Me.SeventhChoice.Size = New System.Drawing.Size(38, 19)
        Me.SeventhChoice.TabIndex = 3
        Me.SeventhChoice.TabStop = true
        Me.SeventhChoice.Text = StringTable.FirstOptionText()
        Me.SeventhChoice.UseVisualStyleBackColor = true
        '
        'EighthChoice
        '
        Me.EighthChoice.AutoSize = true
        Me.EighthChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EighthChoice.Location = New System.Drawing.Point(48, 4)
        Me.EighthChoice.Name = StringTable.LookupString17299()
        Me.EighthChoice.Size = New System.Drawing.Size(73, 19)
        Me.EighthChoice.TabIndex = 1
        Me.EighthChoice.Text = StringTable.LazyString2080()
        Me.EighthChoice.UseVisualStyleBackColor = true
        '
        'EighthLabel
        '
        Me.EighthLabel.AutoSize = true
        Me.EighthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EighthLabel.Location = New System.Drawing.Point(9, 10)
        Me.EighthLabel.Name = StringTable.CachedString606()
        Me.EighthLabel.Size = New System.Drawing.Size(45, 15)
        Me.EighthLabel.TabIndex = 548
        Me.EighthLabel.Text = StringTable.GetCachedString2914()
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridPanel.Controls.Add(Me.TwentySecondLabel)
        Me.GridPanel.Controls.Add(Me.TenthLabel)
        Me.GridPanel.Controls.Add(Me.EleventhLabel)
        Me.GridPanel.Controls.Add(Me.TwelfthLabel)
        Me.GridPanel.Controls.Add(Me.FourteenthLabel)
        Me.GridPanel.Controls.Add(Me.FifteenthLabel)
        Me.GridPanel.Controls.Add(Me.SixteenthLabel)
        Me.GridPanel.Controls.Add(Me.SeventeenthLabel)
        Me.GridPanel.Controls.Add(Me.EighteenthLabel)
        Me.GridPanel.Controls.Add(Me.NineteenthLabel)
        Me.GridPanel.Controls.Add(Me.TwentiethLabel)
        Me.GridPanel.Controls.Add(Me.TwentyFirstLabel)
        Me.GridPanel.Controls.Add(Me.GridLabel)
        Me.GridPanel.Controls.Add(Me.ClearButton)
        Me.GridPanel.Controls.Add(Me.ResultsGrid)
        Me.GridPanel.Controls.Add(Me.ResultsLabel)
        Me.GridPanel.Controls.Add(Me.SearchTextBox)
        Me.GridPanel.Controls.Add(Me.ThirteenthLabel)
        Me.GridPanel.DbFieldNames = Nothing
        Me.GridPanel.DbPassword = StringTable.CommonValue()
        Me.GridPanel.DbSourceFile = StringTable.GridSourceFile()
        Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.GridPanel.DbTableName = StringTable.CachedText6042()
        Me.GridPanel.DesignChngOn = false
        Me.GridPanel.DGrdLst = Me.ResultsGrid
        Me.GridPanel.Location = New System.Drawing.Point(0, 186)
        Me.GridPanel.Name = StringTable.CachedText6043()
        Me.GridPanel.SetDbFldToQry = false
        Me.GridPanel.Size = New System.Drawing.Size(800, 331)
        Me.GridPanel.TabIndex = 25
        Me.GridPanel.TabStop = true
        Me.GridPanel.TxtSearch = Me.SearchTextBox
        Me.GridPanel.Visible = false
        '
        'TwentySecondLabel
        '
        Me.TwentySecondLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TwentySecondLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TwentySecondLabel.Location = New System.Drawing.Point(76, 312)
        Me.TwentySecondLabel.Name = StringTable.LookupString17300()
        Me.TwentySecondLabel.Size = New System.Drawing.Size(78, 15)
        Me.TwentySecondLabel.TabIndex = 480
        Me.TwentySecondLabel.Text = StringTable.TextOfTotalLabels()
        Me.TwentySecondLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TenthLabel
        '
        Me.TenthLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TenthLabel.Location = New System.Drawing.Point(654, 312)
        Me.TenthLabel.Name = StringTable.StringAt6416()
        Me.TenthLabel.Size = New System.Drawing.Size(82, 15)
        Me.TenthLabel.TabIndex = 479
        Me.TenthLabel.Text = StringTable.TextOfTotalLabels()
        Me.TenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EleventhLabel
        '
        Me.EleventhLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.EleventhLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EleventhLabel.Location = New System.Drawing.Point(557, 312)
        Me.EleventhLabel.Name = StringTable.StringAt6419()
        Me.EleventhLabel.Size = New System.Drawing.Size(82, 15)
        Me.EleventhLabel.TabIndex = 477
        Me.EleventhLabel.Text = StringTable.TextOfTotalLabels()
        Me.EleventhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TwelfthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TwelfthLabel.Location = New System.Drawing.Point(460, 312)
        Me.TwelfthLabel.Name = StringTable.StringAt6420()
        Me.TwelfthLabel.Size = New System.Drawing.Size(82, 15)
        Me.TwelfthLabel.TabIndex = 475
        Me.TwelfthLabel.Text = StringTable.TextOfTotalLabels()
        Me.TwelfthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.FourteenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FourteenthLabel.Location = New System.Drawing.Point(363, 312)
        Me.FourteenthLabel.Name = StringTable.StringAt6422()
        Me.FourteenthLabel.Size = New System.Drawing.Size(82, 15)
        Me.FourteenthLabel.TabIndex = 471
        Me.FourteenthLabel.Text = StringTable.TextOfTotalLabels()
        Me.FourteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.FifteenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FifteenthLabel.Location = New System.Drawing.Point(169, 312)
        Me.FifteenthLabel.Name = StringTable.StringAt6423()
        Me.FifteenthLabel.Size = New System.Drawing.Size(82, 15)
        Me.FifteenthLabel.TabIndex = 469
        Me.FifteenthLabel.Text = StringTable.TextOfTotalLabels()
        Me.FifteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SixteenthLabel
        '
        Me.SixteenthLabel.AutoSize = true
        Me.SixteenthLabel.BackColor = System.Drawing.Color.Transparent
        Me.SixteenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SixteenthLabel.Location = New System.Drawing.Point(703, 293)
        Me.SixteenthLabel.Name = StringTable.NameOfSixteenthLabel()
        Me.SixteenthLabel.Size = New System.Drawing.Size(33, 15)
        Me.SixteenthLabel.TabIndex = 478
        Me.SixteenthLabel.Text = StringTable.TextOfSixteenthLabel()
        '
        'SeventeenthLabel
        '
        Me.SeventeenthLabel.AutoSize = true
        Me.SeventeenthLabel.BackColor = System.Drawing.Color.Transparent
        Me.SeventeenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SeventeenthLabel.Location = New System.Drawing.Point(602, 293)
        Me.SeventeenthLabel.Name = StringTable.NameOfSeventeenthLabel()
        Me.SeventeenthLabel.Size = New System.Drawing.Size(37, 15)
        Me.SeventeenthLabel.TabIndex = 476
        Me.SeventeenthLabel.Text = StringTable.GetString5843()
        '
        'EighteenthLabel
        '
        Me.EighteenthLabel.AutoSize = true
        Me.EighteenthLabel.BackColor = System.Drawing.Color.Transparent
        Me.EighteenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EighteenthLabel.Location = New System.Drawing.Point(508, 293)
        Me.EighteenthLabel.Name = StringTable.NameOfEighteenthLabel()
        Me.EighteenthLabel.Size = New System.Drawing.Size(34, 15)
        Me.EighteenthLabel.TabIndex = 474
        Me.EighteenthLabel.Text = StringTable.TextOfEighteenthLabel()
        '
        'NineteenthLabel
        '
        Me.NineteenthLabel.AutoSize = true
        Me.NineteenthLabel.BackColor = System.Drawing.Color.Transparent
        Me.NineteenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.NineteenthLabel.Location = New System.Drawing.Point(405, 293)
        Me.NineteenthLabel.Name = StringTable.NameOfNineteenthLabel()
        Me.NineteenthLabel.Size = New System.Drawing.Size(39, 15)
        Me.NineteenthLabel.TabIndex = 472
        Me.NineteenthLabel.Text = StringTable.TextOfNineteenthLabel()
        '
        'TwentiethLabel
        '
        Me.TwentiethLabel.AutoSize = true
        Me.TwentiethLabel.BackColor = System.Drawing.Color.Transparent
        Me.TwentiethLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TwentiethLabel.Location = New System.Drawing.Point(309, 293)
        Me.TwentiethLabel.Name = StringTable.CachedString497()
        Me.TwentiethLabel.Size = New System.Drawing.Size(40, 15)
        Me.TwentiethLabel.TabIndex = 470
        Me.TwentiethLabel.Text = StringTable.TextOfTwentiethLabel()
        '
        'TwentyFirstLabel
        '
        Me.TwentyFirstLabel.AutoSize = true
        Me.TwentyFirstLabel.BackColor = System.Drawing.Color.Transparent
        Me.TwentyFirstLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TwentyFirstLabel.Location = New System.Drawing.Point(169, 293)
        Me.TwentyFirstLabel.Name = StringTable.CachedString401()
        Me.TwentyFirstLabel.Size = New System.Drawing.Size(82, 15)
        Me.TwentyFirstLabel.TabIndex = 468
        Me.TwentyFirstLabel.Text = StringTable.GetText3525()
        '
        'GridLabel
        '
        Me.GridLabel.AutoSize = true
        Me.GridLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GridLabel.Location = New System.Drawing.Point(99, 293)
        Me.GridLabel.Name = StringTable.CachedText6035()
        Me.GridLabel.Size = New System.Drawing.Size(55, 15)
        Me.GridLabel.TabIndex = 467
        Me.GridLabel.Text = StringTable.CachedText6047()
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.Color.Azure
        Me.ClearButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ClearButton.FlatAppearance.BorderSize = 2
        Me.ClearButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ClearButton.ForeColor = System.Drawing.Color.Maroon
        Me.ClearButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ClearButton.ImageKey = StringTable.ButtonImageKey()
        Me.ClearButton.Location = New System.Drawing.Point(744, 292)
        Me.ClearButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearButton.Name = StringTable.CachedText6051()
        Me.ClearButton.Size = New System.Drawing.Size(45, 37)
        Me.ClearButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.ClearButton.TabIndex = 465
        Me.ClearButton.Text = StringTable.TextOfClearButton()
        Me.ClearButton.UseVisualStyleBackColor = false
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = false
        Me.ResultsGrid.AllowUserToResizeRows = false
        Me.ResultsGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ResultsGrid.BackgroundColor = System.Drawing.Color.White
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn, Me.CodeColumn, Me.QuantityColumn, Me.AmountColumn, Me.GetTextColumnOne, Me.GetTextColumnTwo, Me.GetTextColumnThree, Me.GetTextColumnFour, Me.GetTextColumnFive, Me.GetTextColumnSix, Me.GetTextColumnSeven, Me.GetTextColumnEight})
        Me.ResultsGrid.Location = New System.Drawing.Point(5, 0)
        Me.ResultsGrid.MultiSelect = false
        Me.ResultsGrid.Name = StringTable.CachedText6063()
        Me.ResultsGrid.RowHeadersVisible = false
        Me.ResultsGrid.RowHeadersWidth = 5
        Me.ResultsGrid.RowTemplate.Height = 18
        Me.ResultsGrid.Size = New System.Drawing.Size(790, 290)
        Me.ResultsGrid.TabIndex = 7
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = StringTable.CachedText6064()
        Me.NameColumn.HeaderText = StringTable.CachedText6065()
        Me.NameColumn.Name = StringTable.CachedText6066()
        Me.NameColumn.ReadOnly = true
        Me.NameColumn.Width = 150
        '
        'CodeColumn
        '
        Me.CodeColumn.HeaderText = StringTable.GetString5839()
        Me.CodeColumn.Name = StringTable.LookupString17301()
        Me.CodeColumn.ReadOnly = true
        Me.CodeColumn.Width = 50
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DataPropertyName = StringTable.CachedText6071()
        Me.QuantityColumn.HeaderText = StringTable.GetString4048()
        Me.QuantityColumn.Name = StringTable.CachedText6072()
        Me.QuantityColumn.ReadOnly = true
        Me.QuantityColumn.Width = 60
        '
        'AmountColumn
        '
        Me.AmountColumn.DataPropertyName = StringTable.GetString3955()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.AmountColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.AmountColumn.HeaderText = StringTable.CachedText6067()
        Me.AmountColumn.Name = StringTable.CachedText6068()
        Me.AmountColumn.ReadOnly = true
        Me.AmountColumn.Width = 50
        '
        'GetTextColumnOne
        '
        Me.GetTextColumnOne.DataPropertyName = StringTable.GetStringSlot2460()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnOne.DefaultCellStyle = DataGridViewCellStyle2
        Me.GetTextColumnOne.HeaderText = StringTable.GetText3525()
        Me.GetTextColumnOne.Name = StringTable.CachedText6078()
        Me.GetTextColumnOne.ReadOnly = true
        Me.GetTextColumnOne.Width = 80
        '
        'GetTextColumnTwo
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnTwo.DefaultCellStyle = DataGridViewCellStyle3
        Me.GetTextColumnTwo.HeaderText = StringTable.StringAt7214()
        Me.GetTextColumnTwo.Name = StringTable.LookupString17302()
        Me.GetTextColumnTwo.ReadOnly = true
        Me.GetTextColumnTwo.Width = 40
        '
        'GetTextColumnThree
        '
        Me.GetTextColumnThree.DataPropertyName = StringTable.TextOfTwentiethLabel()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnThree.DefaultCellStyle = DataGridViewCellStyle4
        Me.GetTextColumnThree.HeaderText = StringTable.TextOfTwentiethLabel()
        Me.GetTextColumnThree.Name = StringTable.CachedText6079()
        Me.GetTextColumnThree.ReadOnly = true
        Me.GetTextColumnThree.Width = 60
        '
        'GetTextColumnFour
        '
        Me.GetTextColumnFour.DataPropertyName = StringTable.TextOfNineteenthLabel()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnFour.DefaultCellStyle = DataGridViewCellStyle5
        Me.GetTextColumnFour.HeaderText = StringTable.TextOfNineteenthLabel()
        Me.GetTextColumnFour.Name = StringTable.CachedText6080()
        Me.GetTextColumnFour.ReadOnly = true
        Me.GetTextColumnFour.Width = 60
        '
        'GetTextColumnFive
        '
        Me.GetTextColumnFive.DataPropertyName = StringTable.TextOfEighteenthLabel()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnFive.DefaultCellStyle = DataGridViewCellStyle6
        Me.GetTextColumnFive.HeaderText = StringTable.TextOfEighteenthLabel()
        Me.GetTextColumnFive.Name = StringTable.CachedText6081()
        Me.GetTextColumnFive.ReadOnly = true
        Me.GetTextColumnFive.Width = 60
        '
        'GetTextColumnSix
        '
        Me.GetTextColumnSix.DataPropertyName = StringTable.GetStringSlot2476()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnSix.DefaultCellStyle = DataGridViewCellStyle7
        Me.GetTextColumnSix.HeaderText = StringTable.GetString5843()
        Me.GetTextColumnSix.Name = StringTable.CachedText6082()
        Me.GetTextColumnSix.ReadOnly = true
        Me.GetTextColumnSix.Width = 60
        '
        'GetTextColumnSeven
        '
        Me.GetTextColumnSeven.DataPropertyName = StringTable.GetStringSlot2478()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnSeven.DefaultCellStyle = DataGridViewCellStyle8
        Me.GetTextColumnSeven.HeaderText = StringTable.GetText3527()
        Me.GetTextColumnSeven.Name = StringTable.CachedText6083()
        Me.GetTextColumnSeven.ReadOnly = true
        '
        'GetTextColumnEight
        '
        Me.GetTextColumnEight.DataPropertyName = StringTable.PropertyOfTextColumnEight()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetTextColumnEight.DefaultCellStyle = DataGridViewCellStyle9
        Me.GetTextColumnEight.HeaderText = StringTable.CachedText6106()
        Me.GetTextColumnEight.Name = StringTable.CachedText6107()
        Me.GetTextColumnEight.ReadOnly = true
        Me.GetTextColumnEight.Visible = false
        Me.GetTextColumnEight.Width = 5
        '
        'ResultsLabel
        '
        Me.ResultsLabel.AutoSize = true
        Me.ResultsLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ResultsLabel.Location = New System.Drawing.Point(10, 293)
        Me.ResultsLabel.Name = StringTable.CachedString411()
        Me.ResultsLabel.Size = New System.Drawing.Size(46, 15)
        Me.ResultsLabel.TabIndex = 1
        Me.ResultsLabel.Text = StringTable.GetString832()
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(12, 309)
        Me.SearchTextBox.Name = StringTable.CachedText6111()
        Me.SearchTextBox.Size = New System.Drawing.Size(58, 21)
        Me.SearchTextBox.TabIndex = 8
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.ThirteenthLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ThirteenthLabel.Location = New System.Drawing.Point(266, 312)
        Me.ThirteenthLabel.Name = StringTable.StringAt6421()
        Me.ThirteenthLabel.Size = New System.Drawing.Size(82, 15)
        Me.ThirteenthLabel.TabIndex = 473
        Me.ThirteenthLabel.Text = StringTable.TextOfTotalLabels()
        Me.ThirteenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SearchHelp
        '
        Me.SearchHelp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SearchHelp.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.SearchHelp.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchHelp.AllowHelp = false
        Me.SearchHelp.AllowsNegative = false
        Me.SearchHelp.AllowsSpaces = true
        Me.SearchHelp.AllowType = false
        Me.SearchHelp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.SearchHelp.BackColor = System.Drawing.Color.White
        Me.SearchHelp.BlankRowAdd = false
        Me.SearchHelp.CharCase = true
        Me.SearchHelp.ChkAll = Nothing
        Me.SearchHelp.conStr = Nothing
        Me.SearchHelp.DbCondition = StringTable.CachedText6027()
        Me.SearchHelp.DbFieldNames = New String() {StringTable.GetStringSlot2395(), StringTable.CachedString723(), StringTable.CachedString732(), StringTable.HelpFieldTwo(), StringTable.CachedText6028(), StringTable.CachedString784(), StringTable.CachedText1315(), StringTable.HelpFieldNine()}
        Me.SearchHelp.DbFieldWidth = New Integer() {100, 75, 100, 120, 100, 1, 1}
        Me.SearchHelp.DbGridHeadText = New String() {StringTable.GetStringSlot2563(), StringTable.SearchHeadTwo(), StringTable.SearchHeadThree(), StringTable.LazyString2009(), StringTable.SearchHeadFive(), StringTable.CachedText6029(), StringTable.CachedText6030(), StringTable.SearchHeadEight()}
        Me.SearchHelp.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.SearchHelp.DbSourceFile = StringTable.HelpSourceFile()
        Me.SearchHelp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.SearchHelp.DbTableName = StringTable.CachedText1270()
        Me.SearchHelp.DecimalsPlaces = CType(0, Short)
        Me.SearchHelp.Enabled = false
        Me.SearchHelp.EnableHelpButton = false
        Me.SearchHelp.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SearchHelp.ForeColor = System.Drawing.Color.Black
        Me.SearchHelp.GrdHlp = Nothing
        Me.SearchHelp.GridAllowSorted = true
        Me.SearchHelp.HasParentCntrl = true
        Me.SearchHelp.HelpFieldName = StringTable.CommonValue()
        Me.SearchHelp.HelpImage = Nothing
        Me.SearchHelp.HelpKeyField = StringTable.CommonValue()
        Me.SearchHelp.InActiveBackColor = System.Drawing.Color.White
        Me.SearchHelp.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.SearchHelp.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchHelp.Location = New System.Drawing.Point(187, 6)
        Me.SearchHelp.MaxValue = 999999999999999.0R
        Me.SearchHelp.MinValue = 0R
        Me.SearchHelp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myLText
        Me.SearchHelp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unknown
        Me.SearchHelp.Name = StringTable.LookupString17303()
        Me.SearchHelp.OpenHelpUp = false
        Me.SearchHelp.PinCode = false
        Me.SearchHelp.ReadOnly = true
        Me.SearchHelp.Size = New System.Drawing.Size(529, 21)
        Me.SearchHelp.TabIndex = 2
        Me.SearchHelp.TableName = StringTable.CommonValue()
        Me.SearchHelp.TxtSearch = Nothing
        '
        'SearchPanel
        '
        Me.SearchPanel.BackColor = System.Drawing.Color.Beige
        Me.SearchPanel.Controls.Add(Me.NinthChoice)
        Me.SearchPanel.Controls.Add(Me.TenthChoice)
        Me.SearchPanel.Location = New System.Drawing.Point(718, 7)
        Me.SearchPanel.Name = StringTable.LookupString16978()
        Me.SearchPanel.Size = New System.Drawing.Size(77, 44)
        Me.SearchPanel.TabIndex = 549
        '
        'NinthChoice
        '
        Me.NinthChoice.AutoSize = true
        Me.NinthChoice.Checked = true
        Me.NinthChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.NinthChoice.Location = New System.Drawing.Point(4, 4)
        Me.NinthChoice.Name = StringTable.LookupString17304()
        Me.NinthChoice.Size = New System.Drawing.Size(57, 19)
        Me.NinthChoice.TabIndex = 3
        Me.NinthChoice.TabStop = true
        Me.NinthChoice.Text = StringTable.GetString844()
        Me.NinthChoice.UseVisualStyleBackColor = true
        '
        'TenthChoice
        '
        Me.TenthChoice.AutoSize = true
        Me.TenthChoice.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TenthChoice.Location = New System.Drawing.Point(4, 22)
        Me.TenthChoice.Name = StringTable.LookupString17305()
        Me.TenthChoice.Size = New System.Drawing.Size(78, 19)
        Me.TenthChoice.TabIndex = 1
        Me.TenthChoice.Text = StringTable.GetString842()
        Me.TenthChoice.UseVisualStyleBackColor = true
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.AutoSize = true
        Me.GetStatusLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetStatusLabel.Location = New System.Drawing.Point(9, 90)
        Me.GetStatusLabel.Name = StringTable.NameOfStatusLabel()
        Me.GetStatusLabel.Size = New System.Drawing.Size(41, 15)
        Me.GetStatusLabel.TabIndex = 552
        Me.GetStatusLabel.Text = StringTable.CachedText6104()
        '
        'GetDetailPanel
        '
        Me.GetDetailPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetDetailPanel.Controls.Add(Me.GetFirstRadioButton)
        Me.GetDetailPanel.Controls.Add(Me.GetSecondRadioButton)
        Me.GetDetailPanel.Location = New System.Drawing.Point(61, 82)
        Me.GetDetailPanel.Name = StringTable.LookupString17306()
        Me.GetDetailPanel.Size = New System.Drawing.Size(124, 28)
        Me.GetDetailPanel.TabIndex = 7
        '
        'GetFirstRadioButton
        '
        Me.GetFirstRadioButton.AutoSize = true
        Me.GetFirstRadioButton.Checked = true
        Me.GetFirstRadioButton.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetFirstRadioButton.Location = New System.Drawing.Point(5, 4)
        Me.GetFirstRadioButton.Name = StringTable.LookupString17307()
        Me.GetFirstRadioButton.Size = New System.Drawing.Size(38, 19)
        Me.GetFirstRadioButton.TabIndex = 3
        Me.GetFirstRadioButton.TabStop = true
        Me.GetFirstRadioButton.Text = StringTable.FirstOptionText()
        Me.GetFirstRadioButton.UseVisualStyleBackColor = true
        '
        'GetSecondRadioButton
        '
        Me.GetSecondRadioButton.AutoSize = true
        Me.GetSecondRadioButton.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetSecondRadioButton.Location = New System.Drawing.Point(48, 4)
        Me.GetSecondRadioButton.Name = StringTable.LookupString17308()
        Me.GetSecondRadioButton.Size = New System.Drawing.Size(73, 19)
        Me.GetSecondRadioButton.TabIndex = 1
        Me.GetSecondRadioButton.Text = StringTable.LazyString2080()
        Me.GetSecondRadioButton.UseVisualStyleBackColor = true
        '
        'GetHelpBox
        '
        Me.GetHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetHelpBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.GetHelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.GetHelpBox.AllowHelp = false
        Me.GetHelpBox.AllowsNegative = false
        Me.GetHelpBox.AllowsSpaces = true
        Me.GetHelpBox.AllowType = false
        Me.GetHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.GetHelpBox.BackColor = System.Drawing.Color.White
        Me.GetHelpBox.BlankRowAdd = false
        Me.GetHelpBox.CharCase = true
        Me.GetHelpBox.ChkAll = Nothing
        Me.GetHelpBox.conStr = Nothing
        Me.GetHelpBox.DbCondition = StringTable.CommonValue()
        Me.GetHelpBox.DbFieldNames = New String() {StringTable.CachedText6064(), StringTable.LookupFieldTwo(), StringTable.GetStringSlot2502(), StringTable.HelpFieldNine()}
        Me.GetHelpBox.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.GetHelpBox.DbGridHeadText = New String() {StringTable.CachedText6224(), StringTable.CachedText6225(), StringTable.GetText3566(), StringTable.SearchHeadEight()}
        Me.GetHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.GetHelpBox.DbSourceFile = StringTable.LookupSourceFile()
        Me.GetHelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SqlServer
        Me.GetHelpBox.DbTableName = StringTable.CachedText6226()
        Me.GetHelpBox.DecimalsPlaces = CType(0, Short)
        Me.GetHelpBox.Enabled = false
        Me.GetHelpBox.EnableHelpButton = false
        Me.GetHelpBox.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetHelpBox.ForeColor = System.Drawing.Color.Black
        Me.GetHelpBox.GrdHlp = Nothing
        Me.GetHelpBox.GridAllowSorted = true
        Me.GetHelpBox.HasParentCntrl = true
        Me.GetHelpBox.HelpFieldName = StringTable.CommonValue()
        Me.GetHelpBox.HelpImage = Nothing
        Me.GetHelpBox.HelpKeyField = StringTable.CommonValue()
        Me.GetHelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.GetHelpBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.GetHelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.GetHelpBox.Location = New System.Drawing.Point(187, 86)
        Me.GetHelpBox.MaxValue = 999999999999999.0R
        Me.GetHelpBox.MinValue = 0R
        Me.GetHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myLText
        Me.GetHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unknown
        Me.GetHelpBox.Name = StringTable.CachedText6227()
        Me.GetHelpBox.OpenHelpUp = false
        Me.GetHelpBox.PinCode = false
        Me.GetHelpBox.ReadOnly = true
        Me.GetHelpBox.Size = New System.Drawing.Size(529, 21)
        Me.GetHelpBox.TabIndex = 8
        Me.GetHelpBox.TableName = StringTable.CommonValue()
        Me.GetHelpBox.TxtSearch = Nothing
        '
        'GetActionButtonOne
        '
        Me.GetActionButtonOne.BackColor = System.Drawing.Color.White
        Me.GetActionButtonOne.Enabled = false
        Me.GetActionButtonOne.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.GetActionButtonOne.FlatAppearance.BorderSize = 2
        Me.GetActionButtonOne.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetActionButtonOne.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetActionButtonOne.ImageKey = StringTable.ButtonImageKey()
        Me.GetActionButtonOne.Location = New System.Drawing.Point(680, 33)
        Me.GetActionButtonOne.Margin = New System.Windows.Forms.Padding(0)
        Me.GetActionButtonOne.Name = StringTable.GetString815()
        Me.GetActionButtonOne.Size = New System.Drawing.Size(36, 21)
        Me.GetActionButtonOne.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.GetActionButtonOne.TabIndex = 561
        Me.GetActionButtonOne.TabStop = false
        Me.GetActionButtonOne.Text = StringTable.CachedString534()
        Me.GetActionButtonOne.UseVisualStyleBackColor = false
        '
        'GetEntryTextBox
        '
        Me.GetEntryTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetEntryTextBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.GetEntryTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.GetEntryTextBox.AllowHelp = false
        Me.GetEntryTextBox.AllowsNegative = false
        Me.GetEntryTextBox.AllowsSpaces = true
        Me.GetEntryTextBox.AllowType = false
        Me.GetEntryTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.GetEntryTextBox.BackColor = System.Drawing.Color.White
        Me.GetEntryTextBox.CharCase = true
        Me.GetEntryTextBox.conStr = Nothing
        Me.GetEntryTextBox.DecimalsPlaces = CType(0, Short)
        Me.GetEntryTextBox.Enabled = false
        Me.GetEntryTextBox.EnableHelpButton = false
        Me.GetEntryTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetEntryTextBox.ForeColor = System.Drawing.Color.Black
        Me.GetEntryTextBox.HasParentCntrl = true
        Me.GetEntryTextBox.HelpFieldName = StringTable.CommonValue()
        Me.GetEntryTextBox.HelpImage = Nothing
        Me.GetEntryTextBox.HelpKeyField = StringTable.CommonValue()
        Me.GetEntryTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.GetEntryTextBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9!)
        Me.GetEntryTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.GetEntryTextBox.Location = New System.Drawing.Point(187, 33)
        Me.GetEntryTextBox.MaxValue = 999999999999999.0R
        Me.GetEntryTextBox.MinValue = 0R
        Me.GetEntryTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myLText
        Me.GetEntryTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unknown
        Me.GetEntryTextBox.Name = StringTable.GetString5896()
        Me.GetEntryTextBox.OpenHelpUp = false
        Me.GetEntryTextBox.PinCode = false
        Me.GetEntryTextBox.ReadOnly = true
        Me.GetEntryTextBox.Size = New System.Drawing.Size(490, 20)
        Me.GetEntryTextBox.TabIndex = 4
        Me.GetEntryTextBox.TableName = StringTable.CommonValue()
        '
        'GetGridPanel
        '
        Me.GetGridPanel.BackColor = System.Drawing.Color.White
        Me.GetGridPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetGridPanel.Controls.Add(Me.GetActionButtonTwo)
        Me.GetGridPanel.Controls.Add(Me.GetCloseButton)
        Me.GetGridPanel.Controls.Add(Me.GetInfoLabel2)
        Me.GetGridPanel.Controls.Add(Me.GetSelectionComboBox)
        Me.GetGridPanel.Controls.Add(Me.GetActionButtonThree)
        Me.GetGridPanel.Controls.Add(Me.GetNotesTextBox)
        Me.GetGridPanel.Controls.Add(Me.GetNoteLabel)
        Me.GetGridPanel.Controls.Add(Me.GetRecordsGrid)
        Me.GetGridPanel.Controls.Add(Me.GetCaptionLabel)
        Me.GetGridPanel.DbFieldNames = Nothing
        Me.GetGridPanel.DbPassword = StringTable.CommonValue()
        Me.GetGridPanel.DbSourceFile = StringTable.GridSourceFile()
        Me.GetGridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.GetGridPanel.DbTableName = StringTable.GroupTableName()
        Me.GetGridPanel.DesignChngOn = false
        Me.GetGridPanel.DGrdLst = Me.GetRecordsGrid
        Me.GetGridPanel.Location = New System.Drawing.Point(83, 87)
        Me.GetGridPanel.Name = StringTable.GetString960()
        Me.GetGridPanel.SetDbFldToQry = false
        Me.GetGridPanel.Size = New System.Drawing.Size(634, 389)
        Me.GetGridPanel.TabIndex = 562
        Me.GetGridPanel.TxtSearch = Me.GetNotesTextBox
        Me.GetGridPanel.Visible = false
        '
        'GetActionButtonTwo
        '
        Me.GetActionButtonTwo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.GetActionButtonTwo.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetActionButtonTwo.Location = New System.Drawing.Point(212, 362)
        Me.GetActionButtonTwo.Name = StringTable.GetString964()
        Me.GetActionButtonTwo.Size = New System.Drawing.Size(33, 22)
        Me.GetActionButtonTwo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.GetActionButtonTwo.TabIndex = 556
        Me.GetActionButtonTwo.Text = StringTable.FirstOptionText()
        Me.GetActionButtonTwo.UseVisualStyleBackColor = false
        '
        'GetCloseButton
        '
        Me.GetCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.GetCloseButton.Location = New System.Drawing.Point(166, 361)
        Me.GetCloseButton.Name = StringTable.GetCachedString2787()
        Me.GetCloseButton.Size = New System.Drawing.Size(44, 24)
        Me.GetCloseButton.TabIndex = 555
        Me.GetCloseButton.Text = StringTable.GetString966()
        Me.GetCloseButton.UseVisualStyleBackColor = false
        '
        'GetInfoLabel2
        '
        Me.GetInfoLabel2.AutoSize = true
        Me.GetInfoLabel2.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetInfoLabel2.Location = New System.Drawing.Point(468, 367)
        Me.GetInfoLabel2.Name = StringTable.NameOfInfoLabel2()
        Me.GetInfoLabel2.Size = New System.Drawing.Size(56, 15)
        Me.GetInfoLabel2.TabIndex = 550
        Me.GetInfoLabel2.Text = StringTable.GetString857()
        '
        'GetSelectionComboBox
        '
        Me.GetSelectionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetSelectionComboBox.Font = New System.Drawing.Font(StringTable.InputFontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetSelectionComboBox.FormattingEnabled = true
        Me.GetSelectionComboBox.Items.AddRange(New Object() {StringTable.FirstOptionText(), StringTable.GetString838(), StringTable.GetString847()})
        Me.GetSelectionComboBox.Location = New System.Drawing.Point(527, 363)
        Me.GetSelectionComboBox.Name = StringTable.NameOfSelectionComboBox()
        Me.GetSelectionComboBox.Size = New System.Drawing.Size(102, 23)
        Me.GetSelectionComboBox.TabIndex = 549
        '
        'GetActionButtonThree
        '
        Me.GetActionButtonThree.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.GetActionButtonThree.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GetActionButtonThree.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.GetActionButtonThree.FlatAppearance.BorderSize = 2
        Me.GetActionButtonThree.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetActionButtonThree.ForeColor = System.Drawing.Color.Black
        Me.GetActionButtonThree.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetActionButtonThree.ImageKey = StringTable.ButtonImageKey()
        Me.GetActionButtonThree.Location = New System.Drawing.Point(593, -2)
        Me.GetActionButtonThree.Margin = New System.Windows.Forms.Padding(0)
        Me.GetActionButtonThree.Name = StringTable.GetString981()
        Me.GetActionButtonThree.Size = New System.Drawing.Size(41, 23)
        Me.GetActionButtonThree.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.GetActionButtonThree.TabIndex = 114
        Me.GetActionButtonThree.Text = StringTable.TextOfActionButtonThree()
        Me.GetActionButtonThree.UseVisualStyleBackColor = false
        '
        'GetNotesTextBox
        '
        Me.GetNotesTextBox.Location = New System.Drawing.Point(48, 364)
        Me.GetNotesTextBox.Name = StringTable.GetString982()
        Me.GetNotesTextBox.Size = New System.Drawing.Size(116, 20)
        Me.GetNotesTextBox.TabIndex = 113
        '
        'GetNoteLabel
        '
        Me.GetNoteLabel.AutoSize = true
        Me.GetNoteLabel.Location = New System.Drawing.Point(3, 368)
        Me.GetNoteLabel.Name = StringTable.NameOfNoteLabel()
        Me.GetNoteLabel.Size = New System.Drawing.Size(41, 13)
        Me.GetNoteLabel.TabIndex = 112
        Me.GetNoteLabel.Text = StringTable.GetString832()
        '
        'GetRecordsGrid
        '
        Me.GetRecordsGrid.AllowUserToAddRows = false
        Me.GetRecordsGrid.AllowUserToResizeRows = false
        Me.GetRecordsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetRecordsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GetRecordsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetGridColumnOne, Me.GetGridColumnTwo, Me.GetGridColumnThree, Me.GetGridColumnFour, Me.GetGridColumnFive, Me.GetGridColumnSix, Me.GetGridColumnSeven, Me.GetGridColumnEight})
        Me.GetRecordsGrid.Location = New System.Drawing.Point(-1, 21)
        Me.GetRecordsGrid.MultiSelect = false
        Me.GetRecordsGrid.Name = StringTable.GetCachedString2788()
        Me.GetRecordsGrid.RowHeadersVisible = false
        Me.GetRecordsGrid.RowHeadersWidth = 10
        DataGridViewCellStyle11.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetRecordsGrid.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.GetRecordsGrid.Size = New System.Drawing.Size(634, 339)
        Me.GetRecordsGrid.TabIndex = 6
        '
        'GetGridColumnOne
        '
        Me.GetGridColumnOne.DataPropertyName = StringTable.HelpFieldTwo()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GetGridColumnOne.DefaultCellStyle = DataGridViewCellStyle12
        Me.GetGridColumnOne.HeaderText = StringTable.GetString942()
        Me.GetGridColumnOne.Name = StringTable.GetString969()
        Me.GetGridColumnOne.ReadOnly = true
        Me.GetGridColumnOne.Width = 250
        '
        'GetGridColumnTwo
        '
        Me.GetGridColumnTwo.DataPropertyName = StringTable.HelpFieldEight()
        Me.GetGridColumnTwo.HeaderText = StringTable.GetString953()
        Me.GetGridColumnTwo.Name = StringTable.GetString970()
        Me.GetGridColumnTwo.ReadOnly = true
        Me.GetGridColumnTwo.Visible = false
        '
        'GetGridColumnThree
        '
        Me.GetGridColumnThree.DataPropertyName = StringTable.HelpFieldThree()
        Me.GetGridColumnThree.HeaderText = StringTable.GridHeadThree()
        Me.GetGridColumnThree.Name = StringTable.GetString971()
        Me.GetGridColumnThree.ReadOnly = true
        '
        'GetGridColumnFour
        '
        Me.GetGridColumnFour.DataPropertyName = StringTable.GetString972()
        Me.GetGridColumnFour.HeaderText = StringTable.GetString973()
        Me.GetGridColumnFour.Name = StringTable.LookupString17309()
        Me.GetGridColumnFour.ReadOnly = true
        Me.GetGridColumnFour.Width = 150
        '
        'GetGridColumnFive
        '
        Me.GetGridColumnFive.DataPropertyName = StringTable.HelpFieldFour()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumnFive.DefaultCellStyle = DataGridViewCellStyle13
        Me.GetGridColumnFive.HeaderText = StringTable.GroupTableName()
        Me.GetGridColumnFive.Name = StringTable.GetString975()
        Me.GetGridColumnFive.ReadOnly = true
        '
        'GetGridColumnSix
        '
        Me.GetGridColumnSix.DataPropertyName = StringTable.GetString976()
        Me.GetGridColumnSix.HeaderText = StringTable.GridHeadSix()
        Me.GetGridColumnSix.Name = StringTable.GetString977()
        Me.GetGridColumnSix.ReadOnly = true
        '
        'GetGridColumnSeven
        '
        Me.GetGridColumnSeven.DataPropertyName = StringTable.GetString978()
        Me.GetGridColumnSeven.HeaderText = StringTable.SearchHeadFive()
        Me.GetGridColumnSeven.Name = StringTable.GetString979()
        Me.GetGridColumnSeven.ReadOnly = true
        '
        'GetGridColumnEight
        '
        Me.GetGridColumnEight.DataPropertyName = StringTable.HelpFieldNine()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumnEight.DefaultCellStyle = DataGridViewCellStyle14
        Me.GetGridColumnEight.HeaderText = StringTable.GridHeadEight()
        Me.GetGridColumnEight.Name = StringTable.GetString980()
        Me.GetGridColumnEight.ReadOnly = true
        Me.GetGridColumnEight.Visible = false
        Me.GetGridColumnEight.Width = 56
        '
        'GetCaptionLabel
        '
        Me.GetCaptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.GetCaptionLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetCaptionLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetCaptionLabel.ForeColor = System.Drawing.Color.Black
        Me.GetCaptionLabel.Location = New System.Drawing.Point(0, 0)
        Me.GetCaptionLabel.Name = StringTable.NameOfCaptionLabel()
        Me.GetCaptionLabel.Size = New System.Drawing.Size(632, 19)
        Me.GetCaptionLabel.TabIndex = 551
        Me.GetCaptionLabel.Text = StringTable.LookupString17155()
        Me.GetCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetSecondGridPanel
        '
        Me.GetSecondGridPanel.BackColor = System.Drawing.Color.LightCyan
        Me.GetSecondGridPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetSecondGridPanel.Controls.Add(Me.GetActionButtonFour)
        Me.GetSecondGridPanel.Controls.Add(Me.GetOptionCheckBox)
        Me.GetSecondGridPanel.Controls.Add(Me.GetActionButtonFive)
        Me.GetSecondGridPanel.Controls.Add(Me.GetApplyButton)
        Me.GetSecondGridPanel.Controls.Add(Me.GetSearchTextBox)
        Me.GetSecondGridPanel.Controls.Add(Me.GetDetailGrid)
        Me.GetSecondGridPanel.Controls.Add(Me.GetInfoLabel)
        Me.GetSecondGridPanel.Controls.Add(Me.GetCategoryLabel)
        Me.GetSecondGridPanel.DbFieldNames = Nothing
        Me.GetSecondGridPanel.DbPassword = StringTable.CommonValue()
        Me.GetSecondGridPanel.DbSourceFile = StringTable.GridSourceFile()
        Me.GetSecondGridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SqlServer
        Me.GetSecondGridPanel.DbTableName = StringTable.SecondGridTableName()
        Me.GetSecondGridPanel.DesignChngOn = false
        Me.GetSecondGridPanel.DGrdLst = Me.GetDetailGrid
        Me.GetSecondGridPanel.Location = New System.Drawing.Point(156, 87)
        Me.GetSecondGridPanel.Name = StringTable.NameOfSecondGridPanel()
        Me.GetSecondGridPanel.SetDbFldToQry = false
        Me.GetSecondGridPanel.Size = New System.Drawing.Size(488, 421)
        Me.GetSecondGridPanel.TabIndex = 665
        Me.GetSecondGridPanel.TxtSearch = Me.GetSearchTextBox
        Me.GetSecondGridPanel.Visible = false
        '
        'GetActionButtonFour
        '
        Me.GetActionButtonFour.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.GetActionButtonFour.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GetActionButtonFour.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.GetActionButtonFour.FlatAppearance.BorderSize = 2
        Me.GetActionButtonFour.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetActionButtonFour.ForeColor = System.Drawing.Color.Black
        Me.GetActionButtonFour.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetActionButtonFour.ImageKey = StringTable.ButtonImageKey()
        Me.GetActionButtonFour.Location = New System.Drawing.Point(445, 0)
        Me.GetActionButtonFour.Margin = New System.Windows.Forms.Padding(0)
        Me.GetActionButtonFour.Name = StringTable.NameOfActionButtonFour()
        Me.GetActionButtonFour.Size = New System.Drawing.Size(41, 23)
        Me.GetActionButtonFour.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.GetActionButtonFour.TabIndex = 560
        Me.GetActionButtonFour.Text = StringTable.TextOfActionButtonThree()
        Me.GetActionButtonFour.UseVisualStyleBackColor = false
        '
        'GetOptionCheckBox
        '
        Me.GetOptionCheckBox.AutoSize = true
        Me.GetOptionCheckBox.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.GetOptionCheckBox.Font = New System.Drawing.Font(StringTable.InputFontName(), 8.25!)
        Me.GetOptionCheckBox.Location = New System.Drawing.Point(318, 398)
        Me.GetOptionCheckBox.Name = StringTable.LookupString17310()
        Me.GetOptionCheckBox.Size = New System.Drawing.Size(37, 17)
        Me.GetOptionCheckBox.TabIndex = 559
        Me.GetOptionCheckBox.Text = StringTable.FirstOptionText()
        Me.GetOptionCheckBox.UseVisualStyleBackColor = true
        '
        'GetActionButtonFive
        '
        Me.GetActionButtonFive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.GetActionButtonFive.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetActionButtonFive.Location = New System.Drawing.Point(262, 395)
        Me.GetActionButtonFive.Name = StringTable.NameOfActionButtonFive()
        Me.GetActionButtonFive.Size = New System.Drawing.Size(33, 22)
        Me.GetActionButtonFive.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.GetActionButtonFive.TabIndex = 558
        Me.GetActionButtonFive.Text = StringTable.FirstOptionText()
        Me.GetActionButtonFive.UseVisualStyleBackColor = false
        '
        'GetApplyButton
        '
        Me.GetApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.GetApplyButton.Location = New System.Drawing.Point(216, 394)
        Me.GetApplyButton.Name = StringTable.NameOfApplyButton()
        Me.GetApplyButton.Size = New System.Drawing.Size(44, 24)
        Me.GetApplyButton.TabIndex = 557
        Me.GetApplyButton.Text = StringTable.GetString966()
        Me.GetApplyButton.UseVisualStyleBackColor = false
        '
        'GetSearchTextBox
        '
        Me.GetSearchTextBox.Location = New System.Drawing.Point(97, 396)
        Me.GetSearchTextBox.Name = StringTable.NameOfSearchTextBox()
        Me.GetSearchTextBox.Size = New System.Drawing.Size(114, 20)
        Me.GetSearchTextBox.TabIndex = 113
        '
        'GetDetailGrid
        '
        Me.GetDetailGrid.AllowUserToAddRows = false
        Me.GetDetailGrid.AllowUserToResizeRows = false
        Me.GetDetailGrid.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetDetailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GetDetailGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetSelectionColumn, Me.GetDetailColumnOne, Me.GetDetailColumnTwo, Me.GetDetailColumnThree, Me.GetDetailColumnFour, Me.GetDetailColumnFive, Me.GetDetailColumnSix, Me.GetDetailColumnSeven, Me.GetGoodsTypeColumn, Me.GetUnitTypeColumn, Me.GetGoodsSrNoColumn})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetDetailGrid.DefaultCellStyle = DataGridViewCellStyle16
        Me.GetDetailGrid.Location = New System.Drawing.Point(-1, 22)
        Me.GetDetailGrid.MultiSelect = false
        Me.GetDetailGrid.Name = StringTable.NameOfDetailGrid()
        Me.GetDetailGrid.RowHeadersVisible = false
        Me.GetDetailGrid.RowHeadersWidth = 10
        DataGridViewCellStyle17.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetDetailGrid.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.GetDetailGrid.Size = New System.Drawing.Size(488, 370)
        Me.GetDetailGrid.TabIndex = 6
        '
        'GetSelectionColumn
        '
        Me.GetSelectionColumn.HeaderText = StringTable.CachedText1437()
        Me.GetSelectionColumn.Name = StringTable.LookupString17311()
        Me.GetSelectionColumn.Width = 30
        '
        'GetDetailColumnOne
        '
        Me.GetDetailColumnOne.DataPropertyName = StringTable.PropertyOfDetailColumnOne()
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GetDetailColumnOne.DefaultCellStyle = DataGridViewCellStyle18
        Me.GetDetailColumnOne.HeaderText = StringTable.StringAt6579()
        Me.GetDetailColumnOne.Name = StringTable.StringAt6580()
        Me.GetDetailColumnOne.ReadOnly = true
        Me.GetDetailColumnOne.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetDetailColumnOne.Width = 250
        '
        'GetDetailColumnTwo
        '
        Me.GetDetailColumnTwo.DataPropertyName = StringTable.StringAt6581()
        Me.GetDetailColumnTwo.HeaderText = StringTable.CachedText6218()
        Me.GetDetailColumnTwo.Name = StringTable.StringAt6582()
        Me.GetDetailColumnTwo.ReadOnly = true
        Me.GetDetailColumnTwo.Width = 80
        '
        'GetDetailColumnThree
        '
        Me.GetDetailColumnThree.DataPropertyName = StringTable.LookupFieldTwo()
        Me.GetDetailColumnThree.HeaderText = StringTable.GetString4093()
        Me.GetDetailColumnThree.Name = StringTable.StringAt6583()
        Me.GetDetailColumnThree.ReadOnly = true
        Me.GetDetailColumnThree.Width = 60
        '
        'GetDetailColumnFour
        '
        Me.GetDetailColumnFour.DataPropertyName = StringTable.GetString4094()
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetDetailColumnFour.DefaultCellStyle = DataGridViewCellStyle19
        Me.GetDetailColumnFour.HeaderText = StringTable.StringAt6584()
        Me.GetDetailColumnFour.Name = StringTable.StringAt6585()
        Me.GetDetailColumnFour.ReadOnly = true
        Me.GetDetailColumnFour.Width = 60
        '
        'GetDetailColumnFive
        '
        Me.GetDetailColumnFive.DataPropertyName = StringTable.GetStringSlot2474()
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetDetailColumnFive.DefaultCellStyle = DataGridViewCellStyle20
        Me.GetDetailColumnFive.HeaderText = StringTable.StringAt6586()
        Me.GetDetailColumnFive.Name = StringTable.StringAt6587()
        Me.GetDetailColumnFive.ReadOnly = true
        Me.GetDetailColumnFive.Width = 60
        '
        'GetDetailColumnSix
        '
        Me.GetDetailColumnSix.DataPropertyName = StringTable.PropertyOfDetailColumnSix()
        Me.GetDetailColumnSix.HeaderText = StringTable.StringAt6588()
        Me.GetDetailColumnSix.Name = StringTable.StringAt6589()
        Me.GetDetailColumnSix.ReadOnly = true
        Me.GetDetailColumnSix.Visible = false
        '
        'GetDetailColumnSeven
        '
        Me.GetDetailColumnSeven.DataPropertyName = StringTable.PropertyOfDetailColumnSeven()
        Me.GetDetailColumnSeven.HeaderText = StringTable.StringAt6590()
        Me.GetDetailColumnSeven.Name = StringTable.StringAt6591()
        Me.GetDetailColumnSeven.ReadOnly = true
        Me.GetDetailColumnSeven.Width = 150
        '
        'GetGoodsTypeColumn
        '
        Me.GetGoodsTypeColumn.DataPropertyName = StringTable.HelpFieldEight()
        Me.GetGoodsTypeColumn.HeaderText = StringTable.GridHeadThree()
        Me.GetGoodsTypeColumn.Name = StringTable.StringAt6592()
        Me.GetGoodsTypeColumn.ReadOnly = true
        Me.GetGoodsTypeColumn.Visible = false
        '
        'GetUnitTypeColumn
        '
        Me.GetUnitTypeColumn.DataPropertyName = StringTable.PropertyOfUnitTypeColumn()
        Me.GetUnitTypeColumn.HeaderText = StringTable.StringAt6593()
        Me.GetUnitTypeColumn.Name = StringTable.StringAt6594()
        Me.GetUnitTypeColumn.ReadOnly = true
        Me.GetUnitTypeColumn.Visible = false
        '
        'GetGoodsSrNoColumn
        '
        Me.GetGoodsSrNoColumn.DataPropertyName = StringTable.HelpFieldNine()
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGoodsSrNoColumn.DefaultCellStyle = DataGridViewCellStyle21
        Me.GetGoodsSrNoColumn.HeaderText = StringTable.GridHeadEight()
        Me.GetGoodsSrNoColumn.Name = StringTable.StringAt6595()
        Me.GetGoodsSrNoColumn.ReadOnly = true
        Me.GetGoodsSrNoColumn.Visible = false
        Me.GetGoodsSrNoColumn.Width = 5
        '
        'GetInfoLabel
        '
        Me.GetInfoLabel.AutoSize = true
        Me.GetInfoLabel.Location = New System.Drawing.Point(52, 400)
        Me.GetInfoLabel.Name = StringTable.CachedText6023()
        Me.GetInfoLabel.Size = New System.Drawing.Size(41, 13)
        Me.GetInfoLabel.TabIndex = 112
        Me.GetInfoLabel.Text = StringTable.GetString832()
        '
        'GetCategoryLabel
        '
        Me.GetCategoryLabel.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GetCategoryLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetCategoryLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetCategoryLabel.ForeColor = System.Drawing.Color.Navy
        Me.GetCategoryLabel.Location = New System.Drawing.Point(0, 0)
        Me.GetCategoryLabel.Name = StringTable.NameOfCategoryLabel()
        Me.GetCategoryLabel.Size = New System.Drawing.Size(486, 22)
        Me.GetCategoryLabel.TabIndex = 561
        Me.GetCategoryLabel.Text = StringTable.LookupString17312()
        Me.GetCategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetGoodsHelpButton
        '
        Me.GetGoodsHelpButton.BackColor = System.Drawing.Color.White
        Me.GetGoodsHelpButton.Enabled = false
        Me.GetGoodsHelpButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.GetGoodsHelpButton.FlatAppearance.BorderSize = 2
        Me.GetGoodsHelpButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetGoodsHelpButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetGoodsHelpButton.ImageKey = StringTable.ButtonImageKey()
        Me.GetGoodsHelpButton.Location = New System.Drawing.Point(680, 112)
        Me.GetGoodsHelpButton.Margin = New System.Windows.Forms.Padding(0)
        Me.GetGoodsHelpButton.Name = StringTable.GetText3490()
        Me.GetGoodsHelpButton.Size = New System.Drawing.Size(36, 21)
        Me.GetGoodsHelpButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Search
        Me.GetGoodsHelpButton.TabIndex = 667
        Me.GetGoodsHelpButton.TabStop = false
        Me.GetGoodsHelpButton.Text = StringTable.CachedString534()
        Me.GetGoodsHelpButton.UseVisualStyleBackColor = false
        '
        'GetGoodsNameTextBox
        '
        Me.GetGoodsNameTextBox.BackColor = System.Drawing.Color.White
        Me.GetGoodsNameTextBox.Enabled = false
        Me.GetGoodsNameTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GetGoodsNameTextBox.Location = New System.Drawing.Point(187, 112)
        Me.GetGoodsNameTextBox.Name = StringTable.CachedText6338()
        Me.GetGoodsNameTextBox.ReadOnly = true
        Me.GetGoodsNameTextBox.Size = New System.Drawing.Size(490, 21)
        Me.GetGoodsNameTextBox.TabIndex = 10
        '
        'GetOptionPanel
        '
        Me.GetOptionPanel.BackColor = System.Drawing.Color.White
        Me.GetOptionPanel.Controls.Add(Me.GetGoodsHelpButton)
        Me.GetOptionPanel.Controls.Add(Me.EighthLabel)
        Me.GetOptionPanel.Controls.Add(Me.GetGoodsNameTextBox)
        Me.GetOptionPanel.Controls.Add(Me.HelpLabel)
        Me.GetOptionPanel.Controls.Add(Me.GetActionButtonOne)
        Me.GetOptionPanel.Controls.Add(Me.HelpBox)
        Me.GetOptionPanel.Controls.Add(Me.GetEntryTextBox)
        Me.GetOptionPanel.Controls.Add(Me.HelpPanel)
        Me.GetOptionPanel.Controls.Add(Me.GetStatusLabel)
        Me.GetOptionPanel.Controls.Add(Me.DetailLabel)
        Me.GetOptionPanel.Controls.Add(Me.GetDetailPanel)
        Me.GetOptionPanel.Controls.Add(Me.SecondChoiceLabel)
        Me.GetOptionPanel.Controls.Add(Me.GetHelpBox)
        Me.GetOptionPanel.Controls.Add(Me.HeaderPanel)
        Me.GetOptionPanel.Controls.Add(Me.SearchPanel)
        Me.GetOptionPanel.Controls.Add(Me.DetailPanel)
        Me.GetOptionPanel.Controls.Add(Me.SearchHelp)
        Me.GetOptionPanel.Controls.Add(Me.ConfirmButton)
        Me.GetOptionPanel.Controls.Add(Me.EndDate)
        Me.GetOptionPanel.Controls.Add(Me.DatePanel)
        Me.GetOptionPanel.Controls.Add(Me.StartDate)
        Me.GetOptionPanel.Controls.Add(Me.ConfirmLabel)
        Me.GetOptionPanel.Controls.Add(Me.EndDateLabel)
        Me.GetOptionPanel.Controls.Add(Me.StartDateLabel)
        Me.GetOptionPanel.Location = New System.Drawing.Point(3, 31)
        Me.GetOptionPanel.Name = StringTable.LookupString17132()
        Me.GetOptionPanel.Size = New System.Drawing.Size(797, 156)
        Me.GetOptionPanel.TabIndex = 668
        '
        'DataEntryForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.GetOptionPanel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.GetSecondGridPanel)
        Me.Controls.Add(Me.GetGridPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = true
        Me.Name = StringTable.LookupString17313()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.LookupString17313()
        Me.HeaderPanel.ResumeLayout(false)
        Me.HeaderPanel.PerformLayout
        Me.DetailPanel.ResumeLayout(false)
        Me.DetailPanel.PerformLayout
        Me.HelpPanel.ResumeLayout(false)
        Me.HelpPanel.PerformLayout
        Me.DatePanel.ResumeLayout(false)
        Me.DatePanel.PerformLayout
        Me.GridPanel.ResumeLayout(false)
        Me.GridPanel.PerformLayout
        CType(Me.ResultsGrid,System.ComponentModel.ISupportInitialize).EndInit
        Me.SearchPanel.ResumeLayout(false)
        Me.SearchPanel.PerformLayout
        Me.GetDetailPanel.ResumeLayout(false)
        Me.GetDetailPanel.PerformLayout
        Me.GetGridPanel.ResumeLayout(false)
        Me.GetGridPanel.PerformLayout
        CType(Me.GetRecordsGrid,System.ComponentModel.ISupportInitialize).EndInit
        Me.GetSecondGridPanel.ResumeLayout(false)
        Me.GetSecondGridPanel.PerformLayout
        CType(Me.GetDetailGrid,System.ComponentModel.ISupportInitialize).EndInit
        Me.GetOptionPanel.ResumeLayout(false)
        Me.GetOptionPanel.PerformLayout
        Me.ResumeLayout(false)

End Sub
End Class
End Namespace
