Imports Localization

Namespace App
Partial Class ExportForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle140 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportForm))
        Me.SetMainGrid(New System.Windows.Forms.DataGridView())
        Me.SetFirstButton(New System.Windows.Forms.Button())
        Me.SetFirstLabel(New System.Windows.Forms.Label())
        Me.SetFirstPanel(New System.Windows.Forms.Panel())
        Me.SetThirdPanel(New System.Windows.Forms.Panel())
        Me.SetSecondGrid(New System.Windows.Forms.DataGridView())
        Me.SetSeventhPanel(New System.Windows.Forms.Panel())
        Me.ExportDividendButton = New System.Windows.Forms.Button()
        Me.ExportCapitalGainButton = New System.Windows.Forms.Button()
        Me.SetSeventeenthButton(New System.Windows.Forms.Button())
        Me.SetThirdLabel(New System.Windows.Forms.Label())
        Me.SetFifteenthButton(New System.Windows.Forms.Button())
        Me.SetSecondTextBox(New System.Windows.Forms.TextBox())
        Me.SetFirstCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetFourthPanel(New System.Windows.Forms.Panel())
        Me.SetSecondPanel(New System.Windows.Forms.Panel())
        Me.SetSixteenthLabel(New System.Windows.Forms.Label())
        Me.SetFirstRadioButton(New System.Windows.Forms.RadioButton())
        Me.SetSecondRadioButton(New System.Windows.Forms.RadioButton())
        Me.SetThirdRadioButton(New System.Windows.Forms.RadioButton())
        Me.SetSecondCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetSixthPanel(New System.Windows.Forms.Panel())
        Me.SetFourthLabel(New System.Windows.Forms.Label())
        Me.SetFifthLabel(New System.Windows.Forms.Label())
        Me.SetSixthLabel(New System.Windows.Forms.Label())
        Me.SetSeventhLabel(New System.Windows.Forms.Label())
        Me.SetEighthLabel(New System.Windows.Forms.Label())
        Me.SetSecondButton(New System.Windows.Forms.Button())
        Me.SetThirdButton(New System.Windows.Forms.Button())
        Me.SetFirstTextBox(New System.Windows.Forms.TextBox())
        Me.SetSecondLabel(New System.Windows.Forms.Label())
        Me.SetFifthPanel(New System.Windows.Forms.Panel())
        Me.SetNineteenthButton(New System.Windows.Forms.Button())
        Me.SetNinthButton(New System.Windows.Forms.Button())
        Me.TisCountLabel = New System.Windows.Forms.Label()
        Me.SetEighteenthButton(New System.Windows.Forms.Button())
        Me.SetThirteenthButton(New System.Windows.Forms.Button())
        Me.SetEleventhButton(New System.Windows.Forms.Button())
        Me.SetTenthButton(New System.Windows.Forms.Button())
        Me.SetSixthButton(New System.Windows.Forms.Button())
        Me.SetSeventhButton(New System.Windows.Forms.Button())
        Me.SetEighthButton(New System.Windows.Forms.Button())
        Me.SetFourthButton(New System.Windows.Forms.Button())
        Me.SetFifthButton(New System.Windows.Forms.Button())
        Me.SetNinthLabel(New System.Windows.Forms.Label())
        Me.SetTenthLabel(New System.Windows.Forms.Label())
        Me.SetEleventhLabel(New System.Windows.Forms.Label())
        Me.SetTwelfthLabel(New System.Windows.Forms.Label())
        Me.SetThirteenthLabel(New System.Windows.Forms.Label())
        Me.SetFourteenthLabel(New System.Windows.Forms.Label())
        Me.SetFourteenthButton(New System.Windows.Forms.Button())
        Me.SetTwelfthButton(New System.Windows.Forms.Button())
        Me.SetFifteenthLabel(New System.Windows.Forms.Label())
        Me.SetSixteenthButton(New System.Windows.Forms.Button())
        Me.InfoCodeLabel = New System.Windows.Forms.Label()
        Me.InfoCodeCombo = New System.Windows.Forms.ComboBox()
        Me.TotalPromptLabel = New System.Windows.Forms.Label()
        Me.FooterTotalLabel = New System.Windows.Forms.Label()
        Me.AssYearCombo = New System.Windows.Forms.ComboBox()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DownloadToolButton = New System.Windows.Forms.Button()
        CType(Me.GetMainGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetFirstPanel().SuspendLayout()
        Me.GetThirdPanel().SuspendLayout()
        CType(Me.GetSecondGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetSeventhPanel().SuspendLayout()
        Me.GetFourthPanel().SuspendLayout()
        Me.GetSecondPanel().SuspendLayout()
        Me.GetSixthPanel().SuspendLayout()
        Me.GetFifthPanel().SuspendLayout()
        Me.SuspendLayout()
        '
        'MainGrid
        '
        Me.GetMainGrid().AllowUserToAddRows = False
        Me.GetMainGrid().AllowUserToDeleteRows = False
        Me.GetMainGrid().AllowUserToResizeRows = False
        Me.GetMainGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GetMainGrid().BackgroundColor = System.Drawing.Color.Ivory
        Me.GetMainGrid().BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GetMainGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle138.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle138.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle138.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle138.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle138.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle138.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle138.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetMainGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle138
        Me.GetMainGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle139.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle139.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle139.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle139.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle139.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle139.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle139.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetMainGrid().DefaultCellStyle = DataGridViewCellStyle139
        Me.GetMainGrid().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetMainGrid().Location = New System.Drawing.Point(0, 0)
        Me.GetMainGrid().MultiSelect = False
        Me.GetMainGrid().Name = StringTable.GetString13502()
        Me.GetMainGrid().ReadOnly = True
        Me.GetMainGrid().RowHeadersVisible = False
        Me.GetMainGrid().RowHeadersWidth = 20
        Me.GetMainGrid().Size = New System.Drawing.Size(795, 153)
        Me.GetMainGrid().TabIndex = 210
        '
        'FirstButton
        '
        Me.GetFirstButton().BackColor = System.Drawing.Color.Snow
        Me.GetFirstButton().DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.GetFirstButton().FlatAppearance.BorderSize = 0
        Me.GetFirstButton().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetFirstButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFirstButton().ForeColor = System.Drawing.Color.Red
        Me.GetFirstButton().Location = New System.Drawing.Point(770, 72)
        Me.GetFirstButton().Name = StringTable.GetString13503()
        Me.GetFirstButton().Size = New System.Drawing.Size(24, 28)
        Me.GetFirstButton().TabIndex = 212
        Me.GetFirstButton().Text = StringTable.CloseButtonText()
        Me.GetFirstButton().UseVisualStyleBackColor = False
        '
        'FirstLabel
        '
        Me.GetFirstLabel().BackColor = System.Drawing.Color.Snow
        Me.GetFirstLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFirstLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetFirstLabel().Location = New System.Drawing.Point(0, 71)
        Me.GetFirstLabel().Name = StringTable.GetString13165()
        Me.GetFirstLabel().Padding = New System.Windows.Forms.Padding(40, 0, 0, 0)
        Me.GetFirstLabel().Size = New System.Drawing.Size(796, 30)
        Me.GetFirstLabel().TabIndex = 211
        Me.GetFirstLabel().Tag = StringTable.GetString13504()
        Me.GetFirstLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetFirstLabel().UseMnemonic = False
        '
        'FirstPanel
        '
        Me.GetFirstPanel().BackColor = System.Drawing.Color.White
        Me.GetFirstPanel().Controls.Add(Me.GetThirdPanel())
        Me.GetFirstPanel().Controls.Add(Me.GetFourthPanel())
        Me.GetFirstPanel().Location = New System.Drawing.Point(1, 102)
        Me.GetFirstPanel().Name = StringTable.CachedString689()
        Me.GetFirstPanel().Size = New System.Drawing.Size(795, 424)
        Me.GetFirstPanel().TabIndex = 213
        Me.GetFirstPanel().Visible = False
        '
        'ThirdPanel
        '
        Me.GetThirdPanel().BackColor = System.Drawing.Color.White
        Me.GetThirdPanel().Controls.Add(Me.GetSecondGrid())
        Me.GetThirdPanel().Controls.Add(Me.GetSeventhPanel())
        Me.GetThirdPanel().Location = New System.Drawing.Point(0, 158)
        Me.GetThirdPanel().Name = StringTable.GetString13505()
        Me.GetThirdPanel().Size = New System.Drawing.Size(795, 266)
        Me.GetThirdPanel().TabIndex = 2
        '
        'SecondGrid
        '
        Me.GetSecondGrid().AllowUserToAddRows = False
        Me.GetSecondGrid().AllowUserToDeleteRows = False
        Me.GetSecondGrid().AllowUserToResizeRows = False
        Me.GetSecondGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GetSecondGrid().BackgroundColor = System.Drawing.Color.Azure
        Me.GetSecondGrid().BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GetSecondGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.GetSecondGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle140.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle140.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle140.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle140.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle140.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle140.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle140.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetSecondGrid().DefaultCellStyle = DataGridViewCellStyle140
        Me.GetSecondGrid().Dock = System.Windows.Forms.DockStyle.Top
        Me.GetSecondGrid().Location = New System.Drawing.Point(0, 0)
        Me.GetSecondGrid().MultiSelect = False
        Me.GetSecondGrid().Name = StringTable.GetString13506()
        Me.GetSecondGrid().ReadOnly = True
        Me.GetSecondGrid().RowHeadersVisible = False
        Me.GetSecondGrid().RowHeadersWidth = 20
        Me.GetSecondGrid().Size = New System.Drawing.Size(795, 228)
        Me.GetSecondGrid().TabIndex = 50
        '
        'SeventhPanel
        '
        Me.GetSeventhPanel().Controls.Add(Me.DownloadToolButton)
        Me.GetSeventhPanel().Controls.Add(Me.ExportDividendButton)
        Me.GetSeventhPanel().Controls.Add(Me.ExportCapitalGainButton)
        Me.GetSeventhPanel().Controls.Add(Me.GetSeventeenthButton())
        Me.GetSeventhPanel().Controls.Add(Me.GetThirdLabel())
        Me.GetSeventhPanel().Controls.Add(Me.GetFifteenthButton())
        Me.GetSeventhPanel().Controls.Add(Me.GetSecondTextBox())
        Me.GetSeventhPanel().Controls.Add(Me.GetFirstCheckBox())
        Me.GetSeventhPanel().Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GetSeventhPanel().Location = New System.Drawing.Point(0, 227)
        Me.GetSeventhPanel().Name = StringTable.GetString13507()
        Me.GetSeventhPanel().Size = New System.Drawing.Size(795, 39)
        Me.GetSeventhPanel().TabIndex = 419
        '
        'ExportDividendButton
        '
        Me.ExportDividendButton.BackColor = System.Drawing.Color.White
        Me.ExportDividendButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExportDividendButton.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportDividendButton.ForeColor = System.Drawing.Color.Navy
        Me.ExportDividendButton.Image = CType(resources.GetObject(StringTable.GetString13508()), System.Drawing.Image)
        Me.ExportDividendButton.Location = New System.Drawing.Point(254, 3)
        Me.ExportDividendButton.Name = StringTable.GetString13509()
        Me.ExportDividendButton.Size = New System.Drawing.Size(75, 32)
        Me.ExportDividendButton.TabIndex = 420
        Me.ExportDividendButton.Text = StringTable.GetString13510()
        Me.ExportDividendButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportDividendButton.UseCompatibleTextRendering = True
        Me.ExportDividendButton.UseVisualStyleBackColor = False
        '
        'ExportCapitalGainButton
        '
        Me.ExportCapitalGainButton.BackColor = System.Drawing.Color.White
        Me.ExportCapitalGainButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExportCapitalGainButton.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportCapitalGainButton.ForeColor = System.Drawing.Color.Purple
        Me.ExportCapitalGainButton.Image = CType(resources.GetObject(StringTable.GetString13511()), System.Drawing.Image)
        Me.ExportCapitalGainButton.Location = New System.Drawing.Point(155, 3)
        Me.ExportCapitalGainButton.Name = StringTable.GetString13512()
        Me.ExportCapitalGainButton.Size = New System.Drawing.Size(97, 32)
        Me.ExportCapitalGainButton.TabIndex = 419
        Me.ExportCapitalGainButton.Text = StringTable.GetString13037()
        Me.ExportCapitalGainButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportCapitalGainButton.UseCompatibleTextRendering = True
        Me.ExportCapitalGainButton.UseVisualStyleBackColor = False
        '
        'SeventeenthButton
        '
        Me.GetSeventeenthButton().BackColor = System.Drawing.Color.White
        Me.GetSeventeenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 6.0!)
        Me.GetSeventeenthButton().ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetSeventeenthButton().Location = New System.Drawing.Point(36, 3)
        Me.GetSeventeenthButton().Name = StringTable.GetString13513()
        Me.GetSeventeenthButton().Size = New System.Drawing.Size(42, 32)
        Me.GetSeventeenthButton().TabIndex = 417
        Me.GetSeventeenthButton().Text = StringTable.SmallButtonText()
        Me.GetSeventeenthButton().UseCompatibleTextRendering = True
        Me.GetSeventeenthButton().UseVisualStyleBackColor = False
        '
        'ThirdLabel
        '
        Me.GetThirdLabel().AutoSize = True
        Me.GetThirdLabel().Font = New System.Drawing.Font(StringTable.AlternateFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetThirdLabel().Location = New System.Drawing.Point(82, 2)
        Me.GetThirdLabel().Name = StringTable.GetString13514()
        Me.GetThirdLabel().Size = New System.Drawing.Size(34, 12)
        Me.GetThirdLabel().TabIndex = 403
        Me.GetThirdLabel().Text = StringTable.GetString832()
        '
        'FifteenthButton
        '
        Me.GetFifteenthButton().BackColor = System.Drawing.Color.White
        Me.GetFifteenthButton().BackgroundImage = CType(resources.GetObject(StringTable.GetString13515()), System.Drawing.Image)
        Me.GetFifteenthButton().BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetFifteenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 7.0!)
        Me.GetFifteenthButton().Location = New System.Drawing.Point(6, 5)
        Me.GetFifteenthButton().Name = StringTable.GetString13516()
        Me.GetFifteenthButton().Size = New System.Drawing.Size(26, 28)
        Me.GetFifteenthButton().TabIndex = 418
        Me.GetFifteenthButton().UseCompatibleTextRendering = True
        Me.GetFifteenthButton().UseVisualStyleBackColor = False
        '
        'SecondTextBox
        '
        Me.GetSecondTextBox().ForeColor = System.Drawing.Color.Black
        Me.GetSecondTextBox().Location = New System.Drawing.Point(82, 15)
        Me.GetSecondTextBox().MaxLength = 50
        Me.GetSecondTextBox().Name = StringTable.GetString13517()
        Me.GetSecondTextBox().Size = New System.Drawing.Size(69, 20)
        Me.GetSecondTextBox().TabIndex = 401
        '
        'FirstCheckBox
        '
        Me.GetFirstCheckBox().AutoSize = True
        Me.GetFirstCheckBox().CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.GetFirstCheckBox().Location = New System.Drawing.Point(729, 5)
        Me.GetFirstCheckBox().Name = StringTable.GetString13518()
        Me.GetFirstCheckBox().Size = New System.Drawing.Size(64, 31)
        Me.GetFirstCheckBox().TabIndex = 404
        Me.GetFirstCheckBox().Text = StringTable.GetString13519()
        Me.GetFirstCheckBox().UseVisualStyleBackColor = True
        '
        'FourthPanel
        '
        Me.GetFourthPanel().Controls.Add(Me.GetMainGrid())
        Me.GetFourthPanel().Location = New System.Drawing.Point(0, 2)
        Me.GetFourthPanel().Name = StringTable.GetString13520()
        Me.GetFourthPanel().Size = New System.Drawing.Size(795, 153)
        Me.GetFourthPanel().TabIndex = 1
        '
        'SecondPanel
        '
        Me.GetSecondPanel().BackColor = System.Drawing.Color.White
        Me.GetSecondPanel().Controls.Add(Me.GetSixteenthLabel())
        Me.GetSecondPanel().Controls.Add(Me.GetFirstRadioButton())
        Me.GetSecondPanel().Controls.Add(Me.GetSecondRadioButton())
        Me.GetSecondPanel().Controls.Add(Me.GetThirdRadioButton())
        Me.GetSecondPanel().Controls.Add(Me.GetSecondCheckBox())
        Me.GetSecondPanel().Controls.Add(Me.GetSixthPanel())
        Me.GetSecondPanel().Controls.Add(Me.GetSecondButton())
        Me.GetSecondPanel().Controls.Add(Me.GetThirdButton())
        Me.GetSecondPanel().Controls.Add(Me.GetFirstTextBox())
        Me.GetSecondPanel().Controls.Add(Me.GetSecondLabel())
        Me.GetSecondPanel().Location = New System.Drawing.Point(0, 102)
        Me.GetSecondPanel().Name = StringTable.GetCachedString2773()
        Me.GetSecondPanel().Size = New System.Drawing.Size(796, 424)
        Me.GetSecondPanel().TabIndex = 214
        Me.GetSecondPanel().Visible = False
        '
        'SixteenthLabel
        '
        Me.GetSixteenthLabel().AutoSize = True
        Me.GetSixteenthLabel().BackColor = System.Drawing.Color.White
        Me.GetSixteenthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSixteenthLabel().Location = New System.Drawing.Point(99, 27)
        Me.GetSixteenthLabel().Name = StringTable.GetString831()
        Me.GetSixteenthLabel().Size = New System.Drawing.Size(65, 15)
        Me.GetSixteenthLabel().TabIndex = 405
        Me.GetSixteenthLabel().Text = StringTable.GetString13521()
        '
        'FirstRadioButton
        '
        Me.GetFirstRadioButton().AutoSize = True
        Me.GetFirstRadioButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFirstRadioButton().Location = New System.Drawing.Point(177, 87)
        Me.GetFirstRadioButton().Name = StringTable.GetString13522()
        Me.GetFirstRadioButton().Size = New System.Drawing.Size(74, 19)
        Me.GetFirstRadioButton().TabIndex = 404
        Me.GetFirstRadioButton().Text = StringTable.GetString13523()
        Me.GetFirstRadioButton().UseVisualStyleBackColor = True
        '
        'SecondRadioButton
        '
        Me.GetSecondRadioButton().AutoSize = True
        Me.GetSecondRadioButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSecondRadioButton().Location = New System.Drawing.Point(177, 57)
        Me.GetSecondRadioButton().Name = StringTable.GetString13524()
        Me.GetSecondRadioButton().Size = New System.Drawing.Size(74, 19)
        Me.GetSecondRadioButton().TabIndex = 403
        Me.GetSecondRadioButton().Text = StringTable.GetString13248()
        Me.GetSecondRadioButton().UseVisualStyleBackColor = True
        '
        'ThirdRadioButton
        '
        Me.GetThirdRadioButton().AutoSize = True
        Me.GetThirdRadioButton().Checked = True
        Me.GetThirdRadioButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetThirdRadioButton().Location = New System.Drawing.Point(177, 27)
        Me.GetThirdRadioButton().Name = StringTable.GetString13525()
        Me.GetThirdRadioButton().Size = New System.Drawing.Size(118, 19)
        Me.GetThirdRadioButton().TabIndex = 402
        Me.GetThirdRadioButton().TabStop = True
        Me.GetThirdRadioButton().Text = StringTable.GetString13526()
        Me.GetThirdRadioButton().UseVisualStyleBackColor = True
        '
        'SecondCheckBox
        '
        Me.GetSecondCheckBox().AutoSize = True
        Me.GetSecondCheckBox().Location = New System.Drawing.Point(301, 29)
        Me.GetSecondCheckBox().Name = StringTable.GetString13527()
        Me.GetSecondCheckBox().Size = New System.Drawing.Size(90, 17)
        Me.GetSecondCheckBox().TabIndex = 395
        Me.GetSecondCheckBox().Text = StringTable.GetString13528()
        Me.GetSecondCheckBox().UseVisualStyleBackColor = True
        '
        'SixthPanel
        '
        Me.GetSixthPanel().BackColor = System.Drawing.Color.White
        Me.GetSixthPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetSixthPanel().Controls.Add(Me.GetFourthLabel())
        Me.GetSixthPanel().Controls.Add(Me.GetFifthLabel())
        Me.GetSixthPanel().Controls.Add(Me.GetSixthLabel())
        Me.GetSixthPanel().Controls.Add(Me.GetSeventhLabel())
        Me.GetSixthPanel().Controls.Add(Me.GetEighthLabel())
        Me.GetSixthPanel().Location = New System.Drawing.Point(102, 217)
        Me.GetSixthPanel().Name = StringTable.GetString13529()
        Me.GetSixthPanel().Size = New System.Drawing.Size(431, 146)
        Me.GetSixthPanel().TabIndex = 394
        Me.GetSixthPanel().Visible = False
        '
        'FourthLabel
        '
        Me.GetFourthLabel().BackColor = System.Drawing.Color.LemonChiffon
        Me.GetFourthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetFourthLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetFourthLabel().Location = New System.Drawing.Point(27, 54)
        Me.GetFourthLabel().Name = StringTable.GetString13530()
        Me.GetFourthLabel().Size = New System.Drawing.Size(125, 19)
        Me.GetFourthLabel().TabIndex = 466
        Me.GetFourthLabel().Text = StringTable.GetString13531()
        Me.GetFourthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetFourthLabel().UseMnemonic = False
        '
        'FifthLabel
        '
        Me.GetFifthLabel().BackColor = System.Drawing.Color.Linen
        Me.GetFifthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetFifthLabel().ForeColor = System.Drawing.Color.Maroon
        Me.GetFifthLabel().Location = New System.Drawing.Point(71, 117)
        Me.GetFifthLabel().Name = StringTable.GetString13532()
        Me.GetFifthLabel().Size = New System.Drawing.Size(127, 19)
        Me.GetFifthLabel().TabIndex = 463
        Me.GetFifthLabel().Text = StringTable.GetString5775()
        Me.GetFifthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetFifthLabel().UseMnemonic = False
        '
        'SixthLabel
        '
        Me.GetSixthLabel().BackColor = System.Drawing.Color.Snow
        Me.GetSixthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetSixthLabel().ForeColor = System.Drawing.Color.Maroon
        Me.GetSixthLabel().Location = New System.Drawing.Point(27, 119)
        Me.GetSixthLabel().Name = StringTable.CachedString606()
        Me.GetSixthLabel().Size = New System.Drawing.Size(44, 15)
        Me.GetSixthLabel().TabIndex = 462
        Me.GetSixthLabel().Text = StringTable.GetString5775()
        Me.GetSixthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetSixthLabel().UseMnemonic = False
        '
        'SeventhLabel
        '
        Me.GetSeventhLabel().BackColor = System.Drawing.Color.Beige
        Me.GetSeventhLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetSeventhLabel().ForeColor = System.Drawing.Color.Maroon
        Me.GetSeventhLabel().Location = New System.Drawing.Point(27, 84)
        Me.GetSeventhLabel().Name = StringTable.GetString13533()
        Me.GetSeventhLabel().Size = New System.Drawing.Size(380, 21)
        Me.GetSeventhLabel().TabIndex = 461
        Me.GetSeventhLabel().Text = StringTable.GetString9265()
        Me.GetSeventhLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetSeventhLabel().UseMnemonic = False
        '
        'EighthLabel
        '
        Me.GetEighthLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetEighthLabel().Dock = System.Windows.Forms.DockStyle.Top
        Me.GetEighthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetEighthLabel().ForeColor = System.Drawing.Color.Black
        Me.GetEighthLabel().Location = New System.Drawing.Point(0, 0)
        Me.GetEighthLabel().Name = StringTable.HeaderLabelName()
        Me.GetEighthLabel().Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.GetEighthLabel().Size = New System.Drawing.Size(429, 32)
        Me.GetEighthLabel().TabIndex = 468
        Me.GetEighthLabel().Text = StringTable.GetString13534()
        Me.GetEighthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetEighthLabel().UseMnemonic = False
        '
        'SecondButton
        '
        Me.GetSecondButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetSecondButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSecondButton().Location = New System.Drawing.Point(674, 323)
        Me.GetSecondButton().Name = StringTable.GetCachedString2718()
        Me.GetSecondButton().Size = New System.Drawing.Size(60, 40)
        Me.GetSecondButton().TabIndex = 393
        Me.GetSecondButton().Text = StringTable.GetString13535()
        Me.GetSecondButton().UseVisualStyleBackColor = False
        '
        'ThirdButton
        '
        Me.GetThirdButton().BackColor = System.Drawing.Color.MistyRose
        Me.GetThirdButton().Font = New System.Drawing.Font(StringTable.AlternateFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetThirdButton().Location = New System.Drawing.Point(673, 154)
        Me.GetThirdButton().Name = StringTable.GetString13536()
        Me.GetThirdButton().Size = New System.Drawing.Size(61, 24)
        Me.GetThirdButton().TabIndex = 224
        Me.GetThirdButton().Text = StringTable.GetCachedString2779()
        Me.GetThirdButton().UseVisualStyleBackColor = False
        '
        'FirstTextBox
        '
        Me.GetFirstTextBox().BackColor = System.Drawing.Color.White
        Me.GetFirstTextBox().Enabled = False
        Me.GetFirstTextBox().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFirstTextBox().ForeColor = System.Drawing.Color.Black
        Me.GetFirstTextBox().Location = New System.Drawing.Point(102, 158)
        Me.GetFirstTextBox().MaxLength = 35
        Me.GetFirstTextBox().Name = StringTable.GetString13537()
        Me.GetFirstTextBox().Size = New System.Drawing.Size(566, 20)
        Me.GetFirstTextBox().TabIndex = 223
        '
        'SecondLabel
        '
        Me.GetSecondLabel().AutoSize = True
        Me.GetSecondLabel().BackColor = System.Drawing.Color.White
        Me.GetSecondLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSecondLabel().Location = New System.Drawing.Point(99, 140)
        Me.GetSecondLabel().Name = StringTable.GetString5914()
        Me.GetSecondLabel().Size = New System.Drawing.Size(82, 15)
        Me.GetSecondLabel().TabIndex = 222
        Me.GetSecondLabel().Text = StringTable.GetString13538()
        '
        'FifthPanel
        '
        Me.GetFifthPanel().BackColor = System.Drawing.Color.White
        Me.GetFifthPanel().Controls.Add(Me.GetNineteenthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetNinthButton())
        Me.GetFifthPanel().Controls.Add(Me.TisCountLabel)
        Me.GetFifthPanel().Controls.Add(Me.GetEighteenthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetThirteenthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetEleventhButton())
        Me.GetFifthPanel().Controls.Add(Me.GetTenthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetSixthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetSeventhButton())
        Me.GetFifthPanel().Controls.Add(Me.GetEighthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetFourthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetFifthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetNinthLabel())
        Me.GetFifthPanel().Controls.Add(Me.GetTenthLabel())
        Me.GetFifthPanel().Controls.Add(Me.GetEleventhLabel())
        Me.GetFifthPanel().Controls.Add(Me.GetTwelfthLabel())
        Me.GetFifthPanel().Controls.Add(Me.GetThirteenthLabel())
        Me.GetFifthPanel().Controls.Add(Me.GetFourteenthLabel())
        Me.GetFifthPanel().Controls.Add(Me.GetFourteenthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetTwelfthButton())
        Me.GetFifthPanel().Controls.Add(Me.GetFifteenthLabel())
        Me.GetFifthPanel().Location = New System.Drawing.Point(122, 2)
        Me.GetFifthPanel().Name = StringTable.GetString13539()
        Me.GetFifthPanel().Size = New System.Drawing.Size(674, 70)
        Me.GetFifthPanel().TabIndex = 215
        Me.GetFifthPanel().Visible = False
        '
        'NineteenthButton
        '
        Me.GetNineteenthButton().BackColor = System.Drawing.Color.White
        Me.GetNineteenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNineteenthButton().ForeColor = System.Drawing.Color.Blue
        Me.GetNineteenthButton().Location = New System.Drawing.Point(550, 35)
        Me.GetNineteenthButton().Name = StringTable.GetString13540()
        Me.GetNineteenthButton().Size = New System.Drawing.Size(120, 31)
        Me.GetNineteenthButton().TabIndex = 418
        Me.GetNineteenthButton().Text = StringTable.GetString13541()
        Me.GetNineteenthButton().UseVisualStyleBackColor = False
        '
        'NinthButton
        '
        Me.GetNinthButton().BackColor = System.Drawing.Color.White
        Me.GetNinthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNinthButton().ForeColor = System.Drawing.Color.Indigo
        Me.GetNinthButton().Location = New System.Drawing.Point(550, 2)
        Me.GetNinthButton().Name = StringTable.GetString13542()
        Me.GetNinthButton().Size = New System.Drawing.Size(90, 32)
        Me.GetNinthButton().TabIndex = 400
        Me.GetNinthButton().Text = StringTable.GetString13543()
        Me.GetNinthButton().UseCompatibleTextRendering = True
        Me.GetNinthButton().UseVisualStyleBackColor = False
        '
        'TisCountLabel
        '
        Me.TisCountLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TisCountLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TisCountLabel.ForeColor = System.Drawing.Color.Purple
        Me.TisCountLabel.Location = New System.Drawing.Point(4, 49)
        Me.TisCountLabel.Name = StringTable.GetString13544()
        Me.TisCountLabel.Size = New System.Drawing.Size(40, 15)
        Me.TisCountLabel.TabIndex = 419
        Me.TisCountLabel.Text = StringTable.ValueLabelText()
        Me.TisCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TisCountLabel.UseMnemonic = False
        '
        'EighteenthButton
        '
        Me.GetEighteenthButton().BackColor = System.Drawing.Color.White
        Me.GetEighteenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEighteenthButton().ForeColor = System.Drawing.Color.Purple
        Me.GetEighteenthButton().Location = New System.Drawing.Point(4, 3)
        Me.GetEighteenthButton().Name = StringTable.GetString13545()
        Me.GetEighteenthButton().Size = New System.Drawing.Size(40, 44)
        Me.GetEighteenthButton().TabIndex = 417
        Me.GetEighteenthButton().Text = StringTable.GetString13546()
        Me.GetEighteenthButton().UseCompatibleTextRendering = True
        Me.GetEighteenthButton().UseVisualStyleBackColor = False
        '
        'ThirteenthButton
        '
        Me.GetThirteenthButton().BackColor = System.Drawing.Color.White
        Me.GetThirteenthButton().BackgroundImage = CType(resources.GetObject(StringTable.GetString13547()), System.Drawing.Image)
        Me.GetThirteenthButton().BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetThirteenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.0!)
        Me.GetThirteenthButton().Location = New System.Drawing.Point(640, 2)
        Me.GetThirteenthButton().Name = StringTable.GetString13548()
        Me.GetThirteenthButton().Size = New System.Drawing.Size(30, 32)
        Me.GetThirteenthButton().TabIndex = 414
        Me.GetThirteenthButton().UseCompatibleTextRendering = True
        Me.GetThirteenthButton().UseVisualStyleBackColor = False
        '
        'EleventhButton
        '
        Me.GetEleventhButton().BackColor = System.Drawing.Color.White
        Me.GetEleventhButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 6.0!)
        Me.GetEleventhButton().ForeColor = System.Drawing.Color.Indigo
        Me.GetEleventhButton().Location = New System.Drawing.Point(585, 2)
        Me.GetEleventhButton().Name = StringTable.GetString13549()
        Me.GetEleventhButton().Size = New System.Drawing.Size(28, 32)
        Me.GetEleventhButton().TabIndex = 402
        Me.GetEleventhButton().Text = StringTable.GetString13550()
        Me.GetEleventhButton().UseCompatibleTextRendering = True
        Me.GetEleventhButton().UseVisualStyleBackColor = False
        '
        'TenthButton
        '
        Me.GetTenthButton().BackColor = System.Drawing.Color.White
        Me.GetTenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTenthButton().ForeColor = System.Drawing.Color.Green
        Me.GetTenthButton().Location = New System.Drawing.Point(387, 3)
        Me.GetTenthButton().Name = StringTable.GetString13551()
        Me.GetTenthButton().Size = New System.Drawing.Size(77, 44)
        Me.GetTenthButton().TabIndex = 401
        Me.GetTenthButton().Text = StringTable.GetString13552()
        Me.GetTenthButton().UseCompatibleTextRendering = True
        Me.GetTenthButton().UseVisualStyleBackColor = False
        '
        'SixthButton
        '
        Me.GetSixthButton().BackColor = System.Drawing.Color.White
        Me.GetSixthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSixthButton().ForeColor = System.Drawing.Color.OliveDrab
        Me.GetSixthButton().Location = New System.Drawing.Point(471, 3)
        Me.GetSixthButton().Name = StringTable.GetString13553()
        Me.GetSixthButton().Size = New System.Drawing.Size(77, 44)
        Me.GetSixthButton().TabIndex = 399
        Me.GetSixthButton().Text = StringTable.GetString13554()
        Me.GetSixthButton().UseCompatibleTextRendering = True
        Me.GetSixthButton().UseVisualStyleBackColor = False
        '
        'SeventhButton
        '
        Me.GetSeventhButton().BackColor = System.Drawing.Color.White
        Me.GetSeventhButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSeventhButton().ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetSeventhButton().Location = New System.Drawing.Point(303, 3)
        Me.GetSeventhButton().Name = StringTable.GetString13555()
        Me.GetSeventhButton().Size = New System.Drawing.Size(77, 44)
        Me.GetSeventhButton().TabIndex = 397
        Me.GetSeventhButton().Text = StringTable.GetString13556()
        Me.GetSeventhButton().UseCompatibleTextRendering = True
        Me.GetSeventhButton().UseVisualStyleBackColor = False
        '
        'EighthButton
        '
        Me.GetEighthButton().BackColor = System.Drawing.Color.White
        Me.GetEighthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEighthButton().ForeColor = System.Drawing.Color.DarkCyan
        Me.GetEighthButton().Location = New System.Drawing.Point(219, 3)
        Me.GetEighthButton().Name = StringTable.GetString13557()
        Me.GetEighthButton().Size = New System.Drawing.Size(77, 44)
        Me.GetEighthButton().TabIndex = 396
        Me.GetEighthButton().Text = StringTable.GetString13558()
        Me.GetEighthButton().UseCompatibleTextRendering = True
        Me.GetEighthButton().UseVisualStyleBackColor = False
        '
        'FourthButton
        '
        Me.GetFourthButton().BackColor = System.Drawing.Color.White
        Me.GetFourthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFourthButton().ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetFourthButton().Location = New System.Drawing.Point(135, 3)
        Me.GetFourthButton().Name = StringTable.GetString13559()
        Me.GetFourthButton().Size = New System.Drawing.Size(77, 44)
        Me.GetFourthButton().TabIndex = 395
        Me.GetFourthButton().Text = StringTable.GetString13560()
        Me.GetFourthButton().UseCompatibleTextRendering = True
        Me.GetFourthButton().UseVisualStyleBackColor = False
        '
        'FifthButton
        '
        Me.GetFifthButton().BackColor = System.Drawing.Color.White
        Me.GetFifthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFifthButton().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetFifthButton().Location = New System.Drawing.Point(51, 3)
        Me.GetFifthButton().Name = StringTable.GetString13561()
        Me.GetFifthButton().Size = New System.Drawing.Size(77, 44)
        Me.GetFifthButton().TabIndex = 394
        Me.GetFifthButton().Text = StringTable.GetCachedText12844()
        Me.GetFifthButton().UseCompatibleTextRendering = True
        Me.GetFifthButton().UseVisualStyleBackColor = False
        '
        'NinthLabel
        '
        Me.GetNinthLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetNinthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNinthLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetNinthLabel().Location = New System.Drawing.Point(471, 49)
        Me.GetNinthLabel().Name = StringTable.GetString13562()
        Me.GetNinthLabel().Size = New System.Drawing.Size(77, 15)
        Me.GetNinthLabel().TabIndex = 413
        Me.GetNinthLabel().Text = StringTable.ValueLabelText()
        Me.GetNinthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetNinthLabel().UseMnemonic = False
        '
        'TenthLabel
        '
        Me.GetTenthLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetTenthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTenthLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetTenthLabel().Location = New System.Drawing.Point(387, 49)
        Me.GetTenthLabel().Name = StringTable.GetString13563()
        Me.GetTenthLabel().Size = New System.Drawing.Size(77, 15)
        Me.GetTenthLabel().TabIndex = 412
        Me.GetTenthLabel().Text = StringTable.ValueLabelText()
        Me.GetTenthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetTenthLabel().UseMnemonic = False
        '
        'EleventhLabel
        '
        Me.GetEleventhLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetEleventhLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEleventhLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetEleventhLabel().Location = New System.Drawing.Point(303, 49)
        Me.GetEleventhLabel().Name = StringTable.GetString13564()
        Me.GetEleventhLabel().Size = New System.Drawing.Size(77, 15)
        Me.GetEleventhLabel().TabIndex = 411
        Me.GetEleventhLabel().Text = StringTable.ValueLabelText()
        Me.GetEleventhLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetEleventhLabel().UseMnemonic = False
        '
        'TwelfthLabel
        '
        Me.GetTwelfthLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetTwelfthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTwelfthLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetTwelfthLabel().Location = New System.Drawing.Point(219, 49)
        Me.GetTwelfthLabel().Name = StringTable.GetString13565()
        Me.GetTwelfthLabel().Size = New System.Drawing.Size(77, 15)
        Me.GetTwelfthLabel().TabIndex = 410
        Me.GetTwelfthLabel().Text = StringTable.ValueLabelText()
        Me.GetTwelfthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetTwelfthLabel().UseMnemonic = False
        '
        'ThirteenthLabel
        '
        Me.GetThirteenthLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetThirteenthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetThirteenthLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetThirteenthLabel().Location = New System.Drawing.Point(135, 49)
        Me.GetThirteenthLabel().Name = StringTable.GetString13566()
        Me.GetThirteenthLabel().Size = New System.Drawing.Size(77, 15)
        Me.GetThirteenthLabel().TabIndex = 409
        Me.GetThirteenthLabel().Text = StringTable.ValueLabelText()
        Me.GetThirteenthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetThirteenthLabel().UseMnemonic = False
        '
        'FourteenthLabel
        '
        Me.GetFourteenthLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetFourteenthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFourteenthLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetFourteenthLabel().Location = New System.Drawing.Point(51, 49)
        Me.GetFourteenthLabel().Name = StringTable.GetString13567()
        Me.GetFourteenthLabel().Size = New System.Drawing.Size(77, 15)
        Me.GetFourteenthLabel().TabIndex = 408
        Me.GetFourteenthLabel().Text = StringTable.ValueLabelText()
        Me.GetFourteenthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetFourteenthLabel().UseMnemonic = False
        '
        'FourteenthButton
        '
        Me.GetFourteenthButton().BackColor = System.Drawing.Color.White
        Me.GetFourteenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 7.0!)
        Me.GetFourteenthButton().ForeColor = System.Drawing.Color.Indigo
        Me.GetFourteenthButton().Location = New System.Drawing.Point(613, 35)
        Me.GetFourteenthButton().Name = StringTable.GetString13568()
        Me.GetFourteenthButton().Size = New System.Drawing.Size(57, 31)
        Me.GetFourteenthButton().TabIndex = 415
        Me.GetFourteenthButton().Text = StringTable.GetString13569()
        Me.GetFourteenthButton().UseCompatibleTextRendering = True
        Me.GetFourteenthButton().UseVisualStyleBackColor = False
        '
        'TwelfthButton
        '
        Me.GetTwelfthButton().BackColor = System.Drawing.Color.White
        Me.GetTwelfthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 6.0!)
        Me.GetTwelfthButton().ForeColor = System.Drawing.Color.Indigo
        Me.GetTwelfthButton().Location = New System.Drawing.Point(613, 2)
        Me.GetTwelfthButton().Name = StringTable.GetString13570()
        Me.GetTwelfthButton().Size = New System.Drawing.Size(28, 32)
        Me.GetTwelfthButton().TabIndex = 403
        Me.GetTwelfthButton().Text = StringTable.GetString13571()
        Me.GetTwelfthButton().UseCompatibleTextRendering = True
        Me.GetTwelfthButton().UseVisualStyleBackColor = False
        '
        'FifteenthLabel
        '
        Me.GetFifteenthLabel().BackColor = System.Drawing.Color.White
        Me.GetFifteenthLabel().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GetFifteenthLabel().ForeColor = System.Drawing.Color.Green
        Me.GetFifteenthLabel().Location = New System.Drawing.Point(551, 2)
        Me.GetFifteenthLabel().Name = StringTable.GetText3511()
        Me.GetFifteenthLabel().Size = New System.Drawing.Size(120, 66)
        Me.GetFifteenthLabel().TabIndex = 416
        Me.GetFifteenthLabel().Text = StringTable.GetString13572()
        Me.GetFifteenthLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetFifteenthLabel().UseMnemonic = False
        Me.GetFifteenthLabel().Visible = False
        '
        'SixteenthButton
        '
        Me.GetSixteenthButton().BackColor = System.Drawing.Color.White
        Me.GetSixteenthButton().BackgroundImage = CType(resources.GetObject(StringTable.GetString13573()), System.Drawing.Image)
        Me.GetSixteenthButton().BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetSixteenthButton().Font = New System.Drawing.Font(StringTable.DefaultFontName(), 7.0!)
        Me.GetSixteenthButton().Location = New System.Drawing.Point(7, 75)
        Me.GetSixteenthButton().Name = StringTable.GetString13574()
        Me.GetSixteenthButton().Size = New System.Drawing.Size(26, 24)
        Me.GetSixteenthButton().TabIndex = 417
        Me.GetSixteenthButton().UseCompatibleTextRendering = True
        Me.GetSixteenthButton().UseVisualStyleBackColor = False
        Me.GetSixteenthButton().Visible = False
        '
        'InfoCodeLabel
        '
        Me.InfoCodeLabel.BackColor = System.Drawing.Color.Snow
        Me.InfoCodeLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoCodeLabel.Location = New System.Drawing.Point(458, 77)
        Me.InfoCodeLabel.Name = StringTable.GetString13575()
        Me.InfoCodeLabel.Size = New System.Drawing.Size(26, 22)
        Me.InfoCodeLabel.TabIndex = 419
        Me.InfoCodeLabel.Text = StringTable.GetText3557()
        Me.InfoCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.InfoCodeLabel.Visible = False
        '
        'InfoCodeCombo
        '
        Me.InfoCodeCombo.BackColor = System.Drawing.Color.White
        Me.InfoCodeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.InfoCodeCombo.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoCodeCombo.FormattingEnabled = True
        Me.InfoCodeCombo.Location = New System.Drawing.Point(486, 77)
        Me.InfoCodeCombo.Name = StringTable.GetString13576()
        Me.InfoCodeCombo.Size = New System.Drawing.Size(136, 22)
        Me.InfoCodeCombo.TabIndex = 420
        Me.InfoCodeCombo.Visible = False
        '
        'TotalPromptLabel
        '
        Me.TotalPromptLabel.BackColor = System.Drawing.Color.Snow
        Me.TotalPromptLabel.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalPromptLabel.Location = New System.Drawing.Point(625, 79)
        Me.TotalPromptLabel.Name = StringTable.GetString13577()
        Me.TotalPromptLabel.Size = New System.Drawing.Size(34, 18)
        Me.TotalPromptLabel.TabIndex = 421
        Me.TotalPromptLabel.Text = StringTable.TotalPromptText()
        Me.TotalPromptLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TotalPromptLabel.Visible = False
        '
        'FooterTotalLabel
        '
        Me.FooterTotalLabel.BackColor = System.Drawing.Color.LightYellow
        Me.FooterTotalLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterTotalLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FooterTotalLabel.Location = New System.Drawing.Point(662, 79)
        Me.FooterTotalLabel.Name = StringTable.GetString13578()
        Me.FooterTotalLabel.Size = New System.Drawing.Size(104, 18)
        Me.FooterTotalLabel.TabIndex = 422
        Me.FooterTotalLabel.Text = StringTable.ValueLabelText()
        Me.FooterTotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FooterTotalLabel.Visible = False
        '
        'AssYearCombo
        '
        Me.AssYearCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AssYearCombo.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssYearCombo.FormattingEnabled = True
        Me.AssYearCombo.Items.AddRange(New Object() {StringTable.CachedString539(), StringTable.GetCachedText12853(), StringTable.GetCachedText12854(), StringTable.GetCachedText12855(), StringTable.GetCachedText12856(), StringTable.GetCachedText12857(), StringTable.GetCachedText12858(), StringTable.GetCachedText12859()})
        Me.AssYearCombo.Location = New System.Drawing.Point(8, 32)
        Me.AssYearCombo.Name = StringTable.GetCachedText12862()
        Me.AssYearCombo.Size = New System.Drawing.Size(108, 23)
        Me.AssYearCombo.TabIndex = 460
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.MintCream
        Me.ProceedButton.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProceedButton.ForeColor = System.Drawing.Color.Black
        Me.ProceedButton.Location = New System.Drawing.Point(123, 31)
        Me.ProceedButton.Name = StringTable.GetCachedText12863()
        Me.ProceedButton.Size = New System.Drawing.Size(71, 23)
        Me.ProceedButton.TabIndex = 461
        Me.ProceedButton.Text = StringTable.DecodedText3181()
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = StringTable.ShortLabelName()
        Me.Label2.Size = New System.Drawing.Size(108, 16)
        Me.Label2.TabIndex = 463
        Me.Label2.Text = StringTable.GetCachedText12864()
        '
        'DownloadToolButton
        '
        Me.DownloadToolButton.BackColor = System.Drawing.Color.White
        Me.DownloadToolButton.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadToolButton.ForeColor = System.Drawing.Color.Black
        Me.DownloadToolButton.Location = New System.Drawing.Point(569, 3)
        Me.DownloadToolButton.Name = StringTable.GetString13370()
        Me.DownloadToolButton.Size = New System.Drawing.Size(153, 32)
        Me.DownloadToolButton.TabIndex = 589
        Me.DownloadToolButton.Text = StringTable.GetString13579()
        Me.DownloadToolButton.UseVisualStyleBackColor = False
        '
        'ExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.Controls.Add(Me.AssYearCombo)
        Me.Controls.Add(Me.FooterTotalLabel)
        Me.Controls.Add(Me.InfoCodeCombo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.InfoCodeLabel)
        Me.Controls.Add(Me.GetSixteenthButton())
        Me.Controls.Add(Me.GetFirstButton())
        Me.Controls.Add(Me.TotalPromptLabel)
        Me.Controls.Add(Me.GetFirstPanel())
        Me.Controls.Add(Me.GetSecondPanel())
        Me.Controls.Add(Me.GetFirstLabel())
        Me.Controls.Add(Me.GetFifthPanel())
        Me.Controls.Add(Me.ProceedButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.GetString13580()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.GetString13580()
        CType(Me.GetMainGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetFirstPanel().ResumeLayout(False)
        Me.GetThirdPanel().ResumeLayout(False)
        CType(Me.GetSecondGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetSeventhPanel().ResumeLayout(False)
        Me.GetSeventhPanel().PerformLayout()
        Me.GetFourthPanel().ResumeLayout(False)
        Me.GetSecondPanel().ResumeLayout(False)
        Me.GetSecondPanel().PerformLayout()
        Me.GetSixthPanel().ResumeLayout(False)
        Me.GetFifthPanel().ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
