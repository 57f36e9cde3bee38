Imports Localization

Namespace App.Forms
Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditorForm))
        Me.SetSettingsPanel(New System.Windows.Forms.Panel())
        Me.SecondCheckRadio = New System.Windows.Forms.RadioButton()
        Me.CheckRadio = New System.Windows.Forms.RadioButton()
        Me.OptionCheck = New System.Windows.Forms.CheckBox()
        Me.SetErrorLabel(New System.Windows.Forms.Label())
        Me.SetSubtitleLabel(New System.Windows.Forms.Label())
        Me.SetFooterLabel(New System.Windows.Forms.Label())
        Me.SetSaveButton(New System.Windows.Forms.Button())
        Me.SetHintLabel(New System.Windows.Forms.Label())
        Me.SetCancelButton(New System.Windows.Forms.Button())
        Me.SetScopeRadioOne(New System.Windows.Forms.RadioButton())
        Me.SetScopeRadioTwo(New System.Windows.Forms.RadioButton())
        Me.SetScopeRadioThree(New System.Windows.Forms.RadioButton())
        Me.SetLoadProgress(New System.Windows.Forms.ProgressBar())
        Me.SetModeLabel(New System.Windows.Forms.Label())
        Me.SetInfoLabel(New System.Windows.Forms.Label())
        Me.SetPreviewPanel(New System.Windows.Forms.Panel())
        Me.SetOptionThree(New System.Windows.Forms.RadioButton())
        Me.SetOptionOne(New System.Windows.Forms.RadioButton())
        Me.SetOptionTwo(New System.Windows.Forms.RadioButton())
        Me.SetStateLabel(New System.Windows.Forms.Label())
        Me.SetNumberPanel(New System.Windows.Forms.Panel())
        Me.SetWarningLabel(New System.Windows.Forms.Label())
        Me.SetNumberLabelOne(New System.Windows.Forms.Label())
        Me.SetNumberBoxOne(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetNumberBoxTwo(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetNumberBoxThree(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetNumberLabelTwo(New System.Windows.Forms.Label())
        Me.SetNumberLabelThree(New System.Windows.Forms.Label())
        Me.SetAcceptCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetStatusLabel(New System.Windows.Forms.Label())
        Me.SetPageSetupDialog(New System.Windows.Forms.PageSetupDialog())
        Me.SetChoicePanel(New System.Windows.Forms.Panel())
        Me.MouseClickRadio = New System.Windows.Forms.RadioButton()
        Me.ClickRadio = New System.Windows.Forms.RadioButton()
        Me.SetOptionEight(New System.Windows.Forms.RadioButton())
        Me.SetOptionNine(New System.Windows.Forms.RadioButton())
        Me.SetOptionFour(New System.Windows.Forms.RadioButton())
        Me.SetOptionFive(New System.Windows.Forms.RadioButton())
        Me.SetOptionSix(New System.Windows.Forms.RadioButton())
        Me.SetOptionSeven(New System.Windows.Forms.RadioButton())
        Me.SetModeCombo(New System.Windows.Forms.ComboBox())
        Me.SetBannerLabel(New System.Windows.Forms.Label())
        Me.SetFormatPanel(New System.Windows.Forms.Panel())
        Me.SetFooterPanel(New System.Windows.Forms.Panel())
        Me.SetFormatBoxOne(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetFormatBoxTwo(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetFormatLabelOne(New System.Windows.Forms.Label())
        Me.SetFormatRadioOne(New System.Windows.Forms.RadioButton())
        Me.SetFormatRadioTwo(New System.Windows.Forms.RadioButton())
        Me.SetFormatRadioThree(New System.Windows.Forms.RadioButton())
        Me.SetFormatLabelTwo(New System.Windows.Forms.Label())
        Me.SetFormatRadioFour(New System.Windows.Forms.RadioButton())
        Me.SetBodyPanel(New System.Windows.Forms.Panel())
        Me.SetBodyBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetBodyRadioOne(New System.Windows.Forms.RadioButton())
        Me.SetBodyRadioTwo(New System.Windows.Forms.RadioButton())
        Me.SetCopiesUpDown(New System.Windows.Forms.NumericUpDown())
        Me.SetFormatButton(New System.Windows.Forms.Button())
        Me.SetFormatTextBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetFormatLabelThree(New System.Windows.Forms.Label())
        Me.SetFormatLabelFour(New System.Windows.Forms.Label())
        Me.SetFormatLabelFive(New System.Windows.Forms.Label())
        Me.SetFormatLabelSix(New System.Windows.Forms.Label())
        Me.SetFormatButtonTwo(New System.Windows.Forms.Button())
        Me.SetFormatButtonThree(New System.Windows.Forms.Button())
        Me.SetReportPanel(New System.Windows.Forms.Panel())
        Me.SetZoomLabel(New System.Windows.Forms.Label())
        Me.SetCurrentLabel(New System.Windows.Forms.Label())
        Me.SetRangeLabel(New System.Windows.Forms.Label())
        Me.SetReportLabelOne(New System.Windows.Forms.Label())
        Me.SetReportLabelTwo(New System.Windows.Forms.Label())
        Me.SetReportLabelThree(New System.Windows.Forms.Label())
        Me.SetReportLabelFour(New System.Windows.Forms.Label())
        Me.SetReportButton(New System.Windows.Forms.Button())
        Me.SetReportTextBox(New System.Windows.Forms.RichTextBox())
        Me.SetEditorPanel(New System.Windows.Forms.Panel())
        Me.NinthActionButton = New System.Windows.Forms.Button()
        Me.FifthActionButton = New System.Windows.Forms.Button()
        Me.SixthActionButton = New System.Windows.Forms.Button()
        Me.SeventhActionButton = New System.Windows.Forms.Button()
        Me.SetHelpButton(New System.Windows.Forms.Button())
        Me.SetCloseButton(New System.Windows.Forms.Button())
        Me.SetSizeLabel(New System.Windows.Forms.Label())
        Me.SetPreviewLabel(New System.Windows.Forms.Label())
        Me.SetPageLabel(New System.Windows.Forms.Label())
        Me.SetBrowseButton(New System.Windows.Forms.Button())
        Me.SetEditorButtonOne(New System.Windows.Forms.Button())
        Me.SetEditorLabel(New System.Windows.Forms.Label())
        Me.SetEditorButtonTwo(New System.Windows.Forms.Button())
        Me.SetEditorBrowser(New System.Windows.Forms.WebBrowser())
        Me.SetDetailsPanel(New System.Windows.Forms.Panel())
        Me.SetTotalLabel(New System.Windows.Forms.Label())
        Me.SetNoteLabel(New System.Windows.Forms.Label())
        Me.SetTitleLabel(New System.Windows.Forms.Label())
        Me.SecondOptionPanel = New System.Windows.Forms.Panel()
        Me.SixthInputBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FourteenthStatusLabel = New System.Windows.Forms.Label()
        Me.SetPrevBalCheckBox(New System.Windows.Forms.CheckBox())
        Me.SetHfPgUnitPrnCheckBox(New System.Windows.Forms.CheckBox())
        Me.FourteenthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.SecondSelectionCombo = New System.Windows.Forms.ComboBox()
        Me.ThirteenthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.TwelfthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.SeventhInputBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.EighthActionButton = New System.Windows.Forms.Button()
        Me.EleventhOptionCheck = New System.Windows.Forms.CheckBox()
        Me.TenthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.EighthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.NinthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.TwelfthStatusLabel = New System.Windows.Forms.Label()
        Me.ThirteenthStatusLabel = New System.Windows.Forms.Label()
        Me.SeventhOptionCheck = New System.Windows.Forms.CheckBox()
        Me.SixthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.EleventhStatusLabel = New System.Windows.Forms.Label()
        Me.NinthStatusLabel = New System.Windows.Forms.Label()
        Me.ThirdOptionCheck = New System.Windows.Forms.CheckBox()
        Me.FourthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.FifthOptionCheck = New System.Windows.Forms.CheckBox()
        Me.TenthStatusLabel = New System.Windows.Forms.Label()
        Me.SelectionCombo = New System.Windows.Forms.ComboBox()
        Me.EighthStatusLabel = New System.Windows.Forms.Label()
        Me.SetHeaderPanel(New System.Windows.Forms.Panel())
        Me.SetFilterCombo(New System.Windows.Forms.ComboBox())
        Me.SetSearchBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetCountLabel(New System.Windows.Forms.Label())
        Me.SetApplyButton(New System.Windows.Forms.Button())
        Me.SetResetButton(New System.Windows.Forms.Button())
        Me.SetCaptionLabel(New System.Windows.Forms.Label())
        Me.SetInputBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetValueLabel(New System.Windows.Forms.Label())
        Me.SetOutputBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
        Me.SetPathLabel(New System.Windows.Forms.Label())
        Me.OptionPanel = New System.Windows.Forms.Panel()
        Me.FourthActionButton = New System.Windows.Forms.Button()
        Me.ThirdActionButton = New System.Windows.Forms.Button()
        Me.SeventhStatusLabel = New System.Windows.Forms.Label()
        Me.SecondActionButton = New System.Windows.Forms.Button()
        Me.SixthStatusLabel = New System.Windows.Forms.Label()
        Me.FifthInputBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FifthStatusLabel = New System.Windows.Forms.Label()
        Me.FourthStatusLabel = New System.Windows.Forms.Label()
        Me.FourthInputBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.InputBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ActionButton = New System.Windows.Forms.Button()
        Me.ThirdInputBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SecondStatusLabel = New System.Windows.Forms.Label()
        Me.ThirdStatusLabel = New System.Windows.Forms.Label()
        Me.SecondInputBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BrowserView = New System.Windows.Forms.WebBrowser()
        Me.SetPreviewDialog(New System.Windows.Forms.PrintPreviewDialog())
        Me.GetSettingsPanel().SuspendLayout()
        Me.GetPreviewPanel().SuspendLayout()
        Me.GetNumberPanel().SuspendLayout()
        Me.GetChoicePanel().SuspendLayout()
        Me.GetFormatPanel().SuspendLayout()
        Me.GetFooterPanel().SuspendLayout()
        Me.GetBodyPanel().SuspendLayout()
        CType(Me.GetCopiesUpDown(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetReportPanel().SuspendLayout()
        Me.GetEditorPanel().SuspendLayout()
        Me.GetDetailsPanel().SuspendLayout()
        Me.SecondOptionPanel.SuspendLayout()
        Me.GetHeaderPanel().SuspendLayout()
        Me.OptionPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SettingsPanel
        '
        Me.GetSettingsPanel().BackColor = System.Drawing.Color.White
        Me.GetSettingsPanel().Controls.Add(Me.SecondCheckRadio)
        Me.GetSettingsPanel().Controls.Add(Me.CheckRadio)
        Me.GetSettingsPanel().Controls.Add(Me.OptionCheck)
        Me.GetSettingsPanel().Controls.Add(Me.GetErrorLabel())
        Me.GetSettingsPanel().Controls.Add(Me.GetSubtitleLabel())
        Me.GetSettingsPanel().Controls.Add(Me.GetFooterLabel())
        Me.GetSettingsPanel().Controls.Add(Me.GetSaveButton())
        Me.GetSettingsPanel().Controls.Add(Me.GetHintLabel())
        Me.GetSettingsPanel().Controls.Add(Me.GetCancelButton())
        Me.GetSettingsPanel().Controls.Add(Me.GetScopeRadioOne())
        Me.GetSettingsPanel().Controls.Add(Me.GetScopeRadioTwo())
        Me.GetSettingsPanel().Controls.Add(Me.GetScopeRadioThree())
        Me.GetSettingsPanel().Controls.Add(Me.GetLoadProgress())
        Me.GetSettingsPanel().Controls.Add(Me.GetModeLabel())
        Me.GetSettingsPanel().Controls.Add(Me.GetInfoLabel())
        Me.GetSettingsPanel().Controls.Add(Me.GetPreviewPanel())
        Me.GetSettingsPanel().Controls.Add(Me.GetNumberPanel())
        Me.GetSettingsPanel().Location = New System.Drawing.Point(213, 114)
        Me.GetSettingsPanel().Name = StringTable.SettingsPanelName()
        Me.GetSettingsPanel().Size = New System.Drawing.Size(383, 392)
        Me.GetSettingsPanel().TabIndex = 0
        '
        'SecondCheckRadio
        '
        Me.SecondCheckRadio.AutoSize = True
        Me.SecondCheckRadio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SecondCheckRadio.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondCheckRadio.Location = New System.Drawing.Point(80, 104)
        Me.SecondCheckRadio.Name = StringTable.SecondCheckRadioName()
        Me.SecondCheckRadio.Size = New System.Drawing.Size(52, 20)
        Me.SecondCheckRadio.TabIndex = 263
        Me.SecondCheckRadio.Text = StringTable.SecondCheckRadioText()
        Me.SecondCheckRadio.UseVisualStyleBackColor = False
        Me.SecondCheckRadio.Visible = False
        '
        'CheckRadio
        '
        Me.CheckRadio.AutoSize = True
        Me.CheckRadio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckRadio.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckRadio.Location = New System.Drawing.Point(80, 80)
        Me.CheckRadio.Name = StringTable.CheckRadioName()
        Me.CheckRadio.Size = New System.Drawing.Size(67, 20)
        Me.CheckRadio.TabIndex = 262
        Me.CheckRadio.Text = StringTable.CheckRadioText()
        Me.CheckRadio.UseVisualStyleBackColor = False
        Me.CheckRadio.Visible = False
        '
        'OptionCheck
        '
        Me.OptionCheck.AutoSize = True
        Me.OptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheck.ForeColor = System.Drawing.Color.Black
        Me.OptionCheck.Location = New System.Drawing.Point(148, 296)
        Me.OptionCheck.Name = StringTable.OptionCheckName()
        Me.OptionCheck.Size = New System.Drawing.Size(175, 18)
        Me.OptionCheck.TabIndex = 261
        Me.OptionCheck.Text = StringTable.OptionCheckText()
        Me.OptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptionCheck.UseVisualStyleBackColor = True
        '
        'ErrorLabel
        '
        Me.GetErrorLabel().BackColor = System.Drawing.Color.Gainsboro
        Me.GetErrorLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetErrorLabel().ForeColor = System.Drawing.Color.Maroon
        Me.GetErrorLabel().Location = New System.Drawing.Point(54, 20)
        Me.GetErrorLabel().Name = StringTable.GetString831()
        Me.GetErrorLabel().Size = New System.Drawing.Size(273, 22)
        Me.GetErrorLabel().TabIndex = 20
        Me.GetErrorLabel().Text = StringTable.LookupString16976()
        Me.GetErrorLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SubtitleLabel
        '
        Me.GetSubtitleLabel().AutoSize = True
        Me.GetSubtitleLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetSubtitleLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSubtitleLabel().Location = New System.Drawing.Point(174, 56)
        Me.GetSubtitleLabel().Name = StringTable.CachedString500()
        Me.GetSubtitleLabel().Size = New System.Drawing.Size(142, 14)
        Me.GetSubtitleLabel().TabIndex = 258
        Me.GetSubtitleLabel().Text = StringTable.SubtitleText()
        '
        'FooterLabel
        '
        Me.GetFooterLabel().AutoSize = True
        Me.GetFooterLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetFooterLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFooterLabel().Location = New System.Drawing.Point(174, 158)
        Me.GetFooterLabel().Name = StringTable.CachedString497()
        Me.GetFooterLabel().Size = New System.Drawing.Size(142, 14)
        Me.GetFooterLabel().TabIndex = 257
        Me.GetFooterLabel().Text = StringTable.SubtitleText()
        Me.GetFooterLabel().Visible = False
        '
        'SaveButton
        '
        Me.GetSaveButton().BackColor = System.Drawing.Color.Snow
        Me.GetSaveButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSaveButton().ForeColor = System.Drawing.Color.Black
        Me.GetSaveButton().Location = New System.Drawing.Point(54, 318)
        Me.GetSaveButton().Name = StringTable.GetString13164()
        Me.GetSaveButton().Size = New System.Drawing.Size(53, 53)
        Me.GetSaveButton().TabIndex = 10
        Me.GetSaveButton().Text = StringTable.GetText3590()
        Me.GetSaveButton().UseVisualStyleBackColor = False
        '
        'HintLabel
        '
        Me.GetHintLabel().AutoSize = True
        Me.GetHintLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetHintLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetHintLabel().Location = New System.Drawing.Point(174, 134)
        Me.GetHintLabel().Name = StringTable.HintLabelName()
        Me.GetHintLabel().Size = New System.Drawing.Size(137, 14)
        Me.GetHintLabel().TabIndex = 255
        Me.GetHintLabel().Text = StringTable.HintLabelText()
        Me.GetHintLabel().Visible = False
        '
        'CancelButton
        '
        Me.GetCancelButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GetCancelButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCancelButton().ForeColor = System.Drawing.Color.Black
        Me.GetCancelButton().Location = New System.Drawing.Point(195, 318)
        Me.GetCancelButton().Name = StringTable.CancelButtonName()
        Me.GetCancelButton().Size = New System.Drawing.Size(131, 53)
        Me.GetCancelButton().TabIndex = 9
        Me.GetCancelButton().Text = StringTable.CancelButtonText()
        Me.GetCancelButton().UseVisualStyleBackColor = False
        '
        'ScopeRadioOne
        '
        Me.GetScopeRadioOne().AutoSize = True
        Me.GetScopeRadioOne().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetScopeRadioOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetScopeRadioOne().Location = New System.Drawing.Point(80, 130)
        Me.GetScopeRadioOne().Name = StringTable.ScopeRadioOneName()
        Me.GetScopeRadioOne().Size = New System.Drawing.Size(54, 20)
        Me.GetScopeRadioOne().TabIndex = 1
        Me.GetScopeRadioOne().Text = StringTable.ScopeRadioOneText()
        Me.GetScopeRadioOne().UseVisualStyleBackColor = False
        Me.GetScopeRadioOne().Visible = False
        '
        'ScopeRadioTwo
        '
        Me.GetScopeRadioTwo().AutoSize = True
        Me.GetScopeRadioTwo().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetScopeRadioTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetScopeRadioTwo().Location = New System.Drawing.Point(80, 154)
        Me.GetScopeRadioTwo().Name = StringTable.ScopeRadioTwoName()
        Me.GetScopeRadioTwo().Size = New System.Drawing.Size(83, 20)
        Me.GetScopeRadioTwo().TabIndex = 2
        Me.GetScopeRadioTwo().Text = StringTable.ScopeRadioTwoText()
        Me.GetScopeRadioTwo().UseVisualStyleBackColor = False
        Me.GetScopeRadioTwo().Visible = False
        '
        'ScopeRadioThree
        '
        Me.GetScopeRadioThree().AutoSize = True
        Me.GetScopeRadioThree().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetScopeRadioThree().Checked = True
        Me.GetScopeRadioThree().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetScopeRadioThree().Location = New System.Drawing.Point(80, 54)
        Me.GetScopeRadioThree().Name = StringTable.ScopeRadioThreeName()
        Me.GetScopeRadioThree().Size = New System.Drawing.Size(81, 20)
        Me.GetScopeRadioThree().TabIndex = 3
        Me.GetScopeRadioThree().TabStop = True
        Me.GetScopeRadioThree().Text = StringTable.ScopeRadioThreeText()
        Me.GetScopeRadioThree().UseVisualStyleBackColor = False
        '
        'LoadProgress
        '
        Me.GetLoadProgress().BackColor = System.Drawing.Color.Yellow
        Me.GetLoadProgress().Location = New System.Drawing.Point(10, 337)
        Me.GetLoadProgress().Name = StringTable.LoadProgressName()
        Me.GetLoadProgress().Size = New System.Drawing.Size(362, 22)
        Me.GetLoadProgress().Step = 1
        Me.GetLoadProgress().TabIndex = 2
        Me.GetLoadProgress().Visible = False
        '
        'ModeLabel
        '
        Me.GetModeLabel().BackColor = System.Drawing.Color.White
        Me.GetModeLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetModeLabel().ForeColor = System.Drawing.Color.Red
        Me.GetModeLabel().Location = New System.Drawing.Point(10, 318)
        Me.GetModeLabel().Name = StringTable.ModeLabelName()
        Me.GetModeLabel().Size = New System.Drawing.Size(362, 56)
        Me.GetModeLabel().TabIndex = 260
        Me.GetModeLabel().Text = StringTable.Text30760()
        Me.GetModeLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetModeLabel().Visible = False
        '
        'InfoLabel
        '
        Me.GetInfoLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetInfoLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetInfoLabel().ForeColor = System.Drawing.Color.Maroon
        Me.GetInfoLabel().Location = New System.Drawing.Point(53, 19)
        Me.GetInfoLabel().Name = StringTable.InfoLabelName()
        Me.GetInfoLabel().Size = New System.Drawing.Size(273, 169)
        Me.GetInfoLabel().TabIndex = 259
        Me.GetInfoLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreviewPanel
        '
        Me.GetPreviewPanel().BackColor = System.Drawing.Color.White
        Me.GetPreviewPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPreviewPanel().Controls.Add(Me.GetOptionThree())
        Me.GetPreviewPanel().Controls.Add(Me.GetOptionOne())
        Me.GetPreviewPanel().Controls.Add(Me.GetOptionTwo())
        Me.GetPreviewPanel().Controls.Add(Me.GetStateLabel())
        Me.GetPreviewPanel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetPreviewPanel().Location = New System.Drawing.Point(54, 197)
        Me.GetPreviewPanel().Name = StringTable.LazyString2032()
        Me.GetPreviewPanel().Size = New System.Drawing.Size(273, 87)
        Me.GetPreviewPanel().TabIndex = 4
        Me.GetPreviewPanel().Visible = False
        '
        'OptionThree
        '
        Me.GetOptionThree().AutoSize = True
        Me.GetOptionThree().BackColor = System.Drawing.Color.White
        Me.GetOptionThree().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionThree().Location = New System.Drawing.Point(128, 30)
        Me.GetOptionThree().Name = StringTable.OptionThreeName()
        Me.GetOptionThree().Size = New System.Drawing.Size(79, 20)
        Me.GetOptionThree().TabIndex = 263
        Me.GetOptionThree().Text = StringTable.OptionThreeText()
        Me.GetOptionThree().UseVisualStyleBackColor = False
        '
        'OptionOne
        '
        Me.GetOptionOne().AutoSize = True
        Me.GetOptionOne().BackColor = System.Drawing.Color.White
        Me.GetOptionOne().Checked = True
        Me.GetOptionOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionOne().Location = New System.Drawing.Point(27, 56)
        Me.GetOptionOne().Name = StringTable.OptionOneName()
        Me.GetOptionOne().Size = New System.Drawing.Size(73, 20)
        Me.GetOptionOne().TabIndex = 261
        Me.GetOptionOne().TabStop = True
        Me.GetOptionOne().Text = StringTable.OptionOneText()
        Me.GetOptionOne().UseVisualStyleBackColor = False
        '
        'OptionTwo
        '
        Me.GetOptionTwo().AutoSize = True
        Me.GetOptionTwo().BackColor = System.Drawing.Color.White
        Me.GetOptionTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionTwo().Location = New System.Drawing.Point(27, 30)
        Me.GetOptionTwo().Name = StringTable.OptionTwoName()
        Me.GetOptionTwo().Size = New System.Drawing.Size(65, 20)
        Me.GetOptionTwo().TabIndex = 260
        Me.GetOptionTwo().Text = StringTable.OptionTwoText()
        Me.GetOptionTwo().UseVisualStyleBackColor = False
        '
        'StateLabel
        '
        Me.GetStateLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetStateLabel().Dock = System.Windows.Forms.DockStyle.Top
        Me.GetStateLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetStateLabel().ForeColor = System.Drawing.Color.Black
        Me.GetStateLabel().Location = New System.Drawing.Point(0, 0)
        Me.GetStateLabel().Name = StringTable.StateLabelName()
        Me.GetStateLabel().Size = New System.Drawing.Size(271, 22)
        Me.GetStateLabel().TabIndex = 259
        Me.GetStateLabel().Text = StringTable.StateLabelText()
        Me.GetStateLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumberPanel
        '
        Me.GetNumberPanel().BackColor = System.Drawing.Color.White
        Me.GetNumberPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetNumberPanel().Controls.Add(Me.GetWarningLabel())
        Me.GetNumberPanel().Controls.Add(Me.GetNumberLabelOne())
        Me.GetNumberPanel().Controls.Add(Me.GetNumberBoxOne())
        Me.GetNumberPanel().Controls.Add(Me.GetNumberBoxTwo())
        Me.GetNumberPanel().Controls.Add(Me.GetNumberBoxThree())
        Me.GetNumberPanel().Controls.Add(Me.GetNumberLabelTwo())
        Me.GetNumberPanel().Controls.Add(Me.GetNumberLabelThree())
        Me.GetNumberPanel().Controls.Add(Me.GetAcceptCheckBox())
        Me.GetNumberPanel().Controls.Add(Me.GetStatusLabel())
        Me.GetNumberPanel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNumberPanel().Location = New System.Drawing.Point(54, 197)
        Me.GetNumberPanel().Name = StringTable.NumberPanelName()
        Me.GetNumberPanel().Size = New System.Drawing.Size(273, 87)
        Me.GetNumberPanel().TabIndex = 4
        '
        'WarningLabel
        '
        Me.GetWarningLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetWarningLabel().Dock = System.Windows.Forms.DockStyle.Top
        Me.GetWarningLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetWarningLabel().ForeColor = System.Drawing.Color.Black
        Me.GetWarningLabel().Location = New System.Drawing.Point(0, 0)
        Me.GetWarningLabel().Name = StringTable.WarningLabelName()
        Me.GetWarningLabel().Size = New System.Drawing.Size(271, 22)
        Me.GetWarningLabel().TabIndex = 259
        Me.GetWarningLabel().Text = StringTable.WarningLabelText()
        Me.GetWarningLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumberLabelOne
        '
        Me.GetNumberLabelOne().AutoSize = True
        Me.GetNumberLabelOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNumberLabelOne().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetNumberLabelOne().Location = New System.Drawing.Point(186, 29)
        Me.GetNumberLabelOne().Name = StringTable.NumberLabelOneName()
        Me.GetNumberLabelOne().Size = New System.Drawing.Size(47, 14)
        Me.GetNumberLabelOne().TabIndex = 19
        Me.GetNumberLabelOne().Text = StringTable.NumberLabelOneText()
        '
        'NumberBoxOne
        '
        Me.GetNumberBoxOne().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetNumberBoxOne().ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetNumberBoxOne().ActiveForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxOne().AllowHelp = False
        Me.GetNumberBoxOne().AllowsNegative = False
        Me.GetNumberBoxOne().AllowsSpaces = True
        Me.GetNumberBoxOne().AllowType = False
        Me.GetNumberBoxOne().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetNumberBoxOne().CharCase = True
        Me.GetNumberBoxOne().conStr = Nothing
        Me.GetNumberBoxOne().DecimalsPlaces = CType(0, Short)
        Me.GetNumberBoxOne().EnableHelpButton = False
        Me.GetNumberBoxOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNumberBoxOne().ForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxOne().HasParentCntrl = True
        Me.GetNumberBoxOne().HelpFieldName = StringTable.NoneValue()
        Me.GetNumberBoxOne().HelpImage = Nothing
        Me.GetNumberBoxOne().HelpKeyField = StringTable.NoneValue()
        Me.GetNumberBoxOne().InActiveBackColor = System.Drawing.Color.White
        Me.GetNumberBoxOne().InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetNumberBoxOne().InActiveForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxOne().Location = New System.Drawing.Point(213, 58)
        Me.GetNumberBoxOne().MaxLength = 2
        Me.GetNumberBoxOne().MaxValue = 999999999999999.0R
        Me.GetNumberBoxOne().MinValue = 0.0R
        Me.GetNumberBoxOne().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.GetNumberBoxOne().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetNumberBoxOne().Name = StringTable.NumberBoxOneName()
        Me.GetNumberBoxOne().OpenHelpUp = False
        Me.GetNumberBoxOne().PinCode = False
        Me.GetNumberBoxOne().Size = New System.Drawing.Size(31, 21)
        Me.GetNumberBoxOne().TabIndex = 7
        Me.GetNumberBoxOne().TableName = StringTable.NoneValue()
        Me.GetNumberBoxOne().Text = StringTable.NumberBoxOneText()
        Me.GetNumberBoxOne().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumberBoxTwo
        '
        Me.GetNumberBoxTwo().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetNumberBoxTwo().ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetNumberBoxTwo().ActiveForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxTwo().AllowHelp = False
        Me.GetNumberBoxTwo().AllowsNegative = False
        Me.GetNumberBoxTwo().AllowsSpaces = True
        Me.GetNumberBoxTwo().AllowType = False
        Me.GetNumberBoxTwo().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetNumberBoxTwo().CharCase = True
        Me.GetNumberBoxTwo().conStr = Nothing
        Me.GetNumberBoxTwo().DecimalsPlaces = CType(0, Short)
        Me.GetNumberBoxTwo().EnableHelpButton = False
        Me.GetNumberBoxTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNumberBoxTwo().ForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxTwo().HasParentCntrl = True
        Me.GetNumberBoxTwo().HelpFieldName = StringTable.NoneValue()
        Me.GetNumberBoxTwo().HelpImage = Nothing
        Me.GetNumberBoxTwo().HelpKeyField = StringTable.NoneValue()
        Me.GetNumberBoxTwo().InActiveBackColor = System.Drawing.Color.White
        Me.GetNumberBoxTwo().InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetNumberBoxTwo().InActiveForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxTwo().Location = New System.Drawing.Point(98, 58)
        Me.GetNumberBoxTwo().MaxLength = 2
        Me.GetNumberBoxTwo().MaxValue = 999999999999999.0R
        Me.GetNumberBoxTwo().MinValue = 0.0R
        Me.GetNumberBoxTwo().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.GetNumberBoxTwo().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetNumberBoxTwo().Name = StringTable.NumberBoxTwoName()
        Me.GetNumberBoxTwo().OpenHelpUp = False
        Me.GetNumberBoxTwo().PinCode = False
        Me.GetNumberBoxTwo().Size = New System.Drawing.Size(33, 21)
        Me.GetNumberBoxTwo().TabIndex = 5
        Me.GetNumberBoxTwo().TableName = StringTable.NoneValue()
        Me.GetNumberBoxTwo().Text = StringTable.NumberBoxTwoText()
        Me.GetNumberBoxTwo().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumberBoxThree
        '
        Me.GetNumberBoxThree().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetNumberBoxThree().ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetNumberBoxThree().ActiveForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxThree().AllowHelp = False
        Me.GetNumberBoxThree().AllowsNegative = False
        Me.GetNumberBoxThree().AllowsSpaces = True
        Me.GetNumberBoxThree().AllowType = False
        Me.GetNumberBoxThree().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetNumberBoxThree().CharCase = True
        Me.GetNumberBoxThree().conStr = Nothing
        Me.GetNumberBoxThree().DecimalsPlaces = CType(0, Short)
        Me.GetNumberBoxThree().EnableHelpButton = False
        Me.GetNumberBoxThree().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNumberBoxThree().ForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxThree().HasParentCntrl = True
        Me.GetNumberBoxThree().HelpFieldName = StringTable.NoneValue()
        Me.GetNumberBoxThree().HelpImage = Nothing
        Me.GetNumberBoxThree().HelpKeyField = StringTable.NoneValue()
        Me.GetNumberBoxThree().InActiveBackColor = System.Drawing.Color.White
        Me.GetNumberBoxThree().InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetNumberBoxThree().InActiveForeColor = System.Drawing.Color.Black
        Me.GetNumberBoxThree().Location = New System.Drawing.Point(163, 58)
        Me.GetNumberBoxThree().MaxLength = 2
        Me.GetNumberBoxThree().MaxValue = 999999999999999.0R
        Me.GetNumberBoxThree().MinValue = 0.0R
        Me.GetNumberBoxThree().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.GetNumberBoxThree().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetNumberBoxThree().Name = StringTable.NumberBoxThreeName()
        Me.GetNumberBoxThree().OpenHelpUp = False
        Me.GetNumberBoxThree().PinCode = False
        Me.GetNumberBoxThree().Size = New System.Drawing.Size(31, 21)
        Me.GetNumberBoxThree().TabIndex = 6
        Me.GetNumberBoxThree().TableName = StringTable.NoneValue()
        Me.GetNumberBoxThree().Text = StringTable.GetString4044()
        Me.GetNumberBoxThree().TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumberLabelTwo
        '
        Me.GetNumberLabelTwo().AutoSize = True
        Me.GetNumberLabelTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNumberLabelTwo().ForeColor = System.Drawing.Color.Green
        Me.GetNumberLabelTwo().Location = New System.Drawing.Point(213, 43)
        Me.GetNumberLabelTwo().Name = StringTable.CachedString411()
        Me.GetNumberLabelTwo().Size = New System.Drawing.Size(31, 14)
        Me.GetNumberLabelTwo().TabIndex = 8
        Me.GetNumberLabelTwo().Text = StringTable.NumberLabelTwoText()
        '
        'NumberLabelThree
        '
        Me.GetNumberLabelThree().AutoSize = True
        Me.GetNumberLabelThree().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNumberLabelThree().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetNumberLabelThree().Location = New System.Drawing.Point(95, 28)
        Me.GetNumberLabelThree().Name = StringTable.NumberLabelThreeName()
        Me.GetNumberLabelThree().Size = New System.Drawing.Size(47, 28)
        Me.GetNumberLabelThree().TabIndex = 18
        Me.GetNumberLabelThree().Text = StringTable.NumberLabelThreeText()
        Me.GetNumberLabelThree().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AcceptCheckBox
        '
        Me.GetAcceptCheckBox().AutoSize = True
        Me.GetAcceptCheckBox().CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.GetAcceptCheckBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetAcceptCheckBox().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetAcceptCheckBox().Location = New System.Drawing.Point(18, 29)
        Me.GetAcceptCheckBox().Name = StringTable.AcceptCheckBoxName()
        Me.GetAcceptCheckBox().Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.GetAcceptCheckBox().Size = New System.Drawing.Size(58, 51)
        Me.GetAcceptCheckBox().TabIndex = 8
        Me.GetAcceptCheckBox().Text = StringTable.AcceptCheckBoxText()
        Me.GetAcceptCheckBox().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetAcceptCheckBox().UseVisualStyleBackColor = True
        '
        'StatusLabel
        '
        Me.GetStatusLabel().AutoSize = True
        Me.GetStatusLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetStatusLabel().ForeColor = System.Drawing.Color.Green
        Me.GetStatusLabel().Location = New System.Drawing.Point(167, 43)
        Me.GetStatusLabel().Name = StringTable.NumberStatusLabelName()
        Me.GetStatusLabel().Size = New System.Drawing.Size(27, 14)
        Me.GetStatusLabel().TabIndex = 6
        Me.GetStatusLabel().Text = StringTable.NumberStatusLabelText()
        '
        'ChoicePanel
        '
        Me.GetChoicePanel().BackColor = System.Drawing.Color.White
        Me.GetChoicePanel().Controls.Add(Me.MouseClickRadio)
        Me.GetChoicePanel().Controls.Add(Me.ClickRadio)
        Me.GetChoicePanel().Controls.Add(Me.GetOptionEight())
        Me.GetChoicePanel().Controls.Add(Me.GetOptionNine())
        Me.GetChoicePanel().Controls.Add(Me.GetOptionFour())
        Me.GetChoicePanel().Controls.Add(Me.GetOptionFive())
        Me.GetChoicePanel().Controls.Add(Me.GetOptionSix())
        Me.GetChoicePanel().Controls.Add(Me.GetOptionSeven())
        Me.GetChoicePanel().Controls.Add(Me.GetModeCombo())
        Me.GetChoicePanel().Font = New System.Drawing.Font(StringTable.AltFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetChoicePanel().ForeColor = System.Drawing.Color.Maroon
        Me.GetChoicePanel().Location = New System.Drawing.Point(13, 114)
        Me.GetChoicePanel().Name = StringTable.ChoicePanelName()
        Me.GetChoicePanel().Size = New System.Drawing.Size(769, 392)
        Me.GetChoicePanel().TabIndex = 1
        Me.GetChoicePanel().Visible = False
        '
        'MouseClickRadio
        '
        Me.MouseClickRadio.Appearance = System.Windows.Forms.Appearance.Button
        Me.MouseClickRadio.BackColor = System.Drawing.Color.White
        Me.MouseClickRadio.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MouseClickRadio.FlatAppearance.BorderSize = 2
        Me.MouseClickRadio.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MouseClickRadio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MouseClickRadio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MouseClickRadio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MouseClickRadio.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MouseClickRadio.ForeColor = System.Drawing.Color.Navy
        Me.MouseClickRadio.Location = New System.Drawing.Point(399, 197)
        Me.MouseClickRadio.Name = StringTable.MouseClickRadioName()
        Me.MouseClickRadio.Size = New System.Drawing.Size(111, 67)
        Me.MouseClickRadio.TabIndex = 39
        Me.MouseClickRadio.TabStop = True
        Me.MouseClickRadio.Text = StringTable.MouseClickRadioText()
        Me.MouseClickRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MouseClickRadio.UseVisualStyleBackColor = False
        '
        'ClickRadio
        '
        Me.ClickRadio.Appearance = System.Windows.Forms.Appearance.Button
        Me.ClickRadio.BackColor = System.Drawing.Color.White
        Me.ClickRadio.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClickRadio.FlatAppearance.BorderSize = 2
        Me.ClickRadio.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClickRadio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClickRadio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClickRadio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClickRadio.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClickRadio.ForeColor = System.Drawing.Color.Navy
        Me.ClickRadio.Location = New System.Drawing.Point(259, 197)
        Me.ClickRadio.Name = StringTable.ClickRadioName()
        Me.ClickRadio.Size = New System.Drawing.Size(111, 67)
        Me.ClickRadio.TabIndex = 30
        Me.ClickRadio.TabStop = True
        Me.ClickRadio.Text = StringTable.ClickRadioText()
        Me.ClickRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClickRadio.UseVisualStyleBackColor = False
        '
        'OptionEight
        '
        Me.GetOptionEight().Appearance = System.Windows.Forms.Appearance.Button
        Me.GetOptionEight().BackColor = System.Drawing.Color.White
        Me.GetOptionEight().FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetOptionEight().FlatAppearance.BorderSize = 2
        Me.GetOptionEight().FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionEight().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionEight().FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GetOptionEight().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetOptionEight().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionEight().ForeColor = System.Drawing.Color.Navy
        Me.GetOptionEight().Location = New System.Drawing.Point(119, 197)
        Me.GetOptionEight().Name = StringTable.OptionEightName()
        Me.GetOptionEight().Size = New System.Drawing.Size(111, 67)
        Me.GetOptionEight().TabIndex = 5
        Me.GetOptionEight().TabStop = True
        Me.GetOptionEight().Text = StringTable.OptionEightText()
        Me.GetOptionEight().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetOptionEight().UseVisualStyleBackColor = False
        '
        'OptionNine
        '
        Me.GetOptionNine().Appearance = System.Windows.Forms.Appearance.Button
        Me.GetOptionNine().BackColor = System.Drawing.Color.White
        Me.GetOptionNine().FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetOptionNine().FlatAppearance.BorderSize = 2
        Me.GetOptionNine().FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionNine().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionNine().FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GetOptionNine().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetOptionNine().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionNine().ForeColor = System.Drawing.Color.Navy
        Me.GetOptionNine().Location = New System.Drawing.Point(539, 197)
        Me.GetOptionNine().Name = StringTable.OptionNineName()
        Me.GetOptionNine().Size = New System.Drawing.Size(111, 67)
        Me.GetOptionNine().TabIndex = 7
        Me.GetOptionNine().TabStop = True
        Me.GetOptionNine().Text = StringTable.OptionNineText()
        Me.GetOptionNine().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetOptionNine().UseVisualStyleBackColor = False
        '
        'OptionFour
        '
        Me.GetOptionFour().Appearance = System.Windows.Forms.Appearance.Button
        Me.GetOptionFour().BackColor = System.Drawing.Color.White
        Me.GetOptionFour().FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetOptionFour().FlatAppearance.BorderSize = 2
        Me.GetOptionFour().FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionFour().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionFour().FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GetOptionFour().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetOptionFour().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionFour().ForeColor = System.Drawing.Color.Navy
        Me.GetOptionFour().Location = New System.Drawing.Point(539, 107)
        Me.GetOptionFour().Name = StringTable.OptionFourName()
        Me.GetOptionFour().Size = New System.Drawing.Size(111, 67)
        Me.GetOptionFour().TabIndex = 4
        Me.GetOptionFour().TabStop = True
        Me.GetOptionFour().Text = StringTable.OptionFourText()
        Me.GetOptionFour().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetOptionFour().UseVisualStyleBackColor = False
        '
        'OptionFive
        '
        Me.GetOptionFive().Appearance = System.Windows.Forms.Appearance.Button
        Me.GetOptionFive().BackColor = System.Drawing.Color.White
        Me.GetOptionFive().FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetOptionFive().FlatAppearance.BorderSize = 2
        Me.GetOptionFive().FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionFive().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionFive().FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GetOptionFive().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetOptionFive().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionFive().ForeColor = System.Drawing.Color.Navy
        Me.GetOptionFive().Location = New System.Drawing.Point(259, 106)
        Me.GetOptionFive().Name = StringTable.OptionFiveName()
        Me.GetOptionFive().Size = New System.Drawing.Size(111, 67)
        Me.GetOptionFive().TabIndex = 2
        Me.GetOptionFive().TabStop = True
        Me.GetOptionFive().Text = StringTable.OptionFiveText()
        Me.GetOptionFive().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetOptionFive().UseVisualStyleBackColor = False
        '
        'OptionSix
        '
        Me.GetOptionSix().Appearance = System.Windows.Forms.Appearance.Button
        Me.GetOptionSix().BackColor = System.Drawing.Color.White
        Me.GetOptionSix().FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetOptionSix().FlatAppearance.BorderSize = 2
        Me.GetOptionSix().FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionSix().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionSix().FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GetOptionSix().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetOptionSix().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionSix().ForeColor = System.Drawing.Color.Navy
        Me.GetOptionSix().Location = New System.Drawing.Point(399, 106)
        Me.GetOptionSix().Name = StringTable.OptionSixName()
        Me.GetOptionSix().Size = New System.Drawing.Size(111, 67)
        Me.GetOptionSix().TabIndex = 3
        Me.GetOptionSix().TabStop = True
        Me.GetOptionSix().Text = StringTable.OptionSixText()
        Me.GetOptionSix().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetOptionSix().UseVisualStyleBackColor = False
        '
        'OptionSeven
        '
        Me.GetOptionSeven().Appearance = System.Windows.Forms.Appearance.Button
        Me.GetOptionSeven().BackColor = System.Drawing.Color.White
        Me.GetOptionSeven().FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetOptionSeven().FlatAppearance.BorderSize = 2
        Me.GetOptionSeven().FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionSeven().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOptionSeven().FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GetOptionSeven().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetOptionSeven().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOptionSeven().ForeColor = System.Drawing.Color.Navy
        Me.GetOptionSeven().Location = New System.Drawing.Point(119, 106)
        Me.GetOptionSeven().Name = StringTable.OptionSevenName()
        Me.GetOptionSeven().Size = New System.Drawing.Size(111, 67)
        Me.GetOptionSeven().TabIndex = 1
        Me.GetOptionSeven().TabStop = True
        Me.GetOptionSeven().Text = StringTable.OptionSevenText()
        Me.GetOptionSeven().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetOptionSeven().UseVisualStyleBackColor = False
        '
        'ModeCombo
        '
        Me.GetModeCombo().BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GetModeCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetModeCombo().FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GetModeCombo().FormattingEnabled = True
        Me.GetModeCombo().Location = New System.Drawing.Point(119, 265)
        Me.GetModeCombo().Name = StringTable.ModeComboName()
        Me.GetModeCombo().Size = New System.Drawing.Size(111, 22)
        Me.GetModeCombo().TabIndex = 0
        '
        'BannerLabel
        '
        Me.GetBannerLabel().AllowDrop = True
        Me.GetBannerLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetBannerLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetBannerLabel().ForeColor = System.Drawing.Color.Green
        Me.GetBannerLabel().Location = New System.Drawing.Point(10, 82)
        Me.GetBannerLabel().Name = StringTable.BannerLabelName()
        Me.GetBannerLabel().Size = New System.Drawing.Size(770, 28)
        Me.GetBannerLabel().TabIndex = 18
        Me.GetBannerLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormatPanel
        '
        Me.GetFormatPanel().BackColor = System.Drawing.Color.White
        Me.GetFormatPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetFormatPanel().Controls.Add(Me.GetFooterPanel())
        Me.GetFormatPanel().Controls.Add(Me.GetBodyPanel())
        Me.GetFormatPanel().Controls.Add(Me.GetCopiesUpDown())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatButton())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatTextBox())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatLabelThree())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatLabelFour())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatLabelFive())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatLabelSix())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatButtonTwo())
        Me.GetFormatPanel().Controls.Add(Me.GetFormatButtonThree())
        Me.GetFormatPanel().Location = New System.Drawing.Point(185, 114)
        Me.GetFormatPanel().Name = StringTable.FormatPanelName()
        Me.GetFormatPanel().Size = New System.Drawing.Size(436, 392)
        Me.GetFormatPanel().TabIndex = 0
        Me.GetFormatPanel().Visible = False
        '
        'FooterPanel
        '
        Me.GetFooterPanel().Controls.Add(Me.GetFormatBoxOne())
        Me.GetFooterPanel().Controls.Add(Me.GetFormatBoxTwo())
        Me.GetFooterPanel().Controls.Add(Me.GetFormatLabelOne())
        Me.GetFooterPanel().Controls.Add(Me.GetFormatRadioOne())
        Me.GetFooterPanel().Controls.Add(Me.GetFormatRadioTwo())
        Me.GetFooterPanel().Controls.Add(Me.GetFormatRadioThree())
        Me.GetFooterPanel().Controls.Add(Me.GetFormatLabelTwo())
        Me.GetFooterPanel().Controls.Add(Me.GetFormatRadioFour())
        Me.GetFooterPanel().Location = New System.Drawing.Point(119, 84)
        Me.GetFooterPanel().Name = StringTable.FooterPanelName()
        Me.GetFooterPanel().Size = New System.Drawing.Size(291, 118)
        Me.GetFooterPanel().TabIndex = 2
        '
        'FormatBoxOne
        '
        Me.GetFormatBoxOne().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetFormatBoxOne().ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetFormatBoxOne().ActiveForeColor = System.Drawing.Color.Black
        Me.GetFormatBoxOne().AllowHelp = False
        Me.GetFormatBoxOne().AllowsNegative = False
        Me.GetFormatBoxOne().AllowsSpaces = True
        Me.GetFormatBoxOne().AllowType = False
        Me.GetFormatBoxOne().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetFormatBoxOne().BackColor = System.Drawing.Color.White
        Me.GetFormatBoxOne().CharCase = True
        Me.GetFormatBoxOne().conStr = Nothing
        Me.GetFormatBoxOne().DecimalsPlaces = CType(0, Short)
        Me.GetFormatBoxOne().Enabled = False
        Me.GetFormatBoxOne().EnableHelpButton = False
        Me.GetFormatBoxOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatBoxOne().ForeColor = System.Drawing.Color.Black
        Me.GetFormatBoxOne().HasParentCntrl = True
        Me.GetFormatBoxOne().HelpFieldName = StringTable.NoneValue()
        Me.GetFormatBoxOne().HelpImage = Nothing
        Me.GetFormatBoxOne().HelpKeyField = StringTable.NoneValue()
        Me.GetFormatBoxOne().InActiveBackColor = System.Drawing.Color.White
        Me.GetFormatBoxOne().InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetFormatBoxOne().InActiveForeColor = System.Drawing.Color.Black
        Me.GetFormatBoxOne().Location = New System.Drawing.Point(231, 49)
        Me.GetFormatBoxOne().MaxValue = 999999999999999.0R
        Me.GetFormatBoxOne().MinValue = 0.0R
        Me.GetFormatBoxOne().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.GetFormatBoxOne().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetFormatBoxOne().Name = StringTable.FormatBoxOneName()
        Me.GetFormatBoxOne().OpenHelpUp = False
        Me.GetFormatBoxOne().PinCode = False
        Me.GetFormatBoxOne().Size = New System.Drawing.Size(44, 21)
        Me.GetFormatBoxOne().TabIndex = 5
        Me.GetFormatBoxOne().TableName = StringTable.NoneValue()
        Me.GetFormatBoxOne().Text = StringTable.ZeroText()
        Me.GetFormatBoxOne().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FormatBoxTwo
        '
        Me.GetFormatBoxTwo().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetFormatBoxTwo().ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetFormatBoxTwo().ActiveForeColor = System.Drawing.Color.Black
        Me.GetFormatBoxTwo().AllowHelp = False
        Me.GetFormatBoxTwo().AllowsNegative = False
        Me.GetFormatBoxTwo().AllowsSpaces = True
        Me.GetFormatBoxTwo().AllowType = False
        Me.GetFormatBoxTwo().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetFormatBoxTwo().BackColor = System.Drawing.Color.White
        Me.GetFormatBoxTwo().CharCase = True
        Me.GetFormatBoxTwo().conStr = Nothing
        Me.GetFormatBoxTwo().DecimalsPlaces = CType(0, Short)
        Me.GetFormatBoxTwo().Enabled = False
        Me.GetFormatBoxTwo().EnableHelpButton = False
        Me.GetFormatBoxTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatBoxTwo().ForeColor = System.Drawing.Color.Black
        Me.GetFormatBoxTwo().HasParentCntrl = True
        Me.GetFormatBoxTwo().HelpFieldName = StringTable.NoneValue()
        Me.GetFormatBoxTwo().HelpImage = Nothing
        Me.GetFormatBoxTwo().HelpKeyField = StringTable.NoneValue()
        Me.GetFormatBoxTwo().InActiveBackColor = System.Drawing.Color.White
        Me.GetFormatBoxTwo().InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetFormatBoxTwo().InActiveForeColor = System.Drawing.Color.Black
        Me.GetFormatBoxTwo().Location = New System.Drawing.Point(139, 49)
        Me.GetFormatBoxTwo().MaxValue = 999999999999999.0R
        Me.GetFormatBoxTwo().MinValue = 0.0R
        Me.GetFormatBoxTwo().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.GetFormatBoxTwo().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetFormatBoxTwo().Name = StringTable.FormatBoxTwoName()
        Me.GetFormatBoxTwo().OpenHelpUp = False
        Me.GetFormatBoxTwo().PinCode = False
        Me.GetFormatBoxTwo().Size = New System.Drawing.Size(44, 21)
        Me.GetFormatBoxTwo().TabIndex = 4
        Me.GetFormatBoxTwo().TableName = StringTable.NoneValue()
        Me.GetFormatBoxTwo().Text = StringTable.ZeroText()
        Me.GetFormatBoxTwo().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FormatLabelOne
        '
        Me.GetFormatLabelOne().AutoSize = True
        Me.GetFormatLabelOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatLabelOne().Location = New System.Drawing.Point(197, 52)
        Me.GetFormatLabelOne().Name = StringTable.CachedString606()
        Me.GetFormatLabelOne().Size = New System.Drawing.Size(26, 15)
        Me.GetFormatLabelOne().TabIndex = 14
        Me.GetFormatLabelOne().Text = StringTable.FormatLabelOneText()
        '
        'FormatRadioOne
        '
        Me.GetFormatRadioOne().AutoSize = True
        Me.GetFormatRadioOne().Checked = True
        Me.GetFormatRadioOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatRadioOne().Location = New System.Drawing.Point(12, 3)
        Me.GetFormatRadioOne().Name = StringTable.FormatRadioOneName()
        Me.GetFormatRadioOne().Size = New System.Drawing.Size(88, 19)
        Me.GetFormatRadioOne().TabIndex = 2
        Me.GetFormatRadioOne().TabStop = True
        Me.GetFormatRadioOne().Text = StringTable.FormatRadioOneText()
        Me.GetFormatRadioOne().UseVisualStyleBackColor = True
        '
        'FormatRadioTwo
        '
        Me.GetFormatRadioTwo().AutoSize = True
        Me.GetFormatRadioTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatRadioTwo().Location = New System.Drawing.Point(12, 72)
        Me.GetFormatRadioTwo().Name = StringTable.FormatRadioTwoName()
        Me.GetFormatRadioTwo().Size = New System.Drawing.Size(94, 19)
        Me.GetFormatRadioTwo().TabIndex = 6
        Me.GetFormatRadioTwo().Text = StringTable.FormatRadioTwoText()
        Me.GetFormatRadioTwo().UseVisualStyleBackColor = True
        '
        'FormatRadioThree
        '
        Me.GetFormatRadioThree().AutoSize = True
        Me.GetFormatRadioThree().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatRadioThree().Location = New System.Drawing.Point(12, 96)
        Me.GetFormatRadioThree().Name = StringTable.FormatRadioThreeName()
        Me.GetFormatRadioThree().Size = New System.Drawing.Size(99, 19)
        Me.GetFormatRadioThree().TabIndex = 7
        Me.GetFormatRadioThree().Text = StringTable.FormatRadioThreeText()
        Me.GetFormatRadioThree().UseVisualStyleBackColor = True
        '
        'FormatLabelTwo
        '
        Me.GetFormatLabelTwo().AutoSize = True
        Me.GetFormatLabelTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatLabelTwo().Location = New System.Drawing.Point(46, 52)
        Me.GetFormatLabelTwo().Name = StringTable.CachedString523()
        Me.GetFormatLabelTwo().Size = New System.Drawing.Size(75, 15)
        Me.GetFormatLabelTwo().TabIndex = 13
        Me.GetFormatLabelTwo().Text = StringTable.FormatLabelTwoText()
        '
        'FormatRadioFour
        '
        Me.GetFormatRadioFour().AutoSize = True
        Me.GetFormatRadioFour().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatRadioFour().Location = New System.Drawing.Point(12, 27)
        Me.GetFormatRadioFour().Name = StringTable.FormatRadioFourName()
        Me.GetFormatRadioFour().Size = New System.Drawing.Size(123, 19)
        Me.GetFormatRadioFour().TabIndex = 3
        Me.GetFormatRadioFour().Text = StringTable.FormatRadioFourText()
        Me.GetFormatRadioFour().UseVisualStyleBackColor = True
        '
        'BodyPanel
        '
        Me.GetBodyPanel().Controls.Add(Me.GetBodyBox())
        Me.GetBodyPanel().Controls.Add(Me.GetBodyRadioOne())
        Me.GetBodyPanel().Controls.Add(Me.GetBodyRadioTwo())
        Me.GetBodyPanel().Location = New System.Drawing.Point(119, 248)
        Me.GetBodyPanel().Name = StringTable.BodyPanelName()
        Me.GetBodyPanel().Size = New System.Drawing.Size(235, 56)
        Me.GetBodyPanel().TabIndex = 9
        '
        'BodyBox
        '
        Me.GetBodyBox().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetBodyBox().ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetBodyBox().ActiveForeColor = System.Drawing.Color.Black
        Me.GetBodyBox().AllowHelp = False
        Me.GetBodyBox().AllowsNegative = False
        Me.GetBodyBox().AllowsSpaces = True
        Me.GetBodyBox().AllowType = False
        Me.GetBodyBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetBodyBox().BackColor = System.Drawing.Color.White
        Me.GetBodyBox().CharCase = True
        Me.GetBodyBox().conStr = Nothing
        Me.GetBodyBox().DecimalsPlaces = CType(0, Short)
        Me.GetBodyBox().EnableHelpButton = False
        Me.GetBodyBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetBodyBox().ForeColor = System.Drawing.Color.Black
        Me.GetBodyBox().HasParentCntrl = True
        Me.GetBodyBox().HelpFieldName = StringTable.NoneValue()
        Me.GetBodyBox().HelpImage = Nothing
        Me.GetBodyBox().HelpKeyField = StringTable.NoneValue()
        Me.GetBodyBox().InActiveBackColor = System.Drawing.Color.White
        Me.GetBodyBox().InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetBodyBox().InActiveForeColor = System.Drawing.Color.Black
        Me.GetBodyBox().Location = New System.Drawing.Point(100, 26)
        Me.GetBodyBox().MaxValue = 999999999999999.0R
        Me.GetBodyBox().MinValue = 0.0R
        Me.GetBodyBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.GetBodyBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetBodyBox().Name = StringTable.BodyBoxName()
        Me.GetBodyBox().OpenHelpUp = False
        Me.GetBodyBox().PinCode = False
        Me.GetBodyBox().Size = New System.Drawing.Size(123, 21)
        Me.GetBodyBox().TabIndex = 11
        Me.GetBodyBox().TableName = StringTable.NoneValue()
        Me.GetBodyBox().Visible = False
        '
        'BodyRadioOne
        '
        Me.GetBodyRadioOne().AutoSize = True
        Me.GetBodyRadioOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetBodyRadioOne().Location = New System.Drawing.Point(11, 31)
        Me.GetBodyRadioOne().Name = StringTable.StringAt6668()
        Me.GetBodyRadioOne().Size = New System.Drawing.Size(67, 19)
        Me.GetBodyRadioOne().TabIndex = 10
        Me.GetBodyRadioOne().Text = StringTable.CachedString449()
        Me.GetBodyRadioOne().UseVisualStyleBackColor = True
        '
        'BodyRadioTwo
        '
        Me.GetBodyRadioTwo().AutoSize = True
        Me.GetBodyRadioTwo().Checked = True
        Me.GetBodyRadioTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetBodyRadioTwo().Location = New System.Drawing.Point(11, 7)
        Me.GetBodyRadioTwo().Name = StringTable.BodyRadioTwoName()
        Me.GetBodyRadioTwo().Size = New System.Drawing.Size(54, 19)
        Me.GetBodyRadioTwo().TabIndex = 9
        Me.GetBodyRadioTwo().TabStop = True
        Me.GetBodyRadioTwo().Text = StringTable.BodyRadioTwoText()
        Me.GetBodyRadioTwo().UseVisualStyleBackColor = True
        '
        'CopiesUpDown
        '
        Me.GetCopiesUpDown().BackColor = System.Drawing.Color.White
        Me.GetCopiesUpDown().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCopiesUpDown().Location = New System.Drawing.Point(131, 216)
        Me.GetCopiesUpDown().Name = StringTable.CopiesUpDownName()
        Me.GetCopiesUpDown().Size = New System.Drawing.Size(49, 21)
        Me.GetCopiesUpDown().TabIndex = 8
        Me.GetCopiesUpDown().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetCopiesUpDown().Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'FormatButton
        '
        Me.GetFormatButton().BackColor = System.Drawing.Color.Snow
        Me.GetFormatButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatButton().Location = New System.Drawing.Point(26, 306)
        Me.GetFormatButton().Name = StringTable.FormatButtonName()
        Me.GetFormatButton().Size = New System.Drawing.Size(49, 49)
        Me.GetFormatButton().TabIndex = 13
        Me.GetFormatButton().Text = StringTable.GetText3590()
        Me.GetFormatButton().UseVisualStyleBackColor = False
        '
        'FormatTextBox
        '
        Me.GetFormatTextBox().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetFormatTextBox().ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetFormatTextBox().ActiveForeColor = System.Drawing.Color.Black
        Me.GetFormatTextBox().AllowHelp = False
        Me.GetFormatTextBox().AllowsNegative = False
        Me.GetFormatTextBox().AllowsSpaces = True
        Me.GetFormatTextBox().AllowType = False
        Me.GetFormatTextBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetFormatTextBox().BackColor = System.Drawing.Color.White
        Me.GetFormatTextBox().CharCase = True
        Me.GetFormatTextBox().conStr = Nothing
        Me.GetFormatTextBox().DecimalsPlaces = CType(0, Short)
        Me.GetFormatTextBox().EnableHelpButton = False
        Me.GetFormatTextBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatTextBox().ForeColor = System.Drawing.Color.Black
        Me.GetFormatTextBox().HasParentCntrl = True
        Me.GetFormatTextBox().HelpFieldName = StringTable.NoneValue()
        Me.GetFormatTextBox().HelpImage = Nothing
        Me.GetFormatTextBox().HelpKeyField = StringTable.NoneValue()
        Me.GetFormatTextBox().InActiveBackColor = System.Drawing.Color.White
        Me.GetFormatTextBox().InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.GetFormatTextBox().InActiveForeColor = System.Drawing.Color.Black
        Me.GetFormatTextBox().Location = New System.Drawing.Point(28, 50)
        Me.GetFormatTextBox().MaxValue = 999999999999999.0R
        Me.GetFormatTextBox().MinValue = 0.0R
        Me.GetFormatTextBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.GetFormatTextBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetFormatTextBox().Name = StringTable.FormatTextBoxName()
        Me.GetFormatTextBox().OpenHelpUp = False
        Me.GetFormatTextBox().PinCode = False
        Me.GetFormatTextBox().Size = New System.Drawing.Size(326, 21)
        Me.GetFormatTextBox().TabIndex = 1
        Me.GetFormatTextBox().TableName = StringTable.NoneValue()
        '
        'FormatLabelThree
        '
        Me.GetFormatLabelThree().AutoSize = True
        Me.GetFormatLabelThree().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatLabelThree().Location = New System.Drawing.Point(25, 219)
        Me.GetFormatLabelThree().Name = StringTable.FormatLabelThreeName()
        Me.GetFormatLabelThree().Size = New System.Drawing.Size(95, 15)
        Me.GetFormatLabelThree().TabIndex = 16
        Me.GetFormatLabelThree().Text = StringTable.FormatLabelThreeText()
        '
        'FormatLabelFour
        '
        Me.GetFormatLabelFour().AutoSize = True
        Me.GetFormatLabelFour().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatLabelFour().Location = New System.Drawing.Point(25, 32)
        Me.GetFormatLabelFour().Name = StringTable.CachedString401()
        Me.GetFormatLabelFour().Size = New System.Drawing.Size(110, 15)
        Me.GetFormatLabelFour().TabIndex = 33
        Me.GetFormatLabelFour().Text = StringTable.FormatLabelFourText()
        '
        'FormatLabelFive
        '
        Me.GetFormatLabelFive().AutoSize = True
        Me.GetFormatLabelFive().BackColor = System.Drawing.Color.Transparent
        Me.GetFormatLabelFive().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatLabelFive().ForeColor = System.Drawing.Color.Firebrick
        Me.GetFormatLabelFive().Location = New System.Drawing.Point(25, 259)
        Me.GetFormatLabelFive().Name = StringTable.CachedString507()
        Me.GetFormatLabelFive().Size = New System.Drawing.Size(61, 30)
        Me.GetFormatLabelFive().TabIndex = 26
        Me.GetFormatLabelFive().Text = StringTable.FormatLabelFiveText()
        '
        'FormatLabelSix
        '
        Me.GetFormatLabelSix().AutoSize = True
        Me.GetFormatLabelSix().BackColor = System.Drawing.Color.Transparent
        Me.GetFormatLabelSix().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatLabelSix().ForeColor = System.Drawing.Color.Firebrick
        Me.GetFormatLabelSix().Location = New System.Drawing.Point(25, 88)
        Me.GetFormatLabelSix().Name = StringTable.FormatLabelSixName()
        Me.GetFormatLabelSix().Size = New System.Drawing.Size(85, 15)
        Me.GetFormatLabelSix().TabIndex = 11
        Me.GetFormatLabelSix().Text = StringTable.FormatLabelSixText()
        '
        'FormatButtonTwo
        '
        Me.GetFormatButtonTwo().BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GetFormatButtonTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatButtonTwo().Location = New System.Drawing.Point(341, 309)
        Me.GetFormatButtonTwo().Name = StringTable.FormatButtonTwoName()
        Me.GetFormatButtonTwo().Size = New System.Drawing.Size(69, 49)
        Me.GetFormatButtonTwo().TabIndex = 12
        Me.GetFormatButtonTwo().Text = StringTable.FormatButtonTwoText()
        Me.GetFormatButtonTwo().UseVisualStyleBackColor = False
        '
        'FormatButtonThree
        '
        Me.GetFormatButtonThree().BackColor = System.Drawing.Color.PapayaWhip
        Me.GetFormatButtonThree().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFormatButtonThree().Location = New System.Drawing.Point(366, 48)
        Me.GetFormatButtonThree().Name = StringTable.FormatButtonThreeName()
        Me.GetFormatButtonThree().Size = New System.Drawing.Size(44, 23)
        Me.GetFormatButtonThree().TabIndex = 31
        Me.GetFormatButtonThree().Text = StringTable.FormatButtonThreeText()
        Me.GetFormatButtonThree().UseVisualStyleBackColor = False
        '
        'ReportPanel
        '
        Me.GetReportPanel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetReportPanel().Controls.Add(Me.GetZoomLabel())
        Me.GetReportPanel().Controls.Add(Me.GetCurrentLabel())
        Me.GetReportPanel().Controls.Add(Me.GetRangeLabel())
        Me.GetReportPanel().Controls.Add(Me.GetReportLabelOne())
        Me.GetReportPanel().Controls.Add(Me.GetReportLabelTwo())
        Me.GetReportPanel().Controls.Add(Me.GetReportLabelThree())
        Me.GetReportPanel().Controls.Add(Me.GetReportLabelFour())
        Me.GetReportPanel().Controls.Add(Me.GetReportButton())
        Me.GetReportPanel().Controls.Add(Me.GetReportTextBox())
        Me.GetReportPanel().Location = New System.Drawing.Point(2, 2)
        Me.GetReportPanel().Name = StringTable.ReportPanelName()
        Me.GetReportPanel().Size = New System.Drawing.Size(794, 519)
        Me.GetReportPanel().TabIndex = 250
        Me.GetReportPanel().Visible = False
        '
        'ZoomLabel
        '
        Me.GetZoomLabel().AutoSize = True
        Me.GetZoomLabel().BackColor = System.Drawing.Color.Transparent
        Me.GetZoomLabel().ForeColor = System.Drawing.Color.Purple
        Me.GetZoomLabel().Location = New System.Drawing.Point(366, 478)
        Me.GetZoomLabel().Name = StringTable.ZoomLabelName()
        Me.GetZoomLabel().Size = New System.Drawing.Size(109, 13)
        Me.GetZoomLabel().TabIndex = 47
        Me.GetZoomLabel().Text = StringTable.ZoomLabelText()
        '
        'CurrentLabel
        '
        Me.GetCurrentLabel().AutoSize = True
        Me.GetCurrentLabel().BackColor = System.Drawing.Color.Transparent
        Me.GetCurrentLabel().ForeColor = System.Drawing.Color.Olive
        Me.GetCurrentLabel().Location = New System.Drawing.Point(588, 478)
        Me.GetCurrentLabel().Name = StringTable.CurrentLabelName()
        Me.GetCurrentLabel().Size = New System.Drawing.Size(107, 13)
        Me.GetCurrentLabel().TabIndex = 46
        Me.GetCurrentLabel().Text = StringTable.CurrentLabelText()
        '
        'RangeLabel
        '
        Me.GetRangeLabel().AutoSize = True
        Me.GetRangeLabel().BackColor = System.Drawing.Color.Transparent
        Me.GetRangeLabel().ForeColor = System.Drawing.Color.Green
        Me.GetRangeLabel().Location = New System.Drawing.Point(496, 478)
        Me.GetRangeLabel().Name = StringTable.RangeLabelName()
        Me.GetRangeLabel().Size = New System.Drawing.Size(77, 13)
        Me.GetRangeLabel().TabIndex = 45
        Me.GetRangeLabel().Text = StringTable.CachedString5347()
        '
        'ReportLabelOne
        '
        Me.GetReportLabelOne().AutoSize = True
        Me.GetReportLabelOne().BackColor = System.Drawing.Color.White
        Me.GetReportLabelOne().ForeColor = System.Drawing.Color.Black
        Me.GetReportLabelOne().Location = New System.Drawing.Point(103, 495)
        Me.GetReportLabelOne().Name = StringTable.ReportLabelOneName()
        Me.GetReportLabelOne().Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.GetReportLabelOne().Size = New System.Drawing.Size(38, 13)
        Me.GetReportLabelOne().TabIndex = 13
        Me.GetReportLabelOne().Text = StringTable.ReportLabelText()
        '
        'ReportLabelTwo
        '
        Me.GetReportLabelTwo().AutoSize = True
        Me.GetReportLabelTwo().BackColor = System.Drawing.Color.White
        Me.GetReportLabelTwo().ForeColor = System.Drawing.Color.Black
        Me.GetReportLabelTwo().Location = New System.Drawing.Point(21, 495)
        Me.GetReportLabelTwo().Name = StringTable.ReportLabelTwoName()
        Me.GetReportLabelTwo().Size = New System.Drawing.Size(76, 13)
        Me.GetReportLabelTwo().TabIndex = 12
        Me.GetReportLabelTwo().Text = StringTable.CachedString5350()
        '
        'ReportLabelThree
        '
        Me.GetReportLabelThree().AutoSize = True
        Me.GetReportLabelThree().ForeColor = System.Drawing.Color.Black
        Me.GetReportLabelThree().Location = New System.Drawing.Point(21, 476)
        Me.GetReportLabelThree().Name = StringTable.ReportLabelThreeName()
        Me.GetReportLabelThree().Size = New System.Drawing.Size(28, 13)
        Me.GetReportLabelThree().TabIndex = 11
        Me.GetReportLabelThree().Text = StringTable.ReportLabelText()
        '
        'ReportLabelFour
        '
        Me.GetReportLabelFour().BackColor = System.Drawing.Color.LightSalmon
        Me.GetReportLabelFour().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetReportLabelFour().ForeColor = System.Drawing.Color.White
        Me.GetReportLabelFour().Location = New System.Drawing.Point(284, 9)
        Me.GetReportLabelFour().Name = StringTable.ReportLabelFourName()
        Me.GetReportLabelFour().Size = New System.Drawing.Size(219, 28)
        Me.GetReportLabelFour().TabIndex = 10
        Me.GetReportLabelFour().Text = StringTable.ReportLabelFourText()
        Me.GetReportLabelFour().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReportButton
        '
        Me.GetReportButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetReportButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetReportButton().ForeColor = System.Drawing.Color.Black
        Me.GetReportButton().Location = New System.Drawing.Point(701, 473)
        Me.GetReportButton().Name = StringTable.ReportButtonName()
        Me.GetReportButton().Size = New System.Drawing.Size(60, 40)
        Me.GetReportButton().TabIndex = 9
        Me.GetReportButton().Text = StringTable.CachedString5355()
        Me.GetReportButton().UseVisualStyleBackColor = False
        '
        'ReportTextBox
        '
        Me.GetReportTextBox().AcceptsTab = True
        Me.GetReportTextBox().AutoWordSelection = True
        Me.GetReportTextBox().BackColor = System.Drawing.Color.White
        Me.GetReportTextBox().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetReportTextBox().EnableAutoDragDrop = True
        Me.GetReportTextBox().Font = New System.Drawing.Font(StringTable.AltFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetReportTextBox().HideSelection = False
        Me.GetReportTextBox().Location = New System.Drawing.Point(20, 43)
        Me.GetReportTextBox().Margin = New System.Windows.Forms.Padding(0)
        Me.GetReportTextBox().Name = StringTable.ReportTextBoxName()
        Me.GetReportTextBox().ReadOnly = True
        Me.GetReportTextBox().ShowSelectionMargin = True
        Me.GetReportTextBox().Size = New System.Drawing.Size(741, 427)
        Me.GetReportTextBox().TabIndex = 8
        Me.GetReportTextBox().Text = StringTable.ReportTextBoxText()
        Me.GetReportTextBox().WordWrap = False
        '
        'EditorPanel
        '
        Me.GetEditorPanel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetEditorPanel().Controls.Add(Me.NinthActionButton)
        Me.GetEditorPanel().Controls.Add(Me.FifthActionButton)
        Me.GetEditorPanel().Controls.Add(Me.SixthActionButton)
        Me.GetEditorPanel().Controls.Add(Me.SeventhActionButton)
        Me.GetEditorPanel().Controls.Add(Me.GetHelpButton())
        Me.GetEditorPanel().Controls.Add(Me.GetCloseButton())
        Me.GetEditorPanel().Controls.Add(Me.GetSizeLabel())
        Me.GetEditorPanel().Controls.Add(Me.GetPreviewLabel())
        Me.GetEditorPanel().Controls.Add(Me.GetPageLabel())
        Me.GetEditorPanel().Controls.Add(Me.GetBrowseButton())
        Me.GetEditorPanel().Controls.Add(Me.GetEditorButtonOne())
        Me.GetEditorPanel().Controls.Add(Me.GetEditorLabel())
        Me.GetEditorPanel().Controls.Add(Me.GetEditorButtonTwo())
        Me.GetEditorPanel().Controls.Add(Me.GetEditorBrowser())
        Me.GetEditorPanel().Location = New System.Drawing.Point(2, 2)
        Me.GetEditorPanel().Name = StringTable.CachedString5342()
        Me.GetEditorPanel().Size = New System.Drawing.Size(794, 513)
        Me.GetEditorPanel().TabIndex = 40
        Me.GetEditorPanel().Visible = False
        '
        'NinthActionButton
        '
        Me.NinthActionButton.BackColor = System.Drawing.Color.White
        Me.NinthActionButton.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthActionButton.ForeColor = System.Drawing.Color.Black
        Me.NinthActionButton.Image = CType(resources.GetObject(StringTable.NinthActionButtonImageKey()), System.Drawing.Image)
        Me.NinthActionButton.Location = New System.Drawing.Point(697, 413)
        Me.NinthActionButton.Name = StringTable.NinthActionButtonName()
        Me.NinthActionButton.Size = New System.Drawing.Size(91, 49)
        Me.NinthActionButton.TabIndex = 434
        Me.NinthActionButton.Text = StringTable.NinthActionButtonText()
        Me.NinthActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.NinthActionButton.UseVisualStyleBackColor = False
        '
        'FifthActionButton
        '
        Me.FifthActionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FifthActionButton.Font = New System.Drawing.Font(StringTable.InputFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthActionButton.Location = New System.Drawing.Point(728, 138)
        Me.FifthActionButton.Name = StringTable.FifthActionButtonName()
        Me.FifthActionButton.Size = New System.Drawing.Size(27, 25)
        Me.FifthActionButton.TabIndex = 432
        Me.FifthActionButton.TabStop = False
        Me.FifthActionButton.Text = StringTable.CachedText1480()
        Me.FifthActionButton.UseCompatibleTextRendering = True
        Me.FifthActionButton.UseVisualStyleBackColor = False
        '
        'SixthActionButton
        '
        Me.SixthActionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SixthActionButton.Font = New System.Drawing.Font(StringTable.InputFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthActionButton.Location = New System.Drawing.Point(728, 95)
        Me.SixthActionButton.Name = StringTable.SixthActionButtonName()
        Me.SixthActionButton.Size = New System.Drawing.Size(27, 25)
        Me.SixthActionButton.TabIndex = 431
        Me.SixthActionButton.TabStop = False
        Me.SixthActionButton.Text = StringTable.CachedString570()
        Me.SixthActionButton.UseCompatibleTextRendering = True
        Me.SixthActionButton.UseVisualStyleBackColor = False
        '
        'SeventhActionButton
        '
        Me.SeventhActionButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SeventhActionButton.FlatAppearance.BorderSize = 0
        Me.SeventhActionButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SeventhActionButton.Location = New System.Drawing.Point(703, 117)
        Me.SeventhActionButton.Name = StringTable.SeventhActionButtonName()
        Me.SeventhActionButton.Size = New System.Drawing.Size(77, 20)
        Me.SeventhActionButton.TabIndex = 433
        Me.SeventhActionButton.TabStop = False
        Me.SeventhActionButton.Text = StringTable.SeventhActionButtonText()
        Me.SeventhActionButton.UseCompatibleTextRendering = True
        Me.SeventhActionButton.UseVisualStyleBackColor = False
        '
        'HelpButton
        '
        Me.GetHelpButton().BackColor = System.Drawing.Color.White
        Me.GetHelpButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetHelpButton().ForeColor = System.Drawing.Color.Black
        Me.GetHelpButton().Image = CType(resources.GetObject(StringTable.HelpButtonImageKey()), System.Drawing.Image)
        Me.GetHelpButton().Location = New System.Drawing.Point(697, 248)
        Me.GetHelpButton().Name = StringTable.CachedString5343()
        Me.GetHelpButton().Size = New System.Drawing.Size(91, 49)
        Me.GetHelpButton().TabIndex = 47
        Me.GetHelpButton().Text = StringTable.HelpButtonText()
        Me.GetHelpButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GetHelpButton().UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.GetCloseButton().BackColor = System.Drawing.Color.White
        Me.GetCloseButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCloseButton().ForeColor = System.Drawing.Color.Black
        Me.GetCloseButton().Image = CType(resources.GetObject(StringTable.CloseButtonImageKey()), System.Drawing.Image)
        Me.GetCloseButton().Location = New System.Drawing.Point(697, 196)
        Me.GetCloseButton().Name = StringTable.CachedString5345()
        Me.GetCloseButton().Size = New System.Drawing.Size(91, 49)
        Me.GetCloseButton().TabIndex = 45
        Me.GetCloseButton().Text = StringTable.CloseButtonText()
        Me.GetCloseButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GetCloseButton().UseVisualStyleBackColor = False
        '
        'SizeLabel
        '
        Me.GetSizeLabel().BackColor = System.Drawing.Color.Transparent
        Me.GetSizeLabel().ForeColor = System.Drawing.Color.Black
        Me.GetSizeLabel().Location = New System.Drawing.Point(703, 168)
        Me.GetSizeLabel().Name = StringTable.SizeLabelName()
        Me.GetSizeLabel().Size = New System.Drawing.Size(77, 17)
        Me.GetSizeLabel().TabIndex = 44
        Me.GetSizeLabel().Text = StringTable.CachedString5347()
        Me.GetSizeLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreviewLabel
        '
        Me.GetPreviewLabel().AutoSize = True
        Me.GetPreviewLabel().BackColor = System.Drawing.Color.Transparent
        Me.GetPreviewLabel().ForeColor = System.Drawing.Color.Black
        Me.GetPreviewLabel().Location = New System.Drawing.Point(6, 495)
        Me.GetPreviewLabel().Name = StringTable.PreviewLabelName()
        Me.GetPreviewLabel().Size = New System.Drawing.Size(48, 13)
        Me.GetPreviewLabel().TabIndex = 43
        Me.GetPreviewLabel().Text = StringTable.CachedString5348()
        '
        'PageLabel
        '
        Me.GetPageLabel().BackColor = System.Drawing.Color.White
        Me.GetPageLabel().ForeColor = System.Drawing.Color.Black
        Me.GetPageLabel().Location = New System.Drawing.Point(60, 493)
        Me.GetPageLabel().Name = StringTable.CachedString5349()
        Me.GetPageLabel().Size = New System.Drawing.Size(632, 17)
        Me.GetPageLabel().TabIndex = 42
        Me.GetPageLabel().Text = StringTable.CachedString5350()
        '
        'BrowseButton
        '
        Me.GetBrowseButton().BackColor = System.Drawing.Color.White
        Me.GetBrowseButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetBrowseButton().ForeColor = System.Drawing.Color.Black
        Me.GetBrowseButton().Image = CType(resources.GetObject(StringTable.BrowseButtonImageKey()), System.Drawing.Image)
        Me.GetBrowseButton().Location = New System.Drawing.Point(697, 303)
        Me.GetBrowseButton().Name = StringTable.BrowseButtonName()
        Me.GetBrowseButton().Size = New System.Drawing.Size(91, 49)
        Me.GetBrowseButton().TabIndex = 41
        Me.GetBrowseButton().Text = StringTable.BrowseButtonText()
        Me.GetBrowseButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GetBrowseButton().UseVisualStyleBackColor = False
        Me.GetBrowseButton().Visible = False
        '
        'EditorButtonOne
        '
        Me.GetEditorButtonOne().BackColor = System.Drawing.Color.White
        Me.GetEditorButtonOne().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEditorButtonOne().ForeColor = System.Drawing.Color.Black
        Me.GetEditorButtonOne().Image = CType(resources.GetObject(StringTable.EditorButtonOneImageKey()), System.Drawing.Image)
        Me.GetEditorButtonOne().Location = New System.Drawing.Point(697, 358)
        Me.GetEditorButtonOne().Name = StringTable.CachedString5351()
        Me.GetEditorButtonOne().Size = New System.Drawing.Size(91, 49)
        Me.GetEditorButtonOne().TabIndex = 40
        Me.GetEditorButtonOne().Text = StringTable.EditorButtonOneText()
        Me.GetEditorButtonOne().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GetEditorButtonOne().UseVisualStyleBackColor = False
        '
        'EditorLabel
        '
        Me.GetEditorLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetEditorLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEditorLabel().ForeColor = System.Drawing.Color.Navy
        Me.GetEditorLabel().Location = New System.Drawing.Point(694, 2)
        Me.GetEditorLabel().Name = StringTable.CachedString483()
        Me.GetEditorLabel().Size = New System.Drawing.Size(94, 41)
        Me.GetEditorLabel().TabIndex = 39
        Me.GetEditorLabel().Text = StringTable.CachedString5353()
        Me.GetEditorLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetEditorLabel().UseMnemonic = False
        '
        'EditorButtonTwo
        '
        Me.GetEditorButtonTwo().BackColor = System.Drawing.Color.White
        Me.GetEditorButtonTwo().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEditorButtonTwo().ForeColor = System.Drawing.Color.Black
        Me.GetEditorButtonTwo().Image = CType(resources.GetObject(StringTable.EditorButtonTwoImageKey()), System.Drawing.Image)
        Me.GetEditorButtonTwo().Location = New System.Drawing.Point(706, 46)
        Me.GetEditorButtonTwo().Name = StringTable.CachedString5354()
        Me.GetEditorButtonTwo().Size = New System.Drawing.Size(70, 40)
        Me.GetEditorButtonTwo().TabIndex = 38
        Me.GetEditorButtonTwo().Text = StringTable.CachedString5355()
        Me.GetEditorButtonTwo().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GetEditorButtonTwo().UseVisualStyleBackColor = False
        '
        'EditorBrowser
        '
        Me.GetEditorBrowser().Location = New System.Drawing.Point(3, 0)
        Me.GetEditorBrowser().MinimumSize = New System.Drawing.Size(20, 20)
        Me.GetEditorBrowser().Name = StringTable.CachedString5356()
        Me.GetEditorBrowser().Size = New System.Drawing.Size(689, 490)
        Me.GetEditorBrowser().TabIndex = 36
        '
        'DetailsPanel
        '
        Me.GetDetailsPanel().BackColor = System.Drawing.Color.White
        Me.GetDetailsPanel().Controls.Add(Me.GetTotalLabel())
        Me.GetDetailsPanel().Controls.Add(Me.GetNoteLabel())
        Me.GetDetailsPanel().Controls.Add(Me.GetTitleLabel())
        Me.GetDetailsPanel().Controls.Add(Me.GetBannerLabel())
        Me.GetDetailsPanel().Controls.Add(Me.GetFormatPanel())
        Me.GetDetailsPanel().Controls.Add(Me.GetHeaderPanel())
        Me.GetDetailsPanel().Controls.Add(Me.OptionPanel)
        Me.GetDetailsPanel().Controls.Add(Me.GetChoicePanel())
        Me.GetDetailsPanel().Controls.Add(Me.GetSettingsPanel())
        Me.GetDetailsPanel().Controls.Add(Me.SecondOptionPanel)
        Me.GetDetailsPanel().Location = New System.Drawing.Point(2, 2)
        Me.GetDetailsPanel().Name = StringTable.CachedString9730()
        Me.GetDetailsPanel().Size = New System.Drawing.Size(791, 512)
        Me.GetDetailsPanel().TabIndex = 0
        '
        'TotalLabel
        '
        Me.GetTotalLabel().BackColor = System.Drawing.Color.GhostWhite
        Me.GetTotalLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTotalLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetTotalLabel().Location = New System.Drawing.Point(219, 38)
        Me.GetTotalLabel().Name = StringTable.GetCachedString11313()
        Me.GetTotalLabel().Size = New System.Drawing.Size(373, 22)
        Me.GetTotalLabel().TabIndex = 22
        Me.GetTotalLabel().Text = StringTable.TitleText()
        Me.GetTotalLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoteLabel
        '
        Me.GetNoteLabel().AutoSize = True
        Me.GetNoteLabel().Location = New System.Drawing.Point(355, 68)
        Me.GetNoteLabel().Name = StringTable.NoteLabelName()
        Me.GetNoteLabel().Size = New System.Drawing.Size(103, 13)
        Me.GetNoteLabel().TabIndex = 20
        Me.GetNoteLabel().Text = StringTable.NoteLabelText()
        '
        'TitleLabel
        '
        Me.GetTitleLabel().BackColor = System.Drawing.Color.LightSalmon
        Me.GetTitleLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTitleLabel().ForeColor = System.Drawing.Color.White
        Me.GetTitleLabel().Location = New System.Drawing.Point(314, 8)
        Me.GetTitleLabel().Name = StringTable.CachedString399()
        Me.GetTitleLabel().Size = New System.Drawing.Size(191, 26)
        Me.GetTitleLabel().TabIndex = 19
        Me.GetTitleLabel().Text = StringTable.TitleText()
        Me.GetTitleLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SecondOptionPanel
        '
        Me.SecondOptionPanel.BackColor = System.Drawing.Color.White
        Me.SecondOptionPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondOptionPanel.Controls.Add(Me.SixthInputBox)
        Me.SecondOptionPanel.Controls.Add(Me.FourteenthStatusLabel)
        Me.SecondOptionPanel.Controls.Add(Me.GetPrevBalCheckBox())
        Me.SecondOptionPanel.Controls.Add(Me.GetHfPgUnitPrnCheckBox())
        Me.SecondOptionPanel.Controls.Add(Me.FourteenthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.SecondSelectionCombo)
        Me.SecondOptionPanel.Controls.Add(Me.ThirteenthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.TwelfthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.SeventhInputBox)
        Me.SecondOptionPanel.Controls.Add(Me.EighthActionButton)
        Me.SecondOptionPanel.Controls.Add(Me.EleventhOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.TenthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.EighthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.NinthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.TwelfthStatusLabel)
        Me.SecondOptionPanel.Controls.Add(Me.ThirteenthStatusLabel)
        Me.SecondOptionPanel.Controls.Add(Me.SeventhOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.SixthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.EleventhStatusLabel)
        Me.SecondOptionPanel.Controls.Add(Me.NinthStatusLabel)
        Me.SecondOptionPanel.Controls.Add(Me.ThirdOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.FourthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.FifthOptionCheck)
        Me.SecondOptionPanel.Controls.Add(Me.TenthStatusLabel)
        Me.SecondOptionPanel.Controls.Add(Me.SelectionCombo)
        Me.SecondOptionPanel.Controls.Add(Me.EighthStatusLabel)
        Me.SecondOptionPanel.Location = New System.Drawing.Point(222, 114)
        Me.SecondOptionPanel.Name = StringTable.SecondOptionPanelName()
        Me.SecondOptionPanel.Size = New System.Drawing.Size(312, 392)
        Me.SecondOptionPanel.TabIndex = 414
        Me.SecondOptionPanel.Visible = False
        '
        'SixthInputBox
        '
        Me.SixthInputBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SixthInputBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.SixthInputBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SixthInputBox.AllowHelp = False
        Me.SixthInputBox.AllowsNegative = True
        Me.SixthInputBox.AllowsSpaces = True
        Me.SixthInputBox.AllowType = False
        Me.SixthInputBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.SixthInputBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SixthInputBox.CharCase = False
        Me.SixthInputBox.conStr = Nothing
        Me.SixthInputBox.DecimalsPlaces = CType(0, Short)
        Me.SixthInputBox.EnableHelpButton = False
        Me.SixthInputBox.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthInputBox.ForeColor = System.Drawing.Color.Black
        Me.SixthInputBox.HasParentCntrl = True
        Me.SixthInputBox.HelpFieldName = StringTable.NoneValue()
        Me.SixthInputBox.HelpImage = Nothing
        Me.SixthInputBox.HelpKeyField = StringTable.NoneValue()
        Me.SixthInputBox.InActiveBackColor = System.Drawing.Color.White
        Me.SixthInputBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.SixthInputBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SixthInputBox.Location = New System.Drawing.Point(230, 365)
        Me.SixthInputBox.MaxValue = 30.0R
        Me.SixthInputBox.MinValue = 10.0R
        Me.SixthInputBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.SixthInputBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.SixthInputBox.Name = StringTable.SixthInputBoxName()
        Me.SixthInputBox.OpenHelpUp = False
        Me.SixthInputBox.PinCode = False
        Me.SixthInputBox.Size = New System.Drawing.Size(36, 22)
        Me.SixthInputBox.TabIndex = 295
        Me.SixthInputBox.TableName = StringTable.NoneValue()
        Me.SixthInputBox.Text = StringTable.Text30836()
        Me.SixthInputBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FourteenthStatusLabel
        '
        Me.FourteenthStatusLabel.AutoSize = True
        Me.FourteenthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourteenthStatusLabel.Location = New System.Drawing.Point(17, 369)
        Me.FourteenthStatusLabel.Name = StringTable.FourteenthStatusLabelName()
        Me.FourteenthStatusLabel.Size = New System.Drawing.Size(184, 14)
        Me.FourteenthStatusLabel.TabIndex = 294
        Me.FourteenthStatusLabel.Text = StringTable.FourteenthStatusLabelText()
        '
        'PrevBalCheckBox
        '
        Me.GetPrevBalCheckBox().AutoSize = True
        Me.GetPrevBalCheckBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetPrevBalCheckBox().Location = New System.Drawing.Point(17, 351)
        Me.GetPrevBalCheckBox().Name = StringTable.PrevBalCheckBoxName()
        Me.GetPrevBalCheckBox().Size = New System.Drawing.Size(194, 18)
        Me.GetPrevBalCheckBox().TabIndex = 401
        Me.GetPrevBalCheckBox().Text = StringTable.PrevBalCheckBoxText()
        Me.GetPrevBalCheckBox().UseVisualStyleBackColor = True
        '
        'HfPgUnitPrnCheckBox
        '
        Me.GetHfPgUnitPrnCheckBox().AutoSize = True
        Me.GetHfPgUnitPrnCheckBox().Checked = True
        Me.GetHfPgUnitPrnCheckBox().CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetHfPgUnitPrnCheckBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetHfPgUnitPrnCheckBox().ForeColor = System.Drawing.Color.Black
        Me.GetHfPgUnitPrnCheckBox().Location = New System.Drawing.Point(184, 297)
        Me.GetHfPgUnitPrnCheckBox().Name = StringTable.HfPgUnitPrnCheckBoxName()
        Me.GetHfPgUnitPrnCheckBox().Size = New System.Drawing.Size(77, 18)
        Me.GetHfPgUnitPrnCheckBox().TabIndex = 400
        Me.GetHfPgUnitPrnCheckBox().Text = StringTable.HfPgUnitPrnCheckBoxText()
        Me.GetHfPgUnitPrnCheckBox().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetHfPgUnitPrnCheckBox().UseVisualStyleBackColor = True
        '
        'FourteenthOptionCheck
        '
        Me.FourteenthOptionCheck.AutoSize = True
        Me.FourteenthOptionCheck.Checked = True
        Me.FourteenthOptionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FourteenthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourteenthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.FourteenthOptionCheck.Location = New System.Drawing.Point(17, 166)
        Me.FourteenthOptionCheck.Name = StringTable.StringValue21782()
        Me.FourteenthOptionCheck.Size = New System.Drawing.Size(239, 18)
        Me.FourteenthOptionCheck.TabIndex = 399
        Me.FourteenthOptionCheck.Text = StringTable.FourteenthOptionCheckText()
        Me.FourteenthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FourteenthOptionCheck.UseVisualStyleBackColor = True
        '
        'SecondSelectionCombo
        '
        Me.SecondSelectionCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondSelectionCombo.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondSelectionCombo.FormattingEnabled = True
        Me.SecondSelectionCombo.Items.AddRange(New Object() {StringTable.StringValue21867(), StringTable.StringValue21868(), StringTable.GetCachedString7905(), StringTable.GetCachedString7926(), StringTable.GetCachedString7927(), StringTable.GetCachedString7928(), StringTable.GetCachedString7929(), StringTable.GetCachedString7930(), StringTable.GetCachedString7931(), StringTable.GetCachedString7914(), StringTable.GetCachedString7916(), StringTable.GetCachedString7915(), StringTable.GetCachedString7932(), StringTable.GetCachedString7906(), StringTable.GetCachedString7907(), StringTable.GetCachedString7908(), StringTable.GetCachedString7910(), StringTable.GetCachedString7911(), StringTable.GetCachedString7933(), StringTable.GetCachedString7912(), StringTable.GetCachedString7918(), StringTable.GetCachedString7920(), StringTable.GetCachedString7934(), StringTable.GetCachedString7922(), StringTable.GetCachedString7935(), StringTable.GetCachedString7924(), StringTable.GetCachedString7917(), StringTable.GetCachedString7936(), StringTable.GetCachedString7909(), StringTable.SecondSelectionComboLastItem()})
        Me.SecondSelectionCombo.Location = New System.Drawing.Point(257, 56)
        Me.SecondSelectionCombo.Name = StringTable.SecondSelectionComboName()
        Me.SecondSelectionCombo.Size = New System.Drawing.Size(43, 22)
        Me.SecondSelectionCombo.TabIndex = 395
        Me.SecondSelectionCombo.Visible = False
        '
        'ThirteenthOptionCheck
        '
        Me.ThirteenthOptionCheck.AutoSize = True
        Me.ThirteenthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirteenthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.ThirteenthOptionCheck.Location = New System.Drawing.Point(17, 205)
        Me.ThirteenthOptionCheck.Name = StringTable.ThirteenthOptionCheckName()
        Me.ThirteenthOptionCheck.Size = New System.Drawing.Size(172, 18)
        Me.ThirteenthOptionCheck.TabIndex = 398
        Me.ThirteenthOptionCheck.Text = StringTable.ThirteenthOptionCheckText()
        Me.ThirteenthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ThirteenthOptionCheck.UseVisualStyleBackColor = True
        '
        'TwelfthOptionCheck
        '
        Me.TwelfthOptionCheck.AutoSize = True
        Me.TwelfthOptionCheck.Checked = True
        Me.TwelfthOptionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TwelfthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwelfthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.TwelfthOptionCheck.Location = New System.Drawing.Point(184, 321)
        Me.TwelfthOptionCheck.Name = StringTable.StringAt6407()
        Me.TwelfthOptionCheck.Size = New System.Drawing.Size(108, 18)
        Me.TwelfthOptionCheck.TabIndex = 397
        Me.TwelfthOptionCheck.Text = StringTable.TwelfthOptionCheckText()
        Me.TwelfthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TwelfthOptionCheck.UseVisualStyleBackColor = True
        '
        'SeventhInputBox
        '
        Me.SeventhInputBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SeventhInputBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.SeventhInputBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SeventhInputBox.AllowHelp = False
        Me.SeventhInputBox.AllowsNegative = True
        Me.SeventhInputBox.AllowsSpaces = True
        Me.SeventhInputBox.AllowType = False
        Me.SeventhInputBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.SeventhInputBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SeventhInputBox.CharCase = False
        Me.SeventhInputBox.conStr = Nothing
        Me.SeventhInputBox.DecimalsPlaces = CType(0, Short)
        Me.SeventhInputBox.EnableHelpButton = False
        Me.SeventhInputBox.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhInputBox.ForeColor = System.Drawing.Color.Black
        Me.SeventhInputBox.HasParentCntrl = True
        Me.SeventhInputBox.HelpFieldName = StringTable.NoneValue()
        Me.SeventhInputBox.HelpImage = Nothing
        Me.SeventhInputBox.HelpKeyField = StringTable.NoneValue()
        Me.SeventhInputBox.InActiveBackColor = System.Drawing.Color.White
        Me.SeventhInputBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.SeventhInputBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SeventhInputBox.Location = New System.Drawing.Point(257, 32)
        Me.SeventhInputBox.MaxValue = 30.0R
        Me.SeventhInputBox.MinValue = 10.0R
        Me.SeventhInputBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.SeventhInputBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.SeventhInputBox.Name = StringTable.StringValue21846()
        Me.SeventhInputBox.OpenHelpUp = False
        Me.SeventhInputBox.PinCode = False
        Me.SeventhInputBox.Size = New System.Drawing.Size(43, 22)
        Me.SeventhInputBox.TabIndex = 396
        Me.SeventhInputBox.TableName = StringTable.NoneValue()
        Me.SeventhInputBox.Text = StringTable.GetCachedString8075()
        Me.SeventhInputBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SeventhInputBox.Visible = False
        '
        'EighthActionButton
        '
        Me.EighthActionButton.BackColor = System.Drawing.Color.White
        Me.EighthActionButton.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthActionButton.ForeColor = System.Drawing.Color.Maroon
        Me.EighthActionButton.Location = New System.Drawing.Point(258, 3)
        Me.EighthActionButton.Name = StringTable.EighthActionButtonName()
        Me.EighthActionButton.Size = New System.Drawing.Size(45, 23)
        Me.EighthActionButton.TabIndex = 394
        Me.EighthActionButton.TabStop = False
        Me.EighthActionButton.Text = StringTable.CachedString18289()
        Me.EighthActionButton.UseVisualStyleBackColor = False
        '
        'EleventhOptionCheck
        '
        Me.EleventhOptionCheck.AutoSize = True
        Me.EleventhOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhOptionCheck.Location = New System.Drawing.Point(17, 310)
        Me.EleventhOptionCheck.Name = StringTable.StringValue21873()
        Me.EleventhOptionCheck.Size = New System.Drawing.Size(126, 18)
        Me.EleventhOptionCheck.TabIndex = 393
        Me.EleventhOptionCheck.Text = StringTable.StringValue21874()
        Me.EleventhOptionCheck.UseVisualStyleBackColor = True
        '
        'TenthOptionCheck
        '
        Me.TenthOptionCheck.AutoSize = True
        Me.TenthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.TenthOptionCheck.Location = New System.Drawing.Point(17, 248)
        Me.TenthOptionCheck.Name = StringTable.StringValue21882()
        Me.TenthOptionCheck.Size = New System.Drawing.Size(257, 18)
        Me.TenthOptionCheck.TabIndex = 392
        Me.TenthOptionCheck.Text = StringTable.TenthOptionCheckText()
        Me.TenthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TenthOptionCheck.UseVisualStyleBackColor = True
        '
        'EighthOptionCheck
        '
        Me.EighthOptionCheck.AutoSize = True
        Me.EighthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.EighthOptionCheck.Location = New System.Drawing.Point(17, 331)
        Me.EighthOptionCheck.Name = StringTable.EighthOptionCheckName()
        Me.EighthOptionCheck.Size = New System.Drawing.Size(118, 18)
        Me.EighthOptionCheck.TabIndex = 391
        Me.EighthOptionCheck.Text = StringTable.EighthOptionCheckText()
        Me.EighthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EighthOptionCheck.UseVisualStyleBackColor = True
        '
        'NinthOptionCheck
        '
        Me.NinthOptionCheck.AutoSize = True
        Me.NinthOptionCheck.Checked = True
        Me.NinthOptionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NinthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.NinthOptionCheck.Location = New System.Drawing.Point(17, 290)
        Me.NinthOptionCheck.Name = StringTable.CachedStringAt18967()
        Me.NinthOptionCheck.Size = New System.Drawing.Size(112, 18)
        Me.NinthOptionCheck.TabIndex = 390
        Me.NinthOptionCheck.Text = StringTable.StringValue21884()
        Me.NinthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NinthOptionCheck.UseVisualStyleBackColor = True
        '
        'TwelfthStatusLabel
        '
        Me.TwelfthStatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TwelfthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwelfthStatusLabel.Location = New System.Drawing.Point(-3, 185)
        Me.TwelfthStatusLabel.Name = StringTable.CachedString579()
        Me.TwelfthStatusLabel.Size = New System.Drawing.Size(319, 19)
        Me.TwelfthStatusLabel.TabIndex = 293
        Me.TwelfthStatusLabel.Text = StringTable.TwelfthStatusLabelText()
        Me.TwelfthStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ThirteenthStatusLabel
        '
        Me.ThirteenthStatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ThirteenthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirteenthStatusLabel.Location = New System.Drawing.Point(0, 83)
        Me.ThirteenthStatusLabel.Name = StringTable.CachedString659()
        Me.ThirteenthStatusLabel.Size = New System.Drawing.Size(311, 19)
        Me.ThirteenthStatusLabel.TabIndex = 292
        Me.ThirteenthStatusLabel.Text = StringTable.ThirteenthStatusLabelText()
        Me.ThirteenthStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SeventhOptionCheck
        '
        Me.SeventhOptionCheck.AutoSize = True
        Me.SeventhOptionCheck.Checked = True
        Me.SeventhOptionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SeventhOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.SeventhOptionCheck.Location = New System.Drawing.Point(17, 269)
        Me.SeventhOptionCheck.Name = StringTable.StringValue21885()
        Me.SeventhOptionCheck.Size = New System.Drawing.Size(212, 18)
        Me.SeventhOptionCheck.TabIndex = 291
        Me.SeventhOptionCheck.Text = StringTable.StringValue21886()
        Me.SeventhOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SeventhOptionCheck.UseVisualStyleBackColor = True
        '
        'SixthOptionCheck
        '
        Me.SixthOptionCheck.AutoSize = True
        Me.SixthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.SixthOptionCheck.Location = New System.Drawing.Point(17, 227)
        Me.SixthOptionCheck.Name = StringTable.SixthOptionCheckName()
        Me.SixthOptionCheck.Size = New System.Drawing.Size(197, 18)
        Me.SixthOptionCheck.TabIndex = 290
        Me.SixthOptionCheck.Text = StringTable.SixthOptionCheckText()
        Me.SixthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SixthOptionCheck.UseVisualStyleBackColor = True
        '
        'EleventhStatusLabel
        '
        Me.EleventhStatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.EleventhStatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EleventhStatusLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.EleventhStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhStatusLabel.ForeColor = System.Drawing.Color.Black
        Me.EleventhStatusLabel.Location = New System.Drawing.Point(0, 0)
        Me.EleventhStatusLabel.Name = StringTable.CachedString658()
        Me.EleventhStatusLabel.Size = New System.Drawing.Size(310, 26)
        Me.EleventhStatusLabel.TabIndex = 289
        Me.EleventhStatusLabel.Text = StringTable.StringValue21881()
        Me.EleventhStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NinthStatusLabel
        '
        Me.NinthStatusLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.NinthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthStatusLabel.ForeColor = System.Drawing.Color.Maroon
        Me.NinthStatusLabel.Location = New System.Drawing.Point(196, 33)
        Me.NinthStatusLabel.Name = StringTable.Text19279()
        Me.NinthStatusLabel.Size = New System.Drawing.Size(55, 19)
        Me.NinthStatusLabel.TabIndex = 287
        Me.NinthStatusLabel.Text = StringTable.NinthStatusLabelText()
        Me.NinthStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ThirdOptionCheck
        '
        Me.ThirdOptionCheck.AutoSize = True
        Me.ThirdOptionCheck.Checked = True
        Me.ThirdOptionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ThirdOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.ThirdOptionCheck.Location = New System.Drawing.Point(17, 146)
        Me.ThirdOptionCheck.Name = StringTable.StringValue21856()
        Me.ThirdOptionCheck.Size = New System.Drawing.Size(225, 18)
        Me.ThirdOptionCheck.TabIndex = 286
        Me.ThirdOptionCheck.Text = StringTable.ThirdOptionCheckText()
        Me.ThirdOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ThirdOptionCheck.UseVisualStyleBackColor = True
        '
        'FourthOptionCheck
        '
        Me.FourthOptionCheck.AutoSize = True
        Me.FourthOptionCheck.Checked = True
        Me.FourthOptionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FourthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.FourthOptionCheck.Location = New System.Drawing.Point(17, 125)
        Me.FourthOptionCheck.Name = StringTable.StringValue21858()
        Me.FourthOptionCheck.Size = New System.Drawing.Size(229, 18)
        Me.FourthOptionCheck.TabIndex = 285
        Me.FourthOptionCheck.Text = StringTable.FourthOptionCheckText()
        Me.FourthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FourthOptionCheck.UseVisualStyleBackColor = True
        '
        'FifthOptionCheck
        '
        Me.FifthOptionCheck.AutoSize = True
        Me.FifthOptionCheck.Checked = True
        Me.FifthOptionCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FifthOptionCheck.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthOptionCheck.ForeColor = System.Drawing.Color.Black
        Me.FifthOptionCheck.Location = New System.Drawing.Point(17, 104)
        Me.FifthOptionCheck.Name = StringTable.StringValue21859()
        Me.FifthOptionCheck.Size = New System.Drawing.Size(221, 18)
        Me.FifthOptionCheck.TabIndex = 284
        Me.FifthOptionCheck.Text = StringTable.FifthOptionCheckText()
        Me.FifthOptionCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FifthOptionCheck.UseVisualStyleBackColor = True
        '
        'TenthStatusLabel
        '
        Me.TenthStatusLabel.AutoSize = True
        Me.TenthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthStatusLabel.Location = New System.Drawing.Point(14, 61)
        Me.TenthStatusLabel.Name = StringTable.CachedString666()
        Me.TenthStatusLabel.Size = New System.Drawing.Size(40, 14)
        Me.TenthStatusLabel.TabIndex = 283
        Me.TenthStatusLabel.Text = StringTable.GetCachedString2739()
        '
        'SelectionCombo
        '
        Me.SelectionCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectionCombo.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectionCombo.FormattingEnabled = True
        Me.SelectionCombo.Items.AddRange(New Object() {StringTable.SelectionComboItem01(), StringTable.SelectionComboItem02(), StringTable.SelectionComboItem03(), StringTable.SelectionComboItem04(), StringTable.SelectionComboItem05(), StringTable.SelectionComboItem06(), StringTable.SelectionComboItem07(), StringTable.SelectionComboItem08(), StringTable.SelectionComboItem09(), StringTable.SelectionComboItem10(), StringTable.SelectionComboItem11(), StringTable.SelectionComboItem12(), StringTable.SelectionComboItem13(), StringTable.SelectionComboItem14(), StringTable.SelectionComboItem15(), StringTable.SelectionComboItem16(), StringTable.SelectionComboItem17()})
        Me.SelectionCombo.Location = New System.Drawing.Point(64, 56)
        Me.SelectionCombo.Name = StringTable.GetString5969()
        Me.SelectionCombo.Size = New System.Drawing.Size(187, 22)
        Me.SelectionCombo.TabIndex = 2
        '
        'EighthStatusLabel
        '
        Me.EighthStatusLabel.AutoSize = True
        Me.EighthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthStatusLabel.Location = New System.Drawing.Point(14, 35)
        Me.EighthStatusLabel.Name = StringTable.EighthStatusLabelName()
        Me.EighthStatusLabel.Size = New System.Drawing.Size(158, 14)
        Me.EighthStatusLabel.TabIndex = 288
        Me.EighthStatusLabel.Text = StringTable.EighthStatusLabelText()
        '
        'HeaderPanel
        '
        Me.GetHeaderPanel().BackColor = System.Drawing.Color.White
        Me.GetHeaderPanel().Controls.Add(Me.GetFilterCombo())
        Me.GetHeaderPanel().Controls.Add(Me.GetSearchBox())
        Me.GetHeaderPanel().Controls.Add(Me.GetCountLabel())
        Me.GetHeaderPanel().Controls.Add(Me.GetApplyButton())
        Me.GetHeaderPanel().Controls.Add(Me.GetResetButton())
        Me.GetHeaderPanel().Controls.Add(Me.GetCaptionLabel())
        Me.GetHeaderPanel().Controls.Add(Me.GetInputBox())
        Me.GetHeaderPanel().Controls.Add(Me.GetValueLabel())
        Me.GetHeaderPanel().Controls.Add(Me.GetOutputBox())
        Me.GetHeaderPanel().Controls.Add(Me.GetPathLabel())
        Me.GetHeaderPanel().Location = New System.Drawing.Point(13, 114)
        Me.GetHeaderPanel().Name = StringTable.HeaderPanelName()
        Me.GetHeaderPanel().Size = New System.Drawing.Size(769, 392)
        Me.GetHeaderPanel().TabIndex = 21
        Me.GetHeaderPanel().Visible = False
        '
        'FilterCombo
        '
        Me.GetFilterCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetFilterCombo().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFilterCombo().FormattingEnabled = True
        Me.GetFilterCombo().Items.AddRange(New Object() {StringTable.GetCachedString9506(), StringTable.LookupString15225(), StringTable.LookupString15224(), StringTable.GetCachedString2906()})
        Me.GetFilterCombo().Location = New System.Drawing.Point(443, 128)
        Me.GetFilterCombo().Name = StringTable.FilterComboName()
        Me.GetFilterCombo().Size = New System.Drawing.Size(51, 22)
        Me.GetFilterCombo().TabIndex = 1
        '
        'SearchBox
        '
        Me.GetSearchBox().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetSearchBox().ActiveFont = New System.Drawing.Font(StringTable.MainFontName(), 9.0!)
        Me.GetSearchBox().ActiveForeColor = System.Drawing.Color.Black
        Me.GetSearchBox().AllowHelp = False
        Me.GetSearchBox().AllowsNegative = False
        Me.GetSearchBox().AllowsSpaces = True
        Me.GetSearchBox().AllowType = False
        Me.GetSearchBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetSearchBox().CharCase = True
        Me.GetSearchBox().conStr = Nothing
        Me.GetSearchBox().DecimalsPlaces = CType(0, Short)
        Me.GetSearchBox().EnableHelpButton = False
        Me.GetSearchBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSearchBox().ForeColor = System.Drawing.Color.Black
        Me.GetSearchBox().HasParentCntrl = True
        Me.GetSearchBox().HelpFieldName = StringTable.NoneValue()
        Me.GetSearchBox().HelpImage = Nothing
        Me.GetSearchBox().HelpKeyField = StringTable.NoneValue()
        Me.GetSearchBox().InActiveBackColor = System.Drawing.Color.White
        Me.GetSearchBox().InActiveFont = New System.Drawing.Font(StringTable.MainFontName(), 9.0!)
        Me.GetSearchBox().InActiveForeColor = System.Drawing.Color.Black
        Me.GetSearchBox().Location = New System.Drawing.Point(270, 188)
        Me.GetSearchBox().MaxLength = 50
        Me.GetSearchBox().MaxValue = 999999999999999.0R
        Me.GetSearchBox().MinValue = 0.0R
        Me.GetSearchBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.GetSearchBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetSearchBox().Name = StringTable.SearchBoxName()
        Me.GetSearchBox().OpenHelpUp = False
        Me.GetSearchBox().PinCode = False
        Me.GetSearchBox().Size = New System.Drawing.Size(334, 21)
        Me.GetSearchBox().TabIndex = 3
        Me.GetSearchBox().TableName = StringTable.NoneValue()
        '
        'CountLabel
        '
        Me.GetCountLabel().AutoSize = True
        Me.GetCountLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCountLabel().Location = New System.Drawing.Point(176, 193)
        Me.GetCountLabel().Name = StringTable.CountLabelName()
        Me.GetCountLabel().Size = New System.Drawing.Size(81, 15)
        Me.GetCountLabel().TabIndex = 45
        Me.GetCountLabel().Text = StringTable.CountLabelText()
        '
        'ApplyButton
        '
        Me.GetApplyButton().BackColor = System.Drawing.Color.Snow
        Me.GetApplyButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetApplyButton().ForeColor = System.Drawing.Color.Black
        Me.GetApplyButton().Location = New System.Drawing.Point(172, 241)
        Me.GetApplyButton().Name = StringTable.ApplyButtonName()
        Me.GetApplyButton().Size = New System.Drawing.Size(72, 53)
        Me.GetApplyButton().TabIndex = 5
        Me.GetApplyButton().Text = StringTable.GetText15611()
        Me.GetApplyButton().UseVisualStyleBackColor = False
        '
        'ResetButton
        '
        Me.GetResetButton().BackColor = System.Drawing.Color.Honeydew
        Me.GetResetButton().Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetResetButton().Location = New System.Drawing.Point(532, 241)
        Me.GetResetButton().Name = StringTable.ResetButtonName()
        Me.GetResetButton().Size = New System.Drawing.Size(72, 53)
        Me.GetResetButton().TabIndex = 4
        Me.GetResetButton().Text = StringTable.GetString13183()
        Me.GetResetButton().UseVisualStyleBackColor = False
        '
        'CaptionLabel
        '
        Me.GetCaptionLabel().BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetCaptionLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCaptionLabel().ForeColor = System.Drawing.Color.Black
        Me.GetCaptionLabel().Location = New System.Drawing.Point(172, 43)
        Me.GetCaptionLabel().Name = StringTable.CaptionLabelName()
        Me.GetCaptionLabel().Size = New System.Drawing.Size(432, 45)
        Me.GetCaptionLabel().TabIndex = 41
        Me.GetCaptionLabel().Text = StringTable.CaptionLabelText()
        Me.GetCaptionLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputBox
        '
        Me.GetInputBox().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetInputBox().ActiveFont = New System.Drawing.Font(StringTable.MainFontName(), 9.0!)
        Me.GetInputBox().ActiveForeColor = System.Drawing.Color.Black
        Me.GetInputBox().AllowHelp = False
        Me.GetInputBox().AllowsNegative = False
        Me.GetInputBox().AllowsSpaces = True
        Me.GetInputBox().AllowType = False
        Me.GetInputBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetInputBox().CharCase = True
        Me.GetInputBox().conStr = Nothing
        Me.GetInputBox().DecimalsPlaces = CType(0, Short)
        Me.GetInputBox().EnableHelpButton = False
        Me.GetInputBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetInputBox().ForeColor = System.Drawing.Color.Black
        Me.GetInputBox().HasParentCntrl = True
        Me.GetInputBox().HelpFieldName = StringTable.NoneValue()
        Me.GetInputBox().HelpImage = Nothing
        Me.GetInputBox().HelpKeyField = StringTable.NoneValue()
        Me.GetInputBox().InActiveBackColor = System.Drawing.Color.White
        Me.GetInputBox().InActiveFont = New System.Drawing.Font(StringTable.MainFontName(), 9.0!)
        Me.GetInputBox().InActiveForeColor = System.Drawing.Color.Black
        Me.GetInputBox().Location = New System.Drawing.Point(270, 158)
        Me.GetInputBox().MaxLength = 50
        Me.GetInputBox().MaxValue = 999999999999999.0R
        Me.GetInputBox().MinValue = 0.0R
        Me.GetInputBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.GetInputBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetInputBox().Name = StringTable.HeaderInputBoxName()
        Me.GetInputBox().OpenHelpUp = False
        Me.GetInputBox().PinCode = False
        Me.GetInputBox().Size = New System.Drawing.Size(334, 21)
        Me.GetInputBox().TabIndex = 2
        Me.GetInputBox().TableName = StringTable.NoneValue()
        '
        'ValueLabel
        '
        Me.GetValueLabel().AutoSize = True
        Me.GetValueLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetValueLabel().Location = New System.Drawing.Point(175, 161)
        Me.GetValueLabel().Name = StringTable.ValueLabelName()
        Me.GetValueLabel().Size = New System.Drawing.Size(89, 15)
        Me.GetValueLabel().TabIndex = 37
        Me.GetValueLabel().Text = StringTable.LazyString21436()
        '
        'OutputBox
        '
        Me.GetOutputBox().ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetOutputBox().ActiveFont = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetOutputBox().ActiveForeColor = System.Drawing.Color.Black
        Me.GetOutputBox().AllowHelp = False
        Me.GetOutputBox().AllowsNegative = False
        Me.GetOutputBox().AllowsSpaces = True
        Me.GetOutputBox().AllowType = False
        Me.GetOutputBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Default
        Me.GetOutputBox().CharCase = True
        Me.GetOutputBox().conStr = Nothing
        Me.GetOutputBox().DecimalsPlaces = CType(0, Short)
        Me.GetOutputBox().EnableHelpButton = False
        Me.GetOutputBox().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOutputBox().ForeColor = System.Drawing.Color.Black
        Me.GetOutputBox().HasParentCntrl = True
        Me.GetOutputBox().HelpFieldName = StringTable.NoneValue()
        Me.GetOutputBox().HelpImage = Nothing
        Me.GetOutputBox().HelpKeyField = StringTable.NoneValue()
        Me.GetOutputBox().InActiveBackColor = System.Drawing.Color.White
        Me.GetOutputBox().InActiveFont = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetOutputBox().InActiveForeColor = System.Drawing.Color.Black
        Me.GetOutputBox().Location = New System.Drawing.Point(270, 129)
        Me.GetOutputBox().MaxLength = 20
        Me.GetOutputBox().MaxValue = 999999999999999.0R
        Me.GetOutputBox().MinValue = 0.0R
        Me.GetOutputBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.GetOutputBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetOutputBox().Name = StringTable.HeaderOutputBoxName()
        Me.GetOutputBox().OpenHelpUp = False
        Me.GetOutputBox().PinCode = False
        Me.GetOutputBox().Size = New System.Drawing.Size(167, 21)
        Me.GetOutputBox().TabIndex = 0
        Me.GetOutputBox().TableName = StringTable.NoneValue()
        '
        'PathLabel
        '
        Me.GetPathLabel().AutoSize = True
        Me.GetPathLabel().Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetPathLabel().Location = New System.Drawing.Point(175, 132)
        Me.GetPathLabel().Name = StringTable.PathLabelName()
        Me.GetPathLabel().Size = New System.Drawing.Size(68, 15)
        Me.GetPathLabel().TabIndex = 35
        Me.GetPathLabel().Text = StringTable.PathLabelText()
        '
        'OptionPanel
        '
        Me.OptionPanel.BackColor = System.Drawing.Color.White
        Me.OptionPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OptionPanel.Controls.Add(Me.FourthActionButton)
        Me.OptionPanel.Controls.Add(Me.ThirdActionButton)
        Me.OptionPanel.Controls.Add(Me.SeventhStatusLabel)
        Me.OptionPanel.Controls.Add(Me.SecondActionButton)
        Me.OptionPanel.Controls.Add(Me.SixthStatusLabel)
        Me.OptionPanel.Controls.Add(Me.FifthInputBox)
        Me.OptionPanel.Controls.Add(Me.FifthStatusLabel)
        Me.OptionPanel.Controls.Add(Me.FourthStatusLabel)
        Me.OptionPanel.Controls.Add(Me.FourthInputBox)
        Me.OptionPanel.Controls.Add(Me.InputBox)
        Me.OptionPanel.Controls.Add(Me.ActionButton)
        Me.OptionPanel.Controls.Add(Me.ThirdInputBox)
        Me.OptionPanel.Controls.Add(Me.StatusLabel)
        Me.OptionPanel.Controls.Add(Me.SecondStatusLabel)
        Me.OptionPanel.Controls.Add(Me.ThirdStatusLabel)
        Me.OptionPanel.Controls.Add(Me.SecondInputBox)
        Me.OptionPanel.Controls.Add(Me.BrowserView)
        Me.OptionPanel.Location = New System.Drawing.Point(13, 114)
        Me.OptionPanel.Name = StringTable.GetText16605()
        Me.OptionPanel.Size = New System.Drawing.Size(769, 392)
        Me.OptionPanel.TabIndex = 30
        Me.OptionPanel.Visible = False
        '
        'FourthActionButton
        '
        Me.FourthActionButton.BackColor = System.Drawing.Color.White
        Me.FourthActionButton.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthActionButton.ForeColor = System.Drawing.Color.Black
        Me.FourthActionButton.Location = New System.Drawing.Point(654, 171)
        Me.FourthActionButton.Name = StringTable.FourthActionButtonName()
        Me.FourthActionButton.Size = New System.Drawing.Size(71, 24)
        Me.FourthActionButton.TabIndex = 135
        Me.FourthActionButton.TabStop = False
        Me.FourthActionButton.Text = StringTable.FourthActionButtonText()
        Me.FourthActionButton.UseVisualStyleBackColor = False
        '
        'ThirdActionButton
        '
        Me.ThirdActionButton.BackColor = System.Drawing.Color.White
        Me.ThirdActionButton.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdActionButton.ForeColor = System.Drawing.Color.Black
        Me.ThirdActionButton.Location = New System.Drawing.Point(654, 136)
        Me.ThirdActionButton.Name = StringTable.DecodedText3338()
        Me.ThirdActionButton.Size = New System.Drawing.Size(71, 23)
        Me.ThirdActionButton.TabIndex = 7
        Me.ThirdActionButton.TabStop = False
        Me.ThirdActionButton.Text = StringTable.LookupString15388()
        Me.ThirdActionButton.UseVisualStyleBackColor = False
        '
        'SeventhStatusLabel
        '
        Me.SeventhStatusLabel.AutoSize = True
        Me.SeventhStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.SeventhStatusLabel.ForeColor = System.Drawing.Color.Black
        Me.SeventhStatusLabel.Location = New System.Drawing.Point(823, 13)
        Me.SeventhStatusLabel.Name = StringTable.CachedString400()
        Me.SeventhStatusLabel.Size = New System.Drawing.Size(77, 13)
        Me.SeventhStatusLabel.TabIndex = 431
        Me.SeventhStatusLabel.Text = StringTable.CachedString5347()
        '
        'SecondActionButton
        '
        Me.SecondActionButton.BackColor = System.Drawing.Color.Snow
        Me.SecondActionButton.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondActionButton.ForeColor = System.Drawing.Color.Black
        Me.SecondActionButton.Location = New System.Drawing.Point(706, 4)
        Me.SecondActionButton.Name = StringTable.GetText16608()
        Me.SecondActionButton.Size = New System.Drawing.Size(48, 28)
        Me.SecondActionButton.TabIndex = 8
        Me.SecondActionButton.Text = StringTable.GetString5156()
        Me.SecondActionButton.UseVisualStyleBackColor = False
        '
        'SixthStatusLabel
        '
        Me.SixthStatusLabel.AutoSize = True
        Me.SixthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthStatusLabel.Location = New System.Drawing.Point(50, 100)
        Me.SixthStatusLabel.Name = StringTable.SixthStatusLabelName()
        Me.SixthStatusLabel.Size = New System.Drawing.Size(23, 15)
        Me.SixthStatusLabel.TabIndex = 134
        Me.SixthStatusLabel.Text = StringTable.GetText16610()
        '
        'FifthInputBox
        '
        Me.FifthInputBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FifthInputBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.FifthInputBox.ActiveForeColor = System.Drawing.Color.Black
        Me.FifthInputBox.AllowHelp = False
        Me.FifthInputBox.AllowsNegative = False
        Me.FifthInputBox.AllowsSpaces = True
        Me.FifthInputBox.AllowType = False
        Me.FifthInputBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.FifthInputBox.BackColor = System.Drawing.Color.White
        Me.FifthInputBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FifthInputBox.CharCase = True
        Me.FifthInputBox.conStr = Nothing
        Me.FifthInputBox.DecimalsPlaces = CType(0, Short)
        Me.FifthInputBox.Enabled = False
        Me.FifthInputBox.EnableHelpButton = False
        Me.FifthInputBox.ForeColor = System.Drawing.Color.Black
        Me.FifthInputBox.HasParentCntrl = True
        Me.FifthInputBox.HelpFieldName = StringTable.NoneValue()
        Me.FifthInputBox.HelpImage = Nothing
        Me.FifthInputBox.HelpKeyField = StringTable.NoneValue()
        Me.FifthInputBox.InActiveBackColor = System.Drawing.Color.White
        Me.FifthInputBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.FifthInputBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FifthInputBox.Location = New System.Drawing.Point(132, 57)
        Me.FifthInputBox.MaxValue = 999999999999999.0R
        Me.FifthInputBox.MinValue = 0.0R
        Me.FifthInputBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.FifthInputBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.FifthInputBox.Name = StringTable.GetText16607()
        Me.FifthInputBox.OpenHelpUp = False
        Me.FifthInputBox.PinCode = False
        Me.FifthInputBox.Size = New System.Drawing.Size(515, 20)
        Me.FifthInputBox.TabIndex = 1
        Me.FifthInputBox.TableName = StringTable.NoneValue()
        '
        'FifthStatusLabel
        '
        Me.FifthStatusLabel.AutoSize = True
        Me.FifthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthStatusLabel.Location = New System.Drawing.Point(50, 59)
        Me.FifthStatusLabel.Name = StringTable.CachedString664()
        Me.FifthStatusLabel.Size = New System.Drawing.Size(41, 15)
        Me.FifthStatusLabel.TabIndex = 131
        Me.FifthStatusLabel.Text = StringTable.GetText16611()
        '
        'FourthStatusLabel
        '
        Me.FourthStatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FourthStatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FourthStatusLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FourthStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthStatusLabel.ForeColor = System.Drawing.Color.Black
        Me.FourthStatusLabel.Location = New System.Drawing.Point(0, 0)
        Me.FourthStatusLabel.Name = StringTable.CachedString660()
        Me.FourthStatusLabel.Size = New System.Drawing.Size(767, 38)
        Me.FourthStatusLabel.TabIndex = 129
        Me.FourthStatusLabel.Text = StringTable.LookupString16612()
        Me.FourthStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FourthInputBox
        '
        Me.FourthInputBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FourthInputBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.FourthInputBox.ActiveForeColor = System.Drawing.Color.Black
        Me.FourthInputBox.AllowHelp = False
        Me.FourthInputBox.AllowsNegative = False
        Me.FourthInputBox.AllowsSpaces = True
        Me.FourthInputBox.AllowType = False
        Me.FourthInputBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.FourthInputBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FourthInputBox.CharCase = True
        Me.FourthInputBox.conStr = Nothing
        Me.FourthInputBox.DecimalsPlaces = CType(0, Short)
        Me.FourthInputBox.EnableHelpButton = False
        Me.FourthInputBox.ForeColor = System.Drawing.Color.Black
        Me.FourthInputBox.HasParentCntrl = True
        Me.FourthInputBox.HelpFieldName = StringTable.NoneValue()
        Me.FourthInputBox.HelpImage = Nothing
        Me.FourthInputBox.HelpKeyField = StringTable.NoneValue()
        Me.FourthInputBox.InActiveBackColor = System.Drawing.Color.White
        Me.FourthInputBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.FourthInputBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FourthInputBox.Location = New System.Drawing.Point(132, 97)
        Me.FourthInputBox.MaxValue = 999999999999999.0R
        Me.FourthInputBox.MinValue = 0.0R
        Me.FourthInputBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.FourthInputBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.FourthInputBox.Name = StringTable.GetText16606()
        Me.FourthInputBox.OpenHelpUp = False
        Me.FourthInputBox.PinCode = False
        Me.FourthInputBox.Size = New System.Drawing.Size(515, 20)
        Me.FourthInputBox.TabIndex = 2
        Me.FourthInputBox.TableName = StringTable.NoneValue()
        '
        'InputBox
        '
        Me.InputBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.InputBox.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox.AllowHelp = False
        Me.InputBox.AllowsNegative = False
        Me.InputBox.AllowsSpaces = True
        Me.InputBox.AllowType = False
        Me.InputBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.InputBox.BackColor = System.Drawing.Color.White
        Me.InputBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InputBox.CharCase = True
        Me.InputBox.conStr = Nothing
        Me.InputBox.DecimalsPlaces = CType(0, Short)
        Me.InputBox.EnableHelpButton = False
        Me.InputBox.ForeColor = System.Drawing.Color.Black
        Me.InputBox.HasParentCntrl = True
        Me.InputBox.HelpFieldName = StringTable.NoneValue()
        Me.InputBox.HelpImage = Nothing
        Me.InputBox.HelpKeyField = StringTable.NoneValue()
        Me.InputBox.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.InputBox.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox.Location = New System.Drawing.Point(132, 316)
        Me.InputBox.MaxValue = 999999999999999.0R
        Me.InputBox.MinValue = 0.0R
        Me.InputBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.InputBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.InputBox.Name = StringTable.LookupString15386()
        Me.InputBox.OpenHelpUp = False
        Me.InputBox.PinCode = False
        Me.InputBox.ReadOnly = True
        Me.InputBox.Size = New System.Drawing.Size(515, 20)
        Me.InputBox.TabIndex = 5
        Me.InputBox.TableName = StringTable.NoneValue()
        '
        'ActionButton
        '
        Me.ActionButton.BackColor = System.Drawing.Color.Honeydew
        Me.ActionButton.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton.Image = CType(resources.GetObject(StringTable.ActionButtonImageKey()), System.Drawing.Image)
        Me.ActionButton.Location = New System.Drawing.Point(654, 236)
        Me.ActionButton.Name = StringTable.LookupString15389()
        Me.ActionButton.Size = New System.Drawing.Size(97, 99)
        Me.ActionButton.TabIndex = 6
        Me.ActionButton.TabStop = False
        Me.ActionButton.Text = StringTable.LookupString15390()
        Me.ActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ActionButton.UseVisualStyleBackColor = False
        '
        'ThirdInputBox
        '
        Me.ThirdInputBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ThirdInputBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.ThirdInputBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ThirdInputBox.AllowHelp = False
        Me.ThirdInputBox.AllowsNegative = False
        Me.ThirdInputBox.AllowsSpaces = True
        Me.ThirdInputBox.AllowType = False
        Me.ThirdInputBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.ThirdInputBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ThirdInputBox.CharCase = True
        Me.ThirdInputBox.conStr = Nothing
        Me.ThirdInputBox.DecimalsPlaces = CType(0, Short)
        Me.ThirdInputBox.EnableHelpButton = False
        Me.ThirdInputBox.ForeColor = System.Drawing.Color.Black
        Me.ThirdInputBox.HasParentCntrl = True
        Me.ThirdInputBox.HelpFieldName = StringTable.NoneValue()
        Me.ThirdInputBox.HelpImage = Nothing
        Me.ThirdInputBox.HelpKeyField = StringTable.NoneValue()
        Me.ThirdInputBox.InActiveBackColor = System.Drawing.Color.White
        Me.ThirdInputBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.ThirdInputBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ThirdInputBox.Location = New System.Drawing.Point(132, 137)
        Me.ThirdInputBox.MaxValue = 999999999999999.0R
        Me.ThirdInputBox.MinValue = 0.0R
        Me.ThirdInputBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.ThirdInputBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.ThirdInputBox.Name = StringTable.LookupString15392()
        Me.ThirdInputBox.OpenHelpUp = False
        Me.ThirdInputBox.PinCode = False
        Me.ThirdInputBox.Size = New System.Drawing.Size(515, 20)
        Me.ThirdInputBox.TabIndex = 3
        Me.ThirdInputBox.TableName = StringTable.NoneValue()
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(50, 321)
        Me.StatusLabel.Name = StringTable.StatusLabelName()
        Me.StatusLabel.Size = New System.Drawing.Size(68, 15)
        Me.StatusLabel.TabIndex = 124
        Me.StatusLabel.Text = StringTable.LookupString16614()
        '
        'SecondStatusLabel
        '
        Me.SecondStatusLabel.AutoSize = True
        Me.SecondStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondStatusLabel.Location = New System.Drawing.Point(50, 141)
        Me.SecondStatusLabel.Name = StringTable.SecondStatusLabelName()
        Me.SecondStatusLabel.Size = New System.Drawing.Size(48, 15)
        Me.SecondStatusLabel.TabIndex = 123
        Me.SecondStatusLabel.Text = StringTable.LookupString15394()
        '
        'ThirdStatusLabel
        '
        Me.ThirdStatusLabel.AutoSize = True
        Me.ThirdStatusLabel.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdStatusLabel.Location = New System.Drawing.Point(50, 179)
        Me.ThirdStatusLabel.Name = StringTable.ThirdStatusLabelName()
        Me.ThirdStatusLabel.Size = New System.Drawing.Size(65, 15)
        Me.ThirdStatusLabel.TabIndex = 122
        Me.ThirdStatusLabel.Text = StringTable.LookupString15395()
        '
        'SecondInputBox
        '
        Me.SecondInputBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SecondInputBox.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.SecondInputBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SecondInputBox.AllowHelp = False
        Me.SecondInputBox.AllowsNegative = False
        Me.SecondInputBox.AllowsSpaces = True
        Me.SecondInputBox.AllowType = False
        Me.SecondInputBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.SecondInputBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SecondInputBox.CharCase = True
        Me.SecondInputBox.conStr = Nothing
        Me.SecondInputBox.DecimalsPlaces = CType(0, Short)
        Me.SecondInputBox.EnableHelpButton = False
        Me.SecondInputBox.ForeColor = System.Drawing.Color.Black
        Me.SecondInputBox.HasParentCntrl = True
        Me.SecondInputBox.HelpFieldName = StringTable.NoneValue()
        Me.SecondInputBox.HelpImage = Nothing
        Me.SecondInputBox.HelpKeyField = StringTable.NoneValue()
        Me.SecondInputBox.InActiveBackColor = System.Drawing.Color.White
        Me.SecondInputBox.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.SecondInputBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SecondInputBox.Location = New System.Drawing.Point(132, 173)
        Me.SecondInputBox.MaxValue = 999999999999999.0R
        Me.SecondInputBox.MinValue = 0.0R
        Me.SecondInputBox.Multiline = True
        Me.SecondInputBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.SecondInputBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.SecondInputBox.Name = StringTable.LookupString15391()
        Me.SecondInputBox.OpenHelpUp = False
        Me.SecondInputBox.PinCode = False
        Me.SecondInputBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.SecondInputBox.Size = New System.Drawing.Size(515, 131)
        Me.SecondInputBox.TabIndex = 4
        Me.SecondInputBox.TableName = StringTable.NoneValue()
        '
        'BrowserView
        '
        Me.BrowserView.Location = New System.Drawing.Point(135, 174)
        Me.BrowserView.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserView.Name = StringTable.BrowserViewName()
        Me.BrowserView.Size = New System.Drawing.Size(508, 129)
        Me.BrowserView.TabIndex = 136
        Me.BrowserView.Visible = False
        '
        'PreviewDialog
        '
        Me.GetPreviewDialog().AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GetPreviewDialog().AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.GetPreviewDialog().ClientSize = New System.Drawing.Size(400, 300)
        Me.GetPreviewDialog().Enabled = True
        Me.GetPreviewDialog().Icon = CType(resources.GetObject(StringTable.PreviewDialogIconKey()), System.Drawing.Icon)
        Me.GetPreviewDialog().Name = StringTable.PreviewDialogName()
        Me.GetPreviewDialog().Visible = False
        '
        'EditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(798, 515)
        Me.ControlBox = False
        Me.Controls.Add(Me.GetDetailsPanel())
        Me.Controls.Add(Me.GetEditorPanel())
        Me.Controls.Add(Me.GetReportPanel())
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = StringTable.FormName()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GetSettingsPanel().ResumeLayout(False)
        Me.GetSettingsPanel().PerformLayout()
        Me.GetPreviewPanel().ResumeLayout(False)
        Me.GetPreviewPanel().PerformLayout()
        Me.GetNumberPanel().ResumeLayout(False)
        Me.GetNumberPanel().PerformLayout()
        Me.GetChoicePanel().ResumeLayout(False)
        Me.GetFormatPanel().ResumeLayout(False)
        Me.GetFormatPanel().PerformLayout()
        Me.GetFooterPanel().ResumeLayout(False)
        Me.GetFooterPanel().PerformLayout()
        Me.GetBodyPanel().ResumeLayout(False)
        Me.GetBodyPanel().PerformLayout()
        CType(Me.GetCopiesUpDown(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetReportPanel().ResumeLayout(False)
        Me.GetReportPanel().PerformLayout()
        Me.GetEditorPanel().ResumeLayout(False)
        Me.GetEditorPanel().PerformLayout()
        Me.GetDetailsPanel().ResumeLayout(False)
        Me.GetDetailsPanel().PerformLayout()
        Me.SecondOptionPanel.ResumeLayout(False)
        Me.SecondOptionPanel.PerformLayout()
        Me.GetHeaderPanel().ResumeLayout(False)
        Me.GetHeaderPanel().PerformLayout()
        Me.OptionPanel.ResumeLayout(False)
        Me.OptionPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
