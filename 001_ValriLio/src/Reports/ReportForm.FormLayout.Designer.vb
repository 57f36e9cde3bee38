Imports Localization

Namespace Reports
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.SeventhModeRadio = New System.Windows.Forms.RadioButton()
        Me.SixthModeRadio = New System.Windows.Forms.RadioButton()
        Me.FifthModeRadio = New System.Windows.Forms.RadioButton()
        Me.FourthModeRadio = New System.Windows.Forms.RadioButton()
        Me.ThirdModeRadio = New System.Windows.Forms.RadioButton()
        Me.FirstModeRadio = New System.Windows.Forms.RadioButton()
        Me.SecondModeRadio = New System.Windows.Forms.RadioButton()
        Me.ProgressIndicator = New System.Windows.Forms.ProgressBar()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.GetCountLabel = New System.Windows.Forms.Label()
        Me.GetLedgerOptionsPanel = New System.Windows.Forms.Panel()
        Me.GetCaptionLabel = New System.Windows.Forms.Label()
        Me.GetBalanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetClosingBalanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetInventoryRoundOffCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetAdvanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetExpendCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetTdsCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetInventoryClearanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetCreditNoteCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetDebitNoteCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetSaleCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetPurchaseCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetJournalCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetCashCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetBankCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetOpeningBalanceCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptionsPanel.SuspendLayout()
        Me.GetLedgerOptionsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 33)
        Me.TitleLabel.TabIndex = 96
        Me.TitleLabel.Text = StringTable.ResourceString14125()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.Red
        Me.CloseButton.Location = New System.Drawing.Point(770, 3)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CloseButton.Name = StringTable.CloseButtonName()
        Me.CloseButton.Size = New System.Drawing.Size(26, 26)
        Me.CloseButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.CloseButton.TabIndex = 100
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = StringTable.CloseButtonText()
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'ActionButton
        '
        Me.ActionButton.BackColor = System.Drawing.Color.Honeydew
        Me.ActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ActionButton.FlatAppearance.BorderSize = 2
        Me.ActionButton.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton.ForeColor = System.Drawing.Color.Black
        Me.ActionButton.ImageKey = StringTable.ButtonImageKey()
        Me.ActionButton.Location = New System.Drawing.Point(282, 374)
        Me.ActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ActionButton.Name = StringTable.ResourceString14126()
        Me.ActionButton.Size = New System.Drawing.Size(224, 59)
        Me.ActionButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.ActionButton.TabIndex = 2
        Me.ActionButton.Text = StringTable.ResourceString14127()
        Me.ActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ActionButton.UseVisualStyleBackColor = False
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.Snow
        Me.OptionsPanel.Controls.Add(Me.SeventhModeRadio)
        Me.OptionsPanel.Controls.Add(Me.SixthModeRadio)
        Me.OptionsPanel.Controls.Add(Me.FifthModeRadio)
        Me.OptionsPanel.Controls.Add(Me.FourthModeRadio)
        Me.OptionsPanel.Controls.Add(Me.ThirdModeRadio)
        Me.OptionsPanel.Controls.Add(Me.FirstModeRadio)
        Me.OptionsPanel.Controls.Add(Me.SecondModeRadio)
        Me.OptionsPanel.Location = New System.Drawing.Point(282, 108)
        Me.OptionsPanel.Name = StringTable.PanelName()
        Me.OptionsPanel.Size = New System.Drawing.Size(224, 233)
        Me.OptionsPanel.TabIndex = 1
        '
        'SeventhModeRadio
        '
        Me.SeventhModeRadio.AutoSize = True
        Me.SeventhModeRadio.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhModeRadio.ForeColor = System.Drawing.Color.Black
        Me.SeventhModeRadio.Location = New System.Drawing.Point(24, 123)
        Me.SeventhModeRadio.Name = StringTable.ResourceString14128()
        Me.SeventhModeRadio.Size = New System.Drawing.Size(178, 19)
        Me.SeventhModeRadio.TabIndex = 7
        Me.SeventhModeRadio.Text = StringTable.ResourceString14129()
        Me.SeventhModeRadio.UseVisualStyleBackColor = True
        '
        'SixthModeRadio
        '
        Me.SixthModeRadio.AutoSize = True
        Me.SixthModeRadio.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthModeRadio.ForeColor = System.Drawing.Color.Black
        Me.SixthModeRadio.Location = New System.Drawing.Point(24, 189)
        Me.SixthModeRadio.Name = StringTable.ResourceString14130()
        Me.SixthModeRadio.Size = New System.Drawing.Size(141, 19)
        Me.SixthModeRadio.TabIndex = 6
        Me.SixthModeRadio.Text = StringTable.ResourceString14131()
        Me.SixthModeRadio.UseVisualStyleBackColor = True
        '
        'FifthModeRadio
        '
        Me.FifthModeRadio.AutoSize = True
        Me.FifthModeRadio.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthModeRadio.ForeColor = System.Drawing.Color.Black
        Me.FifthModeRadio.Location = New System.Drawing.Point(24, 72)
        Me.FifthModeRadio.Name = StringTable.ResourceString14132()
        Me.FifthModeRadio.Size = New System.Drawing.Size(93, 19)
        Me.FifthModeRadio.TabIndex = 5
        Me.FifthModeRadio.Text = StringTable.ResourceString14133()
        Me.FifthModeRadio.UseVisualStyleBackColor = True
        '
        'FourthModeRadio
        '
        Me.FourthModeRadio.AutoSize = True
        Me.FourthModeRadio.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthModeRadio.Location = New System.Drawing.Point(24, 148)
        Me.FourthModeRadio.Name = StringTable.ResourceString14134()
        Me.FourthModeRadio.Size = New System.Drawing.Size(67, 19)
        Me.FourthModeRadio.TabIndex = 4
        Me.FourthModeRadio.Text = StringTable.ResourceString14135()
        Me.FourthModeRadio.UseVisualStyleBackColor = True
        '
        'ThirdModeRadio
        '
        Me.ThirdModeRadio.AutoSize = True
        Me.ThirdModeRadio.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdModeRadio.ForeColor = System.Drawing.Color.Black
        Me.ThirdModeRadio.Location = New System.Drawing.Point(24, 99)
        Me.ThirdModeRadio.Name = StringTable.ResourceString14136()
        Me.ThirdModeRadio.Size = New System.Drawing.Size(102, 19)
        Me.ThirdModeRadio.TabIndex = 3
        Me.ThirdModeRadio.Text = StringTable.ResourceString14137()
        Me.ThirdModeRadio.UseVisualStyleBackColor = True
        '
        'FirstModeRadio
        '
        Me.FirstModeRadio.AutoSize = True
        Me.FirstModeRadio.Checked = True
        Me.FirstModeRadio.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstModeRadio.ForeColor = System.Drawing.Color.Black
        Me.FirstModeRadio.Location = New System.Drawing.Point(24, 18)
        Me.FirstModeRadio.Name = StringTable.ResourceString14138()
        Me.FirstModeRadio.Size = New System.Drawing.Size(92, 19)
        Me.FirstModeRadio.TabIndex = 1
        Me.FirstModeRadio.TabStop = True
        Me.FirstModeRadio.Text = StringTable.ResourceString14139()
        Me.FirstModeRadio.UseVisualStyleBackColor = True
        '
        'SecondModeRadio
        '
        Me.SecondModeRadio.AutoSize = True
        Me.SecondModeRadio.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondModeRadio.ForeColor = System.Drawing.Color.Black
        Me.SecondModeRadio.Location = New System.Drawing.Point(24, 45)
        Me.SecondModeRadio.Name = StringTable.ResourceString14140()
        Me.SecondModeRadio.Size = New System.Drawing.Size(122, 19)
        Me.SecondModeRadio.TabIndex = 2
        Me.SecondModeRadio.Text = StringTable.ResourceString14141()
        Me.SecondModeRadio.UseVisualStyleBackColor = True
        '
        'ProgressIndicator
        '
        Me.ProgressIndicator.Location = New System.Drawing.Point(64, 474)
        Me.ProgressIndicator.Name = StringTable.GetString911()
        Me.ProgressIndicator.Size = New System.Drawing.Size(673, 23)
        Me.ProgressIndicator.Step = 1
        Me.ProgressIndicator.TabIndex = 536
        Me.ProgressIndicator.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.LightYellow
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(282, 446)
        Me.StatusLabel.Name = StringTable.ResourceString14142()
        Me.StatusLabel.Size = New System.Drawing.Size(224, 23)
        Me.StatusLabel.TabIndex = 535
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StatusLabel.Visible = False
        '
        'GetCountLabel
        '
        Me.GetCountLabel.BackColor = System.Drawing.Color.MintCream
        Me.GetCountLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCountLabel.Location = New System.Drawing.Point(616, 446)
        Me.GetCountLabel.Name = StringTable.ResourceString14143()
        Me.GetCountLabel.Size = New System.Drawing.Size(121, 23)
        Me.GetCountLabel.TabIndex = 537
        Me.GetCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLedgerOptionsPanel
        '
        Me.GetLedgerOptionsPanel.BackColor = System.Drawing.Color.White
        Me.GetLedgerOptionsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetCaptionLabel)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetBalanceCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetClosingBalanceCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetInventoryRoundOffCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetAdvanceCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetExpendCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetTdsCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetInventoryClearanceCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetCreditNoteCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetDebitNoteCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetSaleCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetPurchaseCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetJournalCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetCashCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetBankCheckBox)
        Me.GetLedgerOptionsPanel.Controls.Add(Me.GetOpeningBalanceCheckBox)
        Me.GetLedgerOptionsPanel.Location = New System.Drawing.Point(512, 55)
        Me.GetLedgerOptionsPanel.Name = StringTable.ResourceString14144()
        Me.GetLedgerOptionsPanel.Size = New System.Drawing.Size(155, 378)
        Me.GetLedgerOptionsPanel.TabIndex = 538
        Me.GetLedgerOptionsPanel.Visible = False
        '
        'GetCaptionLabel
        '
        Me.GetCaptionLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetCaptionLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetCaptionLabel.Font = New System.Drawing.Font(StringTable.ResourceString14145(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCaptionLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetCaptionLabel.Location = New System.Drawing.Point(0, 0)
        Me.GetCaptionLabel.Name = StringTable.GetString831()
        Me.GetCaptionLabel.Size = New System.Drawing.Size(153, 19)
        Me.GetCaptionLabel.TabIndex = 97
        Me.GetCaptionLabel.Text = StringTable.ResourceString14146()
        Me.GetCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetBalanceCheckBox
        '
        Me.GetBalanceCheckBox.AutoSize = True
        Me.GetBalanceCheckBox.Checked = True
        Me.GetBalanceCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetBalanceCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetBalanceCheckBox.Location = New System.Drawing.Point(16, 49)
        Me.GetBalanceCheckBox.Name = StringTable.ResourceString14147()
        Me.GetBalanceCheckBox.Size = New System.Drawing.Size(113, 19)
        Me.GetBalanceCheckBox.TabIndex = 14
        Me.GetBalanceCheckBox.Text = StringTable.ResourceString14148()
        Me.GetBalanceCheckBox.UseVisualStyleBackColor = True
        '
        'GetClosingBalanceCheckBox
        '
        Me.GetClosingBalanceCheckBox.AutoSize = True
        Me.GetClosingBalanceCheckBox.Checked = True
        Me.GetClosingBalanceCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetClosingBalanceCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetClosingBalanceCheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetClosingBalanceCheckBox.Location = New System.Drawing.Point(16, 348)
        Me.GetClosingBalanceCheckBox.Name = StringTable.ResourceString14149()
        Me.GetClosingBalanceCheckBox.Size = New System.Drawing.Size(114, 19)
        Me.GetClosingBalanceCheckBox.TabIndex = 13
        Me.GetClosingBalanceCheckBox.Text = StringTable.ResourceString14150()
        Me.GetClosingBalanceCheckBox.UseVisualStyleBackColor = True
        '
        'GetInventoryRoundOffCheckBox
        '
        Me.GetInventoryRoundOffCheckBox.AutoSize = True
        Me.GetInventoryRoundOffCheckBox.Checked = True
        Me.GetInventoryRoundOffCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetInventoryRoundOffCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetInventoryRoundOffCheckBox.Location = New System.Drawing.Point(16, 325)
        Me.GetInventoryRoundOffCheckBox.Name = StringTable.ResourceString14151()
        Me.GetInventoryRoundOffCheckBox.Size = New System.Drawing.Size(117, 19)
        Me.GetInventoryRoundOffCheckBox.TabIndex = 12
        Me.GetInventoryRoundOffCheckBox.Text = StringTable.ResourceString14152()
        Me.GetInventoryRoundOffCheckBox.UseVisualStyleBackColor = True
        '
        'GetAdvanceCheckBox
        '
        Me.GetAdvanceCheckBox.AutoSize = True
        Me.GetAdvanceCheckBox.Checked = True
        Me.GetAdvanceCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetAdvanceCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetAdvanceCheckBox.Location = New System.Drawing.Point(16, 302)
        Me.GetAdvanceCheckBox.Name = StringTable.ResourceString14153()
        Me.GetAdvanceCheckBox.Size = New System.Drawing.Size(72, 19)
        Me.GetAdvanceCheckBox.TabIndex = 11
        Me.GetAdvanceCheckBox.Text = StringTable.ResourceString14154()
        Me.GetAdvanceCheckBox.UseVisualStyleBackColor = True
        '
        'GetExpendCheckBox
        '
        Me.GetExpendCheckBox.AutoSize = True
        Me.GetExpendCheckBox.Checked = True
        Me.GetExpendCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetExpendCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetExpendCheckBox.Location = New System.Drawing.Point(16, 279)
        Me.GetExpendCheckBox.Name = StringTable.ResourceString14155()
        Me.GetExpendCheckBox.Size = New System.Drawing.Size(92, 19)
        Me.GetExpendCheckBox.TabIndex = 10
        Me.GetExpendCheckBox.Text = StringTable.CachedText6034()
        Me.GetExpendCheckBox.UseVisualStyleBackColor = True
        '
        'GetTdsCheckBox
        '
        Me.GetTdsCheckBox.AutoSize = True
        Me.GetTdsCheckBox.Checked = True
        Me.GetTdsCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetTdsCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetTdsCheckBox.Location = New System.Drawing.Point(16, 256)
        Me.GetTdsCheckBox.Name = StringTable.ResourceString14156()
        Me.GetTdsCheckBox.Size = New System.Drawing.Size(83, 19)
        Me.GetTdsCheckBox.TabIndex = 9
        Me.GetTdsCheckBox.Text = StringTable.ResourceString14157()
        Me.GetTdsCheckBox.UseVisualStyleBackColor = True
        '
        'GetInventoryClearanceCheckBox
        '
        Me.GetInventoryClearanceCheckBox.AutoSize = True
        Me.GetInventoryClearanceCheckBox.Checked = True
        Me.GetInventoryClearanceCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetInventoryClearanceCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetInventoryClearanceCheckBox.Location = New System.Drawing.Point(16, 233)
        Me.GetInventoryClearanceCheckBox.Name = StringTable.ResourceString14158()
        Me.GetInventoryClearanceCheckBox.Size = New System.Drawing.Size(82, 19)
        Me.GetInventoryClearanceCheckBox.TabIndex = 8
        Me.GetInventoryClearanceCheckBox.Text = StringTable.GetString861()
        Me.GetInventoryClearanceCheckBox.UseVisualStyleBackColor = True
        '
        'GetCreditNoteCheckBox
        '
        Me.GetCreditNoteCheckBox.AutoSize = True
        Me.GetCreditNoteCheckBox.Checked = True
        Me.GetCreditNoteCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetCreditNoteCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetCreditNoteCheckBox.Location = New System.Drawing.Point(16, 210)
        Me.GetCreditNoteCheckBox.Name = StringTable.ResourceString14159()
        Me.GetCreditNoteCheckBox.Size = New System.Drawing.Size(87, 19)
        Me.GetCreditNoteCheckBox.TabIndex = 7
        Me.GetCreditNoteCheckBox.Text = StringTable.GetCachedString2915()
        Me.GetCreditNoteCheckBox.UseVisualStyleBackColor = True
        '
        'GetDebitNoteCheckBox
        '
        Me.GetDebitNoteCheckBox.AutoSize = True
        Me.GetDebitNoteCheckBox.Checked = True
        Me.GetDebitNoteCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetDebitNoteCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetDebitNoteCheckBox.Location = New System.Drawing.Point(16, 187)
        Me.GetDebitNoteCheckBox.Name = StringTable.ResourceString14160()
        Me.GetDebitNoteCheckBox.Size = New System.Drawing.Size(84, 19)
        Me.GetDebitNoteCheckBox.TabIndex = 6
        Me.GetDebitNoteCheckBox.Text = StringTable.GetCachedString2916()
        Me.GetDebitNoteCheckBox.UseVisualStyleBackColor = True
        '
        'GetSaleCheckBox
        '
        Me.GetSaleCheckBox.AutoSize = True
        Me.GetSaleCheckBox.Checked = True
        Me.GetSaleCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetSaleCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetSaleCheckBox.Location = New System.Drawing.Point(16, 164)
        Me.GetSaleCheckBox.Name = StringTable.ResourceString14161()
        Me.GetSaleCheckBox.Size = New System.Drawing.Size(57, 19)
        Me.GetSaleCheckBox.TabIndex = 5
        Me.GetSaleCheckBox.Text = StringTable.GetString844()
        Me.GetSaleCheckBox.UseVisualStyleBackColor = True
        '
        'GetPurchaseCheckBox
        '
        Me.GetPurchaseCheckBox.AutoSize = True
        Me.GetPurchaseCheckBox.Checked = True
        Me.GetPurchaseCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetPurchaseCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetPurchaseCheckBox.Location = New System.Drawing.Point(16, 141)
        Me.GetPurchaseCheckBox.Name = StringTable.ResourceString14162()
        Me.GetPurchaseCheckBox.Size = New System.Drawing.Size(78, 19)
        Me.GetPurchaseCheckBox.TabIndex = 4
        Me.GetPurchaseCheckBox.Text = StringTable.GetString842()
        Me.GetPurchaseCheckBox.UseVisualStyleBackColor = True
        '
        'GetJournalCheckBox
        '
        Me.GetJournalCheckBox.AutoSize = True
        Me.GetJournalCheckBox.Checked = True
        Me.GetJournalCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetJournalCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetJournalCheckBox.Location = New System.Drawing.Point(16, 118)
        Me.GetJournalCheckBox.Name = StringTable.ResourceString14163()
        Me.GetJournalCheckBox.Size = New System.Drawing.Size(113, 19)
        Me.GetJournalCheckBox.TabIndex = 3
        Me.GetJournalCheckBox.Text = StringTable.ResourceString14164()
        Me.GetJournalCheckBox.UseVisualStyleBackColor = True
        '
        'GetCashCheckBox
        '
        Me.GetCashCheckBox.AutoSize = True
        Me.GetCashCheckBox.Checked = True
        Me.GetCashCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetCashCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetCashCheckBox.Location = New System.Drawing.Point(16, 95)
        Me.GetCashCheckBox.Name = StringTable.ResourceString14165()
        Me.GetCashCheckBox.Size = New System.Drawing.Size(54, 19)
        Me.GetCashCheckBox.TabIndex = 2
        Me.GetCashCheckBox.Text = StringTable.CashCheckBoxText()
        Me.GetCashCheckBox.UseVisualStyleBackColor = True
        '
        'GetBankCheckBox
        '
        Me.GetBankCheckBox.AutoSize = True
        Me.GetBankCheckBox.Checked = True
        Me.GetBankCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetBankCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetBankCheckBox.Location = New System.Drawing.Point(16, 72)
        Me.GetBankCheckBox.Name = StringTable.ResourceString14166()
        Me.GetBankCheckBox.Size = New System.Drawing.Size(54, 19)
        Me.GetBankCheckBox.TabIndex = 1
        Me.GetBankCheckBox.Text = StringTable.CachedString531()
        Me.GetBankCheckBox.UseVisualStyleBackColor = True
        '
        'GetOpeningBalanceCheckBox
        '
        Me.GetOpeningBalanceCheckBox.AutoSize = True
        Me.GetOpeningBalanceCheckBox.Checked = True
        Me.GetOpeningBalanceCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GetOpeningBalanceCheckBox.Font = New System.Drawing.Font(StringTable.ControlFontName(), 9.0!)
        Me.GetOpeningBalanceCheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetOpeningBalanceCheckBox.Location = New System.Drawing.Point(16, 26)
        Me.GetOpeningBalanceCheckBox.Name = StringTable.ResourceString14167()
        Me.GetOpeningBalanceCheckBox.Size = New System.Drawing.Size(120, 19)
        Me.GetOpeningBalanceCheckBox.TabIndex = 0
        Me.GetOpeningBalanceCheckBox.Text = StringTable.StringEntry11034()
        Me.GetOpeningBalanceCheckBox.UseVisualStyleBackColor = True
        '
        'ReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.GetLedgerOptionsPanel)
        Me.Controls.Add(Me.GetCountLabel)
        Me.Controls.Add(Me.ProgressIndicator)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.OptionsPanel)
        Me.Controls.Add(Me.ActionButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.ResourceString14168()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.GetLedgerOptionsPanel.ResumeLayout(False)
        Me.GetLedgerOptionsPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FourthModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FifthModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SixthModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SeventhModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressIndicator As System.Windows.Forms.ProgressBar
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents GetCountLabel As System.Windows.Forms.Label
    Friend WithEvents GetLedgerOptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents GetCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents GetBalanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetClosingBalanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetInventoryRoundOffCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetAdvanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetExpendCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetTdsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetInventoryClearanceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetCreditNoteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetDebitNoteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetSaleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetPurchaseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetJournalCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetCashCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetBankCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetOpeningBalanceCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
