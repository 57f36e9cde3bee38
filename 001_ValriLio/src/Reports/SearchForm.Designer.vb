Namespace Reports
Partial Class SearchForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim cellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim cellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.FirstRadioButton = New System.Windows.Forms.RadioButton()
        Me.SecondRadioButton = New System.Windows.Forms.RadioButton()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.PrimaryButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ThirdRadioButton = New System.Windows.Forms.RadioButton()
        Me.FourthRadioButton = New System.Windows.Forms.RadioButton()
        Me.FifthRadioButton = New System.Windows.Forms.RadioButton()
        Me.SixthRadioButton = New System.Windows.Forms.RadioButton()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.SeventhRadioButton = New System.Windows.Forms.RadioButton()
        Me.EighthRadioButton = New System.Windows.Forms.RadioButton()
        Me.FirstComboBox = New System.Windows.Forms.ComboBox()
        Me.SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.NinthRadioButton = New System.Windows.Forms.RadioButton()
        Me.TenthRadioButton = New System.Windows.Forms.RadioButton()
        Me.StartDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.EndDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.FirstInfoLabel = New System.Windows.Forms.Label()
        Me.SecondInfoLabel = New System.Windows.Forms.Label()
        Me.ThirdInfoLabel = New System.Windows.Forms.Label()
        Me.EleventhRadioButton = New System.Windows.Forms.RadioButton()
        Me.TwelfthRadioButton = New System.Windows.Forms.RadioButton()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.ResultPanel = New System.Windows.Forms.Panel()
        Me.ResultGrid = New System.Windows.Forms.DataGridView()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoteColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolbarPanel = New System.Windows.Forms.Panel()
        Me.PrintDateCheck = New System.Windows.Forms.CheckBox()
        Me.BatchLabel = New System.Windows.Forms.Label()
        Me.SearchPickButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SearchValueTextBox = New System.Windows.Forms.TextBox()
        Me.FieldTextBox = New System.Windows.Forms.TextBox()
        Me.FieldPickButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FirstOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.LockCheckBox = New System.Windows.Forms.CheckBox()
        Me.ReportCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrintCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExportCheckBox = New System.Windows.Forms.CheckBox()
        Me.ArchiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.VisibleCheckBox = New System.Windows.Forms.CheckBox()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.GridPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.FilterGridPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.FilterNextButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FilterBackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FilterSortCheckBox = New System.Windows.Forms.CheckBox()
        Me.FilterPageLabel = New System.Windows.Forms.Label()
        Me.FilterPageComboBox = New System.Windows.Forms.ComboBox()
        Me.FilterCloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FilterSearchTextBox = New System.Windows.Forms.TextBox()
        Me.FilterSearchLabel = New System.Windows.Forms.Label()
        Me.FilterGrid = New System.Windows.Forms.DataGridView()
        Me.FilterSelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FilterColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilterTitleLabel = New System.Windows.Forms.Label()
        Me.SortGridPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.SortCountLabel = New System.Windows.Forms.Label()
        Me.SortCountCaptionLabel = New System.Windows.Forms.Label()
        Me.SortNextButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SortBackButton = New System.Windows.Forms.Button()
        Me.SortAscCheckBox = New System.Windows.Forms.CheckBox()
        Me.SortCloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SortSearchTextBox = New System.Windows.Forms.TextBox()
        Me.SortSearchLabel = New System.Windows.Forms.Label()
        Me.SortGrid = New System.Windows.Forms.DataGridView()
        Me.SortSelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SortColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GoodsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchCaption = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        Me.DetailPanel.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.ResultPanel.SuspendLayout()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolbarPanel.SuspendLayout()
        Me.GridPanel.SuspendLayout()
        Me.FilterGridPanel.SuspendLayout()
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SortGridPanel.SuspendLayout()
        CType(Me.SortGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HelpBox
        '
        Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontText(), 9.0!)
        Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.AllowHelp = False
        Me.HelpBox.AllowsNegative = False
        Me.HelpBox.AllowsSpaces = True
        Me.HelpBox.AllowType = False
        Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.PropCase
        Me.HelpBox.BackColor = System.Drawing.Color.White
        Me.HelpBox.BlankRowAdd = False
        Me.HelpBox.CharCase = True
        Me.HelpBox.ChkAll = Nothing
        Me.HelpBox.conStr = Nothing
        Me.HelpBox.DbCondition = Localization.StringTable.LookupString17099()
        Me.HelpBox.DbFieldNames = New String() {Localization.StringTable.FieldText1(), Localization.StringTable.FieldText2(), Localization.StringTable.FieldText3(), Localization.StringTable.GetString4094(), Localization.StringTable.FieldText5(), Localization.StringTable.FieldText6(), Localization.StringTable.FieldText7(), Localization.StringTable.FieldText8()}
        Me.HelpBox.DbFieldWidth = New Integer() {300, 100, 100, 50, 150, 50, 50, 50}
        Me.HelpBox.DbGridHeadText = New String() {Localization.StringTable.GetStringSlot2440(), Localization.StringTable.LookupString17100(), Localization.StringTable.HeadText3(), Localization.StringTable.GetString5942(), Localization.StringTable.StringAt6590(), Localization.StringTable.HeadText3(), Localization.StringTable.StringAt6593(), Localization.StringTable.HeadText8()}
        Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpBox.DbSourceFile = Localization.StringTable.HelpSourceText()
        Me.HelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQlSer
        Me.HelpBox.DbTableName = Localization.StringTable.HelpTableText()
        Me.HelpBox.DecimalsPlaces = CType(0, Short)
        Me.HelpBox.Enabled = False
        Me.HelpBox.EnableHelpButton = False
        Me.HelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.Black
        Me.HelpBox.GrdHlp = Nothing
        Me.HelpBox.GridAllowSorted = True
        Me.HelpBox.HasParentCntrl = True
        Me.HelpBox.HelpFieldName = Localization.StringTable.BlankText()
        Me.HelpBox.HelpImage = Nothing
        Me.HelpBox.HelpKeyField = Localization.StringTable.BlankText()
        Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontText(), 9.0!)
        Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.Location = New System.Drawing.Point(246, 9)
        Me.HelpBox.MaxValue = 999999999999999.0R
        Me.HelpBox.MinValue = 0.0R
        Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PerCentFlg
        Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.HelpBox.Name = Localization.StringTable.CachedString15133()
        Me.HelpBox.OpenHelpUp = False
        Me.HelpBox.PinCode = False
        Me.HelpBox.ReadOnly = True
        Me.HelpBox.Size = New System.Drawing.Size(457, 21)
        Me.HelpBox.TabIndex = 2
        Me.HelpBox.TableName = Localization.StringTable.BlankText()
        Me.HelpBox.TxtSearch = Nothing
        '
        'FirstRadioButton
        '
        Me.FirstRadioButton.AutoSize = True
        Me.FirstRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstRadioButton.Location = New System.Drawing.Point(51, 7)
        Me.FirstRadioButton.Name = Localization.StringTable.LookupString17101()
        Me.FirstRadioButton.Size = New System.Drawing.Size(73, 19)
        Me.FirstRadioButton.TabIndex = 9
        Me.FirstRadioButton.Text = Localization.StringTable.LazyString2080()
        Me.FirstRadioButton.UseVisualStyleBackColor = True
        '
        'SecondRadioButton
        '
        Me.SecondRadioButton.AutoSize = True
        Me.SecondRadioButton.Checked = True
        Me.SecondRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondRadioButton.Location = New System.Drawing.Point(8, 7)
        Me.SecondRadioButton.Name = Localization.StringTable.LookupString17102()
        Me.SecondRadioButton.Size = New System.Drawing.Size(38, 19)
        Me.SecondRadioButton.TabIndex = 8
        Me.SecondRadioButton.TabStop = True
        Me.SecondRadioButton.Text = Localization.StringTable.OptionText1()
        Me.SecondRadioButton.UseVisualStyleBackColor = True
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.Honeydew
        Me.ConfirmButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmButton.Location = New System.Drawing.Point(612, 384)
        Me.ConfirmButton.Name = Localization.StringTable.CachedString695()
        Me.ConfirmButton.Size = New System.Drawing.Size(91, 52)
        Me.ConfirmButton.TabIndex = 11
        Me.ConfirmButton.Text = Localization.StringTable.LookupString17103()
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'PrimaryButton
        '
        Me.PrimaryButton.BackColor = System.Drawing.Color.White
        Me.PrimaryButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrimaryButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrimaryButton.FlatAppearance.BorderSize = 0
        Me.PrimaryButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrimaryButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryButton.ForeColor = System.Drawing.Color.Red
        Me.PrimaryButton.Location = New System.Drawing.Point(772, 2)
        Me.PrimaryButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrimaryButton.Name = Localization.StringTable.CloseButtonName()
        Me.PrimaryButton.Size = New System.Drawing.Size(26, 26)
        Me.PrimaryButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.PrimaryButton.TabIndex = 109
        Me.PrimaryButton.TabStop = False
        Me.PrimaryButton.Text = Localization.StringTable.CloseButtonText()
        Me.PrimaryButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 108
        Me.TitleLabel.Text = Localization.StringTable.LookupString17104()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Transparent
        Me.MainPanel.Controls.Add(Me.ThirdRadioButton)
        Me.MainPanel.Controls.Add(Me.FourthRadioButton)
        Me.MainPanel.Controls.Add(Me.FifthRadioButton)
        Me.MainPanel.Controls.Add(Me.SixthRadioButton)
        Me.MainPanel.Location = New System.Drawing.Point(116, 76)
        Me.MainPanel.Name = Localization.StringTable.MainPanelName()
        Me.MainPanel.Size = New System.Drawing.Size(82, 108)
        Me.MainPanel.TabIndex = 5
        '
        'ThirdRadioButton
        '
        Me.ThirdRadioButton.AutoSize = True
        Me.ThirdRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdRadioButton.Location = New System.Drawing.Point(8, 32)
        Me.ThirdRadioButton.Name = Localization.StringTable.LookupString17105()
        Me.ThirdRadioButton.Size = New System.Drawing.Size(62, 19)
        Me.ThirdRadioButton.TabIndex = 2
        Me.ThirdRadioButton.Text = Localization.StringTable.GetText15787()
        Me.ThirdRadioButton.UseVisualStyleBackColor = True
        '
        'FourthRadioButton
        '
        Me.FourthRadioButton.AutoSize = True
        Me.FourthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthRadioButton.Location = New System.Drawing.Point(8, 82)
        Me.FourthRadioButton.Name = Localization.StringTable.LookupString17106()
        Me.FourthRadioButton.Size = New System.Drawing.Size(70, 19)
        Me.FourthRadioButton.TabIndex = 4
        Me.FourthRadioButton.Text = Localization.StringTable.OptionText4()
        Me.FourthRadioButton.UseVisualStyleBackColor = True
        '
        'FifthRadioButton
        '
        Me.FifthRadioButton.AutoSize = True
        Me.FifthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthRadioButton.Location = New System.Drawing.Point(8, 57)
        Me.FifthRadioButton.Name = Localization.StringTable.LookupString17107()
        Me.FifthRadioButton.Size = New System.Drawing.Size(71, 19)
        Me.FifthRadioButton.TabIndex = 3
        Me.FifthRadioButton.Text = Localization.StringTable.GetText15786()
        Me.FifthRadioButton.UseVisualStyleBackColor = True
        '
        'SixthRadioButton
        '
        Me.SixthRadioButton.AutoSize = True
        Me.SixthRadioButton.Checked = True
        Me.SixthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthRadioButton.Location = New System.Drawing.Point(8, 7)
        Me.SixthRadioButton.Name = Localization.StringTable.LookupString17108()
        Me.SixthRadioButton.Size = New System.Drawing.Size(38, 19)
        Me.SixthRadioButton.TabIndex = 1
        Me.SixthRadioButton.TabStop = True
        Me.SixthRadioButton.Text = Localization.StringTable.OptionText1()
        Me.SixthRadioButton.UseVisualStyleBackColor = True
        '
        'DetailPanel
        '
        Me.DetailPanel.BackColor = System.Drawing.Color.White
        Me.DetailPanel.Controls.Add(Me.DescriptionLabel)
        Me.DetailPanel.Controls.Add(Me.SeventhRadioButton)
        Me.DetailPanel.Controls.Add(Me.EighthRadioButton)
        Me.DetailPanel.Controls.Add(Me.FirstComboBox)
        Me.DetailPanel.Controls.Add(Me.SecondComboBox)
        Me.DetailPanel.Controls.Add(Me.NinthRadioButton)
        Me.DetailPanel.Controls.Add(Me.TenthRadioButton)
        Me.DetailPanel.Controls.Add(Me.StartDate)
        Me.DetailPanel.Controls.Add(Me.EndDate)
        Me.DetailPanel.Location = New System.Drawing.Point(116, 189)
        Me.DetailPanel.Name = Localization.StringTable.LookupString16978()
        Me.DetailPanel.Size = New System.Drawing.Size(264, 111)
        Me.DetailPanel.TabIndex = 7
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(170, 83)
        Me.DescriptionLabel.Name = Localization.StringTable.GetCachedString2684()
        Me.DescriptionLabel.Size = New System.Drawing.Size(11, 15)
        Me.DescriptionLabel.TabIndex = 301
        Me.DescriptionLabel.Text = Localization.StringTable.CachedText1480()
        '
        'SeventhRadioButton
        '
        Me.SeventhRadioButton.AutoSize = True
        Me.SeventhRadioButton.Checked = True
        Me.SeventhRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhRadioButton.Location = New System.Drawing.Point(7, 82)
        Me.SeventhRadioButton.Name = Localization.StringTable.LookupString17109()
        Me.SeventhRadioButton.Size = New System.Drawing.Size(64, 19)
        Me.SeventhRadioButton.TabIndex = 11
        Me.SeventhRadioButton.TabStop = True
        Me.SeventhRadioButton.Text = Localization.StringTable.LazyString1982()
        Me.SeventhRadioButton.UseVisualStyleBackColor = True
        '
        'EighthRadioButton
        '
        Me.EighthRadioButton.AutoSize = True
        Me.EighthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthRadioButton.Location = New System.Drawing.Point(8, 57)
        Me.EighthRadioButton.Name = Localization.StringTable.LookupString17110()
        Me.EighthRadioButton.Size = New System.Drawing.Size(63, 19)
        Me.EighthRadioButton.TabIndex = 10
        Me.EighthRadioButton.TabStop = True
        Me.EighthRadioButton.Text = Localization.StringTable.GetString4017()
        Me.EighthRadioButton.UseVisualStyleBackColor = True
        '
        'FirstComboBox
        '
        Me.FirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
        Me.FirstComboBox.Location = New System.Drawing.Point(98, 31)
        Me.FirstComboBox.Name = Localization.StringTable.LookupString17115()
        Me.FirstComboBox.Size = New System.Drawing.Size(112, 23)
        Me.FirstComboBox.TabIndex = 9
        Me.FirstComboBox.Visible = False
        '
        'SecondComboBox
        '
        Me.SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondComboBox.FormattingEnabled = True
        Me.SecondComboBox.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.SecondComboBox.Location = New System.Drawing.Point(98, 6)
        Me.SecondComboBox.Name = Localization.StringTable.GetString908()
        Me.SecondComboBox.Size = New System.Drawing.Size(112, 23)
        Me.SecondComboBox.TabIndex = 7
        Me.SecondComboBox.Visible = False
        '
        'NinthRadioButton
        '
        Me.NinthRadioButton.AutoSize = True
        Me.NinthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthRadioButton.Location = New System.Drawing.Point(8, 32)
        Me.NinthRadioButton.Name = Localization.StringTable.LookupString17116()
        Me.NinthRadioButton.Size = New System.Drawing.Size(74, 19)
        Me.NinthRadioButton.TabIndex = 8
        Me.NinthRadioButton.TabStop = True
        Me.NinthRadioButton.Text = Localization.StringTable.GetString9200()
        Me.NinthRadioButton.UseVisualStyleBackColor = True
        '
        'TenthRadioButton
        '
        Me.TenthRadioButton.AutoSize = True
        Me.TenthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthRadioButton.Location = New System.Drawing.Point(8, 7)
        Me.TenthRadioButton.Name = Localization.StringTable.GetString9197()
        Me.TenthRadioButton.Size = New System.Drawing.Size(66, 19)
        Me.TenthRadioButton.TabIndex = 6
        Me.TenthRadioButton.Text = Localization.StringTable.GetString9198()
        Me.TenthRadioButton.UseVisualStyleBackColor = True
        '
        'StartDate
        '
        Me.StartDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.StartDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontText(), 9.0!)
        Me.StartDate.ActiveForeColor = System.Drawing.Color.Red
        Me.StartDate.AllowBlank = True
        Me.StartDate.CalOnUp = False
        Me.StartDate.calVisible = True
        Me.StartDate.Font = New System.Drawing.Font(Localization.StringTable.HelpFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate.ForeColor = System.Drawing.Color.Black
        Me.StartDate.InActiveBackColor = System.Drawing.Color.White
        Me.StartDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontText(), 9.0!)
        Me.StartDate.InActiveForeColor = System.Drawing.Color.Black
        Me.StartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.StartDate.Location = New System.Drawing.Point(187, 80)
        Me.StartDate.Mask = Localization.StringTable.DateMaskText()
        Me.StartDate.MaxDate = New Date(CType(0, Long))
        Me.StartDate.MinDate = New Date(CType(0, Long))
        Me.StartDate.Name = Localization.StringTable.GetCachedString2686()
        Me.StartDate.ShowCalButton = True
        Me.StartDate.Size = New System.Drawing.Size(65, 21)
        Me.StartDate.TabIndex = 6
        Me.StartDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.StartDate.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.StartDate.ValidatingType = GetType(Date)
        '
        'EndDate
        '
        Me.EndDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.EndDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontText(), 9.0!)
        Me.EndDate.ActiveForeColor = System.Drawing.Color.Red
        Me.EndDate.AllowBlank = True
        Me.EndDate.CalOnUp = False
        Me.EndDate.calVisible = True
        Me.EndDate.Font = New System.Drawing.Font(Localization.StringTable.HelpFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDate.ForeColor = System.Drawing.Color.Black
        Me.EndDate.InActiveBackColor = System.Drawing.Color.White
        Me.EndDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontText(), 9.0!)
        Me.EndDate.InActiveForeColor = System.Drawing.Color.Black
        Me.EndDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.EndDate.Location = New System.Drawing.Point(98, 80)
        Me.EndDate.Mask = Localization.StringTable.DateMaskText()
        Me.EndDate.MaxDate = New Date(CType(0, Long))
        Me.EndDate.MinDate = New Date(CType(0, Long))
        Me.EndDate.Name = Localization.StringTable.GetCachedString2685()
        Me.EndDate.ShowCalButton = True
        Me.EndDate.Size = New System.Drawing.Size(65, 21)
        Me.EndDate.TabIndex = 5
        Me.EndDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.EndDate.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.EndDate.ValidatingType = GetType(Date)
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(51, 198)
        Me.StatusLabel.Name = Localization.StringTable.LookupString17117()
        Me.StatusLabel.Size = New System.Drawing.Size(43, 15)
        Me.StatusLabel.TabIndex = 298
        Me.StatusLabel.Text = Localization.StringTable.GetString892()
        '
        'FirstInfoLabel
        '
        Me.FirstInfoLabel.AutoSize = True
        Me.FirstInfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirstInfoLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstInfoLabel.Location = New System.Drawing.Point(51, 12)
        Me.FirstInfoLabel.Name = Localization.StringTable.GetString831()
        Me.FirstInfoLabel.Size = New System.Drawing.Size(44, 15)
        Me.FirstInfoLabel.TabIndex = 302
        Me.FirstInfoLabel.Text = Localization.StringTable.GetStringSlot2440()
        '
        'SecondInfoLabel
        '
        Me.SecondInfoLabel.AutoSize = True
        Me.SecondInfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.SecondInfoLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondInfoLabel.Location = New System.Drawing.Point(51, 83)
        Me.SecondInfoLabel.Name = Localization.StringTable.SecondInfoLabelName()
        Me.SecondInfoLabel.Size = New System.Drawing.Size(32, 15)
        Me.SecondInfoLabel.TabIndex = 311
        Me.SecondInfoLabel.Text = Localization.StringTable.HeadText3()
        '
        'ThirdInfoLabel
        '
        Me.ThirdInfoLabel.AutoSize = True
        Me.ThirdInfoLabel.BackColor = System.Drawing.Color.Transparent
        Me.ThirdInfoLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdInfoLabel.Location = New System.Drawing.Point(51, 47)
        Me.ThirdInfoLabel.Name = Localization.StringTable.CachedString606()
        Me.ThirdInfoLabel.Size = New System.Drawing.Size(34, 15)
        Me.ThirdInfoLabel.TabIndex = 313
        Me.ThirdInfoLabel.Text = Localization.StringTable.LazyString2009()
        '
        'EleventhRadioButton
        '
        Me.EleventhRadioButton.AutoSize = True
        Me.EleventhRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhRadioButton.Location = New System.Drawing.Point(51, 5)
        Me.EleventhRadioButton.Name = Localization.StringTable.LookupString17118()
        Me.EleventhRadioButton.Size = New System.Drawing.Size(73, 19)
        Me.EleventhRadioButton.TabIndex = 315
        Me.EleventhRadioButton.Text = Localization.StringTable.LazyString2080()
        Me.EleventhRadioButton.UseVisualStyleBackColor = True
        '
        'TwelfthRadioButton
        '
        Me.TwelfthRadioButton.AutoSize = True
        Me.TwelfthRadioButton.Checked = True
        Me.TwelfthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwelfthRadioButton.Location = New System.Drawing.Point(8, 5)
        Me.TwelfthRadioButton.Name = Localization.StringTable.LookupString17119()
        Me.TwelfthRadioButton.Size = New System.Drawing.Size(38, 19)
        Me.TwelfthRadioButton.TabIndex = 314
        Me.TwelfthRadioButton.TabStop = True
        Me.TwelfthRadioButton.Text = Localization.StringTable.OptionText1()
        Me.TwelfthRadioButton.UseVisualStyleBackColor = True
        '
        'FilterPanel
        '
        Me.FilterPanel.Controls.Add(Me.EleventhRadioButton)
        Me.FilterPanel.Controls.Add(Me.TwelfthRadioButton)
        Me.FilterPanel.Location = New System.Drawing.Point(116, 40)
        Me.FilterPanel.Name = Localization.StringTable.FilterPanelName()
        Me.FilterPanel.Size = New System.Drawing.Size(127, 31)
        Me.FilterPanel.TabIndex = 3
        '
        'ResultPanel
        '
        Me.ResultPanel.Controls.Add(Me.FirstRadioButton)
        Me.ResultPanel.Controls.Add(Me.SecondRadioButton)
        Me.ResultPanel.Location = New System.Drawing.Point(116, 4)
        Me.ResultPanel.Name = Localization.StringTable.LazyString2032()
        Me.ResultPanel.Size = New System.Drawing.Size(127, 31)
        Me.ResultPanel.TabIndex = 1
        '
        'ResultGrid
        '
        Me.ResultGrid.AllowUserToAddRows = False
        Me.ResultGrid.BackgroundColor = System.Drawing.Color.White
        Me.ResultGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn, Me.ValueColumn, Me.NoteColumn, Me.ResultColumn4, Me.ResultColumn5, Me.ResultColumn6, Me.ResultColumn7, Me.ResultColumn8, Me.ResultColumn9, Me.ResultColumn10, Me.ResultColumn11, Me.ResultColumn12, Me.ResultColumn13})
        Me.ResultGrid.Location = New System.Drawing.Point(12, 1)
        Me.ResultGrid.MultiSelect = False
        Me.ResultGrid.Name = Localization.StringTable.Text6941()
        Me.ResultGrid.RowHeadersWidth = 5
        Me.ResultGrid.RowTemplate.Height = 18
        Me.ResultGrid.Size = New System.Drawing.Size(776, 432)
        Me.ResultGrid.TabIndex = 314
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = Localization.StringTable.HeadText3()
        Me.NameColumn.Name = Localization.StringTable.LookupString17120()
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Width = 30
        '
        'ValueColumn
        '
        Me.ValueColumn.HeaderText = Localization.StringTable.GetStringSlot2440()
        Me.ValueColumn.Name = Localization.StringTable.LookupString17121()
        Me.ValueColumn.ReadOnly = True
        '
        'NoteColumn
        '
        Me.NoteColumn.DataPropertyName = Localization.StringTable.FieldText9()
        Me.NoteColumn.HeaderText = Localization.StringTable.LazyString2009()
        Me.NoteColumn.Name = Localization.StringTable.LookupString17122()
        Me.NoteColumn.ReadOnly = True
        Me.NoteColumn.Width = 120
        '
        'ResultColumn4
        '
        Me.ResultColumn4.DataPropertyName = Localization.StringTable.GetString3827()
        Me.ResultColumn4.HeaderText = Localization.StringTable.HeadText10()
        Me.ResultColumn4.Name = Localization.StringTable.LookupString17123()
        Me.ResultColumn4.ReadOnly = True
        Me.ResultColumn4.Width = 70
        '
        'ResultColumn5
        '
        Me.ResultColumn5.DataPropertyName = Localization.StringTable.GetText3673()
        Me.ResultColumn5.HeaderText = Localization.StringTable.GetStringSlot2563()
        Me.ResultColumn5.Name = Localization.StringTable.LookupString17124()
        Me.ResultColumn5.ReadOnly = True
        Me.ResultColumn5.Width = 80
        '
        'ResultColumn6
        '
        Me.ResultColumn6.DataPropertyName = Localization.StringTable.GetStringSlot2480()
        Me.ResultColumn6.HeaderText = Localization.StringTable.StringAt7095()
        Me.ResultColumn6.Name = Localization.StringTable.LookupString17125()
        Me.ResultColumn6.ReadOnly = True
        '
        'ResultColumn7
        '
        Me.ResultColumn7.DataPropertyName = Localization.StringTable.Text6945()
        cellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ResultColumn7.DefaultCellStyle = cellStyle1
        Me.ResultColumn7.HeaderText = Localization.StringTable.GetText15787()
        Me.ResultColumn7.Name = Localization.StringTable.LookupString17126()
        Me.ResultColumn7.ReadOnly = True
        Me.ResultColumn7.Width = 70
        '
        'ResultColumn8
        '
        cellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ResultColumn8.DefaultCellStyle = cellStyle2
        Me.ResultColumn8.HeaderText = Localization.StringTable.GetText15786()
        Me.ResultColumn8.Name = Localization.StringTable.LookupString17127()
        Me.ResultColumn8.ReadOnly = True
        Me.ResultColumn8.Width = 70
        '
        'ResultColumn9
        '
        cellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ResultColumn9.DefaultCellStyle = cellStyle3
        Me.ResultColumn9.HeaderText = Localization.StringTable.GetString910()
        Me.ResultColumn9.Name = Localization.StringTable.LookupString17128()
        Me.ResultColumn9.ReadOnly = True
        Me.ResultColumn9.Visible = False
        Me.ResultColumn9.Width = 70
        '
        'ResultColumn10
        '
        cellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ResultColumn10.DefaultCellStyle = cellStyle4
        Me.ResultColumn10.HeaderText = Localization.StringTable.OptionText4()
        Me.ResultColumn10.Name = Localization.StringTable.LookupString17129()
        Me.ResultColumn10.ReadOnly = True
        Me.ResultColumn10.Visible = False
        Me.ResultColumn10.Width = 70
        '
        'ResultColumn11
        '
        Me.ResultColumn11.DataPropertyName = Localization.StringTable.StringAt7100()
        Me.ResultColumn11.HeaderText = Localization.StringTable.LookupString17130()
        Me.ResultColumn11.Name = Localization.StringTable.LookupString17131()
        Me.ResultColumn11.ReadOnly = True
        '
        'ResultColumn12
        '
        Me.ResultColumn12.DataPropertyName = Localization.StringTable.Text6961()
        Me.ResultColumn12.HeaderText = Localization.StringTable.Text6961()
        Me.ResultColumn12.Name = Localization.StringTable.Text6962()
        Me.ResultColumn12.ReadOnly = True
        Me.ResultColumn12.Width = 5
        '
        'ResultColumn13
        '
        Me.ResultColumn13.DataPropertyName = Localization.StringTable.FieldText8()
        cellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ResultColumn13.DefaultCellStyle = cellStyle5
        Me.ResultColumn13.HeaderText = Localization.StringTable.HeadText8()
        Me.ResultColumn13.Name = Localization.StringTable.Text6967()
        Me.ResultColumn13.ReadOnly = True
        Me.ResultColumn13.Width = 5
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.BackColor = System.Drawing.Color.White
        Me.ToolbarPanel.Controls.Add(Me.PrintDateCheck)
        Me.ToolbarPanel.Controls.Add(Me.BatchLabel)
        Me.ToolbarPanel.Controls.Add(Me.SearchPickButton)
        Me.ToolbarPanel.Controls.Add(Me.SearchValueTextBox)
        Me.ToolbarPanel.Controls.Add(Me.FieldTextBox)
        Me.ToolbarPanel.Controls.Add(Me.FieldPickButton)
        Me.ToolbarPanel.Controls.Add(Me.FirstOptionCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.SecondOptionCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.ActiveCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.LockCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.ReportCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.PrintCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.ExportCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.ArchiveCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.VisibleCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.EnableCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.ResetButton)
        Me.ToolbarPanel.Controls.Add(Me.ResultPanel)
        Me.ToolbarPanel.Controls.Add(Me.ThirdInfoLabel)
        Me.ToolbarPanel.Controls.Add(Me.SecondInfoLabel)
        Me.ToolbarPanel.Controls.Add(Me.FirstInfoLabel)
        Me.ToolbarPanel.Controls.Add(Me.DetailPanel)
        Me.ToolbarPanel.Controls.Add(Me.MainPanel)
        Me.ToolbarPanel.Controls.Add(Me.StatusLabel)
        Me.ToolbarPanel.Controls.Add(Me.HelpBox)
        Me.ToolbarPanel.Controls.Add(Me.ConfirmButton)
        Me.ToolbarPanel.Controls.Add(Me.FilterPanel)
        Me.ToolbarPanel.Location = New System.Drawing.Point(0, 33)
        Me.ToolbarPanel.Name = Localization.StringTable.LookupString17132()
        Me.ToolbarPanel.Size = New System.Drawing.Size(800, 484)
        Me.ToolbarPanel.TabIndex = 315
        '
        'PrintDateCheck
        '
        Me.PrintDateCheck.AutoSize = True
        Me.PrintDateCheck.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintDateCheck.Location = New System.Drawing.Point(264, 160)
        Me.PrintDateCheck.Name = Localization.StringTable.LookupString17133()
        Me.PrintDateCheck.Size = New System.Drawing.Size(117, 19)
        Me.PrintDateCheck.TabIndex = 671
        Me.PrintDateCheck.Text = Localization.StringTable.LookupString17134()
        Me.PrintDateCheck.UseVisualStyleBackColor = True
        '
        'BatchLabel
        '
        Me.BatchLabel.BackColor = System.Drawing.Color.Transparent
        Me.BatchLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchLabel.Location = New System.Drawing.Point(174, 80)
        Me.BatchLabel.Name = Localization.StringTable.LookupString17135()
        Me.BatchLabel.Size = New System.Drawing.Size(67, 15)
        Me.BatchLabel.TabIndex = 670
        Me.BatchLabel.Text = Localization.StringTable.LookupString17136()
        Me.BatchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SearchPickButton
        '
        Me.SearchPickButton.BackColor = System.Drawing.Color.White
        Me.SearchPickButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SearchPickButton.FlatAppearance.BorderSize = 2
        Me.SearchPickButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchPickButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchPickButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.SearchPickButton.Location = New System.Drawing.Point(704, 77)
        Me.SearchPickButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchPickButton.Name = Localization.StringTable.CachedText6175()
        Me.SearchPickButton.Size = New System.Drawing.Size(36, 21)
        Me.SearchPickButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.SearchPickButton.TabIndex = 669
        Me.SearchPickButton.TabStop = False
        Me.SearchPickButton.Text = Localization.StringTable.CachedString534()
        Me.SearchPickButton.UseVisualStyleBackColor = False
        '
        'SearchValueTextBox
        '
        Me.SearchValueTextBox.BackColor = System.Drawing.Color.White
        Me.SearchValueTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchValueTextBox.Location = New System.Drawing.Point(245, 77)
        Me.SearchValueTextBox.Name = Localization.StringTable.LookupString17137()
        Me.SearchValueTextBox.ReadOnly = True
        Me.SearchValueTextBox.Size = New System.Drawing.Size(457, 21)
        Me.SearchValueTextBox.TabIndex = 668
        '
        'FieldTextBox
        '
        Me.FieldTextBox.BackColor = System.Drawing.Color.White
        Me.FieldTextBox.Enabled = False
        Me.FieldTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FieldTextBox.Location = New System.Drawing.Point(246, 44)
        Me.FieldTextBox.Name = Localization.StringTable.GetString5896()
        Me.FieldTextBox.ReadOnly = True
        Me.FieldTextBox.Size = New System.Drawing.Size(457, 21)
        Me.FieldTextBox.TabIndex = 4
        '
        'FieldPickButton
        '
        Me.FieldPickButton.BackColor = System.Drawing.Color.White
        Me.FieldPickButton.Enabled = False
        Me.FieldPickButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FieldPickButton.FlatAppearance.BorderSize = 2
        Me.FieldPickButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FieldPickButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FieldPickButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.FieldPickButton.Location = New System.Drawing.Point(705, 44)
        Me.FieldPickButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FieldPickButton.Name = Localization.StringTable.CachedString533()
        Me.FieldPickButton.Size = New System.Drawing.Size(36, 21)
        Me.FieldPickButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.FieldPickButton.TabIndex = 629
        Me.FieldPickButton.TabStop = False
        Me.FieldPickButton.Text = Localization.StringTable.CachedString534()
        Me.FieldPickButton.UseVisualStyleBackColor = False
        '
        'FirstOptionCheckBox
        '
        Me.FirstOptionCheckBox.AutoSize = True
        Me.FirstOptionCheckBox.Checked = True
        Me.FirstOptionCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FirstOptionCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstOptionCheckBox.Location = New System.Drawing.Point(588, 281)
        Me.FirstOptionCheckBox.Name = Localization.StringTable.LookupString17138()
        Me.FirstOptionCheckBox.Size = New System.Drawing.Size(96, 19)
        Me.FirstOptionCheckBox.TabIndex = 325
        Me.FirstOptionCheckBox.Text = Localization.StringTable.LookupString17139()
        Me.FirstOptionCheckBox.UseVisualStyleBackColor = True
        '
        'SecondOptionCheckBox
        '
        Me.SecondOptionCheckBox.AutoSize = True
        Me.SecondOptionCheckBox.Checked = True
        Me.SecondOptionCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SecondOptionCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondOptionCheckBox.Location = New System.Drawing.Point(588, 257)
        Me.SecondOptionCheckBox.Name = Localization.StringTable.LookupString17140()
        Me.SecondOptionCheckBox.Size = New System.Drawing.Size(167, 19)
        Me.SecondOptionCheckBox.TabIndex = 324
        Me.SecondOptionCheckBox.Text = Localization.StringTable.LookupString17141()
        Me.SecondOptionCheckBox.UseVisualStyleBackColor = True
        '
        'ActiveCheckBox
        '
        Me.ActiveCheckBox.AutoSize = True
        Me.ActiveCheckBox.Checked = True
        Me.ActiveCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ActiveCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActiveCheckBox.Location = New System.Drawing.Point(588, 232)
        Me.ActiveCheckBox.Name = Localization.StringTable.LookupString17142()
        Me.ActiveCheckBox.Size = New System.Drawing.Size(115, 19)
        Me.ActiveCheckBox.TabIndex = 323
        Me.ActiveCheckBox.Text = Localization.StringTable.Text16109()
        Me.ActiveCheckBox.UseVisualStyleBackColor = True
        '
        'LockCheckBox
        '
        Me.LockCheckBox.AutoSize = True
        Me.LockCheckBox.Checked = True
        Me.LockCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LockCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockCheckBox.Location = New System.Drawing.Point(588, 112)
        Me.LockCheckBox.Name = Localization.StringTable.LookupString17143()
        Me.LockCheckBox.Size = New System.Drawing.Size(73, 19)
        Me.LockCheckBox.TabIndex = 321
        Me.LockCheckBox.Text = Localization.StringTable.LookupString15297()
        Me.LockCheckBox.UseVisualStyleBackColor = True
        '
        'ReportCheckBox
        '
        Me.ReportCheckBox.AutoSize = True
        Me.ReportCheckBox.Checked = True
        Me.ReportCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportCheckBox.Location = New System.Drawing.Point(588, 208)
        Me.ReportCheckBox.Name = Localization.StringTable.LookupString17144()
        Me.ReportCheckBox.Size = New System.Drawing.Size(101, 19)
        Me.ReportCheckBox.TabIndex = 320
        Me.ReportCheckBox.Text = Localization.StringTable.LookupString15317()
        Me.ReportCheckBox.UseVisualStyleBackColor = True
        '
        'PrintCheckBox
        '
        Me.PrintCheckBox.AutoSize = True
        Me.PrintCheckBox.Checked = True
        Me.PrintCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PrintCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCheckBox.Location = New System.Drawing.Point(588, 184)
        Me.PrintCheckBox.Name = Localization.StringTable.LookupString17145()
        Me.PrintCheckBox.Size = New System.Drawing.Size(85, 19)
        Me.PrintCheckBox.TabIndex = 319
        Me.PrintCheckBox.Text = Localization.StringTable.LookupString15314()
        Me.PrintCheckBox.UseVisualStyleBackColor = True
        '
        'ExportCheckBox
        '
        Me.ExportCheckBox.AutoSize = True
        Me.ExportCheckBox.Checked = True
        Me.ExportCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExportCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportCheckBox.Location = New System.Drawing.Point(588, 160)
        Me.ExportCheckBox.Name = Localization.StringTable.LookupString17146()
        Me.ExportCheckBox.Size = New System.Drawing.Size(58, 19)
        Me.ExportCheckBox.TabIndex = 318
        Me.ExportCheckBox.Text = Localization.StringTable.GetString844()
        Me.ExportCheckBox.UseVisualStyleBackColor = True
        '
        'ArchiveCheckBox
        '
        Me.ArchiveCheckBox.AutoSize = True
        Me.ArchiveCheckBox.Checked = True
        Me.ArchiveCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ArchiveCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchiveCheckBox.Location = New System.Drawing.Point(588, 136)
        Me.ArchiveCheckBox.Name = Localization.StringTable.LookupString17147()
        Me.ArchiveCheckBox.Size = New System.Drawing.Size(79, 19)
        Me.ArchiveCheckBox.TabIndex = 317
        Me.ArchiveCheckBox.Text = Localization.StringTable.GetString842()
        Me.ArchiveCheckBox.UseVisualStyleBackColor = True
        '
        'VisibleCheckBox
        '
        Me.VisibleCheckBox.AutoSize = True
        Me.VisibleCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VisibleCheckBox.Location = New System.Drawing.Point(403, 160)
        Me.VisibleCheckBox.Name = Localization.StringTable.LookupString17148()
        Me.VisibleCheckBox.Size = New System.Drawing.Size(96, 19)
        Me.VisibleCheckBox.TabIndex = 316
        Me.VisibleCheckBox.Text = Localization.StringTable.LookupString17149()
        Me.VisibleCheckBox.UseVisualStyleBackColor = True
        Me.VisibleCheckBox.Visible = False
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.EnableCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnableCheckBox.Location = New System.Drawing.Point(264, 136)
        Me.EnableCheckBox.Name = Localization.StringTable.LookupString17150()
        Me.EnableCheckBox.Size = New System.Drawing.Size(123, 19)
        Me.EnableCheckBox.TabIndex = 315
        Me.EnableCheckBox.Text = Localization.StringTable.LookupString17151()
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.Azure
        Me.ResetButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(116, 381)
        Me.ResetButton.Name = Localization.StringTable.LookupString17152()
        Me.ResetButton.Size = New System.Drawing.Size(91, 52)
        Me.ResetButton.TabIndex = 314
        Me.ResetButton.Text = Localization.StringTable.LookupString17153()
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.BtnPrnt = Me.CancelButton
        Me.GridPanel.Controls.Add(Me.CancelButton)
        Me.GridPanel.Controls.Add(Me.ResultGrid)
        Me.GridPanel.Controls.Add(Me.FooterLabel)
        Me.GridPanel.Controls.Add(Me.SearchTextBox)
        Me.GridPanel.DbFieldNames = Nothing
        Me.GridPanel.DbPassword = Localization.StringTable.BlankText()
        Me.GridPanel.DbSourceFile = Localization.StringTable.GridSourceText()
        Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQlSerClnt
        Me.GridPanel.DbTableName = Localization.StringTable.Text6931()
        Me.GridPanel.DesignChngOn = False
        Me.GridPanel.DGrdLst = Me.ResultGrid
        Me.GridPanel.Location = New System.Drawing.Point(0, 33)
        Me.GridPanel.Name = Localization.StringTable.CachedString689()
        Me.GridPanel.SetDbFldToQry = False
        Me.GridPanel.Size = New System.Drawing.Size(800, 484)
        Me.GridPanel.TabIndex = 316
        Me.GridPanel.TabStop = True
        Me.GridPanel.TxtSearch = Me.SearchTextBox
        Me.GridPanel.Visible = False
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!)
        Me.CancelButton.Location = New System.Drawing.Point(741, 435)
        Me.CancelButton.Name = Localization.StringTable.CachedString690()
        Me.CancelButton.Size = New System.Drawing.Size(47, 43)
        Me.CancelButton.TabIndex = 316
        Me.CancelButton.Text = Localization.StringTable.CachedString691()
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.Location = New System.Drawing.Point(12, 437)
        Me.FooterLabel.Name = Localization.StringTable.CachedString411()
        Me.FooterLabel.Size = New System.Drawing.Size(46, 15)
        Me.FooterLabel.TabIndex = 1
        Me.FooterLabel.Text = Localization.StringTable.GetString832()
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(12, 453)
        Me.SearchTextBox.Name = Localization.StringTable.CachedText6111()
        Me.SearchTextBox.Size = New System.Drawing.Size(94, 21)
        Me.SearchTextBox.TabIndex = 8
        '
        'FilterGridPanel
        '
        Me.FilterGridPanel.BackColor = System.Drawing.Color.White
        Me.FilterGridPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FilterGridPanel.Controls.Add(Me.FilterNextButton)
        Me.FilterGridPanel.Controls.Add(Me.FilterBackButton)
        Me.FilterGridPanel.Controls.Add(Me.FilterSortCheckBox)
        Me.FilterGridPanel.Controls.Add(Me.FilterPageLabel)
        Me.FilterGridPanel.Controls.Add(Me.FilterPageComboBox)
        Me.FilterGridPanel.Controls.Add(Me.FilterCloseButton)
        Me.FilterGridPanel.Controls.Add(Me.FilterSearchTextBox)
        Me.FilterGridPanel.Controls.Add(Me.FilterSearchLabel)
        Me.FilterGridPanel.Controls.Add(Me.FilterGrid)
        Me.FilterGridPanel.Controls.Add(Me.FilterTitleLabel)
        Me.FilterGridPanel.DbFieldNames = Nothing
        Me.FilterGridPanel.DbPassword = Localization.StringTable.BlankText()
        Me.FilterGridPanel.DbSourceFile = Localization.StringTable.GridSourceText()
        Me.FilterGridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQlSerClnt
        Me.FilterGridPanel.DbTableName = Localization.StringTable.OptionText4()
        Me.FilterGridPanel.DesignChngOn = False
        Me.FilterGridPanel.DGrdLst = Me.FilterGrid
        Me.FilterGridPanel.Location = New System.Drawing.Point(116, 100)
        Me.FilterGridPanel.Name = Localization.StringTable.GetString960()
        Me.FilterGridPanel.SetDbFldToQry = False
        Me.FilterGridPanel.Size = New System.Drawing.Size(639, 378)
        Me.FilterGridPanel.TabIndex = 530
        Me.FilterGridPanel.TxtSearch = Me.FilterSearchTextBox
        Me.FilterGridPanel.Visible = False
        '
        'FilterNextButton
        '
        Me.FilterNextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FilterNextButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterNextButton.Location = New System.Drawing.Point(375, 349)
        Me.FilterNextButton.Name = Localization.StringTable.GetString964()
        Me.FilterNextButton.Size = New System.Drawing.Size(77, 22)
        Me.FilterNextButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.FilterNextButton.TabIndex = 571
        Me.FilterNextButton.Text = Localization.StringTable.FilterButtonText()
        Me.FilterNextButton.UseVisualStyleBackColor = False
        '
        'FilterBackButton
        '
        Me.FilterBackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FilterBackButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterBackButton.Location = New System.Drawing.Point(322, 349)
        Me.FilterBackButton.Name = Localization.StringTable.GetString965()
        Me.FilterBackButton.Size = New System.Drawing.Size(51, 22)
        Me.FilterBackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.FilterBackButton.TabIndex = 570
        Me.FilterBackButton.Text = Localization.StringTable.GetString966()
        Me.FilterBackButton.UseVisualStyleBackColor = False
        '
        'FilterSortCheckBox
        '
        Me.FilterSortCheckBox.AutoSize = True
        Me.FilterSortCheckBox.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FilterSortCheckBox.Font = New System.Drawing.Font(Localization.StringTable.HelpFontText(), 8.25!)
        Me.FilterSortCheckBox.Location = New System.Drawing.Point(5, 352)
        Me.FilterSortCheckBox.Name = Localization.StringTable.ResourceString14077()
        Me.FilterSortCheckBox.Size = New System.Drawing.Size(70, 17)
        Me.FilterSortCheckBox.TabIndex = 552
        Me.FilterSortCheckBox.Text = Localization.StringTable.GetString834()
        Me.FilterSortCheckBox.UseVisualStyleBackColor = True
        '
        'FilterPageLabel
        '
        Me.FilterPageLabel.AutoSize = True
        Me.FilterPageLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterPageLabel.Location = New System.Drawing.Point(468, 353)
        Me.FilterPageLabel.Name = Localization.StringTable.FilterLabelName()
        Me.FilterPageLabel.Size = New System.Drawing.Size(56, 15)
        Me.FilterPageLabel.TabIndex = 550
        Me.FilterPageLabel.Text = Localization.StringTable.GetString857()
        '
        'FilterPageComboBox
        '
        Me.FilterPageComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FilterPageComboBox.Font = New System.Drawing.Font(Localization.StringTable.HelpFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterPageComboBox.FormattingEnabled = True
        Me.FilterPageComboBox.Items.AddRange(New Object() {Localization.StringTable.OptionText1(), Localization.StringTable.GetString837(), Localization.StringTable.CachedString531(), Localization.StringTable.ComboItemText4(), Localization.StringTable.GetString838(), Localization.StringTable.GetString839(), Localization.StringTable.GetString840(), Localization.StringTable.GetString841(), Localization.StringTable.GetString842(), Localization.StringTable.GetString843(), Localization.StringTable.GetString844(), Localization.StringTable.GetString845(), Localization.StringTable.GetString846(), Localization.StringTable.GetString847(), Localization.StringTable.GetString848(), Localization.StringTable.GetString849(), Localization.StringTable.ComboItemText17(), Localization.StringTable.ComboItemText18(), Localization.StringTable.GetString850(), Localization.StringTable.GetString851(), Localization.StringTable.GetString852(), Localization.StringTable.GetString853(), Localization.StringTable.GetString854()})
        Me.FilterPageComboBox.Location = New System.Drawing.Point(527, 349)
        Me.FilterPageComboBox.Name = Localization.StringTable.FilterComboName()
        Me.FilterPageComboBox.Size = New System.Drawing.Size(102, 23)
        Me.FilterPageComboBox.TabIndex = 549
        '
        'FilterCloseButton
        '
        Me.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FilterCloseButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FilterCloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FilterCloseButton.FlatAppearance.BorderSize = 2
        Me.FilterCloseButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.FilterCloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FilterCloseButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.FilterCloseButton.Location = New System.Drawing.Point(590, 1)
        Me.FilterCloseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FilterCloseButton.Name = Localization.StringTable.GetString981()
        Me.FilterCloseButton.Size = New System.Drawing.Size(41, 22)
        Me.FilterCloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.FilterCloseButton.TabIndex = 114
        Me.FilterCloseButton.Text = Localization.StringTable.CloseText()
        Me.FilterCloseButton.UseVisualStyleBackColor = False
        '
        'FilterSearchTextBox
        '
        Me.FilterSearchTextBox.Location = New System.Drawing.Point(138, 350)
        Me.FilterSearchTextBox.Name = Localization.StringTable.GetString982()
        Me.FilterSearchTextBox.Size = New System.Drawing.Size(178, 20)
        Me.FilterSearchTextBox.TabIndex = 113
        '
        'FilterSearchLabel
        '
        Me.FilterSearchLabel.AutoSize = True
        Me.FilterSearchLabel.Location = New System.Drawing.Point(97, 354)
        Me.FilterSearchLabel.Name = Localization.StringTable.SearchLabelName()
        Me.FilterSearchLabel.Size = New System.Drawing.Size(41, 13)
        Me.FilterSearchLabel.TabIndex = 112
        Me.FilterSearchLabel.Text = Localization.StringTable.GetString832()
        '
        'FilterGrid
        '
        Me.FilterGrid.AllowUserToAddRows = False
        Me.FilterGrid.AllowUserToResizeRows = False
        Me.FilterGrid.BackgroundColor = System.Drawing.Color.LightCyan
        cellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        cellStyle6.BackColor = System.Drawing.SystemColors.Control
        cellStyle6.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        cellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        cellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        cellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FilterGrid.ColumnHeadersDefaultCellStyle = cellStyle6
        Me.FilterGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FilterSelectColumn, Me.FilterColumn2, Me.FilterColumn3, Me.FilterColumn4, Me.FilterColumn5, Me.FilterColumn6, Me.FilterColumn7, Me.FilterColumn8, Me.FilterColumn9})
        Me.FilterGrid.Location = New System.Drawing.Point(-1, 25)
        Me.FilterGrid.MultiSelect = False
        Me.FilterGrid.Name = Localization.StringTable.GetString968()
        Me.FilterGrid.RowHeadersVisible = False
        Me.FilterGrid.RowHeadersWidth = 10
        cellStyle7.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterGrid.RowsDefaultCellStyle = cellStyle7
        Me.FilterGrid.Size = New System.Drawing.Size(634, 318)
        Me.FilterGrid.TabIndex = 6
        '
        'FilterSelectColumn
        '
        Me.FilterSelectColumn.HeaderText = Localization.StringTable.CachedText1437()
        Me.FilterSelectColumn.Name = Localization.StringTable.LookupString17154()
        Me.FilterSelectColumn.Width = 30
        '
        'FilterColumn2
        '
        Me.FilterColumn2.DataPropertyName = Localization.StringTable.FieldText9()
        cellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.FilterColumn2.DefaultCellStyle = cellStyle8
        Me.FilterColumn2.HeaderText = Localization.StringTable.GetString942()
        Me.FilterColumn2.Name = Localization.StringTable.GetString969()
        Me.FilterColumn2.ReadOnly = True
        Me.FilterColumn2.Width = 250
        '
        'FilterColumn3
        '
        Me.FilterColumn3.DataPropertyName = Localization.StringTable.FieldText6()
        Me.FilterColumn3.HeaderText = Localization.StringTable.GetString953()
        Me.FilterColumn3.Name = Localization.StringTable.GetString970()
        Me.FilterColumn3.ReadOnly = True
        Me.FilterColumn3.Visible = False
        '
        'FilterColumn4
        '
        Me.FilterColumn4.DataPropertyName = Localization.StringTable.FieldText10()
        Me.FilterColumn4.HeaderText = Localization.StringTable.HeadText3()
        Me.FilterColumn4.Name = Localization.StringTable.GetString971()
        Me.FilterColumn4.ReadOnly = True
        '
        'FilterColumn5
        '
        Me.FilterColumn5.DataPropertyName = Localization.StringTable.GetString972()
        Me.FilterColumn5.HeaderText = Localization.StringTable.GetString973()
        Me.FilterColumn5.Name = Localization.StringTable.GetString974()
        Me.FilterColumn5.ReadOnly = True
        Me.FilterColumn5.Width = 150
        '
        'FilterColumn6
        '
        Me.FilterColumn6.DataPropertyName = Localization.StringTable.FieldText11()
        cellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.FilterColumn6.DefaultCellStyle = cellStyle9
        Me.FilterColumn6.HeaderText = Localization.StringTable.OptionText4()
        Me.FilterColumn6.Name = Localization.StringTable.GetString975()
        Me.FilterColumn6.ReadOnly = True
        '
        'FilterColumn7
        '
        Me.FilterColumn7.DataPropertyName = Localization.StringTable.GetString976()
        Me.FilterColumn7.HeaderText = Localization.StringTable.HeadText11()
        Me.FilterColumn7.Name = Localization.StringTable.GetString977()
        Me.FilterColumn7.ReadOnly = True
        '
        'FilterColumn8
        '
        Me.FilterColumn8.DataPropertyName = Localization.StringTable.GetString978()
        Me.FilterColumn8.HeaderText = Localization.StringTable.HeadText12()
        Me.FilterColumn8.Name = Localization.StringTable.GetString979()
        Me.FilterColumn8.ReadOnly = True
        '
        'FilterColumn9
        '
        Me.FilterColumn9.DataPropertyName = Localization.StringTable.FieldText8()
        cellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.FilterColumn9.DefaultCellStyle = cellStyle10
        Me.FilterColumn9.HeaderText = Localization.StringTable.HeadText13()
        Me.FilterColumn9.Name = Localization.StringTable.GetString980()
        Me.FilterColumn9.ReadOnly = True
        Me.FilterColumn9.Visible = False
        Me.FilterColumn9.Width = 56
        '
        'FilterTitleLabel
        '
        Me.FilterTitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FilterTitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FilterTitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterTitleLabel.ForeColor = System.Drawing.Color.Black
        Me.FilterTitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.FilterTitleLabel.Name = Localization.StringTable.FilterTitleName()
        Me.FilterTitleLabel.Size = New System.Drawing.Size(637, 25)
        Me.FilterTitleLabel.TabIndex = 551
        Me.FilterTitleLabel.Text = Localization.StringTable.LookupString17155()
        Me.FilterTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SortGridPanel
        '
        Me.SortGridPanel.BackColor = System.Drawing.Color.White
        Me.SortGridPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SortGridPanel.Controls.Add(Me.SortCountLabel)
        Me.SortGridPanel.Controls.Add(Me.SortCountCaptionLabel)
        Me.SortGridPanel.Controls.Add(Me.SortNextButton)
        Me.SortGridPanel.Controls.Add(Me.SortBackButton)
        Me.SortGridPanel.Controls.Add(Me.SortAscCheckBox)
        Me.SortGridPanel.Controls.Add(Me.SortCloseButton)
        Me.SortGridPanel.Controls.Add(Me.SortSearchTextBox)
        Me.SortGridPanel.Controls.Add(Me.SortSearchLabel)
        Me.SortGridPanel.Controls.Add(Me.SortGrid)
        Me.SortGridPanel.Controls.Add(Me.BatchCaption)
        Me.SortGridPanel.DbFieldNames = Nothing
        Me.SortGridPanel.DbPassword = Localization.StringTable.BlankText()
        Me.SortGridPanel.DbSourceFile = Localization.StringTable.BlankText()
        Me.SortGridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQlSerClnt
        Me.SortGridPanel.DbTableName = Localization.StringTable.OptionText4()
        Me.SortGridPanel.DesignChngOn = False
        Me.SortGridPanel.DGrdLst = Me.SortGrid
        Me.SortGridPanel.Location = New System.Drawing.Point(245, 131)
        Me.SortGridPanel.Name = Localization.StringTable.Text7088()
        Me.SortGridPanel.SetDbFldToQry = False
        Me.SortGridPanel.Size = New System.Drawing.Size(457, 386)
        Me.SortGridPanel.TabIndex = 671
        Me.SortGridPanel.TxtSearch = Me.SortSearchTextBox
        Me.SortGridPanel.Visible = False
        '
        'SortCountLabel
        '
        Me.SortCountLabel.AutoSize = True
        Me.SortCountLabel.ForeColor = System.Drawing.Color.Blue
        Me.SortCountLabel.Location = New System.Drawing.Point(323, 364)
        Me.SortCountLabel.Name = Localization.StringTable.LookupString17156()
        Me.SortCountLabel.Size = New System.Drawing.Size(13, 13)
        Me.SortCountLabel.TabIndex = 559
        Me.SortCountLabel.Text = Localization.StringTable.CountText()
        Me.SortCountLabel.Visible = False
        '
        'SortCountCaptionLabel
        '
        Me.SortCountCaptionLabel.AutoSize = True
        Me.SortCountCaptionLabel.Location = New System.Drawing.Point(263, 364)
        Me.SortCountCaptionLabel.Name = Localization.StringTable.CountLabelName()
        Me.SortCountCaptionLabel.Size = New System.Drawing.Size(55, 13)
        Me.SortCountCaptionLabel.TabIndex = 560
        Me.SortCountCaptionLabel.Text = Localization.StringTable.LookupString17157()
        Me.SortCountCaptionLabel.Visible = False
        '
        'SortNextButton
        '
        Me.SortNextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SortNextButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortNextButton.Location = New System.Drawing.Point(223, 359)
        Me.SortNextButton.Name = Localization.StringTable.Text7089()
        Me.SortNextButton.Size = New System.Drawing.Size(33, 22)
        Me.SortNextButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.SortNextButton.TabIndex = 556
        Me.SortNextButton.Text = Localization.StringTable.OptionText1()
        Me.SortNextButton.UseVisualStyleBackColor = False
        '
        'SortBackButton
        '
        Me.SortBackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SortBackButton.Location = New System.Drawing.Point(177, 358)
        Me.SortBackButton.Name = Localization.StringTable.StringAt7090()
        Me.SortBackButton.Size = New System.Drawing.Size(44, 24)
        Me.SortBackButton.TabIndex = 555
        Me.SortBackButton.Text = Localization.StringTable.GetString966()
        Me.SortBackButton.UseVisualStyleBackColor = False
        '
        'SortAscCheckBox
        '
        Me.SortAscCheckBox.AutoSize = True
        Me.SortAscCheckBox.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SortAscCheckBox.Font = New System.Drawing.Font(Localization.StringTable.HelpFontText(), 8.25!)
        Me.SortAscCheckBox.Location = New System.Drawing.Point(405, 362)
        Me.SortAscCheckBox.Name = Localization.StringTable.LookupString17158()
        Me.SortAscCheckBox.Size = New System.Drawing.Size(37, 17)
        Me.SortAscCheckBox.TabIndex = 552
        Me.SortAscCheckBox.Text = Localization.StringTable.OptionText1()
        Me.SortAscCheckBox.UseVisualStyleBackColor = True
        '
        'SortCloseButton
        '
        Me.SortCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SortCloseButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SortCloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SortCloseButton.FlatAppearance.BorderSize = 2
        Me.SortCloseButton.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortCloseButton.ForeColor = System.Drawing.Color.Black
        Me.SortCloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SortCloseButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.SortCloseButton.Location = New System.Drawing.Point(414, -1)
        Me.SortCloseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SortCloseButton.Name = Localization.StringTable.StringAt7091()
        Me.SortCloseButton.Size = New System.Drawing.Size(41, 21)
        Me.SortCloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CloseButtonRed
        Me.SortCloseButton.TabIndex = 114
        Me.SortCloseButton.Text = Localization.StringTable.CloseText()
        Me.SortCloseButton.UseVisualStyleBackColor = False
        '
        'SortSearchTextBox
        '
        Me.SortSearchTextBox.Location = New System.Drawing.Point(55, 360)
        Me.SortSearchTextBox.Name = Localization.StringTable.StringAt7092()
        Me.SortSearchTextBox.Size = New System.Drawing.Size(116, 20)
        Me.SortSearchTextBox.TabIndex = 113
        '
        'SortSearchLabel
        '
        Me.SortSearchLabel.AutoSize = True
        Me.SortSearchLabel.Location = New System.Drawing.Point(7, 364)
        Me.SortSearchLabel.Name = Localization.StringTable.SortSearchLabelName()
        Me.SortSearchLabel.Size = New System.Drawing.Size(41, 13)
        Me.SortSearchLabel.TabIndex = 112
        Me.SortSearchLabel.Text = Localization.StringTable.GetString832()
        '
        'SortGrid
        '
        Me.SortGrid.AllowUserToAddRows = False
        Me.SortGrid.AllowUserToResizeRows = False
        Me.SortGrid.BackgroundColor = System.Drawing.Color.White
        Me.SortGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        cellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        cellStyle11.BackColor = System.Drawing.SystemColors.Control
        cellStyle11.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        cellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        cellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        cellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SortGrid.ColumnHeadersDefaultCellStyle = cellStyle11
        Me.SortGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SortSelectColumn, Me.SortColumn2, Me.QuantityColumn, Me.DescriptionColumn, Me.InvoiceNoColumn, Me.GoodsColumn, Me.SerialNoColumn})
        Me.SortGrid.Location = New System.Drawing.Point(2, 21)
        Me.SortGrid.MultiSelect = False
        Me.SortGrid.Name = Localization.StringTable.StringAt7094()
        Me.SortGrid.RowHeadersVisible = False
        Me.SortGrid.RowHeadersWidth = 10
        cellStyle12.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortGrid.RowsDefaultCellStyle = cellStyle12
        Me.SortGrid.Size = New System.Drawing.Size(452, 336)
        Me.SortGrid.TabIndex = 6
        '
        'SortSelectColumn
        '
        Me.SortSelectColumn.HeaderText = Localization.StringTable.CachedText1437()
        Me.SortSelectColumn.Name = Localization.StringTable.LookupString17159()
        Me.SortSelectColumn.Width = 30
        '
        'SortColumn2
        '
        Me.SortColumn2.DataPropertyName = Localization.StringTable.GetStringSlot2480()
        cellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SortColumn2.DefaultCellStyle = cellStyle13
        Me.SortColumn2.HeaderText = Localization.StringTable.StringAt7095()
        Me.SortColumn2.Name = Localization.StringTable.StringAt7096()
        Me.SortColumn2.ReadOnly = True
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DataPropertyName = Localization.StringTable.StringAt7097()
        cellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.QuantityColumn.DefaultCellStyle = cellStyle14
        Me.QuantityColumn.HeaderText = Localization.StringTable.StringAt7098()
        Me.QuantityColumn.Name = Localization.StringTable.StringAt7099()
        Me.QuantityColumn.ReadOnly = True
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.DataPropertyName = Localization.StringTable.StringAt7100()
        Me.DescriptionColumn.HeaderText = Localization.StringTable.StringAt7101()
        Me.DescriptionColumn.Name = Localization.StringTable.StringAt7102()
        Me.DescriptionColumn.ReadOnly = True
        '
        'InvoiceNoColumn
        '
        Me.InvoiceNoColumn.DataPropertyName = Localization.StringTable.StringAt7103()
        Me.InvoiceNoColumn.HeaderText = Localization.StringTable.GetStringSlot2563()
        Me.InvoiceNoColumn.Name = Localization.StringTable.StringAt7104()
        Me.InvoiceNoColumn.ReadOnly = True
        '
        'GoodsColumn
        '
        Me.GoodsColumn.DataPropertyName = Localization.StringTable.FieldText12()
        cellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GoodsColumn.DefaultCellStyle = cellStyle15
        Me.GoodsColumn.HeaderText = Localization.StringTable.StringAt7110()
        Me.GoodsColumn.Name = Localization.StringTable.StringAt7111()
        Me.GoodsColumn.ReadOnly = True
        Me.GoodsColumn.Visible = False
        Me.GoodsColumn.Width = 20
        '
        'SerialNoColumn
        '
        Me.SerialNoColumn.DataPropertyName = Localization.StringTable.FieldText8()
        cellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialNoColumn.DefaultCellStyle = cellStyle16
        Me.SerialNoColumn.HeaderText = Localization.StringTable.HeadText13()
        Me.SerialNoColumn.Name = Localization.StringTable.StringAt7112()
        Me.SerialNoColumn.ReadOnly = True
        Me.SerialNoColumn.Visible = False
        Me.SerialNoColumn.Width = 20
        '
        'BatchCaption
        '
        Me.BatchCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BatchCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.BatchCaption.Font = New System.Drawing.Font(Localization.StringTable.FontText(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchCaption.ForeColor = System.Drawing.Color.Black
        Me.BatchCaption.Location = New System.Drawing.Point(0, 0)
        Me.BatchCaption.Name = Localization.StringTable.CachedString400()
        Me.BatchCaption.Size = New System.Drawing.Size(455, 19)
        Me.BatchCaption.TabIndex = 551
        Me.BatchCaption.Text = Localization.StringTable.StringAt7114()
        Me.BatchCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ToolbarPanel)
        Me.Controls.Add(Me.SortGridPanel)
        Me.Controls.Add(Me.PrimaryButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.FilterGridPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LookupString17160()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.LookupString17160()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.DetailPanel.ResumeLayout(False)
        Me.DetailPanel.PerformLayout()
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.ResultPanel.ResumeLayout(False)
        Me.ResultPanel.PerformLayout()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolbarPanel.ResumeLayout(False)
        Me.ToolbarPanel.PerformLayout()
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        Me.FilterGridPanel.ResumeLayout(False)
        Me.FilterGridPanel.PerformLayout()
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SortGridPanel.ResumeLayout(False)
        Me.SortGridPanel.PerformLayout()
        CType(Me.SortGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
End Namespace
