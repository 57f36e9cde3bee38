Imports Localization

Namespace DataEntry
    Partial Public Class BankImportForm
        Inherits System.Windows.Forms.Form

        <System.Diagnostics.DebuggerStepThrough()>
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
            Me.MessageLabel = New System.Windows.Forms.Label()
            Me.ItemsGrid = New System.Windows.Forms.DataGridView()
            Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
            Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PathColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.SizeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ErrorColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DebitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.NarrationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.RemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.NumberColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.RateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.CreatedColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.MainPanel = New System.Windows.Forms.Panel()
            Me.ProgramButton = New System.Windows.Forms.Button()
            Me.FilterBox = New System.Windows.Forms.TextBox()
            Me.EditProgramButton = New System.Windows.Forms.Button()
            Me.NoteLabel = New System.Windows.Forms.Label()
            Me.PauseButton = New System.Windows.Forms.Button()
            Me.StopButton = New System.Windows.Forms.Button()
            Me.StartButton = New System.Windows.Forms.Button()
            Me.RefreshButton = New System.Windows.Forms.Button()
            Me.ExitButton = New System.Windows.Forms.Button()
            Me.ApplyButton = New System.Windows.Forms.Button()
            Me.RetryButton = New System.Windows.Forms.Button()
            Me.ResetButton = New System.Windows.Forms.Button()
            Me.SkipButton = New System.Windows.Forms.Button()
            Me.BackButton = New System.Windows.Forms.Button()
            Me.NextButton = New System.Windows.Forms.Button()
            Me.ProgressLabel = New System.Windows.Forms.Label()
            Me.ImportProgress = New System.Windows.Forms.ProgressBar()
            Me.OverwriteCheck = New System.Windows.Forms.CheckBox()
            Me.OkButton = New System.Windows.Forms.Button()
            Me.CancelButton = New System.Windows.Forms.Button()
            Me.FileChooser = New System.Windows.Forms.OpenFileDialog()
            Me.HeaderPanel = New System.Windows.Forms.Panel()
            Me.ImportButton = New System.Windows.Forms.Button()
            Me.QueryBox = New System.Windows.Forms.TextBox()
            Me.QueryButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.ValidateButton = New System.Windows.Forms.Button()
            Me.SummaryLabel = New System.Windows.Forms.Label()
            Me.PathBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.StepLabel = New System.Windows.Forms.Label()
            Me.HelpButton = New System.Windows.Forms.Button()
            Me.PreviewPanel = New mySWTOOL.melraRel.PanelGridList()
            Me.SidePanel = New System.Windows.Forms.Panel()
            Me.NameBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
            Me.InfoLabel = New System.Windows.Forms.Label()
            Me.SaveButton = New System.Windows.Forms.Button()
            Me.SourceSelector = New System.Windows.Forms.ComboBox()
            Me.CloseButton = New System.Windows.Forms.Button()
            Me.ClearButton = New System.Windows.Forms.Button()
            Me.DetailLabel = New System.Windows.Forms.Label()
            Me.FormatSelector = New System.Windows.Forms.ComboBox()
            Me.ScanButton = New System.Windows.Forms.Button()
            Me.SearchBox = New System.Windows.Forms.TextBox()
            Me.CountLabel = New System.Windows.Forms.Label()
            Me.FooterPanel = New System.Windows.Forms.Panel()
            Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
            Me.InfoButton = New System.Windows.Forms.Button()
            Me.ErrorLabel = New System.Windows.Forms.Label()
            Me.ListPanel = New mySWTOOL.melraRel.PanelGridList()
            Me.ListLabel = New System.Windows.Forms.Label()
            Me.ListBackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.ListSaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.ListTypeSelector = New System.Windows.Forms.ComboBox()
            Me.ListGrid = New System.Windows.Forms.DataGridView()
            Me.ListPartyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListQuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListDetailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListMobileColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListAddressColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListLocationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ListNextButton = New mySWTOOL.melraRel.MyButton.StylishButton()
            Me.ListSearchBox = New System.Windows.Forms.TextBox()
            Me.ListStatusLabel = New System.Windows.Forms.Label()
            Me.DatePanel = New System.Windows.Forms.Panel()
            Me.DateCloseButton = New System.Windows.Forms.Button()
            Me.DateMoveButton = New System.Windows.Forms.Button()
            Me.FromDateLabel = New System.Windows.Forms.Label()
            Me.ToDateLabel = New System.Windows.Forms.Label()
            Me.ToDateBox = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.FromDateBox = New mySWTOOL.melraRel.Mydate1.MyDate()
            Me.DateFilterCheck = New System.Windows.Forms.CheckBox()
            CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MainPanel.SuspendLayout()
            Me.HeaderPanel.SuspendLayout()
            Me.PreviewPanel.SuspendLayout()
            Me.SidePanel.SuspendLayout()
            Me.FooterPanel.SuspendLayout()
            Me.ListPanel.SuspendLayout()
            CType(Me.ListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.DatePanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'MessageLabel
            '
            Me.MessageLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.MessageLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.MessageLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MessageLabel.ForeColor = System.Drawing.Color.Black
            Me.MessageLabel.Location = New System.Drawing.Point(0, 0)
            Me.MessageLabel.Name = StringTable.HeadLabelName()
            Me.MessageLabel.Size = New System.Drawing.Size(800, 24)
            Me.MessageLabel.TabIndex = 98
            Me.MessageLabel.Text = StringTable.LookupString23447()
            Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ItemsGrid
            '
            Me.ItemsGrid.AllowUserToAddRows = False
            Me.ItemsGrid.AllowUserToResizeRows = False
            Me.ItemsGrid.BackgroundColor = System.Drawing.Color.White
            Me.ItemsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.ItemsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.NameColumn, Me.PathColumn, Me.SizeColumn, Me.DateColumn, Me.StatusColumn, Me.ErrorColumn, Me.TypeColumn, Me.DebitColumn, Me.NarrationColumn, Me.RemarkColumn, Me.QuantityColumn, Me.NumberColumn, Me.UnitColumn, Me.RateColumn, Me.ValueColumn, Me.CreatedColumn, Me.AmountColumn})
            DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle1.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.ItemsGrid.DefaultCellStyle = DataGridViewCellStyle1
            Me.ItemsGrid.Location = New System.Drawing.Point(6, 3)
            Me.ItemsGrid.MultiSelect = False
            Me.ItemsGrid.Name = StringTable.LookupString23448()
            Me.ItemsGrid.RowHeadersWidth = 10
            Me.ItemsGrid.RowTemplate.Height = 18
            Me.ItemsGrid.Size = New System.Drawing.Size(786, 351)
            Me.ItemsGrid.TabIndex = 99
            '
            'SelectColumn
            '
            Me.SelectColumn.HeaderText = StringTable.SelectHeaderText()
            Me.SelectColumn.Name = StringTable.StringAt6430()
            Me.SelectColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
            Me.SelectColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
            Me.SelectColumn.Width = 30
            '
            'NameColumn
            '
            Me.NameColumn.DataPropertyName = StringTable.LookupString23449()
            DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            DataGridViewCellStyle2.Format = StringTable.GetText3545()
            DataGridViewCellStyle2.NullValue = Nothing
            Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle2
            Me.NameColumn.HeaderText = StringTable.GetString1016()
            Me.NameColumn.Name = StringTable.LookupString23450()
            Me.NameColumn.ReadOnly = True
            Me.NameColumn.Width = 35
            '
            'PathColumn
            '
            Me.PathColumn.DataPropertyName = StringTable.Text19419()
            Me.PathColumn.HeaderText = StringTable.LookupString23451()
            Me.PathColumn.Name = StringTable.LookupString23452()
            Me.PathColumn.ReadOnly = True
            Me.PathColumn.Width = 60
            '
            'SizeColumn
            '
            Me.SizeColumn.DataPropertyName = StringTable.LookupString23453()
            Me.SizeColumn.HeaderText = StringTable.DateHeaderText()
            Me.SizeColumn.Name = StringTable.LookupString23454()
            Me.SizeColumn.ReadOnly = True
            Me.SizeColumn.Width = 50
            '
            'DateColumn
            '
            Me.DateColumn.DataPropertyName = StringTable.LookupString23453()
            Me.DateColumn.HeaderText = StringTable.DateHeaderText()
            Me.DateColumn.Name = StringTable.LookupString23455()
            Me.DateColumn.ReadOnly = True
            Me.DateColumn.Visible = False
            Me.DateColumn.Width = 55
            '
            'StatusColumn
            '
            Me.StatusColumn.DataPropertyName = StringTable.CachedString725()
            Me.StatusColumn.HeaderText = StringTable.LookupString23456()
            Me.StatusColumn.Name = StringTable.LookupString23457()
            Me.StatusColumn.ReadOnly = True
            Me.StatusColumn.Width = 40
            '
            'ErrorColumn
            '
            Me.ErrorColumn.DataPropertyName = StringTable.LookupString23458()
            Me.ErrorColumn.HeaderText = StringTable.Text6943()
            Me.ErrorColumn.Name = StringTable.CachedString18313()
            Me.ErrorColumn.ReadOnly = True
            Me.ErrorColumn.Width = 200
            '
            'TypeColumn
            '
            Me.TypeColumn.DataPropertyName = StringTable.LookupString23459()
            Me.TypeColumn.HeaderText = StringTable.LookupString23460()
            Me.TypeColumn.Name = StringTable.LookupString23461()
            Me.TypeColumn.ReadOnly = True
            Me.TypeColumn.Width = 30
            '
            'DebitColumn
            '
            Me.DebitColumn.DataPropertyName = StringTable.CachedString732()
            DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.DebitColumn.DefaultCellStyle = DataGridViewCellStyle3
            Me.DebitColumn.HeaderText = StringTable.DebitHeaderText()
            Me.DebitColumn.Name = StringTable.LookupString23391()
            Me.DebitColumn.ReadOnly = True
            Me.DebitColumn.Width = 60
            '
            'NarrationColumn
            '
            Me.NarrationColumn.DataPropertyName = StringTable.NarrationField()
            DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.NarrationColumn.DefaultCellStyle = DataGridViewCellStyle4
            Me.NarrationColumn.HeaderText = StringTable.NarrationHeaderText()
            Me.NarrationColumn.Name = StringTable.NarrationColumnName()
            Me.NarrationColumn.ReadOnly = True
            Me.NarrationColumn.Width = 125
            '
            'RemarkColumn
            '
            Me.RemarkColumn.DataPropertyName = StringTable.CachedString767()
            Me.RemarkColumn.HeaderText = StringTable.DetailHeaderText()
            Me.RemarkColumn.Name = StringTable.LookupString23462()
            Me.RemarkColumn.ReadOnly = True
            Me.RemarkColumn.Width = 125
            '
            'QuantityColumn
            '
            Me.QuantityColumn.DataPropertyName = StringTable.PartyText()
            DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.QuantityColumn.DefaultCellStyle = DataGridViewCellStyle5
            Me.QuantityColumn.HeaderText = StringTable.AccountText()
            Me.QuantityColumn.Name = StringTable.LookupString23463()
            Me.QuantityColumn.ReadOnly = True
            Me.QuantityColumn.Width = 71
            '
            'NumberColumn
            '
            Me.NumberColumn.DataPropertyName = StringTable.GetString3816()
            DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.NumberColumn.DefaultCellStyle = DataGridViewCellStyle6
            Me.NumberColumn.HeaderText = StringTable.LookupString23464()
            Me.NumberColumn.Name = StringTable.LookupString23305()
            Me.NumberColumn.ReadOnly = True
            Me.NumberColumn.Width = 65
            '
            'UnitColumn
            '
            Me.UnitColumn.DataPropertyName = StringTable.QuantityText()
            Me.UnitColumn.HeaderText = StringTable.GetString953()
            Me.UnitColumn.Name = StringTable.GetString970()
            Me.UnitColumn.ReadOnly = True
            Me.UnitColumn.Width = 63
            '
            'RateColumn
            '
            Me.RateColumn.DataPropertyName = StringTable.GetString14763()
            Me.RateColumn.HeaderText = StringTable.LookupString23465()
            Me.RateColumn.Name = StringTable.LookupString23466()
            Me.RateColumn.ReadOnly = True
            Me.RateColumn.Width = 66
            '
            'ValueColumn
            '
            Me.ValueColumn.DataPropertyName = StringTable.LookupString23467()
            Me.ValueColumn.HeaderText = StringTable.LookupString23468()
            Me.ValueColumn.Name = StringTable.LookupString23469()
            Me.ValueColumn.ReadOnly = True
            Me.ValueColumn.Width = 97
            '
            'CreatedColumn
            '
            Me.CreatedColumn.DataPropertyName = StringTable.LookupString23470()
            Me.CreatedColumn.HeaderText = StringTable.LookupString23471()
            Me.CreatedColumn.Name = StringTable.LookupString23472()
            Me.CreatedColumn.ReadOnly = True
            '
            'AmountColumn
            '
            Me.AmountColumn.DataPropertyName = StringTable.AmountText()
            DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            DataGridViewCellStyle7.Format = StringTable.GetText3545()
            DataGridViewCellStyle7.NullValue = Nothing
            Me.AmountColumn.DefaultCellStyle = DataGridViewCellStyle7
            Me.AmountColumn.HeaderText = StringTable.AmountHeaderText()
            Me.AmountColumn.Name = StringTable.CachedString773()
            Me.AmountColumn.ReadOnly = True
            Me.AmountColumn.Width = 56
            '
            'MainPanel
            '
            Me.MainPanel.BackColor = System.Drawing.Color.White
            Me.MainPanel.Controls.Add(Me.ProgramButton)
            Me.MainPanel.Controls.Add(Me.FilterBox)
            Me.MainPanel.Controls.Add(Me.EditProgramButton)
            Me.MainPanel.Controls.Add(Me.NoteLabel)
            Me.MainPanel.Controls.Add(Me.PauseButton)
            Me.MainPanel.Controls.Add(Me.StopButton)
            Me.MainPanel.Controls.Add(Me.StartButton)
            Me.MainPanel.Controls.Add(Me.RefreshButton)
            Me.MainPanel.Controls.Add(Me.ExitButton)
            Me.MainPanel.Controls.Add(Me.ApplyButton)
            Me.MainPanel.Controls.Add(Me.RetryButton)
            Me.MainPanel.Controls.Add(Me.ResetButton)
            Me.MainPanel.Controls.Add(Me.SkipButton)
            Me.MainPanel.Controls.Add(Me.BackButton)
            Me.MainPanel.Controls.Add(Me.NextButton)
            Me.MainPanel.Controls.Add(Me.ProgressLabel)
            Me.MainPanel.Controls.Add(Me.ImportProgress)
            Me.MainPanel.Controls.Add(Me.OverwriteCheck)
            Me.MainPanel.Controls.Add(Me.OkButton)
            Me.MainPanel.Location = New System.Drawing.Point(6, 355)
            Me.MainPanel.Name = StringTable.GetString807()
            Me.MainPanel.Size = New System.Drawing.Size(786, 95)
            Me.MainPanel.TabIndex = 2
            '
            'ProgramButton
            '
            Me.ProgramButton.BackColor = System.Drawing.Color.Snow
            Me.ProgramButton.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ProgramButton.ForeColor = System.Drawing.Color.Black
            Me.ProgramButton.Location = New System.Drawing.Point(9, 2)
            Me.ProgramButton.Name = StringTable.LookupString23473()
            Me.ProgramButton.Size = New System.Drawing.Size(45, 18)
            Me.ProgramButton.TabIndex = 29
            Me.ProgramButton.TabStop = False
            Me.ProgramButton.Text = StringTable.LookupString23474()
            Me.ProgramButton.UseVisualStyleBackColor = False
            '
            'FilterBox
            '
            Me.FilterBox.Location = New System.Drawing.Point(42, 21)
            Me.FilterBox.Name = StringTable.GetString830()
            Me.FilterBox.Size = New System.Drawing.Size(80, 20)
            Me.FilterBox.TabIndex = 27
            '
            'EditProgramButton
            '
            Me.EditProgramButton.BackColor = System.Drawing.Color.Snow
            Me.EditProgramButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.EditProgramButton.Location = New System.Drawing.Point(469, 5)
            Me.EditProgramButton.Name = StringTable.LookupString23475()
            Me.EditProgramButton.Size = New System.Drawing.Size(302, 23)
            Me.EditProgramButton.TabIndex = 28
            Me.EditProgramButton.TabStop = False
            Me.EditProgramButton.Text = StringTable.LookupString23476()
            Me.EditProgramButton.UseVisualStyleBackColor = False
            '
            'NoteLabel
            '
            Me.NoteLabel.AutoSize = True
            Me.NoteLabel.BackColor = System.Drawing.Color.White
            Me.NoteLabel.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NoteLabel.Location = New System.Drawing.Point(8, 25)
            Me.NoteLabel.Name = StringTable.StatusLabelName()
            Me.NoteLabel.Size = New System.Drawing.Size(34, 12)
            Me.NoteLabel.TabIndex = 26
            Me.NoteLabel.Text = StringTable.GetString832()
            '
            'PauseButton
            '
            Me.PauseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.PauseButton.Font = New System.Drawing.Font(StringTable.CaptionFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PauseButton.Location = New System.Drawing.Point(285, 19)
            Me.PauseButton.Name = StringTable.LookupString23477()
            Me.PauseButton.Size = New System.Drawing.Size(21, 21)
            Me.PauseButton.TabIndex = 25
            Me.PauseButton.TabStop = False
            Me.PauseButton.Text = StringTable.LookupString23478()
            Me.PauseButton.UseVisualStyleBackColor = False
            Me.PauseButton.Visible = False
            '
            'StopButton
            '
            Me.StopButton.BackColor = System.Drawing.Color.Yellow
            Me.StopButton.Font = New System.Drawing.Font(StringTable.CaptionFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StopButton.Location = New System.Drawing.Point(239, 19)
            Me.StopButton.Name = StringTable.LookupString23479()
            Me.StopButton.Size = New System.Drawing.Size(45, 21)
            Me.StopButton.TabIndex = 24
            Me.StopButton.TabStop = False
            Me.StopButton.Text = StringTable.GetString5103()
            Me.StopButton.UseVisualStyleBackColor = False
            Me.StopButton.Visible = False
            '
            'StartButton
            '
            Me.StartButton.BackColor = System.Drawing.Color.Azure
            Me.StartButton.Font = New System.Drawing.Font(StringTable.CaptionFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StartButton.Location = New System.Drawing.Point(237, 42)
            Me.StartButton.Name = StringTable.LookupString23480()
            Me.StartButton.Size = New System.Drawing.Size(69, 21)
            Me.StartButton.TabIndex = 23
            Me.StartButton.TabStop = False
            Me.StartButton.Text = StringTable.GetStringSlot2331()
            Me.StartButton.UseVisualStyleBackColor = False
            '
            'RefreshButton
            '
            Me.RefreshButton.BackColor = System.Drawing.Color.Azure
            Me.RefreshButton.Font = New System.Drawing.Font(StringTable.CaptionFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RefreshButton.Location = New System.Drawing.Point(95, 42)
            Me.RefreshButton.Name = StringTable.LookupString23481()
            Me.RefreshButton.Size = New System.Drawing.Size(141, 21)
            Me.RefreshButton.TabIndex = 22
            Me.RefreshButton.TabStop = False
            Me.RefreshButton.Text = StringTable.LookupString23482()
            Me.RefreshButton.UseVisualStyleBackColor = False
            '
            'ExitButton
            '
            Me.ExitButton.BackColor = System.Drawing.Color.Azure
            Me.ExitButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExitButton.Location = New System.Drawing.Point(377, 5)
            Me.ExitButton.Name = StringTable.LookupString23483()
            Me.ExitButton.Size = New System.Drawing.Size(85, 85)
            Me.ExitButton.TabIndex = 21
            Me.ExitButton.TabStop = False
            Me.ExitButton.Text = StringTable.LookupString23484()
            Me.ExitButton.UseVisualStyleBackColor = False
            '
            'ApplyButton
            '
            Me.ApplyButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.ApplyButton.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ApplyButton.Location = New System.Drawing.Point(309, 40)
            Me.ApplyButton.Name = StringTable.LookupString23485()
            Me.ApplyButton.Size = New System.Drawing.Size(60, 23)
            Me.ApplyButton.TabIndex = 20
            Me.ApplyButton.TabStop = False
            Me.ApplyButton.Text = StringTable.LookupString23486()
            Me.ApplyButton.UseVisualStyleBackColor = False
            Me.ApplyButton.Visible = False
            '
            'RetryButton
            '
            Me.RetryButton.BackColor = System.Drawing.Color.White
            Me.RetryButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RetryButton.Location = New System.Drawing.Point(622, 32)
            Me.RetryButton.Name = StringTable.CachedString690()
            Me.RetryButton.Size = New System.Drawing.Size(56, 58)
            Me.RetryButton.TabIndex = 19
            Me.RetryButton.TabStop = False
            Me.RetryButton.Text = StringTable.CachedString691()
            Me.RetryButton.UseVisualStyleBackColor = False
            '
            'ResetButton
            '
            Me.ResetButton.BackColor = System.Drawing.Color.White
            Me.ResetButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ResetButton.Location = New System.Drawing.Point(559, 32)
            Me.ResetButton.Name = StringTable.CachedString692()
            Me.ResetButton.Size = New System.Drawing.Size(56, 58)
            Me.ResetButton.TabIndex = 18
            Me.ResetButton.TabStop = False
            Me.ResetButton.Text = StringTable.CachedString693()
            Me.ResetButton.UseVisualStyleBackColor = False
            '
            'SkipButton
            '
            Me.SkipButton.BackColor = System.Drawing.Color.White
            Me.SkipButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SkipButton.Location = New System.Drawing.Point(469, 32)
            Me.SkipButton.Name = StringTable.ActionButtonName()
            Me.SkipButton.Size = New System.Drawing.Size(83, 58)
            Me.SkipButton.TabIndex = 17
            Me.SkipButton.TabStop = False
            Me.SkipButton.Text = StringTable.LookupString23487()
            Me.SkipButton.UseVisualStyleBackColor = False
            '
            'BackButton
            '
            Me.BackButton.BackColor = System.Drawing.Color.Snow
            Me.BackButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BackButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.BackButton.Location = New System.Drawing.Point(9, 45)
            Me.BackButton.Name = StringTable.LookupString15209()
            Me.BackButton.Size = New System.Drawing.Size(69, 46)
            Me.BackButton.TabIndex = 16
            Me.BackButton.TabStop = False
            Me.BackButton.Text = StringTable.LookupString23488()
            Me.BackButton.UseVisualStyleBackColor = False
            '
            'NextButton
            '
            Me.NextButton.BackColor = System.Drawing.Color.Honeydew
            Me.NextButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NextButton.Location = New System.Drawing.Point(685, 32)
            Me.NextButton.Name = StringTable.LookupString23489()
            Me.NextButton.Size = New System.Drawing.Size(88, 58)
            Me.NextButton.TabIndex = 15
            Me.NextButton.TabStop = False
            Me.NextButton.Text = StringTable.LookupString23490()
            Me.NextButton.UseVisualStyleBackColor = False
            '
            'ProgressLabel
            '
            Me.ProgressLabel.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ProgressLabel.Location = New System.Drawing.Point(206, 22)
            Me.ProgressLabel.Name = StringTable.LookupString23491()
            Me.ProgressLabel.Size = New System.Drawing.Size(27, 13)
            Me.ProgressLabel.TabIndex = 14
            Me.ProgressLabel.Text = StringTable.LookupString23492()
            '
            'ImportProgress
            '
            Me.ImportProgress.Location = New System.Drawing.Point(95, 65)
            Me.ImportProgress.Name = StringTable.GetString911()
            Me.ImportProgress.Size = New System.Drawing.Size(274, 25)
            Me.ImportProgress.TabIndex = 13
            Me.ImportProgress.Visible = False
            '
            'OverwriteCheck
            '
            Me.OverwriteCheck.AutoSize = True
            Me.OverwriteCheck.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OverwriteCheck.Location = New System.Drawing.Point(128, 23)
            Me.OverwriteCheck.Name = StringTable.GetString833()
            Me.OverwriteCheck.Size = New System.Drawing.Size(57, 18)
            Me.OverwriteCheck.TabIndex = 10
            Me.OverwriteCheck.TabStop = False
            Me.OverwriteCheck.Text = StringTable.LookupString23493()
            Me.OverwriteCheck.UseVisualStyleBackColor = True
            '
            'OkButton
            '
            Me.OkButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.OkButton.Font = New System.Drawing.Font(StringTable.CaptionFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OkButton.Location = New System.Drawing.Point(309, 19)
            Me.OkButton.Name = StringTable.GetString4562()
            Me.OkButton.Size = New System.Drawing.Size(60, 21)
            Me.OkButton.TabIndex = 4
            Me.OkButton.TabStop = False
            Me.OkButton.Text = StringTable.LookupString23494()
            Me.OkButton.UseVisualStyleBackColor = False
            Me.OkButton.Visible = False
            '
            'CancelButton
            '
            Me.CancelButton.BackColor = System.Drawing.Color.White
            Me.CancelButton.Font = New System.Drawing.Font(StringTable.AltFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CancelButton.ForeColor = System.Drawing.Color.Red
            Me.CancelButton.Location = New System.Drawing.Point(767, -1)
            Me.CancelButton.Name = StringTable.StringAt6549()
            Me.CancelButton.Size = New System.Drawing.Size(27, 23)
            Me.CancelButton.TabIndex = 8
            Me.CancelButton.Text = StringTable.CloseText()
            Me.CancelButton.UseVisualStyleBackColor = False
            '
            'FileChooser
            '
            Me.FileChooser.FileName = StringTable.DefaultFileName()
            '
            'HeaderPanel
            '
            Me.HeaderPanel.BackColor = System.Drawing.Color.White
            Me.HeaderPanel.Controls.Add(Me.ImportButton)
            Me.HeaderPanel.Controls.Add(Me.QueryBox)
            Me.HeaderPanel.Controls.Add(Me.QueryButton)
            Me.HeaderPanel.Controls.Add(Me.ValidateButton)
            Me.HeaderPanel.Controls.Add(Me.SummaryLabel)
            Me.HeaderPanel.Controls.Add(Me.PathBox)
            Me.HeaderPanel.Controls.Add(Me.StepLabel)
            Me.HeaderPanel.Controls.Add(Me.HelpButton)
            Me.HeaderPanel.Location = New System.Drawing.Point(6, 355)
            Me.HeaderPanel.Name = StringTable.GetCachedText12813()
            Me.HeaderPanel.Size = New System.Drawing.Size(786, 95)
            Me.HeaderPanel.TabIndex = 101
            Me.HeaderPanel.Visible = False
            '
            'ImportButton
            '
            Me.ImportButton.BackColor = System.Drawing.Color.White
            Me.ImportButton.Location = New System.Drawing.Point(16, 59)
            Me.ImportButton.Name = StringTable.LookupString23495()
            Me.ImportButton.Size = New System.Drawing.Size(69, 27)
            Me.ImportButton.TabIndex = 522
            Me.ImportButton.Text = StringTable.LookupString23496()
            Me.ImportButton.UseVisualStyleBackColor = False
            '
            'QueryBox
            '
            Me.QueryBox.BackColor = System.Drawing.Color.White
            Me.QueryBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.QueryBox.Location = New System.Drawing.Point(90, 9)
            Me.QueryBox.Name = StringTable.CachedString633()
            Me.QueryBox.ReadOnly = True
            Me.QueryBox.Size = New System.Drawing.Size(620, 21)
            Me.QueryBox.TabIndex = 1
            '
            'QueryButton
            '
            Me.QueryButton.BackColor = System.Drawing.Color.White
            Me.QueryButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.QueryButton.FlatAppearance.BorderSize = 2
            Me.QueryButton.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.QueryButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.QueryButton.ImageKey = StringTable.QueryImageKey()
            Me.QueryButton.Location = New System.Drawing.Point(716, 9)
            Me.QueryButton.Margin = New System.Windows.Forms.Padding(0)
            Me.QueryButton.Name = StringTable.CachedString533()
            Me.QueryButton.Size = New System.Drawing.Size(32, 21)
            Me.QueryButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftImage
            Me.QueryButton.TabIndex = 521
            Me.QueryButton.TabStop = False
            Me.QueryButton.Text = StringTable.CachedString534()
            Me.QueryButton.UseVisualStyleBackColor = False
            '
            'ValidateButton
            '
            Me.ValidateButton.BackColor = System.Drawing.Color.White
            Me.ValidateButton.FlatAppearance.BorderSize = 0
            Me.ValidateButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.ValidateButton.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ValidateButton.ForeColor = System.Drawing.Color.Red
            Me.ValidateButton.Location = New System.Drawing.Point(758, 2)
            Me.ValidateButton.Name = StringTable.CloseSearchName()
            Me.ValidateButton.Size = New System.Drawing.Size(26, 26)
            Me.ValidateButton.TabIndex = 4
            Me.ValidateButton.Text = StringTable.CloseText()
            Me.ValidateButton.UseVisualStyleBackColor = False
            '
            'SummaryLabel
            '
            Me.SummaryLabel.AutoSize = True
            Me.SummaryLabel.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SummaryLabel.Location = New System.Drawing.Point(19, 40)
            Me.SummaryLabel.Name = StringTable.CachedString622()
            Me.SummaryLabel.Size = New System.Drawing.Size(59, 15)
            Me.SummaryLabel.TabIndex = 19
            Me.SummaryLabel.Text = StringTable.CachedString767()
            '
            'PathBox
            '
            Me.PathBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.PathBox.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
            Me.PathBox.ActiveForeColor = System.Drawing.Color.Black
            Me.PathBox.AllowHelp = False
            Me.PathBox.AllowsNegative = False
            Me.PathBox.AllowsSpaces = True
            Me.PathBox.AllowType = False
            Me.PathBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER_CASE
            Me.PathBox.CharCase = True
            Me.PathBox.conStr = Nothing
            Me.PathBox.DecimalsPlaces = CType(0, Short)
            Me.PathBox.EnableHelpButton = False
            Me.PathBox.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PathBox.ForeColor = System.Drawing.Color.Black
            Me.PathBox.HasParentCntrl = True
            Me.PathBox.HelpFieldName = StringTable.DefaultText()
            Me.PathBox.HelpImage = Nothing
            Me.PathBox.HelpKeyField = StringTable.DefaultText()
            Me.PathBox.InActiveBackColor = System.Drawing.Color.White
            Me.PathBox.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
            Me.PathBox.InActiveForeColor = System.Drawing.Color.Black
            Me.PathBox.Location = New System.Drawing.Point(90, 37)
            Me.PathBox.MaxValue = 999999999999999.0R
            Me.PathBox.MinValue = 0R
            Me.PathBox.Multiline = True
            Me.PathBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Others
            Me.PathBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
            Me.PathBox.Name = StringTable.CachedString630()
            Me.PathBox.OpenHelpUp = False
            Me.PathBox.PinCode = False
            Me.PathBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.PathBox.Size = New System.Drawing.Size(620, 47)
            Me.PathBox.TabIndex = 2
            Me.PathBox.TableName = StringTable.DefaultText()
            Me.PathBox.TabStop = False
            '
            'StepLabel
            '
            Me.StepLabel.AutoSize = True
            Me.StepLabel.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StepLabel.Location = New System.Drawing.Point(19, 12)
            Me.StepLabel.Name = StringTable.CachedString618()
            Me.StepLabel.Size = New System.Drawing.Size(45, 15)
            Me.StepLabel.TabIndex = 17
            Me.StepLabel.Text = StringTable.CachedString784()
            '
            'HelpButton
            '
            Me.HelpButton.BackColor = System.Drawing.Color.Honeydew
            Me.HelpButton.Location = New System.Drawing.Point(716, 37)
            Me.HelpButton.Name = StringTable.LookupString23497()
            Me.HelpButton.Size = New System.Drawing.Size(55, 47)
            Me.HelpButton.TabIndex = 3
            Me.HelpButton.Text = StringTable.LookupString23498()
            Me.HelpButton.UseVisualStyleBackColor = False
            '
            'PreviewPanel
            '
            Me.PreviewPanel.BackColor = System.Drawing.Color.White
            Me.PreviewPanel.BtnPrnt = Me.RetryButton
            Me.PreviewPanel.BtnQry = Me.ResetButton
            Me.PreviewPanel.Controls.Add(Me.ItemsGrid)
            Me.PreviewPanel.Controls.Add(Me.MainPanel)
            Me.PreviewPanel.Controls.Add(Me.SidePanel)
            Me.PreviewPanel.Controls.Add(Me.HeaderPanel)
            Me.PreviewPanel.DbFieldNames = Nothing
            Me.PreviewPanel.DbPassword = StringTable.DefaultText()
            Me.PreviewPanel.DbSourceFile = StringTable.ListDataFile()
            Me.PreviewPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DbSrcIsFile
            Me.PreviewPanel.DbTableName = StringTable.ResourceString14285()
            Me.PreviewPanel.DesignChngOn = False
            Me.PreviewPanel.DGrdLst = Me.ItemsGrid
            Me.PreviewPanel.Location = New System.Drawing.Point(0, 62)
            Me.PreviewPanel.Name = StringTable.CachedString689()
            Me.PreviewPanel.SetDbFldToQry = False
            Me.PreviewPanel.Size = New System.Drawing.Size(795, 451)
            Me.PreviewPanel.TabIndex = 1
            Me.PreviewPanel.TxtSearch = Me.FilterBox
            Me.PreviewPanel.Visible = False
            '
            'SidePanel
            '
            Me.SidePanel.BackColor = System.Drawing.Color.White
            Me.SidePanel.Controls.Add(Me.NameBox)
            Me.SidePanel.Controls.Add(Me.InfoLabel)
            Me.SidePanel.Controls.Add(Me.SaveButton)
            Me.SidePanel.Controls.Add(Me.SourceSelector)
            Me.SidePanel.Controls.Add(Me.CloseButton)
            Me.SidePanel.Controls.Add(Me.ClearButton)
            Me.SidePanel.Controls.Add(Me.DetailLabel)
            Me.SidePanel.Controls.Add(Me.FormatSelector)
            Me.SidePanel.Controls.Add(Me.ScanButton)
            Me.SidePanel.Controls.Add(Me.SearchBox)
            Me.SidePanel.Controls.Add(Me.CountLabel)
            Me.SidePanel.Location = New System.Drawing.Point(6, 355)
            Me.SidePanel.Name = StringTable.LookupString23499()
            Me.SidePanel.Size = New System.Drawing.Size(786, 95)
            Me.SidePanel.TabIndex = 102
            Me.SidePanel.Visible = False
            '
            'NameBox
            '
            Me.NameBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.NameBox.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
            Me.NameBox.ActiveForeColor = System.Drawing.Color.Black
            Me.NameBox.AllowHelp = False
            Me.NameBox.AllowsNegative = False
            Me.NameBox.AllowsSpaces = True
            Me.NameBox.AllowType = False
            Me.NameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER_CASE
            Me.NameBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.NameBox.CharCase = False
            Me.NameBox.conStr = Nothing
            Me.NameBox.DecimalsPlaces = CType(0, Short)
            Me.NameBox.EnableHelpButton = False
            Me.NameBox.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NameBox.ForeColor = System.Drawing.Color.Black
            Me.NameBox.HasParentCntrl = True
            Me.NameBox.HelpFieldName = StringTable.DefaultText()
            Me.NameBox.HelpImage = Nothing
            Me.NameBox.HelpKeyField = StringTable.DefaultText()
            Me.NameBox.InActiveBackColor = System.Drawing.Color.White
            Me.NameBox.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
            Me.NameBox.InActiveForeColor = System.Drawing.Color.Black
            Me.NameBox.Location = New System.Drawing.Point(233, 64)
            Me.NameBox.MaxLength = 11
            Me.NameBox.MaxValue = 999999999999999.0R
            Me.NameBox.MinValue = 0R
            Me.NameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
            Me.NameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
            Me.NameBox.Name = StringTable.StringEntry11118()
            Me.NameBox.OpenHelpUp = False
            Me.NameBox.PinCode = False
            Me.NameBox.Size = New System.Drawing.Size(39, 21)
            Me.NameBox.TabIndex = 318
            Me.NameBox.TableName = StringTable.DefaultText()
            Me.NameBox.Text = StringTable.CountText()
            Me.NameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'InfoLabel
            '
            Me.InfoLabel.AutoSize = True
            Me.InfoLabel.BackColor = System.Drawing.Color.Transparent
            Me.InfoLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.InfoLabel.Location = New System.Drawing.Point(27, 67)
            Me.InfoLabel.Name = StringTable.CachedString606()
            Me.InfoLabel.Size = New System.Drawing.Size(199, 15)
            Me.InfoLabel.TabIndex = 319
            Me.InfoLabel.Text = StringTable.LookupString23500()
            '
            'SaveButton
            '
            Me.SaveButton.BackColor = System.Drawing.Color.White
            Me.SaveButton.Font = New System.Drawing.Font(StringTable.AltFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SaveButton.ForeColor = System.Drawing.Color.Red
            Me.SaveButton.Location = New System.Drawing.Point(759, 2)
            Me.SaveButton.Name = StringTable.CloseOptionName()
            Me.SaveButton.Size = New System.Drawing.Size(26, 26)
            Me.SaveButton.TabIndex = 5
            Me.SaveButton.Text = StringTable.CloseText()
            Me.SaveButton.UseVisualStyleBackColor = False
            '
            'SourceSelector
            '
            Me.SourceSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.SourceSelector.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SourceSelector.FormattingEnabled = True
            Me.SourceSelector.Location = New System.Drawing.Point(479, 37)
            Me.SourceSelector.Name = StringTable.LookupString23501()
            Me.SourceSelector.Size = New System.Drawing.Size(22, 23)
            Me.SourceSelector.TabIndex = 73
            Me.SourceSelector.Visible = False
            '
            'CloseButton
            '
            Me.CloseButton.BackColor = System.Drawing.Color.Honeydew
            Me.CloseButton.Location = New System.Drawing.Point(687, 40)
            Me.CloseButton.Name = StringTable.LookupString23502()
            Me.CloseButton.Size = New System.Drawing.Size(61, 45)
            Me.CloseButton.TabIndex = 4
            Me.CloseButton.Text = StringTable.LookupString23503()
            Me.CloseButton.UseVisualStyleBackColor = False
            '
            'ClearButton
            '
            Me.ClearButton.BackColor = System.Drawing.Color.White
            Me.ClearButton.Location = New System.Drawing.Point(516, 35)
            Me.ClearButton.Name = StringTable.LookupString23504()
            Me.ClearButton.Size = New System.Drawing.Size(126, 26)
            Me.ClearButton.TabIndex = 72
            Me.ClearButton.TabStop = False
            Me.ClearButton.Text = StringTable.LookupString23505()
            Me.ClearButton.UseVisualStyleBackColor = False
            '
            'DetailLabel
            '
            Me.DetailLabel.AutoSize = True
            Me.DetailLabel.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel.Location = New System.Drawing.Point(27, 41)
            Me.DetailLabel.Name = StringTable.PrintLabelName()
            Me.DetailLabel.Size = New System.Drawing.Size(77, 15)
            Me.DetailLabel.TabIndex = 71
            Me.DetailLabel.Text = StringTable.LookupString23506()
            '
            'FormatSelector
            '
            Me.FormatSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FormatSelector.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FormatSelector.FormattingEnabled = True
            Me.FormatSelector.Location = New System.Drawing.Point(128, 37)
            Me.FormatSelector.Name = StringTable.LookupString23507()
            Me.FormatSelector.Size = New System.Drawing.Size(345, 23)
            Me.FormatSelector.TabIndex = 3
            '
            'ScanButton
            '
            Me.ScanButton.BackColor = System.Drawing.Color.White
            Me.ScanButton.Location = New System.Drawing.Point(644, 10)
            Me.ScanButton.Name = StringTable.LookupString23508()
            Me.ScanButton.Size = New System.Drawing.Size(27, 24)
            Me.ScanButton.TabIndex = 2
            Me.ScanButton.Text = StringTable.GetString4535()
            Me.ScanButton.UseVisualStyleBackColor = False
            '
            'SearchBox
            '
            Me.SearchBox.Enabled = False
            Me.SearchBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SearchBox.Location = New System.Drawing.Point(128, 11)
            Me.SearchBox.Name = StringTable.LookupString23509()
            Me.SearchBox.Size = New System.Drawing.Size(514, 21)
            Me.SearchBox.TabIndex = 68
            '
            'CountLabel
            '
            Me.CountLabel.AutoSize = True
            Me.CountLabel.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CountLabel.Location = New System.Drawing.Point(27, 12)
            Me.CountLabel.Name = StringTable.GetString831()
            Me.CountLabel.Size = New System.Drawing.Size(95, 15)
            Me.CountLabel.TabIndex = 67
            Me.CountLabel.Text = StringTable.StringEntry10855()
            '
            'FooterPanel
            '
            Me.FooterPanel.BackColor = System.Drawing.Color.GhostWhite
            Me.FooterPanel.Controls.Add(Me.HelpBox)
            Me.FooterPanel.Controls.Add(Me.InfoButton)
            Me.FooterPanel.Controls.Add(Me.ErrorLabel)
            Me.FooterPanel.Location = New System.Drawing.Point(0, 27)
            Me.FooterPanel.Name = StringTable.LookupString23510()
            Me.FooterPanel.Size = New System.Drawing.Size(795, 32)
            Me.FooterPanel.TabIndex = 0
            '
            'HelpBox
            '
            Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.HelpBox.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
            Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
            Me.HelpBox.AllowHelp = False
            Me.HelpBox.AllowsNegative = False
            Me.HelpBox.AllowsSpaces = True
            Me.HelpBox.AllowType = False
            Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER_CASE
            Me.HelpBox.BackColor = System.Drawing.Color.White
            Me.HelpBox.BlankRowAdd = False
            Me.HelpBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.HelpBox.CharCase = False
            Me.HelpBox.ChkAll = Nothing
            Me.HelpBox.conStr = Nothing
            Me.HelpBox.DbCondition = StringTable.CachedString526()
            Me.HelpBox.DbFieldNames = New String() {StringTable.NameText(), StringTable.CodeText(), StringTable.MobileText(), StringTable.QuantityText(), StringTable.AmountText()}
            Me.HelpBox.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
            Me.HelpBox.DbGridHeadText = New String() {StringTable.CachedString527(), StringTable.CachedString528(), StringTable.PartyText(), StringTable.QuantityText(), StringTable.AmountText()}
            Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
            Me.HelpBox.DbSourceFile = StringTable.HelpDataFile()
            Me.HelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DbSrcIsFile
            Me.HelpBox.DbTableName = StringTable.PartyText()
            Me.HelpBox.DecimalsPlaces = CType(0, Short)
            Me.HelpBox.EnableHelpButton = False
            Me.HelpBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HelpBox.ForeColor = System.Drawing.Color.Black
            Me.HelpBox.GrdHlp = Nothing
            Me.HelpBox.GridAllowSorted = True
            Me.HelpBox.HasParentCntrl = True
            Me.HelpBox.HelpFieldName = StringTable.DefaultText()
            Me.HelpBox.HelpImage = Nothing
            Me.HelpBox.HelpKeyField = StringTable.DefaultText()
            Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
            Me.HelpBox.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
            Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
            Me.HelpBox.Location = New System.Drawing.Point(55, 6)
            Me.HelpBox.MaxValue = 999999999999999.0R
            Me.HelpBox.MinValue = 0R
            Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Others
            Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
            Me.HelpBox.Name = StringTable.CachedString694()
            Me.HelpBox.OpenHelpUp = False
            Me.HelpBox.PinCode = False
            Me.HelpBox.ReadOnly = True
            Me.HelpBox.Size = New System.Drawing.Size(598, 21)
            Me.HelpBox.TabIndex = 1
            Me.HelpBox.TableName = StringTable.DefaultText()
            Me.HelpBox.TxtSearch = Nothing
            '
            'InfoButton
            '
            Me.InfoButton.BackColor = System.Drawing.Color.Honeydew
            Me.InfoButton.Location = New System.Drawing.Point(694, 3)
            Me.InfoButton.Name = StringTable.CachedString695()
            Me.InfoButton.Size = New System.Drawing.Size(88, 25)
            Me.InfoButton.TabIndex = 2
            Me.InfoButton.Text = StringTable.CachedString696()
            Me.InfoButton.UseVisualStyleBackColor = False
            '
            'ErrorLabel
            '
            Me.ErrorLabel.AutoSize = True
            Me.ErrorLabel.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ErrorLabel.Location = New System.Drawing.Point(12, 8)
            Me.ErrorLabel.Name = StringTable.CachedString697()
            Me.ErrorLabel.Size = New System.Drawing.Size(35, 15)
            Me.ErrorLabel.TabIndex = 64
            Me.ErrorLabel.Text = StringTable.CachedString531()
            '
            'ListPanel
            '
            Me.ListPanel.BackColor = System.Drawing.Color.White
            Me.ListPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.ListPanel.Controls.Add(Me.ListLabel)
            Me.ListPanel.Controls.Add(Me.ListBackButton)
            Me.ListPanel.Controls.Add(Me.ListSaveButton)
            Me.ListPanel.Controls.Add(Me.ListTypeSelector)
            Me.ListPanel.Controls.Add(Me.ListGrid)
            Me.ListPanel.Controls.Add(Me.ListNextButton)
            Me.ListPanel.Controls.Add(Me.ListSearchBox)
            Me.ListPanel.Controls.Add(Me.ListStatusLabel)
            Me.ListPanel.DbFieldNames = Nothing
            Me.ListPanel.DbPassword = StringTable.DefaultText()
            Me.ListPanel.DbSourceFile = StringTable.ListDataFile()
            Me.ListPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DbSrcIsFile
            Me.ListPanel.DbTableName = StringTable.AccountText()
            Me.ListPanel.DesignChngOn = False
            Me.ListPanel.DGrdLst = Me.ListGrid
            Me.ListPanel.Location = New System.Drawing.Point(6, 65)
            Me.ListPanel.Name = StringTable.GetString960()
            Me.ListPanel.SetDbFldToQry = False
            Me.ListPanel.Size = New System.Drawing.Size(788, 353)
            Me.ListPanel.TabIndex = 527
            Me.ListPanel.TxtSearch = Me.ListSearchBox
            Me.ListPanel.Visible = False
            '
            'ListLabel
            '
            Me.ListLabel.AutoSize = True
            Me.ListLabel.Location = New System.Drawing.Point(281, 329)
            Me.ListLabel.Name = StringTable.GetString963()
            Me.ListLabel.Size = New System.Drawing.Size(31, 13)
            Me.ListLabel.TabIndex = 570
            Me.ListLabel.Text = StringTable.SerialText()
            '
            'ListBackButton
            '
            Me.ListBackButton.BackColor = System.Drawing.Color.White
            Me.ListBackButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ListBackButton.Location = New System.Drawing.Point(223, 324)
            Me.ListBackButton.Name = StringTable.GetString964()
            Me.ListBackButton.Size = New System.Drawing.Size(33, 22)
            Me.ListBackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftImage
            Me.ListBackButton.TabIndex = 569
            Me.ListBackButton.Text = StringTable.ItemText1()
            Me.ListBackButton.UseVisualStyleBackColor = False
            '
            'ListSaveButton
            '
            Me.ListSaveButton.BackColor = System.Drawing.Color.LavenderBlush
            Me.ListSaveButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ListSaveButton.Location = New System.Drawing.Point(170, 324)
            Me.ListSaveButton.Name = StringTable.GetString965()
            Me.ListSaveButton.Size = New System.Drawing.Size(51, 22)
            Me.ListSaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftImage
            Me.ListSaveButton.TabIndex = 568
            Me.ListSaveButton.Text = StringTable.GetString966()
            Me.ListSaveButton.UseVisualStyleBackColor = False
            '
            'ListTypeSelector
            '
            Me.ListTypeSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ListTypeSelector.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ListTypeSelector.FormattingEnabled = True
            Me.ListTypeSelector.Items.AddRange(New Object() {StringTable.ItemText1(), StringTable.GetString837(), StringTable.CachedString531(), StringTable.ItemText4(), StringTable.GetString838(), StringTable.GetString839(), StringTable.GetString840(), StringTable.GetString841(), StringTable.GetString842(), StringTable.GetString843(), StringTable.GetString844(), StringTable.GetString845(), StringTable.GetString846(), StringTable.GetString847(), StringTable.GetString848(), StringTable.GetString849(), StringTable.ItemText17(), StringTable.ItemText18(), StringTable.GetString850(), StringTable.GetString851(), StringTable.GetString852(), StringTable.GetString853(), StringTable.GetString854()})
            Me.ListTypeSelector.Location = New System.Drawing.Point(315, 324)
            Me.ListTypeSelector.Name = StringTable.GetString967()
            Me.ListTypeSelector.Size = New System.Drawing.Size(87, 22)
            Me.ListTypeSelector.TabIndex = 567
            '
            'ListGrid
            '
            Me.ListGrid.AllowUserToAddRows = False
            Me.ListGrid.AllowUserToResizeRows = False
            Me.ListGrid.BackgroundColor = System.Drawing.Color.Azure
            DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle8.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
            Me.ListGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
            Me.ListGrid.ColumnHeadersHeight = 25
            Me.ListGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ListPartyColumn, Me.ListQuantityColumn, Me.ListCodeColumn, Me.ListDetailColumn, Me.ListMobileColumn, Me.ListAddressColumn, Me.ListLocationColumn, Me.ListAmountColumn})
            DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
            DataGridViewCellStyle9.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
            DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.ListGrid.DefaultCellStyle = DataGridViewCellStyle9
            Me.ListGrid.Location = New System.Drawing.Point(-1, -1)
            Me.ListGrid.MultiSelect = False
            Me.ListGrid.Name = StringTable.GetString968()
            Me.ListGrid.ReadOnly = True
            Me.ListGrid.RowHeadersVisible = False
            Me.ListGrid.RowHeadersWidth = 10
            DataGridViewCellStyle10.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ListGrid.RowsDefaultCellStyle = DataGridViewCellStyle10
            Me.ListGrid.Size = New System.Drawing.Size(789, 324)
            Me.ListGrid.TabIndex = 6
            '
            'ListPartyColumn
            '
            Me.ListPartyColumn.DataPropertyName = StringTable.NameText()
            DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.ListPartyColumn.DefaultCellStyle = DataGridViewCellStyle11
            Me.ListPartyColumn.HeaderText = StringTable.GetString942()
            Me.ListPartyColumn.Name = StringTable.GetString969()
            Me.ListPartyColumn.ReadOnly = True
            Me.ListPartyColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
            Me.ListPartyColumn.Width = 250
            '
            'ListQuantityColumn
            '
            Me.ListQuantityColumn.DataPropertyName = StringTable.QuantityText()
            Me.ListQuantityColumn.HeaderText = StringTable.GetString953()
            Me.ListQuantityColumn.Name = StringTable.LookupString23511()
            Me.ListQuantityColumn.ReadOnly = True
            Me.ListQuantityColumn.Visible = False
            '
            'ListCodeColumn
            '
            Me.ListCodeColumn.DataPropertyName = StringTable.CodeText()
            Me.ListCodeColumn.HeaderText = StringTable.SerialText()
            Me.ListCodeColumn.Name = StringTable.GetString971()
            Me.ListCodeColumn.ReadOnly = True
            Me.ListCodeColumn.Width = 75
            '
            'ListDetailColumn
            '
            Me.ListDetailColumn.DataPropertyName = StringTable.GetString972()
            Me.ListDetailColumn.HeaderText = StringTable.GetString973()
            Me.ListDetailColumn.Name = StringTable.GetString974()
            Me.ListDetailColumn.ReadOnly = True
            Me.ListDetailColumn.Width = 130
            '
            'ListMobileColumn
            '
            Me.ListMobileColumn.DataPropertyName = StringTable.MobileText()
            DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.ListMobileColumn.DefaultCellStyle = DataGridViewCellStyle12
            Me.ListMobileColumn.HeaderText = StringTable.AccountText()
            Me.ListMobileColumn.Name = StringTable.GetString975()
            Me.ListMobileColumn.ReadOnly = True
            Me.ListMobileColumn.Width = 90
            '
            'ListAddressColumn
            '
            Me.ListAddressColumn.DataPropertyName = StringTable.GetString976()
            Me.ListAddressColumn.HeaderText = StringTable.AddressText()
            Me.ListAddressColumn.Name = StringTable.GetString977()
            Me.ListAddressColumn.ReadOnly = True
            '
            'ListLocationColumn
            '
            Me.ListLocationColumn.DataPropertyName = StringTable.GetString978()
            Me.ListLocationColumn.HeaderText = StringTable.LocationText()
            Me.ListLocationColumn.Name = StringTable.GetString979()
            Me.ListLocationColumn.ReadOnly = True
            Me.ListLocationColumn.Width = 120
            '
            'ListAmountColumn
            '
            Me.ListAmountColumn.DataPropertyName = StringTable.AmountText()
            DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.ListAmountColumn.DefaultCellStyle = DataGridViewCellStyle13
            Me.ListAmountColumn.HeaderText = StringTable.AmountHeaderText()
            Me.ListAmountColumn.Name = StringTable.GetString980()
            Me.ListAmountColumn.ReadOnly = True
            Me.ListAmountColumn.Visible = False
            Me.ListAmountColumn.Width = 56
            '
            'ListNextButton
            '
            Me.ListNextButton.BackColor = System.Drawing.Color.Snow
            Me.ListNextButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.ListNextButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.ListNextButton.FlatAppearance.BorderSize = 2
            Me.ListNextButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ListNextButton.ForeColor = System.Drawing.Color.Black
            Me.ListNextButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.ListNextButton.ImageKey = StringTable.QueryImageKey()
            Me.ListNextButton.Location = New System.Drawing.Point(740, 324)
            Me.ListNextButton.Margin = New System.Windows.Forms.Padding(0)
            Me.ListNextButton.Name = StringTable.GetString981()
            Me.ListNextButton.Size = New System.Drawing.Size(41, 24)
            Me.ListNextButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftImage
            Me.ListNextButton.TabIndex = 114
            Me.ListNextButton.Text = StringTable.NextButtonText()
            Me.ListNextButton.UseVisualStyleBackColor = False
            '
            'ListSearchBox
            '
            Me.ListSearchBox.Location = New System.Drawing.Point(53, 325)
            Me.ListSearchBox.Name = StringTable.GetString982()
            Me.ListSearchBox.Size = New System.Drawing.Size(115, 20)
            Me.ListSearchBox.TabIndex = 113
            '
            'ListStatusLabel
            '
            Me.ListStatusLabel.AutoSize = True
            Me.ListStatusLabel.Location = New System.Drawing.Point(10, 329)
            Me.ListStatusLabel.Name = StringTable.GetString983()
            Me.ListStatusLabel.Size = New System.Drawing.Size(41, 13)
            Me.ListStatusLabel.TabIndex = 112
            Me.ListStatusLabel.Text = StringTable.GetString832()
            '
            'DatePanel
            '
            Me.DatePanel.BackColor = System.Drawing.Color.GhostWhite
            Me.DatePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.DatePanel.Controls.Add(Me.DateFilterCheck)
            Me.DatePanel.Controls.Add(Me.DateCloseButton)
            Me.DatePanel.Controls.Add(Me.DateMoveButton)
            Me.DatePanel.Controls.Add(Me.FromDateLabel)
            Me.DatePanel.Controls.Add(Me.ToDateLabel)
            Me.DatePanel.Controls.Add(Me.ToDateBox)
            Me.DatePanel.Controls.Add(Me.FromDateBox)
            Me.DatePanel.Location = New System.Drawing.Point(15, 262)
            Me.DatePanel.Name = StringTable.LookupString23512()
            Me.DatePanel.Size = New System.Drawing.Size(210, 131)
            Me.DatePanel.TabIndex = 528
            Me.DatePanel.Visible = False
            '
            'DateCloseButton
            '
            Me.DateCloseButton.BackColor = System.Drawing.Color.White
            Me.DateCloseButton.FlatAppearance.BorderSize = 0
            Me.DateCloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.DateCloseButton.Font = New System.Drawing.Font(StringTable.AltFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DateCloseButton.ForeColor = System.Drawing.Color.Maroon
            Me.DateCloseButton.Location = New System.Drawing.Point(180, 3)
            Me.DateCloseButton.Name = StringTable.LookupString23513()
            Me.DateCloseButton.Size = New System.Drawing.Size(27, 23)
            Me.DateCloseButton.TabIndex = 306
            Me.DateCloseButton.Text = StringTable.CloseText()
            Me.DateCloseButton.UseVisualStyleBackColor = False
            '
            'DateMoveButton
            '
            Me.DateMoveButton.BackColor = System.Drawing.Color.Snow
            Me.DateMoveButton.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DateMoveButton.ForeColor = System.Drawing.Color.Black
            Me.DateMoveButton.Location = New System.Drawing.Point(134, 42)
            Me.DateMoveButton.Name = StringTable.LookupString23514()
            Me.DateMoveButton.Size = New System.Drawing.Size(59, 31)
            Me.DateMoveButton.TabIndex = 30
            Me.DateMoveButton.TabStop = False
            Me.DateMoveButton.Text = StringTable.LookupString23515()
            Me.DateMoveButton.UseVisualStyleBackColor = False
            '
            'FromDateLabel
            '
            Me.FromDateLabel.BackColor = System.Drawing.Color.Transparent
            Me.FromDateLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FromDateLabel.Location = New System.Drawing.Point(22, 22)
            Me.FromDateLabel.Name = StringTable.FromLabelName()
            Me.FromDateLabel.Size = New System.Drawing.Size(40, 15)
            Me.FromDateLabel.TabIndex = 304
            Me.FromDateLabel.Text = StringTable.CachedString619()
            '
            'ToDateLabel
            '
            Me.ToDateLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToDateLabel.Location = New System.Drawing.Point(22, 56)
            Me.ToDateLabel.Name = StringTable.CachedString507()
            Me.ToDateLabel.Size = New System.Drawing.Size(40, 15)
            Me.ToDateLabel.TabIndex = 305
            Me.ToDateLabel.Text = StringTable.GetString5994()
            '
            'ToDateBox
            '
            Me.ToDateBox.ActiveBackColor = System.Drawing.Color.Yellow
            Me.ToDateBox.ActiveFont = New System.Drawing.Font(StringTable.CaptionFontName(), 9.0!)
            Me.ToDateBox.ActiveForeColor = System.Drawing.Color.Red
            Me.ToDateBox.AllowBlank = True
            Me.ToDateBox.CalOnUp = False
            Me.ToDateBox.calVisible = True
            Me.ToDateBox.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToDateBox.ForeColor = System.Drawing.Color.Black
            Me.ToDateBox.InActiveBackColor = System.Drawing.Color.White
            Me.ToDateBox.InActiveFont = New System.Drawing.Font(StringTable.CaptionFontName(), 9.0!)
            Me.ToDateBox.InActiveForeColor = System.Drawing.Color.Black
            Me.ToDateBox.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.ToDateBox.Location = New System.Drawing.Point(63, 52)
            Me.ToDateBox.Mask = StringTable.DateMask()
            Me.ToDateBox.MaxDate = New Date(CType(0, Long))
            Me.ToDateBox.MinDate = New Date(CType(0, Long))
            Me.ToDateBox.Name = StringTable.LookupString18486()
            Me.ToDateBox.ShowCalButton = True
            Me.ToDateBox.Size = New System.Drawing.Size(65, 21)
            Me.ToDateBox.TabIndex = 303
            Me.ToDateBox.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.ToDateBox.ToolTipText = StringTable.DateToolTip()
            Me.ToDateBox.ValidatingType = GetType(Date)
            '
            'FromDateBox
            '
            Me.FromDateBox.ActiveBackColor = System.Drawing.Color.Yellow
            Me.FromDateBox.ActiveFont = New System.Drawing.Font(StringTable.CaptionFontName(), 9.0!)
            Me.FromDateBox.ActiveForeColor = System.Drawing.Color.Red
            Me.FromDateBox.AllowBlank = True
            Me.FromDateBox.CalOnUp = False
            Me.FromDateBox.calVisible = True
            Me.FromDateBox.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FromDateBox.ForeColor = System.Drawing.Color.Black
            Me.FromDateBox.InActiveBackColor = System.Drawing.Color.White
            Me.FromDateBox.InActiveFont = New System.Drawing.Font(StringTable.CaptionFontName(), 9.0!)
            Me.FromDateBox.InActiveForeColor = System.Drawing.Color.Black
            Me.FromDateBox.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.FromDateBox.Location = New System.Drawing.Point(63, 21)
            Me.FromDateBox.Mask = StringTable.DateMask()
            Me.FromDateBox.MaxDate = New Date(CType(0, Long))
            Me.FromDateBox.MinDate = New Date(CType(0, Long))
            Me.FromDateBox.Name = StringTable.LookupString18487()
            Me.FromDateBox.ShowCalButton = True
            Me.FromDateBox.Size = New System.Drawing.Size(65, 21)
            Me.FromDateBox.TabIndex = 302
            Me.FromDateBox.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.FromDateBox.ToolTipText = StringTable.DateToolTip()
            Me.FromDateBox.ValidatingType = GetType(Date)
            '
            'DateFilterCheck
            '
            Me.DateFilterCheck.AutoSize = True
            Me.DateFilterCheck.Checked = True
            Me.DateFilterCheck.CheckState = System.Windows.Forms.CheckState.Checked
            Me.DateFilterCheck.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DateFilterCheck.Location = New System.Drawing.Point(25, 91)
            Me.DateFilterCheck.Name = StringTable.LookupString23516()
            Me.DateFilterCheck.Size = New System.Drawing.Size(136, 18)
            Me.DateFilterCheck.TabIndex = 307
            Me.DateFilterCheck.TabStop = False
            Me.DateFilterCheck.Text = StringTable.LookupString23517()
            Me.DateFilterCheck.UseVisualStyleBackColor = True
            '
            'BankImportForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(800, 517)
            Me.ControlBox = False
            Me.Controls.Add(Me.DatePanel)
            Me.Controls.Add(Me.PreviewPanel)
            Me.Controls.Add(Me.FooterPanel)
            Me.Controls.Add(Me.CancelButton)
            Me.Controls.Add(Me.MessageLabel)
            Me.Controls.Add(Me.ListPanel)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.KeyPreview = True
            Me.Name = StringTable.LookupString23518()
            CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainPanel.ResumeLayout(False)
            Me.MainPanel.PerformLayout()
            Me.HeaderPanel.ResumeLayout(False)
            Me.HeaderPanel.PerformLayout()
            Me.PreviewPanel.ResumeLayout(False)
            Me.SidePanel.ResumeLayout(False)
            Me.SidePanel.PerformLayout()
            Me.FooterPanel.ResumeLayout(False)
            Me.FooterPanel.PerformLayout()
            Me.ListPanel.ResumeLayout(False)
            Me.ListPanel.PerformLayout()
            CType(Me.ListGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.DatePanel.ResumeLayout(False)
            Me.DatePanel.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents MessageLabel As System.Windows.Forms.Label
        Friend WithEvents ItemsGrid As System.Windows.Forms.DataGridView
        Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents PathColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents SizeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents StatusColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ErrorColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents TypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents DebitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents NarrationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents RemarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents NumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents UnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents RateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents CreatedColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents AmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents ProgramButton As System.Windows.Forms.Button
        Friend WithEvents FilterBox As System.Windows.Forms.TextBox
        Friend WithEvents EditProgramButton As System.Windows.Forms.Button
        Friend WithEvents NoteLabel As System.Windows.Forms.Label
        Friend WithEvents PauseButton As System.Windows.Forms.Button
        Friend WithEvents StopButton As System.Windows.Forms.Button
        Friend WithEvents StartButton As System.Windows.Forms.Button
        Friend WithEvents RefreshButton As System.Windows.Forms.Button
        Friend WithEvents ExitButton As System.Windows.Forms.Button
        Friend WithEvents ApplyButton As System.Windows.Forms.Button
        Friend WithEvents RetryButton As System.Windows.Forms.Button
        Friend WithEvents ResetButton As System.Windows.Forms.Button
        Friend WithEvents SkipButton As System.Windows.Forms.Button
        Friend WithEvents BackButton As System.Windows.Forms.Button
        Friend WithEvents NextButton As System.Windows.Forms.Button
        Friend WithEvents ProgressLabel As System.Windows.Forms.Label
        Friend WithEvents ImportProgress As System.Windows.Forms.ProgressBar
        Friend WithEvents OverwriteCheck As System.Windows.Forms.CheckBox
        Friend WithEvents OkButton As System.Windows.Forms.Button
        Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
        Friend WithEvents FileChooser As System.Windows.Forms.OpenFileDialog
        Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
        Friend WithEvents ImportButton As System.Windows.Forms.Button
        Friend WithEvents QueryBox As System.Windows.Forms.TextBox
        Friend WithEvents QueryButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents ValidateButton As System.Windows.Forms.Button
        Friend WithEvents SummaryLabel As System.Windows.Forms.Label
        Friend WithEvents PathBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents StepLabel As System.Windows.Forms.Label
        Friend Shadows WithEvents HelpButton As System.Windows.Forms.Button
        Friend WithEvents PreviewPanel As mySWTOOL.melraRel.PanelGridList
        Friend WithEvents SidePanel As System.Windows.Forms.Panel
        Friend WithEvents NameBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
        Friend WithEvents InfoLabel As System.Windows.Forms.Label
        Friend WithEvents SaveButton As System.Windows.Forms.Button
        Friend WithEvents SourceSelector As System.Windows.Forms.ComboBox
        Friend WithEvents CloseButton As System.Windows.Forms.Button
        Friend WithEvents ClearButton As System.Windows.Forms.Button
        Friend WithEvents DetailLabel As System.Windows.Forms.Label
        Friend WithEvents FormatSelector As System.Windows.Forms.ComboBox
        Friend WithEvents ScanButton As System.Windows.Forms.Button
        Friend WithEvents SearchBox As System.Windows.Forms.TextBox
        Friend WithEvents CountLabel As System.Windows.Forms.Label
        Friend WithEvents FooterPanel As System.Windows.Forms.Panel
        Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
        Friend WithEvents InfoButton As System.Windows.Forms.Button
        Friend WithEvents ErrorLabel As System.Windows.Forms.Label
        Friend WithEvents ListPanel As mySWTOOL.melraRel.PanelGridList
        Friend WithEvents ListLabel As System.Windows.Forms.Label
        Friend WithEvents ListBackButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents ListSaveButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents ListTypeSelector As System.Windows.Forms.ComboBox
        Friend WithEvents ListGrid As System.Windows.Forms.DataGridView
        Friend WithEvents ListPartyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListQuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListCodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListDetailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListMobileColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListAddressColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListLocationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents ListNextButton As mySWTOOL.melraRel.MyButton.StylishButton
        Friend WithEvents ListSearchBox As System.Windows.Forms.TextBox
        Friend WithEvents ListStatusLabel As System.Windows.Forms.Label
        Friend WithEvents DatePanel As System.Windows.Forms.Panel
        Friend WithEvents DateCloseButton As System.Windows.Forms.Button
        Friend WithEvents DateMoveButton As System.Windows.Forms.Button
        Friend WithEvents FromDateLabel As System.Windows.Forms.Label
        Friend WithEvents ToDateLabel As System.Windows.Forms.Label
        Friend WithEvents ToDateBox As mySWTOOL.melraRel.Mydate1.MyDate
        Friend WithEvents FromDateBox As mySWTOOL.melraRel.Mydate1.MyDate
        Friend WithEvents DateFilterCheck As System.Windows.Forms.CheckBox

    End Class
End Namespace
