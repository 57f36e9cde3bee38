Namespace DataEntry
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.InputBox = New System.Windows.Forms.TextBox()
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.NextButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ConfirmButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.BodyPanel = New System.Windows.Forms.Panel()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.BackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CancelActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.SearchBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.CodeBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ToolbarPanel = New System.Windows.Forms.Panel()
        Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.SpeedLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.PercentLabel = New System.Windows.Forms.Label()
        Me.ItemLabel = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.TargetLabel = New System.Windows.Forms.Label()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.PromptLabel = New System.Windows.Forms.Label()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.SummaryLabel = New System.Windows.Forms.Label()
        Me.RetryButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PollTimer = New System.Windows.Forms.Timer(Me._components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.ClassificationPanel = New System.Windows.Forms.Panel()
        Me.ItemTypeCombo = New System.Windows.Forms.ComboBox()
        Me.ItemClassCombo = New System.Windows.Forms.ComboBox()
        Me.ItemCategoryCombo = New System.Windows.Forms.ComboBox()
        Me.ComboCaptionLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.FooterLabel2 = New System.Windows.Forms.Label()
        Me.StatusUpdateButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.TrackStatusGrid = New System.Windows.Forms.DataGridView()
        Me.MonthIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArnColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReturnTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinYearColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxPeriodColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtoFileColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MdoFileColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeValueLabel = New System.Windows.Forms.Label()
        Me.CaptionValueLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.NameBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.NotesBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.OptionOne = New System.Windows.Forms.RadioButton()
        Me.OptionTwo = New System.Windows.Forms.RadioButton()
        Me.FieldLabel = New System.Windows.Forms.Label()
        Me.SidePanel = New System.Windows.Forms.Panel()
        Me.HelpActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ApplyButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ResetButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.NewEntryButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ReportPanel = New System.Windows.Forms.Panel()
        Me.ReportTitleLabel = New System.Windows.Forms.Label()
        Me.ReportGrid = New System.Windows.Forms.DataGridView()
        Me.ReportColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryPanel = New System.Windows.Forms.Panel()
        Me.HistoryNextButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.HistoryTitleLabel = New System.Windows.Forms.Label()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.HistoryColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryBackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SummaryPanel = New System.Windows.Forms.Panel()
        Me.SummaryListGrid = New System.Windows.Forms.DataGridView()
        Me.SummaryListColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InfoLabel1 = New System.Windows.Forms.Label()
        Me.InfoLabel2 = New System.Windows.Forms.Label()
        Me.InfoLabel3 = New System.Windows.Forms.Label()
        Me.InfoLabel4 = New System.Windows.Forms.Label()
        Me.InfoLabel5 = New System.Windows.Forms.Label()
        Me.InfoLabel6 = New System.Windows.Forms.Label()
        Me.InfoLabel7 = New System.Windows.Forms.Label()
        Me.InfoLabel8 = New System.Windows.Forms.Label()
        Me.InfoLabel9 = New System.Windows.Forms.Label()
        Me.InfoLabel10 = New System.Windows.Forms.Label()
        Me.InfoLabel11 = New System.Windows.Forms.Label()
        Me.InfoLabel12 = New System.Windows.Forms.Label()
        Me.InfoLabel13 = New System.Windows.Forms.Label()
        Me.InfoLabel14 = New System.Windows.Forms.Label()
        Me.InfoLabel15 = New System.Windows.Forms.Label()
        Me.InfoLabel16 = New System.Windows.Forms.Label()
        Me.InfoLabel17 = New System.Windows.Forms.Label()
        Me.InfoLabel18 = New System.Windows.Forms.Label()
        Me.DetailGrid = New System.Windows.Forms.DataGridView()
        Me.DetailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogPanel = New System.Windows.Forms.Panel()
        Me.LogRefreshButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LogTitleLabel = New System.Windows.Forms.Label()
        Me.LogGrid = New System.Windows.Forms.DataGridView()
        Me.LogColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogLoadButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderPanel.SuspendLayout()
        Me.BodyPanel.SuspendLayout()
        Me.ToolbarPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.ClassificationPanel.SuspendLayout()
        CType(Me.TrackStatusGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel.SuspendLayout()
        Me.ReportPanel.SuspendLayout()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryPanel.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SummaryPanel.SuspendLayout()
        CType(Me.SummaryListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogPanel.SuspendLayout()
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InputBox
        '
        Me.InputBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputBox.Location = New System.Drawing.Point(7, 87)
        Me.InputBox.MaxLength = 10
        Me.InputBox.Name = Localization.StringTable.GetCachedString2952()
        Me.InputBox.Size = New System.Drawing.Size(165, 29)
        Me.InputBox.TabIndex = 44
        Me.InputBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LogoPicture
        '
        Me.LogoPicture.BackColor = System.Drawing.Color.Transparent
        Me.LogoPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LogoPicture.Location = New System.Drawing.Point(7, 8)
        Me.LogoPicture.Name = Localization.StringTable.GetCachedString2953()
        Me.LogoPicture.Size = New System.Drawing.Size(280, 73)
        Me.LogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPicture.TabIndex = 45
        Me.LogoPicture.TabStop = False
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Controls.Add(Me.NextButton)
        Me.HeaderPanel.Controls.Add(Me.ConfirmButton)
        Me.HeaderPanel.Controls.Add(Me.InputBox)
        Me.HeaderPanel.Controls.Add(Me.LogoPicture)
        Me.HeaderPanel.Location = New System.Drawing.Point(141, 141)
        Me.HeaderPanel.Name = Localization.StringTable.GetCachedString2949()
        Me.HeaderPanel.Size = New System.Drawing.Size(294, 125)
        Me.HeaderPanel.TabIndex = 47
        '
        'NextButton
        '
        Me.NextButton.Location = New System.Drawing.Point(178, 91)
        Me.NextButton.Name = Localization.StringTable.GetCachedString2951()
        Me.NextButton.Size = New System.Drawing.Size(16, 21)
        Me.NextButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.NextButton.TabIndex = 53
        Me.NextButton.Text = Localization.StringTable.CachedText1438()
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Location = New System.Drawing.Point(200, 87)
        Me.ConfirmButton.Name = Localization.StringTable.GetCachedString2786()
        Me.ConfirmButton.Size = New System.Drawing.Size(87, 29)
        Me.ConfirmButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.ConfirmButton.TabIndex = 52
        Me.ConfirmButton.Text = Localization.StringTable.LazyString2117()
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(0, 351)
        Me.ProgressBar.Name = Localization.StringTable.CachedString26321()
        Me.ProgressBar.Size = New System.Drawing.Size(577, 24)
        Me.ProgressBar.TabIndex = 48
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.White
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(-3, 275)
        Me.TitleLabel.Name = Localization.StringTable.CachedString26322()
        Me.TitleLabel.Size = New System.Drawing.Size(578, 101)
        Me.TitleLabel.TabIndex = 49
        Me.TitleLabel.Text = Localization.StringTable.GetCachedString2958()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailLabel
        '
        Me.DetailLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DetailLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.DetailLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailLabel.Location = New System.Drawing.Point(0, 0)
        Me.DetailLabel.Name = Localization.StringTable.CachedString9787()
        Me.DetailLabel.Size = New System.Drawing.Size(577, 26)
        Me.DetailLabel.TabIndex = 50
        Me.DetailLabel.Text = Localization.StringTable.CachedString26262()
        Me.DetailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BodyPanel
        '
        Me.BodyPanel.Controls.Add(Me.CountLabel)
        Me.BodyPanel.Controls.Add(Me.BackButton)
        Me.BodyPanel.Controls.Add(Me.CancelActionButton)
        Me.BodyPanel.Controls.Add(Me.FooterLabel2)
        Me.BodyPanel.Controls.Add(Me.SearchBox)
        Me.BodyPanel.Controls.Add(Me.HintLabel)
        Me.BodyPanel.Controls.Add(Me.CodeBox)
        Me.BodyPanel.Controls.Add(Me.ProgressBar)
        Me.BodyPanel.Controls.Add(Me.ToolbarPanel)
        Me.BodyPanel.Location = New System.Drawing.Point(-1, 29)
        Me.BodyPanel.Name = Localization.StringTable.CachedString26323()
        Me.BodyPanel.Size = New System.Drawing.Size(577, 380)
        Me.BodyPanel.TabIndex = 51
        Me.BodyPanel.Visible = False
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Yellow
        Me.CountLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.Location = New System.Drawing.Point(454, 52)
        Me.CountLabel.Name = Localization.StringTable.CachedString26324()
        Me.CountLabel.Size = New System.Drawing.Size(110, 21)
        Me.CountLabel.TabIndex = 54
        Me.CountLabel.Text = Localization.StringTable.GetCachedString2958()
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BackButton
        '
        Me.BackButton.Location = New System.Drawing.Point(11, 49)
        Me.BackButton.Name = Localization.StringTable.CachedString26325()
        Me.BackButton.Size = New System.Drawing.Size(43, 24)
        Me.BackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.BackButton.TabIndex = 53
        Me.BackButton.Text = Localization.StringTable.CachedString26326()
        Me.BackButton.UseVisualStyleBackColor = True
        Me.BackButton.Visible = False
        '
        'CancelActionButton
        '
        Me.CancelActionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelActionButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelActionButton.Location = New System.Drawing.Point(512, 19)
        Me.CancelActionButton.Name = Localization.StringTable.CachedString26327()
        Me.CancelActionButton.Size = New System.Drawing.Size(53, 26)
        Me.CancelActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.CancelActionButton.TabIndex = 53
        Me.CancelActionButton.Text = Localization.StringTable.CachedString26328()
        Me.CancelActionButton.UseCompatibleTextRendering = True
        Me.CancelActionButton.UseVisualStyleBackColor = False
        '
        'FooterLabel2
        '
        Me.FooterLabel2.AutoSize = True
        Me.FooterLabel2.Location = New System.Drawing.Point(73, 55)
        Me.FooterLabel2.Name = Localization.StringTable.NameText1()
        Me.FooterLabel2.Size = New System.Drawing.Size(37, 14)
        Me.FooterLabel2.TabIndex = 51
        Me.FooterLabel2.Text = Localization.StringTable.CaptionText1()
        '
        'SearchBox
        '
        Me.SearchBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SearchBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.SearchBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchBox.AllowHelp = False
        Me.SearchBox.AllowsNegative = False
        Me.SearchBox.AllowsSpaces = True
        Me.SearchBox.AllowType = False
        Me.SearchBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.SearchBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SearchBox.CharCase = False
        Me.SearchBox.conStr = Nothing
        Me.SearchBox.DecimalsPlaces = CType(0, Short)
        Me.SearchBox.EnableHelpButton = False
        Me.SearchBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBox.ForeColor = System.Drawing.Color.Black
        Me.SearchBox.HasParentCntrl = True
        Me.SearchBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SearchBox.HelpImage = Nothing
        Me.SearchBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SearchBox.InActiveBackColor = System.Drawing.Color.White
        Me.SearchBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.SearchBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchBox.Location = New System.Drawing.Point(128, 49)
        Me.SearchBox.MaxValue = 999999999999999.0R
        Me.SearchBox.MinValue = 0R
        Me.SearchBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CharOnly
        Me.SearchBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Domestic
        Me.SearchBox.Name = Localization.StringTable.Text16135()
        Me.SearchBox.OpenHelpUp = False
        Me.SearchBox.PinCode = False
        Me.SearchBox.Size = New System.Drawing.Size(320, 26)
        Me.SearchBox.TabIndex = 50
        Me.SearchBox.TableName = Localization.StringTable.EmptyText()
        Me.SearchBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(27, 24)
        Me.HintLabel.Name = Localization.StringTable.GetString831()
        Me.HintLabel.Size = New System.Drawing.Size(36, 14)
        Me.HintLabel.TabIndex = 51
        Me.HintLabel.Text = Localization.StringTable.CaptionText2()
        '
        'CodeBox
        '
        Me.CodeBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CodeBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.CodeBox.ActiveForeColor = System.Drawing.Color.Black
        Me.CodeBox.AllowHelp = False
        Me.CodeBox.AllowsNegative = False
        Me.CodeBox.AllowsSpaces = True
        Me.CodeBox.AllowType = False
        Me.CodeBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.CodeBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CodeBox.CharCase = False
        Me.CodeBox.conStr = Nothing
        Me.CodeBox.DecimalsPlaces = CType(0, Short)
        Me.CodeBox.EnableHelpButton = False
        Me.CodeBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeBox.ForeColor = System.Drawing.Color.Black
        Me.CodeBox.HasParentCntrl = True
        Me.CodeBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.CodeBox.HelpImage = Nothing
        Me.CodeBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.CodeBox.InActiveBackColor = System.Drawing.Color.White
        Me.CodeBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.CodeBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CodeBox.Location = New System.Drawing.Point(69, 19)
        Me.CodeBox.MaxValue = 999999999999999.0R
        Me.CodeBox.MinValue = 0R
        Me.CodeBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CharOnly
        Me.CodeBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Domestic
        Me.CodeBox.Name = Localization.StringTable.GetString9267()
        Me.CodeBox.OpenHelpUp = False
        Me.CodeBox.PinCode = False
        Me.CodeBox.Size = New System.Drawing.Size(438, 26)
        Me.CodeBox.TabIndex = 50
        Me.CodeBox.TableName = Localization.StringTable.EmptyText()
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.BackColor = System.Drawing.Color.Lavender
        Me.ToolbarPanel.Controls.Add(Me.CloseButton)
        Me.ToolbarPanel.Controls.Add(Me.MessageLabel)
        Me.ToolbarPanel.Controls.Add(Me.ErrorLabel)
        Me.ToolbarPanel.Controls.Add(Me.UserLabel)
        Me.ToolbarPanel.Controls.Add(Me.StatusLabel)
        Me.ToolbarPanel.Controls.Add(Me.TimeLabel)
        Me.ToolbarPanel.Controls.Add(Me.SpeedLabel)
        Me.ToolbarPanel.Controls.Add(Me.TotalLabel)
        Me.ToolbarPanel.Controls.Add(Me.PercentLabel)
        Me.ToolbarPanel.Controls.Add(Me.ItemLabel)
        Me.ToolbarPanel.Controls.Add(Me.DateLabel)
        Me.ToolbarPanel.Controls.Add(Me.VersionLabel)
        Me.ToolbarPanel.Controls.Add(Me.NoteLabel)
        Me.ToolbarPanel.Controls.Add(Me.PathLabel)
        Me.ToolbarPanel.Controls.Add(Me.SourceLabel)
        Me.ToolbarPanel.Controls.Add(Me.TargetLabel)
        Me.ToolbarPanel.Controls.Add(Me.ResultLabel)
        Me.ToolbarPanel.Controls.Add(Me.HelpLabel)
        Me.ToolbarPanel.Controls.Add(Me.PromptLabel)
        Me.ToolbarPanel.Controls.Add(Me.WarningLabel)
        Me.ToolbarPanel.Controls.Add(Me.SummaryLabel)
        Me.ToolbarPanel.Location = New System.Drawing.Point(-2, 80)
        Me.ToolbarPanel.Name = Localization.StringTable.CachedString26329()
        Me.ToolbarPanel.Size = New System.Drawing.Size(579, 269)
        Me.ToolbarPanel.TabIndex = 74
        Me.ToolbarPanel.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CloseButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Location = New System.Drawing.Point(196, 233)
        Me.CloseButton.Name = Localization.StringTable.GetCachedString11304()
        Me.CloseButton.Size = New System.Drawing.Size(167, 29)
        Me.CloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.CloseButton.TabIndex = 75
        Me.CloseButton.Text = Localization.StringTable.CachedString26330()
        Me.CloseButton.UseCompatibleTextRendering = True
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'MessageLabel
        '
        Me.MessageLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MessageLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MessageLabel.Location = New System.Drawing.Point(210, 266)
        Me.MessageLabel.Name = Localization.StringTable.CachedString26331()
        Me.MessageLabel.Size = New System.Drawing.Size(355, 23)
        Me.MessageLabel.TabIndex = 64
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MessageLabel.UseMnemonic = False
        Me.MessageLabel.Visible = False
        '
        'ErrorLabel
        '
        Me.ErrorLabel.BackColor = System.Drawing.Color.White
        Me.ErrorLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorLabel.ForeColor = System.Drawing.Color.Gray
        Me.ErrorLabel.Location = New System.Drawing.Point(209, 244)
        Me.ErrorLabel.Name = Localization.StringTable.CachedString579()
        Me.ErrorLabel.Size = New System.Drawing.Size(355, 19)
        Me.ErrorLabel.TabIndex = 63
        Me.ErrorLabel.Text = Localization.StringTable.CachedString26332()
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ErrorLabel.Visible = False
        '
        'UserLabel
        '
        Me.UserLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UserLabel.Location = New System.Drawing.Point(209, 194)
        Me.UserLabel.Name = Localization.StringTable.CachedString26333()
        Me.UserLabel.Size = New System.Drawing.Size(356, 23)
        Me.UserLabel.TabIndex = 62
        Me.UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel.UseMnemonic = False
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.White
        Me.StatusLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Gray
        Me.StatusLabel.Location = New System.Drawing.Point(209, 172)
        Me.StatusLabel.Name = Localization.StringTable.CachedString659()
        Me.StatusLabel.Size = New System.Drawing.Size(356, 19)
        Me.StatusLabel.TabIndex = 61
        Me.StatusLabel.Text = Localization.StringTable.CachedString26334()
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimeLabel
        '
        Me.TimeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TimeLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TimeLabel.Location = New System.Drawing.Point(209, 140)
        Me.TimeLabel.Name = Localization.StringTable.CachedString26335()
        Me.TimeLabel.Size = New System.Drawing.Size(356, 23)
        Me.TimeLabel.TabIndex = 60
        Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TimeLabel.UseMnemonic = False
        '
        'SpeedLabel
        '
        Me.SpeedLabel.BackColor = System.Drawing.Color.White
        Me.SpeedLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpeedLabel.ForeColor = System.Drawing.Color.Gray
        Me.SpeedLabel.Location = New System.Drawing.Point(209, 118)
        Me.SpeedLabel.Name = Localization.StringTable.CachedString658()
        Me.SpeedLabel.Size = New System.Drawing.Size(356, 19)
        Me.SpeedLabel.TabIndex = 59
        Me.SpeedLabel.Text = Localization.StringTable.CachedString26336()
        Me.SpeedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TotalLabel.Location = New System.Drawing.Point(13, 194)
        Me.TotalLabel.Name = Localization.StringTable.CachedString26337()
        Me.TotalLabel.Size = New System.Drawing.Size(191, 23)
        Me.TotalLabel.TabIndex = 58
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TotalLabel.UseMnemonic = False
        '
        'PercentLabel
        '
        Me.PercentLabel.BackColor = System.Drawing.Color.White
        Me.PercentLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercentLabel.ForeColor = System.Drawing.Color.Gray
        Me.PercentLabel.Location = New System.Drawing.Point(13, 172)
        Me.PercentLabel.Name = Localization.StringTable.CachedString666()
        Me.PercentLabel.Size = New System.Drawing.Size(191, 19)
        Me.PercentLabel.TabIndex = 57
        Me.PercentLabel.Text = Localization.StringTable.CachedString26338()
        Me.PercentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ItemLabel
        '
        Me.ItemLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ItemLabel.Location = New System.Drawing.Point(13, 266)
        Me.ItemLabel.Name = Localization.StringTable.CachedString26339()
        Me.ItemLabel.Size = New System.Drawing.Size(191, 23)
        Me.ItemLabel.TabIndex = 56
        Me.ItemLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ItemLabel.UseMnemonic = False
        Me.ItemLabel.Visible = False
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.White
        Me.DateLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.Gray
        Me.DateLabel.Location = New System.Drawing.Point(13, 244)
        Me.DateLabel.Name = Localization.StringTable.CachedString664()
        Me.DateLabel.Size = New System.Drawing.Size(191, 19)
        Me.DateLabel.TabIndex = 55
        Me.DateLabel.Text = Localization.StringTable.CachedString26340()
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DateLabel.Visible = False
        '
        'VersionLabel
        '
        Me.VersionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VersionLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.VersionLabel.Location = New System.Drawing.Point(13, 140)
        Me.VersionLabel.Name = Localization.StringTable.CachedString26341()
        Me.VersionLabel.Size = New System.Drawing.Size(191, 23)
        Me.VersionLabel.TabIndex = 54
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VersionLabel.UseMnemonic = False
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.White
        Me.NoteLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.Gray
        Me.NoteLabel.Location = New System.Drawing.Point(13, 118)
        Me.NoteLabel.Name = Localization.StringTable.NameText3()
        Me.NoteLabel.Size = New System.Drawing.Size(191, 19)
        Me.NoteLabel.TabIndex = 53
        Me.NoteLabel.Text = Localization.StringTable.CachedString26342()
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PathLabel
        '
        Me.PathLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PathLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PathLabel.Location = New System.Drawing.Point(406, 89)
        Me.PathLabel.Name = Localization.StringTable.CachedString26343()
        Me.PathLabel.Size = New System.Drawing.Size(159, 23)
        Me.PathLabel.TabIndex = 52
        Me.PathLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PathLabel.UseMnemonic = False
        '
        'SourceLabel
        '
        Me.SourceLabel.BackColor = System.Drawing.Color.White
        Me.SourceLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceLabel.ForeColor = System.Drawing.Color.Gray
        Me.SourceLabel.Location = New System.Drawing.Point(406, 67)
        Me.SourceLabel.Name = Localization.StringTable.CachedString660()
        Me.SourceLabel.Size = New System.Drawing.Size(159, 19)
        Me.SourceLabel.TabIndex = 51
        Me.SourceLabel.Text = Localization.StringTable.CachedString26344()
        Me.SourceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TargetLabel
        '
        Me.TargetLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TargetLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TargetLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TargetLabel.Location = New System.Drawing.Point(209, 89)
        Me.TargetLabel.Name = Localization.StringTable.CachedString26345()
        Me.TargetLabel.Size = New System.Drawing.Size(191, 23)
        Me.TargetLabel.TabIndex = 50
        Me.TargetLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TargetLabel.UseMnemonic = False
        '
        'ResultLabel
        '
        Me.ResultLabel.BackColor = System.Drawing.Color.White
        Me.ResultLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultLabel.ForeColor = System.Drawing.Color.Gray
        Me.ResultLabel.Location = New System.Drawing.Point(209, 67)
        Me.ResultLabel.Name = Localization.StringTable.NameText2()
        Me.ResultLabel.Size = New System.Drawing.Size(191, 19)
        Me.ResultLabel.TabIndex = 49
        Me.ResultLabel.Text = Localization.StringTable.CachedString26346()
        Me.ResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpLabel
        '
        Me.HelpLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HelpLabel.Location = New System.Drawing.Point(12, 89)
        Me.HelpLabel.Name = Localization.StringTable.CachedString26347()
        Me.HelpLabel.Size = New System.Drawing.Size(191, 23)
        Me.HelpLabel.TabIndex = 48
        Me.HelpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HelpLabel.UseMnemonic = False
        '
        'PromptLabel
        '
        Me.PromptLabel.BackColor = System.Drawing.Color.White
        Me.PromptLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PromptLabel.ForeColor = System.Drawing.Color.Gray
        Me.PromptLabel.Location = New System.Drawing.Point(12, 67)
        Me.PromptLabel.Name = Localization.StringTable.NameText4()
        Me.PromptLabel.Size = New System.Drawing.Size(191, 19)
        Me.PromptLabel.TabIndex = 47
        Me.PromptLabel.Text = Localization.StringTable.CachedString26348()
        Me.PromptLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WarningLabel
        '
        Me.WarningLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarningLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.WarningLabel.Location = New System.Drawing.Point(13, 37)
        Me.WarningLabel.Name = Localization.StringTable.CachedString26349()
        Me.WarningLabel.Size = New System.Drawing.Size(553, 23)
        Me.WarningLabel.TabIndex = 46
        Me.WarningLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WarningLabel.UseMnemonic = False
        '
        'SummaryLabel
        '
        Me.SummaryLabel.BackColor = System.Drawing.Color.White
        Me.SummaryLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryLabel.ForeColor = System.Drawing.Color.Gray
        Me.SummaryLabel.Location = New System.Drawing.Point(13, 15)
        Me.SummaryLabel.Name = Localization.StringTable.NameText5()
        Me.SummaryLabel.Size = New System.Drawing.Size(553, 19)
        Me.SummaryLabel.TabIndex = 45
        Me.SummaryLabel.Text = Localization.StringTable.CachedString26350()
        Me.SummaryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RetryButton
        '
        Me.RetryButton.BackColor = System.Drawing.Color.White
        Me.RetryButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetryButton.ForeColor = System.Drawing.Color.Red
        Me.RetryButton.Location = New System.Drawing.Point(546, 0)
        Me.RetryButton.Name = Localization.StringTable.NameText6()
        Me.RetryButton.Size = New System.Drawing.Size(27, 25)
        Me.RetryButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.RetryButton.TabIndex = 54
        Me.RetryButton.Text = Localization.StringTable.CloseGlyphText()
        Me.RetryButton.UseVisualStyleBackColor = False
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.FloralWhite
        Me.FooterPanel.Controls.Add(Me.TypeValueLabel)
        Me.FooterPanel.Controls.Add(Me.CaptionValueLabel)
        Me.FooterPanel.Controls.Add(Me.SubtitleLabel)
        Me.FooterPanel.Controls.Add(Me.NameBox)
        Me.FooterPanel.Controls.Add(Me.EmailLabel)
        Me.FooterPanel.Controls.Add(Me.NotesBox)
        Me.FooterPanel.Controls.Add(Me.OptionOne)
        Me.FooterPanel.Controls.Add(Me.OptionTwo)
        Me.FooterPanel.Controls.Add(Me.FieldLabel)
        Me.FooterPanel.Controls.Add(Me.ClassificationPanel)
        Me.FooterPanel.Controls.Add(Me.SidePanel)
        Me.FooterPanel.Location = New System.Drawing.Point(-1, 29)
        Me.FooterPanel.Name = Localization.StringTable.CachedString26351()
        Me.FooterPanel.Size = New System.Drawing.Size(579, 349)
        Me.FooterPanel.TabIndex = 55
        Me.FooterPanel.Visible = False
        '
        'ClassificationPanel
        '
        Me.ClassificationPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClassificationPanel.Controls.Add(Me.ItemTypeCombo)
        Me.ClassificationPanel.Controls.Add(Me.ItemClassCombo)
        Me.ClassificationPanel.Controls.Add(Me.ItemCategoryCombo)
        Me.ClassificationPanel.Controls.Add(Me.ComboCaptionLabel)
        Me.ClassificationPanel.Controls.Add(Me.HeaderLabel)
        Me.ClassificationPanel.Controls.Add(Me.FooterLabel)
        Me.ClassificationPanel.Controls.Add(Me.StatusUpdateButton)
        Me.ClassificationPanel.Controls.Add(Me.ProgressLabel)
        Me.ClassificationPanel.Controls.Add(Me.TrackStatusGrid)
        Me.ClassificationPanel.Location = New System.Drawing.Point(0, 63)
        Me.ClassificationPanel.Name = Localization.StringTable.CachedString26352()
        Me.ClassificationPanel.Size = New System.Drawing.Size(579, 284)
        Me.ClassificationPanel.TabIndex = 73
        Me.ClassificationPanel.Visible = False
        '
        'ItemTypeCombo
        '
        Me.ItemTypeCombo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ItemTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ItemTypeCombo.ForeColor = System.Drawing.Color.Black
        Me.ItemTypeCombo.FormattingEnabled = True
        Me.ItemTypeCombo.Items.AddRange(New Object() {Localization.StringTable.DecodedText3051(), Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.ItemTypeCombo.Location = New System.Drawing.Point(378, 256)
        Me.ItemTypeCombo.Name = Localization.StringTable.CachedString26353()
        Me.ItemTypeCombo.Size = New System.Drawing.Size(87, 22)
        Me.ItemTypeCombo.TabIndex = 5
        Me.ItemTypeCombo.TabStop = False
        '
        'ItemClassCombo
        '
        Me.ItemClassCombo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ItemClassCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ItemClassCombo.ForeColor = System.Drawing.Color.Black
        Me.ItemClassCombo.FormattingEnabled = True
        Me.ItemClassCombo.Items.AddRange(New Object() {Localization.StringTable.DecodedText3051(), Localization.StringTable.CachedString26354(), Localization.StringTable.CachedString26355(), Localization.StringTable.CachedString26356(), Localization.StringTable.CachedString26357(), Localization.StringTable.CachedString26358(), Localization.StringTable.CachedString26359(), Localization.StringTable.CachedString26360(), Localization.StringTable.CachedString26361(), Localization.StringTable.CachedString26362()})
        Me.ItemClassCombo.Location = New System.Drawing.Point(219, 256)
        Me.ItemClassCombo.Name = Localization.StringTable.CachedString26363()
        Me.ItemClassCombo.Size = New System.Drawing.Size(87, 22)
        Me.ItemClassCombo.TabIndex = 4
        Me.ItemClassCombo.TabStop = False
        '
        'ItemCategoryCombo
        '
        Me.ItemCategoryCombo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ItemCategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ItemCategoryCombo.ForeColor = System.Drawing.Color.Black
        Me.ItemCategoryCombo.FormattingEnabled = True
        Me.ItemCategoryCombo.Items.AddRange(New Object() {Localization.StringTable.DecodedText3051(), Localization.StringTable.GetString9244(), Localization.StringTable.GetString9251(), Localization.StringTable.GetString10297(), Localization.StringTable.CachedString26364(), Localization.StringTable.LookupString16908(), Localization.StringTable.CachedString26365(), Localization.StringTable.CachedString9704(), Localization.StringTable.CachedString9706()})
        Me.ItemCategoryCombo.Location = New System.Drawing.Point(90, 256)
        Me.ItemCategoryCombo.Name = Localization.StringTable.CachedString26366()
        Me.ItemCategoryCombo.Size = New System.Drawing.Size(87, 22)
        Me.ItemCategoryCombo.TabIndex = 3
        Me.ItemCategoryCombo.TabStop = False
        '
        'ComboCaptionLabel
        '
        Me.ComboCaptionLabel.AutoSize = True
        Me.ComboCaptionLabel.Location = New System.Drawing.Point(309, 260)
        Me.ComboCaptionLabel.Name = Localization.StringTable.NameText7()
        Me.ComboCaptionLabel.Size = New System.Drawing.Size(66, 14)
        Me.ComboCaptionLabel.TabIndex = 58
        Me.ComboCaptionLabel.Text = Localization.StringTable.CachedString26367()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(180, 260)
        Me.HeaderLabel.Name = Localization.StringTable.CachedString523()
        Me.HeaderLabel.Size = New System.Drawing.Size(36, 14)
        Me.HeaderLabel.TabIndex = 58
        Me.HeaderLabel.Text = Localization.StringTable.CachedString484()
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Location = New System.Drawing.Point(6, 261)
        Me.FooterLabel.Name = Localization.StringTable.CachedString411()
        Me.FooterLabel.Size = New System.Drawing.Size(76, 14)
        Me.FooterLabel.TabIndex = 58
        Me.FooterLabel.Text = Localization.StringTable.CachedString26368()
        '
        'StatusUpdateButton
        '
        Me.StatusUpdateButton.Location = New System.Drawing.Point(487, 3)
        Me.StatusUpdateButton.Name = Localization.StringTable.CachedString26369()
        Me.StatusUpdateButton.Size = New System.Drawing.Size(81, 22)
        Me.StatusUpdateButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.StatusUpdateButton.TabIndex = 2
        Me.StatusUpdateButton.Text = Localization.StringTable.CachedString26370()
        Me.StatusUpdateButton.UseVisualStyleBackColor = True
        '
        'ProgressLabel
        '
        Me.ProgressLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ProgressLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLabel.ForeColor = System.Drawing.Color.Maroon
        Me.ProgressLabel.Location = New System.Drawing.Point(-2, 3)
        Me.ProgressLabel.Name = Localization.StringTable.NameText8()
        Me.ProgressLabel.Size = New System.Drawing.Size(576, 23)
        Me.ProgressLabel.TabIndex = 68
        Me.ProgressLabel.Text = Localization.StringTable.CachedString26371()
        Me.ProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackStatusGrid
        '
        Me.TrackStatusGrid.AllowUserToAddRows = False
        Me.TrackStatusGrid.AllowUserToDeleteRows = False
        Me.TrackStatusGrid.AllowUserToOrderColumns = True
        Me.TrackStatusGrid.AllowUserToResizeColumns = False
        Me.TrackStatusGrid.AllowUserToResizeRows = False
        Me.TrackStatusGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.TrackStatusGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TrackStatusGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MonthIdColumn, Me.ArnColumn, Me.ReturnTypeColumn, Me.FinYearColumn, Me.TaxPeriodColumn, Me.DtoFileColumn, Me.StatusColumn, Me.MdoFileColumn})
        Me.TrackStatusGrid.GridColor = System.Drawing.Color.Gray
        Me.TrackStatusGrid.Location = New System.Drawing.Point(-3, 31)
        Me.TrackStatusGrid.MultiSelect = False
        Me.TrackStatusGrid.Name = Localization.StringTable.CachedString26372()
        Me.TrackStatusGrid.ReadOnly = True
        Me.TrackStatusGrid.RowHeadersVisible = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrackStatusGrid.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TrackStatusGrid.Size = New System.Drawing.Size(580, 221)
        Me.TrackStatusGrid.TabIndex = 1
        '
        'MonthIdColumn
        '
        Me.MonthIdColumn.HeaderText = Localization.StringTable.CachedString26373()
        Me.MonthIdColumn.Name = Localization.StringTable.CachedString26374()
        Me.MonthIdColumn.ReadOnly = True
        Me.MonthIdColumn.Visible = False
        Me.MonthIdColumn.Width = 30
        '
        'ArnColumn
        '
        Me.ArnColumn.HeaderText = Localization.StringTable.GetCachedString9572()
        Me.ArnColumn.Name = Localization.StringTable.CachedString26375()
        Me.ArnColumn.ReadOnly = True
        '
        'ReturnTypeColumn
        '
        Me.ReturnTypeColumn.HeaderText = Localization.StringTable.GetCachedString9422()
        Me.ReturnTypeColumn.Name = Localization.StringTable.CachedString26376()
        Me.ReturnTypeColumn.ReadOnly = True
        '
        'FinYearColumn
        '
        Me.FinYearColumn.HeaderText = Localization.StringTable.GetString22648()
        Me.FinYearColumn.Name = Localization.StringTable.CachedString26377()
        Me.FinYearColumn.ReadOnly = True
        '
        'TaxPeriodColumn
        '
        Me.TaxPeriodColumn.HeaderText = Localization.StringTable.CachedString26378()
        Me.TaxPeriodColumn.Name = Localization.StringTable.CachedString26379()
        Me.TaxPeriodColumn.ReadOnly = True
        '
        'DtoFileColumn
        '
        Me.DtoFileColumn.HeaderText = Localization.StringTable.CachedString26380()
        Me.DtoFileColumn.Name = Localization.StringTable.CachedString26381()
        Me.DtoFileColumn.ReadOnly = True
        '
        'StatusColumn
        '
        Me.StatusColumn.HeaderText = Localization.StringTable.GetCachedString2873()
        Me.StatusColumn.Name = Localization.StringTable.CachedString26382()
        Me.StatusColumn.ReadOnly = True
        '
        'MdoFileColumn
        '
        Me.MdoFileColumn.HeaderText = Localization.StringTable.CachedString26383()
        Me.MdoFileColumn.Name = Localization.StringTable.CachedString26384()
        Me.MdoFileColumn.ReadOnly = True
        '
        'TypeValueLabel
        '
        Me.TypeValueLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TypeValueLabel.Location = New System.Drawing.Point(215, 34)
        Me.TypeValueLabel.Name = Localization.StringTable.CachedString26385()
        Me.TypeValueLabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TypeValueLabel.Size = New System.Drawing.Size(183, 20)
        Me.TypeValueLabel.TabIndex = 71
        Me.TypeValueLabel.Text = Localization.StringTable.CaptionText1()
        Me.TypeValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CaptionValueLabel
        '
        Me.CaptionValueLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionValueLabel.Location = New System.Drawing.Point(215, 10)
        Me.CaptionValueLabel.Name = Localization.StringTable.CachedString26386()
        Me.CaptionValueLabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.CaptionValueLabel.Size = New System.Drawing.Size(358, 17)
        Me.CaptionValueLabel.TabIndex = 72
        Me.CaptionValueLabel.Text = Localization.StringTable.CaptionText2()
        Me.CaptionValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Location = New System.Drawing.Point(5, 37)
        Me.SubtitleLabel.Name = Localization.StringTable.CachedString26387()
        Me.SubtitleLabel.Size = New System.Drawing.Size(66, 14)
        Me.SubtitleLabel.TabIndex = 66
        Me.SubtitleLabel.Text = Localization.StringTable.LazyString25773()
        '
        'NameBox
        '
        Me.NameBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.NameBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.NameBox.ActiveForeColor = System.Drawing.Color.Black
        Me.NameBox.AllowHelp = False
        Me.NameBox.AllowsNegative = False
        Me.NameBox.AllowsSpaces = True
        Me.NameBox.AllowType = False
        Me.NameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.NameBox.CharCase = True
        Me.NameBox.conStr = Nothing
        Me.NameBox.DecimalsPlaces = CType(0, Short)
        Me.NameBox.EnableHelpButton = False
        Me.NameBox.ForeColor = System.Drawing.Color.Black
        Me.NameBox.HasParentCntrl = True
        Me.NameBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.NameBox.HelpImage = Nothing
        Me.NameBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.NameBox.InActiveBackColor = System.Drawing.Color.White
        Me.NameBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.NameBox.InActiveForeColor = System.Drawing.Color.Black
        Me.NameBox.Location = New System.Drawing.Point(76, 34)
        Me.NameBox.MaxValue = 999999999999999.0R
        Me.NameBox.MinValue = 0R
        Me.NameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CharOnly
        Me.NameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Domestic
        Me.NameBox.Name = Localization.StringTable.Text16136()
        Me.NameBox.OpenHelpUp = False
        Me.NameBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.NameBox.PinCode = False
        Me.NameBox.Size = New System.Drawing.Size(133, 20)
        Me.NameBox.TabIndex = 65
        Me.NameBox.TableName = Localization.StringTable.EmptyText()
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Location = New System.Drawing.Point(5, 11)
        Me.EmailLabel.Name = Localization.StringTable.CachedString26388()
        Me.EmailLabel.Size = New System.Drawing.Size(63, 14)
        Me.EmailLabel.TabIndex = 64
        Me.EmailLabel.Text = Localization.StringTable.CachedString26389()
        '
        'NotesBox
        '
        Me.NotesBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.NotesBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.NotesBox.ActiveForeColor = System.Drawing.Color.Black
        Me.NotesBox.AllowHelp = False
        Me.NotesBox.AllowsNegative = False
        Me.NotesBox.AllowsSpaces = True
        Me.NotesBox.AllowType = False
        Me.NotesBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.NotesBox.CharCase = True
        Me.NotesBox.conStr = Nothing
        Me.NotesBox.DecimalsPlaces = CType(0, Short)
        Me.NotesBox.EnableHelpButton = False
        Me.NotesBox.ForeColor = System.Drawing.Color.Black
        Me.NotesBox.HasParentCntrl = True
        Me.NotesBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.NotesBox.HelpImage = Nothing
        Me.NotesBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.NotesBox.InActiveBackColor = System.Drawing.Color.White
        Me.NotesBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!)
        Me.NotesBox.InActiveForeColor = System.Drawing.Color.Black
        Me.NotesBox.Location = New System.Drawing.Point(76, 8)
        Me.NotesBox.MaxValue = 999999999999999.0R
        Me.NotesBox.MinValue = 0R
        Me.NotesBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CharOnly
        Me.NotesBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Domestic
        Me.NotesBox.Name = Localization.StringTable.Text16137()
        Me.NotesBox.OpenHelpUp = False
        Me.NotesBox.PinCode = False
        Me.NotesBox.Size = New System.Drawing.Size(133, 20)
        Me.NotesBox.TabIndex = 63
        Me.NotesBox.TableName = Localization.StringTable.EmptyText()
        '
        'OptionOne
        '
        Me.OptionOne.AutoSize = True
        Me.OptionOne.BackColor = System.Drawing.Color.White
        Me.OptionOne.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionOne.Location = New System.Drawing.Point(524, 35)
        Me.OptionOne.Name = Localization.StringTable.CachedString26390()
        Me.OptionOne.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.OptionOne.Size = New System.Drawing.Size(41, 18)
        Me.OptionOne.TabIndex = 68
        Me.OptionOne.TabStop = True
        Me.OptionOne.Text = Localization.StringTable.OptionOneText()
        Me.OptionOne.UseVisualStyleBackColor = False
        '
        'OptionTwo
        '
        Me.OptionTwo.AutoSize = True
        Me.OptionTwo.BackColor = System.Drawing.Color.White
        Me.OptionTwo.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionTwo.Location = New System.Drawing.Point(477, 35)
        Me.OptionTwo.Name = Localization.StringTable.CachedString26391()
        Me.OptionTwo.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.OptionTwo.Size = New System.Drawing.Size(47, 18)
        Me.OptionTwo.TabIndex = 68
        Me.OptionTwo.TabStop = True
        Me.OptionTwo.Text = Localization.StringTable.GetString869()
        Me.OptionTwo.UseVisualStyleBackColor = False
        '
        'FieldLabel
        '
        Me.FieldLabel.BackColor = System.Drawing.Color.White
        Me.FieldLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FieldLabel.Location = New System.Drawing.Point(404, 35)
        Me.FieldLabel.Name = Localization.StringTable.CachedString606()
        Me.FieldLabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.FieldLabel.Size = New System.Drawing.Size(162, 19)
        Me.FieldLabel.TabIndex = 60
        Me.FieldLabel.Text = Localization.StringTable.CachedString26392()
        Me.FieldLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SidePanel
        '
        Me.SidePanel.BackColor = System.Drawing.Color.White
        Me.SidePanel.Controls.Add(Me.HelpActionButton)
        Me.SidePanel.Controls.Add(Me.SaveButton)
        Me.SidePanel.Controls.Add(Me.ApplyButton)
        Me.SidePanel.Controls.Add(Me.ResetButton)
        Me.SidePanel.Controls.Add(Me.NewEntryButton)
        Me.SidePanel.Controls.Add(Me.ReportPanel)
        Me.SidePanel.Controls.Add(Me.HistoryPanel)
        Me.SidePanel.Controls.Add(Me.SummaryPanel)
        Me.SidePanel.Controls.Add(Me.LogPanel)
        Me.SidePanel.Location = New System.Drawing.Point(0, 63)
        Me.SidePanel.Name = Localization.StringTable.CachedString26393()
        Me.SidePanel.Size = New System.Drawing.Size(577, 286)
        Me.SidePanel.TabIndex = 67
        Me.SidePanel.Visible = False
        '
        'HelpActionButton
        '
        Me.HelpActionButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpActionButton.Location = New System.Drawing.Point(335, 2)
        Me.HelpActionButton.Name = Localization.StringTable.CachedString26394()
        Me.HelpActionButton.Size = New System.Drawing.Size(112, 26)
        Me.HelpActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.HelpActionButton.TabIndex = 69
        Me.HelpActionButton.Text = Localization.StringTable.CachedString26395()
        Me.HelpActionButton.UseMnemonic = False
        Me.HelpActionButton.UseVisualStyleBackColor = False
        '
        'SaveButton
        '
        Me.SaveButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.Location = New System.Drawing.Point(138, 2)
        Me.SaveButton.Name = Localization.StringTable.CachedString26396()
        Me.SaveButton.Size = New System.Drawing.Size(125, 26)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.SaveButton.TabIndex = 69
        Me.SaveButton.Text = Localization.StringTable.CachedString26397()
        Me.SaveButton.UseMnemonic = False
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.Color.Honeydew
        Me.ApplyButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ApplyButton.Location = New System.Drawing.Point(467, 2)
        Me.ApplyButton.Name = Localization.StringTable.CachedString26398()
        Me.ApplyButton.Size = New System.Drawing.Size(106, 26)
        Me.ApplyButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.ApplyButton.TabIndex = 67
        Me.ApplyButton.Text = Localization.StringTable.CachedString26399()
        Me.ApplyButton.UseMnemonic = False
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'ResetButton
        '
        Me.ResetButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(269, 2)
        Me.ResetButton.Name = Localization.StringTable.CachedString26400()
        Me.ResetButton.Size = New System.Drawing.Size(60, 26)
        Me.ResetButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.ResetButton.TabIndex = 54
        Me.ResetButton.Text = Localization.StringTable.CachedString26401()
        Me.ResetButton.UseMnemonic = False
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'NewEntryButton
        '
        Me.NewEntryButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewEntryButton.Location = New System.Drawing.Point(8, 2)
        Me.NewEntryButton.Name = Localization.StringTable.CachedString26402()
        Me.NewEntryButton.Size = New System.Drawing.Size(125, 26)
        Me.NewEntryButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.NewEntryButton.TabIndex = 61
        Me.NewEntryButton.Text = Localization.StringTable.CachedString26403()
        Me.NewEntryButton.UseMnemonic = False
        Me.NewEntryButton.UseVisualStyleBackColor = False
        '
        'ReportPanel
        '
        Me.ReportPanel.Controls.Add(Me.ReportTitleLabel)
        Me.ReportPanel.Controls.Add(Me.ReportGrid)
        Me.ReportPanel.Location = New System.Drawing.Point(0, 30)
        Me.ReportPanel.Name = Localization.StringTable.CachedString26404()
        Me.ReportPanel.Size = New System.Drawing.Size(577, 256)
        Me.ReportPanel.TabIndex = 61
        Me.ReportPanel.Visible = False
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReportTitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportTitleLabel.ForeColor = System.Drawing.Color.Black
        Me.ReportTitleLabel.Location = New System.Drawing.Point(6, 16)
        Me.ReportTitleLabel.Name = Localization.StringTable.NameText9()
        Me.ReportTitleLabel.Size = New System.Drawing.Size(567, 20)
        Me.ReportTitleLabel.TabIndex = 59
        Me.ReportTitleLabel.Text = Localization.StringTable.CachedString26397()
        Me.ReportTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReportGrid
        '
        Me.ReportGrid.AllowUserToAddRows = False
        Me.ReportGrid.AllowUserToDeleteRows = False
        Me.ReportGrid.AllowUserToOrderColumns = True
        Me.ReportGrid.AllowUserToResizeColumns = False
        Me.ReportGrid.AllowUserToResizeRows = False
        Me.ReportGrid.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.ReportGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ReportGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReportColumn1, Me.ReportColumn2, Me.ReportColumn3})
        Me.ReportGrid.GridColor = System.Drawing.Color.Gainsboro
        Me.ReportGrid.Location = New System.Drawing.Point(7, 39)
        Me.ReportGrid.Name = Localization.StringTable.CachedString26405()
        Me.ReportGrid.ReadOnly = True
        Me.ReportGrid.RowHeadersVisible = False
        Me.ReportGrid.Size = New System.Drawing.Size(565, 210)
        Me.ReportGrid.TabIndex = 0
        '
        'ReportColumn1
        '
        Me.ReportColumn1.HeaderText = Localization.StringTable.CaptionText4()
        Me.ReportColumn1.Name = Localization.StringTable.CachedString26406()
        Me.ReportColumn1.ReadOnly = True
        '
        'ReportColumn2
        '
        Me.ReportColumn2.HeaderText = Localization.StringTable.CachedString26407()
        Me.ReportColumn2.Name = Localization.StringTable.CachedString26408()
        Me.ReportColumn2.ReadOnly = True
        Me.ReportColumn2.Width = 200
        '
        'ReportColumn3
        '
        Me.ReportColumn3.HeaderText = Localization.StringTable.GetString13295()
        Me.ReportColumn3.Name = Localization.StringTable.CachedString26409()
        Me.ReportColumn3.ReadOnly = True
        Me.ReportColumn3.Width = 240
        '
        'HistoryPanel
        '
        Me.HistoryPanel.Controls.Add(Me.HistoryNextButton)
        Me.HistoryPanel.Controls.Add(Me.HistoryTitleLabel)
        Me.HistoryPanel.Controls.Add(Me.HistoryGrid)
        Me.HistoryPanel.Controls.Add(Me.HistoryBackButton)
        Me.HistoryPanel.Location = New System.Drawing.Point(0, 30)
        Me.HistoryPanel.Name = Localization.StringTable.CachedString26410()
        Me.HistoryPanel.Size = New System.Drawing.Size(577, 256)
        Me.HistoryPanel.TabIndex = 59
        Me.HistoryPanel.Visible = False
        '
        'HistoryNextButton
        '
        Me.HistoryNextButton.BackColor = System.Drawing.Color.Honeydew
        Me.HistoryNextButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoryNextButton.Location = New System.Drawing.Point(138, 5)
        Me.HistoryNextButton.Name = Localization.StringTable.CachedString26411()
        Me.HistoryNextButton.Size = New System.Drawing.Size(125, 26)
        Me.HistoryNextButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.HistoryNextButton.TabIndex = 60
        Me.HistoryNextButton.Text = Localization.StringTable.CachedString26412()
        Me.HistoryNextButton.UseVisualStyleBackColor = False
        '
        'HistoryTitleLabel
        '
        Me.HistoryTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HistoryTitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoryTitleLabel.ForeColor = System.Drawing.Color.Black
        Me.HistoryTitleLabel.Location = New System.Drawing.Point(9, 34)
        Me.HistoryTitleLabel.Name = Localization.StringTable.CachedString26413()
        Me.HistoryTitleLabel.Size = New System.Drawing.Size(560, 20)
        Me.HistoryTitleLabel.TabIndex = 59
        Me.HistoryTitleLabel.Text = Localization.StringTable.CachedString26414()
        Me.HistoryTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToDeleteRows = False
        Me.HistoryGrid.AllowUserToOrderColumns = True
        Me.HistoryGrid.AllowUserToResizeColumns = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HistoryColumn1, Me.HistoryColumn2, Me.HistoryColumn3})
        Me.HistoryGrid.GridColor = System.Drawing.Color.Gainsboro
        Me.HistoryGrid.Location = New System.Drawing.Point(9, 60)
        Me.HistoryGrid.Name = Localization.StringTable.CachedString26415()
        Me.HistoryGrid.ReadOnly = True
        Me.HistoryGrid.RowHeadersVisible = False
        Me.HistoryGrid.Size = New System.Drawing.Size(560, 190)
        Me.HistoryGrid.TabIndex = 0
        '
        'HistoryColumn1
        '
        Me.HistoryColumn1.HeaderText = Localization.StringTable.CaptionText3()
        Me.HistoryColumn1.Name = Localization.StringTable.CachedString26273()
        Me.HistoryColumn1.ReadOnly = True
        Me.HistoryColumn1.Width = 200
        '
        'HistoryColumn2
        '
        Me.HistoryColumn2.HeaderText = Localization.StringTable.StringAt6457()
        Me.HistoryColumn2.Name = Localization.StringTable.CachedString26416()
        Me.HistoryColumn2.ReadOnly = True
        '
        'HistoryColumn3
        '
        Me.HistoryColumn3.HeaderText = Localization.StringTable.LookupString15471()
        Me.HistoryColumn3.Name = Localization.StringTable.CachedString26417()
        Me.HistoryColumn3.ReadOnly = True
        Me.HistoryColumn3.Width = 155
        '
        'HistoryBackButton
        '
        Me.HistoryBackButton.BackColor = System.Drawing.Color.Honeydew
        Me.HistoryBackButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoryBackButton.Location = New System.Drawing.Point(8, 5)
        Me.HistoryBackButton.Name = Localization.StringTable.CachedString26418()
        Me.HistoryBackButton.Size = New System.Drawing.Size(125, 26)
        Me.HistoryBackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.HistoryBackButton.TabIndex = 60
        Me.HistoryBackButton.Text = Localization.StringTable.CachedString26419()
        Me.HistoryBackButton.UseVisualStyleBackColor = False
        '
        'SummaryPanel
        '
        Me.SummaryPanel.BackColor = System.Drawing.Color.Ivory
        Me.SummaryPanel.Controls.Add(Me.SummaryListGrid)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel1)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel2)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel3)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel4)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel5)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel6)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel7)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel8)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel9)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel10)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel11)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel12)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel13)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel14)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel15)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel16)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel17)
        Me.SummaryPanel.Controls.Add(Me.InfoLabel18)
        Me.SummaryPanel.Controls.Add(Me.DetailGrid)
        Me.SummaryPanel.Location = New System.Drawing.Point(0, 30)
        Me.SummaryPanel.Name = Localization.StringTable.CachedString26420()
        Me.SummaryPanel.Size = New System.Drawing.Size(577, 256)
        Me.SummaryPanel.TabIndex = 66
        '
        'SummaryListGrid
        '
        Me.SummaryListGrid.AllowUserToAddRows = False
        Me.SummaryListGrid.AllowUserToDeleteRows = False
        Me.SummaryListGrid.AllowUserToOrderColumns = True
        Me.SummaryListGrid.AllowUserToResizeColumns = False
        Me.SummaryListGrid.AllowUserToResizeRows = False
        Me.SummaryListGrid.BackgroundColor = System.Drawing.Color.Azure
        Me.SummaryListGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SummaryListColumn})
        Me.SummaryListGrid.Location = New System.Drawing.Point(341, 146)
        Me.SummaryListGrid.Name = Localization.StringTable.CachedString26421()
        Me.SummaryListGrid.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryListGrid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.SummaryListGrid.Size = New System.Drawing.Size(224, 110)
        Me.SummaryListGrid.TabIndex = 67
        '
        'SummaryListColumn
        '
        Me.SummaryListColumn.HeaderText = Localization.StringTable.CachedString26422()
        Me.SummaryListColumn.Name = Localization.StringTable.CachedString26423()
        Me.SummaryListColumn.Width = 200
        '
        'InfoLabel1
        '
        Me.InfoLabel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel1.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel1.Location = New System.Drawing.Point(310, 96)
        Me.InfoLabel1.Name = Localization.StringTable.NameText10()
        Me.InfoLabel1.Size = New System.Drawing.Size(114, 19)
        Me.InfoLabel1.TabIndex = 64
        Me.InfoLabel1.Text = Localization.StringTable.GetCachedString2873()
        Me.InfoLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel2
        '
        Me.InfoLabel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel2.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel2.Location = New System.Drawing.Point(171, 96)
        Me.InfoLabel2.Name = Localization.StringTable.NameText11()
        Me.InfoLabel2.Size = New System.Drawing.Size(133, 19)
        Me.InfoLabel2.TabIndex = 65
        Me.InfoLabel2.Text = Localization.StringTable.CachedString26424()
        Me.InfoLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel3
        '
        Me.InfoLabel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel3.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel3.Location = New System.Drawing.Point(12, 96)
        Me.InfoLabel3.Name = Localization.StringTable.NameText12()
        Me.InfoLabel3.Size = New System.Drawing.Size(154, 19)
        Me.InfoLabel3.TabIndex = 62
        Me.InfoLabel3.Text = Localization.StringTable.CachedString26334()
        Me.InfoLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel4
        '
        Me.InfoLabel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel4.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel4.Location = New System.Drawing.Point(428, 5)
        Me.InfoLabel4.Name = Localization.StringTable.NameText13()
        Me.InfoLabel4.Size = New System.Drawing.Size(135, 19)
        Me.InfoLabel4.TabIndex = 63
        Me.InfoLabel4.Text = Localization.StringTable.CachedString26342()
        Me.InfoLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel5
        '
        Me.InfoLabel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel5.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel5.Location = New System.Drawing.Point(428, 50)
        Me.InfoLabel5.Name = Localization.StringTable.NameText14()
        Me.InfoLabel5.Size = New System.Drawing.Size(135, 19)
        Me.InfoLabel5.TabIndex = 61
        Me.InfoLabel5.Text = Localization.StringTable.CachedString26344()
        Me.InfoLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel6
        '
        Me.InfoLabel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel6.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel6.Location = New System.Drawing.Point(171, 50)
        Me.InfoLabel6.Name = Localization.StringTable.NameText15()
        Me.InfoLabel6.Size = New System.Drawing.Size(251, 19)
        Me.InfoLabel6.TabIndex = 60
        Me.InfoLabel6.Text = Localization.StringTable.CachedString26425()
        Me.InfoLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel7
        '
        Me.InfoLabel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel7.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel7.Location = New System.Drawing.Point(428, 96)
        Me.InfoLabel7.Name = Localization.StringTable.NameText16()
        Me.InfoLabel7.Size = New System.Drawing.Size(135, 19)
        Me.InfoLabel7.TabIndex = 59
        Me.InfoLabel7.Text = Localization.StringTable.CachedString26426()
        Me.InfoLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel8
        '
        Me.InfoLabel8.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel8.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel8.Location = New System.Drawing.Point(428, 119)
        Me.InfoLabel8.Name = Localization.StringTable.CachedString26427()
        Me.InfoLabel8.Size = New System.Drawing.Size(135, 19)
        Me.InfoLabel8.TabIndex = 59
        Me.InfoLabel8.Text = Localization.StringTable.CachedString26426()
        Me.InfoLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel9
        '
        Me.InfoLabel9.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel9.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel9.Location = New System.Drawing.Point(310, 119)
        Me.InfoLabel9.Name = Localization.StringTable.GetCachedString2957()
        Me.InfoLabel9.Size = New System.Drawing.Size(114, 19)
        Me.InfoLabel9.TabIndex = 59
        Me.InfoLabel9.Text = Localization.StringTable.CachedString26428()
        Me.InfoLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel10
        '
        Me.InfoLabel10.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel10.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel10.Location = New System.Drawing.Point(171, 119)
        Me.InfoLabel10.Name = Localization.StringTable.CachedString26429()
        Me.InfoLabel10.Size = New System.Drawing.Size(133, 19)
        Me.InfoLabel10.TabIndex = 59
        Me.InfoLabel10.Text = Localization.StringTable.CachedString26424()
        Me.InfoLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel11
        '
        Me.InfoLabel11.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel11.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel11.Location = New System.Drawing.Point(12, 119)
        Me.InfoLabel11.Name = Localization.StringTable.CachedString26430()
        Me.InfoLabel11.Size = New System.Drawing.Size(154, 19)
        Me.InfoLabel11.TabIndex = 59
        Me.InfoLabel11.Text = Localization.StringTable.CachedString26334()
        Me.InfoLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel12
        '
        Me.InfoLabel12.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel12.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel12.Location = New System.Drawing.Point(428, 28)
        Me.InfoLabel12.Name = Localization.StringTable.NameText17()
        Me.InfoLabel12.Size = New System.Drawing.Size(135, 19)
        Me.InfoLabel12.TabIndex = 59
        Me.InfoLabel12.Text = Localization.StringTable.CachedString26342()
        Me.InfoLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel13
        '
        Me.InfoLabel13.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel13.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel13.Location = New System.Drawing.Point(428, 74)
        Me.InfoLabel13.Name = Localization.StringTable.CachedString26431()
        Me.InfoLabel13.Size = New System.Drawing.Size(135, 19)
        Me.InfoLabel13.TabIndex = 59
        Me.InfoLabel13.Text = Localization.StringTable.CachedString26432()
        Me.InfoLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel14
        '
        Me.InfoLabel14.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel14.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel14.Location = New System.Drawing.Point(171, 74)
        Me.InfoLabel14.Name = Localization.StringTable.CachedString26433()
        Me.InfoLabel14.Size = New System.Drawing.Size(251, 19)
        Me.InfoLabel14.TabIndex = 59
        Me.InfoLabel14.Text = Localization.StringTable.CachedString26434()
        Me.InfoLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel15
        '
        Me.InfoLabel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel15.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel15.Location = New System.Drawing.Point(12, 50)
        Me.InfoLabel15.Name = Localization.StringTable.CachedString497()
        Me.InfoLabel15.Size = New System.Drawing.Size(154, 19)
        Me.InfoLabel15.TabIndex = 59
        Me.InfoLabel15.Text = Localization.StringTable.CaptionText1()
        Me.InfoLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel16
        '
        Me.InfoLabel16.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel16.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel16.Location = New System.Drawing.Point(12, 28)
        Me.InfoLabel16.Name = Localization.StringTable.CachedString26435()
        Me.InfoLabel16.Size = New System.Drawing.Size(410, 19)
        Me.InfoLabel16.TabIndex = 59
        Me.InfoLabel16.Text = Localization.StringTable.CaptionText2()
        Me.InfoLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel17
        '
        Me.InfoLabel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel17.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel17.Location = New System.Drawing.Point(12, 5)
        Me.InfoLabel17.Name = Localization.StringTable.CachedString500()
        Me.InfoLabel17.Size = New System.Drawing.Size(410, 19)
        Me.InfoLabel17.TabIndex = 59
        Me.InfoLabel17.Text = Localization.StringTable.CaptionText3()
        Me.InfoLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoLabel18
        '
        Me.InfoLabel18.BackColor = System.Drawing.Color.Honeydew
        Me.InfoLabel18.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel18.Location = New System.Drawing.Point(12, 74)
        Me.InfoLabel18.Name = Localization.StringTable.CachedString5339()
        Me.InfoLabel18.Size = New System.Drawing.Size(154, 19)
        Me.InfoLabel18.TabIndex = 59
        Me.InfoLabel18.Text = Localization.StringTable.CaptionText1()
        Me.InfoLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToAddRows = False
        Me.DetailGrid.AllowUserToDeleteRows = False
        Me.DetailGrid.AllowUserToOrderColumns = True
        Me.DetailGrid.AllowUserToResizeColumns = False
        Me.DetailGrid.AllowUserToResizeRows = False
        Me.DetailGrid.BackgroundColor = System.Drawing.Color.GhostWhite
        Me.DetailGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DetailColumn})
        Me.DetailGrid.GridColor = System.Drawing.Color.Gray
        Me.DetailGrid.Location = New System.Drawing.Point(11, 146)
        Me.DetailGrid.MultiSelect = False
        Me.DetailGrid.Name = Localization.StringTable.CachedString26436()
        Me.DetailGrid.ReadOnly = True
        Me.DetailGrid.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailGrid.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DetailGrid.Size = New System.Drawing.Size(324, 110)
        Me.DetailGrid.TabIndex = 66
        '
        'DetailColumn
        '
        Me.DetailColumn.HeaderText = Localization.StringTable.CachedString26437()
        Me.DetailColumn.Name = Localization.StringTable.CachedString26438()
        Me.DetailColumn.ReadOnly = True
        Me.DetailColumn.Width = 305
        '
        'LogPanel
        '
        Me.LogPanel.BackColor = System.Drawing.Color.Ivory
        Me.LogPanel.Controls.Add(Me.LogRefreshButton)
        Me.LogPanel.Controls.Add(Me.LogTitleLabel)
        Me.LogPanel.Controls.Add(Me.LogGrid)
        Me.LogPanel.Controls.Add(Me.LogLoadButton)
        Me.LogPanel.Location = New System.Drawing.Point(0, 30)
        Me.LogPanel.Name = Localization.StringTable.CachedString26439()
        Me.LogPanel.Size = New System.Drawing.Size(577, 256)
        Me.LogPanel.TabIndex = 61
        Me.LogPanel.Visible = False
        '
        'LogRefreshButton
        '
        Me.LogRefreshButton.BackColor = System.Drawing.Color.MintCream
        Me.LogRefreshButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogRefreshButton.Location = New System.Drawing.Point(107, 17)
        Me.LogRefreshButton.Name = Localization.StringTable.CachedString26440()
        Me.LogRefreshButton.Size = New System.Drawing.Size(87, 26)
        Me.LogRefreshButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.LogRefreshButton.TabIndex = 60
        Me.LogRefreshButton.Text = Localization.StringTable.CachedString26441()
        Me.LogRefreshButton.UseVisualStyleBackColor = False
        '
        'LogTitleLabel
        '
        Me.LogTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LogTitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogTitleLabel.ForeColor = System.Drawing.Color.Black
        Me.LogTitleLabel.Location = New System.Drawing.Point(2, 48)
        Me.LogTitleLabel.Name = Localization.StringTable.CachedString26442()
        Me.LogTitleLabel.Size = New System.Drawing.Size(571, 20)
        Me.LogTitleLabel.TabIndex = 59
        Me.LogTitleLabel.Text = Localization.StringTable.CachedString26443()
        Me.LogTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LogGrid
        '
        Me.LogGrid.AllowUserToAddRows = False
        Me.LogGrid.AllowUserToDeleteRows = False
        Me.LogGrid.AllowUserToOrderColumns = True
        Me.LogGrid.AllowUserToResizeColumns = False
        Me.LogGrid.AllowUserToResizeRows = False
        Me.LogGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LogGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.LogGrid.ColumnHeadersHeight = 25
        Me.LogGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LogColumn1, Me.LogColumn2, Me.LogColumn3})
        Me.LogGrid.GridColor = System.Drawing.Color.Gainsboro
        Me.LogGrid.Location = New System.Drawing.Point(3, 72)
        Me.LogGrid.Name = Localization.StringTable.CachedString26444()
        Me.LogGrid.ReadOnly = True
        Me.LogGrid.RowHeadersVisible = False
        Me.LogGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToFirstHeader
        Me.LogGrid.Size = New System.Drawing.Size(570, 181)
        Me.LogGrid.TabIndex = 0
        '
        'LogColumn1
        '
        Me.LogColumn1.HeaderText = Localization.StringTable.CaptionText1()
        Me.LogColumn1.Name = Localization.StringTable.LookupString17309()
        Me.LogColumn1.ReadOnly = True
        Me.LogColumn1.Width = 140
        '
        'LogColumn2
        '
        Me.LogColumn2.HeaderText = Localization.StringTable.CachedString26445()
        Me.LogColumn2.Name = Localization.StringTable.CachedString26446()
        Me.LogColumn2.ReadOnly = True
        Me.LogColumn2.Width = 120
        '
        'LogColumn3
        '
        Me.LogColumn3.HeaderText = Localization.StringTable.GetString13295()
        Me.LogColumn3.Name = Localization.StringTable.CachedString26447()
        Me.LogColumn3.ReadOnly = True
        Me.LogColumn3.Width = 300
        '
        'LogLoadButton
        '
        Me.LogLoadButton.BackColor = System.Drawing.Color.MintCream
        Me.LogLoadButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogLoadButton.Location = New System.Drawing.Point(9, 17)
        Me.LogLoadButton.Name = Localization.StringTable.CachedString26448()
        Me.LogLoadButton.Size = New System.Drawing.Size(94, 26)
        Me.LogLoadButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Info
        Me.LogLoadButton.TabIndex = 60
        Me.LogLoadButton.Text = Localization.StringTable.CachedString26449()
        Me.LogLoadButton.UseVisualStyleBackColor = False
        '
        'MainForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.RetryButton)
        Me.Controls.Add(Me.DetailLabel)
        Me.Controls.Add(Me.FooterPanel)
        Me.Controls.Add(Me.BodyPanel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = Localization.StringTable.CachedString26450()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.BodyPanel.ResumeLayout(False)
        Me.BodyPanel.PerformLayout()
        Me.ToolbarPanel.ResumeLayout(False)
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.ClassificationPanel.ResumeLayout(False)
        Me.ClassificationPanel.PerformLayout()
        CType(Me.TrackStatusGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel.ResumeLayout(False)
        Me.ReportPanel.ResumeLayout(False)
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryPanel.ResumeLayout(False)
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SummaryPanel.ResumeLayout(False)
        CType(Me.SummaryListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogPanel.ResumeLayout(False)
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
