Imports Localization

Namespace Reports
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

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
        Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.FirstChoice = New System.Windows.Forms.RadioButton()
        Me.SecondChoice = New System.Windows.Forms.RadioButton()
        Me.ActionButton = New System.Windows.Forms.Button()
        Me.StylishActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ThirdChoice = New System.Windows.Forms.RadioButton()
        Me.FourthChoice = New System.Windows.Forms.RadioButton()
        Me.FifthChoice = New System.Windows.Forms.RadioButton()
        Me.SixthChoice = New System.Windows.Forms.RadioButton()
        Me.SecondPanel = New System.Windows.Forms.Panel()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.SeventhChoice = New System.Windows.Forms.RadioButton()
        Me.EighthChoice = New System.Windows.Forms.RadioButton()
        Me.FirstComboBox = New System.Windows.Forms.ComboBox()
        Me.SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.NinthChoice = New System.Windows.Forms.RadioButton()
        Me.TenthChoice = New System.Windows.Forms.RadioButton()
        Me.StartDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.EndDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.EleventhChoice = New System.Windows.Forms.RadioButton()
        Me.TwelfthChoice = New System.Windows.Forms.RadioButton()
        Me.ThirdPanel = New System.Windows.Forms.Panel()
        Me.FourthPanel = New System.Windows.Forms.Panel()
        Me.ResultGrid = New System.Windows.Forms.DataGridView()
        Me.FirstColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FourthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FifthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SixthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeventhColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EighthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NinthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EleventhColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwelfthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirteenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FourteenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FifteenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FifthPanel = New System.Windows.Forms.Panel()
        Me.GetLotDescButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GetLotDescTextBox = New System.Windows.Forms.TextBox()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.SecondTextBox = New System.Windows.Forms.TextBox()
        Me.SecondStylishButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ThirdCheckBox = New System.Windows.Forms.CheckBox()
        Me.FourthCheckBox = New System.Windows.Forms.CheckBox()
        Me.FifthCheckBox = New System.Windows.Forms.CheckBox()
        Me.SixthCheckBox = New System.Windows.Forms.CheckBox()
        Me.SeventhCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.GridListPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.SecondGridListPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.ThirdStylishButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FourthStylishButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.EighthCheckBox = New System.Windows.Forms.CheckBox()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.ThirdComboBox = New System.Windows.Forms.ComboBox()
        Me.FifthStylishButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ThirdTextBox = New System.Windows.Forms.TextBox()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.SecondGrid = New System.Windows.Forms.DataGridView()
        Me.FirstCheckColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SixteenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeventeenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EighteenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NineteenthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentiethColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentyFirstColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentySecondColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentyThirdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.ThirdGridListPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.SixthStylishButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FourthButton = New System.Windows.Forms.Button()
        Me.NinthCheckBox = New System.Windows.Forms.CheckBox()
        Me.SeventhStylishButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FourthTextBox = New System.Windows.Forms.TextBox()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.ThirdGrid = New System.Windows.Forms.DataGridView()
        Me.SecondCheckColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TwentyFourthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentyFifthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentySixthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentySeventhColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TwentyEighthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetHt2Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetHt3Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetHn1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetHlgSrnoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetHlSrnoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetDescriptionLabel = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        Me.SecondPanel.SuspendLayout()
        Me.ThirdPanel.SuspendLayout()
        Me.FourthPanel.SuspendLayout()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FifthPanel.SuspendLayout()
        Me.GridListPanel.SuspendLayout()
        Me.SecondGridListPanel.SuspendLayout()
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdGridListPanel.SuspendLayout()
        CType(Me.ThirdGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'HelpBox
        Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpBox.ActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.AllowHelp = False
        Me.HelpBox.AllowsNegative = False
        Me.HelpBox.AllowsSpaces = True
        Me.HelpBox.AllowType = False
        Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.HelpBox.BackColor = System.Drawing.Color.White
        Me.HelpBox.BlankRowAdd = False
        Me.HelpBox.CharCase = True
        Me.HelpBox.ChkAll = Nothing
        Me.HelpBox.conStr = Nothing
        Me.HelpBox.DbCondition = StringTable.LookupString17099()
        Me.HelpBox.DbFieldNames = New String() {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.GetString4094(), StringTable.FieldName4(), StringTable.FieldName5(), StringTable.FieldName6(), StringTable.FieldName7()}
        Me.HelpBox.DbFieldWidth = New Integer() {300, 100, 100, 50, 150, 50, 50, 50}
        Me.HelpBox.DbGridHeadText = New String() {StringTable.GetStringSlot2440(), StringTable.LookupString17100(), StringTable.HeaderText1(), StringTable.GetString5942(), StringTable.StringAt6590(), StringTable.HeaderText1(), StringTable.StringAt6593(), StringTable.HeaderText2()}
        Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpBox.DbSourceFile = StringTable.SourceFileName()
        Me.HelpBox.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.HelpBox.DbTableName = StringTable.HelpTableName()
        Me.HelpBox.DecimalsPlaces = CType(0, Short)
        Me.HelpBox.Enabled = False
        Me.HelpBox.EnableHelpButton = False
        Me.HelpBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.Black
        Me.HelpBox.GrdHlp = Nothing
        Me.HelpBox.GridAllowSorted = True
        Me.HelpBox.HasParentCntrl = True
        Me.HelpBox.HelpFieldName = StringTable.DefaultSettingText()
        Me.HelpBox.HelpImage = Nothing
        Me.HelpBox.HelpKeyField = StringTable.DefaultSettingText()
        Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpBox.InActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.Location = New System.Drawing.Point(269, 31)
        Me.HelpBox.MaxValue = 999999999999999.0R
        Me.HelpBox.MinValue = 0R
        Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.HelpBox.Name = StringTable.CachedString15133()
        Me.HelpBox.OpenHelpUp = False
        Me.HelpBox.PinCode = False
        Me.HelpBox.ReadOnly = True
        Me.HelpBox.Size = New System.Drawing.Size(457, 21)
        Me.HelpBox.TabIndex = 2
        Me.HelpBox.TableName = StringTable.DefaultSettingText()
        Me.HelpBox.TxtSearch = Nothing
        'FirstChoice
        Me.FirstChoice.AutoSize = True
        Me.FirstChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstChoice.Location = New System.Drawing.Point(51, 7)
        Me.FirstChoice.Name = StringTable.LookupString17101()
        Me.FirstChoice.Size = New System.Drawing.Size(73, 19)
        Me.FirstChoice.TabIndex = 9
        Me.FirstChoice.Text = StringTable.LazyString2080()
        Me.FirstChoice.UseVisualStyleBackColor = True
        'SecondChoice
        Me.SecondChoice.AutoSize = True
        Me.SecondChoice.Checked = True
        Me.SecondChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondChoice.Location = New System.Drawing.Point(8, 7)
        Me.SecondChoice.Name = StringTable.LookupString17102()
        Me.SecondChoice.Size = New System.Drawing.Size(38, 19)
        Me.SecondChoice.TabIndex = 8
        Me.SecondChoice.TabStop = True
        Me.SecondChoice.Text = StringTable.CommonText1()
        Me.SecondChoice.UseVisualStyleBackColor = True
        'ActionButton
        Me.ActionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton.Location = New System.Drawing.Point(635, 397)
        Me.ActionButton.Name = StringTable.CachedString695()
        Me.ActionButton.Size = New System.Drawing.Size(91, 52)
        Me.ActionButton.TabIndex = 11
        Me.ActionButton.Text = StringTable.LookupString17103()
        Me.ActionButton.UseVisualStyleBackColor = False
        'StylishActionButton
        Me.StylishActionButton.BackColor = System.Drawing.Color.White
        Me.StylishActionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StylishActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishActionButton.FlatAppearance.BorderSize = 0
        Me.StylishActionButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishActionButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishActionButton.ForeColor = System.Drawing.Color.Red
        Me.StylishActionButton.Location = New System.Drawing.Point(772, 2)
        Me.StylishActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishActionButton.Name = StringTable.StylishActionButtonName()
        Me.StylishActionButton.Size = New System.Drawing.Size(26, 26)
        Me.StylishActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.StylishActionButton.TabIndex = 109
        Me.StylishActionButton.TabStop = False
        Me.StylishActionButton.Text = StringTable.StylishActionButtonText()
        Me.StylishActionButton.UseVisualStyleBackColor = False
        'TitleLabel
        Me.TitleLabel.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 108
        Me.TitleLabel.Text = StringTable.LookupString17230()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'MainPanel
        Me.MainPanel.BackColor = System.Drawing.Color.Transparent
        Me.MainPanel.Controls.Add(Me.ThirdChoice)
        Me.MainPanel.Controls.Add(Me.FourthChoice)
        Me.MainPanel.Controls.Add(Me.FifthChoice)
        Me.MainPanel.Controls.Add(Me.SixthChoice)
        Me.MainPanel.Location = New System.Drawing.Point(139, 96)
        Me.MainPanel.Name = StringTable.MainPanelName()
        Me.MainPanel.Size = New System.Drawing.Size(80, 108)
        Me.MainPanel.TabIndex = 5
        'ThirdChoice
        Me.ThirdChoice.AutoSize = True
        Me.ThirdChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdChoice.Location = New System.Drawing.Point(8, 32)
        Me.ThirdChoice.Name = StringTable.LookupString17105()
        Me.ThirdChoice.Size = New System.Drawing.Size(62, 19)
        Me.ThirdChoice.TabIndex = 2
        Me.ThirdChoice.Text = StringTable.GetText15787()
        Me.ThirdChoice.UseVisualStyleBackColor = True
        'FourthChoice
        Me.FourthChoice.AutoSize = True
        Me.FourthChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthChoice.Location = New System.Drawing.Point(8, 82)
        Me.FourthChoice.Name = StringTable.LookupString17106()
        Me.FourthChoice.Size = New System.Drawing.Size(70, 19)
        Me.FourthChoice.TabIndex = 4
        Me.FourthChoice.Text = StringTable.CommonText2()
        Me.FourthChoice.UseVisualStyleBackColor = True
        'FifthChoice
        Me.FifthChoice.AutoSize = True
        Me.FifthChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthChoice.Location = New System.Drawing.Point(8, 57)
        Me.FifthChoice.Name = StringTable.LookupString17107()
        Me.FifthChoice.Size = New System.Drawing.Size(71, 19)
        Me.FifthChoice.TabIndex = 3
        Me.FifthChoice.Text = StringTable.GetText15786()
        Me.FifthChoice.UseVisualStyleBackColor = True
        'SixthChoice
        Me.SixthChoice.AutoSize = True
        Me.SixthChoice.Checked = True
        Me.SixthChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthChoice.Location = New System.Drawing.Point(8, 7)
        Me.SixthChoice.Name = StringTable.LookupString17108()
        Me.SixthChoice.Size = New System.Drawing.Size(38, 19)
        Me.SixthChoice.TabIndex = 1
        Me.SixthChoice.TabStop = True
        Me.SixthChoice.Text = StringTable.CommonText1()
        Me.SixthChoice.UseVisualStyleBackColor = True
        'SecondPanel
        Me.SecondPanel.BackColor = System.Drawing.Color.White
        Me.SecondPanel.Controls.Add(Me.SubtitleLabel)
        Me.SecondPanel.Controls.Add(Me.SeventhChoice)
        Me.SecondPanel.Controls.Add(Me.EighthChoice)
        Me.SecondPanel.Controls.Add(Me.FirstComboBox)
        Me.SecondPanel.Controls.Add(Me.SecondComboBox)
        Me.SecondPanel.Controls.Add(Me.NinthChoice)
        Me.SecondPanel.Controls.Add(Me.TenthChoice)
        Me.SecondPanel.Controls.Add(Me.StartDate)
        Me.SecondPanel.Controls.Add(Me.EndDate)
        Me.SecondPanel.Location = New System.Drawing.Point(139, 220)
        Me.SecondPanel.Name = StringTable.LookupString16978()
        Me.SecondPanel.Size = New System.Drawing.Size(264, 111)
        Me.SecondPanel.TabIndex = 7
        'SubtitleLabel
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(170, 83)
        Me.SubtitleLabel.Name = StringTable.GetCachedString2684()
        Me.SubtitleLabel.Size = New System.Drawing.Size(11, 15)
        Me.SubtitleLabel.TabIndex = 301
        Me.SubtitleLabel.Text = StringTable.CachedText1480()
        'SeventhChoice
        Me.SeventhChoice.AutoSize = True
        Me.SeventhChoice.Checked = True
        Me.SeventhChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhChoice.Location = New System.Drawing.Point(7, 82)
        Me.SeventhChoice.Name = StringTable.LookupString17109()
        Me.SeventhChoice.Size = New System.Drawing.Size(64, 19)
        Me.SeventhChoice.TabIndex = 11
        Me.SeventhChoice.TabStop = True
        Me.SeventhChoice.Text = StringTable.LazyString1982()
        Me.SeventhChoice.UseVisualStyleBackColor = True
        'EighthChoice
        Me.EighthChoice.AutoSize = True
        Me.EighthChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthChoice.Location = New System.Drawing.Point(8, 57)
        Me.EighthChoice.Name = StringTable.LookupString17110()
        Me.EighthChoice.Size = New System.Drawing.Size(63, 19)
        Me.EighthChoice.TabIndex = 10
        Me.EighthChoice.TabStop = True
        Me.EighthChoice.Text = StringTable.GetString4017()
        Me.EighthChoice.UseVisualStyleBackColor = True
        'FirstComboBox
        Me.FirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstComboBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Items.AddRange(New Object() {StringTable.LookupString17111(), StringTable.LookupString17112(), StringTable.LookupString17113(), StringTable.LookupString17114()})
        Me.FirstComboBox.Location = New System.Drawing.Point(98, 31)
        Me.FirstComboBox.Name = StringTable.LookupString17115()
        Me.FirstComboBox.Size = New System.Drawing.Size(112, 23)
        Me.FirstComboBox.TabIndex = 9
        Me.FirstComboBox.Visible = False
        'SecondComboBox
        Me.SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondComboBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondComboBox.FormattingEnabled = True
        Me.SecondComboBox.Items.AddRange(New Object() {StringTable.GetString871(), StringTable.GetString872(), StringTable.GetString873(), StringTable.GetString874(), StringTable.GetString875(), StringTable.GetString876(), StringTable.GetString877(), StringTable.GetString878(), StringTable.GetString879(), StringTable.GetString880(), StringTable.GetString881(), StringTable.GetString882()})
        Me.SecondComboBox.Location = New System.Drawing.Point(98, 6)
        Me.SecondComboBox.Name = StringTable.GetString908()
        Me.SecondComboBox.Size = New System.Drawing.Size(112, 23)
        Me.SecondComboBox.TabIndex = 7
        Me.SecondComboBox.Visible = False
        'NinthChoice
        Me.NinthChoice.AutoSize = True
        Me.NinthChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthChoice.Location = New System.Drawing.Point(8, 32)
        Me.NinthChoice.Name = StringTable.LookupString17116()
        Me.NinthChoice.Size = New System.Drawing.Size(74, 19)
        Me.NinthChoice.TabIndex = 8
        Me.NinthChoice.TabStop = True
        Me.NinthChoice.Text = StringTable.GetString9200()
        Me.NinthChoice.UseVisualStyleBackColor = True
        'TenthChoice
        Me.TenthChoice.AutoSize = True
        Me.TenthChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthChoice.Location = New System.Drawing.Point(8, 7)
        Me.TenthChoice.Name = StringTable.GetString9197()
        Me.TenthChoice.Size = New System.Drawing.Size(66, 19)
        Me.TenthChoice.TabIndex = 6
        Me.TenthChoice.Text = StringTable.GetString9198()
        Me.TenthChoice.UseVisualStyleBackColor = True
        'StartDate
        Me.StartDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.StartDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.StartDate.ActiveForeColor = System.Drawing.Color.Red
        Me.StartDate.AllowBlank = True
        Me.StartDate.CalOnUp = False
        Me.StartDate.calVisible = True
        Me.StartDate.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate.ForeColor = System.Drawing.Color.Black
        Me.StartDate.InActiveBackColor = System.Drawing.Color.White
        Me.StartDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.StartDate.InActiveForeColor = System.Drawing.Color.Black
        Me.StartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.StartDate.Location = New System.Drawing.Point(187, 80)
        Me.StartDate.Mask = StringTable.DateMask()
        Me.StartDate.MaxDate = New Date(0L)
        Me.StartDate.MinDate = New Date(0L)
        Me.StartDate.Name = StringTable.GetCachedString2686()
        Me.StartDate.ShowCalButton = True
        Me.StartDate.Size = New System.Drawing.Size(65, 21)
        Me.StartDate.TabIndex = 6
        Me.StartDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.StartDate.ToolTipText = StringTable.DateToolTip()
        Me.StartDate.ValidatingType = GetType(Date)
        'EndDate
        Me.EndDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.EndDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.EndDate.ActiveForeColor = System.Drawing.Color.Red
        Me.EndDate.AllowBlank = True
        Me.EndDate.CalOnUp = False
        Me.EndDate.calVisible = True
        Me.EndDate.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDate.ForeColor = System.Drawing.Color.Black
        Me.EndDate.InActiveBackColor = System.Drawing.Color.White
        Me.EndDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.EndDate.InActiveForeColor = System.Drawing.Color.Black
        Me.EndDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.EndDate.Location = New System.Drawing.Point(98, 80)
        Me.EndDate.Mask = StringTable.DateMask()
        Me.EndDate.MaxDate = New Date(0L)
        Me.EndDate.MinDate = New Date(0L)
        Me.EndDate.Name = StringTable.GetCachedString2685()
        Me.EndDate.ShowCalButton = True
        Me.EndDate.Size = New System.Drawing.Size(65, 21)
        Me.EndDate.TabIndex = 5
        Me.EndDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.EndDate.ToolTipText = StringTable.DateToolTip()
        Me.EndDate.ValidatingType = GetType(Date)
        'NoteLabel
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoteLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(74, 229)
        Me.NoteLabel.Name = StringTable.LookupString17117()
        Me.NoteLabel.Size = New System.Drawing.Size(43, 15)
        Me.NoteLabel.TabIndex = 298
        Me.NoteLabel.Text = StringTable.GetString892()
        'StartDateLabel
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.BackColor = System.Drawing.Color.Transparent
        Me.StartDateLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateLabel.Location = New System.Drawing.Point(74, 34)
        Me.StartDateLabel.Name = StringTable.GetString831()
        Me.StartDateLabel.Size = New System.Drawing.Size(44, 15)
        Me.StartDateLabel.TabIndex = 302
        Me.StartDateLabel.Text = StringTable.GetStringSlot2440()
        'EndDateLabel
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.BackColor = System.Drawing.Color.Transparent
        Me.EndDateLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateLabel.Location = New System.Drawing.Point(74, 103)
        Me.EndDateLabel.Name = StringTable.EndDateLabelName()
        Me.EndDateLabel.Size = New System.Drawing.Size(24, 15)
        Me.EndDateLabel.TabIndex = 311
        Me.EndDateLabel.Text = StringTable.LookupString17231()
        'TotalLabel
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(74, 69)
        Me.TotalLabel.Name = StringTable.CachedString606()
        Me.TotalLabel.Size = New System.Drawing.Size(34, 15)
        Me.TotalLabel.TabIndex = 313
        Me.TotalLabel.Text = StringTable.LazyString2009()
        'EleventhChoice
        Me.EleventhChoice.AutoSize = True
        Me.EleventhChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhChoice.Location = New System.Drawing.Point(51, 5)
        Me.EleventhChoice.Name = StringTable.LookupString17118()
        Me.EleventhChoice.Size = New System.Drawing.Size(73, 19)
        Me.EleventhChoice.TabIndex = 315
        Me.EleventhChoice.Text = StringTable.LazyString2080()
        Me.EleventhChoice.UseVisualStyleBackColor = True
        'TwelfthChoice
        Me.TwelfthChoice.AutoSize = True
        Me.TwelfthChoice.Checked = True
        Me.TwelfthChoice.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwelfthChoice.Location = New System.Drawing.Point(8, 5)
        Me.TwelfthChoice.Name = StringTable.LookupString17119()
        Me.TwelfthChoice.Size = New System.Drawing.Size(38, 19)
        Me.TwelfthChoice.TabIndex = 314
        Me.TwelfthChoice.TabStop = True
        Me.TwelfthChoice.Text = StringTable.CommonText1()
        Me.TwelfthChoice.UseVisualStyleBackColor = True
        'ThirdPanel
        Me.ThirdPanel.Controls.Add(Me.EleventhChoice)
        Me.ThirdPanel.Controls.Add(Me.TwelfthChoice)
        Me.ThirdPanel.Location = New System.Drawing.Point(139, 62)
        Me.ThirdPanel.Name = StringTable.ThirdPanelName()
        Me.ThirdPanel.Size = New System.Drawing.Size(127, 31)
        Me.ThirdPanel.TabIndex = 3
        'FourthPanel
        Me.FourthPanel.Controls.Add(Me.FirstChoice)
        Me.FourthPanel.Controls.Add(Me.SecondChoice)
        Me.FourthPanel.Location = New System.Drawing.Point(139, 26)
        Me.FourthPanel.Name = StringTable.LazyString2032()
        Me.FourthPanel.Size = New System.Drawing.Size(127, 31)
        Me.FourthPanel.TabIndex = 1
        'ResultGrid
        Me.ResultGrid.AllowUserToAddRows = False
        Me.ResultGrid.BackgroundColor = System.Drawing.Color.White
        Me.ResultGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn, Me.EighthColumn, Me.NinthColumn, Me.TenthColumn, Me.EleventhColumn, Me.TwelfthColumn, Me.ThirteenthColumn, Me.FourteenthColumn, Me.FifteenthColumn})
        Me.ResultGrid.Location = New System.Drawing.Point(12, 1)
        Me.ResultGrid.MultiSelect = False
        Me.ResultGrid.Name = StringTable.Text6941()
        Me.ResultGrid.RowHeadersWidth = 5
        Me.ResultGrid.RowTemplate.Height = 18
        Me.ResultGrid.Size = New System.Drawing.Size(776, 432)
        Me.ResultGrid.TabIndex = 314
        'FirstColumn
        Me.FirstColumn.HeaderText = StringTable.GetStringSlot2440()
        Me.FirstColumn.Name = StringTable.LookupString17121()
        Me.FirstColumn.ReadOnly = True
        'SecondColumn
        Me.SecondColumn.DataPropertyName = StringTable.Text6942()
        Me.SecondColumn.HeaderText = StringTable.Text6943()
        Me.SecondColumn.Name = StringTable.Text6944()
        Me.SecondColumn.ReadOnly = True
        Me.SecondColumn.Width = 150
        'ThirdColumn
        Me.ThirdColumn.DataPropertyName = StringTable.GetString3827()
        Me.ThirdColumn.HeaderText = StringTable.HeaderText3()
        Me.ThirdColumn.Name = StringTable.LookupString17123()
        Me.ThirdColumn.ReadOnly = True
        Me.ThirdColumn.Width = 70
        'FourthColumn
        Me.FourthColumn.DataPropertyName = StringTable.GetText3673()
        Me.FourthColumn.HeaderText = StringTable.GetStringSlot2563()
        Me.FourthColumn.Name = StringTable.LookupString17124()
        Me.FourthColumn.ReadOnly = True
        Me.FourthColumn.Width = 80
        'FifthColumn
        Me.FifthColumn.DataPropertyName = StringTable.FieldName8()
        Me.FifthColumn.HeaderText = StringTable.LazyString2009()
        Me.FifthColumn.Name = StringTable.LookupString17122()
        Me.FifthColumn.ReadOnly = True
        Me.FifthColumn.Width = 130
        'SixthColumn
        Me.SixthColumn.DataPropertyName = StringTable.Text6945()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SixthColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.SixthColumn.HeaderText = StringTable.GetText15787()
        Me.SixthColumn.Name = StringTable.LookupString17126()
        Me.SixthColumn.ReadOnly = True
        Me.SixthColumn.Width = 70
        'SeventhColumn
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SeventhColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.SeventhColumn.HeaderText = StringTable.GetText15786()
        Me.SeventhColumn.Name = StringTable.LookupString17127()
        Me.SeventhColumn.ReadOnly = True
        Me.SeventhColumn.Width = 70
        'EighthColumn
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EighthColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.EighthColumn.HeaderText = StringTable.GetString910()
        Me.EighthColumn.Name = StringTable.LookupString17128()
        Me.EighthColumn.ReadOnly = True
        Me.EighthColumn.Visible = False
        Me.EighthColumn.Width = 70
        'NinthColumn
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NinthColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.NinthColumn.HeaderText = StringTable.CommonText2()
        Me.NinthColumn.Name = StringTable.LookupString17129()
        Me.NinthColumn.ReadOnly = True
        Me.NinthColumn.Visible = False
        Me.NinthColumn.Width = 70
        'TenthColumn
        Me.TenthColumn.HeaderText = StringTable.GetString4654()
        Me.TenthColumn.Name = StringTable.LookupString17232()
        Me.TenthColumn.ReadOnly = True
        'EleventhColumn
        Me.EleventhColumn.HeaderText = StringTable.Text6952()
        Me.EleventhColumn.Name = StringTable.LookupString17233()
        Me.EleventhColumn.ReadOnly = True
        'TwelfthColumn
        Me.TwelfthColumn.HeaderText = StringTable.Text6955()
        Me.TwelfthColumn.Name = StringTable.LookupString17234()
        Me.TwelfthColumn.ReadOnly = True
        'ThirteenthColumn
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ThirteenthColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.ThirteenthColumn.HeaderText = StringTable.Text6958()
        Me.ThirteenthColumn.Name = StringTable.LookupString17235()
        Me.ThirteenthColumn.ReadOnly = True
        'FourteenthColumn
        Me.FourteenthColumn.DataPropertyName = StringTable.Text6961()
        Me.FourteenthColumn.HeaderText = StringTable.Text6961()
        Me.FourteenthColumn.Name = StringTable.Text6962()
        Me.FourteenthColumn.ReadOnly = True
        Me.FourteenthColumn.Width = 5
        'FifteenthColumn
        Me.FifteenthColumn.DataPropertyName = StringTable.FieldName7()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.FifteenthColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.FifteenthColumn.HeaderText = StringTable.HeaderText2()
        Me.FifteenthColumn.Name = StringTable.Text6967()
        Me.FifteenthColumn.ReadOnly = True
        Me.FifteenthColumn.Width = 5
        'FifthPanel
        Me.FifthPanel.Controls.Add(Me.GetLotDescButton)
        Me.FifthPanel.Controls.Add(Me.GetLotDescTextBox)
        Me.FifthPanel.Controls.Add(Me.EleventhLabel)
        Me.FifthPanel.Controls.Add(Me.SecondTextBox)
        Me.FifthPanel.Controls.Add(Me.SecondStylishButton)
        Me.FifthPanel.Controls.Add(Me.ThirdCheckBox)
        Me.FifthPanel.Controls.Add(Me.FourthCheckBox)
        Me.FifthPanel.Controls.Add(Me.FifthCheckBox)
        Me.FifthPanel.Controls.Add(Me.SixthCheckBox)
        Me.FifthPanel.Controls.Add(Me.SeventhCheckBox)
        Me.FifthPanel.Controls.Add(Me.SecondCheckBox)
        Me.FifthPanel.Controls.Add(Me.FirstCheckBox)
        Me.FifthPanel.Controls.Add(Me.ExportButton)
        Me.FifthPanel.Controls.Add(Me.FourthPanel)
        Me.FifthPanel.Controls.Add(Me.TotalLabel)
        Me.FifthPanel.Controls.Add(Me.EndDateLabel)
        Me.FifthPanel.Controls.Add(Me.StartDateLabel)
        Me.FifthPanel.Controls.Add(Me.SecondPanel)
        Me.FifthPanel.Controls.Add(Me.MainPanel)
        Me.FifthPanel.Controls.Add(Me.NoteLabel)
        Me.FifthPanel.Controls.Add(Me.HelpBox)
        Me.FifthPanel.Controls.Add(Me.ActionButton)
        Me.FifthPanel.Controls.Add(Me.ThirdPanel)
        Me.FifthPanel.Location = New System.Drawing.Point(0, 33)
        Me.FifthPanel.Name = StringTable.LookupString17132()
        Me.FifthPanel.Size = New System.Drawing.Size(800, 484)
        Me.FifthPanel.TabIndex = 315
        'GetLotDescButton
        Me.GetLotDescButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GetLotDescButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.GetLotDescButton.FlatAppearance.BorderSize = 2
        Me.GetLotDescButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLotDescButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetLotDescButton.ImageKey = StringTable.ImageKeyText()
        Me.GetLotDescButton.Location = New System.Drawing.Point(728, 100)
        Me.GetLotDescButton.Margin = New System.Windows.Forms.Padding(0)
        Me.GetLotDescButton.Name = StringTable.CachedText6175()
        Me.GetLotDescButton.Size = New System.Drawing.Size(36, 21)
        Me.GetLotDescButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.GetLotDescButton.TabIndex = 673
        Me.GetLotDescButton.TabStop = False
        Me.GetLotDescButton.Text = StringTable.CachedString534()
        Me.GetLotDescButton.UseVisualStyleBackColor = False
        'GetLotDescTextBox
        Me.GetLotDescTextBox.BackColor = System.Drawing.Color.White
        Me.GetLotDescTextBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLotDescTextBox.Location = New System.Drawing.Point(269, 100)
        Me.GetLotDescTextBox.Name = StringTable.LookupString17137()
        Me.GetLotDescTextBox.ReadOnly = True
        Me.GetLotDescTextBox.Size = New System.Drawing.Size(457, 21)
        Me.GetLotDescTextBox.TabIndex = 672
        'EleventhLabel
        Me.EleventhLabel.BackColor = System.Drawing.Color.Transparent
        Me.EleventhLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhLabel.Location = New System.Drawing.Point(199, 103)
        Me.EleventhLabel.Name = StringTable.LookupString17135()
        Me.EleventhLabel.Size = New System.Drawing.Size(67, 15)
        Me.EleventhLabel.TabIndex = 671
        Me.EleventhLabel.Text = StringTable.LookupString17231()
        Me.EleventhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'SecondTextBox
        Me.SecondTextBox.BackColor = System.Drawing.Color.White
        Me.SecondTextBox.Enabled = False
        Me.SecondTextBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondTextBox.Location = New System.Drawing.Point(269, 66)
        Me.SecondTextBox.Name = StringTable.GetString5896()
        Me.SecondTextBox.ReadOnly = True
        Me.SecondTextBox.Size = New System.Drawing.Size(457, 21)
        Me.SecondTextBox.TabIndex = 4
        'SecondStylishButton
        Me.SecondStylishButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SecondStylishButton.Enabled = False
        Me.SecondStylishButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SecondStylishButton.FlatAppearance.BorderSize = 2
        Me.SecondStylishButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondStylishButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SecondStylishButton.ImageKey = StringTable.ImageKeyText()
        Me.SecondStylishButton.Location = New System.Drawing.Point(728, 66)
        Me.SecondStylishButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SecondStylishButton.Name = StringTable.CachedString533()
        Me.SecondStylishButton.Size = New System.Drawing.Size(36, 21)
        Me.SecondStylishButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.SecondStylishButton.TabIndex = 627
        Me.SecondStylishButton.TabStop = False
        Me.SecondStylishButton.Text = StringTable.CachedString534()
        Me.SecondStylishButton.UseVisualStyleBackColor = False
        'ThirdCheckBox
        Me.ThirdCheckBox.AutoSize = True
        Me.ThirdCheckBox.Checked = True
        Me.ThirdCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ThirdCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdCheckBox.Location = New System.Drawing.Point(635, 211)
        Me.ThirdCheckBox.Name = StringTable.ThirdCheckBoxName()
        Me.ThirdCheckBox.Size = New System.Drawing.Size(73, 19)
        Me.ThirdCheckBox.TabIndex = 625
        Me.ThirdCheckBox.Text = StringTable.LookupString15297()
        Me.ThirdCheckBox.UseVisualStyleBackColor = True
        'FourthCheckBox
        Me.FourthCheckBox.AutoSize = True
        Me.FourthCheckBox.Checked = True
        Me.FourthCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FourthCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthCheckBox.Location = New System.Drawing.Point(635, 310)
        Me.FourthCheckBox.Name = StringTable.LookupString17144()
        Me.FourthCheckBox.Size = New System.Drawing.Size(101, 19)
        Me.FourthCheckBox.TabIndex = 624
        Me.FourthCheckBox.Text = StringTable.LookupString15317()
        Me.FourthCheckBox.UseVisualStyleBackColor = True
        'FifthCheckBox
        Me.FifthCheckBox.AutoSize = True
        Me.FifthCheckBox.Checked = True
        Me.FifthCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FifthCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthCheckBox.Location = New System.Drawing.Point(635, 285)
        Me.FifthCheckBox.Name = StringTable.LookupString17145()
        Me.FifthCheckBox.Size = New System.Drawing.Size(85, 19)
        Me.FifthCheckBox.TabIndex = 623
        Me.FifthCheckBox.Text = StringTable.LookupString15314()
        Me.FifthCheckBox.UseVisualStyleBackColor = True
        'SixthCheckBox
        Me.SixthCheckBox.AutoSize = True
        Me.SixthCheckBox.Checked = True
        Me.SixthCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SixthCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthCheckBox.Location = New System.Drawing.Point(635, 260)
        Me.SixthCheckBox.Name = StringTable.LookupString17146()
        Me.SixthCheckBox.Size = New System.Drawing.Size(58, 19)
        Me.SixthCheckBox.TabIndex = 622
        Me.SixthCheckBox.Text = StringTable.GetString844()
        Me.SixthCheckBox.UseVisualStyleBackColor = True
        'SeventhCheckBox
        Me.SeventhCheckBox.AutoSize = True
        Me.SeventhCheckBox.Checked = True
        Me.SeventhCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SeventhCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhCheckBox.Location = New System.Drawing.Point(635, 235)
        Me.SeventhCheckBox.Name = StringTable.LookupString17147()
        Me.SeventhCheckBox.Size = New System.Drawing.Size(79, 19)
        Me.SeventhCheckBox.TabIndex = 621
        Me.SeventhCheckBox.Text = StringTable.GetString842()
        Me.SeventhCheckBox.UseVisualStyleBackColor = True
        'SecondCheckBox
        Me.SecondCheckBox.AutoSize = True
        Me.SecondCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondCheckBox.Location = New System.Drawing.Point(426, 191)
        Me.SecondCheckBox.Name = StringTable.LookupString17148()
        Me.SecondCheckBox.Size = New System.Drawing.Size(96, 19)
        Me.SecondCheckBox.TabIndex = 316
        Me.SecondCheckBox.Text = StringTable.LookupString17149()
        Me.SecondCheckBox.UseVisualStyleBackColor = True
        Me.SecondCheckBox.Visible = False
        'FirstCheckBox
        Me.FirstCheckBox.AutoSize = True
        Me.FirstCheckBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstCheckBox.Location = New System.Drawing.Point(287, 191)
        Me.FirstCheckBox.Name = StringTable.LookupString17150()
        Me.FirstCheckBox.Size = New System.Drawing.Size(109, 19)
        Me.FirstCheckBox.TabIndex = 315
        Me.FirstCheckBox.Text = StringTable.LookupString17236()
        Me.FirstCheckBox.UseVisualStyleBackColor = True
        'ExportButton
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExportButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.Location = New System.Drawing.Point(139, 397)
        Me.ExportButton.Name = StringTable.LookupString17152()
        Me.ExportButton.Size = New System.Drawing.Size(95, 52)
        Me.ExportButton.TabIndex = 314
        Me.ExportButton.Text = StringTable.LookupString17237()
        Me.ExportButton.UseVisualStyleBackColor = False
        'GridListPanel
        Me.GridListPanel.BackColor = System.Drawing.Color.White
        Me.GridListPanel.BtnPrnt = Me.ClearButton
        Me.GridListPanel.Controls.Add(Me.ClearButton)
        Me.GridListPanel.Controls.Add(Me.ResultGrid)
        Me.GridListPanel.Controls.Add(Me.ResultLabel)
        Me.GridListPanel.Controls.Add(Me.SearchTextBox)
        Me.GridListPanel.DbFieldNames = Nothing
        Me.GridListPanel.DbPassword = StringTable.DefaultSettingText()
        Me.GridListPanel.DbSourceFile = StringTable.PanelSourceFileName()
        Me.GridListPanel.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.GridListPanel.DbTableName = StringTable.Text6931()
        Me.GridListPanel.DesignChngOn = False
        Me.GridListPanel.DGrdLst = Me.ResultGrid
        Me.GridListPanel.Location = New System.Drawing.Point(0, 33)
        Me.GridListPanel.Name = StringTable.CachedString689()
        Me.GridListPanel.SetDbFldToQry = False
        Me.GridListPanel.Size = New System.Drawing.Size(800, 484)
        Me.GridListPanel.TabIndex = 316
        Me.GridListPanel.TabStop = True
        Me.GridListPanel.TxtSearch = Me.SearchTextBox
        Me.GridListPanel.Visible = False
        'ClearButton
        Me.ClearButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!)
        Me.ClearButton.Location = New System.Drawing.Point(741, 435)
        Me.ClearButton.Name = StringTable.CachedString690()
        Me.ClearButton.Size = New System.Drawing.Size(47, 43)
        Me.ClearButton.TabIndex = 316
        Me.ClearButton.Text = StringTable.CachedString691()
        'ResultLabel
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultLabel.Location = New System.Drawing.Point(12, 437)
        Me.ResultLabel.Name = StringTable.CachedString411()
        Me.ResultLabel.Size = New System.Drawing.Size(46, 15)
        Me.ResultLabel.TabIndex = 1
        Me.ResultLabel.Text = StringTable.GetString832()
        'SearchTextBox
        Me.SearchTextBox.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(12, 453)
        Me.SearchTextBox.Name = StringTable.CachedText6111()
        Me.SearchTextBox.Size = New System.Drawing.Size(94, 21)
        Me.SearchTextBox.TabIndex = 8
        'SecondGridListPanel
        Me.SecondGridListPanel.BackColor = System.Drawing.Color.White
        Me.SecondGridListPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondGridListPanel.Controls.Add(Me.ThirdStylishButton)
        Me.SecondGridListPanel.Controls.Add(Me.FourthStylishButton)
        Me.SecondGridListPanel.Controls.Add(Me.EighthCheckBox)
        Me.SecondGridListPanel.Controls.Add(Me.EighthLabel)
        Me.SecondGridListPanel.Controls.Add(Me.ThirdComboBox)
        Me.SecondGridListPanel.Controls.Add(Me.FifthStylishButton)
        Me.SecondGridListPanel.Controls.Add(Me.ThirdTextBox)
        Me.SecondGridListPanel.Controls.Add(Me.NinthLabel)
        Me.SecondGridListPanel.Controls.Add(Me.SecondGrid)
        Me.SecondGridListPanel.Controls.Add(Me.TenthLabel)
        Me.SecondGridListPanel.DbFieldNames = Nothing
        Me.SecondGridListPanel.DbPassword = StringTable.DefaultSettingText()
        Me.SecondGridListPanel.DbSourceFile = StringTable.PanelSourceFileName()
        Me.SecondGridListPanel.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.SecondGridListPanel.DbTableName = StringTable.CommonText2()
        Me.SecondGridListPanel.DesignChngOn = False
        Me.SecondGridListPanel.DGrdLst = Me.SecondGrid
        Me.SecondGridListPanel.Location = New System.Drawing.Point(139, 132)
        Me.SecondGridListPanel.Name = StringTable.GetString960()
        Me.SecondGridListPanel.SetDbFldToQry = False
        Me.SecondGridListPanel.Size = New System.Drawing.Size(639, 378)
        Me.SecondGridListPanel.TabIndex = 529
        Me.SecondGridListPanel.TxtSearch = Me.ThirdTextBox
        Me.SecondGridListPanel.Visible = False
        'ThirdStylishButton
        Me.ThirdStylishButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ThirdStylishButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdStylishButton.Location = New System.Drawing.Point(375, 349)
        Me.ThirdStylishButton.Name = StringTable.GetString964()
        Me.ThirdStylishButton.Size = New System.Drawing.Size(77, 22)
        Me.ThirdStylishButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.ThirdStylishButton.TabIndex = 571
        Me.ThirdStylishButton.Text = StringTable.ThirdStylishButtonText()
        Me.ThirdStylishButton.UseVisualStyleBackColor = False
        'FourthStylishButton
        Me.FourthStylishButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FourthStylishButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthStylishButton.Location = New System.Drawing.Point(322, 349)
        Me.FourthStylishButton.Name = StringTable.GetString965()
        Me.FourthStylishButton.Size = New System.Drawing.Size(51, 22)
        Me.FourthStylishButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.FourthStylishButton.TabIndex = 570
        Me.FourthStylishButton.Text = StringTable.GetString966()
        Me.FourthStylishButton.UseVisualStyleBackColor = False
        'EighthCheckBox
        Me.EighthCheckBox.AutoSize = True
        Me.EighthCheckBox.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EighthCheckBox.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 8.25!)
        Me.EighthCheckBox.Location = New System.Drawing.Point(5, 352)
        Me.EighthCheckBox.Name = StringTable.ResourceString14077()
        Me.EighthCheckBox.Size = New System.Drawing.Size(70, 17)
        Me.EighthCheckBox.TabIndex = 552
        Me.EighthCheckBox.Text = StringTable.GetString834()
        Me.EighthCheckBox.UseVisualStyleBackColor = True
        'EighthLabel
        Me.EighthLabel.AutoSize = True
        Me.EighthLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthLabel.Location = New System.Drawing.Point(468, 353)
        Me.EighthLabel.Name = StringTable.EighthLabelName()
        Me.EighthLabel.Size = New System.Drawing.Size(56, 15)
        Me.EighthLabel.TabIndex = 550
        Me.EighthLabel.Text = StringTable.GetString857()
        'ThirdComboBox
        Me.ThirdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThirdComboBox.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdComboBox.FormattingEnabled = True
        Me.ThirdComboBox.Items.AddRange(New Object() {StringTable.CommonText1(), StringTable.GetString837(), StringTable.CachedString531(), StringTable.ComboItem1(), StringTable.GetString838(), StringTable.GetString839(), StringTable.GetString840(), StringTable.GetString841(), StringTable.GetString842(), StringTable.GetString843(), StringTable.GetString844(), StringTable.GetString845(), StringTable.GetString846(), StringTable.GetString847(), StringTable.GetString848(), StringTable.GetString849(), StringTable.ComboItem2(), StringTable.ComboItem3(), StringTable.GetString850(), StringTable.GetString851(), StringTable.GetString852(), StringTable.GetString853(), StringTable.GetString854()})
        Me.ThirdComboBox.Location = New System.Drawing.Point(527, 349)
        Me.ThirdComboBox.Name = StringTable.ThirdComboBoxName()
        Me.ThirdComboBox.Size = New System.Drawing.Size(102, 23)
        Me.ThirdComboBox.TabIndex = 549
        'FifthStylishButton
        Me.FifthStylishButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FifthStylishButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FifthStylishButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FifthStylishButton.FlatAppearance.BorderSize = 2
        Me.FifthStylishButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthStylishButton.ForeColor = System.Drawing.Color.Black
        Me.FifthStylishButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FifthStylishButton.ImageKey = StringTable.ImageKeyText()
        Me.FifthStylishButton.Location = New System.Drawing.Point(590, 1)
        Me.FifthStylishButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FifthStylishButton.Name = StringTable.GetString981()
        Me.FifthStylishButton.Size = New System.Drawing.Size(41, 22)
        Me.FifthStylishButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.FifthStylishButton.TabIndex = 114
        Me.FifthStylishButton.Text = StringTable.SmallButtonText()
        Me.FifthStylishButton.UseVisualStyleBackColor = False
        'ThirdTextBox
        Me.ThirdTextBox.Location = New System.Drawing.Point(138, 350)
        Me.ThirdTextBox.Name = StringTable.GetString982()
        Me.ThirdTextBox.Size = New System.Drawing.Size(178, 20)
        Me.ThirdTextBox.TabIndex = 113
        'NinthLabel
        Me.NinthLabel.AutoSize = True
        Me.NinthLabel.Location = New System.Drawing.Point(97, 354)
        Me.NinthLabel.Name = StringTable.NinthLabelName()
        Me.NinthLabel.Size = New System.Drawing.Size(41, 13)
        Me.NinthLabel.TabIndex = 112
        Me.NinthLabel.Text = StringTable.GetString832()
        'SecondGrid
        Me.SecondGrid.AllowUserToAddRows = False
        Me.SecondGrid.AllowUserToResizeRows = False
        Me.SecondGrid.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SecondGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.SecondGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FirstCheckColumn, Me.SixteenthColumn, Me.SeventeenthColumn, Me.EighteenthColumn, Me.NineteenthColumn, Me.TwentiethColumn, Me.TwentyFirstColumn, Me.TwentySecondColumn, Me.TwentyThirdColumn})
        Me.SecondGrid.Location = New System.Drawing.Point(-1, 25)
        Me.SecondGrid.MultiSelect = False
        Me.SecondGrid.Name = StringTable.GetString968()
        Me.SecondGrid.RowHeadersVisible = False
        Me.SecondGrid.RowHeadersWidth = 10
        DataGridViewCellStyle8.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondGrid.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.SecondGrid.Size = New System.Drawing.Size(634, 318)
        Me.SecondGrid.TabIndex = 6
        'FirstCheckColumn
        Me.FirstCheckColumn.HeaderText = StringTable.CachedText1437()
        Me.FirstCheckColumn.Name = StringTable.LookupString17154()
        Me.FirstCheckColumn.Width = 30
        'SixteenthColumn
        Me.SixteenthColumn.DataPropertyName = StringTable.FieldName8()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SixteenthColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.SixteenthColumn.HeaderText = StringTable.GetString942()
        Me.SixteenthColumn.Name = StringTable.GetString969()
        Me.SixteenthColumn.ReadOnly = True
        Me.SixteenthColumn.Width = 250
        'SeventeenthColumn
        Me.SeventeenthColumn.DataPropertyName = StringTable.FieldName5()
        Me.SeventeenthColumn.HeaderText = StringTable.GetString953()
        Me.SeventeenthColumn.Name = StringTable.GetString970()
        Me.SeventeenthColumn.ReadOnly = True
        Me.SeventeenthColumn.Visible = False
        'EighteenthColumn
        Me.EighteenthColumn.DataPropertyName = StringTable.FieldName9()
        Me.EighteenthColumn.HeaderText = StringTable.HeaderText1()
        Me.EighteenthColumn.Name = StringTable.GetString971()
        Me.EighteenthColumn.ReadOnly = True
        'NineteenthColumn
        Me.NineteenthColumn.DataPropertyName = StringTable.GetString972()
        Me.NineteenthColumn.HeaderText = StringTable.GetString973()
        Me.NineteenthColumn.Name = StringTable.GetString974()
        Me.NineteenthColumn.ReadOnly = True
        Me.NineteenthColumn.Width = 150
        'TwentiethColumn
        Me.TwentiethColumn.DataPropertyName = StringTable.FieldName10()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TwentiethColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.TwentiethColumn.HeaderText = StringTable.CommonText2()
        Me.TwentiethColumn.Name = StringTable.GetString975()
        Me.TwentiethColumn.ReadOnly = True
        'TwentyFirstColumn
        Me.TwentyFirstColumn.DataPropertyName = StringTable.GetString976()
        Me.TwentyFirstColumn.HeaderText = StringTable.HeaderText4()
        Me.TwentyFirstColumn.Name = StringTable.GetString977()
        Me.TwentyFirstColumn.ReadOnly = True
        'TwentySecondColumn
        Me.TwentySecondColumn.DataPropertyName = StringTable.GetString978()
        Me.TwentySecondColumn.HeaderText = StringTable.HeaderText5()
        Me.TwentySecondColumn.Name = StringTable.GetString979()
        Me.TwentySecondColumn.ReadOnly = True
        'TwentyThirdColumn
        Me.TwentyThirdColumn.DataPropertyName = StringTable.FieldName7()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TwentyThirdColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.TwentyThirdColumn.HeaderText = StringTable.HeaderText6()
        Me.TwentyThirdColumn.Name = StringTable.GetString980()
        Me.TwentyThirdColumn.ReadOnly = True
        Me.TwentyThirdColumn.Visible = False
        Me.TwentyThirdColumn.Width = 56
        'TenthLabel
        Me.TenthLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TenthLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TenthLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthLabel.ForeColor = System.Drawing.Color.Black
        Me.TenthLabel.Location = New System.Drawing.Point(0, 0)
        Me.TenthLabel.Name = StringTable.TenthLabelName()
        Me.TenthLabel.Size = New System.Drawing.Size(637, 25)
        Me.TenthLabel.TabIndex = 551
        Me.TenthLabel.Text = StringTable.LookupString17155()
        Me.TenthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ThirdGridListPanel
        Me.ThirdGridListPanel.BackColor = System.Drawing.Color.White
        Me.ThirdGridListPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ThirdGridListPanel.Controls.Add(Me.TwelfthLabel)
        Me.ThirdGridListPanel.Controls.Add(Me.ThirteenthLabel)
        Me.ThirdGridListPanel.Controls.Add(Me.SixthStylishButton)
        Me.ThirdGridListPanel.Controls.Add(Me.FourthButton)
        Me.ThirdGridListPanel.Controls.Add(Me.NinthCheckBox)
        Me.ThirdGridListPanel.Controls.Add(Me.SeventhStylishButton)
        Me.ThirdGridListPanel.Controls.Add(Me.FourthTextBox)
        Me.ThirdGridListPanel.Controls.Add(Me.FourteenthLabel)
        Me.ThirdGridListPanel.Controls.Add(Me.ThirdGrid)
        Me.ThirdGridListPanel.Controls.Add(Me.GetDescriptionLabel)
        Me.ThirdGridListPanel.DbFieldNames = Nothing
        Me.ThirdGridListPanel.DbPassword = StringTable.DefaultSettingText()
        Me.ThirdGridListPanel.DbSourceFile = StringTable.DefaultSettingText()
        Me.ThirdGridListPanel.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.ThirdGridListPanel.DbTableName = StringTable.CommonText2()
        Me.ThirdGridListPanel.DesignChngOn = False
        Me.ThirdGridListPanel.DGrdLst = Me.ThirdGrid
        Me.ThirdGridListPanel.Location = New System.Drawing.Point(269, 153)
        Me.ThirdGridListPanel.Name = StringTable.LookupString17238()
        Me.ThirdGridListPanel.SetDbFldToQry = False
        Me.ThirdGridListPanel.Size = New System.Drawing.Size(457, 364)
        Me.ThirdGridListPanel.TabIndex = 669
        Me.ThirdGridListPanel.TxtSearch = Me.FourthTextBox
        Me.ThirdGridListPanel.Visible = False
        'TwelfthLabel
        Me.TwelfthLabel.AutoSize = True
        Me.TwelfthLabel.ForeColor = System.Drawing.Color.Blue
        Me.TwelfthLabel.Location = New System.Drawing.Point(323, 344)
        Me.TwelfthLabel.Name = StringTable.LookupString17239()
        Me.TwelfthLabel.Size = New System.Drawing.Size(13, 13)
        Me.TwelfthLabel.TabIndex = 559
        Me.TwelfthLabel.Text = StringTable.CounterText()
        Me.TwelfthLabel.Visible = False
        'ThirteenthLabel
        Me.ThirteenthLabel.AutoSize = True
        Me.ThirteenthLabel.Location = New System.Drawing.Point(263, 344)
        Me.ThirteenthLabel.Name = StringTable.ThirteenthLabelName()
        Me.ThirteenthLabel.Size = New System.Drawing.Size(55, 13)
        Me.ThirteenthLabel.TabIndex = 560
        Me.ThirteenthLabel.Text = StringTable.LookupString17157()
        Me.ThirteenthLabel.Visible = False
        'SixthStylishButton
        Me.SixthStylishButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SixthStylishButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthStylishButton.Location = New System.Drawing.Point(223, 339)
        Me.SixthStylishButton.Name = StringTable.LookupString17240()
        Me.SixthStylishButton.Size = New System.Drawing.Size(33, 22)
        Me.SixthStylishButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.SixthStylishButton.TabIndex = 556
        Me.SixthStylishButton.Text = StringTable.CommonText1()
        Me.SixthStylishButton.UseVisualStyleBackColor = False
        'FourthButton
        Me.FourthButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FourthButton.Location = New System.Drawing.Point(177, 338)
        Me.FourthButton.Name = StringTable.LookupString17241()
        Me.FourthButton.Size = New System.Drawing.Size(44, 24)
        Me.FourthButton.TabIndex = 555
        Me.FourthButton.Text = StringTable.GetString966()
        Me.FourthButton.UseVisualStyleBackColor = False
        'NinthCheckBox
        Me.NinthCheckBox.AutoSize = True
        Me.NinthCheckBox.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NinthCheckBox.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 8.25!)
        Me.NinthCheckBox.Location = New System.Drawing.Point(412, 342)
        Me.NinthCheckBox.Name = StringTable.LookupString17242()
        Me.NinthCheckBox.Size = New System.Drawing.Size(37, 17)
        Me.NinthCheckBox.TabIndex = 552
        Me.NinthCheckBox.Text = StringTable.CommonText1()
        Me.NinthCheckBox.UseVisualStyleBackColor = True
        'SeventhStylishButton
        Me.SeventhStylishButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SeventhStylishButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SeventhStylishButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SeventhStylishButton.FlatAppearance.BorderSize = 2
        Me.SeventhStylishButton.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhStylishButton.ForeColor = System.Drawing.Color.Black
        Me.SeventhStylishButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SeventhStylishButton.ImageKey = StringTable.ImageKeyText()
        Me.SeventhStylishButton.Location = New System.Drawing.Point(414, -1)
        Me.SeventhStylishButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SeventhStylishButton.Name = StringTable.LookupString17243()
        Me.SeventhStylishButton.Size = New System.Drawing.Size(41, 21)
        Me.SeventhStylishButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Transparent
        Me.SeventhStylishButton.TabIndex = 114
        Me.SeventhStylishButton.Text = StringTable.SmallButtonText()
        Me.SeventhStylishButton.UseVisualStyleBackColor = False
        'FourthTextBox
        Me.FourthTextBox.Location = New System.Drawing.Point(55, 340)
        Me.FourthTextBox.Name = StringTable.LookupString17244()
        Me.FourthTextBox.Size = New System.Drawing.Size(116, 20)
        Me.FourthTextBox.TabIndex = 113
        'FourteenthLabel
        Me.FourteenthLabel.AutoSize = True
        Me.FourteenthLabel.Location = New System.Drawing.Point(7, 344)
        Me.FourteenthLabel.Name = StringTable.FourteenthLabelName()
        Me.FourteenthLabel.Size = New System.Drawing.Size(41, 13)
        Me.FourteenthLabel.TabIndex = 112
        Me.FourteenthLabel.Text = StringTable.GetString832()
        'ThirdGrid
        Me.ThirdGrid.AllowUserToAddRows = False
        Me.ThirdGrid.AllowUserToResizeRows = False
        Me.ThirdGrid.BackgroundColor = System.Drawing.Color.White
        Me.ThirdGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ThirdGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.ThirdGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SecondCheckColumn, Me.TwentyFourthColumn, Me.TwentyFifthColumn, Me.TwentySixthColumn, Me.TwentySeventhColumn, Me.TwentyEighthColumn, Me.GetHt2Column, Me.GetHt3Column, Me.GetHn1Column, Me.GetHlgSrnoColumn, Me.GetHlSrnoColumn})
        Me.ThirdGrid.Location = New System.Drawing.Point(3, 21)
        Me.ThirdGrid.MultiSelect = False
        Me.ThirdGrid.Name = StringTable.LookupString17245()
        Me.ThirdGrid.RowHeadersVisible = False
        Me.ThirdGrid.RowHeadersWidth = 10
        DataGridViewCellStyle13.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdGrid.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.ThirdGrid.Size = New System.Drawing.Size(450, 313)
        Me.ThirdGrid.TabIndex = 6
        'SecondCheckColumn
        Me.SecondCheckColumn.HeaderText = StringTable.CachedText1437()
        Me.SecondCheckColumn.Name = StringTable.LookupString17246()
        Me.SecondCheckColumn.Width = 30
        'TwentyFourthColumn
        Me.TwentyFourthColumn.DataPropertyName = StringTable.Text6942()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.TwentyFourthColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.TwentyFourthColumn.HeaderText = StringTable.LookupString17247()
        Me.TwentyFourthColumn.Name = StringTable.LookupString17248()
        Me.TwentyFourthColumn.ReadOnly = True
        Me.TwentyFourthColumn.Width = 70
        'TwentyFifthColumn
        Me.TwentyFifthColumn.DataPropertyName = StringTable.Text6945()
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TwentyFifthColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.TwentyFifthColumn.HeaderText = StringTable.LookupString17249()
        Me.TwentyFifthColumn.Name = StringTable.LookupString17250()
        Me.TwentyFifthColumn.ReadOnly = True
        Me.TwentyFifthColumn.Width = 60
        'TwentySixthColumn
        Me.TwentySixthColumn.DataPropertyName = StringTable.StringAt7140()
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TwentySixthColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.TwentySixthColumn.HeaderText = StringTable.HeaderText7()
        Me.TwentySixthColumn.Name = StringTable.LookupString17251()
        Me.TwentySixthColumn.ReadOnly = True
        Me.TwentySixthColumn.Width = 50
        'TwentySeventhColumn
        Me.TwentySeventhColumn.DataPropertyName = StringTable.FieldName11()
        Me.TwentySeventhColumn.HeaderText = StringTable.StringAt7098()
        Me.TwentySeventhColumn.Name = StringTable.LookupString17252()
        Me.TwentySeventhColumn.ReadOnly = True
        Me.TwentySeventhColumn.Width = 50
        'TwentyEighthColumn
        Me.TwentyEighthColumn.DataPropertyName = StringTable.GetString4654()
        Me.TwentyEighthColumn.HeaderText = StringTable.GetString4654()
        Me.TwentyEighthColumn.Name = StringTable.LookupString17253()
        Me.TwentyEighthColumn.ReadOnly = True
        Me.TwentyEighthColumn.Width = 40
        'GetHt2Column
        Me.GetHt2Column.DataPropertyName = StringTable.Text6952()
        Me.GetHt2Column.HeaderText = StringTable.Text6952()
        Me.GetHt2Column.Name = StringTable.LookupString17254()
        Me.GetHt2Column.ReadOnly = True
        Me.GetHt2Column.Width = 40
        'GetHt3Column
        Me.GetHt3Column.DataPropertyName = StringTable.Text6955()
        Me.GetHt3Column.HeaderText = StringTable.Text6955()
        Me.GetHt3Column.Name = StringTable.LookupString17255()
        Me.GetHt3Column.ReadOnly = True
        Me.GetHt3Column.Width = 40
        'GetHn1Column
        Me.GetHn1Column.DataPropertyName = StringTable.Text6958()
        Me.GetHn1Column.HeaderText = StringTable.Text6958()
        Me.GetHn1Column.Name = StringTable.LookupString17256()
        Me.GetHn1Column.ReadOnly = True
        Me.GetHn1Column.Width = 70
        'GetHlgSrnoColumn
        Me.GetHlgSrnoColumn.DataPropertyName = StringTable.CachedText1355()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetHlgSrnoColumn.DefaultCellStyle = DataGridViewCellStyle17
        Me.GetHlgSrnoColumn.HeaderText = StringTable.StringAt7110()
        Me.GetHlgSrnoColumn.Name = StringTable.LookupString17257()
        Me.GetHlgSrnoColumn.ReadOnly = True
        Me.GetHlgSrnoColumn.Visible = False
        Me.GetHlgSrnoColumn.Width = 20
        'GetHlSrnoColumn
        Me.GetHlSrnoColumn.DataPropertyName = StringTable.FieldName7()
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetHlSrnoColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.GetHlSrnoColumn.HeaderText = StringTable.HeaderText6()
        Me.GetHlSrnoColumn.Name = StringTable.LookupString17258()
        Me.GetHlSrnoColumn.ReadOnly = True
        Me.GetHlSrnoColumn.Visible = False
        Me.GetHlSrnoColumn.Width = 20
        'GetDescriptionLabel
        Me.GetDescriptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GetDescriptionLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetDescriptionLabel.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetDescriptionLabel.ForeColor = System.Drawing.Color.Black
        Me.GetDescriptionLabel.Location = New System.Drawing.Point(0, 0)
        Me.GetDescriptionLabel.Name = StringTable.CachedString399()
        Me.GetDescriptionLabel.Size = New System.Drawing.Size(455, 19)
        Me.GetDescriptionLabel.TabIndex = 551
        Me.GetDescriptionLabel.Text = StringTable.LookupString17259()
        Me.GetDescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'DataEntryForm2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ThirdGridListPanel)
        Me.Controls.Add(Me.StylishActionButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.FifthPanel)
        Me.Controls.Add(Me.GridListPanel)
        Me.Controls.Add(Me.SecondGridListPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.LookupString17260()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.LookupString17260()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.SecondPanel.ResumeLayout(False)
        Me.SecondPanel.PerformLayout()
        Me.ThirdPanel.ResumeLayout(False)
        Me.ThirdPanel.PerformLayout()
        Me.FourthPanel.ResumeLayout(False)
        Me.FourthPanel.PerformLayout()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FifthPanel.ResumeLayout(False)
        Me.FifthPanel.PerformLayout()
        Me.GridListPanel.ResumeLayout(False)
        Me.GridListPanel.PerformLayout()
        Me.SecondGridListPanel.ResumeLayout(False)
        Me.SecondGridListPanel.PerformLayout()
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdGridListPanel.ResumeLayout(False)
        Me.ThirdGridListPanel.PerformLayout()
        CType(Me.ThirdGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
