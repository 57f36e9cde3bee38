Namespace Reports
    Partial Class ExportForm
        Inherits System.Windows.Forms.Form

        Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
        Friend WithEvents CsvRadio As System.Windows.Forms.RadioButton
        Friend WithEvents ExcelRadio As System.Windows.Forms.RadioButton
        Friend WithEvents ViewPanel As System.Windows.Forms.Panel
        Friend WithEvents FileLocButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents FileDateLabel As System.Windows.Forms.Label

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.OptionsPanel = New System.Windows.Forms.Panel()
            Me.CsvRadio = New System.Windows.Forms.RadioButton()
            Me.ExcelRadio = New System.Windows.Forms.RadioButton()
            Me.ViewPanel = New System.Windows.Forms.Panel()
            Me.FileLocButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.FileDateLabel = New System.Windows.Forms.Label()
            Me.TitleLabel = New System.Windows.Forms.Label()
            Me.DateLabel = New System.Windows.Forms.Label()
            Me.SearchButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.MonthComboBox = New System.Windows.Forms.ComboBox()
            Me.OkButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.ResultLabel = New System.Windows.Forms.Label()
            Me.ErrorLabel = New System.Windows.Forms.Label()
            Me.ContentPanel = New System.Windows.Forms.Panel()
            Me.CancelButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.FilterCheck3 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck4 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck5 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck6 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck7 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck8 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck1 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck2 = New System.Windows.Forms.CheckBox()
            Me.FilterPanel = New System.Windows.Forms.Panel()
            Me.ExportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.FilterCheck9 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck10 = New System.Windows.Forms.CheckBox()
            Me.FilterCheck11 = New System.Windows.Forms.CheckBox()
            Me.SummaryPanel = New System.Windows.Forms.Panel()
            Me.QuarterRadio = New System.Windows.Forms.RadioButton()
            Me.YearRadio = New System.Windows.Forms.RadioButton()
            Me.TotalLabel = New System.Windows.Forms.Label()
            Me.OptionsPanel.SuspendLayout()
            Me.ViewPanel.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            Me.FilterPanel.SuspendLayout()
            Me.SummaryPanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'OptionsPanel
            '
            Me.OptionsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.OptionsPanel.Controls.Add(Me.CsvRadio)
            Me.OptionsPanel.Controls.Add(Me.ExcelRadio)
            Me.OptionsPanel.Location = New System.Drawing.Point(585, 88)
            Me.OptionsPanel.Name = Localization.StringTable.OptionsPanelName()
            Me.OptionsPanel.Size = New System.Drawing.Size(131, 63)
            Me.OptionsPanel.TabIndex = 307
            '
            'CsvRadio
            '
            Me.CsvRadio.AutoSize = True
            Me.CsvRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CsvRadio.Location = New System.Drawing.Point(16, 35)
            Me.CsvRadio.Name = Localization.StringTable.TextEntry17348()
            Me.CsvRadio.Size = New System.Drawing.Size(87, 19)
            Me.CsvRadio.TabIndex = 10
            Me.CsvRadio.TabStop = True
            Me.CsvRadio.Text = Localization.StringTable.TextEntry17443()
            Me.CsvRadio.UseVisualStyleBackColor = True
            '
            'ExcelRadio
            '
            Me.ExcelRadio.AutoSize = True
            Me.ExcelRadio.Checked = True
            Me.ExcelRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExcelRadio.Location = New System.Drawing.Point(16, 10)
            Me.ExcelRadio.Name = Localization.StringTable.LookupString16958()
            Me.ExcelRadio.Size = New System.Drawing.Size(92, 19)
            Me.ExcelRadio.TabIndex = 9
            Me.ExcelRadio.TabStop = True
            Me.ExcelRadio.Text = Localization.StringTable.TextEntry17444()
            Me.ExcelRadio.UseVisualStyleBackColor = True
            '
            'ViewPanel
            '
            Me.ViewPanel.BackColor = System.Drawing.Color.White
            Me.ViewPanel.Controls.Add(Me.FileLocButton)
            Me.ViewPanel.Controls.Add(Me.FileDateLabel)
            Me.ViewPanel.Controls.Add(Me.TitleLabel)
            Me.ViewPanel.Controls.Add(Me.DateLabel)
            Me.ViewPanel.Controls.Add(Me.SearchButton)
            Me.ViewPanel.Location = New System.Drawing.Point(40, 316)
            Me.ViewPanel.Name = Localization.StringTable.TextEntry17345()
            Me.ViewPanel.Size = New System.Drawing.Size(716, 65)
            Me.ViewPanel.TabIndex = 309
            Me.ViewPanel.Visible = False
            '
            'FileLocButton
            '
            Me.FileLocButton.BackColor = System.Drawing.Color.WhiteSmoke
            Me.FileLocButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.FileLocButton.FlatAppearance.BorderSize = 2
            Me.FileLocButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FileLocButton.ForeColor = System.Drawing.Color.Black
            Me.FileLocButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.FileLocButton.ImageKey = Localization.StringTable.ButtonImageKey()
            Me.FileLocButton.Location = New System.Drawing.Point(621, 34)
            Me.FileLocButton.Margin = New System.Windows.Forms.Padding(0)
            Me.FileLocButton.Name = Localization.StringTable.TextEntry17346()
            Me.FileLocButton.Size = New System.Drawing.Size(77, 25)
            Me.FileLocButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
            Me.FileLocButton.TabIndex = 304
            Me.FileLocButton.Text = Localization.StringTable.CachedString5348()
            Me.FileLocButton.UseVisualStyleBackColor = False
            '
            'FileDateLabel
            '
            Me.FileDateLabel.AutoSize = True
            Me.FileDateLabel.BackColor = System.Drawing.Color.Transparent
            Me.FileDateLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FileDateLabel.Location = New System.Drawing.Point(86, 37)
            Me.FileDateLabel.Name = Localization.StringTable.TextEntry17347()
            Me.FileDateLabel.Size = New System.Drawing.Size(33, 15)
            Me.FileDateLabel.TabIndex = 303
            Me.FileDateLabel.Text = Localization.StringTable.FileDateText()
            '
            'TitleLabel
            '
            Me.TitleLabel.AutoSize = True
            Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
            Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TitleLabel.Location = New System.Drawing.Point(20, 10)
            Me.TitleLabel.Name = Localization.StringTable.GetString831()
            Me.TitleLabel.Size = New System.Drawing.Size(55, 15)
            Me.TitleLabel.TabIndex = 302
            Me.TitleLabel.Text = Localization.StringTable.TextEntry17344()
            '
            'DateLabel
            '
            Me.DateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.DateLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DateLabel.Location = New System.Drawing.Point(86, 8)
            Me.DateLabel.Name = Localization.StringTable.TextEntry17343()
            Me.DateLabel.Size = New System.Drawing.Size(522, 19)
            Me.DateLabel.TabIndex = 301
            Me.DateLabel.Text = Localization.StringTable.LookupString15451()
            Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'SearchButton
            '
            Me.SearchButton.BackColor = System.Drawing.Color.WhiteSmoke
            Me.SearchButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.SearchButton.FlatAppearance.BorderSize = 2
            Me.SearchButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SearchButton.ForeColor = System.Drawing.Color.Black
            Me.SearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.SearchButton.ImageKey = Localization.StringTable.ButtonImageKey()
            Me.SearchButton.Location = New System.Drawing.Point(621, 5)
            Me.SearchButton.Margin = New System.Windows.Forms.Padding(0)
            Me.SearchButton.Name = Localization.StringTable.TextEntry17341()
            Me.SearchButton.Size = New System.Drawing.Size(77, 25)
            Me.SearchButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
            Me.SearchButton.TabIndex = 300
            Me.SearchButton.Text = Localization.StringTable.TextEntry17342()
            Me.SearchButton.UseVisualStyleBackColor = False
            '
            'MonthComboBox
            '
            Me.MonthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.MonthComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MonthComboBox.FormattingEnabled = True
            Me.MonthComboBox.Items.AddRange(New Object() {Localization.StringTable.GetString883(), Localization.StringTable.SecondPeriodItem(), Localization.StringTable.GetString885(), Localization.StringTable.GetString886()})
            Me.MonthComboBox.Location = New System.Drawing.Point(638, 157)
            Me.MonthComboBox.Name = Localization.StringTable.CachedString15056()
            Me.MonthComboBox.Size = New System.Drawing.Size(112, 23)
            Me.MonthComboBox.TabIndex = 308
            '
            'OkButton
            '
            Me.OkButton.BackColor = System.Drawing.Color.White
            Me.OkButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.OkButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.OkButton.FlatAppearance.BorderSize = 0
            Me.OkButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.OkButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OkButton.ForeColor = System.Drawing.Color.Red
            Me.OkButton.Location = New System.Drawing.Point(770, 2)
            Me.OkButton.Margin = New System.Windows.Forms.Padding(0)
            Me.OkButton.Name = Localization.StringTable.CloseButtonName()
            Me.OkButton.Size = New System.Drawing.Size(26, 26)
            Me.OkButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
            Me.OkButton.TabIndex = 311
            Me.OkButton.TabStop = False
            Me.OkButton.Text = Localization.StringTable.CloseButtonText()
            Me.OkButton.UseVisualStyleBackColor = False
            '
            'ResultLabel
            '
            Me.ResultLabel.BackColor = System.Drawing.Color.Gainsboro
            Me.ResultLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.ResultLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ResultLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.ResultLabel.Location = New System.Drawing.Point(0, 0)
            Me.ResultLabel.Name = Localization.StringTable.HeaderLabelName()
            Me.ResultLabel.Size = New System.Drawing.Size(800, 30)
            Me.ResultLabel.TabIndex = 310
            Me.ResultLabel.Text = Localization.StringTable.TextEntry17445()
            Me.ResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ErrorLabel
            '
            Me.ErrorLabel.AutoSize = True
            Me.ErrorLabel.BackColor = System.Drawing.Color.Transparent
            Me.ErrorLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ErrorLabel.Location = New System.Drawing.Point(586, 161)
            Me.ErrorLabel.Name = Localization.StringTable.LookupString17117()
            Me.ErrorLabel.Size = New System.Drawing.Size(48, 15)
            Me.ErrorLabel.TabIndex = 312
            Me.ErrorLabel.Text = Localization.StringTable.GetText3659()
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.CancelButton)
            Me.ContentPanel.Controls.Add(Me.FilterCheck3)
            Me.ContentPanel.Controls.Add(Me.FilterCheck4)
            Me.ContentPanel.Controls.Add(Me.FilterCheck5)
            Me.ContentPanel.Controls.Add(Me.FilterCheck6)
            Me.ContentPanel.Controls.Add(Me.FilterCheck7)
            Me.ContentPanel.Controls.Add(Me.FilterCheck8)
            Me.ContentPanel.Controls.Add(Me.FilterCheck1)
            Me.ContentPanel.Controls.Add(Me.FilterCheck2)
            Me.ContentPanel.Location = New System.Drawing.Point(37, 72)
            Me.ContentPanel.Name = Localization.StringTable.TextEntry17446()
            Me.ContentPanel.Size = New System.Drawing.Size(493, 225)
            Me.ContentPanel.TabIndex = 314
            '
            'CancelButton
            '
            Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.CancelButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.CancelButton.FlatAppearance.BorderSize = 2
            Me.CancelButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CancelButton.ForeColor = System.Drawing.Color.Maroon
            Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CancelButton.ImageKey = Localization.StringTable.ButtonImageKey()
            Me.CancelButton.Location = New System.Drawing.Point(394, 172)
            Me.CancelButton.Margin = New System.Windows.Forms.Padding(0)
            Me.CancelButton.Name = Localization.StringTable.TextEntry17447()
            Me.CancelButton.Size = New System.Drawing.Size(77, 44)
            Me.CancelButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
            Me.CancelButton.TabIndex = 301
            Me.CancelButton.Text = Localization.StringTable.TextEntry17448()
            Me.CancelButton.UseVisualStyleBackColor = False
            '
            'FilterCheck3
            '
            Me.FilterCheck3.AutoSize = True
            Me.FilterCheck3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck3.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck3.Location = New System.Drawing.Point(196, 97)
            Me.FilterCheck3.Name = Localization.StringTable.TextEntry17449()
            Me.FilterCheck3.Size = New System.Drawing.Size(100, 19)
            Me.FilterCheck3.TabIndex = 8
            Me.FilterCheck3.Text = Localization.StringTable.TextEntry17450()
            Me.FilterCheck3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck3.UseVisualStyleBackColor = True
            '
            'FilterCheck4
            '
            Me.FilterCheck4.AutoSize = True
            Me.FilterCheck4.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck4.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck4.Location = New System.Drawing.Point(196, 70)
            Me.FilterCheck4.Name = Localization.StringTable.TextEntry17451()
            Me.FilterCheck4.Size = New System.Drawing.Size(159, 19)
            Me.FilterCheck4.TabIndex = 9
            Me.FilterCheck4.Text = Localization.StringTable.TextEntry17452()
            Me.FilterCheck4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck4.UseVisualStyleBackColor = True
            '
            'FilterCheck5
            '
            Me.FilterCheck5.AutoSize = True
            Me.FilterCheck5.Checked = True
            Me.FilterCheck5.CheckState = System.Windows.Forms.CheckState.Checked
            Me.FilterCheck5.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck5.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck5.Location = New System.Drawing.Point(20, 16)
            Me.FilterCheck5.Name = Localization.StringTable.TextEntry17453()
            Me.FilterCheck5.Size = New System.Drawing.Size(47, 19)
            Me.FilterCheck5.TabIndex = 1
            Me.FilterCheck5.Text = Localization.StringTable.DecodedText3051()
            Me.FilterCheck5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck5.UseVisualStyleBackColor = True
            '
            'FilterCheck6
            '
            Me.FilterCheck6.AutoSize = True
            Me.FilterCheck6.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck6.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck6.Location = New System.Drawing.Point(20, 97)
            Me.FilterCheck6.Name = Localization.StringTable.TextEntry17454()
            Me.FilterCheck6.Size = New System.Drawing.Size(112, 19)
            Me.FilterCheck6.TabIndex = 7
            Me.FilterCheck6.Text = Localization.StringTable.TextEntry17455()
            Me.FilterCheck6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck6.UseVisualStyleBackColor = True
            '
            'FilterCheck7
            '
            Me.FilterCheck7.AutoSize = True
            Me.FilterCheck7.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck7.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck7.Location = New System.Drawing.Point(20, 43)
            Me.FilterCheck7.Name = Localization.StringTable.TextEntry17456()
            Me.FilterCheck7.Size = New System.Drawing.Size(121, 19)
            Me.FilterCheck7.TabIndex = 2
            Me.FilterCheck7.Text = Localization.StringTable.TextEntry17457()
            Me.FilterCheck7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck7.UseVisualStyleBackColor = True
            '
            'FilterCheck8
            '
            Me.FilterCheck8.AutoSize = True
            Me.FilterCheck8.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck8.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck8.Location = New System.Drawing.Point(20, 70)
            Me.FilterCheck8.Name = Localization.StringTable.TextEntry17458()
            Me.FilterCheck8.Size = New System.Drawing.Size(132, 19)
            Me.FilterCheck8.TabIndex = 3
            Me.FilterCheck8.Text = Localization.StringTable.TextEntry17459()
            Me.FilterCheck8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck8.UseVisualStyleBackColor = True
            '
            'FilterCheck1
            '
            Me.FilterCheck1.AutoSize = True
            Me.FilterCheck1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck1.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck1.Location = New System.Drawing.Point(196, 16)
            Me.FilterCheck1.Name = Localization.StringTable.TextEntry17460()
            Me.FilterCheck1.Size = New System.Drawing.Size(192, 19)
            Me.FilterCheck1.TabIndex = 5
            Me.FilterCheck1.Text = Localization.StringTable.TextEntry17461()
            Me.FilterCheck1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck1.UseVisualStyleBackColor = True
            '
            'FilterCheck2
            '
            Me.FilterCheck2.AutoSize = True
            Me.FilterCheck2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck2.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck2.Location = New System.Drawing.Point(196, 43)
            Me.FilterCheck2.Name = Localization.StringTable.TextEntry17462()
            Me.FilterCheck2.Size = New System.Drawing.Size(203, 19)
            Me.FilterCheck2.TabIndex = 6
            Me.FilterCheck2.Text = Localization.StringTable.TextEntry17463()
            Me.FilterCheck2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck2.UseVisualStyleBackColor = True
            '
            'FilterPanel
            '
            Me.FilterPanel.Controls.Add(Me.SummaryPanel)
            Me.FilterPanel.Controls.Add(Me.ExportButton)
            Me.FilterPanel.Controls.Add(Me.FilterCheck9)
            Me.FilterPanel.Controls.Add(Me.FilterCheck10)
            Me.FilterPanel.Controls.Add(Me.FilterCheck11)
            Me.FilterPanel.Location = New System.Drawing.Point(37, 72)
            Me.FilterPanel.Name = Localization.StringTable.TextEntry17464()
            Me.FilterPanel.Size = New System.Drawing.Size(493, 225)
            Me.FilterPanel.TabIndex = 529
            Me.FilterPanel.Visible = False
            '
            'ExportButton
            '
            Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.ExportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.ExportButton.FlatAppearance.BorderSize = 2
            Me.ExportButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExportButton.ForeColor = System.Drawing.Color.Maroon
            Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.ExportButton.ImageKey = Localization.StringTable.ButtonImageKey()
            Me.ExportButton.Location = New System.Drawing.Point(394, 172)
            Me.ExportButton.Margin = New System.Windows.Forms.Padding(0)
            Me.ExportButton.Name = Localization.StringTable.TextEntry17465()
            Me.ExportButton.Size = New System.Drawing.Size(77, 44)
            Me.ExportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
            Me.ExportButton.TabIndex = 301
            Me.ExportButton.Text = Localization.StringTable.TextEntry17448()
            Me.ExportButton.UseVisualStyleBackColor = False
            '
            'FilterCheck9
            '
            Me.FilterCheck9.AutoSize = True
            Me.FilterCheck9.Checked = True
            Me.FilterCheck9.CheckState = System.Windows.Forms.CheckState.Checked
            Me.FilterCheck9.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck9.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck9.Location = New System.Drawing.Point(20, 16)
            Me.FilterCheck9.Name = Localization.StringTable.TextEntry17466()
            Me.FilterCheck9.Size = New System.Drawing.Size(47, 19)
            Me.FilterCheck9.TabIndex = 1
            Me.FilterCheck9.Text = Localization.StringTable.DecodedText3051()
            Me.FilterCheck9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck9.UseVisualStyleBackColor = True
            '
            'FilterCheck10
            '
            Me.FilterCheck10.AutoSize = True
            Me.FilterCheck10.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck10.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck10.Location = New System.Drawing.Point(20, 43)
            Me.FilterCheck10.Name = Localization.StringTable.TextEntry17467()
            Me.FilterCheck10.Size = New System.Drawing.Size(173, 19)
            Me.FilterCheck10.TabIndex = 2
            Me.FilterCheck10.Text = Localization.StringTable.TextEntry17468()
            Me.FilterCheck10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck10.UseVisualStyleBackColor = True
            '
            'FilterCheck11
            '
            Me.FilterCheck11.AutoSize = True
            Me.FilterCheck11.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterCheck11.ForeColor = System.Drawing.Color.Black
            Me.FilterCheck11.Location = New System.Drawing.Point(20, 70)
            Me.FilterCheck11.Name = Localization.StringTable.TextEntry17469()
            Me.FilterCheck11.Size = New System.Drawing.Size(173, 19)
            Me.FilterCheck11.TabIndex = 3
            Me.FilterCheck11.Text = Localization.StringTable.TextEntry17470()
            Me.FilterCheck11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.FilterCheck11.UseVisualStyleBackColor = True
            '
            'SummaryPanel
            '
            Me.SummaryPanel.BackColor = System.Drawing.Color.White
            Me.SummaryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.SummaryPanel.Controls.Add(Me.TotalLabel)
            Me.SummaryPanel.Controls.Add(Me.YearRadio)
            Me.SummaryPanel.Controls.Add(Me.QuarterRadio)
            Me.SummaryPanel.Location = New System.Drawing.Point(196, 122)
            Me.SummaryPanel.Name = Localization.StringTable.TextEntry17471()
            Me.SummaryPanel.Size = New System.Drawing.Size(159, 80)
            Me.SummaryPanel.TabIndex = 308
            '
            'QuarterRadio
            '
            Me.QuarterRadio.AutoSize = True
            Me.QuarterRadio.Checked = True
            Me.QuarterRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.QuarterRadio.Location = New System.Drawing.Point(16, 26)
            Me.QuarterRadio.Name = Localization.StringTable.TextEntry17472()
            Me.QuarterRadio.Size = New System.Drawing.Size(101, 18)
            Me.QuarterRadio.TabIndex = 10
            Me.QuarterRadio.TabStop = True
            Me.QuarterRadio.Text = Localization.StringTable.TextEntry17473()
            Me.QuarterRadio.UseVisualStyleBackColor = True
            '
            'YearRadio
            '
            Me.YearRadio.AutoSize = True
            Me.YearRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YearRadio.Location = New System.Drawing.Point(16, 52)
            Me.YearRadio.Name = Localization.StringTable.TextEntry17474()
            Me.YearRadio.Size = New System.Drawing.Size(75, 18)
            Me.YearRadio.TabIndex = 9
            Me.YearRadio.Text = Localization.StringTable.TextEntry17475()
            Me.YearRadio.UseVisualStyleBackColor = True
            '
            'TotalLabel
            '
            Me.TotalLabel.BackColor = System.Drawing.Color.Gainsboro
            Me.TotalLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.TotalLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TotalLabel.Location = New System.Drawing.Point(0, 0)
            Me.TotalLabel.Name = Localization.StringTable.SummaryHeaderName()
            Me.TotalLabel.Size = New System.Drawing.Size(157, 20)
            Me.TotalLabel.TabIndex = 305
            Me.TotalLabel.Text = Localization.StringTable.TextEntry17476()
            Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ExportForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(800, 517)
            Me.Controls.Add(Me.OptionsPanel)
            Me.Controls.Add(Me.ViewPanel)
            Me.Controls.Add(Me.MonthComboBox)
            Me.Controls.Add(Me.OkButton)
            Me.Controls.Add(Me.ResultLabel)
            Me.Controls.Add(Me.ErrorLabel)
            Me.Controls.Add(Me.FilterPanel)
            Me.Controls.Add(Me.ContentPanel)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.KeyPreview = True
            Me.Name = Localization.StringTable.TextEntry17477()
            Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            Me.Text = Localization.StringTable.TextEntry17477()
            Me.OptionsPanel.ResumeLayout(False)
            Me.OptionsPanel.PerformLayout()
            Me.ViewPanel.ResumeLayout(False)
            Me.ViewPanel.PerformLayout()
            Me.ContentPanel.ResumeLayout(False)
            Me.ContentPanel.PerformLayout()
            Me.FilterPanel.ResumeLayout(False)
            Me.FilterPanel.PerformLayout()
            Me.SummaryPanel.ResumeLayout(False)
            Me.SummaryPanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
    End Class
End Namespace
