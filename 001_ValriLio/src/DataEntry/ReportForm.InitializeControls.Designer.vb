Namespace DataEntry
    Partial Class ReportForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Builds and places every control on the report options screen. DebuggerStepThrough makes
        ''' step-into pass over this method, but a breakpoint set inside it still stops.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeControls()
            ' Every control is constructed before any property is set or any Controls.Add runs.
            ' That lets a panel add children whose own property blocks appear further down.
            Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.TitleLabel = New System.Windows.Forms.Label()
            Me.GridPanel = New mySWTOOL.melraRel.PanelGridList()
            Me.NumberPanel = New System.Windows.Forms.Panel()
            Me.EntryCaptionLabel = New System.Windows.Forms.Label()
            Me.EntryTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.SeparatorLabel = New System.Windows.Forms.Label()
            Me.TitleTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.TitleCaptionLabel = New System.Windows.Forms.Label()
            Me.SecondFilterPanel = New System.Windows.Forms.Panel()
            Me.SecondGroupHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.SecondGroupRadioButton = New System.Windows.Forms.RadioButton()
            Me.SecondSelectRadioButton = New System.Windows.Forms.RadioButton()
            Me.SecondAllRadioButton = New System.Windows.Forms.RadioButton()
            Me.SecondSelectHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.ColumnsPanel = New System.Windows.Forms.Panel()
            Me.ColumnCheckBox3 = New System.Windows.Forms.CheckBox()
            Me.ColumnCheckBox7 = New System.Windows.Forms.CheckBox()
            Me.ColumnCheckBox6 = New System.Windows.Forms.CheckBox()
            Me.ColumnCheckBox2 = New System.Windows.Forms.CheckBox()
            Me.NoteCheckBox = New System.Windows.Forms.CheckBox()
            Me.PrintCheckBox = New System.Windows.Forms.CheckBox()
            Me.ColumnCheckBox4 = New System.Windows.Forms.CheckBox()
            Me.RightCheckBox7 = New System.Windows.Forms.CheckBox()
            Me.StatusPanel = New System.Windows.Forms.Panel()
            Me.StatusRadioButton2 = New System.Windows.Forms.RadioButton()
            Me.StatusRadioButton1 = New System.Windows.Forms.RadioButton()
            Me.StatusAllRadioButton = New System.Windows.Forms.RadioButton()
            Me.SelectionCheckBox = New System.Windows.Forms.CheckBox()
            Me.ThirdFilterLabel = New System.Windows.Forms.Label()
            Me.ThirdFilterPanel = New System.Windows.Forms.Panel()
            Me.PrimaryRadioButton = New System.Windows.Forms.RadioButton()
            Me.SecondaryRadioButton = New System.Windows.Forms.RadioButton()
            Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.LeftCheckBox2 = New System.Windows.Forms.CheckBox()
            Me.LeftCheckBox1 = New System.Windows.Forms.CheckBox()
            Me.AsOfDateLabel = New System.Windows.Forms.Label()
            Me.AsOfDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.RightCheckBox3 = New System.Windows.Forms.CheckBox()
            Me.RightCheckBox2 = New System.Windows.Forms.CheckBox()
            Me.RightCheckBox1 = New System.Windows.Forms.CheckBox()
            Me.RightCheckBox5 = New System.Windows.Forms.CheckBox()
            Me.RightCheckBox4 = New System.Windows.Forms.CheckBox()
            Me.SecondFilterLabel = New System.Windows.Forms.Label()
            Me.FirstFilterLabel = New System.Windows.Forms.Label()
            Me.ReportTypePanel = New System.Windows.Forms.Panel()
            Me.ReportTypeRadioButton4 = New System.Windows.Forms.RadioButton()
            Me.ReportTypeRadioButton3 = New System.Windows.Forms.RadioButton()
            Me.ReportTypeRadioButton2 = New System.Windows.Forms.RadioButton()
            Me.ReportTypeRadioButton1 = New System.Windows.Forms.RadioButton()
            Me.ReportTypeLabel = New System.Windows.Forms.Label()
            Me.PeriodPanel = New System.Windows.Forms.Panel()
            Me.DateRangeToLabel = New System.Windows.Forms.Label()
            Me.DateRangeRadioButton = New System.Windows.Forms.RadioButton()
            Me.YearRadioButton = New System.Windows.Forms.RadioButton()
            Me.QuarterComboBox = New System.Windows.Forms.ComboBox()
            Me.MonthComboBox = New System.Windows.Forms.ComboBox()
            Me.QuarterRadioButton = New System.Windows.Forms.RadioButton()
            Me.MonthRadioButton = New System.Windows.Forms.RadioButton()
            Me.FromDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.ToDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.RightCheckBox6 = New System.Windows.Forms.CheckBox()
            Me.ScopeLabel = New System.Windows.Forms.Label()
            Me.PeriodLabel = New System.Windows.Forms.Label()
            Me.RunButton = New System.Windows.Forms.Button()
            Me.ScopePanel = New System.Windows.Forms.Panel()
            Me.ScopeRadioButton2 = New System.Windows.Forms.RadioButton()
            Me.ScopeRadioButton1 = New System.Windows.Forms.RadioButton()
            Me.FirstFilterPanel = New System.Windows.Forms.Panel()
            Me.FirstGroupHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.ArchiveRadioButton = New System.Windows.Forms.RadioButton()
            Me.FirstSelectRadioButton = New System.Windows.Forms.RadioButton()
            Me.FirstAllRadioButton = New System.Windows.Forms.RadioButton()
            Me.FirstSelectHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.OptionsPanel = New System.Windows.Forms.Panel()
            Me.OptionCheckBox3 = New System.Windows.Forms.CheckBox()
            Me.OptionCheckBox2 = New System.Windows.Forms.CheckBox()
            Me.OptionCheckBox1 = New System.Windows.Forms.CheckBox()
            Me.OptionCheckBox4 = New System.Windows.Forms.CheckBox()
            Me.AltTypePanel = New System.Windows.Forms.Panel()
            Me.ExportRadioButton = New System.Windows.Forms.RadioButton()
            Me.AltTypeRadioButton = New System.Windows.Forms.RadioButton()
            Me.SortPanel = New System.Windows.Forms.Panel()
            Me.SortRadioButton3 = New System.Windows.Forms.RadioButton()
            Me.SortRadioButton2 = New System.Windows.Forms.RadioButton()
            Me.SortRadioButton1 = New System.Windows.Forms.RadioButton()
            ' Layout is suspended on every container and on the form before children are placed
            ' and added. This keeps the many Location, Size and Controls.Add calls from each
            ' triggering a layout pass. Every SuspendLayout here has a matching ResumeLayout at
            ' the end of the method.
            Me.GridPanel.SuspendLayout()
            Me.NumberPanel.SuspendLayout()
            Me.SecondFilterPanel.SuspendLayout()
            Me.ColumnsPanel.SuspendLayout()
            Me.StatusPanel.SuspendLayout()
            Me.ThirdFilterPanel.SuspendLayout()
            Me.ReportTypePanel.SuspendLayout()
            Me.PeriodPanel.SuspendLayout()
            Me.ScopePanel.SuspendLayout()
            Me.FirstFilterPanel.SuspendLayout()
            Me.OptionsPanel.SuspendLayout()
            Me.AltTypePanel.SuspendLayout()
            Me.SortPanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'CloseButton
            '
            Me.CloseButton.BackColor = System.Drawing.Color.White
            ' FlatAppearance settings take effect only when a button's FlatStyle is Flat.
            ' FlatStyle is not set in this method.
            Me.CloseButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.CloseButton.FlatAppearance.BorderSize = 0
            Me.CloseButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(255, 128, 0)
            ' Character set 0 is ANSI_CHARSET. The font family comes from the string table, so
            ' every font on the form follows that one entry.
            Me.CloseButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CloseButton.ForeColor = System.Drawing.Color.Red
            Me.CloseButton.Location = New System.Drawing.Point(768, 3)
            Me.CloseButton.Margin = New System.Windows.Forms.Padding(0)
            ' Control names come from the string table, not literals. Editing that entry renames
            ' the control for any code that looks it up by Name.
            Me.CloseButton.Name = Localization.StringTable.CloseButtonName()
            Me.CloseButton.Size = New System.Drawing.Size(26, 26)
            Me.CloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
            ' TabStop False keeps Tab from landing on the close button, which still responds to
            ' the mouse.
            Me.CloseButton.TabIndex = 106
            Me.CloseButton.TabStop = False
            Me.CloseButton.Text = Localization.StringTable.CloseButtonText()
            ' UseVisualStyleBackColor False is what lets BackColor show. With True the themed
            ' button face is drawn instead.
            Me.CloseButton.UseVisualStyleBackColor = False
            '
            'TitleLabel
            '
            Me.TitleLabel.BackColor = System.Drawing.Color.PaleTurquoise
            ' Docked to the top, the label's width tracks the form's client width and the Location
            ' below is overridden. Only the 30 px height is kept, which is why GridPanel starts at
            ' y 34 and CloseButton sits at y 3 inside the strip.
            Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
            Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
            Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
            Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
            Me.TitleLabel.TabIndex = 105
            Me.TitleLabel.Text = Localization.StringTable.Text19486()
            Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GridPanel
            '
            Me.GridPanel.BackColor = System.Drawing.Color.White
            ' Controls.Add order sets z-order: the first child added is frontmost. ReportTypePanel
            ' and AltTypePanel both sit at (97, 6), and AltTypePanel is added later. So
            ' AltTypePanel draws behind ReportTypePanel whenever both are visible.
            Me.GridPanel.Controls.Add(Me.SortPanel)
            Me.GridPanel.Controls.Add(Me.NumberPanel)
            Me.GridPanel.Controls.Add(Me.SecondFilterPanel)
            Me.GridPanel.Controls.Add(Me.ColumnsPanel)
            Me.GridPanel.Controls.Add(Me.RightCheckBox7)
            Me.GridPanel.Controls.Add(Me.StatusPanel)
            Me.GridPanel.Controls.Add(Me.SelectionCheckBox)
            Me.GridPanel.Controls.Add(Me.ThirdFilterLabel)
            Me.GridPanel.Controls.Add(Me.ThirdFilterPanel)
            Me.GridPanel.Controls.Add(Me.LeftCheckBox2)
            Me.GridPanel.Controls.Add(Me.LeftCheckBox1)
            Me.GridPanel.Controls.Add(Me.AsOfDateLabel)
            Me.GridPanel.Controls.Add(Me.AsOfDatePicker)
            Me.GridPanel.Controls.Add(Me.RightCheckBox3)
            Me.GridPanel.Controls.Add(Me.RightCheckBox2)
            Me.GridPanel.Controls.Add(Me.RightCheckBox1)
            Me.GridPanel.Controls.Add(Me.RightCheckBox5)
            Me.GridPanel.Controls.Add(Me.RightCheckBox4)
            Me.GridPanel.Controls.Add(Me.SecondFilterLabel)
            Me.GridPanel.Controls.Add(Me.FirstFilterLabel)
            Me.GridPanel.Controls.Add(Me.ReportTypePanel)
            Me.GridPanel.Controls.Add(Me.ReportTypeLabel)
            Me.GridPanel.Controls.Add(Me.PeriodPanel)
            Me.GridPanel.Controls.Add(Me.RightCheckBox6)
            Me.GridPanel.Controls.Add(Me.ScopeLabel)
            Me.GridPanel.Controls.Add(Me.PeriodLabel)
            Me.GridPanel.Controls.Add(Me.RunButton)
            Me.GridPanel.Controls.Add(Me.ScopePanel)
            Me.GridPanel.Controls.Add(Me.FirstFilterPanel)
            Me.GridPanel.Controls.Add(Me.OptionsPanel)
            Me.GridPanel.Controls.Add(Me.AltTypePanel)
            Me.GridPanel.DbFieldNames = Nothing
            Me.GridPanel.DbPassword = Localization.StringTable.EmptyValue()
            Me.GridPanel.DbSourceFile = Localization.StringTable.GetStringSlot2676()
            Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
            Me.GridPanel.DbTableName = Localization.StringTable.EmptyValue()
            Me.GridPanel.DesignChngOn = False
            ' GridPanel at (3, 34) with size 797 x 483 ends at x 800 and y 517, exactly the form's
            ' 800 x 517 client area. Change the two together.
            Me.GridPanel.Location = New System.Drawing.Point(3, 34)
            Me.GridPanel.Name = Localization.StringTable.CachedString18181()
            Me.GridPanel.SetDbFldToQry = False
            Me.GridPanel.Size = New System.Drawing.Size(797, 483)
            Me.GridPanel.TabIndex = 107
            '
            'NumberPanel
            '
            Me.NumberPanel.Controls.Add(Me.EntryCaptionLabel)
            Me.NumberPanel.Controls.Add(Me.EntryTextBox)
            Me.NumberPanel.Controls.Add(Me.SeparatorLabel)
            Me.NumberPanel.Controls.Add(Me.TitleTextBox)
            Me.NumberPanel.Controls.Add(Me.TitleCaptionLabel)
            ' NumberPanel's bottom edge at 453 + 29 = 482 stays one pixel inside GridPanel's 483
            ' height. It starts exactly where LeftCheckBox2 ends (434 + 19 = 453).
            Me.NumberPanel.Location = New System.Drawing.Point(10, 453)
            Me.NumberPanel.Name = Localization.StringTable.Text19487()
            Me.NumberPanel.Size = New System.Drawing.Size(296, 29)
            Me.NumberPanel.TabIndex = 15
            '
            'EntryCaptionLabel
            '
            Me.EntryCaptionLabel.AutoSize = True
            Me.EntryCaptionLabel.BackColor = System.Drawing.Color.Transparent
            Me.EntryCaptionLabel.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.EntryCaptionLabel.Location = New System.Drawing.Point(180, 8)
            Me.EntryCaptionLabel.Name = Localization.StringTable.EntryCaptionName()
            Me.EntryCaptionLabel.Size = New System.Drawing.Size(49, 15)
            Me.EntryCaptionLabel.TabIndex = 444
            Me.EntryCaptionLabel.Text = Localization.StringTable.StringAt6562()
            '
            'EntryTextBox
            '
            Me.EntryTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.EntryTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.EntryTextBox.ActiveForeColor = System.Drawing.Color.Black
            Me.EntryTextBox.AllowHelp = False
            Me.EntryTextBox.AllowsNegative = False
            Me.EntryTextBox.AllowsSpaces = True
            Me.EntryTextBox.AllowType = False
            Me.EntryTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
            Me.EntryTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.EntryTextBox.CharCase = False
            Me.EntryTextBox.conStr = Nothing
            Me.EntryTextBox.DecimalsPlaces = CType(0, Short)
            Me.EntryTextBox.EnableHelpButton = False
            Me.EntryTextBox.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.EntryTextBox.ForeColor = System.Drawing.Color.Black
            Me.EntryTextBox.HasParentCntrl = True
            Me.EntryTextBox.HelpFieldName = Localization.StringTable.EmptyValue()
            Me.EntryTextBox.HelpImage = Nothing
            Me.EntryTextBox.HelpKeyField = Localization.StringTable.EmptyValue()
            Me.EntryTextBox.InActiveBackColor = System.Drawing.Color.White
            Me.EntryTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.EntryTextBox.InActiveForeColor = System.Drawing.Color.Black
            Me.EntryTextBox.Location = New System.Drawing.Point(239, 5)
            ' At most three characters, with no negatives and no decimals, so the largest value
            ' that can be typed is 999. That is far below MaxValue.
            Me.EntryTextBox.MaxLength = 3
            ' Fifteen nines. Every integer of up to fifteen decimal digits is held exactly by a
            ' Double, so this bound stays exact.
            Me.EntryTextBox.MaxValue = 999999999999999.0R
            Me.EntryTextBox.MinValue = 0.0R
            Me.EntryTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
            Me.EntryTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.EntryTextBox.Name = Localization.StringTable.StringAt6564()
            Me.EntryTextBox.OpenHelpUp = False
            Me.EntryTextBox.PinCode = False
            Me.EntryTextBox.Size = New System.Drawing.Size(39, 21)
            Me.EntryTextBox.TabIndex = 441
            Me.EntryTextBox.TableName = Localization.StringTable.EmptyValue()
            ' Both number boxes start with the ZeroText entry rather than empty text.
            Me.EntryTextBox.Text = Localization.StringTable.ZeroText()
            Me.EntryTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'SeparatorLabel
            '
            Me.SeparatorLabel.AutoSize = True
            Me.SeparatorLabel.BackColor = System.Drawing.Color.Transparent
            Me.SeparatorLabel.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SeparatorLabel.Location = New System.Drawing.Point(146, 8)
            Me.SeparatorLabel.Name = Localization.StringTable.SeparatorLabelName()
            Me.SeparatorLabel.Size = New System.Drawing.Size(18, 15)
            Me.SeparatorLabel.TabIndex = 443
            Me.SeparatorLabel.Text = Localization.StringTable.SeparatorText()
            '
            'TitleTextBox
            '
            Me.TitleTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TitleTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.TitleTextBox.ActiveForeColor = System.Drawing.Color.Black
            Me.TitleTextBox.AllowHelp = False
            Me.TitleTextBox.AllowsNegative = False
            Me.TitleTextBox.AllowsSpaces = True
            Me.TitleTextBox.AllowType = False
            Me.TitleTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
            Me.TitleTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TitleTextBox.CharCase = False
            Me.TitleTextBox.conStr = Nothing
            Me.TitleTextBox.DecimalsPlaces = CType(2, Short)
            Me.TitleTextBox.EnableHelpButton = False
            Me.TitleTextBox.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TitleTextBox.ForeColor = System.Drawing.Color.Black
            Me.TitleTextBox.HasParentCntrl = True
            Me.TitleTextBox.HelpFieldName = Localization.StringTable.EmptyValue()
            Me.TitleTextBox.HelpImage = Nothing
            Me.TitleTextBox.HelpKeyField = Localization.StringTable.EmptyValue()
            Me.TitleTextBox.InActiveBackColor = System.Drawing.Color.White
            Me.TitleTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.TitleTextBox.InActiveForeColor = System.Drawing.Color.Black
            Me.TitleTextBox.Location = New System.Drawing.Point(87, 5)
            ' Five characters with two decimal places means a value such as 12.50 fills all five.
            ' With decimals typed, only two integer digits fit; without them the limit is 99999.
            Me.TitleTextBox.MaxLength = 5
            Me.TitleTextBox.MaxValue = 999999999999999.0R
            Me.TitleTextBox.MinValue = 0.0R
            Me.TitleTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
            Me.TitleTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.TitleTextBox.Name = Localization.StringTable.StringAt6560()
            Me.TitleTextBox.OpenHelpUp = False
            Me.TitleTextBox.PinCode = False
            Me.TitleTextBox.Size = New System.Drawing.Size(51, 21)
            Me.TitleTextBox.TabIndex = 440
            Me.TitleTextBox.TableName = Localization.StringTable.EmptyValue()
            Me.TitleTextBox.Text = Localization.StringTable.ZeroText()
            Me.TitleTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TitleCaptionLabel
            '
            Me.TitleCaptionLabel.AutoSize = True
            Me.TitleCaptionLabel.BackColor = System.Drawing.Color.Transparent
            Me.TitleCaptionLabel.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TitleCaptionLabel.Location = New System.Drawing.Point(5, 8)
            Me.TitleCaptionLabel.Name = Localization.StringTable.TitleCaptionName()
            Me.TitleCaptionLabel.Size = New System.Drawing.Size(76, 15)
            Me.TitleCaptionLabel.TabIndex = 442
            Me.TitleCaptionLabel.Text = Localization.StringTable.StringAt6557()
            '
            'SecondFilterPanel
            '
            Me.SecondFilterPanel.BackColor = System.Drawing.Color.WhiteSmoke
            ' Radio buttons group by parent container. SecondAll, SecondSelect and SecondGroup
            ' exclude only each other because they share this panel; moving one to another
            ' container takes it out of this group.
            Me.SecondFilterPanel.Controls.Add(Me.SecondGroupHelpBox)
            Me.SecondFilterPanel.Controls.Add(Me.SecondGroupRadioButton)
            Me.SecondFilterPanel.Controls.Add(Me.SecondSelectRadioButton)
            Me.SecondFilterPanel.Controls.Add(Me.SecondAllRadioButton)
            Me.SecondFilterPanel.Controls.Add(Me.SecondSelectHelpBox)
            ' SecondFilterPanel spans y 217 to 292, starting 4 px below FirstFilterPanel's bottom
            ' (136 + 77 = 213) and ending where ColumnsPanel begins.
            Me.SecondFilterPanel.Location = New System.Drawing.Point(97, 217)
            Me.SecondFilterPanel.Name = Localization.StringTable.LookupString17306()
            Me.SecondFilterPanel.Size = New System.Drawing.Size(652, 75)
            Me.SecondFilterPanel.TabIndex = 3
            '
            'SecondGroupHelpBox
            '
            Me.SecondGroupHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.SecondGroupHelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.SecondGroupHelpBox.ActiveForeColor = System.Drawing.Color.Black
            Me.SecondGroupHelpBox.AllowHelp = False
            Me.SecondGroupHelpBox.AllowsNegative = False
            Me.SecondGroupHelpBox.AllowsSpaces = True
            Me.SecondGroupHelpBox.AllowType = False
            Me.SecondGroupHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
            Me.SecondGroupHelpBox.BackColor = System.Drawing.Color.White
            Me.SecondGroupHelpBox.BlankRowAdd = True
            Me.SecondGroupHelpBox.CharCase = True
            Me.SecondGroupHelpBox.ChkAll = Nothing
            Me.SecondGroupHelpBox.conStr = Nothing
            Me.SecondGroupHelpBox.DbCondition = Localization.StringTable.EmptyValue()
            ' Two-column lookup. Field names, widths (400 + 50 = 450 px) and header texts are
            ' arrays of equal length; change all three together.
            Me.SecondGroupHelpBox.DbFieldNames = New String() {Localization.StringTable.Text19488(), Localization.StringTable.Text19489()}
            Me.SecondGroupHelpBox.DbFieldWidth = New Integer() {400, 50}
            Me.SecondGroupHelpBox.DbGridHeadText = New String() {Localization.StringTable.StringAt7212(), Localization.StringTable.Text19490()}
            Me.SecondGroupHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
            Me.SecondGroupHelpBox.DbSourceFile = Localization.StringTable.GroupSourceFile()
            Me.SecondGroupHelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Table
            Me.SecondGroupHelpBox.DbTableName = Localization.StringTable.CachedString784()
            Me.SecondGroupHelpBox.DecimalsPlaces = CType(0, Short)
            ' Starts disabled and read-only, like every lookup box on this form; nothing in this
            ' method enables them.
            Me.SecondGroupHelpBox.Enabled = False
            Me.SecondGroupHelpBox.EnableHelpButton = False
            Me.SecondGroupHelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondGroupHelpBox.ForeColor = System.Drawing.Color.Black
            Me.SecondGroupHelpBox.GrdHlp = Nothing
            Me.SecondGroupHelpBox.GridAllowSorted = True
            Me.SecondGroupHelpBox.HasParentCntrl = True
            Me.SecondGroupHelpBox.HelpFieldName = Localization.StringTable.Text19488()
            Me.SecondGroupHelpBox.HelpImage = Nothing
            Me.SecondGroupHelpBox.HelpKeyField = Localization.StringTable.KeyFieldName()
            Me.SecondGroupHelpBox.InActiveBackColor = System.Drawing.Color.White
            Me.SecondGroupHelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.SecondGroupHelpBox.InActiveForeColor = System.Drawing.Color.Black
            Me.SecondGroupHelpBox.Location = New System.Drawing.Point(85, 49)
            Me.SecondGroupHelpBox.MaxValue = 999999999999999.0R
            Me.SecondGroupHelpBox.MinValue = 0.0R
            Me.SecondGroupHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
            Me.SecondGroupHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.SecondGroupHelpBox.Name = Localization.StringTable.Text19491()
            Me.SecondGroupHelpBox.OpenHelpUp = False
            Me.SecondGroupHelpBox.PinCode = False
            Me.SecondGroupHelpBox.ReadOnly = True
            Me.SecondGroupHelpBox.Size = New System.Drawing.Size(491, 21)
            Me.SecondGroupHelpBox.TabIndex = 372
            Me.SecondGroupHelpBox.TableName = Localization.StringTable.EmptyValue()
            Me.SecondGroupHelpBox.TxtSearch = Nothing
            '
            'SecondGroupRadioButton
            '
            Me.SecondGroupRadioButton.AutoSize = True
            Me.SecondGroupRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondGroupRadioButton.Location = New System.Drawing.Point(8, 50)
            Me.SecondGroupRadioButton.Name = Localization.StringTable.Text19492()
            Me.SecondGroupRadioButton.Size = New System.Drawing.Size(59, 19)
            Me.SecondGroupRadioButton.TabIndex = 371
            Me.SecondGroupRadioButton.Text = Localization.StringTable.CachedText6104()
            Me.SecondGroupRadioButton.UseVisualStyleBackColor = True
            '
            'SecondSelectRadioButton
            '
            Me.SecondSelectRadioButton.AutoSize = True
            Me.SecondSelectRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondSelectRadioButton.Location = New System.Drawing.Point(8, 25)
            Me.SecondSelectRadioButton.Name = Localization.StringTable.Text19493()
            Me.SecondSelectRadioButton.Size = New System.Drawing.Size(73, 19)
            Me.SecondSelectRadioButton.TabIndex = 370
            Me.SecondSelectRadioButton.Text = Localization.StringTable.LazyString2080()
            Me.SecondSelectRadioButton.UseVisualStyleBackColor = True
            '
            'SecondAllRadioButton
            '
            Me.SecondAllRadioButton.AutoSize = True
            ' All is the preselected option of this group; as the checked button it also carries
            ' the group's tab stop.
            Me.SecondAllRadioButton.Checked = True
            Me.SecondAllRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondAllRadioButton.Location = New System.Drawing.Point(8, 2)
            Me.SecondAllRadioButton.Name = Localization.StringTable.Text19494()
            Me.SecondAllRadioButton.Size = New System.Drawing.Size(38, 19)
            Me.SecondAllRadioButton.TabIndex = 369
            Me.SecondAllRadioButton.TabStop = True
            Me.SecondAllRadioButton.Text = Localization.StringTable.AllText()
            Me.SecondAllRadioButton.UseVisualStyleBackColor = True
            '
            'SecondSelectHelpBox
            '
            Me.SecondSelectHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.SecondSelectHelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.SecondSelectHelpBox.ActiveForeColor = System.Drawing.Color.Black
            Me.SecondSelectHelpBox.AllowHelp = False
            Me.SecondSelectHelpBox.AllowsNegative = False
            Me.SecondSelectHelpBox.AllowsSpaces = True
            Me.SecondSelectHelpBox.AllowType = False
            Me.SecondSelectHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
            Me.SecondSelectHelpBox.BackColor = System.Drawing.Color.White
            Me.SecondSelectHelpBox.BlankRowAdd = True
            Me.SecondSelectHelpBox.CharCase = True
            Me.SecondSelectHelpBox.ChkAll = Nothing
            Me.SecondSelectHelpBox.conStr = Nothing
            Me.SecondSelectHelpBox.DbCondition = Localization.StringTable.EmptyValue()
            ' Nine columns, kept index-aligned with the widths and header texts on the next two
            ' lines; add or remove a column in all three. The widths total 20 + 400 + 150 + 120 +
            ' 100 + 4 x 50 = 990 px.
            Me.SecondSelectHelpBox.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.FieldName2(), Localization.StringTable.FieldName3(), Localization.StringTable.FieldName4(), Localization.StringTable.FieldName5(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.FieldName8(), Localization.StringTable.KeyFieldName()}
            Me.SecondSelectHelpBox.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
            ' The fourth header reuses HelpTableName, the same entry used for DbTableName. The
            ' last two headers reuse the field names FieldName8 and KeyFieldName. Editing those
            ' string entries changes headers and query names at once.
            Me.SecondSelectHelpBox.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HeadText5(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.FieldName8(), Localization.StringTable.KeyFieldName()}
            Me.SecondSelectHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
            Me.SecondSelectHelpBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
            Me.SecondSelectHelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Query
            Me.SecondSelectHelpBox.DbTableName = Localization.StringTable.HelpTableName()
            Me.SecondSelectHelpBox.DecimalsPlaces = CType(0, Short)
            Me.SecondSelectHelpBox.Enabled = False
            Me.SecondSelectHelpBox.EnableHelpButton = False
            Me.SecondSelectHelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondSelectHelpBox.ForeColor = System.Drawing.Color.Black
            Me.SecondSelectHelpBox.GrdHlp = Nothing
            Me.SecondSelectHelpBox.GridAllowSorted = True
            Me.SecondSelectHelpBox.HasParentCntrl = True
            Me.SecondSelectHelpBox.HelpFieldName = Localization.StringTable.EmptyValue()
            Me.SecondSelectHelpBox.HelpImage = Nothing
            Me.SecondSelectHelpBox.HelpKeyField = Localization.StringTable.EmptyValue()
            Me.SecondSelectHelpBox.InActiveBackColor = System.Drawing.Color.White
            Me.SecondSelectHelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.SecondSelectHelpBox.InActiveForeColor = System.Drawing.Color.Black
            Me.SecondSelectHelpBox.Location = New System.Drawing.Point(85, 24)
            Me.SecondSelectHelpBox.MaxValue = 999999999999999.0R
            Me.SecondSelectHelpBox.MinValue = 0.0R
            Me.SecondSelectHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
            Me.SecondSelectHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.SecondSelectHelpBox.Name = Localization.StringTable.Text19214()
            Me.SecondSelectHelpBox.OpenHelpUp = False
            Me.SecondSelectHelpBox.PinCode = False
            Me.SecondSelectHelpBox.ReadOnly = True
            Me.SecondSelectHelpBox.Size = New System.Drawing.Size(560, 21)
            Me.SecondSelectHelpBox.TabIndex = 4
            Me.SecondSelectHelpBox.TableName = Localization.StringTable.EmptyValue()
            Me.SecondSelectHelpBox.TxtSearch = Nothing
            '
            'ColumnsPanel
            '
            Me.ColumnsPanel.Controls.Add(Me.ColumnCheckBox3)
            Me.ColumnsPanel.Controls.Add(Me.ColumnCheckBox7)
            Me.ColumnsPanel.Controls.Add(Me.ColumnCheckBox6)
            Me.ColumnsPanel.Controls.Add(Me.ColumnCheckBox2)
            Me.ColumnsPanel.Controls.Add(Me.NoteCheckBox)
            Me.ColumnsPanel.Controls.Add(Me.PrintCheckBox)
            Me.ColumnsPanel.Controls.Add(Me.ColumnCheckBox4)
            Me.ColumnsPanel.Location = New System.Drawing.Point(492, 292)
            Me.ColumnsPanel.Name = Localization.StringTable.Text19325()
            Me.ColumnsPanel.Size = New System.Drawing.Size(120, 175)
            Me.ColumnsPanel.TabIndex = 419
            ' ColumnsPanel starts hidden, as do StatusPanel, OptionsPanel, AltTypePanel,
            ' SortPanel, both period combo boxes and RightCheckBox1, 2, 3 and 7. This method never
            ' shows any of them.
            Me.ColumnsPanel.Visible = False
            '
            'ColumnCheckBox3
            '
            Me.ColumnCheckBox3.AutoSize = True
            Me.ColumnCheckBox3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ColumnCheckBox3.Location = New System.Drawing.Point(10, 53)
            Me.ColumnCheckBox3.Name = Localization.StringTable.Text19495()
            Me.ColumnCheckBox3.Size = New System.Drawing.Size(73, 19)
            Me.ColumnCheckBox3.TabIndex = 404
            Me.ColumnCheckBox3.Text = Localization.StringTable.Text19286()
            Me.ColumnCheckBox3.UseVisualStyleBackColor = True
            '
            'ColumnCheckBox7
            '
            Me.ColumnCheckBox7.AutoSize = True
            ' Checked and CheckState are both set and must agree. Change them together when
            ' changing this default; the same applies to ColumnCheckBox6 and PrintCheckBox.
            Me.ColumnCheckBox7.Checked = True
            Me.ColumnCheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
            Me.ColumnCheckBox7.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ColumnCheckBox7.Location = New System.Drawing.Point(10, 150)
            Me.ColumnCheckBox7.Name = Localization.StringTable.Text19496()
            Me.ColumnCheckBox7.Size = New System.Drawing.Size(90, 19)
            Me.ColumnCheckBox7.TabIndex = 403
            Me.ColumnCheckBox7.Text = Localization.StringTable.GetString5968()
            Me.ColumnCheckBox7.UseVisualStyleBackColor = True
            '
            'ColumnCheckBox6
            '
            Me.ColumnCheckBox6.AutoSize = True
            Me.ColumnCheckBox6.Checked = True
            Me.ColumnCheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
            Me.ColumnCheckBox6.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ColumnCheckBox6.Location = New System.Drawing.Point(10, 127)
            Me.ColumnCheckBox6.Name = Localization.StringTable.Text19497()
            Me.ColumnCheckBox6.Size = New System.Drawing.Size(77, 19)
            Me.ColumnCheckBox6.TabIndex = 402
            Me.ColumnCheckBox6.Text = Localization.StringTable.Text19498()
            Me.ColumnCheckBox6.UseVisualStyleBackColor = True
            '
            'ColumnCheckBox2
            '
            Me.ColumnCheckBox2.AutoSize = True
            Me.ColumnCheckBox2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ColumnCheckBox2.Location = New System.Drawing.Point(10, 29)
            Me.ColumnCheckBox2.Name = Localization.StringTable.Text19499()
            Me.ColumnCheckBox2.Size = New System.Drawing.Size(108, 19)
            Me.ColumnCheckBox2.TabIndex = 401
            Me.ColumnCheckBox2.Text = Localization.StringTable.Text19500()
            Me.ColumnCheckBox2.UseVisualStyleBackColor = True
            '
            'NoteCheckBox
            '
            Me.NoteCheckBox.AutoSize = True
            Me.NoteCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NoteCheckBox.Location = New System.Drawing.Point(10, 5)
            Me.NoteCheckBox.Name = Localization.StringTable.Text19501()
            Me.NoteCheckBox.Size = New System.Drawing.Size(99, 19)
            Me.NoteCheckBox.TabIndex = 400
            Me.NoteCheckBox.Text = Localization.StringTable.Text19502()
            Me.NoteCheckBox.UseVisualStyleBackColor = True
            '
            'PrintCheckBox
            '
            Me.PrintCheckBox.AutoSize = True
            Me.PrintCheckBox.Checked = True
            Me.PrintCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
            Me.PrintCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PrintCheckBox.Location = New System.Drawing.Point(10, 103)
            Me.PrintCheckBox.Name = Localization.StringTable.Text19503()
            Me.PrintCheckBox.Size = New System.Drawing.Size(70, 19)
            Me.PrintCheckBox.TabIndex = 399
            Me.PrintCheckBox.Text = Localization.StringTable.Text19504()
            Me.PrintCheckBox.UseVisualStyleBackColor = True
            '
            'ColumnCheckBox4
            '
            Me.ColumnCheckBox4.AutoSize = True
            Me.ColumnCheckBox4.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ColumnCheckBox4.Location = New System.Drawing.Point(10, 79)
            Me.ColumnCheckBox4.Name = Localization.StringTable.Text19505()
            Me.ColumnCheckBox4.Size = New System.Drawing.Size(103, 19)
            Me.ColumnCheckBox4.TabIndex = 398
            Me.ColumnCheckBox4.Text = Localization.StringTable.StringAt6528()
            Me.ColumnCheckBox4.UseVisualStyleBackColor = True
            '
            'RightCheckBox7
            '
            Me.RightCheckBox7.AutoSize = True
            Me.RightCheckBox7.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            ' RightCheckBox7 ends at x 375 + 118 = 493, one pixel into ColumnsPanel at x 492, and
            ' its y 445 to 464 falls inside ColumnsPanel's 292 to 467. ColumnsPanel was added to
            ' GridPanel earlier, so it draws on top where they meet when both are visible.
            Me.RightCheckBox7.Location = New System.Drawing.Point(375, 445)
            Me.RightCheckBox7.Name = Localization.StringTable.Text19506()
            Me.RightCheckBox7.Size = New System.Drawing.Size(118, 19)
            Me.RightCheckBox7.TabIndex = 439
            Me.RightCheckBox7.Text = Localization.StringTable.Text19507()
            Me.RightCheckBox7.UseVisualStyleBackColor = True
            Me.RightCheckBox7.Visible = False
            '
            'StatusPanel
            '
            Me.StatusPanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.StatusPanel.Controls.Add(Me.StatusRadioButton2)
            Me.StatusPanel.Controls.Add(Me.StatusRadioButton1)
            Me.StatusPanel.Controls.Add(Me.StatusAllRadioButton)
            ' StatusPanel spans x 556 to 749 on the top row, beside ScopePanel, which ends at 333
            ' + 201 = 534.
            Me.StatusPanel.Location = New System.Drawing.Point(556, 7)
            Me.StatusPanel.Name = Localization.StringTable.Text19508()
            Me.StatusPanel.Size = New System.Drawing.Size(193, 29)
            Me.StatusPanel.TabIndex = 438
            Me.StatusPanel.Visible = False
            '
            'StatusRadioButton2
            '
            Me.StatusRadioButton2.AutoSize = True
            Me.StatusRadioButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StatusRadioButton2.Location = New System.Drawing.Point(129, 5)
            Me.StatusRadioButton2.Name = Localization.StringTable.Text19509()
            Me.StatusRadioButton2.Size = New System.Drawing.Size(50, 19)
            Me.StatusRadioButton2.TabIndex = 3
            Me.StatusRadioButton2.Text = Localization.StringTable.Text19510()
            Me.StatusRadioButton2.UseVisualStyleBackColor = True
            '
            'StatusRadioButton1
            '
            Me.StatusRadioButton1.AutoSize = True
            Me.StatusRadioButton1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StatusRadioButton1.Location = New System.Drawing.Point(58, 5)
            Me.StatusRadioButton1.Name = Localization.StringTable.Text19511()
            Me.StatusRadioButton1.Size = New System.Drawing.Size(65, 19)
            Me.StatusRadioButton1.TabIndex = 2
            Me.StatusRadioButton1.Text = Localization.StringTable.Text19512()
            Me.StatusRadioButton1.UseVisualStyleBackColor = True
            '
            'StatusAllRadioButton
            '
            Me.StatusAllRadioButton.AutoSize = True
            Me.StatusAllRadioButton.Checked = True
            Me.StatusAllRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StatusAllRadioButton.Location = New System.Drawing.Point(14, 5)
            Me.StatusAllRadioButton.Name = Localization.StringTable.Text19513()
            Me.StatusAllRadioButton.Size = New System.Drawing.Size(38, 19)
            Me.StatusAllRadioButton.TabIndex = 1
            Me.StatusAllRadioButton.TabStop = True
            Me.StatusAllRadioButton.Text = Localization.StringTable.AllText()
            Me.StatusAllRadioButton.UseVisualStyleBackColor = True
            '
            'SelectionCheckBox
            '
            Me.SelectionCheckBox.AutoSize = True
            Me.SelectionCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SelectionCheckBox.Location = New System.Drawing.Point(97, 115)
            Me.SelectionCheckBox.Name = Localization.StringTable.Text19514()
            Me.SelectionCheckBox.Size = New System.Drawing.Size(131, 19)
            Me.SelectionCheckBox.TabIndex = 1
            Me.SelectionCheckBox.Text = Localization.StringTable.Text19515()
            Me.SelectionCheckBox.UseVisualStyleBackColor = True
            '
            'ThirdFilterLabel
            '
            Me.ThirdFilterLabel.AutoSize = True
            Me.ThirdFilterLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            ' Shares the GetString5968 text entry with ColumnCheckBox7.
            Me.ThirdFilterLabel.Location = New System.Drawing.Point(259, 82)
            Me.ThirdFilterLabel.Name = Localization.StringTable.ThirdFilterLabelName()
            Me.ThirdFilterLabel.Size = New System.Drawing.Size(71, 15)
            Me.ThirdFilterLabel.TabIndex = 436
            Me.ThirdFilterLabel.Text = Localization.StringTable.GetString5968()
            '
            'ThirdFilterPanel
            '
            Me.ThirdFilterPanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ThirdFilterPanel.Controls.Add(Me.PrimaryRadioButton)
            Me.ThirdFilterPanel.Controls.Add(Me.SecondaryRadioButton)
            Me.ThirdFilterPanel.Controls.Add(Me.HelpBox)
            Me.ThirdFilterPanel.Location = New System.Drawing.Point(333, 79)
            Me.ThirdFilterPanel.Name = Localization.StringTable.LookupString15429()
            Me.ThirdFilterPanel.Size = New System.Drawing.Size(416, 50)
            Me.ThirdFilterPanel.TabIndex = 435
            '
            'PrimaryRadioButton
            '
            Me.PrimaryRadioButton.AutoSize = True
            Me.PrimaryRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PrimaryRadioButton.Location = New System.Drawing.Point(8, 26)
            Me.PrimaryRadioButton.Name = Localization.StringTable.Text19516()
            Me.PrimaryRadioButton.Size = New System.Drawing.Size(73, 19)
            Me.PrimaryRadioButton.TabIndex = 370
            Me.PrimaryRadioButton.Text = Localization.StringTable.LazyString2080()
            Me.PrimaryRadioButton.UseVisualStyleBackColor = True
            '
            'SecondaryRadioButton
            '
            Me.SecondaryRadioButton.AutoSize = True
            ' The All option of this pair is preselected; HelpBox below also starts disabled.
            Me.SecondaryRadioButton.Checked = True
            Me.SecondaryRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondaryRadioButton.Location = New System.Drawing.Point(8, 3)
            Me.SecondaryRadioButton.Name = Localization.StringTable.Text19517()
            Me.SecondaryRadioButton.Size = New System.Drawing.Size(38, 19)
            Me.SecondaryRadioButton.TabIndex = 369
            Me.SecondaryRadioButton.TabStop = True
            Me.SecondaryRadioButton.Text = Localization.StringTable.AllText()
            Me.SecondaryRadioButton.UseVisualStyleBackColor = True
            '
            'HelpBox
            '
            Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.HelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
            Me.HelpBox.AllowHelp = False
            Me.HelpBox.AllowsNegative = False
            Me.HelpBox.AllowsSpaces = True
            Me.HelpBox.AllowType = False
            Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
            Me.HelpBox.BackColor = System.Drawing.Color.White
            ' HelpBox is the only lookup box with BlankRowAdd False; the other four set it True.
            Me.HelpBox.BlankRowAdd = False
            Me.HelpBox.CharCase = True
            Me.HelpBox.ChkAll = Nothing
            Me.HelpBox.conStr = Nothing
            Me.HelpBox.DbCondition = Localization.StringTable.EmptyValue()
            Me.HelpBox.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.FieldName2(), Localization.StringTable.FieldName3(), Localization.StringTable.FieldName4(), Localization.StringTable.FieldName5(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.FieldName8(), Localization.StringTable.KeyFieldName()}
            Me.HelpBox.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
            Me.HelpBox.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HeadText5(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.FieldName8(), Localization.StringTable.KeyFieldName()}
            Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
            Me.HelpBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
            Me.HelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Query
            Me.HelpBox.DbTableName = Localization.StringTable.HelpTableName()
            Me.HelpBox.DecimalsPlaces = CType(0, Short)
            Me.HelpBox.Enabled = False
            Me.HelpBox.EnableHelpButton = False
            Me.HelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HelpBox.ForeColor = System.Drawing.Color.Black
            Me.HelpBox.GrdHlp = Nothing
            Me.HelpBox.GridAllowSorted = True
            Me.HelpBox.HasParentCntrl = True
            Me.HelpBox.HelpFieldName = Localization.StringTable.EmptyValue()
            Me.HelpBox.HelpImage = Nothing
            Me.HelpBox.HelpKeyField = Localization.StringTable.EmptyValue()
            Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
            Me.HelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
            Me.HelpBox.Location = New System.Drawing.Point(85, 25)
            Me.HelpBox.MaxValue = 999999999999999.0R
            Me.HelpBox.MinValue = 0.0R
            Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
            Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.HelpBox.Name = Localization.StringTable.Text19518()
            Me.HelpBox.OpenHelpUp = False
            Me.HelpBox.PinCode = False
            Me.HelpBox.ReadOnly = True
            Me.HelpBox.Size = New System.Drawing.Size(324, 21)
            Me.HelpBox.TabIndex = 4
            Me.HelpBox.TableName = Localization.StringTable.EmptyValue()
            Me.HelpBox.TxtSearch = Nothing
            '
            'LeftCheckBox2
            '
            Me.LeftCheckBox2.AutoSize = True
            Me.LeftCheckBox2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LeftCheckBox2.Location = New System.Drawing.Point(97, 434)
            Me.LeftCheckBox2.Name = Localization.StringTable.Text19519()
            Me.LeftCheckBox2.Size = New System.Drawing.Size(165, 19)
            Me.LeftCheckBox2.TabIndex = 422
            Me.LeftCheckBox2.Text = Localization.StringTable.Text19520()
            Me.LeftCheckBox2.UseVisualStyleBackColor = True
            '
            'LeftCheckBox1
            '
            Me.LeftCheckBox1.AutoSize = True
            Me.LeftCheckBox1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LeftCheckBox1.Location = New System.Drawing.Point(97, 413)
            Me.LeftCheckBox1.Name = Localization.StringTable.Text19521()
            Me.LeftCheckBox1.Size = New System.Drawing.Size(230, 19)
            Me.LeftCheckBox1.TabIndex = 421
            Me.LeftCheckBox1.Text = Localization.StringTable.Text19522()
            Me.LeftCheckBox1.UseVisualStyleBackColor = True
            '
            'AsOfDateLabel
            '
            Me.AsOfDateLabel.AutoSize = True
            Me.AsOfDateLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            ' AsOfDateLabel ends at 618 + 73 = 691, one pixel before AsOfDatePicker at 692.
            ' Because AutoSize grows it rightward, any longer caption overlaps the picker.
            Me.AsOfDateLabel.Location = New System.Drawing.Point(618, 405)
            Me.AsOfDateLabel.Name = Localization.StringTable.Text19523()
            Me.AsOfDateLabel.Size = New System.Drawing.Size(73, 15)
            Me.AsOfDateLabel.TabIndex = 418
            Me.AsOfDateLabel.Text = Localization.StringTable.Text19524()
            '
            'AsOfDatePicker
            '
            Me.AsOfDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
            Me.AsOfDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
            Me.AsOfDatePicker.ActiveForeColor = System.Drawing.Color.Red
            Me.AsOfDatePicker.AllowBlank = True
            Me.AsOfDatePicker.CalOnUp = False
            Me.AsOfDatePicker.calVisible = True
            Me.AsOfDatePicker.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AsOfDatePicker.ForeColor = System.Drawing.Color.Black
            Me.AsOfDatePicker.InActiveBackColor = System.Drawing.Color.White
            Me.AsOfDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
            Me.AsOfDatePicker.InActiveForeColor = System.Drawing.Color.Black
            ' Overwrite replaces the character at the caret instead of shifting the rest of the
            ' masked date right.
            Me.AsOfDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.AsOfDatePicker.Location = New System.Drawing.Point(692, 401)
            Me.AsOfDatePicker.Mask = Localization.StringTable.DateMask()
            ' New Date(0L) is zero ticks, which is DateTime.MinValue, midnight 1 January 0001. All
            ' three date pickers use it for both MinDate and MaxDate.
            Me.AsOfDatePicker.MaxDate = New Date(0L)
            Me.AsOfDatePicker.MinDate = New Date(0L)
            Me.AsOfDatePicker.Name = Localization.StringTable.Text19525()
            Me.AsOfDatePicker.ShowCalButton = True
            Me.AsOfDatePicker.Size = New System.Drawing.Size(65, 21)
            Me.AsOfDatePicker.TabIndex = 417
            ' With IncludePromptAndLiterals the text keeps the mask's literal and prompt
            ' characters. An untouched picker therefore does not read back as an empty string.
            Me.AsOfDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.AsOfDatePicker.ToolTipText = Localization.StringTable.DateToolTip()
            ' ValidatingType Date has the masked text parsed as a Date on validation. A partly
            ' typed entry fails that parse.
            Me.AsOfDatePicker.ValidatingType = GetType(Date)
            '
            'RightCheckBox3
            '
            Me.RightCheckBox3.AutoSize = True
            Me.RightCheckBox3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RightCheckBox3.Location = New System.Drawing.Point(375, 347)
            Me.RightCheckBox3.Name = Localization.StringTable.Text19526()
            Me.RightCheckBox3.Size = New System.Drawing.Size(117, 19)
            Me.RightCheckBox3.TabIndex = 414
            Me.RightCheckBox3.Text = Localization.StringTable.Text19527()
            Me.RightCheckBox3.UseVisualStyleBackColor = True
            Me.RightCheckBox3.Visible = False
            '
            'RightCheckBox2
            '
            Me.RightCheckBox2.AutoSize = True
            Me.RightCheckBox2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RightCheckBox2.Location = New System.Drawing.Point(375, 323)
            Me.RightCheckBox2.Name = Localization.StringTable.Text19528()
            Me.RightCheckBox2.Size = New System.Drawing.Size(93, 19)
            Me.RightCheckBox2.TabIndex = 393
            Me.RightCheckBox2.Text = Localization.StringTable.GetString3874()
            Me.RightCheckBox2.UseVisualStyleBackColor = True
            Me.RightCheckBox2.Visible = False
            '
            'RightCheckBox1
            '
            Me.RightCheckBox1.AutoSize = True
            Me.RightCheckBox1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RightCheckBox1.Location = New System.Drawing.Point(375, 298)
            Me.RightCheckBox1.Name = Localization.StringTable.Text19529()
            Me.RightCheckBox1.Size = New System.Drawing.Size(86, 19)
            Me.RightCheckBox1.TabIndex = 392
            Me.RightCheckBox1.Text = Localization.StringTable.GetStringSlot2563()
            Me.RightCheckBox1.UseVisualStyleBackColor = True
            Me.RightCheckBox1.Visible = False
            '
            'RightCheckBox5
            '
            Me.RightCheckBox5.AutoSize = True
            Me.RightCheckBox5.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RightCheckBox5.Location = New System.Drawing.Point(375, 397)
            Me.RightCheckBox5.Name = Localization.StringTable.Text19530()
            Me.RightCheckBox5.Size = New System.Drawing.Size(87, 19)
            Me.RightCheckBox5.TabIndex = 391
            Me.RightCheckBox5.Text = Localization.StringTable.GetString19531()
            Me.RightCheckBox5.UseVisualStyleBackColor = True
            '
            'RightCheckBox4
            '
            Me.RightCheckBox4.AutoSize = True
            Me.RightCheckBox4.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RightCheckBox4.Location = New System.Drawing.Point(375, 372)
            Me.RightCheckBox4.Name = Localization.StringTable.GetString19532()
            Me.RightCheckBox4.Size = New System.Drawing.Size(92, 19)
            Me.RightCheckBox4.TabIndex = 390
            Me.RightCheckBox4.Text = Localization.StringTable.Text16212()
            Me.RightCheckBox4.UseVisualStyleBackColor = True
            '
            'SecondFilterLabel
            '
            Me.SecondFilterLabel.AutoSize = True
            Me.SecondFilterLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondFilterLabel.Location = New System.Drawing.Point(30, 217)
            Me.SecondFilterLabel.Name = Localization.StringTable.SecondFilterLabelName()
            Me.SecondFilterLabel.Size = New System.Drawing.Size(62, 15)
            Me.SecondFilterLabel.TabIndex = 388
            Me.SecondFilterLabel.Text = Localization.StringTable.GetString838()
            '
            'FirstFilterLabel
            '
            Me.FirstFilterLabel.AutoSize = True
            Me.FirstFilterLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FirstFilterLabel.Location = New System.Drawing.Point(30, 139)
            Me.FirstFilterLabel.Name = Localization.StringTable.FirstFilterLabelName()
            Me.FirstFilterLabel.Size = New System.Drawing.Size(53, 15)
            Me.FirstFilterLabel.TabIndex = 389
            Me.FirstFilterLabel.Text = Localization.StringTable.GetString847()
            '
            'ReportTypePanel
            '
            Me.ReportTypePanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ReportTypePanel.Controls.Add(Me.ReportTypeRadioButton4)
            Me.ReportTypePanel.Controls.Add(Me.ReportTypeRadioButton3)
            Me.ReportTypePanel.Controls.Add(Me.ReportTypeRadioButton2)
            Me.ReportTypePanel.Controls.Add(Me.ReportTypeRadioButton1)
            Me.ReportTypePanel.Location = New System.Drawing.Point(97, 6)
            Me.ReportTypePanel.Name = Localization.StringTable.ReportTypePanelName()
            Me.ReportTypePanel.Size = New System.Drawing.Size(161, 106)
            ' Tab order across GridPanel runs ReportTypePanel (0), SelectionCheckBox (1),
            ' FirstFilterPanel (2), SecondFilterPanel (3), ScopePanel (4), PeriodPanel (5),
            ' RightCheckBox6 (10), NumberPanel (15), then RunButton (16). The other controls carry
            ' indexes from 388 upward and come after. AltTypePanel shares index 0 with this panel.
            Me.ReportTypePanel.TabIndex = 0
            '
            'ReportTypeRadioButton4
            '
            Me.ReportTypeRadioButton4.AutoSize = True
            Me.ReportTypeRadioButton4.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ReportTypeRadioButton4.Location = New System.Drawing.Point(8, 77)
            Me.ReportTypeRadioButton4.Name = Localization.StringTable.GetString19533()
            Me.ReportTypeRadioButton4.Size = New System.Drawing.Size(142, 19)
            Me.ReportTypeRadioButton4.TabIndex = 6
            Me.ReportTypeRadioButton4.Text = Localization.StringTable.GetString19534()
            Me.ReportTypeRadioButton4.UseVisualStyleBackColor = True
            '
            'ReportTypeRadioButton3
            '
            Me.ReportTypeRadioButton3.AutoSize = True
            Me.ReportTypeRadioButton3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ReportTypeRadioButton3.Location = New System.Drawing.Point(8, 54)
            Me.ReportTypeRadioButton3.Name = Localization.StringTable.GetString19535()
            Me.ReportTypeRadioButton3.Size = New System.Drawing.Size(133, 19)
            Me.ReportTypeRadioButton3.TabIndex = 5
            Me.ReportTypeRadioButton3.Text = Localization.StringTable.GetString19536()
            Me.ReportTypeRadioButton3.UseVisualStyleBackColor = True
            '
            'ReportTypeRadioButton2
            '
            Me.ReportTypeRadioButton2.AutoSize = True
            Me.ReportTypeRadioButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ReportTypeRadioButton2.Location = New System.Drawing.Point(8, 31)
            Me.ReportTypeRadioButton2.Name = Localization.StringTable.GetString19537()
            Me.ReportTypeRadioButton2.Size = New System.Drawing.Size(109, 19)
            Me.ReportTypeRadioButton2.TabIndex = 2
            Me.ReportTypeRadioButton2.Text = Localization.StringTable.GetString19538()
            Me.ReportTypeRadioButton2.UseVisualStyleBackColor = True
            '
            'ReportTypeRadioButton1
            '
            Me.ReportTypeRadioButton1.AutoSize = True
            Me.ReportTypeRadioButton1.Checked = True
            Me.ReportTypeRadioButton1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ReportTypeRadioButton1.Location = New System.Drawing.Point(8, 8)
            Me.ReportTypeRadioButton1.Name = Localization.StringTable.GetString19539()
            Me.ReportTypeRadioButton1.Size = New System.Drawing.Size(100, 19)
            Me.ReportTypeRadioButton1.TabIndex = 1
            Me.ReportTypeRadioButton1.TabStop = True
            Me.ReportTypeRadioButton1.Text = Localization.StringTable.GetString19540()
            Me.ReportTypeRadioButton1.UseVisualStyleBackColor = True
            '
            'ReportTypeLabel
            '
            Me.ReportTypeLabel.AutoSize = True
            Me.ReportTypeLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ReportTypeLabel.Location = New System.Drawing.Point(30, 7)
            Me.ReportTypeLabel.Name = Localization.StringTable.GetString831()
            Me.ReportTypeLabel.Size = New System.Drawing.Size(41, 15)
            Me.ReportTypeLabel.TabIndex = 307
            ' CachedText6104 is also the text of SecondGroupRadioButton and ArchiveRadioButton, so
            ' changing that entry relabels all three. Likewise LazyString2080 labels every Select
            ' option and AllText every All option.
            Me.ReportTypeLabel.Text = Localization.StringTable.CachedText6104()
            '
            'PeriodPanel
            '
            Me.PeriodPanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.PeriodPanel.Controls.Add(Me.DateRangeToLabel)
            Me.PeriodPanel.Controls.Add(Me.DateRangeRadioButton)
            Me.PeriodPanel.Controls.Add(Me.YearRadioButton)
            Me.PeriodPanel.Controls.Add(Me.QuarterComboBox)
            Me.PeriodPanel.Controls.Add(Me.MonthComboBox)
            Me.PeriodPanel.Controls.Add(Me.QuarterRadioButton)
            Me.PeriodPanel.Controls.Add(Me.MonthRadioButton)
            Me.PeriodPanel.Controls.Add(Me.FromDatePicker)
            Me.PeriodPanel.Controls.Add(Me.ToDatePicker)
            ' The Month, Quarter, Year and DateRange radio buttons form one group inside
            ' PeriodPanel. DateRange is preselected, and both combo boxes start hidden.
            Me.PeriodPanel.Location = New System.Drawing.Point(97, 298)
            Me.PeriodPanel.Name = Localization.StringTable.LazyString2032()
            Me.PeriodPanel.Size = New System.Drawing.Size(265, 111)
            Me.PeriodPanel.TabIndex = 5
            '
            'DateRangeToLabel
            '
            Me.DateRangeToLabel.AutoSize = True
            Me.DateRangeToLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DateRangeToLabel.Location = New System.Drawing.Point(170, 86)
            Me.DateRangeToLabel.Name = Localization.StringTable.GetCachedString2684()
            Me.DateRangeToLabel.Size = New System.Drawing.Size(11, 15)
            Me.DateRangeToLabel.TabIndex = 301
            Me.DateRangeToLabel.Text = Localization.StringTable.CachedText1480()
            '
            'DateRangeRadioButton
            '
            Me.DateRangeRadioButton.AutoSize = True
            Me.DateRangeRadioButton.Checked = True
            Me.DateRangeRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DateRangeRadioButton.Location = New System.Drawing.Point(8, 85)
            Me.DateRangeRadioButton.Name = Localization.StringTable.LookupString17109()
            Me.DateRangeRadioButton.Size = New System.Drawing.Size(64, 19)
            Me.DateRangeRadioButton.TabIndex = 11
            Me.DateRangeRadioButton.TabStop = True
            Me.DateRangeRadioButton.Text = Localization.StringTable.LazyString1982()
            Me.DateRangeRadioButton.UseVisualStyleBackColor = True
            '
            'YearRadioButton
            '
            Me.YearRadioButton.AutoSize = True
            Me.YearRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YearRadioButton.Location = New System.Drawing.Point(8, 60)
            Me.YearRadioButton.Name = Localization.StringTable.LookupString17110()
            Me.YearRadioButton.Size = New System.Drawing.Size(63, 19)
            Me.YearRadioButton.TabIndex = 10
            Me.YearRadioButton.TabStop = True
            Me.YearRadioButton.Text = Localization.StringTable.GetString4017()
            Me.YearRadioButton.UseVisualStyleBackColor = True
            '
            'QuarterComboBox
            '
            Me.QuarterComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.QuarterComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.QuarterComboBox.FormattingEnabled = True
            ' Four entries: SelectedIndex runs 0 to 3 once a quarter is picked and is -1 until
            ' then.
            Me.QuarterComboBox.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
            Me.QuarterComboBox.Location = New System.Drawing.Point(98, 34)
            Me.QuarterComboBox.Name = Localization.StringTable.LookupString17115()
            Me.QuarterComboBox.Size = New System.Drawing.Size(112, 23)
            Me.QuarterComboBox.TabIndex = 9
            Me.QuarterComboBox.Visible = False
            '
            'MonthComboBox
            '
            Me.MonthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.MonthComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MonthComboBox.FormattingEnabled = True
            ' Twelve entries, so SelectedIndex runs 0 to 11 once a month is picked and is -1
            ' before any pick. DropDownList forbids typed text, so only these entries can be
            ' chosen.
            Me.MonthComboBox.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
            Me.MonthComboBox.Location = New System.Drawing.Point(98, 9)
            Me.MonthComboBox.Name = Localization.StringTable.GetString908()
            Me.MonthComboBox.Size = New System.Drawing.Size(112, 23)
            Me.MonthComboBox.TabIndex = 7
            Me.MonthComboBox.Visible = False
            '
            'QuarterRadioButton
            '
            Me.QuarterRadioButton.AutoSize = True
            Me.QuarterRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.QuarterRadioButton.Location = New System.Drawing.Point(8, 35)
            Me.QuarterRadioButton.Name = Localization.StringTable.LookupString17116()
            Me.QuarterRadioButton.Size = New System.Drawing.Size(74, 19)
            Me.QuarterRadioButton.TabIndex = 8
            Me.QuarterRadioButton.TabStop = True
            Me.QuarterRadioButton.Text = Localization.StringTable.GetString9200()
            Me.QuarterRadioButton.UseVisualStyleBackColor = True
            '
            'MonthRadioButton
            '
            Me.MonthRadioButton.AutoSize = True
            Me.MonthRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MonthRadioButton.Location = New System.Drawing.Point(8, 10)
            Me.MonthRadioButton.Name = Localization.StringTable.GetString9197()
            Me.MonthRadioButton.Size = New System.Drawing.Size(66, 19)
            Me.MonthRadioButton.TabIndex = 6
            Me.MonthRadioButton.Text = Localization.StringTable.GetString9198()
            Me.MonthRadioButton.UseVisualStyleBackColor = True
            '
            'FromDatePicker
            '
            Me.FromDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
            Me.FromDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
            Me.FromDatePicker.ActiveForeColor = System.Drawing.Color.Red
            Me.FromDatePicker.AllowBlank = True
            Me.FromDatePicker.CalOnUp = False
            Me.FromDatePicker.calVisible = True
            Me.FromDatePicker.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FromDatePicker.ForeColor = System.Drawing.Color.Black
            Me.FromDatePicker.InActiveBackColor = System.Drawing.Color.White
            Me.FromDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
            Me.FromDatePicker.InActiveForeColor = System.Drawing.Color.Black
            Me.FromDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.FromDatePicker.Location = New System.Drawing.Point(98, 83)
            Me.FromDatePicker.Mask = Localization.StringTable.DateMask()
            Me.FromDatePicker.MaxDate = New Date(0L)
            Me.FromDatePicker.MinDate = New Date(0L)
            Me.FromDatePicker.Name = Localization.StringTable.GetCachedString2685()
            Me.FromDatePicker.ShowCalButton = True
            Me.FromDatePicker.Size = New System.Drawing.Size(65, 21)
            Me.FromDatePicker.TabIndex = 6
            Me.FromDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.FromDatePicker.ToolTipText = Localization.StringTable.DateToolTip()
            Me.FromDatePicker.ValidatingType = GetType(Date)
            '
            'ToDatePicker
            '
            Me.ToDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
            Me.ToDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
            Me.ToDatePicker.ActiveForeColor = System.Drawing.Color.Red
            Me.ToDatePicker.AllowBlank = True
            Me.ToDatePicker.CalOnUp = False
            Me.ToDatePicker.calVisible = True
            Me.ToDatePicker.Font = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToDatePicker.ForeColor = System.Drawing.Color.Black
            Me.ToDatePicker.InActiveBackColor = System.Drawing.Color.White
            Me.ToDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
            Me.ToDatePicker.InActiveForeColor = System.Drawing.Color.Black
            Me.ToDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.ToDatePicker.Location = New System.Drawing.Point(187, 83)
            Me.ToDatePicker.Mask = Localization.StringTable.DateMask()
            Me.ToDatePicker.MaxDate = New Date(0L)
            Me.ToDatePicker.MinDate = New Date(0L)
            Me.ToDatePicker.Name = Localization.StringTable.GetCachedString2686()
            Me.ToDatePicker.ShowCalButton = True
            Me.ToDatePicker.Size = New System.Drawing.Size(65, 21)
            Me.ToDatePicker.TabIndex = 7
            Me.ToDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.ToDatePicker.ToolTipText = Localization.StringTable.DateToolTip()
            Me.ToDatePicker.ValidatingType = GetType(Date)
            '
            'RightCheckBox6
            '
            Me.RightCheckBox6.AutoSize = True
            Me.RightCheckBox6.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RightCheckBox6.Location = New System.Drawing.Point(375, 423)
            Me.RightCheckBox6.Name = Localization.StringTable.CachedString18195()
            Me.RightCheckBox6.Size = New System.Drawing.Size(96, 19)
            Me.RightCheckBox6.TabIndex = 10
            Me.RightCheckBox6.Text = Localization.StringTable.LookupString17149()
            Me.RightCheckBox6.UseVisualStyleBackColor = True
            '
            'ScopeLabel
            '
            Me.ScopeLabel.AutoSize = True
            Me.ScopeLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ScopeLabel.Location = New System.Drawing.Point(295, 7)
            Me.ScopeLabel.Name = Localization.StringTable.CachedString606()
            Me.ScopeLabel.Size = New System.Drawing.Size(32, 15)
            Me.ScopeLabel.TabIndex = 293
            Me.ScopeLabel.Text = Localization.StringTable.ScopeLabelText()
            '
            'PeriodLabel
            '
            Me.PeriodLabel.AutoSize = True
            Me.PeriodLabel.BackColor = System.Drawing.Color.Transparent
            Me.PeriodLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PeriodLabel.Location = New System.Drawing.Point(30, 298)
            Me.PeriodLabel.Name = Localization.StringTable.LookupString17117()
            Me.PeriodLabel.Size = New System.Drawing.Size(43, 15)
            Me.PeriodLabel.TabIndex = 298
            Me.PeriodLabel.Text = Localization.StringTable.GetString892()
            '
            'RunButton
            '
            Me.RunButton.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
            ' RunButton spans y 425 to 477, starting 3 px below AsOfDatePicker's bottom (401 + 21
            ' = 422).
            Me.RunButton.Location = New System.Drawing.Point(677, 425)
            Me.RunButton.Name = Localization.StringTable.CachedString695()
            Me.RunButton.Size = New System.Drawing.Size(80, 52)
            Me.RunButton.TabIndex = 16
            Me.RunButton.Text = Localization.StringTable.LookupString17297()
            Me.RunButton.UseVisualStyleBackColor = False
            '
            'ScopePanel
            '
            Me.ScopePanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ScopePanel.Controls.Add(Me.ScopeRadioButton2)
            Me.ScopePanel.Controls.Add(Me.ScopeRadioButton1)
            Me.ScopePanel.Location = New System.Drawing.Point(333, 7)
            Me.ScopePanel.Name = Localization.StringTable.ScopePanelName()
            Me.ScopePanel.Size = New System.Drawing.Size(201, 29)
            Me.ScopePanel.TabIndex = 4
            '
            'ScopeRadioButton2
            '
            Me.ScopeRadioButton2.AutoSize = True
            ' ScopeRadioButton2 starts disabled, so of the two scopes this method leaves only
            ' ScopeRadioButton1 selectable. ScopeRadioButton1 is also the preselected one.
            Me.ScopeRadioButton2.Enabled = False
            Me.ScopeRadioButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ScopeRadioButton2.Location = New System.Drawing.Point(97, 5)
            Me.ScopeRadioButton2.Name = Localization.StringTable.CachedString18200()
            Me.ScopeRadioButton2.Size = New System.Drawing.Size(71, 19)
            Me.ScopeRadioButton2.TabIndex = 2
            Me.ScopeRadioButton2.Text = Localization.StringTable.CachedString18201()
            Me.ScopeRadioButton2.UseVisualStyleBackColor = True
            '
            'ScopeRadioButton1
            '
            Me.ScopeRadioButton1.AutoSize = True
            Me.ScopeRadioButton1.Checked = True
            Me.ScopeRadioButton1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ScopeRadioButton1.Location = New System.Drawing.Point(10, 5)
            Me.ScopeRadioButton1.Name = Localization.StringTable.CachedString18202()
            Me.ScopeRadioButton1.Size = New System.Drawing.Size(78, 19)
            Me.ScopeRadioButton1.TabIndex = 1
            Me.ScopeRadioButton1.TabStop = True
            Me.ScopeRadioButton1.Text = Localization.StringTable.CachedString18203()
            Me.ScopeRadioButton1.UseVisualStyleBackColor = True
            '
            'FirstFilterPanel
            '
            Me.FirstFilterPanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.FirstFilterPanel.Controls.Add(Me.FirstGroupHelpBox)
            Me.FirstFilterPanel.Controls.Add(Me.ArchiveRadioButton)
            Me.FirstFilterPanel.Controls.Add(Me.FirstSelectRadioButton)
            Me.FirstFilterPanel.Controls.Add(Me.FirstAllRadioButton)
            Me.FirstFilterPanel.Controls.Add(Me.FirstSelectHelpBox)
            Me.FirstFilterPanel.Location = New System.Drawing.Point(97, 136)
            Me.FirstFilterPanel.Name = Localization.StringTable.LookupString16978()
            Me.FirstFilterPanel.Size = New System.Drawing.Size(652, 77)
            Me.FirstFilterPanel.TabIndex = 2
            '
            'FirstGroupHelpBox
            '
            Me.FirstGroupHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.FirstGroupHelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.FirstGroupHelpBox.ActiveForeColor = System.Drawing.Color.Black
            Me.FirstGroupHelpBox.AllowHelp = False
            Me.FirstGroupHelpBox.AllowsNegative = False
            Me.FirstGroupHelpBox.AllowsSpaces = True
            Me.FirstGroupHelpBox.AllowType = False
            Me.FirstGroupHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
            Me.FirstGroupHelpBox.BackColor = System.Drawing.Color.White
            Me.FirstGroupHelpBox.BlankRowAdd = True
            Me.FirstGroupHelpBox.CharCase = True
            Me.FirstGroupHelpBox.ChkAll = Nothing
            Me.FirstGroupHelpBox.conStr = Nothing
            Me.FirstGroupHelpBox.DbCondition = Localization.StringTable.EmptyValue()
            Me.FirstGroupHelpBox.DbFieldNames = New String() {Localization.StringTable.Text19488(), Localization.StringTable.Text19489()}
            Me.FirstGroupHelpBox.DbFieldWidth = New Integer() {400, 50}
            Me.FirstGroupHelpBox.DbGridHeadText = New String() {Localization.StringTable.StringAt7212(), Localization.StringTable.Text19490()}
            Me.FirstGroupHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
            Me.FirstGroupHelpBox.DbSourceFile = Localization.StringTable.GroupSourceFile()
            Me.FirstGroupHelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Table
            Me.FirstGroupHelpBox.DbTableName = Localization.StringTable.CachedString784()
            Me.FirstGroupHelpBox.DecimalsPlaces = CType(0, Short)
            Me.FirstGroupHelpBox.Enabled = False
            Me.FirstGroupHelpBox.EnableHelpButton = False
            Me.FirstGroupHelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FirstGroupHelpBox.ForeColor = System.Drawing.Color.Black
            Me.FirstGroupHelpBox.GrdHlp = Nothing
            Me.FirstGroupHelpBox.GridAllowSorted = True
            Me.FirstGroupHelpBox.HasParentCntrl = True
            Me.FirstGroupHelpBox.HelpFieldName = Localization.StringTable.Text19488()
            Me.FirstGroupHelpBox.HelpImage = Nothing
            Me.FirstGroupHelpBox.HelpKeyField = Localization.StringTable.KeyFieldName()
            Me.FirstGroupHelpBox.InActiveBackColor = System.Drawing.Color.White
            Me.FirstGroupHelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.FirstGroupHelpBox.InActiveForeColor = System.Drawing.Color.Black
            Me.FirstGroupHelpBox.Location = New System.Drawing.Point(85, 50)
            Me.FirstGroupHelpBox.MaxValue = 999999999999999.0R
            Me.FirstGroupHelpBox.MinValue = 0.0R
            Me.FirstGroupHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
            Me.FirstGroupHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.FirstGroupHelpBox.Name = Localization.StringTable.GetString19541()
            Me.FirstGroupHelpBox.OpenHelpUp = False
            Me.FirstGroupHelpBox.PinCode = False
            Me.FirstGroupHelpBox.ReadOnly = True
            Me.FirstGroupHelpBox.Size = New System.Drawing.Size(491, 21)
            Me.FirstGroupHelpBox.TabIndex = 372
            Me.FirstGroupHelpBox.TableName = Localization.StringTable.EmptyValue()
            Me.FirstGroupHelpBox.TxtSearch = Nothing
            '
            'ArchiveRadioButton
            '
            Me.ArchiveRadioButton.AutoSize = True
            Me.ArchiveRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ArchiveRadioButton.Location = New System.Drawing.Point(8, 49)
            Me.ArchiveRadioButton.Name = Localization.StringTable.GetString19542()
            Me.ArchiveRadioButton.Size = New System.Drawing.Size(59, 19)
            Me.ArchiveRadioButton.TabIndex = 371
            Me.ArchiveRadioButton.Text = Localization.StringTable.CachedText6104()
            Me.ArchiveRadioButton.UseVisualStyleBackColor = True
            '
            'FirstSelectRadioButton
            '
            Me.FirstSelectRadioButton.AutoSize = True
            Me.FirstSelectRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FirstSelectRadioButton.Location = New System.Drawing.Point(8, 26)
            Me.FirstSelectRadioButton.Name = Localization.StringTable.GetString19543()
            Me.FirstSelectRadioButton.Size = New System.Drawing.Size(73, 19)
            Me.FirstSelectRadioButton.TabIndex = 370
            Me.FirstSelectRadioButton.Text = Localization.StringTable.LazyString2080()
            Me.FirstSelectRadioButton.UseVisualStyleBackColor = True
            '
            'FirstAllRadioButton
            '
            Me.FirstAllRadioButton.AutoSize = True
            ' FirstAll is the preselected option; both lookups in this panel start disabled.
            Me.FirstAllRadioButton.Checked = True
            Me.FirstAllRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FirstAllRadioButton.Location = New System.Drawing.Point(8, 5)
            Me.FirstAllRadioButton.Name = Localization.StringTable.GetString19544()
            Me.FirstAllRadioButton.Size = New System.Drawing.Size(38, 19)
            Me.FirstAllRadioButton.TabIndex = 369
            Me.FirstAllRadioButton.TabStop = True
            Me.FirstAllRadioButton.Text = Localization.StringTable.AllText()
            Me.FirstAllRadioButton.UseVisualStyleBackColor = True
            '
            'FirstSelectHelpBox
            '
            Me.FirstSelectHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.FirstSelectHelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.FirstSelectHelpBox.ActiveForeColor = System.Drawing.Color.Black
            Me.FirstSelectHelpBox.AllowHelp = False
            Me.FirstSelectHelpBox.AllowsNegative = False
            Me.FirstSelectHelpBox.AllowsSpaces = True
            Me.FirstSelectHelpBox.AllowType = False
            Me.FirstSelectHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
            Me.FirstSelectHelpBox.BackColor = System.Drawing.Color.White
            Me.FirstSelectHelpBox.BlankRowAdd = True
            Me.FirstSelectHelpBox.CharCase = True
            Me.FirstSelectHelpBox.ChkAll = Nothing
            Me.FirstSelectHelpBox.conStr = Nothing
            Me.FirstSelectHelpBox.DbCondition = Localization.StringTable.EmptyValue()
            Me.FirstSelectHelpBox.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.FieldName2(), Localization.StringTable.FieldName3(), Localization.StringTable.FieldName4(), Localization.StringTable.FieldName5(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.FieldName8(), Localization.StringTable.KeyFieldName()}
            Me.FirstSelectHelpBox.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
            Me.FirstSelectHelpBox.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HeadText5(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.FieldName8(), Localization.StringTable.KeyFieldName()}
            Me.FirstSelectHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
            Me.FirstSelectHelpBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
            Me.FirstSelectHelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Query
            Me.FirstSelectHelpBox.DbTableName = Localization.StringTable.HelpTableName()
            Me.FirstSelectHelpBox.DecimalsPlaces = CType(0, Short)
            Me.FirstSelectHelpBox.Enabled = False
            Me.FirstSelectHelpBox.EnableHelpButton = False
            Me.FirstSelectHelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FirstSelectHelpBox.ForeColor = System.Drawing.Color.Black
            Me.FirstSelectHelpBox.GrdHlp = Nothing
            Me.FirstSelectHelpBox.GridAllowSorted = True
            Me.FirstSelectHelpBox.HasParentCntrl = True
            ' Unlike the other two Select lookups, this one sets HelpFieldName to KeyFieldName and
            ' leaves HelpKeyField empty. The group lookups pair them the other way: Text19488 as
            ' HelpFieldName and KeyFieldName as HelpKeyField.
            Me.FirstSelectHelpBox.HelpFieldName = Localization.StringTable.KeyFieldName()
            Me.FirstSelectHelpBox.HelpImage = Nothing
            Me.FirstSelectHelpBox.HelpKeyField = Localization.StringTable.EmptyValue()
            Me.FirstSelectHelpBox.InActiveBackColor = System.Drawing.Color.White
            Me.FirstSelectHelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextFontName(), 9.0!)
            Me.FirstSelectHelpBox.InActiveForeColor = System.Drawing.Color.Black
            Me.FirstSelectHelpBox.Location = New System.Drawing.Point(85, 25)
            Me.FirstSelectHelpBox.MaxValue = 999999999999999.0R
            Me.FirstSelectHelpBox.MinValue = 0.0R
            Me.FirstSelectHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
            Me.FirstSelectHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
            Me.FirstSelectHelpBox.Name = Localization.StringTable.Text19268()
            Me.FirstSelectHelpBox.OpenHelpUp = False
            Me.FirstSelectHelpBox.PinCode = False
            Me.FirstSelectHelpBox.ReadOnly = True
            Me.FirstSelectHelpBox.Size = New System.Drawing.Size(560, 21)
            Me.FirstSelectHelpBox.TabIndex = 3
            Me.FirstSelectHelpBox.TableName = Localization.StringTable.EmptyValue()
            Me.FirstSelectHelpBox.TxtSearch = Nothing
            '
            'OptionsPanel
            '
            Me.OptionsPanel.Controls.Add(Me.OptionCheckBox3)
            Me.OptionsPanel.Controls.Add(Me.OptionCheckBox2)
            Me.OptionsPanel.Controls.Add(Me.OptionCheckBox1)
            Me.OptionsPanel.Controls.Add(Me.OptionCheckBox4)
            ' OptionsPanel spans y 293 to 398, just above AsOfDatePicker at y 401.
            Me.OptionsPanel.Location = New System.Drawing.Point(618, 293)
            Me.OptionsPanel.Name = Localization.StringTable.GetString19545()
            Me.OptionsPanel.Size = New System.Drawing.Size(131, 105)
            Me.OptionsPanel.TabIndex = 420
            Me.OptionsPanel.Visible = False
            '
            'OptionCheckBox3
            '
            Me.OptionCheckBox3.AutoSize = True
            Me.OptionCheckBox3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox3.Location = New System.Drawing.Point(6, 55)
            Me.OptionCheckBox3.Name = Localization.StringTable.GetString19546()
            Me.OptionCheckBox3.Size = New System.Drawing.Size(123, 19)
            Me.OptionCheckBox3.TabIndex = 404
            Me.OptionCheckBox3.Text = Localization.StringTable.GetString19547()
            Me.OptionCheckBox3.UseVisualStyleBackColor = True
            '
            'OptionCheckBox2
            '
            Me.OptionCheckBox2.AutoSize = True
            Me.OptionCheckBox2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox2.Location = New System.Drawing.Point(6, 31)
            Me.OptionCheckBox2.Name = Localization.StringTable.GetString19548()
            Me.OptionCheckBox2.Size = New System.Drawing.Size(83, 19)
            Me.OptionCheckBox2.TabIndex = 401
            Me.OptionCheckBox2.Text = Localization.StringTable.GetString19549()
            Me.OptionCheckBox2.UseVisualStyleBackColor = True
            '
            'OptionCheckBox1
            '
            Me.OptionCheckBox1.AutoSize = True
            Me.OptionCheckBox1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox1.Location = New System.Drawing.Point(6, 7)
            Me.OptionCheckBox1.Name = Localization.StringTable.GetString19550()
            Me.OptionCheckBox1.Size = New System.Drawing.Size(78, 19)
            Me.OptionCheckBox1.TabIndex = 400
            Me.OptionCheckBox1.Text = Localization.StringTable.StringAt6465()
            Me.OptionCheckBox1.UseVisualStyleBackColor = True
            '
            'OptionCheckBox4
            '
            Me.OptionCheckBox4.AutoSize = True
            Me.OptionCheckBox4.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox4.Location = New System.Drawing.Point(6, 79)
            Me.OptionCheckBox4.Name = Localization.StringTable.GetString19551()
            Me.OptionCheckBox4.Size = New System.Drawing.Size(106, 19)
            Me.OptionCheckBox4.TabIndex = 398
            Me.OptionCheckBox4.Text = Localization.StringTable.GetString19552()
            Me.OptionCheckBox4.UseVisualStyleBackColor = True
            '
            'AltTypePanel
            '
            Me.AltTypePanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.AltTypePanel.Controls.Add(Me.ExportRadioButton)
            Me.AltTypePanel.Controls.Add(Me.AltTypeRadioButton)
            ' AltTypePanel takes the same spot (97, 6) and the same TabIndex 0 as ReportTypePanel.
            ' It is 51 px tall against 106 and starts hidden.
            Me.AltTypePanel.Location = New System.Drawing.Point(97, 6)
            Me.AltTypePanel.Name = Localization.StringTable.GetString19553()
            Me.AltTypePanel.Size = New System.Drawing.Size(159, 51)
            Me.AltTypePanel.TabIndex = 0
            Me.AltTypePanel.Visible = False
            '
            'ExportRadioButton
            '
            Me.ExportRadioButton.AutoSize = True
            Me.ExportRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExportRadioButton.Location = New System.Drawing.Point(7, 27)
            Me.ExportRadioButton.Name = Localization.StringTable.GetString19554()
            Me.ExportRadioButton.Size = New System.Drawing.Size(154, 19)
            Me.ExportRadioButton.TabIndex = 8
            Me.ExportRadioButton.Text = Localization.StringTable.GetString19555()
            Me.ExportRadioButton.UseVisualStyleBackColor = True
            '
            'AltTypeRadioButton
            '
            Me.AltTypeRadioButton.AutoSize = True
            Me.AltTypeRadioButton.Checked = True
            Me.AltTypeRadioButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AltTypeRadioButton.Location = New System.Drawing.Point(7, 7)
            Me.AltTypeRadioButton.Name = Localization.StringTable.GetString19556()
            Me.AltTypeRadioButton.Size = New System.Drawing.Size(118, 19)
            Me.AltTypeRadioButton.TabIndex = 7
            Me.AltTypeRadioButton.TabStop = True
            Me.AltTypeRadioButton.Text = Localization.StringTable.GetString19557()
            Me.AltTypeRadioButton.UseVisualStyleBackColor = True
            '
            'SortPanel
            '
            Me.SortPanel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.SortPanel.Controls.Add(Me.SortRadioButton3)
            Me.SortPanel.Controls.Add(Me.SortRadioButton2)
            Me.SortPanel.Controls.Add(Me.SortRadioButton1)
            ' SortPanel, spanning y 43 to 72, fills the gap between ScopePanel (y 7 to 36) and
            ' ThirdFilterPanel (y 79 to 129) in the same x 333 column.
            Me.SortPanel.Location = New System.Drawing.Point(333, 43)
            Me.SortPanel.Name = Localization.StringTable.GetString19558()
            Me.SortPanel.Size = New System.Drawing.Size(417, 29)
            Me.SortPanel.TabIndex = 439
            Me.SortPanel.Visible = False
            '
            'SortRadioButton3
            '
            Me.SortRadioButton3.AutoSize = True
            Me.SortRadioButton3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SortRadioButton3.Location = New System.Drawing.Point(298, 5)
            Me.SortRadioButton3.Name = Localization.StringTable.GetString19559()
            Me.SortRadioButton3.Size = New System.Drawing.Size(93, 19)
            Me.SortRadioButton3.TabIndex = 6
            Me.SortRadioButton3.Text = Localization.StringTable.GetString19560()
            Me.SortRadioButton3.UseVisualStyleBackColor = True
            '
            'SortRadioButton2
            '
            Me.SortRadioButton2.AutoSize = True
            Me.SortRadioButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SortRadioButton2.Location = New System.Drawing.Point(196, 5)
            Me.SortRadioButton2.Name = Localization.StringTable.GetString19561()
            Me.SortRadioButton2.Size = New System.Drawing.Size(74, 19)
            Me.SortRadioButton2.TabIndex = 5
            Me.SortRadioButton2.Text = Localization.StringTable.GetString19562()
            Me.SortRadioButton2.UseVisualStyleBackColor = True
            '
            'SortRadioButton1
            '
            Me.SortRadioButton1.AutoSize = True
            Me.SortRadioButton1.Checked = True
            Me.SortRadioButton1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SortRadioButton1.Location = New System.Drawing.Point(9, 5)
            Me.SortRadioButton1.Name = Localization.StringTable.GetString19563()
            Me.SortRadioButton1.Size = New System.Drawing.Size(158, 19)
            Me.SortRadioButton1.TabIndex = 4
            Me.SortRadioButton1.TabStop = True
            Me.SortRadioButton1.Text = Localization.StringTable.GetString19564()
            Me.SortRadioButton1.UseVisualStyleBackColor = True
            '
            'ReportForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(800, 517)
            ' CloseButton is added before TitleLabel, so it is frontmost. If it were added after,
            ' the docked label would paint over it, since both share the top 30 px strip.
            Me.Controls.Add(Me.CloseButton)
            Me.Controls.Add(Me.TitleLabel)
            Me.Controls.Add(Me.GridPanel)
            ' With no border there is no system caption bar, so CloseButton is the only close
            ' control on the form. The form also cannot be moved or resized by a frame.
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            ' KeyPreview True makes the form's own key events fire before those of the focused
            ' control.
            Me.KeyPreview = True
            Me.Name = Localization.StringTable.GetString19565()
            ' Manual start position places the form at its Location property, which this method
            ' does not set.
            Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            ' Name and Text come from the same string-table entry, GetString19565.
            Me.Text = Localization.StringTable.GetString19565()
            ' Each container resumes without an immediate layout, then PerformLayout runs one
            ' pass. That pass measures the AutoSize children from their string-table text. The
            ' form itself gets no forced pass here.
            Me.GridPanel.ResumeLayout(False)
            Me.GridPanel.PerformLayout()
            Me.NumberPanel.ResumeLayout(False)
            Me.NumberPanel.PerformLayout()
            Me.SecondFilterPanel.ResumeLayout(False)
            Me.SecondFilterPanel.PerformLayout()
            Me.ColumnsPanel.ResumeLayout(False)
            Me.ColumnsPanel.PerformLayout()
            Me.StatusPanel.ResumeLayout(False)
            Me.StatusPanel.PerformLayout()
            Me.ThirdFilterPanel.ResumeLayout(False)
            Me.ThirdFilterPanel.PerformLayout()
            Me.ReportTypePanel.ResumeLayout(False)
            Me.ReportTypePanel.PerformLayout()
            Me.PeriodPanel.ResumeLayout(False)
            Me.PeriodPanel.PerformLayout()
            Me.ScopePanel.ResumeLayout(False)
            Me.ScopePanel.PerformLayout()
            Me.FirstFilterPanel.ResumeLayout(False)
            Me.FirstFilterPanel.PerformLayout()
            Me.OptionsPanel.ResumeLayout(False)
            Me.OptionsPanel.PerformLayout()
            Me.AltTypePanel.ResumeLayout(False)
            Me.AltTypePanel.PerformLayout()
            Me.SortPanel.ResumeLayout(False)
            Me.SortPanel.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
