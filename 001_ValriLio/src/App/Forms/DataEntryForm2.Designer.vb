Imports Localization

Namespace App.Forms
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm2))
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.EntryPanel = New mySWTOOL.melraRel.MyPnlEntry()
        Me.EntryDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.CategoryCombo = New System.Windows.Forms.ComboBox()
        Me.PrintButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ExportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.DateTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.AmountTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.ItemGrid = New mySWTOOL.melraRel.PanelGridList()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.FirstActionButton = New System.Windows.Forms.Button()
        Me.HelpValueLabel = New System.Windows.Forms.Label()
        Me.SortCombo = New System.Windows.Forms.ComboBox()
        Me.PrimaryHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PrimaryHelpLabel = New System.Windows.Forms.Label()
        Me.SecondaryHelpLabel = New System.Windows.Forms.Label()
        Me.SecondaryHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.SummaryPanel = New System.Windows.Forms.Panel()
        Me.SummaryLabel = New System.Windows.Forms.Label()
        Me.DurationLabel = New System.Windows.Forms.Label()
        Me.EndLabel = New System.Windows.Forms.Label()
        Me.CodeValueLabel = New System.Windows.Forms.Label()
        Me.EndValueLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.DurationValueLabel = New System.Windows.Forms.Label()
        Me.OptionAllRadio = New System.Windows.Forms.RadioButton()
        Me.YearlyOption = New System.Windows.Forms.RadioButton()
        Me.CustomOption = New System.Windows.Forms.RadioButton()
        Me.AllOption = New System.Windows.Forms.RadioButton()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.SummaryValueLabel = New System.Windows.Forms.Label()
        Me.StartLabel = New System.Windows.Forms.Label()
        Me.ReferenceLabel = New System.Windows.Forms.Label()
        Me.OwnerValueLabel = New System.Windows.Forms.Label()
        Me.ReferenceValueLabel = New System.Windows.Forms.Label()
        Me.OwnerLabel = New System.Windows.Forms.Label()
        Me.StartValueLabel = New System.Windows.Forms.Label()
        Me.OptionNoneRadio = New System.Windows.Forms.RadioButton()
        Me.WeeklyOption = New System.Windows.Forms.RadioButton()
        Me.MonthlyOption = New System.Windows.Forms.RadioButton()
        Me.DailyOption = New System.Windows.Forms.RadioButton()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.NoteValueLabel = New System.Windows.Forms.Label()
        Me.RemarkLabel = New System.Windows.Forms.Label()
        Me.RemarkValueLabel = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.RecordGrid = New System.Windows.Forms.DataGridView()
        Me.GridTextColumn01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridTextColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditLimitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TempDebitBalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TempCreditBalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.CancelButton2 = New System.Windows.Forms.Button()
        Me.OptionsPanel2 = New System.Windows.Forms.Panel()
        Me.CityOkButton = New System.Windows.Forms.Button()
        Me.AreaOkButton = New System.Windows.Forms.Button()
        Me.CityComboBox = New System.Windows.Forms.ComboBox()
        Me.AreaComboBox = New System.Windows.Forms.ComboBox()
        Me.TypeComboBox = New System.Windows.Forms.ComboBox()
        Me.FormatComboBox = New System.Windows.Forms.ComboBox()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.SourceComboBox = New System.Windows.Forms.ComboBox()
        Me.TargetComboBox = New System.Windows.Forms.ComboBox()
        Me.KeyComboBox = New System.Windows.Forms.ComboBox()
        Me.EncodingComboBox = New System.Windows.Forms.ComboBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.RefreshListButton = New System.Windows.Forms.Button()
        Me.EntryPanel.SuspendLayout()
        Me.ItemGrid.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.SummaryPanel.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StatusLabel.Location = New System.Drawing.Point(0, 0)
        Me.StatusLabel.Name = StringTable.TitleLabelName()
        Me.StatusLabel.Size = New System.Drawing.Size(800, 30)
        Me.StatusLabel.TabIndex = 96
        Me.StatusLabel.Text = StringTable.LookupString28659()
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EntryPanel
        '
        Me.EntryPanel.BackColor = System.Drawing.Color.White
        Me.EntryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EntryPanel.Controls.Add(Me.EntryDate)
        Me.EntryPanel.Controls.Add(Me.HelpLabel)
        Me.EntryPanel.Controls.Add(Me.CategoryCombo)
        Me.EntryPanel.Controls.Add(Me.PrintButton)
        Me.EntryPanel.Controls.Add(Me.ExportButton)
        Me.EntryPanel.Controls.Add(Me.DateLabel)
        Me.EntryPanel.Controls.Add(Me.DateTextbox)
        Me.EntryPanel.Controls.Add(Me.AmountLabel)
        Me.EntryPanel.Controls.Add(Me.AmountTextbox)
        Me.EntryPanel.Controls.Add(Me.CategoryLabel)
        Me.EntryPanel.DataFromGrid = False
        Me.EntryPanel.DbFieldNames = Nothing
        Me.EntryPanel.DbSourceFile = StringTable.EntrySourceFile()
        Me.EntryPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Accdb
        Me.EntryPanel.DbTableName = StringTable.EntryTableName()
        Me.EntryPanel.DesignChngOn = False
        Me.EntryPanel.Location = New System.Drawing.Point(9, 388)
        Me.EntryPanel.Name = StringTable.DecodedText3237()
        Me.EntryPanel.Size = New System.Drawing.Size(785, 126)
        Me.EntryPanel.TabIndex = 100
        Me.EntryPanel.Visible = False
        '
        'EntryDate
        '
        Me.EntryDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.EntryDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.EntryDate.ActiveForeColor = System.Drawing.Color.Red
        Me.EntryDate.AllowBlank = True
        Me.EntryDate.CalOnUp = False
        Me.EntryDate.calVisible = True
        Me.EntryDate.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryDate.ForeColor = System.Drawing.Color.Black
        Me.EntryDate.InActiveBackColor = System.Drawing.Color.White
        Me.EntryDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.EntryDate.InActiveForeColor = System.Drawing.Color.Black
        Me.EntryDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.EntryDate.Location = New System.Drawing.Point(332, 39)
        Me.EntryDate.Mask = StringTable.DateMask()
        Me.EntryDate.MaxDate = New Date(CType(0, Long))
        Me.EntryDate.MinDate = New Date(CType(0, Long))
        Me.EntryDate.Name = StringTable.CachedString613()
        Me.EntryDate.ShowCalButton = True
        Me.EntryDate.Size = New System.Drawing.Size(65, 21)
        Me.EntryDate.TabIndex = 3
        Me.EntryDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.EntryDate.ToolTipText = StringTable.DateToolTip()
        Me.EntryDate.ValidatingType = GetType(Date)
        '
        'HelpLabel
        '
        Me.HelpLabel.AutoSize = True
        Me.HelpLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLabel.Location = New System.Drawing.Point(290, 42)
        Me.HelpLabel.Name = StringTable.CachedString615()
        Me.HelpLabel.Size = New System.Drawing.Size(33, 15)
        Me.HelpLabel.TabIndex = 99
        Me.HelpLabel.Text = StringTable.HelpLabelText()
        '
        'CategoryCombo
        '
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Items.AddRange(New Object() {StringTable.StringAt20385(), StringTable.StringAt20383()})
        Me.CategoryCombo.Location = New System.Drawing.Point(242, 38)
        Me.CategoryCombo.Name = StringTable.CachedString28071()
        Me.CategoryCombo.Size = New System.Drawing.Size(43, 23)
        Me.CategoryCombo.TabIndex = 2
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintButton.FlatAppearance.BorderSize = 2
        Me.PrintButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.ForeColor = System.Drawing.Color.Maroon
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.ImageKey = StringTable.BlankImageKey()
        Me.PrintButton.Location = New System.Drawing.Point(721, 77)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintButton.Name = StringTable.CachedString631()
        Me.PrintButton.Size = New System.Drawing.Size(52, 39)
        Me.PrintButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = StringTable.LazyString2055()
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExportButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ExportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExportButton.FlatAppearance.BorderSize = 2
        Me.ExportButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.Red
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.ImageKey = StringTable.BlankImageKey()
        Me.ExportButton.Location = New System.Drawing.Point(745, 1)
        Me.ExportButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExportButton.Name = StringTable.CachedString596()
        Me.ExportButton.Size = New System.Drawing.Size(28, 28)
        Me.ExportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.ExportButton.TabIndex = 6
        Me.ExportButton.Text = StringTable.CloseText()
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.Location = New System.Drawing.Point(21, 42)
        Me.DateLabel.Name = StringTable.LookupString15301()
        Me.DateLabel.Size = New System.Drawing.Size(102, 15)
        Me.DateLabel.TabIndex = 4
        Me.DateLabel.Text = StringTable.GetString14548()
        '
        'DateTextbox
        '
        Me.DateTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DateTextbox.ActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.DateTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.DateTextbox.AllowHelp = False
        Me.DateTextbox.AllowsNegative = True
        Me.DateTextbox.AllowsSpaces = True
        Me.DateTextbox.AllowType = False
        Me.DateTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.DateTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DateTextbox.CharCase = False
        Me.DateTextbox.conStr = Nothing
        Me.DateTextbox.DecimalsPlaces = CType(2, Short)
        Me.DateTextbox.EnableHelpButton = False
        Me.DateTextbox.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTextbox.ForeColor = System.Drawing.Color.Black
        Me.DateTextbox.HasParentCntrl = True
        Me.DateTextbox.HelpFieldName = StringTable.BlankFieldName()
        Me.DateTextbox.HelpImage = Nothing
        Me.DateTextbox.HelpKeyField = StringTable.BlankFieldName()
        Me.DateTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.DateTextbox.InActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.DateTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.DateTextbox.Location = New System.Drawing.Point(136, 39)
        Me.DateTextbox.MaxValue = 999999999999999.0R
        Me.DateTextbox.MinValue = 0R
        Me.DateTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericType
        Me.DateTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowAll
        Me.DateTextbox.Name = StringTable.LookupString15303()
        Me.DateTextbox.OpenHelpUp = False
        Me.DateTextbox.PinCode = False
        Me.DateTextbox.Size = New System.Drawing.Size(100, 21)
        Me.DateTextbox.TabIndex = 1
        Me.DateTextbox.TableName = StringTable.BlankFieldName()
        Me.DateTextbox.Text = StringTable.ZeroValueText()
        Me.DateTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AmountLabel
        '
        Me.AmountLabel.AutoSize = True
        Me.AmountLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountLabel.Location = New System.Drawing.Point(21, 69)
        Me.AmountLabel.Name = StringTable.CachedString622()
        Me.AmountLabel.Size = New System.Drawing.Size(57, 30)
        Me.AmountLabel.TabIndex = 16
        Me.AmountLabel.Text = StringTable.LookupString28660()
        '
        'AmountTextbox
        '
        Me.AmountTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AmountTextbox.ActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.AmountTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.AmountTextbox.AllowHelp = False
        Me.AmountTextbox.AllowsNegative = False
        Me.AmountTextbox.AllowsSpaces = True
        Me.AmountTextbox.AllowType = False
        Me.AmountTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.AmountTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AmountTextbox.CharCase = False
        Me.AmountTextbox.conStr = Nothing
        Me.AmountTextbox.DecimalsPlaces = CType(0, Short)
        Me.AmountTextbox.EnableHelpButton = False
        Me.AmountTextbox.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountTextbox.ForeColor = System.Drawing.Color.Black
        Me.AmountTextbox.HasParentCntrl = True
        Me.AmountTextbox.HelpFieldName = StringTable.BlankFieldName()
        Me.AmountTextbox.HelpImage = Nothing
        Me.AmountTextbox.HelpKeyField = StringTable.BlankFieldName()
        Me.AmountTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.AmountTextbox.InActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.AmountTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.AmountTextbox.Location = New System.Drawing.Point(136, 66)
        Me.AmountTextbox.MaxValue = 999999999999999.0R
        Me.AmountTextbox.MinValue = 0R
        Me.AmountTextbox.Multiline = True
        Me.AmountTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericType
        Me.AmountTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowAll
        Me.AmountTextbox.Name = StringTable.CachedString630()
        Me.AmountTextbox.OpenHelpUp = False
        Me.AmountTextbox.PinCode = False
        Me.AmountTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AmountTextbox.Size = New System.Drawing.Size(532, 50)
        Me.AmountTextbox.TabIndex = 4
        Me.AmountTextbox.TableName = StringTable.BlankFieldName()
        Me.AmountTextbox.TabStop = False
        '
        'CategoryLabel
        '
        Me.CategoryLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CategoryLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.CategoryLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CategoryLabel.Location = New System.Drawing.Point(0, 0)
        Me.CategoryLabel.Name = StringTable.SubtitleLabelName()
        Me.CategoryLabel.Size = New System.Drawing.Size(783, 31)
        Me.CategoryLabel.TabIndex = 97
        Me.CategoryLabel.Text = StringTable.LookupString23388()
        Me.CategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ItemGrid
        '
        Me.ItemGrid.BtnPrnt = Me.SaveButton
        Me.ItemGrid.BtnQry = Me.CancelButton
        Me.ItemGrid.Controls.Add(Me.RefreshListButton)
        Me.ItemGrid.Controls.Add(Me.FirstActionButton)
        Me.ItemGrid.Controls.Add(Me.HelpValueLabel)
        Me.ItemGrid.Controls.Add(Me.SortCombo)
        Me.ItemGrid.Controls.Add(Me.PrimaryHelpBox)
        Me.ItemGrid.Controls.Add(Me.PrimaryHelpLabel)
        Me.ItemGrid.Controls.Add(Me.SecondaryHelpLabel)
        Me.ItemGrid.Controls.Add(Me.SecondaryHelpBox)
        Me.ItemGrid.Controls.Add(Me.CloseButton)
        Me.ItemGrid.Controls.Add(Me.OptionsPanel)
        Me.ItemGrid.Controls.Add(Me.NameTextBox)
        Me.ItemGrid.Controls.Add(Me.RecordGrid)
        Me.ItemGrid.Controls.Add(Me.TotalLabel)
        Me.ItemGrid.Controls.Add(Me.CancelButton)
        Me.ItemGrid.Controls.Add(Me.ProgressBar)
        Me.ItemGrid.DbFieldNames = Nothing
        Me.ItemGrid.DbPassword = StringTable.BlankFieldName()
        Me.ItemGrid.DbSourceFile = StringTable.EntrySourceFile()
        Me.ItemGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Accdb
        Me.ItemGrid.DbTableName = StringTable.ListTableName()
        Me.ItemGrid.DesignChngOn = False
        Me.ItemGrid.DGrdLst = Me.RecordGrid
        Me.ItemGrid.Location = New System.Drawing.Point(4, 33)
        Me.ItemGrid.Name = StringTable.CachedString689()
        Me.ItemGrid.SetDbFldToQry = False
        Me.ItemGrid.Size = New System.Drawing.Size(796, 484)
        Me.ItemGrid.TabIndex = 99
        Me.ItemGrid.TxtSearch = Me.NameTextBox
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.White
        Me.SaveButton.Image = CType(resources.GetObject(StringTable.LazyString2061()), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(525, 48)
        Me.SaveButton.Name = StringTable.CachedString690()
        Me.SaveButton.Size = New System.Drawing.Size(70, 41)
        Me.SaveButton.TabIndex = 7
        Me.SaveButton.Text = StringTable.LookupString28661()
        Me.SaveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.White
        Me.CancelButton.Location = New System.Drawing.Point(8, 414)
        Me.CancelButton.Name = StringTable.CachedString692()
        Me.CancelButton.Size = New System.Drawing.Size(44, 40)
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = StringTable.CachedString693()
        Me.CancelButton.UseVisualStyleBackColor = False
        Me.CancelButton.Visible = False
        '
        'FirstActionButton
        '
        Me.FirstActionButton.Location = New System.Drawing.Point(85, 387)
        Me.FirstActionButton.Name = StringTable.GetCachedString2787()
        Me.FirstActionButton.Size = New System.Drawing.Size(17, 23)
        Me.FirstActionButton.TabIndex = 565
        Me.FirstActionButton.Text = StringTable.CachedText1208()
        '
        'HelpValueLabel
        '
        Me.HelpValueLabel.AutoSize = True
        Me.HelpValueLabel.BackColor = System.Drawing.Color.White
        Me.HelpValueLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpValueLabel.Location = New System.Drawing.Point(11, 464)
        Me.HelpValueLabel.Name = StringTable.CachedString400()
        Me.HelpValueLabel.Size = New System.Drawing.Size(32, 15)
        Me.HelpValueLabel.TabIndex = 564
        Me.HelpValueLabel.Text = StringTable.TypeHeaderText()
        '
        'SortCombo
        '
        Me.SortCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SortCombo.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortCombo.FormattingEnabled = True
        Me.SortCombo.Items.AddRange(New Object() {StringTable.AllText(), StringTable.GetString837(), StringTable.CachedString531(), StringTable.CategoryItem04(), StringTable.GetString838(), StringTable.GetString839(), StringTable.GetString840(), StringTable.GetString841(), StringTable.GetString842(), StringTable.GetString843(), StringTable.GetString844(), StringTable.GetString845(), StringTable.GetString846(), StringTable.GetString847(), StringTable.GetString848(), StringTable.GetString849(), StringTable.CategoryItem17(), StringTable.CategoryItem18(), StringTable.GetString850(), StringTable.GetString851(), StringTable.GetString852(), StringTable.GetString853(), StringTable.GetString854(), StringTable.CachedString28286(), StringTable.CachedString28287(), StringTable.GetString5968(), StringTable.CachedString28288()})
        Me.SortCombo.Location = New System.Drawing.Point(43, 460)
        Me.SortCombo.Name = StringTable.CachedString26165()
        Me.SortCombo.Size = New System.Drawing.Size(125, 23)
        Me.SortCombo.TabIndex = 563
        '
        'PrimaryHelpBox
        '
        Me.PrimaryHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PrimaryHelpBox.ActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.PrimaryHelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PrimaryHelpBox.AllowHelp = False
        Me.PrimaryHelpBox.AllowsNegative = False
        Me.PrimaryHelpBox.AllowsSpaces = True
        Me.PrimaryHelpBox.AllowType = False
        Me.PrimaryHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.PrimaryHelpBox.BackColor = System.Drawing.Color.White
        Me.PrimaryHelpBox.BlankRowAdd = True
        Me.PrimaryHelpBox.CharCase = True
        Me.PrimaryHelpBox.ChkAll = Nothing
        Me.PrimaryHelpBox.conStr = Nothing
        Me.PrimaryHelpBox.DbCondition = StringTable.ResourceString14069()
        Me.PrimaryHelpBox.DbFieldNames = New String() {StringTable.HelpFieldName1(), StringTable.ResourceString14070(), StringTable.HelpFieldName3()}
        Me.PrimaryHelpBox.DbFieldWidth = New Integer() {260, 160, 50}
        Me.PrimaryHelpBox.DbGridHeadText = New String() {StringTable.ResourceString14071(), StringTable.ResourceString14072(), StringTable.HelpHeaderText3()}
        Me.PrimaryHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.PrimaryHelpBox.DbSourceFile = StringTable.HelpSourceFile()
        Me.PrimaryHelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PrimaryHelpBox.DbTableName = StringTable.GetString4895()
        Me.PrimaryHelpBox.DecimalsPlaces = CType(0, Short)
        Me.PrimaryHelpBox.EnableHelpButton = False
        Me.PrimaryHelpBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryHelpBox.ForeColor = System.Drawing.Color.Black
        Me.PrimaryHelpBox.GrdHlp = Nothing
        Me.PrimaryHelpBox.GridAllowSorted = True
        Me.PrimaryHelpBox.HasParentCntrl = True
        Me.PrimaryHelpBox.HelpFieldName = StringTable.BlankFieldName()
        Me.PrimaryHelpBox.HelpImage = Nothing
        Me.PrimaryHelpBox.HelpKeyField = StringTable.BlankFieldName()
        Me.PrimaryHelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.PrimaryHelpBox.InActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.PrimaryHelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PrimaryHelpBox.Location = New System.Drawing.Point(544, 461)
        Me.PrimaryHelpBox.MaxValue = 999999999999999.0R
        Me.PrimaryHelpBox.MinValue = 0R
        Me.PrimaryHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericType
        Me.PrimaryHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowAll
        Me.PrimaryHelpBox.Name = StringTable.CachedString28236()
        Me.PrimaryHelpBox.OpenHelpUp = True
        Me.PrimaryHelpBox.PinCode = False
        Me.PrimaryHelpBox.ReadOnly = True
        Me.PrimaryHelpBox.Size = New System.Drawing.Size(246, 21)
        Me.PrimaryHelpBox.TabIndex = 560
        Me.PrimaryHelpBox.TableName = StringTable.BlankFieldName()
        Me.PrimaryHelpBox.TxtSearch = Nothing
        '
        'PrimaryHelpLabel
        '
        Me.PrimaryHelpLabel.AutoSize = True
        Me.PrimaryHelpLabel.BackColor = System.Drawing.Color.White
        Me.PrimaryHelpLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryHelpLabel.Location = New System.Drawing.Point(476, 464)
        Me.PrimaryHelpLabel.Name = StringTable.CachedString664()
        Me.PrimaryHelpLabel.Size = New System.Drawing.Size(68, 15)
        Me.PrimaryHelpLabel.TabIndex = 562
        Me.PrimaryHelpLabel.Text = StringTable.LookupString28662()
        '
        'SecondaryHelpLabel
        '
        Me.SecondaryHelpLabel.AutoSize = True
        Me.SecondaryHelpLabel.BackColor = System.Drawing.Color.White
        Me.SecondaryHelpLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryHelpLabel.Location = New System.Drawing.Point(170, 464)
        Me.SecondaryHelpLabel.Name = StringTable.CachedString658()
        Me.SecondaryHelpLabel.Size = New System.Drawing.Size(64, 15)
        Me.SecondaryHelpLabel.TabIndex = 561
        Me.SecondaryHelpLabel.Text = StringTable.LookupString28663()
        '
        'SecondaryHelpBox
        '
        Me.SecondaryHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SecondaryHelpBox.ActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.SecondaryHelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SecondaryHelpBox.AllowHelp = False
        Me.SecondaryHelpBox.AllowsNegative = False
        Me.SecondaryHelpBox.AllowsSpaces = True
        Me.SecondaryHelpBox.AllowType = False
        Me.SecondaryHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.SecondaryHelpBox.BackColor = System.Drawing.Color.White
        Me.SecondaryHelpBox.BlankRowAdd = True
        Me.SecondaryHelpBox.CharCase = True
        Me.SecondaryHelpBox.ChkAll = Nothing
        Me.SecondaryHelpBox.conStr = Nothing
        Me.SecondaryHelpBox.DbCondition = StringTable.ResourceString14075()
        Me.SecondaryHelpBox.DbFieldNames = New String() {StringTable.HelpFieldName1(), StringTable.ResourceString14070(), StringTable.HelpFieldName3()}
        Me.SecondaryHelpBox.DbFieldWidth = New Integer() {260, 160, 50}
        Me.SecondaryHelpBox.DbGridHeadText = New String() {StringTable.ResourceString14074(), StringTable.ResourceString14072(), StringTable.HelpHeaderText3()}
        Me.SecondaryHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.SecondaryHelpBox.DbSourceFile = StringTable.HelpSourceFile()
        Me.SecondaryHelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.SecondaryHelpBox.DbTableName = StringTable.GetString4895()
        Me.SecondaryHelpBox.DecimalsPlaces = CType(0, Short)
        Me.SecondaryHelpBox.EnableHelpButton = False
        Me.SecondaryHelpBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryHelpBox.ForeColor = System.Drawing.Color.Black
        Me.SecondaryHelpBox.GrdHlp = Nothing
        Me.SecondaryHelpBox.GridAllowSorted = True
        Me.SecondaryHelpBox.HasParentCntrl = True
        Me.SecondaryHelpBox.HelpFieldName = StringTable.BlankFieldName()
        Me.SecondaryHelpBox.HelpImage = Nothing
        Me.SecondaryHelpBox.HelpKeyField = StringTable.BlankFieldName()
        Me.SecondaryHelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.SecondaryHelpBox.InActiveFont = New System.Drawing.Font(StringTable.TextFontName(), 9.0!)
        Me.SecondaryHelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SecondaryHelpBox.Location = New System.Drawing.Point(234, 461)
        Me.SecondaryHelpBox.MaxValue = 999999999999999.0R
        Me.SecondaryHelpBox.MinValue = 0R
        Me.SecondaryHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericType
        Me.SecondaryHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowAll
        Me.SecondaryHelpBox.Name = StringTable.CachedString28237()
        Me.SecondaryHelpBox.OpenHelpUp = True
        Me.SecondaryHelpBox.PinCode = False
        Me.SecondaryHelpBox.ReadOnly = True
        Me.SecondaryHelpBox.Size = New System.Drawing.Size(240, 21)
        Me.SecondaryHelpBox.TabIndex = 559
        Me.SecondaryHelpBox.TableName = StringTable.BlankFieldName()
        Me.SecondaryHelpBox.TxtSearch = Nothing
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Ivory
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.TextFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Location = New System.Drawing.Point(47, 368)
        Me.CloseButton.Name = StringTable.LookupString28664()
        Me.CloseButton.Size = New System.Drawing.Size(56, 19)
        Me.CloseButton.TabIndex = 277
        Me.CloseButton.Text = StringTable.LookupString28665()
        Me.CloseButton.UseVisualStyleBackColor = False
        Me.CloseButton.Visible = False
        '
        'OptionsPanel
        '
        Me.OptionsPanel.Controls.Add(Me.SummaryPanel)
        Me.OptionsPanel.Controls.Add(Me.FilterPanel)
        Me.OptionsPanel.Controls.Add(Me.RefreshButton)
        Me.OptionsPanel.Controls.Add(Me.AddButton)
        Me.OptionsPanel.Controls.Add(Me.EditButton)
        Me.OptionsPanel.Controls.Add(Me.SaveButton)
        Me.OptionsPanel.Controls.Add(Me.FooterPanel)
        Me.OptionsPanel.Location = New System.Drawing.Point(106, 367)
        Me.OptionsPanel.Name = StringTable.LookupString28666()
        Me.OptionsPanel.Size = New System.Drawing.Size(685, 92)
        Me.OptionsPanel.TabIndex = 276
        '
        'SummaryPanel
        '
        Me.SummaryPanel.BackColor = System.Drawing.Color.White
        Me.SummaryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SummaryPanel.Controls.Add(Me.SummaryLabel)
        Me.SummaryPanel.Controls.Add(Me.DurationLabel)
        Me.SummaryPanel.Controls.Add(Me.EndLabel)
        Me.SummaryPanel.Controls.Add(Me.CodeValueLabel)
        Me.SummaryPanel.Controls.Add(Me.EndValueLabel)
        Me.SummaryPanel.Controls.Add(Me.CodeLabel)
        Me.SummaryPanel.Controls.Add(Me.DurationValueLabel)
        Me.SummaryPanel.Controls.Add(Me.OptionAllRadio)
        Me.SummaryPanel.Controls.Add(Me.YearlyOption)
        Me.SummaryPanel.Controls.Add(Me.CustomOption)
        Me.SummaryPanel.Controls.Add(Me.AllOption)
        Me.SummaryPanel.Location = New System.Drawing.Point(213, 4)
        Me.SummaryPanel.Name = StringTable.LookupString28667()
        Me.SummaryPanel.Size = New System.Drawing.Size(208, 86)
        Me.SummaryPanel.TabIndex = 401
        '
        'SummaryLabel
        '
        Me.SummaryLabel.BackColor = System.Drawing.Color.White
        Me.SummaryLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryLabel.ForeColor = System.Drawing.Color.Navy
        Me.SummaryLabel.Location = New System.Drawing.Point(0, 0)
        Me.SummaryLabel.Name = StringTable.SummaryLabelName()
        Me.SummaryLabel.Size = New System.Drawing.Size(150, 17)
        Me.SummaryLabel.TabIndex = 33
        Me.SummaryLabel.Text = StringTable.LookupString28668()
        Me.SummaryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DurationLabel
        '
        Me.DurationLabel.BackColor = System.Drawing.Color.PapayaWhip
        Me.DurationLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DurationLabel.Location = New System.Drawing.Point(70, 20)
        Me.DurationLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.DurationLabel.Name = StringTable.LookupString28669()
        Me.DurationLabel.Size = New System.Drawing.Size(80, 19)
        Me.DurationLabel.TabIndex = 24
        Me.DurationLabel.Text = StringTable.ZeroValueText()
        Me.DurationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EndLabel
        '
        Me.EndLabel.BackColor = System.Drawing.Color.PapayaWhip
        Me.EndLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndLabel.Location = New System.Drawing.Point(70, 41)
        Me.EndLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.EndLabel.Name = StringTable.LookupString28670()
        Me.EndLabel.Size = New System.Drawing.Size(80, 19)
        Me.EndLabel.TabIndex = 26
        Me.EndLabel.Text = StringTable.ZeroValueText()
        Me.EndLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CodeValueLabel
        '
        Me.CodeValueLabel.AutoSize = True
        Me.CodeValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeValueLabel.Location = New System.Drawing.Point(0, 64)
        Me.CodeValueLabel.Name = StringTable.LookupString28671()
        Me.CodeValueLabel.Size = New System.Drawing.Size(63, 15)
        Me.CodeValueLabel.TabIndex = 11
        Me.CodeValueLabel.Text = StringTable.LookupString28672()
        Me.CodeValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EndValueLabel
        '
        Me.EndValueLabel.AutoSize = True
        Me.EndValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndValueLabel.Location = New System.Drawing.Point(0, 43)
        Me.EndValueLabel.Name = StringTable.CachedString523()
        Me.EndValueLabel.Size = New System.Drawing.Size(69, 15)
        Me.EndValueLabel.TabIndex = 25
        Me.EndValueLabel.Text = StringTable.LookupString28673()
        Me.EndValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.PapayaWhip
        Me.CodeLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.Location = New System.Drawing.Point(70, 62)
        Me.CodeLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.CodeLabel.Name = StringTable.LookupString28674()
        Me.CodeLabel.Size = New System.Drawing.Size(80, 19)
        Me.CodeLabel.TabIndex = 12
        Me.CodeLabel.Text = StringTable.ZeroValueText()
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DurationValueLabel
        '
        Me.DurationValueLabel.AutoSize = True
        Me.DurationValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DurationValueLabel.Location = New System.Drawing.Point(0, 22)
        Me.DurationValueLabel.Name = StringTable.CachedString401()
        Me.DurationValueLabel.Size = New System.Drawing.Size(64, 15)
        Me.DurationValueLabel.TabIndex = 23
        Me.DurationValueLabel.Text = StringTable.LookupString28675()
        Me.DurationValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptionAllRadio
        '
        Me.OptionAllRadio.AutoSize = True
        Me.OptionAllRadio.Location = New System.Drawing.Point(155, 43)
        Me.OptionAllRadio.Name = StringTable.LookupString28676()
        Me.OptionAllRadio.Size = New System.Drawing.Size(54, 17)
        Me.OptionAllRadio.TabIndex = 35
        Me.OptionAllRadio.Text = StringTable.CachedString28178()
        Me.OptionAllRadio.UseVisualStyleBackColor = True
        '
        'YearlyOption
        '
        Me.YearlyOption.AutoSize = True
        Me.YearlyOption.Checked = True
        Me.YearlyOption.Location = New System.Drawing.Point(155, 63)
        Me.YearlyOption.Name = StringTable.LookupString28677()
        Me.YearlyOption.Size = New System.Drawing.Size(36, 17)
        Me.YearlyOption.TabIndex = 36
        Me.YearlyOption.TabStop = True
        Me.YearlyOption.Text = StringTable.AllText()
        Me.YearlyOption.UseVisualStyleBackColor = True
        '
        'CustomOption
        '
        Me.CustomOption.AutoSize = True
        Me.CustomOption.Location = New System.Drawing.Point(155, 23)
        Me.CustomOption.Name = StringTable.LookupString28678()
        Me.CustomOption.Size = New System.Drawing.Size(52, 17)
        Me.CustomOption.TabIndex = 35
        Me.CustomOption.Text = StringTable.StringAt6412()
        Me.CustomOption.UseVisualStyleBackColor = True
        '
        'AllOption
        '
        Me.AllOption.AutoSize = True
        Me.AllOption.Location = New System.Drawing.Point(155, 3)
        Me.AllOption.Name = StringTable.LookupString28679()
        Me.AllOption.Size = New System.Drawing.Size(50, 17)
        Me.AllOption.TabIndex = 34
        Me.AllOption.Text = StringTable.LookupString28680()
        Me.AllOption.UseVisualStyleBackColor = True
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.White
        Me.FilterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FilterPanel.Controls.Add(Me.SummaryValueLabel)
        Me.FilterPanel.Controls.Add(Me.StartLabel)
        Me.FilterPanel.Controls.Add(Me.ReferenceLabel)
        Me.FilterPanel.Controls.Add(Me.OwnerValueLabel)
        Me.FilterPanel.Controls.Add(Me.ReferenceValueLabel)
        Me.FilterPanel.Controls.Add(Me.OwnerLabel)
        Me.FilterPanel.Controls.Add(Me.StartValueLabel)
        Me.FilterPanel.Controls.Add(Me.OptionNoneRadio)
        Me.FilterPanel.Controls.Add(Me.WeeklyOption)
        Me.FilterPanel.Controls.Add(Me.MonthlyOption)
        Me.FilterPanel.Controls.Add(Me.DailyOption)
        Me.FilterPanel.Location = New System.Drawing.Point(2, 4)
        Me.FilterPanel.Name = StringTable.LookupString28681()
        Me.FilterPanel.Size = New System.Drawing.Size(208, 86)
        Me.FilterPanel.TabIndex = 400
        '
        'SummaryValueLabel
        '
        Me.SummaryValueLabel.BackColor = System.Drawing.Color.White
        Me.SummaryValueLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryValueLabel.ForeColor = System.Drawing.Color.Navy
        Me.SummaryValueLabel.Location = New System.Drawing.Point(0, 0)
        Me.SummaryValueLabel.Name = StringTable.CachedString606()
        Me.SummaryValueLabel.Size = New System.Drawing.Size(150, 17)
        Me.SummaryValueLabel.TabIndex = 33
        Me.SummaryValueLabel.Text = StringTable.GetString23636()
        Me.SummaryValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartLabel
        '
        Me.StartLabel.BackColor = System.Drawing.Color.Lavender
        Me.StartLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartLabel.Location = New System.Drawing.Point(67, 20)
        Me.StartLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.StartLabel.Name = StringTable.LookupString28682()
        Me.StartLabel.Size = New System.Drawing.Size(83, 19)
        Me.StartLabel.TabIndex = 20
        Me.StartLabel.Text = StringTable.ZeroValueText()
        Me.StartLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.BackColor = System.Drawing.Color.Lavender
        Me.ReferenceLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceLabel.Location = New System.Drawing.Point(67, 41)
        Me.ReferenceLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.ReferenceLabel.Name = StringTable.LookupString28683()
        Me.ReferenceLabel.Size = New System.Drawing.Size(83, 19)
        Me.ReferenceLabel.TabIndex = 22
        Me.ReferenceLabel.Text = StringTable.ZeroValueText()
        Me.ReferenceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OwnerValueLabel
        '
        Me.OwnerValueLabel.AutoSize = True
        Me.OwnerValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OwnerValueLabel.Location = New System.Drawing.Point(-1, 64)
        Me.OwnerValueLabel.Name = StringTable.OwnerValueLabelName()
        Me.OwnerValueLabel.Size = New System.Drawing.Size(63, 15)
        Me.OwnerValueLabel.TabIndex = 13
        Me.OwnerValueLabel.Text = StringTable.LookupString28672()
        Me.OwnerValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReferenceValueLabel
        '
        Me.ReferenceValueLabel.AutoSize = True
        Me.ReferenceValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceValueLabel.Location = New System.Drawing.Point(-1, 43)
        Me.ReferenceValueLabel.Name = StringTable.CachedString411()
        Me.ReferenceValueLabel.Size = New System.Drawing.Size(69, 15)
        Me.ReferenceValueLabel.TabIndex = 21
        Me.ReferenceValueLabel.Text = StringTable.LookupString28673()
        Me.ReferenceValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OwnerLabel
        '
        Me.OwnerLabel.BackColor = System.Drawing.Color.Lavender
        Me.OwnerLabel.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OwnerLabel.Location = New System.Drawing.Point(67, 62)
        Me.OwnerLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.OwnerLabel.Name = StringTable.LookupString28684()
        Me.OwnerLabel.Size = New System.Drawing.Size(83, 19)
        Me.OwnerLabel.TabIndex = 14
        Me.OwnerLabel.Text = StringTable.ZeroValueText()
        Me.OwnerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StartValueLabel
        '
        Me.StartValueLabel.AutoSize = True
        Me.StartValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartValueLabel.Location = New System.Drawing.Point(-1, 22)
        Me.StartValueLabel.Name = StringTable.StartValueLabelName()
        Me.StartValueLabel.Size = New System.Drawing.Size(64, 15)
        Me.StartValueLabel.TabIndex = 19
        Me.StartValueLabel.Text = StringTable.LookupString28675()
        Me.StartValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptionNoneRadio
        '
        Me.OptionNoneRadio.AutoSize = True
        Me.OptionNoneRadio.Location = New System.Drawing.Point(153, 44)
        Me.OptionNoneRadio.Name = StringTable.LookupString28685()
        Me.OptionNoneRadio.Size = New System.Drawing.Size(54, 17)
        Me.OptionNoneRadio.TabIndex = 34
        Me.OptionNoneRadio.Text = StringTable.CachedString28178()
        Me.OptionNoneRadio.UseVisualStyleBackColor = True
        '
        'WeeklyOption
        '
        Me.WeeklyOption.AutoSize = True
        Me.WeeklyOption.Location = New System.Drawing.Point(153, 24)
        Me.WeeklyOption.Name = StringTable.LookupString28686()
        Me.WeeklyOption.Size = New System.Drawing.Size(52, 17)
        Me.WeeklyOption.TabIndex = 29
        Me.WeeklyOption.Text = StringTable.StringAt6412()
        Me.WeeklyOption.UseVisualStyleBackColor = True
        '
        'MonthlyOption
        '
        Me.MonthlyOption.AutoSize = True
        Me.MonthlyOption.Location = New System.Drawing.Point(153, 4)
        Me.MonthlyOption.Name = StringTable.LookupString28687()
        Me.MonthlyOption.Size = New System.Drawing.Size(50, 17)
        Me.MonthlyOption.TabIndex = 28
        Me.MonthlyOption.Text = StringTable.LookupString28680()
        Me.MonthlyOption.UseVisualStyleBackColor = True
        '
        'DailyOption
        '
        Me.DailyOption.AutoSize = True
        Me.DailyOption.Checked = True
        Me.DailyOption.Location = New System.Drawing.Point(153, 64)
        Me.DailyOption.Name = StringTable.LookupString28688()
        Me.DailyOption.Size = New System.Drawing.Size(36, 17)
        Me.DailyOption.TabIndex = 32
        Me.DailyOption.TabStop = True
        Me.DailyOption.Text = StringTable.AllText()
        Me.DailyOption.UseVisualStyleBackColor = True
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.White
        Me.RefreshButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.Image = CType(resources.GetObject(StringTable.RefreshImageKey()), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(598, 47)
        Me.RefreshButton.Name = StringTable.CachedString18102()
        Me.RefreshButton.Size = New System.Drawing.Size(86, 41)
        Me.RefreshButton.TabIndex = 275
        Me.RefreshButton.Text = StringTable.RefreshText()
        Me.RefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.White
        Me.AddButton.Image = CType(resources.GetObject(StringTable.LazyString2089()), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(525, 4)
        Me.AddButton.Name = StringTable.GetString901()
        Me.AddButton.Size = New System.Drawing.Size(70, 41)
        Me.AddButton.TabIndex = 3
        Me.AddButton.Text = StringTable.LazyString25859()
        Me.AddButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.AddButton.UseVisualStyleBackColor = False
        '
        'EditButton
        '
        Me.EditButton.BackColor = System.Drawing.Color.White
        Me.EditButton.Image = CType(resources.GetObject(StringTable.LazyString2092()), System.Drawing.Image)
        Me.EditButton.Location = New System.Drawing.Point(598, 3)
        Me.EditButton.Name = StringTable.GetString905()
        Me.EditButton.Size = New System.Drawing.Size(86, 41)
        Me.EditButton.TabIndex = 4
        Me.EditButton.Text = StringTable.EditButtonText()
        Me.EditButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.EditButton.UseVisualStyleBackColor = False
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.White
        Me.FooterPanel.Controls.Add(Me.NoteLabel)
        Me.FooterPanel.Controls.Add(Me.NoteValueLabel)
        Me.FooterPanel.Controls.Add(Me.RemarkLabel)
        Me.FooterPanel.Controls.Add(Me.RemarkValueLabel)
        Me.FooterPanel.Location = New System.Drawing.Point(424, 4)
        Me.FooterPanel.Name = StringTable.LookupString28690()
        Me.FooterPanel.Size = New System.Drawing.Size(96, 86)
        Me.FooterPanel.TabIndex = 402
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NoteLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(6, 23)
        Me.NoteLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.NoteLabel.Name = StringTable.LookupString28691()
        Me.NoteLabel.Size = New System.Drawing.Size(85, 19)
        Me.NoteLabel.TabIndex = 18
        Me.NoteLabel.Text = StringTable.ZeroValueText()
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NoteValueLabel
        '
        Me.NoteValueLabel.AutoSize = True
        Me.NoteValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteValueLabel.Location = New System.Drawing.Point(25, 6)
        Me.NoteValueLabel.Name = StringTable.NoteValueLabelName()
        Me.NoteValueLabel.Size = New System.Drawing.Size(66, 15)
        Me.NoteValueLabel.TabIndex = 17
        Me.NoteValueLabel.Text = StringTable.LookupString28692()
        Me.NoteValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RemarkLabel
        '
        Me.RemarkLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RemarkLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarkLabel.Location = New System.Drawing.Point(6, 61)
        Me.RemarkLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.RemarkLabel.Name = StringTable.LookupString28693()
        Me.RemarkLabel.Size = New System.Drawing.Size(85, 19)
        Me.RemarkLabel.TabIndex = 16
        Me.RemarkLabel.Text = StringTable.ZeroValueText()
        Me.RemarkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RemarkValueLabel
        '
        Me.RemarkValueLabel.AutoSize = True
        Me.RemarkValueLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarkValueLabel.Location = New System.Drawing.Point(21, 44)
        Me.RemarkValueLabel.Name = StringTable.RemarkValueLabelName()
        Me.RemarkValueLabel.Size = New System.Drawing.Size(69, 15)
        Me.RemarkValueLabel.TabIndex = 15
        Me.RemarkValueLabel.Text = StringTable.LookupString28673()
        Me.RemarkValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(9, 389)
        Me.NameTextBox.Name = StringTable.GetString830()
        Me.NameTextBox.Size = New System.Drawing.Size(75, 20)
        Me.NameTextBox.TabIndex = 2
        '
        'RecordGrid
        '
        Me.RecordGrid.AllowUserToAddRows = False
        Me.RecordGrid.AllowUserToDeleteRows = False
        Me.RecordGrid.AllowUserToResizeRows = False
        Me.RecordGrid.BackgroundColor = System.Drawing.Color.White
        Me.RecordGrid.ColumnHeadersHeight = 35
        Me.RecordGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridTextColumn01, Me.GridTextColumn02, Me.GridTextColumn03, Me.GridTextColumn04, Me.GridTextColumn05, Me.GridTextColumn06, Me.GridTextColumn07, Me.GridTextColumn08, Me.GridTextColumn09, Me.GridTextColumn10, Me.GridTextColumn11, Me.GridTextColumn12, Me.GridTextColumn13, Me.GridTextColumn14, Me.GridTextColumn15, Me.GridTextColumn16, Me.GridTextColumn17, Me.GridTextColumn18, Me.GridTextColumn19, Me.GridTextColumn20, Me.GridTextColumn21, Me.GridTextColumn22, Me.GridTextColumn23, Me.GridTextColumn24, Me.GridTextColumn25, Me.GridTextColumn26, Me.GridTextColumn27, Me.GridTextColumn28, Me.GridTextColumn29, Me.CreditLimitColumn, Me.TempDebitBalanceColumn, Me.TempCreditBalanceColumn, Me.TypeColumn})
        Me.RecordGrid.Location = New System.Drawing.Point(5, 3)
        Me.RecordGrid.MultiSelect = False
        Me.RecordGrid.Name = StringTable.CachedString698()
        Me.RecordGrid.ReadOnly = True
        Me.RecordGrid.RowHeadersWidth = 25
        Me.RecordGrid.RowTemplate.Height = 18
        Me.RecordGrid.Size = New System.Drawing.Size(785, 365)
        Me.RecordGrid.TabIndex = 0
        '
        'GridTextColumn01
        '
        Me.GridTextColumn01.DataPropertyName = StringTable.Column01Field()
        Me.GridTextColumn01.HeaderText = StringTable.CachedString28265()
        Me.GridTextColumn01.Name = StringTable.CachedString729()
        Me.GridTextColumn01.ReadOnly = True
        Me.GridTextColumn01.Width = 250
        '
        'GridTextColumn02
        '
        Me.GridTextColumn02.DataPropertyName = StringTable.Column02Field()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GridTextColumn02.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridTextColumn02.HeaderText = StringTable.TypeHeaderText()
        Me.GridTextColumn02.Name = StringTable.CachedString754()
        Me.GridTextColumn02.ReadOnly = True
        Me.GridTextColumn02.Width = 70
        '
        'GridTextColumn03
        '
        Me.GridTextColumn03.DataPropertyName = StringTable.CachedString14889()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn03.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridTextColumn03.HeaderText = StringTable.CachedString28072()
        Me.GridTextColumn03.Name = StringTable.LookupString15261()
        Me.GridTextColumn03.ReadOnly = True
        Me.GridTextColumn03.Width = 93
        '
        'GridTextColumn04
        '
        Me.GridTextColumn04.DataPropertyName = StringTable.LookupString28694()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn04.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridTextColumn04.HeaderText = StringTable.LookupString28695()
        Me.GridTextColumn04.Name = StringTable.LookupString28696()
        Me.GridTextColumn04.ReadOnly = True
        Me.GridTextColumn04.Width = 30
        '
        'GridTextColumn05
        '
        Me.GridTextColumn05.DataPropertyName = StringTable.Column05Field()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn05.DefaultCellStyle = DataGridViewCellStyle4
        Me.GridTextColumn05.HeaderText = StringTable.ResolveString28697()
        Me.GridTextColumn05.Name = StringTable.CachedString27999()
        Me.GridTextColumn05.ReadOnly = True
        Me.GridTextColumn05.Width = 91
        '
        'GridTextColumn06
        '
        Me.GridTextColumn06.DataPropertyName = StringTable.ResolveString28698()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn06.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridTextColumn06.HeaderText = StringTable.LookupString28695()
        Me.GridTextColumn06.Name = StringTable.ResolveString28699()
        Me.GridTextColumn06.ReadOnly = True
        Me.GridTextColumn06.Width = 30
        '
        'GridTextColumn07
        '
        Me.GridTextColumn07.DataPropertyName = StringTable.ResolveString28700()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn07.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridTextColumn07.HeaderText = StringTable.LookupString28692()
        Me.GridTextColumn07.Name = StringTable.ResolveString28701()
        Me.GridTextColumn07.ReadOnly = True
        Me.GridTextColumn07.Width = 84
        '
        'GridTextColumn08
        '
        Me.GridTextColumn08.DataPropertyName = StringTable.ResolveString28702()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn08.DefaultCellStyle = DataGridViewCellStyle7
        Me.GridTextColumn08.HeaderText = StringTable.LookupString28673()
        Me.GridTextColumn08.Name = StringTable.ResolveString28703()
        Me.GridTextColumn08.ReadOnly = True
        Me.GridTextColumn08.Width = 86
        '
        'GridTextColumn09
        '
        Me.GridTextColumn09.DataPropertyName = StringTable.CachedText1351()
        Me.GridTextColumn09.HeaderText = StringTable.CachedString425()
        Me.GridTextColumn09.Name = StringTable.CachedText1351()
        Me.GridTextColumn09.ReadOnly = True
        Me.GridTextColumn09.Visible = False
        Me.GridTextColumn09.Width = 60
        '
        'GridTextColumn10
        '
        Me.GridTextColumn10.DataPropertyName = StringTable.ResolveString28704()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridTextColumn10.HeaderText = StringTable.CachedText1434()
        Me.GridTextColumn10.Name = StringTable.ResolveString28704()
        Me.GridTextColumn10.ReadOnly = True
        Me.GridTextColumn10.Visible = False
        Me.GridTextColumn10.Width = 30
        '
        'GridTextColumn11
        '
        Me.GridTextColumn11.DataPropertyName = StringTable.ResolveString28705()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn11.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridTextColumn11.HeaderText = StringTable.ResolveString28706()
        Me.GridTextColumn11.Name = StringTable.ResolveString28705()
        Me.GridTextColumn11.ReadOnly = True
        Me.GridTextColumn11.Visible = False
        Me.GridTextColumn11.Width = 30
        '
        'GridTextColumn12
        '
        Me.GridTextColumn12.DataPropertyName = StringTable.CachedText1355()
        Me.GridTextColumn12.HeaderText = StringTable.CachedString434()
        Me.GridTextColumn12.Name = StringTable.CachedText1355()
        Me.GridTextColumn12.ReadOnly = True
        Me.GridTextColumn12.Visible = False
        Me.GridTextColumn12.Width = 80
        '
        'GridTextColumn13
        '
        Me.GridTextColumn13.DataPropertyName = StringTable.ResolveString28707()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn13.DefaultCellStyle = DataGridViewCellStyle10
        Me.GridTextColumn13.HeaderText = StringTable.Column13Header()
        Me.GridTextColumn13.Name = StringTable.ResolveString28707()
        Me.GridTextColumn13.ReadOnly = True
        Me.GridTextColumn13.Visible = False
        Me.GridTextColumn13.Width = 30
        '
        'GridTextColumn14
        '
        Me.GridTextColumn14.DataPropertyName = StringTable.ResolveString28708()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn14.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridTextColumn14.HeaderText = StringTable.ResolveString28709()
        Me.GridTextColumn14.Name = StringTable.ResolveString28708()
        Me.GridTextColumn14.ReadOnly = True
        Me.GridTextColumn14.Visible = False
        Me.GridTextColumn14.Width = 30
        '
        'GridTextColumn15
        '
        Me.GridTextColumn15.DataPropertyName = StringTable.CachedText1354()
        Me.GridTextColumn15.HeaderText = StringTable.CachedString430()
        Me.GridTextColumn15.Name = StringTable.CachedText1354()
        Me.GridTextColumn15.ReadOnly = True
        Me.GridTextColumn15.Visible = False
        Me.GridTextColumn15.Width = 80
        '
        'GridTextColumn16
        '
        Me.GridTextColumn16.DataPropertyName = StringTable.ResolveString28710()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn16.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridTextColumn16.HeaderText = StringTable.CachedText1436()
        Me.GridTextColumn16.Name = StringTable.ResolveString28710()
        Me.GridTextColumn16.ReadOnly = True
        Me.GridTextColumn16.Visible = False
        Me.GridTextColumn16.Width = 30
        '
        'GridTextColumn17
        '
        Me.GridTextColumn17.DataPropertyName = StringTable.ResolveString28711()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridTextColumn17.DefaultCellStyle = DataGridViewCellStyle13
        Me.GridTextColumn17.HeaderText = StringTable.ResolveString28712()
        Me.GridTextColumn17.Name = StringTable.ResolveString28711()
        Me.GridTextColumn17.ReadOnly = True
        Me.GridTextColumn17.Visible = False
        Me.GridTextColumn17.Width = 30
        '
        'GridTextColumn18
        '
        Me.GridTextColumn18.DataPropertyName = StringTable.ResolveString28713()
        Me.GridTextColumn18.HeaderText = StringTable.StringAt6457()
        Me.GridTextColumn18.Name = StringTable.ResolveString28713()
        Me.GridTextColumn18.ReadOnly = True
        Me.GridTextColumn18.Visible = False
        '
        'GridTextColumn19
        '
        Me.GridTextColumn19.DataPropertyName = StringTable.CachedString767()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GridTextColumn19.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridTextColumn19.HeaderText = StringTable.Column19Header()
        Me.GridTextColumn19.Name = StringTable.CachedString769()
        Me.GridTextColumn19.ReadOnly = True
        Me.GridTextColumn19.Width = 250
        '
        'GridTextColumn20
        '
        Me.GridTextColumn20.DataPropertyName = StringTable.Column20Field()
        Me.GridTextColumn20.HeaderText = StringTable.Column20Header()
        Me.GridTextColumn20.Name = StringTable.CachedString18285()
        Me.GridTextColumn20.ReadOnly = True
        Me.GridTextColumn20.Width = 125
        '
        'GridTextColumn21
        '
        Me.GridTextColumn21.DataPropertyName = StringTable.StringEntry11021()
        Me.GridTextColumn21.HeaderText = StringTable.Column21Header()
        Me.GridTextColumn21.Name = StringTable.ResourceString14066()
        Me.GridTextColumn21.ReadOnly = True
        Me.GridTextColumn21.Width = 125
        '
        'GridTextColumn22
        '
        Me.GridTextColumn22.DataPropertyName = StringTable.ResourceString14177()
        Me.GridTextColumn22.HeaderText = StringTable.LookupString28663()
        Me.GridTextColumn22.Name = StringTable.ResolveString28714()
        Me.GridTextColumn22.ReadOnly = True
        Me.GridTextColumn22.Width = 150
        '
        'GridTextColumn23
        '
        Me.GridTextColumn23.DataPropertyName = StringTable.ResourceString14178()
        Me.GridTextColumn23.HeaderText = StringTable.LookupString28662()
        Me.GridTextColumn23.Name = StringTable.ResolveString28715()
        Me.GridTextColumn23.ReadOnly = True
        Me.GridTextColumn23.Width = 150
        '
        'GridTextColumn24
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn24.DefaultCellStyle = DataGridViewCellStyle15
        Me.GridTextColumn24.HeaderText = StringTable.ResolveString28716()
        Me.GridTextColumn24.Name = StringTable.ResolveString28717()
        Me.GridTextColumn24.ReadOnly = True
        Me.GridTextColumn24.Width = 94
        '
        'GridTextColumn25
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn25.DefaultCellStyle = DataGridViewCellStyle16
        Me.GridTextColumn25.HeaderText = StringTable.ResolveString28718()
        Me.GridTextColumn25.Name = StringTable.ResolveString28719()
        Me.GridTextColumn25.ReadOnly = True
        Me.GridTextColumn25.Width = 96
        '
        'GridTextColumn26
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn26.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridTextColumn26.HeaderText = StringTable.ResolveString28720()
        Me.GridTextColumn26.Name = StringTable.ResolveString28721()
        Me.GridTextColumn26.ReadOnly = True
        '
        'GridTextColumn27
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn27.DefaultCellStyle = DataGridViewCellStyle18
        Me.GridTextColumn27.HeaderText = StringTable.ResolveString28722()
        Me.GridTextColumn27.Name = StringTable.ResolveString28723()
        Me.GridTextColumn27.ReadOnly = True
        Me.GridTextColumn27.Width = 102
        '
        'GridTextColumn28
        '
        Me.GridTextColumn28.DataPropertyName = StringTable.HelpFieldName3()
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn28.DefaultCellStyle = DataGridViewCellStyle19
        Me.GridTextColumn28.HeaderText = StringTable.Column28Header()
        Me.GridTextColumn28.Name = StringTable.CachedString773()
        Me.GridTextColumn28.ReadOnly = True
        Me.GridTextColumn28.Width = 10
        '
        'GridTextColumn29
        '
        Me.GridTextColumn29.DataPropertyName = StringTable.ResolveString28724()
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GridTextColumn29.DefaultCellStyle = DataGridViewCellStyle20
        Me.GridTextColumn29.HeaderText = StringTable.ResolveString28724()
        Me.GridTextColumn29.Name = StringTable.ResolveString28725()
        Me.GridTextColumn29.ReadOnly = True
        Me.GridTextColumn29.Visible = False
        Me.GridTextColumn29.Width = 65
        '
        'CreditLimitColumn
        '
        Me.CreditLimitColumn.DataPropertyName = StringTable.ResolveString28726()
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CreditLimitColumn.DefaultCellStyle = DataGridViewCellStyle21
        Me.CreditLimitColumn.HeaderText = StringTable.ResolveString28726()
        Me.CreditLimitColumn.Name = StringTable.ResolveString28727()
        Me.CreditLimitColumn.ReadOnly = True
        Me.CreditLimitColumn.Visible = False
        Me.CreditLimitColumn.Width = 65
        '
        'TempDebitBalanceColumn
        '
        Me.TempDebitBalanceColumn.DataPropertyName = StringTable.ResolveString28728()
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TempDebitBalanceColumn.DefaultCellStyle = DataGridViewCellStyle22
        Me.TempDebitBalanceColumn.HeaderText = StringTable.ResolveString28728()
        Me.TempDebitBalanceColumn.Name = StringTable.ResolveString28729()
        Me.TempDebitBalanceColumn.ReadOnly = True
        Me.TempDebitBalanceColumn.Visible = False
        Me.TempDebitBalanceColumn.Width = 90
        '
        'TempCreditBalanceColumn
        '
        Me.TempCreditBalanceColumn.DataPropertyName = StringTable.ResolveString28730()
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TempCreditBalanceColumn.DefaultCellStyle = DataGridViewCellStyle23
        Me.TempCreditBalanceColumn.HeaderText = StringTable.ResolveString28730()
        Me.TempCreditBalanceColumn.Name = StringTable.ResolveString28731()
        Me.TempCreditBalanceColumn.ReadOnly = True
        Me.TempCreditBalanceColumn.Visible = False
        Me.TempCreditBalanceColumn.Width = 90
        '
        'TypeColumn
        '
        Me.TypeColumn.DataPropertyName = StringTable.TypeField()
        Me.TypeColumn.HeaderText = StringTable.TypeHeaderText()
        Me.TypeColumn.Name = StringTable.CachedString774()
        Me.TypeColumn.ReadOnly = True
        Me.TypeColumn.Visible = False
        Me.TypeColumn.Width = 56
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Location = New System.Drawing.Point(9, 373)
        Me.TotalLabel.Name = StringTable.GetString831()
        Me.TotalLabel.Size = New System.Drawing.Size(41, 13)
        Me.TotalLabel.TabIndex = 1
        Me.TotalLabel.Text = StringTable.GetString832()
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(3, 458)
        Me.ProgressBar.Name = StringTable.GetString911()
        Me.ProgressBar.Size = New System.Drawing.Size(793, 26)
        Me.ProgressBar.TabIndex = 566
        Me.ProgressBar.Visible = False
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.White
        Me.DeleteButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeleteButton.Location = New System.Drawing.Point(764, 3)
        Me.DeleteButton.Name = StringTable.StringAt6549()
        Me.DeleteButton.Size = New System.Drawing.Size(29, 25)
        Me.DeleteButton.TabIndex = 8
        Me.DeleteButton.Text = StringTable.CloseText()
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'StatusLabel2
        '
        Me.StatusLabel2.AutoSize = True
        Me.StatusLabel2.BackColor = System.Drawing.Color.White
        Me.StatusLabel2.Font = New System.Drawing.Font(StringTable.UiFontName(), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel2.Location = New System.Drawing.Point(15, 8)
        Me.StatusLabel2.Name = StringTable.CachedString399()
        Me.StatusLabel2.Size = New System.Drawing.Size(76, 15)
        Me.StatusLabel2.TabIndex = 101
        Me.StatusLabel2.Text = StringTable.ResolveString28732()
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.White
        Me.NextButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.Location = New System.Drawing.Point(6, 5)
        Me.NextButton.Name = StringTable.ResolveString28733()
        Me.NextButton.Size = New System.Drawing.Size(27, 23)
        Me.NextButton.TabIndex = 567
        Me.NextButton.Text = StringTable.CachedText1434()
        Me.NextButton.UseMnemonic = False
        Me.NextButton.UseVisualStyleBackColor = False
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.White
        Me.BackButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.Location = New System.Drawing.Point(107, 5)
        Me.BackButton.Name = StringTable.ResolveString28734()
        Me.BackButton.Size = New System.Drawing.Size(27, 23)
        Me.BackButton.TabIndex = 568
        Me.BackButton.Text = StringTable.Column13Header()
        Me.BackButton.UseMnemonic = False
        Me.BackButton.UseVisualStyleBackColor = False
        '
        'CancelButton2
        '
        Me.CancelButton2.BackColor = System.Drawing.Color.White
        Me.CancelButton2.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton2.Location = New System.Drawing.Point(208, 5)
        Me.CancelButton2.Name = StringTable.ResolveString28735()
        Me.CancelButton2.Size = New System.Drawing.Size(27, 23)
        Me.CancelButton2.TabIndex = 569
        Me.CancelButton2.Text = StringTable.CachedText1436()
        Me.CancelButton2.UseMnemonic = False
        Me.CancelButton2.UseVisualStyleBackColor = False
        '
        'OptionsPanel2
        '
        Me.OptionsPanel2.BackColor = System.Drawing.Color.White
        Me.OptionsPanel2.Controls.Add(Me.CityOkButton)
        Me.OptionsPanel2.Controls.Add(Me.AreaOkButton)
        Me.OptionsPanel2.Controls.Add(Me.CityComboBox)
        Me.OptionsPanel2.Controls.Add(Me.AreaComboBox)
        Me.OptionsPanel2.Controls.Add(Me.TypeComboBox)
        Me.OptionsPanel2.Controls.Add(Me.FormatComboBox)
        Me.OptionsPanel2.Controls.Add(Me.DescriptionLabel)
        Me.OptionsPanel2.Controls.Add(Me.SourceComboBox)
        Me.OptionsPanel2.Controls.Add(Me.TargetComboBox)
        Me.OptionsPanel2.Controls.Add(Me.KeyComboBox)
        Me.OptionsPanel2.Controls.Add(Me.BackButton)
        Me.OptionsPanel2.Controls.Add(Me.CancelButton2)
        Me.OptionsPanel2.Controls.Add(Me.NextButton)
        Me.OptionsPanel2.Controls.Add(Me.EncodingComboBox)
        Me.OptionsPanel2.Location = New System.Drawing.Point(134, 1)
        Me.OptionsPanel2.Name = StringTable.ResolveString28736()
        Me.OptionsPanel2.Size = New System.Drawing.Size(625, 30)
        Me.OptionsPanel2.TabIndex = 570
        Me.OptionsPanel2.Visible = False
        '
        'CityOkButton
        '
        Me.CityOkButton.BackColor = System.Drawing.Color.White
        Me.CityOkButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityOkButton.Location = New System.Drawing.Point(595, 4)
        Me.CityOkButton.Name = StringTable.ResolveString28737()
        Me.CityOkButton.Size = New System.Drawing.Size(27, 23)
        Me.CityOkButton.TabIndex = 580
        Me.CityOkButton.Text = StringTable.GetCachedString3042()
        Me.CityOkButton.UseMnemonic = False
        Me.CityOkButton.UseVisualStyleBackColor = False
        '
        'AreaOkButton
        '
        Me.AreaOkButton.BackColor = System.Drawing.Color.White
        Me.AreaOkButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreaOkButton.Location = New System.Drawing.Point(466, 5)
        Me.AreaOkButton.Name = StringTable.ResolveString28738()
        Me.AreaOkButton.Size = New System.Drawing.Size(27, 23)
        Me.AreaOkButton.TabIndex = 579
        Me.AreaOkButton.Text = StringTable.GetCachedString3042()
        Me.AreaOkButton.UseMnemonic = False
        Me.AreaOkButton.UseVisualStyleBackColor = False
        '
        'CityComboBox
        '
        Me.CityComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityComboBox.FormattingEnabled = True
        Me.CityComboBox.Location = New System.Drawing.Point(499, 5)
        Me.CityComboBox.Name = StringTable.ResolveString28739()
        Me.CityComboBox.Size = New System.Drawing.Size(95, 22)
        Me.CityComboBox.TabIndex = 578
        Me.CityComboBox.TabStop = False
        '
        'AreaComboBox
        '
        Me.AreaComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreaComboBox.FormattingEnabled = True
        Me.AreaComboBox.Location = New System.Drawing.Point(350, 5)
        Me.AreaComboBox.Name = StringTable.ResolveString28740()
        Me.AreaComboBox.Size = New System.Drawing.Size(115, 22)
        Me.AreaComboBox.TabIndex = 577
        Me.AreaComboBox.TabStop = False
        '
        'TypeComboBox
        '
        Me.TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeComboBox.FormattingEnabled = True
        Me.TypeComboBox.Items.AddRange(New Object() {StringTable.AllText(), StringTable.GetString1018(), StringTable.GetString1102(), StringTable.BlankFieldName()})
        Me.TypeComboBox.Location = New System.Drawing.Point(169, 5)
        Me.TypeComboBox.Name = StringTable.ResolveString28741()
        Me.TypeComboBox.Size = New System.Drawing.Size(31, 22)
        Me.TypeComboBox.TabIndex = 575
        Me.TypeComboBox.TabStop = False
        '
        'FormatComboBox
        '
        Me.FormatComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormatComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormatComboBox.FormattingEnabled = True
        Me.FormatComboBox.Items.AddRange(New Object() {StringTable.AllText(), StringTable.GetString1018(), StringTable.GetString1102(), StringTable.BlankFieldName()})
        Me.FormatComboBox.Location = New System.Drawing.Point(68, 5)
        Me.FormatComboBox.Name = StringTable.ResolveString28742()
        Me.FormatComboBox.Size = New System.Drawing.Size(31, 22)
        Me.FormatComboBox.TabIndex = 574
        Me.FormatComboBox.TabStop = False
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.BackColor = System.Drawing.Color.FloralWhite
        Me.DescriptionLabel.Font = New System.Drawing.Font(StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(311, 7)
        Me.DescriptionLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.DescriptionLabel.Name = StringTable.GetString822()
        Me.DescriptionLabel.Size = New System.Drawing.Size(36, 19)
        Me.DescriptionLabel.TabIndex = 573
        Me.DescriptionLabel.Text = StringTable.ZeroValueText()
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SourceComboBox
        '
        Me.SourceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SourceComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceComboBox.FormattingEnabled = True
        Me.SourceComboBox.Items.AddRange(New Object() {StringTable.AllText(), StringTable.GetString1018(), StringTable.GetString1102(), StringTable.BlankFieldName(), StringTable.ResolveString28743(), StringTable.ResolveString28744(), StringTable.ResolveString28745(), StringTable.ResolveString28746()})
        Me.SourceComboBox.Location = New System.Drawing.Point(237, 5)
        Me.SourceComboBox.Name = StringTable.ResolveString28747()
        Me.SourceComboBox.Size = New System.Drawing.Size(31, 22)
        Me.SourceComboBox.TabIndex = 572
        Me.SourceComboBox.TabStop = False
        '
        'TargetComboBox
        '
        Me.TargetComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TargetComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TargetComboBox.FormattingEnabled = True
        Me.TargetComboBox.Items.AddRange(New Object() {StringTable.AllText(), StringTable.GetString1018(), StringTable.GetString1102(), StringTable.BlankFieldName(), StringTable.ResolveString28743(), StringTable.ResolveString28744(), StringTable.ResolveString28745(), StringTable.ResolveString28746()})
        Me.TargetComboBox.Location = New System.Drawing.Point(136, 5)
        Me.TargetComboBox.Name = StringTable.ResolveString28748()
        Me.TargetComboBox.Size = New System.Drawing.Size(31, 22)
        Me.TargetComboBox.TabIndex = 571
        Me.TargetComboBox.TabStop = False
        '
        'KeyComboBox
        '
        Me.KeyComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KeyComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyComboBox.FormattingEnabled = True
        Me.KeyComboBox.Items.AddRange(New Object() {StringTable.AllText(), StringTable.GetString1018(), StringTable.GetString1102(), StringTable.BlankFieldName(), StringTable.ResolveString28743(), StringTable.ResolveString28744(), StringTable.ResolveString28745(), StringTable.ResolveString28746()})
        Me.KeyComboBox.Location = New System.Drawing.Point(35, 5)
        Me.KeyComboBox.Name = StringTable.ResolveString28749()
        Me.KeyComboBox.Size = New System.Drawing.Size(31, 22)
        Me.KeyComboBox.TabIndex = 570
        Me.KeyComboBox.TabStop = False
        '
        'EncodingComboBox
        '
        Me.EncodingComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EncodingComboBox.Font = New System.Drawing.Font(StringTable.UiFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncodingComboBox.FormattingEnabled = True
        Me.EncodingComboBox.Items.AddRange(New Object() {StringTable.AllText(), StringTable.GetString1018(), StringTable.GetString1102(), StringTable.BlankFieldName()})
        Me.EncodingComboBox.Location = New System.Drawing.Point(270, 5)
        Me.EncodingComboBox.Name = StringTable.ResolveString28750()
        Me.EncodingComboBox.Size = New System.Drawing.Size(31, 22)
        Me.EncodingComboBox.TabIndex = 576
        Me.EncodingComboBox.TabStop = False
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.White
        Me.BrowseButton.Font = New System.Drawing.Font(StringTable.UiFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BrowseButton.Location = New System.Drawing.Point(96, 5)
        Me.BrowseButton.Name = StringTable.GetText3614()
        Me.BrowseButton.Size = New System.Drawing.Size(32, 20)
        Me.BrowseButton.TabIndex = 403
        Me.BrowseButton.Text = StringTable.TextEntry17349()
        Me.BrowseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'RefreshListButton
        '
        Me.RefreshListButton.BackColor = System.Drawing.Color.White
        Me.RefreshListButton.Font = New System.Drawing.Font(StringTable.TextFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshListButton.Image = CType(resources.GetObject(StringTable.ResolveString28751()), System.Drawing.Image)
        Me.RefreshListButton.Location = New System.Drawing.Point(55, 414)
        Me.RefreshListButton.Name = StringTable.ResolveString28752()
        Me.RefreshListButton.Size = New System.Drawing.Size(47, 40)
        Me.RefreshListButton.TabIndex = 567
        Me.RefreshListButton.Text = StringTable.GetCachedString2977()
        Me.RefreshListButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RefreshListButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RefreshListButton.UseVisualStyleBackColor = False
        '
        'DataEntryForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.OptionsPanel2)
        Me.Controls.Add(Me.StatusLabel2)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ItemGrid)
        Me.Controls.Add(Me.EntryPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.ResolveString28753()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.ItemGrid.ResumeLayout(False)
        Me.ItemGrid.PerformLayout()
        Me.OptionsPanel.ResumeLayout(False)
        Me.SummaryPanel.ResumeLayout(False)
        Me.SummaryPanel.PerformLayout()
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
