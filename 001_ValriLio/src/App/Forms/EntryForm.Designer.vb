Namespace App.Forms
    Partial Class EntryForm
        Inherits System.Windows.Forms.Form

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryForm))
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
            Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Me.SetTitleLabel(New System.Windows.Forms.Label())
            Me.SetPrintButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetEntryPanel(New mySWTOOL.melraRel.MyPnlEntry())
            Me.SetFxDedLabel(New System.Windows.Forms.Label())
            Me.SetFxDedComboBox(New System.Windows.Forms.ComboBox())
            Me.set_ResetButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.set_ConfirmButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetOkButton(New System.Windows.Forms.Button())
            Me.SetResetButton(New System.Windows.Forms.Button())
            Me.SetOptionThree(New System.Windows.Forms.RadioButton())
            Me.set_ActiveRadioButton(New System.Windows.Forms.RadioButton())
            Me.SetDetailPanel(New System.Windows.Forms.Panel())
            Me.SetOptionOne(New System.Windows.Forms.RadioButton())
            Me.SetOptionTwo(New System.Windows.Forms.RadioButton())
            Me.SetFooterLabel(New System.Windows.Forms.Label())
            Me.SetSaveButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetDateLabel(New System.Windows.Forms.Label())
            Me.SetCancelButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetStartLabel(New System.Windows.Forms.Label())
            Me.SetStartDate(New mySWTOOL.melraRel.Mydate1.MyDate())
            Me.SetAmountLabel(New System.Windows.Forms.Label())
            Me.SetNameLabel(New System.Windows.Forms.Label())
            Me.SetNameBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.SetCodeLabel(New System.Windows.Forms.Label())
            Me.SetNoteLabel(New System.Windows.Forms.Label())
            Me.SetNoteBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.SetTotalLabel(New System.Windows.Forms.Label())
            Me.SetTotalBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.set_InputBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.set_FilterBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.SetGridPanel(New mySWTOOL.melraRel.PanelGridList())
            Me.SetAddButton(New System.Windows.Forms.Button())
            Me.SetEditButton(New System.Windows.Forms.Button())
            Me.SetReverseCp2nyButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetDirectCp2nyButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.set_FirstCombo(New System.Windows.Forms.ComboBox())
            Me.SetPanel1(New System.Windows.Forms.Panel())
            Me.SetTextbox2(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.SetLabel4(New System.Windows.Forms.Label())
            Me.SetStylishButton2(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetRadioButton1(New System.Windows.Forms.RadioButton())
            Me.SetRadioButton2(New System.Windows.Forms.RadioButton())
            Me.SetPanel2(New System.Windows.Forms.Panel())
            Me.SetTextbox3(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.SetLabel5(New System.Windows.Forms.Label())
            Me.SetRadioButton3(New System.Windows.Forms.RadioButton())
            Me.SetRadioButton4(New System.Windows.Forms.RadioButton())
            Me.SetStylishButton3(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.set_PromptLabel(New System.Windows.Forms.Label())
            Me.set_SecondCombo(New System.Windows.Forms.ComboBox())
            Me.set_NoteLabel(New System.Windows.Forms.Label())
            Me.SetGridLabel(New System.Windows.Forms.Label())
            Me.set_FooterLabel(New System.Windows.Forms.Label())
            Me.set_StatusLabel(New System.Windows.Forms.Label())
            Me.SetEntryGrid(New System.Windows.Forms.DataGridView())
            Me.SetTextColumn1(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn2(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn3(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn4(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn5(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn6(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn7(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn8(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn9(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn10(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn11(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn12(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn13(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn14(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn15(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn16(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn17(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn18(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn19(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn20(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn21(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn22(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetSearchBox(New System.Windows.Forms.TextBox())
            Me.SetDeleteButton(New System.Windows.Forms.Button())
            Me.SetRefreshButton(New System.Windows.Forms.Button())
            Me.SetExportButton(New System.Windows.Forms.Button())
            Me.SetImportButton(New System.Windows.Forms.Button())
            Me.SetHeaderPanel(New System.Windows.Forms.Panel())
            Me.SetToolPanel(New System.Windows.Forms.Panel())
            Me.set_SaveButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetNextButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetLastButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetApplyButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetDetailGrid(New System.Windows.Forms.DataGridView())
            Me.set_ValueColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_QuantityColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_PriceColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_TotalColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_CodeColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_DescriptionColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetCloseButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetStatusLabel(New System.Windows.Forms.Label())
            Me.SetFooterPanel(New System.Windows.Forms.Panel())
            Me.SetStylishButton1(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetTextbox1(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.set_TitleLabel(New System.Windows.Forms.Label())
            Me.set_HeaderLabel(New System.Windows.Forms.Label())
            Me.SetCountLabel(New System.Windows.Forms.Label())
            Me.SetLimitLabel(New System.Windows.Forms.Label())
            Me.SetLimitBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.SetFirstButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetPrevButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.set_ListPanel(New mySWTOOL.melraRel.PanelGridList())
            Me.set_CancelButton(New System.Windows.Forms.Button())
            Me.set_ActiveCheck(New System.Windows.Forms.CheckBox())
            Me.set_TypeCombo(New System.Windows.Forms.ComboBox())
            Me.set_UnitLabel(New System.Windows.Forms.Label())
            Me.set_EnableCheck(New System.Windows.Forms.CheckBox())
            Me.set_SearchBox(New System.Windows.Forms.TextBox())
            Me.set_InfoLabel(New System.Windows.Forms.Label())
            Me.set_CaptionLabel(New System.Windows.Forms.Label())
            Me.set_SearchButton(New System.Windows.Forms.Button())
            Me.set_ItemsGrid(New System.Windows.Forms.DataGridView())
            Me.set_SelectColumn(New System.Windows.Forms.DataGridViewCheckBoxColumn())
            Me.set_NameColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_AmountColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_DateColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_RemarksColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_TaxColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_StatusColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_FilterPanel(New mySWTOOL.melraRel.PanelGridList())
            Me.SetRefBalButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.SetLabel3(New System.Windows.Forms.Label())
            Me.SetLabel2(New System.Windows.Forms.Label())
            Me.set_RecordsGrid(New System.Windows.Forms.DataGridView())
            Me.SetTextColumn23(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn24(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn25(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn26(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn27(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn28(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetTextColumn29(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetPsrNoColumn(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.set_PrintButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.set_ExportButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.set_CategoryCombo(New System.Windows.Forms.ComboBox())
            Me.set_EditButton(New mySWTOOL.melraRel.MyButton.StylishButton())
            Me.set_NotesBox(New System.Windows.Forms.TextBox())
            Me.SetLabel1(New System.Windows.Forms.Label())
            Me.SetButton1(New System.Windows.Forms.Button())
            Me.SetButton2(New System.Windows.Forms.Button())
            Me.SetULed1Button(New System.Windows.Forms.Button())
            Me.SetRem1Column(New System.Windows.Forms.DataGridViewTextBoxColumn())
            Me.SetLabel12Label(New System.Windows.Forms.Label())
            Me.SetRemarkTextBox(New mySWTOOL.melraRel.myTextbox1.MyTextbox())
            Me.GetEntryPanel().SuspendLayout()
            Me.GetDetailPanel().SuspendLayout()
            Me.GetGridPanel().SuspendLayout()
            Me.GetPanel1().SuspendLayout()
            Me.GetPanel2().SuspendLayout()
            CType(Me.GetEntryGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GetHeaderPanel().SuspendLayout()
            Me.GetToolPanel().SuspendLayout()
            CType(Me.GetDetailGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GetFooterPanel().SuspendLayout()
            Me.get_ListPanel().SuspendLayout()
            CType(Me.get_ItemsGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
            Me.get_FilterPanel().SuspendLayout()
            CType(Me.get_RecordsGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            Me.GetTitleLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetTitleLabel().Dock = System.Windows.Forms.DockStyle.Top
            Me.GetTitleLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetTitleLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.GetTitleLabel().Location = New System.Drawing.Point(0, 0)
            Me.GetTitleLabel().Name = Localization.StringTable.TitleLabelName()
            Me.GetTitleLabel().Size = New System.Drawing.Size(800, 30)
            Me.GetTitleLabel().TabIndex = 96
            Me.GetTitleLabel().Text = Localization.StringTable.StringAt27922()
            Me.GetTitleLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetPrintButton().BackColor = System.Drawing.Color.White
            Me.GetPrintButton().BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.GetPrintButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetPrintButton().FlatAppearance.BorderSize = 0
            Me.GetPrintButton().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetPrintButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetPrintButton().ForeColor = System.Drawing.Color.Red
            Me.GetPrintButton().Location = New System.Drawing.Point(770, 3)
            Me.GetPrintButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetPrintButton().Name = Localization.StringTable.CloseButtonName()
            Me.GetPrintButton().Size = New System.Drawing.Size(26, 26)
            Me.GetPrintButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetPrintButton().TabIndex = 100
            Me.GetPrintButton().TabStop = False
            Me.GetPrintButton().Text = Localization.StringTable.CloseButtonText()
            Me.GetPrintButton().UseVisualStyleBackColor = False
            Me.GetEntryPanel().BackColor = System.Drawing.Color.White
            Me.GetEntryPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.GetEntryPanel().Controls.Add(Me.GetFxDedLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetFxDedComboBox())
            Me.GetEntryPanel().Controls.Add(Me.get_ResetButton())
            Me.GetEntryPanel().Controls.Add(Me.get_ConfirmButton())
            Me.GetEntryPanel().Controls.Add(Me.GetOkButton())
            Me.GetEntryPanel().Controls.Add(Me.GetResetButton())
            Me.GetEntryPanel().Controls.Add(Me.GetOptionThree())
            Me.GetEntryPanel().Controls.Add(Me.GetOptionFour())
            Me.GetEntryPanel().Controls.Add(Me.GetDetailPanel())
            Me.GetEntryPanel().Controls.Add(Me.GetFooterLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetSaveButton())
            Me.GetEntryPanel().Controls.Add(Me.GetDateLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetCancelButton())
            Me.GetEntryPanel().Controls.Add(Me.GetStartLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetStartDate())
            Me.GetEntryPanel().Controls.Add(Me.GetAmountLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetNameLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetNameBox())
            Me.GetEntryPanel().Controls.Add(Me.GetCodeLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetNoteLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetNoteBox())
            Me.GetEntryPanel().Controls.Add(Me.GetTotalLabel())
            Me.GetEntryPanel().Controls.Add(Me.GetTotalBox())
            Me.GetEntryPanel().Controls.Add(Me.get_InputBox())
            Me.GetEntryPanel().Controls.Add(Me.get_FilterBox())
            Me.GetEntryPanel().DataFromGrid = False
            Me.GetEntryPanel().DbFieldNames = Nothing
            Me.GetEntryPanel().DbSourceFile = Localization.StringTable.DatabaseFile()
            Me.GetEntryPanel().DbSourceType = mySWTOOL.melraRel.DbSrcTy.EMBEDED_DB
            Me.GetEntryPanel().DbTableName = Localization.StringTable.StringAt27923()
            Me.GetEntryPanel().DesignChngOn = False
            Me.GetEntryPanel().Location = New System.Drawing.Point(44, 120)
            Me.GetEntryPanel().Name = Localization.StringTable.StringAt27924()
            Me.GetEntryPanel().Size = New System.Drawing.Size(710, 290)
            Me.GetEntryPanel().TabIndex = 98
            Me.GetFxDedLabel().AutoSize = True
            Me.GetFxDedLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetFxDedLabel().Location = New System.Drawing.Point(256, 161)
            Me.GetFxDedLabel().Name = Localization.StringTable.CachedString537()
            Me.GetFxDedLabel().Size = New System.Drawing.Size(63, 15)
            Me.GetFxDedLabel().TabIndex = 561
            Me.GetFxDedLabel().Text = Localization.StringTable.CachedString538()
            Me.GetFxDedLabel().Visible = False
            Me.GetFxDedComboBox().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.GetFxDedComboBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetFxDedComboBox().FormattingEnabled = True
            Me.GetFxDedComboBox().Items.AddRange(New Object() {Localization.StringTable.CachedString539(), Localization.StringTable.CachedString540(), Localization.StringTable.CachedString541(), Localization.StringTable.CachedString542()})
            Me.GetFxDedComboBox().Location = New System.Drawing.Point(335, 157)
            Me.GetFxDedComboBox().Name = Localization.StringTable.CachedString543()
            Me.GetFxDedComboBox().Size = New System.Drawing.Size(207, 23)
            Me.GetFxDedComboBox().TabIndex = 6
            Me.GetFxDedComboBox().Visible = False
            Me.get_ResetButton().BackColor = System.Drawing.Color.White
            Me.get_ResetButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.get_ResetButton().FlatAppearance.BorderSize = 2
            Me.get_ResetButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_ResetButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.get_ResetButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.get_ResetButton().Location = New System.Drawing.Point(544, 130)
            Me.get_ResetButton().Margin = New System.Windows.Forms.Padding(0)
            Me.get_ResetButton().Name = Localization.StringTable.StringAt27925()
            Me.get_ResetButton().Size = New System.Drawing.Size(36, 21)
            Me.get_ResetButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.get_ResetButton().TabIndex = 559
            Me.get_ResetButton().TabStop = False
            Me.get_ResetButton().Text = Localization.StringTable.CachedString534()
            Me.get_ResetButton().UseVisualStyleBackColor = False
            Me.get_ConfirmButton().BackColor = System.Drawing.Color.White
            Me.get_ConfirmButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.get_ConfirmButton().FlatAppearance.BorderSize = 2
            Me.get_ConfirmButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_ConfirmButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.get_ConfirmButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.get_ConfirmButton().Location = New System.Drawing.Point(544, 101)
            Me.get_ConfirmButton().Margin = New System.Windows.Forms.Padding(0)
            Me.get_ConfirmButton().Name = Localization.StringTable.StringAt27926()
            Me.get_ConfirmButton().Size = New System.Drawing.Size(36, 21)
            Me.get_ConfirmButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.get_ConfirmButton().TabIndex = 557
            Me.get_ConfirmButton().TabStop = False
            Me.get_ConfirmButton().Text = Localization.StringTable.CachedString534()
            Me.get_ConfirmButton().UseVisualStyleBackColor = False
            Me.GetOkButton().BackColor = System.Drawing.Color.White
            Me.GetOkButton().Location = New System.Drawing.Point(638, 129)
            Me.GetOkButton().Name = Localization.StringTable.StringAt27927()
            Me.GetOkButton().Size = New System.Drawing.Size(46, 22)
            Me.GetOkButton().TabIndex = 364
            Me.GetOkButton().TabStop = False
            Me.GetOkButton().Text = Localization.StringTable.StringAt6590()
            Me.GetOkButton().UseVisualStyleBackColor = False
            Me.GetOkButton().Visible = False
            Me.GetResetButton().BackColor = System.Drawing.Color.White
            Me.GetResetButton().Location = New System.Drawing.Point(638, 100)
            Me.GetResetButton().Name = Localization.StringTable.StringAt27928()
            Me.GetResetButton().Size = New System.Drawing.Size(46, 22)
            Me.GetResetButton().TabIndex = 362
            Me.GetResetButton().TabStop = False
            Me.GetResetButton().Text = Localization.StringTable.StringAt6590()
            Me.GetResetButton().UseVisualStyleBackColor = False
            Me.GetOptionThree().AutoSize = True
            Me.GetOptionThree().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetOptionThree().Location = New System.Drawing.Point(584, 130)
            Me.GetOptionThree().Name = Localization.StringTable.CachedString15092()
            Me.GetOptionThree().Size = New System.Drawing.Size(55, 19)
            Me.GetOptionThree().TabIndex = 365
            Me.GetOptionThree().Text = Localization.StringTable.StringAt27929()
            Me.GetOptionThree().UseVisualStyleBackColor = True
            Me.GetOptionFour().AutoSize = True
            Me.GetOptionFour().Checked = True
            Me.GetOptionFour().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetOptionFour().Location = New System.Drawing.Point(584, 101)
            Me.GetOptionFour().Name = Localization.StringTable.StringAt27930()
            Me.GetOptionFour().Size = New System.Drawing.Size(55, 19)
            Me.GetOptionFour().TabIndex = 363
            Me.GetOptionFour().TabStop = True
            Me.GetOptionFour().Text = Localization.StringTable.StringAt27929()
            Me.GetOptionFour().UseVisualStyleBackColor = True
            Me.GetDetailPanel().BackColor = System.Drawing.Color.OldLace
            Me.GetDetailPanel().Controls.Add(Me.GetOptionOne())
            Me.GetDetailPanel().Controls.Add(Me.GetOptionTwo())
            Me.GetDetailPanel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetDetailPanel().Location = New System.Drawing.Point(238, 40)
            Me.GetDetailPanel().Name = Localization.StringTable.LazyString2032()
            Me.GetDetailPanel().Size = New System.Drawing.Size(112, 53)
            Me.GetDetailPanel().TabIndex = 358
            Me.GetOptionOne().AutoSize = True
            Me.GetOptionOne().Checked = True
            Me.GetOptionOne().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetOptionOne().Location = New System.Drawing.Point(8, 5)
            Me.GetOptionOne().Name = Localization.StringTable.StringAt27931()
            Me.GetOptionOne().Size = New System.Drawing.Size(89, 19)
            Me.GetOptionOne().TabIndex = 1
            Me.GetOptionOne().TabStop = True
            Me.GetOptionOne().Text = Localization.StringTable.StringAt27932()
            Me.GetOptionOne().UseVisualStyleBackColor = True
            Me.GetOptionTwo().AutoSize = True
            Me.GetOptionTwo().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetOptionTwo().Location = New System.Drawing.Point(8, 29)
            Me.GetOptionTwo().Name = Localization.StringTable.StringAt27933()
            Me.GetOptionTwo().Size = New System.Drawing.Size(94, 19)
            Me.GetOptionTwo().TabIndex = 2
            Me.GetOptionTwo().Text = Localization.StringTable.StringAt27934()
            Me.GetOptionTwo().UseVisualStyleBackColor = True
            Me.GetFooterLabel().BackColor = System.Drawing.Color.WhiteSmoke
            Me.GetFooterLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetFooterLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetFooterLabel().Location = New System.Drawing.Point(564, 41)
            Me.GetFooterLabel().Name = Localization.StringTable.CachedString597()
            Me.GetFooterLabel().Size = New System.Drawing.Size(130, 23)
            Me.GetFooterLabel().TabIndex = 279
            Me.GetFooterLabel().Text = Localization.StringTable.CachedText1221()
            Me.GetFooterLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetSaveButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetSaveButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetSaveButton().FlatAppearance.BorderSize = 2
            Me.GetSaveButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetSaveButton().ForeColor = System.Drawing.Color.Maroon
            Me.GetSaveButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetSaveButton().Location = New System.Drawing.Point(605, 244)
            Me.GetSaveButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetSaveButton().Name = Localization.StringTable.CachedString631()
            Me.GetSaveButton().Size = New System.Drawing.Size(64, 39)
            Me.GetSaveButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetSaveButton().TabIndex = 7
            Me.GetSaveButton().Text = Localization.StringTable.LazyString2055()
            Me.GetSaveButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetSaveButton().UseVisualStyleBackColor = False
            Me.GetDateLabel().AutoSize = True
            Me.GetDateLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetDateLabel().Location = New System.Drawing.Point(28, 104)
            Me.GetDateLabel().Name = Localization.StringTable.CachedString697()
            Me.GetDateLabel().Size = New System.Drawing.Size(55, 15)
            Me.GetDateLabel().TabIndex = 0
            Me.GetDateLabel().Text = Localization.StringTable.LookupString23363()
            Me.GetCancelButton().BackColor = System.Drawing.Color.White
            Me.GetCancelButton().BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.GetCancelButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetCancelButton().FlatAppearance.BorderSize = 2
            Me.GetCancelButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetCancelButton().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.GetCancelButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetCancelButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetCancelButton().Location = New System.Drawing.Point(31, 244)
            Me.GetCancelButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetCancelButton().Name = Localization.StringTable.CachedString596()
            Me.GetCancelButton().Size = New System.Drawing.Size(46, 39)
            Me.GetCancelButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetCancelButton().TabIndex = 9
            Me.GetCancelButton().Text = Localization.StringTable.SmallButtonText()
            Me.GetCancelButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetCancelButton().UseVisualStyleBackColor = False
            Me.GetStartLabel().BackColor = System.Drawing.Color.WhiteSmoke
            Me.GetStartLabel().Dock = System.Windows.Forms.DockStyle.Top
            Me.GetStartLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetStartLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.GetStartLabel().Location = New System.Drawing.Point(0, 0)
            Me.GetStartLabel().Name = Localization.StringTable.PanelTitleName()
            Me.GetStartLabel().Size = New System.Drawing.Size(708, 29)
            Me.GetStartLabel().TabIndex = 98
            Me.GetStartLabel().Text = Localization.StringTable.ResourceString14237()
            Me.GetStartLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetStartDate().ActiveBackColor = System.Drawing.Color.Yellow
            Me.GetStartDate().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily3(), 9.0!)
            Me.GetStartDate().ActiveForeColor = System.Drawing.Color.Red
            Me.GetStartDate().AllowBlank = True
            Me.GetStartDate().CalOnUp = False
            Me.GetStartDate().calVisible = True
            Me.GetStartDate().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetStartDate().ForeColor = System.Drawing.Color.Black
            Me.GetStartDate().InActiveBackColor = System.Drawing.Color.White
            Me.GetStartDate().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily3(), 9.0!)
            Me.GetStartDate().InActiveForeColor = System.Drawing.Color.Black
            Me.GetStartDate().InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.GetStartDate().Location = New System.Drawing.Point(124, 46)
            Me.GetStartDate().Mask = Localization.StringTable.DateMask()
            Me.GetStartDate().MaxDate = New Date(CType(0, Long))
            Me.GetStartDate().MinDate = New Date(CType(0, Long))
            Me.GetStartDate().Name = Localization.StringTable.CachedString613()
            Me.GetStartDate().ShowCalButton = True
            Me.GetStartDate().Size = New System.Drawing.Size(65, 21)
            Me.GetStartDate().TabIndex = 1
            Me.GetStartDate().TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.GetStartDate().ToolTipText = Localization.StringTable.DateToolTip()
            Me.GetStartDate().ValidatingType = GetType(Date)
            Me.GetAmountLabel().AutoSize = True
            Me.GetAmountLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetAmountLabel().Location = New System.Drawing.Point(28, 49)
            Me.GetAmountLabel().Name = Localization.StringTable.CachedString615()
            Me.GetAmountLabel().Size = New System.Drawing.Size(33, 15)
            Me.GetAmountLabel().TabIndex = 2
            Me.GetAmountLabel().Text = Localization.StringTable.DateCaption()
            Me.GetNameLabel().AutoSize = True
            Me.GetNameLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetNameLabel().Location = New System.Drawing.Point(28, 76)
            Me.GetNameLabel().Name = Localization.StringTable.CachedString616()
            Me.GetNameLabel().Size = New System.Drawing.Size(62, 15)
            Me.GetNameLabel().TabIndex = 4
            Me.GetNameLabel().Text = Localization.StringTable.LazyString2057()
            Me.GetNameBox().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetNameBox().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetNameBox().ActiveForeColor = System.Drawing.Color.Black
            Me.GetNameBox().AllowHelp = False
            Me.GetNameBox().AllowsNegative = False
            Me.GetNameBox().AllowsSpaces = True
            Me.GetNameBox().AllowType = False
            Me.GetNameBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetNameBox().CharCase = True
            Me.GetNameBox().conStr = Nothing
            Me.GetNameBox().DecimalsPlaces = CType(0, Short)
            Me.GetNameBox().EnableHelpButton = False
            Me.GetNameBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetNameBox().ForeColor = System.Drawing.Color.Black
            Me.GetNameBox().HasParentCntrl = True
            Me.GetNameBox().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetNameBox().HelpImage = Nothing
            Me.GetNameBox().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetNameBox().InActiveBackColor = System.Drawing.Color.White
            Me.GetNameBox().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetNameBox().InActiveForeColor = System.Drawing.Color.Black
            Me.GetNameBox().Location = New System.Drawing.Point(124, 73)
            Me.GetNameBox().MaxValue = 999999999999999.0R
            Me.GetNameBox().MinValue = 0.0R
            Me.GetNameBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.GetNameBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetNameBox().Name = Localization.StringTable.StringAt27935()
            Me.GetNameBox().OpenHelpUp = False
            Me.GetNameBox().PinCode = False
            Me.GetNameBox().Size = New System.Drawing.Size(100, 21)
            Me.GetNameBox().TabIndex = 2
            Me.GetNameBox().TableName = Localization.StringTable.BlankText()
            Me.GetCodeLabel().AutoSize = True
            Me.GetCodeLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetCodeLabel().Location = New System.Drawing.Point(28, 133)
            Me.GetCodeLabel().Name = Localization.StringTable.CachedString618()
            Me.GetCodeLabel().Size = New System.Drawing.Size(58, 15)
            Me.GetCodeLabel().TabIndex = 6
            Me.GetCodeLabel().Text = Localization.StringTable.LookupString23364()
            Me.GetNoteLabel().AutoSize = True
            Me.GetNoteLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetNoteLabel().Location = New System.Drawing.Point(28, 161)
            Me.GetNoteLabel().Name = Localization.StringTable.CachedString620()
            Me.GetNoteLabel().Size = New System.Drawing.Size(49, 15)
            Me.GetNoteLabel().TabIndex = 8
            Me.GetNoteLabel().Text = Localization.StringTable.AmountCaption()
            Me.GetNoteBox().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetNoteBox().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Bold)
            Me.GetNoteBox().ActiveForeColor = System.Drawing.Color.Black
            Me.GetNoteBox().AllowHelp = False
            Me.GetNoteBox().AllowsNegative = False
            Me.GetNoteBox().AllowsSpaces = True
            Me.GetNoteBox().AllowType = False
            Me.GetNoteBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetNoteBox().CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.GetNoteBox().CharCase = False
            Me.GetNoteBox().conStr = Nothing
            Me.GetNoteBox().DecimalsPlaces = CType(2, Short)
            Me.GetNoteBox().EnableHelpButton = False
            Me.GetNoteBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetNoteBox().ForeColor = System.Drawing.Color.Black
            Me.GetNoteBox().HasParentCntrl = True
            Me.GetNoteBox().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetNoteBox().HelpImage = Nothing
            Me.GetNoteBox().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetNoteBox().InActiveBackColor = System.Drawing.Color.White
            Me.GetNoteBox().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Bold)
            Me.GetNoteBox().InActiveForeColor = System.Drawing.Color.Black
            Me.GetNoteBox().Location = New System.Drawing.Point(124, 158)
            Me.GetNoteBox().MaxValue = 999999999999999.0R
            Me.GetNoteBox().MinValue = 0.0R
            Me.GetNoteBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numerals
            Me.GetNoteBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetNoteBox().Name = Localization.StringTable.CachedString621()
            Me.GetNoteBox().OpenHelpUp = False
            Me.GetNoteBox().PinCode = False
            Me.GetNoteBox().Size = New System.Drawing.Size(113, 21)
            Me.GetNoteBox().TabIndex = 5
            Me.GetNoteBox().TableName = Localization.StringTable.BlankText()
            Me.GetNoteBox().Text = Localization.StringTable.ZeroAmountText()
            Me.GetNoteBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.GetTotalLabel().AutoSize = True
            Me.GetTotalLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetTotalLabel().Location = New System.Drawing.Point(28, 185)
            Me.GetTotalLabel().Name = Localization.StringTable.CachedString622()
            Me.GetTotalLabel().Size = New System.Drawing.Size(51, 30)
            Me.GetTotalLabel().TabIndex = 14
            Me.GetTotalLabel().Text = Localization.StringTable.CachedString623()
            Me.GetTotalBox().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetTotalBox().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTotalBox().ActiveForeColor = System.Drawing.Color.Black
            Me.GetTotalBox().AllowHelp = False
            Me.GetTotalBox().AllowsNegative = False
            Me.GetTotalBox().AllowsSpaces = True
            Me.GetTotalBox().AllowType = False
            Me.GetTotalBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetTotalBox().CharCase = True
            Me.GetTotalBox().conStr = Nothing
            Me.GetTotalBox().DecimalsPlaces = CType(0, Short)
            Me.GetTotalBox().EnableHelpButton = False
            Me.GetTotalBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetTotalBox().ForeColor = System.Drawing.Color.Black
            Me.GetTotalBox().HasParentCntrl = True
            Me.GetTotalBox().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetTotalBox().HelpImage = Nothing
            Me.GetTotalBox().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetTotalBox().InActiveBackColor = System.Drawing.Color.White
            Me.GetTotalBox().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTotalBox().InActiveForeColor = System.Drawing.Color.Black
            Me.GetTotalBox().Location = New System.Drawing.Point(124, 185)
            Me.GetTotalBox().MaxValue = 999999999999999.0R
            Me.GetTotalBox().MinValue = 0.0R
            Me.GetTotalBox().Multiline = True
            Me.GetTotalBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.GetTotalBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetTotalBox().Name = Localization.StringTable.CachedString630()
            Me.GetTotalBox().OpenHelpUp = False
            Me.GetTotalBox().PinCode = False
            Me.GetTotalBox().ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.GetTotalBox().Size = New System.Drawing.Size(545, 47)
            Me.GetTotalBox().TabIndex = 8
            Me.GetTotalBox().TableName = Localization.StringTable.BlankText()
            Me.get_InputBox().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.get_InputBox().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.get_InputBox().ActiveForeColor = System.Drawing.Color.Black
            Me.get_InputBox().AllowHelp = False
            Me.get_InputBox().AllowsNegative = False
            Me.get_InputBox().AllowsSpaces = True
            Me.get_InputBox().AllowType = False
            Me.get_InputBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.get_InputBox().BackColor = System.Drawing.Color.White
            Me.get_InputBox().CharCase = True
            Me.get_InputBox().conStr = Nothing
            Me.get_InputBox().DecimalsPlaces = CType(0, Short)
            Me.get_InputBox().EnableHelpButton = False
            Me.get_InputBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_InputBox().ForeColor = System.Drawing.Color.Black
            Me.get_InputBox().HasParentCntrl = True
            Me.get_InputBox().HelpFieldName = Localization.StringTable.BlankText()
            Me.get_InputBox().HelpImage = Nothing
            Me.get_InputBox().HelpKeyField = Localization.StringTable.BlankText()
            Me.get_InputBox().InActiveBackColor = System.Drawing.Color.White
            Me.get_InputBox().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.get_InputBox().InActiveForeColor = System.Drawing.Color.Black
            Me.get_InputBox().Location = New System.Drawing.Point(124, 101)
            Me.get_InputBox().MaxValue = 999999999999999.0R
            Me.get_InputBox().MinValue = 0.0R
            Me.get_InputBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.get_InputBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.get_InputBox().Name = Localization.StringTable.StringAt27936()
            Me.get_InputBox().OpenHelpUp = False
            Me.get_InputBox().PinCode = False
            Me.get_InputBox().ReadOnly = True
            Me.get_InputBox().Size = New System.Drawing.Size(417, 20)
            Me.get_InputBox().TabIndex = 3
            Me.get_InputBox().TableName = Localization.StringTable.BlankText()
            Me.get_FilterBox().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.get_FilterBox().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.get_FilterBox().ActiveForeColor = System.Drawing.Color.Black
            Me.get_FilterBox().AllowHelp = False
            Me.get_FilterBox().AllowsNegative = False
            Me.get_FilterBox().AllowsSpaces = True
            Me.get_FilterBox().AllowType = False
            Me.get_FilterBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.get_FilterBox().BackColor = System.Drawing.Color.White
            Me.get_FilterBox().CharCase = True
            Me.get_FilterBox().conStr = Nothing
            Me.get_FilterBox().DecimalsPlaces = CType(0, Short)
            Me.get_FilterBox().EnableHelpButton = False
            Me.get_FilterBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_FilterBox().ForeColor = System.Drawing.Color.Black
            Me.get_FilterBox().HasParentCntrl = True
            Me.get_FilterBox().HelpFieldName = Localization.StringTable.BlankText()
            Me.get_FilterBox().HelpImage = Nothing
            Me.get_FilterBox().HelpKeyField = Localization.StringTable.BlankText()
            Me.get_FilterBox().InActiveBackColor = System.Drawing.Color.White
            Me.get_FilterBox().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.get_FilterBox().InActiveForeColor = System.Drawing.Color.Black
            Me.get_FilterBox().Location = New System.Drawing.Point(124, 130)
            Me.get_FilterBox().MaxValue = 999999999999999.0R
            Me.get_FilterBox().MinValue = 0.0R
            Me.get_FilterBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.get_FilterBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.get_FilterBox().Name = Localization.StringTable.StringAt27937()
            Me.get_FilterBox().OpenHelpUp = False
            Me.get_FilterBox().PinCode = False
            Me.get_FilterBox().ReadOnly = True
            Me.get_FilterBox().Size = New System.Drawing.Size(417, 20)
            Me.get_FilterBox().TabIndex = 4
            Me.get_FilterBox().TableName = Localization.StringTable.BlankText()
            Me.GetGridPanel().BtnPrnt = Me.GetAddButton()
            Me.GetGridPanel().BtnQry = Me.GetEditButton()
            Me.GetGridPanel().Controls.Add(Me.GetReverseCp2nyButton())
            Me.GetGridPanel().Controls.Add(Me.GetDirectCp2nyButton())
            Me.GetGridPanel().Controls.Add(Me.get_FirstCombo())
            Me.GetGridPanel().Controls.Add(Me.GetPanel1())
            Me.GetGridPanel().Controls.Add(Me.GetPanel2())
            Me.GetGridPanel().Controls.Add(Me.get_PromptLabel())
            Me.GetGridPanel().Controls.Add(Me.get_SecondCombo())
            Me.GetGridPanel().Controls.Add(Me.get_NoteLabel())
            Me.GetGridPanel().Controls.Add(Me.GetGridLabel())
            Me.GetGridPanel().Controls.Add(Me.get_FooterLabel())
            Me.GetGridPanel().Controls.Add(Me.get_StatusLabel())
            Me.GetGridPanel().Controls.Add(Me.GetEntryGrid())
            Me.GetGridPanel().Controls.Add(Me.GetSearchBox())
            Me.GetGridPanel().Controls.Add(Me.GetDeleteButton())
            Me.GetGridPanel().Controls.Add(Me.GetRefreshButton())
            Me.GetGridPanel().Controls.Add(Me.GetExportButton())
            Me.GetGridPanel().Controls.Add(Me.GetEditButton())
            Me.GetGridPanel().Controls.Add(Me.GetAddButton())
            Me.GetGridPanel().Controls.Add(Me.GetImportButton())
            Me.GetGridPanel().DbFieldNames = Nothing
            Me.GetGridPanel().DbPassword = Localization.StringTable.BlankText()
            Me.GetGridPanel().DbSourceFile = Localization.StringTable.DatabaseFile()
            Me.GetGridPanel().DbSourceType = mySWTOOL.melraRel.DbSrcTy.EMBEDED_DB
            Me.GetGridPanel().DbTableName = Localization.StringTable.GridTableName()
            Me.GetGridPanel().DesignChngOn = False
            Me.GetGridPanel().DGrdLst = Me.GetEntryGrid()
            Me.GetGridPanel().Location = New System.Drawing.Point(4, 33)
            Me.GetGridPanel().Name = Localization.StringTable.CachedString689()
            Me.GetGridPanel().SetDbFldToQry = False
            Me.GetGridPanel().Size = New System.Drawing.Size(796, 483)
            Me.GetGridPanel().TabIndex = 101
            Me.GetGridPanel().TxtSearch = Me.GetSearchBox()
            Me.GetAddButton().Image = CType(resources.GetObject(Localization.StringTable.LazyString2061()), System.Drawing.Image)
            Me.GetAddButton().Location = New System.Drawing.Point(680, 417)
            Me.GetAddButton().Name = Localization.StringTable.CachedString690()
            Me.GetAddButton().Size = New System.Drawing.Size(56, 64)
            Me.GetAddButton().TabIndex = 7
            Me.GetAddButton().Text = Localization.StringTable.CachedString691()
            Me.GetAddButton().TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.GetEditButton().Image = CType(resources.GetObject(Localization.StringTable.LazyString2062()), System.Drawing.Image)
            Me.GetEditButton().Location = New System.Drawing.Point(622, 417)
            Me.GetEditButton().Name = Localization.StringTable.CachedString692()
            Me.GetEditButton().Size = New System.Drawing.Size(56, 64)
            Me.GetEditButton().TabIndex = 6
            Me.GetEditButton().Text = Localization.StringTable.CachedString693()
            Me.GetEditButton().TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.GetReverseCp2nyButton().BackColor = System.Drawing.Color.White
            Me.GetReverseCp2nyButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetReverseCp2nyButton().FlatAppearance.BorderSize = 0
            Me.GetReverseCp2nyButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetReverseCp2nyButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetReverseCp2nyButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetReverseCp2nyButton().Location = New System.Drawing.Point(396, 411)
            Me.GetReverseCp2nyButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetReverseCp2nyButton().Name = Localization.StringTable.StringAt27938()
            Me.GetReverseCp2nyButton().Size = New System.Drawing.Size(44, 15)
            Me.GetReverseCp2nyButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetReverseCp2nyButton().TabIndex = 666
            Me.GetReverseCp2nyButton().TabStop = False
            Me.GetReverseCp2nyButton().Text = Localization.StringTable.StringAt27939()
            Me.GetReverseCp2nyButton().UseCompatibleTextRendering = True
            Me.GetReverseCp2nyButton().UseVisualStyleBackColor = False
            Me.GetDirectCp2nyButton().BackColor = System.Drawing.Color.White
            Me.GetDirectCp2nyButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetDirectCp2nyButton().FlatAppearance.BorderSize = 0
            Me.GetDirectCp2nyButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetDirectCp2nyButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetDirectCp2nyButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetDirectCp2nyButton().Location = New System.Drawing.Point(396, 396)
            Me.GetDirectCp2nyButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetDirectCp2nyButton().Name = Localization.StringTable.StringAt27940()
            Me.GetDirectCp2nyButton().Size = New System.Drawing.Size(44, 15)
            Me.GetDirectCp2nyButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetDirectCp2nyButton().TabIndex = 665
            Me.GetDirectCp2nyButton().TabStop = False
            Me.GetDirectCp2nyButton().Text = Localization.StringTable.StringAt27941()
            Me.GetDirectCp2nyButton().UseCompatibleTextRendering = True
            Me.GetDirectCp2nyButton().UseVisualStyleBackColor = False
            Me.get_FirstCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.get_FirstCombo().FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.get_FirstCombo().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_FirstCombo().FormattingEnabled = True
            Me.get_FirstCombo().Items.AddRange(New Object() {Localization.StringTable.AllCaption(), Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882(), Localization.StringTable.GetString883(), Localization.StringTable.GetString884(), Localization.StringTable.GetString885(), Localization.StringTable.GetString886()})
            Me.get_FirstCombo().Location = New System.Drawing.Point(46, 400)
            Me.get_FirstCombo().Name = Localization.StringTable.GetString908()
            Me.get_FirstCombo().Size = New System.Drawing.Size(81, 22)
            Me.get_FirstCombo().TabIndex = 578
            Me.GetPanel1().Controls.Add(Me.GetTextbox2())
            Me.GetPanel1().Controls.Add(Me.GetLabel4())
            Me.GetPanel1().Controls.Add(Me.GetStylishButton2())
            Me.GetPanel1().Controls.Add(Me.GetRadioButton1())
            Me.GetPanel1().Controls.Add(Me.GetRadioButton2())
            Me.GetPanel1().Location = New System.Drawing.Point(6, 427)
            Me.GetPanel1().Name = Localization.StringTable.DateFilterPanelName()
            Me.GetPanel1().Size = New System.Drawing.Size(431, 25)
            Me.GetPanel1().TabIndex = 662
            Me.GetTextbox2().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetTextbox2().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTextbox2().ActiveForeColor = System.Drawing.Color.Black
            Me.GetTextbox2().AllowHelp = False
            Me.GetTextbox2().AllowsNegative = False
            Me.GetTextbox2().AllowsSpaces = True
            Me.GetTextbox2().AllowType = False
            Me.GetTextbox2().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetTextbox2().BackColor = System.Drawing.Color.White
            Me.GetTextbox2().CharCase = True
            Me.GetTextbox2().conStr = Nothing
            Me.GetTextbox2().DecimalsPlaces = CType(0, Short)
            Me.GetTextbox2().EnableHelpButton = False
            Me.GetTextbox2().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetTextbox2().ForeColor = System.Drawing.Color.Black
            Me.GetTextbox2().HasParentCntrl = True
            Me.GetTextbox2().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetTextbox2().HelpImage = Nothing
            Me.GetTextbox2().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetTextbox2().InActiveBackColor = System.Drawing.Color.White
            Me.GetTextbox2().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTextbox2().InActiveForeColor = System.Drawing.Color.Black
            Me.GetTextbox2().Location = New System.Drawing.Point(176, 2)
            Me.GetTextbox2().MaxValue = 999999999999999.0R
            Me.GetTextbox2().MinValue = 0.0R
            Me.GetTextbox2().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.GetTextbox2().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetTextbox2().Name = Localization.StringTable.LookupString18478()
            Me.GetTextbox2().OpenHelpUp = False
            Me.GetTextbox2().PinCode = False
            Me.GetTextbox2().ReadOnly = True
            Me.GetTextbox2().Size = New System.Drawing.Size(208, 20)
            Me.GetTextbox2().TabIndex = 3
            Me.GetTextbox2().TableName = Localization.StringTable.BlankText()
            Me.GetLabel4().AutoSize = True
            Me.GetLabel4().BackColor = System.Drawing.Color.Transparent
            Me.GetLabel4().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel4().Location = New System.Drawing.Point(3, 6)
            Me.GetLabel4().Name = Localization.StringTable.FromDateLabelName()
            Me.GetLabel4().Size = New System.Drawing.Size(55, 15)
            Me.GetLabel4().TabIndex = 664
            Me.GetLabel4().Text = Localization.StringTable.StringAt27942()
            Me.GetStylishButton2().BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.GetStylishButton2().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetStylishButton2().FlatAppearance.BorderSize = 2
            Me.GetStylishButton2().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetStylishButton2().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetStylishButton2().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetStylishButton2().Location = New System.Drawing.Point(389, 2)
            Me.GetStylishButton2().Margin = New System.Windows.Forms.Padding(0)
            Me.GetStylishButton2().Name = Localization.StringTable.StringAt27943()
            Me.GetStylishButton2().Size = New System.Drawing.Size(36, 21)
            Me.GetStylishButton2().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetStylishButton2().TabIndex = 4
            Me.GetStylishButton2().TabStop = False
            Me.GetStylishButton2().Text = Localization.StringTable.CachedString534()
            Me.GetStylishButton2().UseVisualStyleBackColor = False
            Me.GetRadioButton1().AutoSize = True
            Me.GetRadioButton1().Checked = True
            Me.GetRadioButton1().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton1().Location = New System.Drawing.Point(67, 3)
            Me.GetRadioButton1().Name = Localization.StringTable.StringAt27944()
            Me.GetRadioButton1().Size = New System.Drawing.Size(38, 19)
            Me.GetRadioButton1().TabIndex = 1
            Me.GetRadioButton1().TabStop = True
            Me.GetRadioButton1().Text = Localization.StringTable.AllCaption()
            Me.GetRadioButton1().UseVisualStyleBackColor = True
            Me.GetRadioButton2().AutoSize = True
            Me.GetRadioButton2().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton2().Location = New System.Drawing.Point(105, 3)
            Me.GetRadioButton2().Name = Localization.StringTable.StringAt27945()
            Me.GetRadioButton2().Size = New System.Drawing.Size(73, 19)
            Me.GetRadioButton2().TabIndex = 2
            Me.GetRadioButton2().Text = Localization.StringTable.LazyString2080()
            Me.GetRadioButton2().UseVisualStyleBackColor = True
            Me.GetPanel2().Controls.Add(Me.GetTextbox3())
            Me.GetPanel2().Controls.Add(Me.GetLabel5())
            Me.GetPanel2().Controls.Add(Me.GetRadioButton3())
            Me.GetPanel2().Controls.Add(Me.GetRadioButton4())
            Me.GetPanel2().Controls.Add(Me.GetStylishButton3())
            Me.GetPanel2().Location = New System.Drawing.Point(6, 455)
            Me.GetPanel2().Name = Localization.StringTable.LookupString16978()
            Me.GetPanel2().Size = New System.Drawing.Size(431, 24)
            Me.GetPanel2().TabIndex = 663
            Me.GetTextbox3().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetTextbox3().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTextbox3().ActiveForeColor = System.Drawing.Color.Black
            Me.GetTextbox3().AllowHelp = False
            Me.GetTextbox3().AllowsNegative = False
            Me.GetTextbox3().AllowsSpaces = True
            Me.GetTextbox3().AllowType = False
            Me.GetTextbox3().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetTextbox3().BackColor = System.Drawing.Color.White
            Me.GetTextbox3().CharCase = True
            Me.GetTextbox3().conStr = Nothing
            Me.GetTextbox3().DecimalsPlaces = CType(0, Short)
            Me.GetTextbox3().EnableHelpButton = False
            Me.GetTextbox3().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetTextbox3().ForeColor = System.Drawing.Color.Black
            Me.GetTextbox3().HasParentCntrl = True
            Me.GetTextbox3().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetTextbox3().HelpImage = Nothing
            Me.GetTextbox3().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetTextbox3().InActiveBackColor = System.Drawing.Color.White
            Me.GetTextbox3().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTextbox3().InActiveForeColor = System.Drawing.Color.Black
            Me.GetTextbox3().Location = New System.Drawing.Point(176, 2)
            Me.GetTextbox3().MaxValue = 999999999999999.0R
            Me.GetTextbox3().MinValue = 0.0R
            Me.GetTextbox3().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.GetTextbox3().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetTextbox3().Name = Localization.StringTable.GetString5961()
            Me.GetTextbox3().OpenHelpUp = False
            Me.GetTextbox3().PinCode = False
            Me.GetTextbox3().ReadOnly = True
            Me.GetTextbox3().Size = New System.Drawing.Size(209, 20)
            Me.GetTextbox3().TabIndex = 3
            Me.GetTextbox3().TableName = Localization.StringTable.BlankText()
            Me.GetLabel5().AutoSize = True
            Me.GetLabel5().BackColor = System.Drawing.Color.Transparent
            Me.GetLabel5().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel5().Location = New System.Drawing.Point(3, 6)
            Me.GetLabel5().Name = Localization.StringTable.ToDateLabelName()
            Me.GetLabel5().Size = New System.Drawing.Size(59, 15)
            Me.GetLabel5().TabIndex = 665
            Me.GetLabel5().Text = Localization.StringTable.StringAt27946()
            Me.GetRadioButton3().AutoSize = True
            Me.GetRadioButton3().Checked = True
            Me.GetRadioButton3().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton3().Location = New System.Drawing.Point(67, 3)
            Me.GetRadioButton3().Name = Localization.StringTable.StringAt27947()
            Me.GetRadioButton3().Size = New System.Drawing.Size(38, 19)
            Me.GetRadioButton3().TabIndex = 1
            Me.GetRadioButton3().TabStop = True
            Me.GetRadioButton3().Text = Localization.StringTable.AllCaption()
            Me.GetRadioButton3().UseVisualStyleBackColor = True
            Me.GetRadioButton4().AutoSize = True
            Me.GetRadioButton4().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton4().Location = New System.Drawing.Point(105, 3)
            Me.GetRadioButton4().Name = Localization.StringTable.StringAt27948()
            Me.GetRadioButton4().Size = New System.Drawing.Size(73, 19)
            Me.GetRadioButton4().TabIndex = 2
            Me.GetRadioButton4().Text = Localization.StringTable.LazyString2080()
            Me.GetRadioButton4().UseVisualStyleBackColor = True
            Me.GetStylishButton3().BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.GetStylishButton3().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetStylishButton3().FlatAppearance.BorderSize = 2
            Me.GetStylishButton3().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetStylishButton3().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetStylishButton3().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetStylishButton3().Location = New System.Drawing.Point(389, 2)
            Me.GetStylishButton3().Margin = New System.Windows.Forms.Padding(0)
            Me.GetStylishButton3().Name = Localization.StringTable.StringAt27949()
            Me.GetStylishButton3().Size = New System.Drawing.Size(36, 21)
            Me.GetStylishButton3().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetStylishButton3().TabIndex = 4
            Me.GetStylishButton3().TabStop = False
            Me.GetStylishButton3().Text = Localization.StringTable.CachedString534()
            Me.GetStylishButton3().UseVisualStyleBackColor = False
            Me.get_PromptLabel().AutoSize = True
            Me.get_PromptLabel().BackColor = System.Drawing.Color.Transparent
            Me.get_PromptLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_PromptLabel().Location = New System.Drawing.Point(127, 404)
            Me.get_PromptLabel().Name = Localization.StringTable.CachedString411()
            Me.get_PromptLabel().Size = New System.Drawing.Size(32, 15)
            Me.get_PromptLabel().TabIndex = 585
            Me.get_PromptLabel().Text = Localization.StringTable.TypeCaption()
            Me.get_SecondCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.get_SecondCombo().FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.get_SecondCombo().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_SecondCombo().FormattingEnabled = True
            Me.get_SecondCombo().Items.AddRange(New Object() {Localization.StringTable.AllCaption(), Localization.StringTable.StringAt27950(), Localization.StringTable.StringAt27951(), Localization.StringTable.StringAt27952()})
            Me.get_SecondCombo().Location = New System.Drawing.Point(159, 400)
            Me.get_SecondCombo().Name = Localization.StringTable.StringAt27953()
            Me.get_SecondCombo().Size = New System.Drawing.Size(88, 22)
            Me.get_SecondCombo().TabIndex = 584
            Me.get_NoteLabel().AutoSize = True
            Me.get_NoteLabel().BackColor = System.Drawing.Color.Transparent
            Me.get_NoteLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_NoteLabel().Location = New System.Drawing.Point(3, 404)
            Me.get_NoteLabel().Name = Localization.StringTable.RowsLabelName()
            Me.get_NoteLabel().Size = New System.Drawing.Size(43, 15)
            Me.get_NoteLabel().TabIndex = 579
            Me.get_NoteLabel().Text = Localization.StringTable.GetString892()
            Me.GetGridLabel().AutoSize = True
            Me.GetGridLabel().Location = New System.Drawing.Point(247, 405)
            Me.GetGridLabel().Name = Localization.StringTable.GetString831()
            Me.GetGridLabel().Size = New System.Drawing.Size(41, 13)
            Me.GetGridLabel().TabIndex = 1
            Me.GetGridLabel().Text = Localization.StringTable.GetString832()
            Me.get_FooterLabel().BackColor = System.Drawing.Color.LightGreen
            Me.get_FooterLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_FooterLabel().Location = New System.Drawing.Point(445, 397)
            Me.get_FooterLabel().Name = Localization.StringTable.StringAt27954()
            Me.get_FooterLabel().Size = New System.Drawing.Size(175, 18)
            Me.get_FooterLabel().TabIndex = 10
            Me.get_FooterLabel().Text = Localization.StringTable.StringAt27955()
            Me.get_FooterLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.get_StatusLabel().BackColor = System.Drawing.Color.Khaki
            Me.get_StatusLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_StatusLabel().Location = New System.Drawing.Point(622, 397)
            Me.get_StatusLabel().Name = Localization.StringTable.StringAt27956()
            Me.get_StatusLabel().Size = New System.Drawing.Size(172, 18)
            Me.get_StatusLabel().TabIndex = 9
            Me.get_StatusLabel().Text = Localization.StringTable.StringAt27957()
            Me.get_StatusLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetEntryGrid().AllowUserToAddRows = False
            Me.GetEntryGrid().AllowUserToResizeRows = False
            Me.GetEntryGrid().BackgroundColor = System.Drawing.Color.WhiteSmoke
            Me.GetEntryGrid().Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetTextColumn1(), Me.GetTextColumn2(), Me.GetTextColumn3(), Me.GetTextColumn4(), Me.GetTextColumn5(), Me.GetTextColumn6(), Me.GetTextColumn7(), Me.GetTextColumn8(), Me.GetTextColumn9(), Me.GetTextColumn10(), Me.GetTextColumn11(), Me.GetTextColumn12(), Me.GetTextColumn13(), Me.GetTextColumn14(), Me.GetTextColumn15(), Me.GetTextColumn16(), Me.GetTextColumn17(), Me.GetTextColumn18(), Me.GetTextColumn19(), Me.GetTextColumn20(), Me.GetTextColumn21(), Me.GetTextColumn22()})
            Me.GetEntryGrid().Location = New System.Drawing.Point(3, 3)
            Me.GetEntryGrid().MultiSelect = False
            Me.GetEntryGrid().Name = Localization.StringTable.CachedString698()
            Me.GetEntryGrid().RowHeadersWidth = 10
            Me.GetEntryGrid().Size = New System.Drawing.Size(791, 392)
            Me.GetEntryGrid().TabIndex = 0
            Me.GetTextColumn1().DataPropertyName = Localization.StringTable.CachedString720()
            DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle1.Format = Localization.StringTable.CachedString721()
            Me.GetTextColumn1().DefaultCellStyle = DataGridViewCellStyle1
            Me.GetTextColumn1().HeaderText = Localization.StringTable.DateCaption()
            Me.GetTextColumn1().Name = Localization.StringTable.LazyString1949()
            Me.GetTextColumn1().ReadOnly = True
            Me.GetTextColumn1().Width = 75
            Me.GetTextColumn2().DataPropertyName = Localization.StringTable.CachedString723()
            Me.GetTextColumn2().HeaderText = Localization.StringTable.DateCaption()
            Me.GetTextColumn2().Name = Localization.StringTable.LazyString2068()
            Me.GetTextColumn2().Visible = False
            Me.GetTextColumn3().DataPropertyName = Localization.StringTable.ResourceString14328()
            DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.GetTextColumn3().DefaultCellStyle = DataGridViewCellStyle2
            Me.GetTextColumn3().HeaderText = Localization.StringTable.StringAt27958()
            Me.GetTextColumn3().Name = Localization.StringTable.StringAt27959()
            Me.GetTextColumn3().ReadOnly = True
            Me.GetTextColumn4().DataPropertyName = Localization.StringTable.CachedString14993()
            DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.GetTextColumn4().DefaultCellStyle = DataGridViewCellStyle3
            Me.GetTextColumn4().HeaderText = Localization.StringTable.StringAt27960()
            Me.GetTextColumn4().Name = Localization.StringTable.Text6789()
            Me.GetTextColumn4().ReadOnly = True
            Me.GetTextColumn4().Width = 250
            Me.GetTextColumn5().DataPropertyName = Localization.StringTable.CachedString732()
            DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn5().DefaultCellStyle = DataGridViewCellStyle4
            Me.GetTextColumn5().HeaderText = Localization.StringTable.AmountCaption()
            Me.GetTextColumn5().Name = Localization.StringTable.CachedString733()
            Me.GetTextColumn5().ReadOnly = True
            Me.GetTextColumn6().DataPropertyName = Localization.StringTable.StringAt6439()
            DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.GetTextColumn6().DefaultCellStyle = DataGridViewCellStyle5
            Me.GetTextColumn6().HeaderText = Localization.StringTable.StringAt27961()
            Me.GetTextColumn6().Name = Localization.StringTable.StringAt27962()
            Me.GetTextColumn6().ReadOnly = True
            Me.GetTextColumn6().Width = 250
            Me.GetTextColumn7().HeaderText = Localization.StringTable.StringAt27963()
            Me.GetTextColumn7().Name = Localization.StringTable.StringAt27964()
            Me.GetTextColumn7().ReadOnly = True
            Me.GetTextColumn7().Visible = False
            Me.GetTextColumn7().Width = 20
            Me.GetTextColumn8().HeaderText = Localization.StringTable.StringAt27965()
            Me.GetTextColumn8().Name = Localization.StringTable.StringAt27966()
            Me.GetTextColumn8().ReadOnly = True
            Me.GetTextColumn8().Visible = False
            Me.GetTextColumn8().Width = 20
            Me.GetTextColumn9().DataPropertyName = Localization.StringTable.CachedString767()
            DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.GetTextColumn9().DefaultCellStyle = DataGridViewCellStyle6
            Me.GetTextColumn9().HeaderText = Localization.StringTable.RemarkCaption()
            Me.GetTextColumn9().Name = Localization.StringTable.CachedString769()
            Me.GetTextColumn9().ReadOnly = True
            Me.GetTextColumn10().HeaderText = Localization.StringTable.StringAt27967()
            Me.GetTextColumn10().Name = Localization.StringTable.CachedString27968()
            Me.GetTextColumn10().ReadOnly = True
            Me.GetTextColumn11().HeaderText = Localization.StringTable.CachedString27969()
            Me.GetTextColumn11().Name = Localization.StringTable.CachedString27970()
            Me.GetTextColumn11().ReadOnly = True
            Me.GetTextColumn12().DataPropertyName = Localization.StringTable.AmountFieldName()
            DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn12().DefaultCellStyle = DataGridViewCellStyle7
            Me.GetTextColumn12().HeaderText = Localization.StringTable.GetStringSlot2672()
            Me.GetTextColumn12().Name = Localization.StringTable.CachedString773()
            Me.GetTextColumn12().ReadOnly = True
            Me.GetTextColumn13().DataPropertyName = Localization.StringTable.CachedString787()
            DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn13().DefaultCellStyle = DataGridViewCellStyle8
            Me.GetTextColumn13().HeaderText = Localization.StringTable.CachedString787()
            Me.GetTextColumn13().Name = Localization.StringTable.CachedString788()
            Me.GetTextColumn13().ReadOnly = True
            Me.GetTextColumn13().Visible = False
            Me.GetTextColumn14().DataPropertyName = Localization.StringTable.GetTableString27016()
            DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn14().DefaultCellStyle = DataGridViewCellStyle9
            Me.GetTextColumn14().HeaderText = Localization.StringTable.GetTableString27016()
            Me.GetTextColumn14().Name = Localization.StringTable.CachedString27971()
            Me.GetTextColumn14().ReadOnly = True
            Me.GetTextColumn14().Visible = False
            Me.GetTextColumn15().DataPropertyName = Localization.StringTable.CachedString791()
            DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn15().DefaultCellStyle = DataGridViewCellStyle10
            Me.GetTextColumn15().HeaderText = Localization.StringTable.CachedString791()
            Me.GetTextColumn15().Name = Localization.StringTable.CachedString792()
            Me.GetTextColumn15().ReadOnly = True
            Me.GetTextColumn15().Visible = False
            Me.GetTextColumn16().DataPropertyName = Localization.StringTable.CachedString14990()
            DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.GetTextColumn16().DefaultCellStyle = DataGridViewCellStyle11
            Me.GetTextColumn16().HeaderText = Localization.StringTable.CachedString14990()
            Me.GetTextColumn16().Name = Localization.StringTable.CachedString27972()
            Me.GetTextColumn16().ReadOnly = True
            Me.GetTextColumn16().Visible = False
            Me.GetTextColumn17().DataPropertyName = Localization.StringTable.CachedString751()
            DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.GetTextColumn17().DefaultCellStyle = DataGridViewCellStyle12
            Me.GetTextColumn17().HeaderText = Localization.StringTable.CachedString751()
            Me.GetTextColumn17().Name = Localization.StringTable.CachedString752()
            Me.GetTextColumn17().ReadOnly = True
            Me.GetTextColumn17().Visible = False
            Me.GetTextColumn18().DataPropertyName = Localization.StringTable.CachedString648()
            DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn18().DefaultCellStyle = DataGridViewCellStyle13
            Me.GetTextColumn18().HeaderText = Localization.StringTable.CachedString648()
            Me.GetTextColumn18().Name = Localization.StringTable.CachedString27973()
            Me.GetTextColumn18().ReadOnly = True
            Me.GetTextColumn18().Visible = False
            Me.GetTextColumn19().DataPropertyName = Localization.StringTable.GetString13484()
            DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn19().DefaultCellStyle = DataGridViewCellStyle14
            Me.GetTextColumn19().HeaderText = Localization.StringTable.GetString13484()
            Me.GetTextColumn19().Name = Localization.StringTable.CachedString27974()
            Me.GetTextColumn19().ReadOnly = True
            Me.GetTextColumn19().Visible = False
            Me.GetTextColumn20().DataPropertyName = Localization.StringTable.CachedText1241()
            DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn20().DefaultCellStyle = DataGridViewCellStyle15
            Me.GetTextColumn20().HeaderText = Localization.StringTable.CachedText1241()
            Me.GetTextColumn20().Name = Localization.StringTable.CachedString27975()
            Me.GetTextColumn20().ReadOnly = True
            Me.GetTextColumn20().Visible = False
            Me.GetTextColumn21().DataPropertyName = Localization.StringTable.CachedString14992()
            DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn21().DefaultCellStyle = DataGridViewCellStyle16
            Me.GetTextColumn21().HeaderText = Localization.StringTable.CachedString14992()
            Me.GetTextColumn21().Name = Localization.StringTable.CachedString27976()
            Me.GetTextColumn21().ReadOnly = True
            Me.GetTextColumn21().Visible = False
            Me.GetTextColumn22().DataPropertyName = Localization.StringTable.StringAt20011()
            Me.GetTextColumn22().HeaderText = Localization.StringTable.CachedString27977()
            Me.GetTextColumn22().Name = Localization.StringTable.CachedString27978()
            Me.GetTextColumn22().ReadOnly = True
            Me.GetTextColumn22().Visible = False
            Me.GetTextColumn22().Width = 25
            Me.GetSearchBox().Location = New System.Drawing.Point(288, 401)
            Me.GetSearchBox().Name = Localization.StringTable.GetString830()
            Me.GetSearchBox().Size = New System.Drawing.Size(103, 20)
            Me.GetSearchBox().TabIndex = 2
            Me.GetDeleteButton().Image = CType(resources.GetObject(Localization.StringTable.LazyString2089()), System.Drawing.Image)
            Me.GetDeleteButton().Location = New System.Drawing.Point(442, 417)
            Me.GetDeleteButton().Name = Localization.StringTable.GetString901()
            Me.GetDeleteButton().Size = New System.Drawing.Size(56, 64)
            Me.GetDeleteButton().TabIndex = 3
            Me.GetDeleteButton().Text = Localization.StringTable.GetString902()
            Me.GetDeleteButton().TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.GetRefreshButton().Image = CType(resources.GetObject(Localization.StringTable.LazyString2092()), System.Drawing.Image)
            Me.GetRefreshButton().Location = New System.Drawing.Point(500, 417)
            Me.GetRefreshButton().Name = Localization.StringTable.GetString905()
            Me.GetRefreshButton().Size = New System.Drawing.Size(56, 64)
            Me.GetRefreshButton().TabIndex = 4
            Me.GetRefreshButton().Text = Localization.StringTable.GetString906()
            Me.GetRefreshButton().TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.GetExportButton().Image = CType(resources.GetObject(Localization.StringTable.LazyString2087()), System.Drawing.Image)
            Me.GetExportButton().Location = New System.Drawing.Point(558, 417)
            Me.GetExportButton().Name = Localization.StringTable.GetString899()
            Me.GetExportButton().Size = New System.Drawing.Size(62, 64)
            Me.GetExportButton().TabIndex = 5
            Me.GetExportButton().Text = Localization.StringTable.GetString900()
            Me.GetExportButton().TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.GetImportButton().Image = CType(resources.GetObject(Localization.StringTable.ImageResourceKey()), System.Drawing.Image)
            Me.GetImportButton().Location = New System.Drawing.Point(738, 416)
            Me.GetImportButton().Name = Localization.StringTable.StringAt6549()
            Me.GetImportButton().Size = New System.Drawing.Size(56, 64)
            Me.GetImportButton().TabIndex = 8
            Me.GetImportButton().Text = Localization.StringTable.StringAt6550()
            Me.GetImportButton().TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.GetHeaderPanel().BackColor = System.Drawing.Color.Snow
            Me.GetHeaderPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.GetHeaderPanel().Controls.Add(Me.GetToolPanel())
            Me.GetHeaderPanel().Controls.Add(Me.GetCloseButton())
            Me.GetHeaderPanel().Controls.Add(Me.GetStatusLabel())
            Me.GetHeaderPanel().Controls.Add(Me.GetFooterPanel())
            Me.GetHeaderPanel().Location = New System.Drawing.Point(157, 44)
            Me.GetHeaderPanel().Name = Localization.StringTable.CachedString27979()
            Me.GetHeaderPanel().Size = New System.Drawing.Size(597, 466)
            Me.GetHeaderPanel().TabIndex = 363
            Me.GetHeaderPanel().Visible = False
            Me.GetToolPanel().BackColor = System.Drawing.Color.Ivory
            Me.GetToolPanel().Controls.Add(Me.get_SaveButton())
            Me.GetToolPanel().Controls.Add(Me.GetNextButton())
            Me.GetToolPanel().Controls.Add(Me.GetLastButton())
            Me.GetToolPanel().Controls.Add(Me.GetApplyButton())
            Me.GetToolPanel().Controls.Add(Me.GetDetailGrid())
            Me.GetToolPanel().Location = New System.Drawing.Point(0, 29)
            Me.GetToolPanel().Name = Localization.StringTable.CachedString18303()
            Me.GetToolPanel().Size = New System.Drawing.Size(592, 330)
            Me.GetToolPanel().TabIndex = 287
            Me.get_SaveButton().BackColor = System.Drawing.Color.MintCream
            Me.get_SaveButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.get_SaveButton().FlatAppearance.BorderSize = 2
            Me.get_SaveButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_SaveButton().ForeColor = System.Drawing.Color.Maroon
            Me.get_SaveButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.get_SaveButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.get_SaveButton().Location = New System.Drawing.Point(11, 285)
            Me.get_SaveButton().Margin = New System.Windows.Forms.Padding(0)
            Me.get_SaveButton().Name = Localization.StringTable.CachedString27980()
            Me.get_SaveButton().Size = New System.Drawing.Size(137, 38)
            Me.get_SaveButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.get_SaveButton().TabIndex = 501
            Me.get_SaveButton().Text = Localization.StringTable.CachedString27981()
            Me.get_SaveButton().UseVisualStyleBackColor = False
            Me.GetNextButton().BackColor = System.Drawing.Color.White
            Me.GetNextButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetNextButton().FlatAppearance.BorderSize = 2
            Me.GetNextButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetNextButton().ForeColor = System.Drawing.Color.Black
            Me.GetNextButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetNextButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetNextButton().Location = New System.Drawing.Point(404, 285)
            Me.GetNextButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetNextButton().Name = Localization.StringTable.CachedString18306()
            Me.GetNextButton().Size = New System.Drawing.Size(88, 38)
            Me.GetNextButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetNextButton().TabIndex = 288
            Me.GetNextButton().Text = Localization.StringTable.GetString928()
            Me.GetNextButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetNextButton().UseVisualStyleBackColor = False
            Me.GetLastButton().BackColor = System.Drawing.Color.White
            Me.GetLastButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetLastButton().FlatAppearance.BorderSize = 2
            Me.GetLastButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLastButton().ForeColor = System.Drawing.Color.Black
            Me.GetLastButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetLastButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetLastButton().Location = New System.Drawing.Point(311, 285)
            Me.GetLastButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetLastButton().Name = Localization.StringTable.CachedString18307()
            Me.GetLastButton().Size = New System.Drawing.Size(88, 38)
            Me.GetLastButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetLastButton().TabIndex = 287
            Me.GetLastButton().Text = Localization.StringTable.GetString930()
            Me.GetLastButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetLastButton().UseVisualStyleBackColor = False
            Me.GetApplyButton().BackColor = System.Drawing.Color.White
            Me.GetApplyButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetApplyButton().FlatAppearance.BorderSize = 2
            Me.GetApplyButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetApplyButton().ForeColor = System.Drawing.Color.Black
            Me.GetApplyButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetApplyButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetApplyButton().Location = New System.Drawing.Point(497, 285)
            Me.GetApplyButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetApplyButton().Name = Localization.StringTable.CachedString18308()
            Me.GetApplyButton().Size = New System.Drawing.Size(88, 38)
            Me.GetApplyButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetApplyButton().TabIndex = 286
            Me.GetApplyButton().Text = Localization.StringTable.RemoveButtonText()
            Me.GetApplyButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetApplyButton().UseVisualStyleBackColor = False
            Me.GetDetailGrid().AllowUserToAddRows = False
            Me.GetDetailGrid().AllowUserToResizeRows = False
            Me.GetDetailGrid().AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
            Me.GetDetailGrid().BackgroundColor = System.Drawing.Color.White
            DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            DataGridViewCellStyle17.Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.GetDetailGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
            Me.GetDetailGrid().Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.get_ValueColumn(), Me.get_QuantityColumn(), Me.get_PriceColumn(), Me.get_TotalColumn(), Me.get_CodeColumn(), Me.get_DescriptionColumn(), Me.GetRem1Column()})
            Me.GetDetailGrid().Location = New System.Drawing.Point(11, 15)
            Me.GetDetailGrid().MultiSelect = False
            Me.GetDetailGrid().Name = Localization.StringTable.CachedString18311()
            Me.GetDetailGrid().ReadOnly = True
            Me.GetDetailGrid().RowHeadersWidth = 10
            Me.GetDetailGrid().RowTemplate.Height = 18
            Me.GetDetailGrid().Size = New System.Drawing.Size(573, 266)
            Me.GetDetailGrid().TabIndex = 103
            Me.get_ValueColumn().DataPropertyName = Localization.StringTable.ResourceString14243()
            Me.get_ValueColumn().HeaderText = Localization.StringTable.GetString942()
            Me.get_ValueColumn().Name = Localization.StringTable.CachedString27982()
            Me.get_ValueColumn().ReadOnly = True
            Me.get_ValueColumn().Width = 300
            DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.get_QuantityColumn().DefaultCellStyle = DataGridViewCellStyle18
            Me.get_QuantityColumn().HeaderText = Localization.StringTable.AmountCaption()
            Me.get_QuantityColumn().Name = Localization.StringTable.LookupString23354()
            Me.get_QuantityColumn().ReadOnly = True
            Me.get_QuantityColumn().SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.get_PriceColumn().HeaderText = Localization.StringTable.CachedString27983()
            Me.get_PriceColumn().Name = Localization.StringTable.CachedString27984()
            Me.get_PriceColumn().ReadOnly = True
            Me.get_PriceColumn().Visible = False
            Me.get_TotalColumn().HeaderText = Localization.StringTable.CachedString27985()
            Me.get_TotalColumn().Name = Localization.StringTable.CachedString27986()
            Me.get_TotalColumn().ReadOnly = True
            Me.get_TotalColumn().Visible = False
            Me.get_CodeColumn().HeaderText = Localization.StringTable.TypeCaption()
            Me.get_CodeColumn().Name = Localization.StringTable.CachedString27987()
            Me.get_CodeColumn().ReadOnly = True
            Me.get_DescriptionColumn().HeaderText = Localization.StringTable.StringEntry11012()
            Me.get_DescriptionColumn().Name = Localization.StringTable.CachedString26196()
            Me.get_DescriptionColumn().ReadOnly = True
            Me.get_DescriptionColumn().Visible = False
            Me.GetCloseButton().BackColor = System.Drawing.Color.White
            Me.GetCloseButton().BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.GetCloseButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetCloseButton().FlatAppearance.BorderSize = 0
            Me.GetCloseButton().FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetCloseButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetCloseButton().ForeColor = System.Drawing.Color.Red
            Me.GetCloseButton().Location = New System.Drawing.Point(566, 1)
            Me.GetCloseButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetCloseButton().Name = Localization.StringTable.CachedString18317()
            Me.GetCloseButton().Size = New System.Drawing.Size(26, 25)
            Me.GetCloseButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetCloseButton().TabIndex = 105
            Me.GetCloseButton().TabStop = False
            Me.GetCloseButton().Text = Localization.StringTable.CloseButtonText()
            Me.GetCloseButton().UseVisualStyleBackColor = False
            Me.GetStatusLabel().BackColor = System.Drawing.Color.WhiteSmoke
            Me.GetStatusLabel().Dock = System.Windows.Forms.DockStyle.Top
            Me.GetStatusLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetStatusLabel().ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.GetStatusLabel().Location = New System.Drawing.Point(0, 0)
            Me.GetStatusLabel().Name = Localization.StringTable.CachedString18318()
            Me.GetStatusLabel().Size = New System.Drawing.Size(595, 27)
            Me.GetStatusLabel().TabIndex = 104
            Me.GetStatusLabel().Text = Localization.StringTable.PanelTitleText()
            Me.GetStatusLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetFooterPanel().BackColor = System.Drawing.Color.White
            Me.GetFooterPanel().Controls.Add(Me.GetRemarkTextBox())
            Me.GetFooterPanel().Controls.Add(Me.GetLabel12Label())
            Me.GetFooterPanel().Controls.Add(Me.GetStylishButton1())
            Me.GetFooterPanel().Controls.Add(Me.GetTextbox1())
            Me.GetFooterPanel().Controls.Add(Me.get_TitleLabel())
            Me.GetFooterPanel().Controls.Add(Me.get_HeaderLabel())
            Me.GetFooterPanel().Controls.Add(Me.GetCountLabel())
            Me.GetFooterPanel().Controls.Add(Me.GetLimitLabel())
            Me.GetFooterPanel().Controls.Add(Me.GetLimitBox())
            Me.GetFooterPanel().Controls.Add(Me.GetFirstButton())
            Me.GetFooterPanel().Controls.Add(Me.GetPrevButton())
            Me.GetFooterPanel().Enabled = False
            Me.GetFooterPanel().Location = New System.Drawing.Point(0, 358)
            Me.GetFooterPanel().Name = Localization.StringTable.CachedString18293()
            Me.GetFooterPanel().Size = New System.Drawing.Size(592, 103)
            Me.GetFooterPanel().TabIndex = 286
            Me.GetStylishButton1().BackColor = System.Drawing.Color.White
            Me.GetStylishButton1().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetStylishButton1().FlatAppearance.BorderSize = 2
            Me.GetStylishButton1().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetStylishButton1().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetStylishButton1().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetStylishButton1().Location = New System.Drawing.Point(524, 7)
            Me.GetStylishButton1().Margin = New System.Windows.Forms.Padding(0)
            Me.GetStylishButton1().Name = Localization.StringTable.CachedString27988()
            Me.GetStylishButton1().Size = New System.Drawing.Size(36, 21)
            Me.GetStylishButton1().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetStylishButton1().TabIndex = 559
            Me.GetStylishButton1().TabStop = False
            Me.GetStylishButton1().Text = Localization.StringTable.CachedString534()
            Me.GetStylishButton1().UseVisualStyleBackColor = False
            Me.GetTextbox1().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetTextbox1().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTextbox1().ActiveForeColor = System.Drawing.Color.Black
            Me.GetTextbox1().AllowHelp = False
            Me.GetTextbox1().AllowsNegative = False
            Me.GetTextbox1().AllowsSpaces = True
            Me.GetTextbox1().AllowType = False
            Me.GetTextbox1().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetTextbox1().BackColor = System.Drawing.Color.White
            Me.GetTextbox1().CharCase = True
            Me.GetTextbox1().conStr = Nothing
            Me.GetTextbox1().DecimalsPlaces = CType(0, Short)
            Me.GetTextbox1().EnableHelpButton = False
            Me.GetTextbox1().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetTextbox1().ForeColor = System.Drawing.Color.Black
            Me.GetTextbox1().HasParentCntrl = True
            Me.GetTextbox1().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetTextbox1().HelpImage = Nothing
            Me.GetTextbox1().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetTextbox1().InActiveBackColor = System.Drawing.Color.White
            Me.GetTextbox1().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetTextbox1().InActiveForeColor = System.Drawing.Color.Black
            Me.GetTextbox1().Location = New System.Drawing.Point(104, 7)
            Me.GetTextbox1().MaxValue = 999999999999999.0R
            Me.GetTextbox1().MinValue = 0.0R
            Me.GetTextbox1().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.GetTextbox1().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetTextbox1().Name = Localization.StringTable.CachedString27989()
            Me.GetTextbox1().OpenHelpUp = False
            Me.GetTextbox1().PinCode = False
            Me.GetTextbox1().ReadOnly = True
            Me.GetTextbox1().Size = New System.Drawing.Size(417, 20)
            Me.GetTextbox1().TabIndex = 1
            Me.GetTextbox1().TableName = Localization.StringTable.BlankText()
            Me.get_TitleLabel().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.get_TitleLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_TitleLabel().Location = New System.Drawing.Point(418, 32)
            Me.get_TitleLabel().Name = Localization.StringTable.CachedString27990()
            Me.get_TitleLabel().Size = New System.Drawing.Size(103, 21)
            Me.get_TitleLabel().TabIndex = 320
            Me.get_TitleLabel().Text = Localization.StringTable.ZeroAmountText()
            Me.get_TitleLabel().TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.get_HeaderLabel().AutoSize = True
            Me.get_HeaderLabel().BackColor = System.Drawing.Color.Transparent
            Me.get_HeaderLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_HeaderLabel().Location = New System.Drawing.Point(308, 35)
            Me.get_HeaderLabel().Name = Localization.StringTable.CachedString606()
            Me.get_HeaderLabel().Size = New System.Drawing.Size(96, 15)
            Me.get_HeaderLabel().TabIndex = 319
            Me.get_HeaderLabel().Text = Localization.StringTable.LookupString17173()
            Me.GetCountLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetCountLabel().Location = New System.Drawing.Point(53, 9)
            Me.GetCountLabel().Name = Localization.StringTable.NameLabelName()
            Me.GetCountLabel().Size = New System.Drawing.Size(50, 16)
            Me.GetCountLabel().TabIndex = 318
            Me.GetCountLabel().Text = Localization.StringTable.GetString942()
            Me.GetCountLabel().TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.GetLimitLabel().BackColor = System.Drawing.Color.Transparent
            Me.GetLimitLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLimitLabel().Location = New System.Drawing.Point(54, 34)
            Me.GetLimitLabel().Name = Localization.StringTable.AmountLabelName()
            Me.GetLimitLabel().Size = New System.Drawing.Size(49, 16)
            Me.GetLimitLabel().TabIndex = 317
            Me.GetLimitLabel().Text = Localization.StringTable.AmountCaption()
            Me.GetLimitLabel().TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.GetLimitBox().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetLimitBox().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetLimitBox().ActiveForeColor = System.Drawing.Color.Black
            Me.GetLimitBox().AllowHelp = False
            Me.GetLimitBox().AllowsNegative = False
            Me.GetLimitBox().AllowsSpaces = True
            Me.GetLimitBox().AllowType = False
            Me.GetLimitBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetLimitBox().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.GetLimitBox().CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.GetLimitBox().CharCase = False
            Me.GetLimitBox().conStr = Nothing
            Me.GetLimitBox().DecimalsPlaces = CType(2, Short)
            Me.GetLimitBox().EnableHelpButton = False
            Me.GetLimitBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLimitBox().ForeColor = System.Drawing.Color.Black
            Me.GetLimitBox().HasParentCntrl = True
            Me.GetLimitBox().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetLimitBox().HelpImage = Nothing
            Me.GetLimitBox().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetLimitBox().InActiveBackColor = System.Drawing.Color.White
            Me.GetLimitBox().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetLimitBox().InActiveForeColor = System.Drawing.Color.Black
            Me.GetLimitBox().Location = New System.Drawing.Point(104, 32)
            Me.GetLimitBox().MaxValue = 999999999999999.0R
            Me.GetLimitBox().MinValue = 0.0R
            Me.GetLimitBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numerals
            Me.GetLimitBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetLimitBox().Name = Localization.StringTable.GetString23620()
            Me.GetLimitBox().OpenHelpUp = False
            Me.GetLimitBox().PinCode = False
            Me.GetLimitBox().Size = New System.Drawing.Size(102, 21)
            Me.GetLimitBox().TabIndex = 2
            Me.GetLimitBox().TableName = Localization.StringTable.BlankText()
            Me.GetLimitBox().Text = Localization.StringTable.ZeroAmountText()
            Me.GetLimitBox().TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.GetFirstButton().BackColor = System.Drawing.Color.White
            Me.GetFirstButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetFirstButton().FlatAppearance.BorderSize = 2
            Me.GetFirstButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetFirstButton().ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.GetFirstButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetFirstButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetFirstButton().Location = New System.Drawing.Point(9, 75)
            Me.GetFirstButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetFirstButton().Name = Localization.StringTable.CachedString18299()
            Me.GetFirstButton().Size = New System.Drawing.Size(39, 24)
            Me.GetFirstButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetFirstButton().TabIndex = 5
            Me.GetFirstButton().Text = Localization.StringTable.BackButtonText()
            Me.GetFirstButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetFirstButton().UseVisualStyleBackColor = False
            Me.GetPrevButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetPrevButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.GetPrevButton().FlatAppearance.BorderSize = 2
            Me.GetPrevButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetPrevButton().ForeColor = System.Drawing.Color.Black
            Me.GetPrevButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.GetPrevButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.GetPrevButton().Location = New System.Drawing.Point(532, 60)
            Me.GetPrevButton().Margin = New System.Windows.Forms.Padding(0)
            Me.GetPrevButton().Name = Localization.StringTable.CachedString18301()
            Me.GetPrevButton().Size = New System.Drawing.Size(53, 37)
            Me.GetPrevButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetPrevButton().TabIndex = 4
            Me.GetPrevButton().Text = Localization.StringTable.CachedString27991()
            Me.GetPrevButton().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetPrevButton().UseMnemonic = False
            Me.GetPrevButton().UseVisualStyleBackColor = False
            Me.get_ListPanel().BackColor = System.Drawing.Color.LavenderBlush
            Me.get_ListPanel().BtnQry = Me.get_CancelButton()
            Me.get_ListPanel().Controls.Add(Me.get_CancelButton())
            Me.get_ListPanel().Controls.Add(Me.get_ActiveCheck())
            Me.get_ListPanel().Controls.Add(Me.get_TypeCombo())
            Me.get_ListPanel().Controls.Add(Me.get_UnitLabel())
            Me.get_ListPanel().Controls.Add(Me.get_EnableCheck())
            Me.get_ListPanel().Controls.Add(Me.get_SearchBox())
            Me.get_ListPanel().Controls.Add(Me.get_InfoLabel())
            Me.get_ListPanel().Controls.Add(Me.get_CaptionLabel())
            Me.get_ListPanel().Controls.Add(Me.get_SearchButton())
            Me.get_ListPanel().Controls.Add(Me.get_ItemsGrid())
            Me.get_ListPanel().DbFieldNames = Nothing
            Me.get_ListPanel().DbPassword = Localization.StringTable.BlankText()
            Me.get_ListPanel().DbSourceFile = Localization.StringTable.CachedString27992()
            Me.get_ListPanel().DbSourceType = mySWTOOL.melraRel.DbSrcTy.EMBEDED_DB
            Me.get_ListPanel().DbTableName = Localization.StringTable.ListTableName()
            Me.get_ListPanel().DesignChngOn = False
            Me.get_ListPanel().DGrdLst = Me.get_ItemsGrid()
            Me.get_ListPanel().Location = New System.Drawing.Point(157, 44)
            Me.get_ListPanel().Name = Localization.StringTable.CachedString27993()
            Me.get_ListPanel().SetDbFldToQry = False
            Me.get_ListPanel().Size = New System.Drawing.Size(596, 466)
            Me.get_ListPanel().TabIndex = 502
            Me.get_ListPanel().TxtSearch = Me.get_SearchBox()
            Me.get_ListPanel().Visible = False
            Me.get_CancelButton().BackColor = System.Drawing.Color.White
            Me.get_CancelButton().Location = New System.Drawing.Point(455, 422)
            Me.get_CancelButton().Name = Localization.StringTable.CachedString27994()
            Me.get_CancelButton().Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
            Me.get_CancelButton().Size = New System.Drawing.Size(45, 37)
            Me.get_CancelButton().TabIndex = 587
            Me.get_CancelButton().Text = Localization.StringTable.CachedString693()
            Me.get_CancelButton().TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.get_CancelButton().UseVisualStyleBackColor = False
            Me.get_ActiveCheck().AutoSize = True
            Me.get_ActiveCheck().Location = New System.Drawing.Point(333, 433)
            Me.get_ActiveCheck().Name = Localization.StringTable.CachedString27995()
            Me.get_ActiveCheck().Size = New System.Drawing.Size(116, 17)
            Me.get_ActiveCheck().TabIndex = 586
            Me.get_ActiveCheck().Text = Localization.StringTable.CachedString27996()
            Me.get_ActiveCheck().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.get_ActiveCheck().UseVisualStyleBackColor = True
            Me.get_TypeCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.get_TypeCombo().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_TypeCombo().FormattingEnabled = True
            Me.get_TypeCombo().Items.AddRange(New Object() {Localization.StringTable.AllCaption(), Localization.StringTable.GetString837(), Localization.StringTable.CachedString531(), Localization.StringTable.RowCountItem3(), Localization.StringTable.GetString838(), Localization.StringTable.GetString839(), Localization.StringTable.GetString840(), Localization.StringTable.GetString841(), Localization.StringTable.GetString842(), Localization.StringTable.GetString843(), Localization.StringTable.GetString844(), Localization.StringTable.GetString845(), Localization.StringTable.GetString846(), Localization.StringTable.GetString847(), Localization.StringTable.GetString848(), Localization.StringTable.GetString849(), Localization.StringTable.RowCountItem17(), Localization.StringTable.RowCountItem18(), Localization.StringTable.GetString850(), Localization.StringTable.GetString851(), Localization.StringTable.GetString852(), Localization.StringTable.GetString853(), Localization.StringTable.GetString854()})
            Me.get_TypeCombo().Location = New System.Drawing.Point(217, 429)
            Me.get_TypeCombo().Name = Localization.StringTable.GetString855()
            Me.get_TypeCombo().Size = New System.Drawing.Size(109, 22)
            Me.get_TypeCombo().TabIndex = 584
            Me.get_UnitLabel().AutoSize = True
            Me.get_UnitLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_UnitLabel().Location = New System.Drawing.Point(158, 433)
            Me.get_UnitLabel().Name = Localization.StringTable.GetString856()
            Me.get_UnitLabel().Size = New System.Drawing.Size(56, 15)
            Me.get_UnitLabel().TabIndex = 585
            Me.get_UnitLabel().Text = Localization.StringTable.GetString857()
            Me.get_EnableCheck().AutoSize = True
            Me.get_EnableCheck().Location = New System.Drawing.Point(12, 11)
            Me.get_EnableCheck().Name = Localization.StringTable.GetString833()
            Me.get_EnableCheck().Size = New System.Drawing.Size(70, 17)
            Me.get_EnableCheck().TabIndex = 583
            Me.get_EnableCheck().Text = Localization.StringTable.GetString834()
            Me.get_EnableCheck().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.get_EnableCheck().UseVisualStyleBackColor = True
            Me.get_SearchBox().Location = New System.Drawing.Point(55, 431)
            Me.get_SearchBox().Name = Localization.StringTable.CachedText6111()
            Me.get_SearchBox().Size = New System.Drawing.Size(100, 20)
            Me.get_SearchBox().TabIndex = 582
            Me.get_InfoLabel().AutoSize = True
            Me.get_InfoLabel().Location = New System.Drawing.Point(12, 434)
            Me.get_InfoLabel().Name = Localization.StringTable.SearchLabelName()
            Me.get_InfoLabel().Size = New System.Drawing.Size(41, 13)
            Me.get_InfoLabel().TabIndex = 581
            Me.get_InfoLabel().Text = Localization.StringTable.GetString832()
            Me.get_CaptionLabel().BackColor = System.Drawing.Color.Transparent
            Me.get_CaptionLabel().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_CaptionLabel().Location = New System.Drawing.Point(12, 12)
            Me.get_CaptionLabel().Name = Localization.StringTable.CachedString523()
            Me.get_CaptionLabel().Size = New System.Drawing.Size(573, 15)
            Me.get_CaptionLabel().TabIndex = 580
            Me.get_CaptionLabel().Text = Localization.StringTable.CachedString27997()
            Me.get_CaptionLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.get_SearchButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.get_SearchButton().Location = New System.Drawing.Point(510, 422)
            Me.get_SearchButton().Name = Localization.StringTable.LookupString23306()
            Me.get_SearchButton().Size = New System.Drawing.Size(75, 37)
            Me.get_SearchButton().TabIndex = 9
            Me.get_SearchButton().Text = Localization.StringTable.LazyString2117()
            Me.get_SearchButton().UseVisualStyleBackColor = False
            Me.get_ItemsGrid().AllowUserToAddRows = False
            Me.get_ItemsGrid().AllowUserToResizeRows = False
            Me.get_ItemsGrid().BackgroundColor = System.Drawing.Color.WhiteSmoke
            Me.get_ItemsGrid().ColumnHeadersHeight = 25
            Me.get_ItemsGrid().Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.get_SelectColumn(), Me.get_NameColumn(), Me.get_AmountColumn(), Me.get_DateColumn(), Me.get_RemarksColumn(), Me.get_TaxColumn(), Me.get_StatusColumn()})
            Me.get_ItemsGrid().Location = New System.Drawing.Point(12, 34)
            Me.get_ItemsGrid().MultiSelect = False
            Me.get_ItemsGrid().Name = Localization.StringTable.CachedString27998()
            Me.get_ItemsGrid().RowHeadersWidth = 10
            Me.get_ItemsGrid().Size = New System.Drawing.Size(573, 383)
            Me.get_ItemsGrid().TabIndex = 0
            Me.get_SelectColumn().DataPropertyName = Localization.StringTable.LazyString2231()
            Me.get_SelectColumn().HeaderText = Localization.StringTable.CachedText1437()
            Me.get_SelectColumn().Name = Localization.StringTable.StringAt6430()
            Me.get_SelectColumn().Resizable = System.Windows.Forms.DataGridViewTriState.[True]
            Me.get_SelectColumn().SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
            Me.get_SelectColumn().Width = 50
            Me.get_NameColumn().DataPropertyName = Localization.StringTable.NameFieldName()
            Me.get_NameColumn().HeaderText = Localization.StringTable.GetString942()
            Me.get_NameColumn().Name = Localization.StringTable.CachedString729()
            Me.get_NameColumn().ReadOnly = True
            Me.get_NameColumn().Width = 200
            Me.get_AmountColumn().DataPropertyName = Localization.StringTable.BalanceFieldName()
            DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.get_AmountColumn().DefaultCellStyle = DataGridViewCellStyle19
            Me.get_AmountColumn().HeaderText = Localization.StringTable.LookupString17173()
            Me.get_AmountColumn().Name = Localization.StringTable.CachedString27999()
            Me.get_AmountColumn().ReadOnly = True
            DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.get_DateColumn().DefaultCellStyle = DataGridViewCellStyle20
            Me.get_DateColumn().HeaderText = Localization.StringTable.AmountCaption()
            Me.get_DateColumn().Name = Localization.StringTable.CachedString28000()
            Me.get_RemarksColumn().DataPropertyName = Localization.StringTable.TypeFieldName()
            Me.get_RemarksColumn().HeaderText = Localization.StringTable.TypeCaption()
            Me.get_RemarksColumn().Name = Localization.StringTable.CachedString754()
            Me.get_RemarksColumn().ReadOnly = True
            Me.get_TaxColumn().DataPropertyName = Localization.StringTable.CodeFieldName()
            Me.get_TaxColumn().HeaderText = Localization.StringTable.GetString953()
            Me.get_TaxColumn().Name = Localization.StringTable.GetString970()
            Me.get_TaxColumn().ReadOnly = True
            Me.get_TaxColumn().Resizable = System.Windows.Forms.DataGridViewTriState.[True]
            Me.get_TaxColumn().SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.get_TaxColumn().Visible = False
            Me.get_StatusColumn().DataPropertyName = Localization.StringTable.AmountFieldName()
            DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.get_StatusColumn().DefaultCellStyle = DataGridViewCellStyle21
            Me.get_StatusColumn().HeaderText = Localization.StringTable.GetStringSlot2672()
            Me.get_StatusColumn().Name = Localization.StringTable.CachedString28001()
            Me.get_StatusColumn().ReadOnly = True
            Me.get_StatusColumn().Visible = False
            Me.get_StatusColumn().Width = 5
            Me.get_FilterPanel().BackColor = System.Drawing.Color.WhiteSmoke
            Me.get_FilterPanel().BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.get_FilterPanel().Controls.Add(Me.GetRefBalButton())
            Me.get_FilterPanel().Controls.Add(Me.GetLabel3())
            Me.get_FilterPanel().Controls.Add(Me.GetLabel2())
            Me.get_FilterPanel().Controls.Add(Me.get_RecordsGrid())
            Me.get_FilterPanel().Controls.Add(Me.get_PrintButton())
            Me.get_FilterPanel().Controls.Add(Me.get_ExportButton())
            Me.get_FilterPanel().Controls.Add(Me.get_CategoryCombo())
            Me.get_FilterPanel().Controls.Add(Me.get_EditButton())
            Me.get_FilterPanel().Controls.Add(Me.get_NotesBox())
            Me.get_FilterPanel().Controls.Add(Me.GetLabel1())
            Me.get_FilterPanel().Controls.Add(Me.GetButton1())
            Me.get_FilterPanel().Controls.Add(Me.GetButton2())
            Me.get_FilterPanel().DbFieldNames = Nothing
            Me.get_FilterPanel().DbPassword = Localization.StringTable.BlankText()
            Me.get_FilterPanel().DbSourceFile = Localization.StringTable.DatabaseFile()
            Me.get_FilterPanel().DbSourceType = mySWTOOL.melraRel.DbSrcTy.EMBEDED_DB
            Me.get_FilterPanel().DbTableName = Localization.StringTable.TableCaption()
            Me.get_FilterPanel().DesignChngOn = False
            Me.get_FilterPanel().DGrdLst = Me.get_RecordsGrid()
            Me.get_FilterPanel().Location = New System.Drawing.Point(265, 36)
            Me.get_FilterPanel().Name = Localization.StringTable.GetString960()
            Me.get_FilterPanel().SetDbFldToQry = False
            Me.get_FilterPanel().Size = New System.Drawing.Size(535, 479)
            Me.get_FilterPanel().TabIndex = 1008
            Me.get_FilterPanel().TxtSearch = Me.get_NotesBox()
            Me.get_FilterPanel().Visible = False
            Me.GetRefBalButton().BackColor = System.Drawing.Color.Honeydew
            Me.GetRefBalButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRefBalButton().Location = New System.Drawing.Point(469, 430)
            Me.GetRefBalButton().Name = Localization.StringTable.GetString961()
            Me.GetRefBalButton().Size = New System.Drawing.Size(58, 44)
            Me.GetRefBalButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.GetRefBalButton().TabIndex = 572
            Me.GetRefBalButton().Text = Localization.StringTable.GetString962()
            Me.GetRefBalButton().UseVisualStyleBackColor = False
            Me.GetLabel3().AutoSize = True
            Me.GetLabel3().Location = New System.Drawing.Point(317, 438)
            Me.GetLabel3().Name = Localization.StringTable.CachedString401()
            Me.GetLabel3().Size = New System.Drawing.Size(31, 13)
            Me.GetLabel3().TabIndex = 571
            Me.GetLabel3().Text = Localization.StringTable.TypeCaption()
            Me.GetLabel2().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetLabel2().Dock = System.Windows.Forms.DockStyle.Top
            Me.GetLabel2().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel2().ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.GetLabel2().Location = New System.Drawing.Point(0, 0)
            Me.GetLabel2().Name = Localization.StringTable.CachedString28002()
            Me.GetLabel2().Size = New System.Drawing.Size(533, 20)
            Me.GetLabel2().TabIndex = 570
            Me.GetLabel2().Text = Localization.StringTable.CachedString28003()
            Me.GetLabel2().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.get_RecordsGrid().AllowUserToAddRows = False
            Me.get_RecordsGrid().AllowUserToResizeRows = False
            Me.get_RecordsGrid().BackgroundColor = System.Drawing.Color.White
            DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle22.Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.get_RecordsGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
            Me.get_RecordsGrid().ColumnHeadersHeight = 25
            Me.get_RecordsGrid().Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetTextColumn23(), Me.GetTextColumn24(), Me.GetTextColumn25(), Me.GetTextColumn26(), Me.GetTextColumn27(), Me.GetTextColumn28(), Me.GetTextColumn29(), Me.GetTextColumn30()})
            DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle23.Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.get_RecordsGrid().DefaultCellStyle = DataGridViewCellStyle23
            Me.get_RecordsGrid().Location = New System.Drawing.Point(-1, 19)
            Me.get_RecordsGrid().MultiSelect = False
            Me.get_RecordsGrid().Name = Localization.StringTable.GetString968()
            Me.get_RecordsGrid().ReadOnly = True
            Me.get_RecordsGrid().RowHeadersVisible = False
            Me.get_RecordsGrid().RowHeadersWidth = 10
            DataGridViewCellStyle24.Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_RecordsGrid().RowsDefaultCellStyle = DataGridViewCellStyle24
            Me.get_RecordsGrid().Size = New System.Drawing.Size(535, 409)
            Me.get_RecordsGrid().TabIndex = 6
            Me.GetTextColumn23().DataPropertyName = Localization.StringTable.NameFieldName()
            DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.GetTextColumn23().DefaultCellStyle = DataGridViewCellStyle25
            Me.GetTextColumn23().HeaderText = Localization.StringTable.GetString942()
            Me.GetTextColumn23().Name = Localization.StringTable.GetString969()
            Me.GetTextColumn23().ReadOnly = True
            Me.GetTextColumn23().Resizable = System.Windows.Forms.DataGridViewTriState.[True]
            Me.GetTextColumn23().Width = 220
            Me.GetTextColumn24().DataPropertyName = Localization.StringTable.CodeFieldName()
            Me.GetTextColumn24().HeaderText = Localization.StringTable.GetString953()
            Me.GetTextColumn24().Name = Localization.StringTable.CachedString28004()
            Me.GetTextColumn24().ReadOnly = True
            Me.GetTextColumn24().Visible = False
            Me.GetTextColumn25().DataPropertyName = Localization.StringTable.TypeFieldName()
            Me.GetTextColumn25().HeaderText = Localization.StringTable.TypeCaption()
            Me.GetTextColumn25().Name = Localization.StringTable.GetString971()
            Me.GetTextColumn25().ReadOnly = True
            Me.GetTextColumn25().Width = 70
            Me.GetTextColumn26().DataPropertyName = Localization.StringTable.GetString972()
            Me.GetTextColumn26().HeaderText = Localization.StringTable.GetString973()
            Me.GetTextColumn26().Name = Localization.StringTable.GetString974()
            Me.GetTextColumn26().ReadOnly = True
            Me.GetTextColumn26().Width = 130
            Me.GetTextColumn27().DataPropertyName = Localization.StringTable.BalanceFieldName()
            DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn27().DefaultCellStyle = DataGridViewCellStyle26
            Me.GetTextColumn27().HeaderText = Localization.StringTable.TableCaption()
            Me.GetTextColumn27().Name = Localization.StringTable.GetString975()
            Me.GetTextColumn27().ReadOnly = True
            Me.GetTextColumn28().DataPropertyName = Localization.StringTable.GetString976()
            Me.GetTextColumn28().HeaderText = Localization.StringTable.ColumnCaption28()
            Me.GetTextColumn28().Name = Localization.StringTable.GetString977()
            Me.GetTextColumn28().ReadOnly = True
            Me.GetTextColumn29().DataPropertyName = Localization.StringTable.GetString978()
            Me.GetTextColumn29().HeaderText = Localization.StringTable.ColumnCaption29()
            Me.GetTextColumn29().Name = Localization.StringTable.GetString979()
            Me.GetTextColumn29().ReadOnly = True
            Me.GetTextColumn30().DataPropertyName = Localization.StringTable.AmountFieldName()
            DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.GetTextColumn30().DefaultCellStyle = DataGridViewCellStyle27
            Me.GetTextColumn30().HeaderText = Localization.StringTable.ColumnCaption30()
            Me.GetTextColumn30().Name = Localization.StringTable.GetString980()
            Me.GetTextColumn30().ReadOnly = True
            Me.GetTextColumn30().Visible = False
            Me.GetTextColumn30().Width = 56
            Me.get_PrintButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.get_PrintButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_PrintButton().Location = New System.Drawing.Point(278, 452)
            Me.get_PrintButton().Name = Localization.StringTable.GetString964()
            Me.get_PrintButton().Size = New System.Drawing.Size(33, 22)
            Me.get_PrintButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.get_PrintButton().TabIndex = 569
            Me.get_PrintButton().Text = Localization.StringTable.AllCaption()
            Me.get_PrintButton().UseVisualStyleBackColor = False
            Me.get_ExportButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.get_ExportButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_ExportButton().Location = New System.Drawing.Point(225, 452)
            Me.get_ExportButton().Name = Localization.StringTable.GetString965()
            Me.get_ExportButton().Size = New System.Drawing.Size(51, 22)
            Me.get_ExportButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.get_ExportButton().TabIndex = 568
            Me.get_ExportButton().Text = Localization.StringTable.GetString966()
            Me.get_ExportButton().UseVisualStyleBackColor = False
            Me.get_CategoryCombo().DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.get_CategoryCombo().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_CategoryCombo().FormattingEnabled = True
            Me.get_CategoryCombo().Items.AddRange(New Object() {Localization.StringTable.AllCaption(), Localization.StringTable.GetString837(), Localization.StringTable.CachedString531(), Localization.StringTable.RowCountItem3(), Localization.StringTable.GetString838(), Localization.StringTable.GetString839(), Localization.StringTable.GetString840(), Localization.StringTable.GetString841(), Localization.StringTable.GetString842(), Localization.StringTable.GetString843(), Localization.StringTable.GetString844(), Localization.StringTable.GetString845(), Localization.StringTable.GetString846(), Localization.StringTable.GetString847(), Localization.StringTable.GetString848(), Localization.StringTable.GetString849(), Localization.StringTable.RowCountItem17(), Localization.StringTable.RowCountItem18(), Localization.StringTable.GetString850(), Localization.StringTable.GetString851(), Localization.StringTable.GetString852(), Localization.StringTable.GetString853(), Localization.StringTable.GetString854()})
            Me.get_CategoryCombo().Location = New System.Drawing.Point(320, 452)
            Me.get_CategoryCombo().Name = Localization.StringTable.CachedString28005()
            Me.get_CategoryCombo().Size = New System.Drawing.Size(87, 22)
            Me.get_CategoryCombo().TabIndex = 567
            Me.get_EditButton().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.get_EditButton().BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.get_EditButton().FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.get_EditButton().FlatAppearance.BorderSize = 2
            Me.get_EditButton().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.get_EditButton().ForeColor = System.Drawing.Color.Black
            Me.get_EditButton().ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.get_EditButton().ImageKey = Localization.StringTable.ButtonImageKey()
            Me.get_EditButton().Location = New System.Drawing.Point(1, 453)
            Me.get_EditButton().Margin = New System.Windows.Forms.Padding(0)
            Me.get_EditButton().Name = Localization.StringTable.GetString981()
            Me.get_EditButton().Size = New System.Drawing.Size(41, 21)
            Me.get_EditButton().Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.left_Top
            Me.get_EditButton().TabIndex = 114
            Me.get_EditButton().Text = Localization.StringTable.BackButtonText()
            Me.get_EditButton().UseVisualStyleBackColor = False
            Me.get_NotesBox().Location = New System.Drawing.Point(108, 453)
            Me.get_NotesBox().Name = Localization.StringTable.GetString982()
            Me.get_NotesBox().Size = New System.Drawing.Size(115, 20)
            Me.get_NotesBox().TabIndex = 113
            Me.GetLabel1().AutoSize = True
            Me.GetLabel1().Location = New System.Drawing.Point(111, 438)
            Me.GetLabel1().Name = Localization.StringTable.GetString983()
            Me.GetLabel1().Size = New System.Drawing.Size(41, 13)
            Me.GetLabel1().TabIndex = 112
            Me.GetLabel1().Text = Localization.StringTable.GetString832()
            Me.GetButton1().BackColor = System.Drawing.Color.White
            Me.GetButton1().Location = New System.Drawing.Point(415, 430)
            Me.GetButton1().Name = Localization.StringTable.GetString984()
            Me.GetButton1().Size = New System.Drawing.Size(48, 21)
            Me.GetButton1().TabIndex = 110
            Me.GetButton1().Text = Localization.StringTable.GetString930()
            Me.GetButton1().UseVisualStyleBackColor = False
            Me.GetButton2().BackColor = System.Drawing.Color.White
            Me.GetButton2().Location = New System.Drawing.Point(415, 453)
            Me.GetButton2().Name = Localization.StringTable.GetString985()
            Me.GetButton2().Size = New System.Drawing.Size(48, 21)
            Me.GetButton2().TabIndex = 111
            Me.GetButton2().Text = Localization.StringTable.GetString928()
            Me.GetButton2().UseVisualStyleBackColor = False
            Me.GetULed1Button().BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetULed1Button().FlatAppearance.BorderSize = 0
            Me.GetULed1Button().FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.GetULed1Button().Font = New System.Drawing.Font(Localization.StringTable.FontFamily1(), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetULed1Button().ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetULed1Button().Location = New System.Drawing.Point(7, 5)
            Me.GetULed1Button().Name = Localization.StringTable.GetString998()
            Me.GetULed1Button().Size = New System.Drawing.Size(94, 22)
            Me.GetULed1Button().TabIndex = 1009
            Me.GetULed1Button().TabStop = False
            Me.GetULed1Button().Text = Localization.StringTable.GetString999()
            Me.GetULed1Button().TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetULed1Button().UseVisualStyleBackColor = False
            Me.GetULed1Button().Visible = False
            Me.GetRem1Column().HeaderText = Localization.StringTable.RemarkCaption()
            Me.GetRem1Column().Name = Localization.StringTable.CachedString28006()
            Me.GetRem1Column().ReadOnly = True
            Me.GetLabel12Label().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel12Label().Location = New System.Drawing.Point(52, 60)
            Me.GetLabel12Label().Name = Localization.StringTable.CachedString400()
            Me.GetLabel12Label().Size = New System.Drawing.Size(51, 16)
            Me.GetLabel12Label().TabIndex = 561
            Me.GetLabel12Label().Text = Localization.StringTable.RemarkCaption()
            Me.GetLabel12Label().TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.GetRemarkTextBox().ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetRemarkTextBox().ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetRemarkTextBox().ActiveForeColor = System.Drawing.Color.Black
            Me.GetRemarkTextBox().AllowHelp = False
            Me.GetRemarkTextBox().AllowsNegative = False
            Me.GetRemarkTextBox().AllowsSpaces = True
            Me.GetRemarkTextBox().AllowType = False
            Me.GetRemarkTextBox().AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Any
            Me.GetRemarkTextBox().CharCase = True
            Me.GetRemarkTextBox().conStr = Nothing
            Me.GetRemarkTextBox().DecimalsPlaces = CType(0, Short)
            Me.GetRemarkTextBox().EnableHelpButton = False
            Me.GetRemarkTextBox().Font = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRemarkTextBox().ForeColor = System.Drawing.Color.Black
            Me.GetRemarkTextBox().HasParentCntrl = True
            Me.GetRemarkTextBox().HelpFieldName = Localization.StringTable.BlankText()
            Me.GetRemarkTextBox().HelpImage = Nothing
            Me.GetRemarkTextBox().HelpKeyField = Localization.StringTable.BlankText()
            Me.GetRemarkTextBox().InActiveBackColor = System.Drawing.Color.White
            Me.GetRemarkTextBox().InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamily2(), 9.0!)
            Me.GetRemarkTextBox().InActiveForeColor = System.Drawing.Color.Black
            Me.GetRemarkTextBox().Location = New System.Drawing.Point(103, 60)
            Me.GetRemarkTextBox().MaxValue = 999999999999999.0R
            Me.GetRemarkTextBox().MinValue = 0.0R
            Me.GetRemarkTextBox().myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Combo
            Me.GetRemarkTextBox().myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Any
            Me.GetRemarkTextBox().Name = Localization.StringTable.CachedString28007()
            Me.GetRemarkTextBox().OpenHelpUp = False
            Me.GetRemarkTextBox().PinCode = False
            Me.GetRemarkTextBox().ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.GetRemarkTextBox().Size = New System.Drawing.Size(417, 21)
            Me.GetRemarkTextBox().TabIndex = 3
            Me.GetRemarkTextBox().TableName = Localization.StringTable.BlankText()
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ClientSize = New System.Drawing.Size(800, 517)
            Me.Controls.Add(Me.GetHeaderPanel())
            Me.Controls.Add(Me.GetULed1Button())
            Me.Controls.Add(Me.GetPrintButton())
            Me.Controls.Add(Me.GetTitleLabel())
            Me.Controls.Add(Me.get_ListPanel())
            Me.Controls.Add(Me.get_FilterPanel())
            Me.Controls.Add(Me.GetGridPanel())
            Me.Controls.Add(Me.GetEntryPanel())
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.KeyPreview = True
            Me.Name = Localization.StringTable.StringAt27923()
            Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            Me.GetEntryPanel().ResumeLayout(False)
            Me.GetEntryPanel().PerformLayout()
            Me.GetDetailPanel().ResumeLayout(False)
            Me.GetDetailPanel().PerformLayout()
            Me.GetGridPanel().ResumeLayout(False)
            Me.GetGridPanel().PerformLayout()
            Me.GetPanel1().ResumeLayout(False)
            Me.GetPanel1().PerformLayout()
            Me.GetPanel2().ResumeLayout(False)
            Me.GetPanel2().PerformLayout()
            CType(Me.GetEntryGrid(), System.ComponentModel.ISupportInitialize).EndInit()
            Me.GetHeaderPanel().ResumeLayout(False)
            Me.GetToolPanel().ResumeLayout(False)
            CType(Me.GetDetailGrid(), System.ComponentModel.ISupportInitialize).EndInit()
            Me.GetFooterPanel().ResumeLayout(False)
            Me.GetFooterPanel().PerformLayout()
            Me.get_ListPanel().ResumeLayout(False)
            Me.get_ListPanel().PerformLayout()
            CType(Me.get_ItemsGrid(), System.ComponentModel.ISupportInitialize).EndInit()
            Me.get_FilterPanel().ResumeLayout(False)
            Me.get_FilterPanel().PerformLayout()
            CType(Me.get_RecordsGrid(), System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
