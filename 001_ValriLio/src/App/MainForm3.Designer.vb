Imports Localization

Namespace App
Partial Class MainForm3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent() Handles Me.EnabledChanged, Me.FormClosing, Me.KeyDown
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm3))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.GetApplyButton = New System.Windows.Forms.Button()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.ItemLabel = New System.Windows.Forms.Label()
        Me.HistoryGrid = New System.Windows.Forms.DataGridView()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.RoleLabel = New System.Windows.Forms.Label()
        Me.GetPreviewButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.QuantityLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SubtotalLabel = New System.Windows.Forms.Label()
        Me.TaxLabel = New System.Windows.Forms.Label()
        Me.DiscountLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.EntryPanel = New System.Windows.Forms.Panel()
        Me.DepartmentLabel = New System.Windows.Forms.Label()
        Me.GetExportButton = New System.Windows.Forms.Button()
        Me.GetSaveButton = New System.Windows.Forms.Button()
        Me.GetOpenButton = New System.Windows.Forms.Button()
        Me.GetStateLabel = New System.Windows.Forms.Label()
        Me.GetCodeLabel = New System.Windows.Forms.Label()
        Me.GetTimeLabel = New System.Windows.Forms.Label()
        Me.GetDateLabel = New System.Windows.Forms.Label()
        Me.GetUserLabel = New System.Windows.Forms.Label()
        Me.GetOwnerLabel = New System.Windows.Forms.Label()
        Me.GetSecondButton = New System.Windows.Forms.Button()
        Me.GetNameTextBox = New System.Windows.Forms.TextBox()
        Me.GetNameLabel = New System.Windows.Forms.Label()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.GetHelpButton = New System.Windows.Forms.Button()
        Me.ShippingLabel = New System.Windows.Forms.Label()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.PhoneTextBox = New System.Windows.Forms.TextBox()
        Me.AddressTextBox = New System.Windows.Forms.TextBox()
        Me.PhoneLabel = New System.Windows.Forms.Label()
        Me.ZipLabel = New System.Windows.Forms.Label()
        Me.GrandTotalLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.SectionLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.CategoryButton = New System.Windows.Forms.Button()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.CityLabel = New System.Windows.Forms.Label()
        Me.SidePanel = New System.Windows.Forms.Panel()
        Me.ItemsGrid = New System.Windows.Forms.DataGridView()
        Me.CloseListButton = New System.Windows.Forms.Button()
        Me.GetResetButton = New System.Windows.Forms.Button()
        Me.ValidateButton = New System.Windows.Forms.Button()
        Me.ConsultButton = New System.Windows.Forms.Button()
        Me.GetCancelButton = New System.Windows.Forms.Button()
        Me.GetEnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetSecondProgress = New System.Windows.Forms.ProgressBar()
        Me.GetRefreshButton = New System.Windows.Forms.Button()
        Me.RangeLabel = New System.Windows.Forms.Label()
        Me.PeriodComboBox = New System.Windows.Forms.ComboBox()
        Me.GetErrorLabel = New System.Windows.Forms.Label()
        Me.GetTitleLabel = New System.Windows.Forms.Label()
        Me.ExportLabel = New System.Windows.Forms.Label()
        Me.ExportStatusLabel = New System.Windows.Forms.Label()
        Me.FilterTextBox = New System.Windows.Forms.TextBox()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.FilterLabel = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.GetSixthButton = New System.Windows.Forms.Button()
        Me.GetTenthButton = New System.Windows.Forms.Button()
        Me.SelectionLabel = New System.Windows.Forms.Label()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.GetFirstButton = New System.Windows.Forms.Button()
        Me.GetDetailPanel = New System.Windows.Forms.Panel()
        Me.GetVerifyCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetThirdButton = New System.Windows.Forms.Button()
        Me.GetStatusLabel = New System.Windows.Forms.Label()
        Me.GetMessageLabel = New System.Windows.Forms.Label()
        Me.GetFourthButton = New System.Windows.Forms.Button()
        Me.GetFifthButton = New System.Windows.Forms.Button()
        Me.GetCountLabel = New System.Windows.Forms.Label()
        Me.GetResultsGrid = New System.Windows.Forms.DataGridView()
        Me.GetOptionsPanel = New System.Windows.Forms.Panel()
        Me.GetSubtitleLabel = New System.Windows.Forms.Label()
        Me.GetArchiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetSeventhButton = New System.Windows.Forms.Button()
        Me.GetDescriptionLabel = New System.Windows.Forms.Label()
        Me.GetTotalLabel = New System.Windows.Forms.Label()
        Me.GetEighthButton = New System.Windows.Forms.Button()
        Me.GetNinthButton = New System.Windows.Forms.Button()
        Me.GetHintLabel = New System.Windows.Forms.Label()
        Me.GetDetailGrid = New System.Windows.Forms.DataGridView()
        Me.GetHeaderPanel = New System.Windows.Forms.Panel()
        Me.GetImportProgress = New System.Windows.Forms.ProgressBar()
        Me.GetPathLabel = New System.Windows.Forms.Label()
        Me.GetBrowseButton = New System.Windows.Forms.Button()
        Me.GetSizeLabel = New System.Windows.Forms.Label()
        Me.GetFormatComboBox = New System.Windows.Forms.ComboBox()
        Me.GetConvertButton = New System.Windows.Forms.Button()
        Me.GetWarningLabel = New System.Windows.Forms.Label()
        Me.ContentPanel.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterPanel.SuspendLayout()
        Me.EntryPanel.SuspendLayout()
        Me.SidePanel.SuspendLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetDetailPanel.SuspendLayout()
        CType(Me.GetResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetOptionsPanel.SuspendLayout()
        CType(Me.GetDetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetHeaderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.White
        Me.SubmitButton.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubmitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SubmitButton.Location = New System.Drawing.Point(755, 22)
        Me.SubmitButton.Name = StringTable.GetCachedText12792()
        Me.SubmitButton.Size = New System.Drawing.Size(29, 29)
        Me.SubmitButton.TabIndex = 18
        Me.SubmitButton.TabStop = False
        Me.SubmitButton.Text = StringTable.CloseText()
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(2, 0)
        Me.TitleLabel.Name = StringTable.CachedString401()
        Me.TitleLabel.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.TitleLabel.Size = New System.Drawing.Size(794, 75)
        Me.TitleLabel.TabIndex = 233
        Me.TitleLabel.Text = StringTable.GetCachedText12793()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TitleLabel.UseMnemonic = False
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ContentPanel.Controls.Add(Me.GetApplyButton)
        Me.ContentPanel.Controls.Add(Me.CountLabel)
        Me.ContentPanel.Controls.Add(Me.SearchLabel)
        Me.ContentPanel.Controls.Add(Me.SearchTextBox)
        Me.ContentPanel.Controls.Add(Me.PriceLabel)
        Me.ContentPanel.Controls.Add(Me.ItemLabel)
        Me.ContentPanel.Controls.Add(Me.HistoryGrid)
        Me.ContentPanel.Controls.Add(Me.DateLabel)
        Me.ContentPanel.Controls.Add(Me.TimeLabel)
        Me.ContentPanel.Controls.Add(Me.RoleLabel)
        Me.ContentPanel.Controls.Add(Me.GetPreviewButton)
        Me.ContentPanel.Controls.Add(Me.CancelButton)
        Me.ContentPanel.Controls.Add(Me.UserLabel)
        Me.ContentPanel.Controls.Add(Me.AmountLabel)
        Me.ContentPanel.Controls.Add(Me.QuantityLabel)
        Me.ContentPanel.Controls.Add(Me.StatusLabel)
        Me.ContentPanel.Controls.Add(Me.SubtotalLabel)
        Me.ContentPanel.Controls.Add(Me.TaxLabel)
        Me.ContentPanel.Controls.Add(Me.DiscountLabel)
        Me.ContentPanel.Controls.Add(Me.UnitLabel)
        Me.ContentPanel.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContentPanel.Location = New System.Drawing.Point(0, 2)
        Me.ContentPanel.Name = StringTable.GetCachedText12794()
        Me.ContentPanel.Size = New System.Drawing.Size(796, 522)
        Me.ContentPanel.TabIndex = 235
        Me.ContentPanel.Visible = False
        '
        'GetApplyButton
        '
        Me.GetApplyButton.BackColor = System.Drawing.Color.White
        Me.GetApplyButton.BackgroundImage = CType(resources.GetObject(StringTable.GetCachedText12795()), System.Drawing.Image)
        Me.GetApplyButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetApplyButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetApplyButton.Location = New System.Drawing.Point(695, 78)
        Me.GetApplyButton.Name = StringTable.GetCachedText12796()
        Me.GetApplyButton.Size = New System.Drawing.Size(37, 35)
        Me.GetApplyButton.TabIndex = 611
        Me.GetApplyButton.UseVisualStyleBackColor = False
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CountLabel.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.ForeColor = System.Drawing.Color.Black
        Me.CountLabel.Location = New System.Drawing.Point(210, 24)
        Me.CountLabel.Name = StringTable.CachedString660()
        Me.CountLabel.Size = New System.Drawing.Size(381, 28)
        Me.CountLabel.TabIndex = 432
        Me.CountLabel.Text = StringTable.GetCachedText12797()
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Location = New System.Drawing.Point(98, 273)
        Me.SearchLabel.Name = StringTable.SearchLabelName()
        Me.SearchLabel.Size = New System.Drawing.Size(42, 14)
        Me.SearchLabel.TabIndex = 430
        Me.SearchLabel.Text = StringTable.GetString832()
        '
        'SearchTextBox
        '
        Me.SearchTextBox.ForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.Location = New System.Drawing.Point(144, 270)
        Me.SearchTextBox.MaxLength = 50
        Me.SearchTextBox.Name = StringTable.GetString830()
        Me.SearchTextBox.Size = New System.Drawing.Size(129, 20)
        Me.SearchTextBox.TabIndex = 429
        '
        'PriceLabel
        '
        Me.PriceLabel.BackColor = System.Drawing.Color.Beige
        Me.PriceLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PriceLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PriceLabel.Location = New System.Drawing.Point(661, 380)
        Me.PriceLabel.Name = StringTable.GetCachedText12798()
        Me.PriceLabel.Size = New System.Drawing.Size(96, 21)
        Me.PriceLabel.TabIndex = 428
        Me.PriceLabel.Text = StringTable.DefaultValueText()
        Me.PriceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ItemLabel
        '
        Me.ItemLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ItemLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ItemLabel.Location = New System.Drawing.Point(36, 380)
        Me.ItemLabel.Name = StringTable.GetCachedText12799()
        Me.ItemLabel.Size = New System.Drawing.Size(96, 21)
        Me.ItemLabel.TabIndex = 425
        Me.ItemLabel.Text = StringTable.DefaultValueText()
        Me.ItemLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HistoryGrid
        '
        Me.HistoryGrid.AllowUserToAddRows = False
        Me.HistoryGrid.AllowUserToDeleteRows = False
        Me.HistoryGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HistoryGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.HistoryGrid.BackgroundColor = System.Drawing.Color.White
        Me.HistoryGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.HistoryGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HistoryGrid.Location = New System.Drawing.Point(101, 78)
        Me.HistoryGrid.MultiSelect = False
        Me.HistoryGrid.Name = StringTable.GetCachedText12800()
        Me.HistoryGrid.ReadOnly = True
        Me.HistoryGrid.RowHeadersWidth = 20
        Me.HistoryGrid.Size = New System.Drawing.Size(590, 186)
        Me.HistoryGrid.TabIndex = 423
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.Honeydew
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DateLabel.Location = New System.Drawing.Point(536, 380)
        Me.DateLabel.Name = StringTable.GetCachedText12801()
        Me.DateLabel.Size = New System.Drawing.Size(96, 21)
        Me.DateLabel.TabIndex = 421
        Me.DateLabel.Text = StringTable.DefaultValueText()
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TimeLabel
        '
        Me.TimeLabel.BackColor = System.Drawing.Color.Honeydew
        Me.TimeLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TimeLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TimeLabel.Location = New System.Drawing.Point(411, 380)
        Me.TimeLabel.Name = StringTable.GetCachedText12802()
        Me.TimeLabel.Size = New System.Drawing.Size(96, 21)
        Me.TimeLabel.TabIndex = 420
        Me.TimeLabel.Text = StringTable.DefaultValueText()
        Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RoleLabel
        '
        Me.RoleLabel.BackColor = System.Drawing.Color.Honeydew
        Me.RoleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RoleLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RoleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RoleLabel.Location = New System.Drawing.Point(161, 380)
        Me.RoleLabel.Name = StringTable.GetCachedText12803()
        Me.RoleLabel.Size = New System.Drawing.Size(96, 21)
        Me.RoleLabel.TabIndex = 418
        Me.RoleLabel.Text = StringTable.DefaultValueText()
        Me.RoleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GetPreviewButton
        '
        Me.GetPreviewButton.BackColor = System.Drawing.Color.White
        Me.GetPreviewButton.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetPreviewButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetPreviewButton.Location = New System.Drawing.Point(750, 12)
        Me.GetPreviewButton.Name = StringTable.GetCachedText12804()
        Me.GetPreviewButton.Size = New System.Drawing.Size(31, 26)
        Me.GetPreviewButton.TabIndex = 171
        Me.GetPreviewButton.Text = StringTable.CloseText()
        Me.GetPreviewButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.White
        Me.CancelButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.Image = ImageResources.LoadBitmap03()
        Me.CancelButton.Location = New System.Drawing.Point(695, 229)
        Me.CancelButton.Name = StringTable.GetCachedText12805()
        Me.CancelButton.Size = New System.Drawing.Size(37, 35)
        Me.CancelButton.TabIndex = 170
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'UserLabel
        '
        Me.UserLabel.BackColor = System.Drawing.Color.Honeydew
        Me.UserLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UserLabel.Location = New System.Drawing.Point(286, 380)
        Me.UserLabel.Name = StringTable.GetCachedText12806()
        Me.UserLabel.Size = New System.Drawing.Size(96, 21)
        Me.UserLabel.TabIndex = 419
        Me.UserLabel.Text = StringTable.DefaultValueText()
        Me.UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.Ivory
        Me.AmountLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AmountLabel.Location = New System.Drawing.Point(661, 360)
        Me.AmountLabel.Name = StringTable.AmountLabelName()
        Me.AmountLabel.Size = New System.Drawing.Size(96, 16)
        Me.AmountLabel.TabIndex = 427
        Me.AmountLabel.Text = StringTable.GetString8640()
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AmountLabel.UseMnemonic = False
        '
        'QuantityLabel
        '
        Me.QuantityLabel.BackColor = System.Drawing.Color.Ivory
        Me.QuantityLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityLabel.Location = New System.Drawing.Point(36, 361)
        Me.QuantityLabel.Name = StringTable.CachedString606()
        Me.QuantityLabel.Size = New System.Drawing.Size(96, 15)
        Me.QuantityLabel.TabIndex = 424
        Me.QuantityLabel.Text = StringTable.GetCachedText12807()
        Me.QuantityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.QuantityLabel.UseMnemonic = False
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Ivory
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(536, 361)
        Me.StatusLabel.Name = StringTable.CachedString664()
        Me.StatusLabel.Size = New System.Drawing.Size(96, 15)
        Me.StatusLabel.TabIndex = 401
        Me.StatusLabel.Text = StringTable.GetCachedText12808()
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.StatusLabel.UseMnemonic = False
        '
        'SubtotalLabel
        '
        Me.SubtotalLabel.BackColor = System.Drawing.Color.Ivory
        Me.SubtotalLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtotalLabel.Location = New System.Drawing.Point(411, 361)
        Me.SubtotalLabel.Name = StringTable.CachedString666()
        Me.SubtotalLabel.Size = New System.Drawing.Size(96, 15)
        Me.SubtotalLabel.TabIndex = 400
        Me.SubtotalLabel.Text = StringTable.GetCachedText12809()
        Me.SubtotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SubtotalLabel.UseMnemonic = False
        '
        'TaxLabel
        '
        Me.TaxLabel.BackColor = System.Drawing.Color.Ivory
        Me.TaxLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxLabel.Location = New System.Drawing.Point(286, 361)
        Me.TaxLabel.Name = StringTable.CachedString658()
        Me.TaxLabel.Size = New System.Drawing.Size(96, 15)
        Me.TaxLabel.TabIndex = 399
        Me.TaxLabel.Text = StringTable.GetCachedText12810()
        Me.TaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TaxLabel.UseMnemonic = False
        '
        'DiscountLabel
        '
        Me.DiscountLabel.BackColor = System.Drawing.Color.Ivory
        Me.DiscountLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountLabel.Location = New System.Drawing.Point(161, 361)
        Me.DiscountLabel.Name = StringTable.CachedString579()
        Me.DiscountLabel.Size = New System.Drawing.Size(96, 15)
        Me.DiscountLabel.TabIndex = 398
        Me.DiscountLabel.Text = StringTable.GetCachedText12811()
        Me.DiscountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DiscountLabel.UseMnemonic = False
        '
        'UnitLabel
        '
        Me.UnitLabel.BackColor = System.Drawing.Color.Ivory
        Me.UnitLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UnitLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UnitLabel.Location = New System.Drawing.Point(15, 330)
        Me.UnitLabel.Name = StringTable.UnitLabelName()
        Me.UnitLabel.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.UnitLabel.Size = New System.Drawing.Size(762, 85)
        Me.UnitLabel.TabIndex = 426
        Me.UnitLabel.Text = StringTable.GetCachedText12812()
        Me.UnitLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.UnitLabel.UseMnemonic = False
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.White
        Me.FooterPanel.Controls.Add(Me.CategoryComboBox)
        Me.FooterPanel.Controls.Add(Me.CategoryButton)
        Me.FooterPanel.Controls.Add(Me.CategoryLabel)
        Me.FooterPanel.Controls.Add(Me.SubmitButton)
        Me.FooterPanel.Controls.Add(Me.TitleLabel)
        Me.FooterPanel.Controls.Add(Me.EntryPanel)
        Me.FooterPanel.Location = New System.Drawing.Point(0, 2)
        Me.FooterPanel.Name = StringTable.GetCachedText12813()
        Me.FooterPanel.Size = New System.Drawing.Size(796, 524)
        Me.FooterPanel.TabIndex = 236
        '
        'EntryPanel
        '
        Me.EntryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EntryPanel.Controls.Add(Me.DepartmentLabel)
        Me.EntryPanel.Controls.Add(Me.GetExportButton)
        Me.EntryPanel.Controls.Add(Me.GetSaveButton)
        Me.EntryPanel.Controls.Add(Me.GetOpenButton)
        Me.EntryPanel.Controls.Add(Me.GetStateLabel)
        Me.EntryPanel.Controls.Add(Me.GetCodeLabel)
        Me.EntryPanel.Controls.Add(Me.GetTimeLabel)
        Me.EntryPanel.Controls.Add(Me.GetDateLabel)
        Me.EntryPanel.Controls.Add(Me.GetUserLabel)
        Me.EntryPanel.Controls.Add(Me.GetOwnerLabel)
        Me.EntryPanel.Controls.Add(Me.GetSecondButton)
        Me.EntryPanel.Controls.Add(Me.GetNameTextBox)
        Me.EntryPanel.Controls.Add(Me.GetNameLabel)
        Me.EntryPanel.Controls.Add(Me.ExportButton)
        Me.EntryPanel.Controls.Add(Me.GetHelpButton)
        Me.EntryPanel.Controls.Add(Me.ShippingLabel)
        Me.EntryPanel.Controls.Add(Me.SaveButton)
        Me.EntryPanel.Controls.Add(Me.ResetButton)
        Me.EntryPanel.Controls.Add(Me.CloseButton)
        Me.EntryPanel.Controls.Add(Me.RefreshButton)
        Me.EntryPanel.Controls.Add(Me.NameTextBox)
        Me.EntryPanel.Controls.Add(Me.EmailTextBox)
        Me.EntryPanel.Controls.Add(Me.NameLabel)
        Me.EntryPanel.Controls.Add(Me.EmailLabel)
        Me.EntryPanel.Controls.Add(Me.PhoneTextBox)
        Me.EntryPanel.Controls.Add(Me.AddressTextBox)
        Me.EntryPanel.Controls.Add(Me.PhoneLabel)
        Me.EntryPanel.Controls.Add(Me.ZipLabel)
        Me.EntryPanel.Controls.Add(Me.GrandTotalLabel)
        Me.EntryPanel.Controls.Add(Me.AddressLabel)
        Me.EntryPanel.Controls.Add(Me.SectionLabel)
        Me.EntryPanel.Controls.Add(Me.NoteLabel)
        Me.EntryPanel.Location = New System.Drawing.Point(30, 116)
        Me.EntryPanel.Name = StringTable.EntryPanelName()
        Me.EntryPanel.Size = New System.Drawing.Size(736, 354)
        Me.EntryPanel.TabIndex = 501
        Me.EntryPanel.Visible = False
        '
        'DepartmentLabel
        '
        Me.DepartmentLabel.BackColor = System.Drawing.Color.Honeydew
        Me.DepartmentLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DepartmentLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepartmentLabel.Location = New System.Drawing.Point(393, 251)
        Me.DepartmentLabel.Name = StringTable.GetCachedText12814()
        Me.DepartmentLabel.Size = New System.Drawing.Size(89, 19)
        Me.DepartmentLabel.TabIndex = 418
        Me.DepartmentLabel.Text = StringTable.DefaultValueText()
        Me.DepartmentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GetExportButton
        '
        Me.GetExportButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetExportButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetExportButton.ForeColor = System.Drawing.Color.Indigo
        Me.GetExportButton.Location = New System.Drawing.Point(625, 112)
        Me.GetExportButton.Name = StringTable.GetCachedText12815()
        Me.GetExportButton.Size = New System.Drawing.Size(67, 40)
        Me.GetExportButton.TabIndex = 496
        Me.GetExportButton.TabStop = False
        Me.GetExportButton.Text = StringTable.GetCachedText12816()
        Me.GetExportButton.UseVisualStyleBackColor = False
        Me.GetExportButton.Visible = False
        '
        'GetSaveButton
        '
        Me.GetSaveButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetSaveButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSaveButton.ForeColor = System.Drawing.Color.Purple
        Me.GetSaveButton.Location = New System.Drawing.Point(625, 62)
        Me.GetSaveButton.Name = StringTable.SaveOptionButtonName()
        Me.GetSaveButton.Size = New System.Drawing.Size(67, 40)
        Me.GetSaveButton.TabIndex = 495
        Me.GetSaveButton.TabStop = False
        Me.GetSaveButton.Text = StringTable.GetCachedText12817()
        Me.GetSaveButton.UseVisualStyleBackColor = False
        Me.GetSaveButton.Visible = False
        '
        'GetOpenButton
        '
        Me.GetOpenButton.BackColor = System.Drawing.Color.MintCream
        Me.GetOpenButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOpenButton.Location = New System.Drawing.Point(510, 62)
        Me.GetOpenButton.Name = StringTable.GetCachedText12818()
        Me.GetOpenButton.Size = New System.Drawing.Size(107, 40)
        Me.GetOpenButton.TabIndex = 462
        Me.GetOpenButton.Text = StringTable.GetCachedText12819()
        Me.GetOpenButton.UseVisualStyleBackColor = False
        '
        'GetStateLabel
        '
        Me.GetStateLabel.BackColor = System.Drawing.Color.LightYellow
        Me.GetStateLabel.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetStateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetStateLabel.Location = New System.Drawing.Point(319, 284)
        Me.GetStateLabel.Name = StringTable.GetCachedText12820()
        Me.GetStateLabel.Size = New System.Drawing.Size(37, 18)
        Me.GetStateLabel.TabIndex = 457
        Me.GetStateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetStateLabel.UseMnemonic = False
        Me.GetStateLabel.Visible = False
        '
        'GetCodeLabel
        '
        Me.GetCodeLabel.BackColor = System.Drawing.Color.LightYellow
        Me.GetCodeLabel.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetCodeLabel.Location = New System.Drawing.Point(319, 251)
        Me.GetCodeLabel.Name = StringTable.GetCachedText12821()
        Me.GetCodeLabel.Size = New System.Drawing.Size(37, 18)
        Me.GetCodeLabel.TabIndex = 456
        Me.GetCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetCodeLabel.UseMnemonic = False
        Me.GetCodeLabel.Visible = False
        '
        'GetTimeLabel
        '
        Me.GetTimeLabel.BackColor = System.Drawing.Color.LightYellow
        Me.GetTimeLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTimeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetTimeLabel.Location = New System.Drawing.Point(319, 152)
        Me.GetTimeLabel.Name = StringTable.GetCachedText12822()
        Me.GetTimeLabel.Size = New System.Drawing.Size(37, 18)
        Me.GetTimeLabel.TabIndex = 452
        Me.GetTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetTimeLabel.UseMnemonic = False
        Me.GetTimeLabel.Visible = False
        '
        'GetDateLabel
        '
        Me.GetDateLabel.BackColor = System.Drawing.Color.LightYellow
        Me.GetDateLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetDateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetDateLabel.Location = New System.Drawing.Point(319, 123)
        Me.GetDateLabel.Name = StringTable.GetCachedText12823()
        Me.GetDateLabel.Size = New System.Drawing.Size(37, 18)
        Me.GetDateLabel.TabIndex = 451
        Me.GetDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetDateLabel.UseMnemonic = False
        Me.GetDateLabel.Visible = False
        '
        'GetUserLabel
        '
        Me.GetUserLabel.BackColor = System.Drawing.Color.LightYellow
        Me.GetUserLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetUserLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetUserLabel.Location = New System.Drawing.Point(319, 94)
        Me.GetUserLabel.Name = StringTable.GetCachedText12824()
        Me.GetUserLabel.Size = New System.Drawing.Size(37, 18)
        Me.GetUserLabel.TabIndex = 450
        Me.GetUserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetUserLabel.UseMnemonic = False
        Me.GetUserLabel.Visible = False
        '
        'GetOwnerLabel
        '
        Me.GetOwnerLabel.BackColor = System.Drawing.Color.LightYellow
        Me.GetOwnerLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetOwnerLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetOwnerLabel.Location = New System.Drawing.Point(319, 65)
        Me.GetOwnerLabel.Name = StringTable.GetCachedText12825()
        Me.GetOwnerLabel.Size = New System.Drawing.Size(37, 18)
        Me.GetOwnerLabel.TabIndex = 449
        Me.GetOwnerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetOwnerLabel.UseMnemonic = False
        Me.GetOwnerLabel.Visible = False
        '
        'GetSecondButton
        '
        Me.GetSecondButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSecondButton.Location = New System.Drawing.Point(358, 150)
        Me.GetSecondButton.Name = StringTable.GetCachedText12826()
        Me.GetSecondButton.Size = New System.Drawing.Size(33, 23)
        Me.GetSecondButton.TabIndex = 428
        Me.GetSecondButton.TabStop = False
        Me.GetSecondButton.Text = StringTable.GetCachedText12827()
        Me.GetSecondButton.UseVisualStyleBackColor = False
        Me.GetSecondButton.Visible = False
        '
        'GetNameTextBox
        '
        Me.GetNameTextBox.BackColor = System.Drawing.Color.White
        Me.GetNameTextBox.Enabled = False
        Me.GetNameTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNameTextBox.ForeColor = System.Drawing.Color.Black
        Me.GetNameTextBox.Location = New System.Drawing.Point(393, 151)
        Me.GetNameTextBox.MaxLength = 11
        Me.GetNameTextBox.Name = StringTable.GetCachedText12828()
        Me.GetNameTextBox.Size = New System.Drawing.Size(89, 21)
        Me.GetNameTextBox.TabIndex = 427
        Me.GetNameTextBox.Text = StringTable.DefaultValueText()
        Me.GetNameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetNameTextBox.Visible = False
        '
        'GetNameLabel
        '
        Me.GetNameLabel.AutoSize = True
        Me.GetNameLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNameLabel.Location = New System.Drawing.Point(119, 154)
        Me.GetNameLabel.Name = StringTable.NameFieldLabelName()
        Me.GetNameLabel.Size = New System.Drawing.Size(133, 15)
        Me.GetNameLabel.TabIndex = 429
        Me.GetNameLabel.Text = StringTable.GetCachedText12829()
        Me.GetNameLabel.Visible = False
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.White
        Me.ExportButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExportButton.Location = New System.Drawing.Point(510, 112)
        Me.ExportButton.Name = StringTable.ExportButtonName()
        Me.ExportButton.Size = New System.Drawing.Size(107, 40)
        Me.ExportButton.TabIndex = 425
        Me.ExportButton.TabStop = False
        Me.ExportButton.Text = StringTable.GetCachedText12830()
        Me.ExportButton.UseVisualStyleBackColor = False
        Me.ExportButton.Visible = False
        '
        'GetHelpButton
        '
        Me.GetHelpButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetHelpButton.Location = New System.Drawing.Point(358, 249)
        Me.GetHelpButton.Name = StringTable.GetCachedText12831()
        Me.GetHelpButton.Size = New System.Drawing.Size(33, 23)
        Me.GetHelpButton.TabIndex = 6
        Me.GetHelpButton.TabStop = False
        Me.GetHelpButton.Text = StringTable.GetCachedText12832()
        Me.GetHelpButton.UseVisualStyleBackColor = False
        '
        'ShippingLabel
        '
        Me.ShippingLabel.AutoSize = True
        Me.ShippingLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShippingLabel.Location = New System.Drawing.Point(119, 253)
        Me.ShippingLabel.Name = StringTable.ShippingLabelName()
        Me.ShippingLabel.Size = New System.Drawing.Size(114, 15)
        Me.ShippingLabel.TabIndex = 414
        Me.ShippingLabel.Text = StringTable.GetCachedText12797()
        '
        'SaveButton
        '
        Me.SaveButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.Location = New System.Drawing.Point(358, 121)
        Me.SaveButton.Name = StringTable.GetCachedText12833()
        Me.SaveButton.Size = New System.Drawing.Size(33, 23)
        Me.SaveButton.TabIndex = 5
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = StringTable.GetCachedText12834()
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'ResetButton
        '
        Me.ResetButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.Location = New System.Drawing.Point(358, 92)
        Me.ResetButton.Name = StringTable.GetCachedText12835()
        Me.ResetButton.Size = New System.Drawing.Size(33, 23)
        Me.ResetButton.TabIndex = 3
        Me.ResetButton.TabStop = False
        Me.ResetButton.Text = StringTable.GetCachedText12836()
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Location = New System.Drawing.Point(358, 63)
        Me.CloseButton.Name = StringTable.GetCachedText12837()
        Me.CloseButton.Size = New System.Drawing.Size(33, 23)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = StringTable.GetCachedText12838()
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'RefreshButton
        '
        Me.RefreshButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.Location = New System.Drawing.Point(358, 282)
        Me.RefreshButton.Name = StringTable.GetCachedText12839()
        Me.RefreshButton.Size = New System.Drawing.Size(33, 23)
        Me.RefreshButton.TabIndex = 12
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = StringTable.GetCachedText12840()
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'NameTextBox
        '
        Me.NameTextBox.BackColor = System.Drawing.Color.White
        Me.NameTextBox.Enabled = False
        Me.NameTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameTextBox.ForeColor = System.Drawing.Color.Black
        Me.NameTextBox.Location = New System.Drawing.Point(393, 283)
        Me.NameTextBox.MaxLength = 11
        Me.NameTextBox.Name = StringTable.GetCachedText12841()
        Me.NameTextBox.Size = New System.Drawing.Size(89, 21)
        Me.NameTextBox.TabIndex = 13
        Me.NameTextBox.Text = StringTable.DefaultValueText()
        Me.NameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EmailTextBox
        '
        Me.EmailTextBox.BackColor = System.Drawing.Color.White
        Me.EmailTextBox.Enabled = False
        Me.EmailTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailTextBox.ForeColor = System.Drawing.Color.Black
        Me.EmailTextBox.Location = New System.Drawing.Point(393, 64)
        Me.EmailTextBox.MaxLength = 11
        Me.EmailTextBox.Name = StringTable.GetCachedText12842()
        Me.EmailTextBox.Size = New System.Drawing.Size(89, 21)
        Me.EmailTextBox.TabIndex = 0
        Me.EmailTextBox.Text = StringTable.DefaultValueText()
        Me.EmailTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(119, 284)
        Me.NameLabel.Name = StringTable.CachedString523()
        Me.NameLabel.Size = New System.Drawing.Size(155, 30)
        Me.NameLabel.TabIndex = 166
        Me.NameLabel.Text = StringTable.GetCachedText12843()
        '
        'EmailLabel
        '
        Me.EmailLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.EmailLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailLabel.ForeColor = System.Drawing.Color.Black
        Me.EmailLabel.Location = New System.Drawing.Point(0, 21)
        Me.EmailLabel.Name = StringTable.EmailLabelName()
        Me.EmailLabel.Size = New System.Drawing.Size(736, 28)
        Me.EmailLabel.TabIndex = 165
        Me.EmailLabel.Text = StringTable.GetCachedText12844()
        Me.EmailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhoneTextBox
        '
        Me.PhoneTextBox.BackColor = System.Drawing.Color.White
        Me.PhoneTextBox.Enabled = False
        Me.PhoneTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneTextBox.ForeColor = System.Drawing.Color.Black
        Me.PhoneTextBox.Location = New System.Drawing.Point(393, 122)
        Me.PhoneTextBox.MaxLength = 11
        Me.PhoneTextBox.Name = StringTable.GetCachedText12845()
        Me.PhoneTextBox.Size = New System.Drawing.Size(89, 21)
        Me.PhoneTextBox.TabIndex = 4
        Me.PhoneTextBox.Text = StringTable.DefaultValueText()
        Me.PhoneTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AddressTextBox
        '
        Me.AddressTextBox.BackColor = System.Drawing.Color.White
        Me.AddressTextBox.Enabled = False
        Me.AddressTextBox.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressTextBox.ForeColor = System.Drawing.Color.Black
        Me.AddressTextBox.Location = New System.Drawing.Point(393, 93)
        Me.AddressTextBox.MaxLength = 11
        Me.AddressTextBox.Name = StringTable.GetCachedText12846()
        Me.AddressTextBox.Size = New System.Drawing.Size(89, 21)
        Me.AddressTextBox.TabIndex = 2
        Me.AddressTextBox.Text = StringTable.DefaultValueText()
        Me.AddressTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PhoneLabel
        '
        Me.PhoneLabel.AutoSize = True
        Me.PhoneLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneLabel.Location = New System.Drawing.Point(119, 125)
        Me.PhoneLabel.Name = StringTable.CachedString507()
        Me.PhoneLabel.Size = New System.Drawing.Size(125, 15)
        Me.PhoneLabel.TabIndex = 381
        Me.PhoneLabel.Text = StringTable.GetCachedText12847()
        '
        'ZipLabel
        '
        Me.ZipLabel.AutoSize = True
        Me.ZipLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZipLabel.Location = New System.Drawing.Point(119, 67)
        Me.ZipLabel.Name = StringTable.ZipLabelName()
        Me.ZipLabel.Size = New System.Drawing.Size(135, 15)
        Me.ZipLabel.TabIndex = 379
        Me.ZipLabel.Text = StringTable.GetCachedText12848()
        '
        'GrandTotalLabel
        '
        Me.GrandTotalLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrandTotalLabel.Location = New System.Drawing.Point(225, 184)
        Me.GrandTotalLabel.Name = StringTable.GrandTotalLabelName()
        Me.GrandTotalLabel.Size = New System.Drawing.Size(161, 14)
        Me.GrandTotalLabel.TabIndex = 417
        Me.GrandTotalLabel.Text = StringTable.GetCachedText12849()
        Me.GrandTotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AddressLabel
        '
        Me.AddressLabel.AutoSize = True
        Me.AddressLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLabel.Location = New System.Drawing.Point(119, 96)
        Me.AddressLabel.Name = StringTable.CachedString400()
        Me.AddressLabel.Size = New System.Drawing.Size(186, 15)
        Me.AddressLabel.TabIndex = 380
        Me.AddressLabel.Text = StringTable.GetCachedText12850()
        '
        'SectionLabel
        '
        Me.SectionLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SectionLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SectionLabel.ForeColor = System.Drawing.Color.Black
        Me.SectionLabel.Location = New System.Drawing.Point(0, 212)
        Me.SectionLabel.Name = StringTable.GetString831()
        Me.SectionLabel.Size = New System.Drawing.Size(736, 28)
        Me.SectionLabel.TabIndex = 497
        Me.SectionLabel.Text = StringTable.GetCachedText12851()
        Me.SectionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.Honeydew
        Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(393, 182)
        Me.NoteLabel.Name = StringTable.GetCachedText12852()
        Me.NoteLabel.Size = New System.Drawing.Size(89, 19)
        Me.NoteLabel.TabIndex = 416
        Me.NoteLabel.Text = StringTable.DefaultValueText()
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryComboBox.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Items.AddRange(New Object() {StringTable.CachedString539(), StringTable.GetCachedText12853(), StringTable.GetCachedText12854(), StringTable.GetCachedText12855(), StringTable.GetCachedText12856(), StringTable.GetCachedText12857(), StringTable.GetCachedText12858(), StringTable.GetCachedText12859(), StringTable.GetCachedText12860(), StringTable.GetCachedText12861()})
        Me.CategoryComboBox.Location = New System.Drawing.Point(471, 25)
        Me.CategoryComboBox.Name = StringTable.GetCachedText12862()
        Me.CategoryComboBox.Size = New System.Drawing.Size(122, 24)
        Me.CategoryComboBox.TabIndex = 498
        '
        'CategoryButton
        '
        Me.CategoryButton.BackColor = System.Drawing.Color.MintCream
        Me.CategoryButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!)
        Me.CategoryButton.ForeColor = System.Drawing.Color.Black
        Me.CategoryButton.Location = New System.Drawing.Point(599, 25)
        Me.CategoryButton.Name = StringTable.GetCachedText12863()
        Me.CategoryButton.Size = New System.Drawing.Size(92, 25)
        Me.CategoryButton.TabIndex = 499
        Me.CategoryButton.Text = StringTable.DecodedText3181()
        Me.CategoryButton.UseVisualStyleBackColor = False
        '
        'CategoryLabel
        '
        Me.CategoryLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CategoryLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CategoryLabel.Location = New System.Drawing.Point(335, 29)
        Me.CategoryLabel.Name = StringTable.CategoryLabelName()
        Me.CategoryLabel.Size = New System.Drawing.Size(134, 16)
        Me.CategoryLabel.TabIndex = 500
        Me.CategoryLabel.Text = StringTable.GetCachedText12864()
        Me.CategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CityLabel
        '
        Me.CityLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CityLabel.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CityLabel.Location = New System.Drawing.Point(155, 6)
        Me.CityLabel.Name = StringTable.GetCachedText12865()
        Me.CityLabel.Size = New System.Drawing.Size(485, 28)
        Me.CityLabel.TabIndex = 209
        Me.CityLabel.Text = StringTable.GetCachedText12866()
        Me.CityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CityLabel.UseMnemonic = False
        '
        'SidePanel
        '
        Me.SidePanel.BackColor = System.Drawing.Color.White
        Me.SidePanel.Controls.Add(Me.ItemsGrid)
        Me.SidePanel.Controls.Add(Me.CloseListButton)
        Me.SidePanel.Controls.Add(Me.GetResetButton)
        Me.SidePanel.Controls.Add(Me.ValidateButton)
        Me.SidePanel.Controls.Add(Me.ConsultButton)
        Me.SidePanel.Controls.Add(Me.GetCancelButton)
        Me.SidePanel.Controls.Add(Me.GetEnableCheckBox)
        Me.SidePanel.Controls.Add(Me.CityLabel)
        Me.SidePanel.Controls.Add(Me.GetSecondProgress)
        Me.SidePanel.Controls.Add(Me.GetRefreshButton)
        Me.SidePanel.Controls.Add(Me.RangeLabel)
        Me.SidePanel.Controls.Add(Me.PeriodComboBox)
        Me.SidePanel.Controls.Add(Me.GetErrorLabel)
        Me.SidePanel.Controls.Add(Me.GetTitleLabel)
        Me.SidePanel.Controls.Add(Me.ExportLabel)
        Me.SidePanel.Controls.Add(Me.ExportStatusLabel)
        Me.SidePanel.Controls.Add(Me.FilterTextBox)
        Me.SidePanel.Controls.Add(Me.MessageLabel)
        Me.SidePanel.Controls.Add(Me.WarningLabel)
        Me.SidePanel.Controls.Add(Me.FilterLabel)
        Me.SidePanel.Controls.Add(Me.InfoLabel)
        Me.SidePanel.Controls.Add(Me.GetSixthButton)
        Me.SidePanel.Controls.Add(Me.GetTenthButton)
        Me.SidePanel.Controls.Add(Me.SelectionLabel)
        Me.SidePanel.Controls.Add(Me.BrowseButton)
        Me.SidePanel.Controls.Add(Me.PrintButton)
        Me.SidePanel.Controls.Add(Me.GetFirstButton)
        Me.SidePanel.Location = New System.Drawing.Point(1, 2)
        Me.SidePanel.Name = StringTable.GetCachedText12867()
        Me.SidePanel.Size = New System.Drawing.Size(795, 521)
        Me.SidePanel.TabIndex = 239
        Me.SidePanel.Visible = False
        '
        'ItemsGrid
        '
        Me.ItemsGrid.AllowUserToAddRows = False
        Me.ItemsGrid.AllowUserToDeleteRows = False
        Me.ItemsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.ItemsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.ItemsGrid.BackgroundColor = System.Drawing.Color.LightYellow
        Me.ItemsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.ItemsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ItemsGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.ItemsGrid.Location = New System.Drawing.Point(0, 39)
        Me.ItemsGrid.MultiSelect = False
        Me.ItemsGrid.Name = StringTable.GetCachedText12868()
        Me.ItemsGrid.ReadOnly = True
        Me.ItemsGrid.RowHeadersWidth = 20
        Me.ItemsGrid.Size = New System.Drawing.Size(795, 405)
        Me.ItemsGrid.TabIndex = 176
        '
        'CloseListButton
        '
        Me.CloseListButton.BackColor = System.Drawing.Color.White
        Me.CloseListButton.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseListButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseListButton.Location = New System.Drawing.Point(761, 4)
        Me.CloseListButton.Name = StringTable.GetCachedText12869()
        Me.CloseListButton.Size = New System.Drawing.Size(27, 29)
        Me.CloseListButton.TabIndex = 613
        Me.CloseListButton.Text = StringTable.CloseText()
        Me.CloseListButton.UseVisualStyleBackColor = False
        '
        'GetResetButton
        '
        Me.GetResetButton.BackColor = System.Drawing.Color.White
        Me.GetResetButton.BackgroundImage = CType(resources.GetObject(StringTable.GetCachedText12870()), System.Drawing.Image)
        Me.GetResetButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetResetButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetResetButton.Location = New System.Drawing.Point(3, 475)
        Me.GetResetButton.Name = StringTable.GetCachedText12871()
        Me.GetResetButton.Size = New System.Drawing.Size(34, 37)
        Me.GetResetButton.TabIndex = 610
        Me.GetResetButton.UseVisualStyleBackColor = False
        '
        'ValidateButton
        '
        Me.ValidateButton.BackColor = System.Drawing.Color.MintCream
        Me.ValidateButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidateButton.Location = New System.Drawing.Point(559, 475)
        Me.ValidateButton.Name = StringTable.ValidateButtonName()
        Me.ValidateButton.Size = New System.Drawing.Size(90, 37)
        Me.ValidateButton.TabIndex = 446
        Me.ValidateButton.Text = StringTable.GetCachedText12872()
        Me.ValidateButton.UseVisualStyleBackColor = False
        '
        'ConsultButton
        '
        Me.ConsultButton.BackColor = System.Drawing.Color.White
        Me.ConsultButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConsultButton.Location = New System.Drawing.Point(466, 475)
        Me.ConsultButton.Name = StringTable.GetCachedText12873()
        Me.ConsultButton.Size = New System.Drawing.Size(91, 37)
        Me.ConsultButton.TabIndex = 457
        Me.ConsultButton.Text = StringTable.GetCachedText12874()
        Me.ConsultButton.UseVisualStyleBackColor = False
        Me.ConsultButton.Visible = False
        '
        'GetCancelButton
        '
        Me.GetCancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetCancelButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCancelButton.Location = New System.Drawing.Point(167, 475)
        Me.GetCancelButton.Name = StringTable.GetCachedText12875()
        Me.GetCancelButton.Size = New System.Drawing.Size(115, 37)
        Me.GetCancelButton.TabIndex = 451
        Me.GetCancelButton.Text = StringTable.GetCachedText12876()
        Me.GetCancelButton.UseVisualStyleBackColor = False
        Me.GetCancelButton.Visible = False
        '
        'GetEnableCheckBox
        '
        Me.GetEnableCheckBox.AutoSize = True
        Me.GetEnableCheckBox.Location = New System.Drawing.Point(17, 13)
        Me.GetEnableCheckBox.Name = StringTable.GetCachedString9623()
        Me.GetEnableCheckBox.Size = New System.Drawing.Size(70, 17)
        Me.GetEnableCheckBox.TabIndex = 442
        Me.GetEnableCheckBox.Text = StringTable.GetString834()
        Me.GetEnableCheckBox.UseVisualStyleBackColor = True
        '
        'GetSecondProgress
        '
        Me.GetSecondProgress.Location = New System.Drawing.Point(167, 10)
        Me.GetSecondProgress.Name = StringTable.GetString4558()
        Me.GetSecondProgress.Size = New System.Drawing.Size(462, 19)
        Me.GetSecondProgress.TabIndex = 611
        Me.GetSecondProgress.Visible = False
        '
        'GetRefreshButton
        '
        Me.GetRefreshButton.BackColor = System.Drawing.Color.White
        Me.GetRefreshButton.Font = New System.Drawing.Font(StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetRefreshButton.Location = New System.Drawing.Point(284, 475)
        Me.GetRefreshButton.Name = StringTable.GetCachedText12877()
        Me.GetRefreshButton.Size = New System.Drawing.Size(181, 37)
        Me.GetRefreshButton.TabIndex = 443
        Me.GetRefreshButton.Text = StringTable.GetCachedText12878()
        Me.GetRefreshButton.UseVisualStyleBackColor = False
        Me.GetRefreshButton.Visible = False
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSize = True
        Me.RangeLabel.BackColor = System.Drawing.Color.White
        Me.RangeLabel.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RangeLabel.Location = New System.Drawing.Point(124, 454)
        Me.RangeLabel.Name = StringTable.GetCachedText12879()
        Me.RangeLabel.Size = New System.Drawing.Size(24, 14)
        Me.RangeLabel.TabIndex = 456
        Me.RangeLabel.Text = StringTable.GetCachedText12880()
        Me.RangeLabel.Visible = False
        '
        'PeriodComboBox
        '
        Me.PeriodComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PeriodComboBox.FormattingEnabled = True
        Me.PeriodComboBox.Items.AddRange(New Object() {StringTable.AllPeriodsText(), StringTable.GetCachedText12881(), StringTable.GetCachedText12882(), StringTable.GetCachedText12883(), StringTable.GetCachedText12884(), StringTable.GetCachedText12885()})
        Me.PeriodComboBox.Location = New System.Drawing.Point(149, 450)
        Me.PeriodComboBox.MaxLength = 4
        Me.PeriodComboBox.Name = StringTable.GetCachedText12886()
        Me.PeriodComboBox.Size = New System.Drawing.Size(109, 21)
        Me.PeriodComboBox.TabIndex = 455
        Me.PeriodComboBox.Visible = False
        '
        'GetErrorLabel
        '
        Me.GetErrorLabel.BackColor = System.Drawing.Color.Honeydew
        Me.GetErrorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetErrorLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetErrorLabel.Location = New System.Drawing.Point(338, 450)
        Me.GetErrorLabel.Name = StringTable.GetCachedText12887()
        Me.GetErrorLabel.Size = New System.Drawing.Size(95, 19)
        Me.GetErrorLabel.TabIndex = 453
        Me.GetErrorLabel.Text = StringTable.DefaultValueText()
        Me.GetErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GetTitleLabel
        '
        Me.GetTitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.GetTitleLabel.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTitleLabel.ForeColor = System.Drawing.Color.Black
        Me.GetTitleLabel.Location = New System.Drawing.Point(259, 451)
        Me.GetTitleLabel.Name = StringTable.GetString888()
        Me.GetTitleLabel.Size = New System.Drawing.Size(79, 17)
        Me.GetTitleLabel.TabIndex = 454
        Me.GetTitleLabel.Text = StringTable.GetString836()
        Me.GetTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GetTitleLabel.UseMnemonic = False
        '
        'ExportLabel
        '
        Me.ExportLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ExportLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExportLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportLabel.Location = New System.Drawing.Point(543, 450)
        Me.ExportLabel.Name = StringTable.GetCachedText12888()
        Me.ExportLabel.Size = New System.Drawing.Size(75, 19)
        Me.ExportLabel.TabIndex = 439
        Me.ExportLabel.Text = StringTable.DefaultValueText()
        Me.ExportLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExportStatusLabel
        '
        Me.ExportStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.ExportStatusLabel.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportStatusLabel.ForeColor = System.Drawing.Color.Black
        Me.ExportStatusLabel.Location = New System.Drawing.Point(436, 451)
        Me.ExportStatusLabel.Name = StringTable.ExportStatusLabelName()
        Me.ExportStatusLabel.Size = New System.Drawing.Size(104, 17)
        Me.ExportStatusLabel.TabIndex = 438
        Me.ExportStatusLabel.Text = StringTable.GetCachedText12889()
        Me.ExportStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExportStatusLabel.UseMnemonic = False
        '
        'FilterTextBox
        '
        Me.FilterTextBox.ForeColor = System.Drawing.Color.Black
        Me.FilterTextBox.Location = New System.Drawing.Point(43, 450)
        Me.FilterTextBox.MaxLength = 50
        Me.FilterTextBox.Name = StringTable.GetCachedText12890()
        Me.FilterTextBox.Size = New System.Drawing.Size(75, 20)
        Me.FilterTextBox.TabIndex = 431
        '
        'MessageLabel
        '
        Me.MessageLabel.BackColor = System.Drawing.Color.Honeydew
        Me.MessageLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MessageLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.Location = New System.Drawing.Point(713, 450)
        Me.MessageLabel.Name = StringTable.GetCachedText12891()
        Me.MessageLabel.Size = New System.Drawing.Size(75, 19)
        Me.MessageLabel.TabIndex = 430
        Me.MessageLabel.Text = StringTable.DefaultValueText()
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WarningLabel
        '
        Me.WarningLabel.BackColor = System.Drawing.Color.Transparent
        Me.WarningLabel.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Black
        Me.WarningLabel.Location = New System.Drawing.Point(618, 451)
        Me.WarningLabel.Name = StringTable.WarningLabelName()
        Me.WarningLabel.Size = New System.Drawing.Size(96, 17)
        Me.WarningLabel.TabIndex = 429
        Me.WarningLabel.Text = StringTable.GetCachedText12892()
        Me.WarningLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WarningLabel.UseMnemonic = False
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSize = True
        Me.FilterLabel.BackColor = System.Drawing.Color.White
        Me.FilterLabel.Location = New System.Drawing.Point(2, 453)
        Me.FilterLabel.Name = StringTable.FilterLabelName()
        Me.FilterLabel.Size = New System.Drawing.Size(41, 13)
        Me.FilterLabel.TabIndex = 432
        Me.FilterLabel.Text = StringTable.GetString832()
        '
        'InfoLabel
        '
        Me.InfoLabel.BackColor = System.Drawing.Color.White
        Me.InfoLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InfoLabel.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.ForeColor = System.Drawing.Color.Black
        Me.InfoLabel.Location = New System.Drawing.Point(92, 7)
        Me.InfoLabel.Name = StringTable.InfoLabelName()
        Me.InfoLabel.Size = New System.Drawing.Size(56, 25)
        Me.InfoLabel.TabIndex = 441
        Me.InfoLabel.Text = resources.GetString(StringTable.GetCachedText12893())
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InfoLabel.UseMnemonic = False
        Me.InfoLabel.Visible = False
        '
        'GetSixthButton
        '
        Me.GetSixthButton.BackColor = System.Drawing.Color.Azure
        Me.GetSixthButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSixthButton.Location = New System.Drawing.Point(39, 475)
        Me.GetSixthButton.Name = StringTable.GetCachedText12894()
        Me.GetSixthButton.Size = New System.Drawing.Size(125, 37)
        Me.GetSixthButton.TabIndex = 447
        Me.GetSixthButton.Text = StringTable.GetCachedText12895()
        Me.GetSixthButton.UseVisualStyleBackColor = False
        '
        'GetTenthButton
        '
        Me.GetTenthButton.BackColor = System.Drawing.Color.Honeydew
        Me.GetTenthButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTenthButton.Location = New System.Drawing.Point(39, 475)
        Me.GetTenthButton.Name = StringTable.GetCachedText12896()
        Me.GetTenthButton.Size = New System.Drawing.Size(125, 37)
        Me.GetTenthButton.TabIndex = 450
        Me.GetTenthButton.Text = StringTable.GetCachedText12897()
        Me.GetTenthButton.UseVisualStyleBackColor = False
        Me.GetTenthButton.Visible = False
        '
        'SelectionLabel
        '
        Me.SelectionLabel.BackColor = System.Drawing.Color.Transparent
        Me.SelectionLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectionLabel.ForeColor = System.Drawing.Color.Black
        Me.SelectionLabel.Location = New System.Drawing.Point(646, 6)
        Me.SelectionLabel.Name = StringTable.SelectionLabelName()
        Me.SelectionLabel.Size = New System.Drawing.Size(110, 26)
        Me.SelectionLabel.TabIndex = 612
        Me.SelectionLabel.Text = StringTable.GetString4535()
        Me.SelectionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SelectionLabel.UseMnemonic = False
        Me.SelectionLabel.Visible = False
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.Snow
        Me.BrowseButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowseButton.Location = New System.Drawing.Point(651, 475)
        Me.BrowseButton.Name = StringTable.GetCachedText12898()
        Me.BrowseButton.Size = New System.Drawing.Size(79, 37)
        Me.BrowseButton.TabIndex = 435
        Me.BrowseButton.Text = StringTable.GetCachedText12899()
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.White
        Me.PrintButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.Location = New System.Drawing.Point(734, 475)
        Me.PrintButton.Name = StringTable.GetCachedText12900()
        Me.PrintButton.Size = New System.Drawing.Size(55, 37)
        Me.PrintButton.TabIndex = 174
        Me.PrintButton.Text = StringTable.GetString900()
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'GetFirstButton
        '
        Me.GetFirstButton.BackColor = System.Drawing.Color.White
        Me.GetFirstButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFirstButton.Location = New System.Drawing.Point(690, 475)
        Me.GetFirstButton.Name = StringTable.GetCachedText12901()
        Me.GetFirstButton.Size = New System.Drawing.Size(37, 37)
        Me.GetFirstButton.TabIndex = 440
        Me.GetFirstButton.Text = StringTable.GetCachedText12902()
        Me.GetFirstButton.UseVisualStyleBackColor = False
        Me.GetFirstButton.Visible = False
        '
        'GetDetailPanel
        '
        Me.GetDetailPanel.BackColor = System.Drawing.Color.White
        Me.GetDetailPanel.Controls.Add(Me.GetVerifyCheckBox)
        Me.GetDetailPanel.Controls.Add(Me.GetThirdButton)
        Me.GetDetailPanel.Controls.Add(Me.GetStatusLabel)
        Me.GetDetailPanel.Controls.Add(Me.GetMessageLabel)
        Me.GetDetailPanel.Controls.Add(Me.GetFourthButton)
        Me.GetDetailPanel.Controls.Add(Me.GetFifthButton)
        Me.GetDetailPanel.Controls.Add(Me.GetCountLabel)
        Me.GetDetailPanel.Controls.Add(Me.GetResultsGrid)
        Me.GetDetailPanel.Location = New System.Drawing.Point(2, 2)
        Me.GetDetailPanel.Name = StringTable.GetCachedText12903()
        Me.GetDetailPanel.Size = New System.Drawing.Size(792, 521)
        Me.GetDetailPanel.TabIndex = 242
        Me.GetDetailPanel.Visible = False
        '
        'GetVerifyCheckBox
        '
        Me.GetVerifyCheckBox.AutoSize = True
        Me.GetVerifyCheckBox.Location = New System.Drawing.Point(10, 16)
        Me.GetVerifyCheckBox.Name = StringTable.GetCachedText12904()
        Me.GetVerifyCheckBox.Size = New System.Drawing.Size(70, 17)
        Me.GetVerifyCheckBox.TabIndex = 443
        Me.GetVerifyCheckBox.Text = StringTable.GetString834()
        Me.GetVerifyCheckBox.UseVisualStyleBackColor = True
        '
        'GetThirdButton
        '
        Me.GetThirdButton.BackColor = System.Drawing.Color.Honeydew
        Me.GetThirdButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetThirdButton.Location = New System.Drawing.Point(579, 477)
        Me.GetThirdButton.Name = StringTable.GetCachedText12905()
        Me.GetThirdButton.Size = New System.Drawing.Size(206, 40)
        Me.GetThirdButton.TabIndex = 438
        Me.GetThirdButton.Text = StringTable.GetCachedText12906()
        Me.GetThirdButton.UseVisualStyleBackColor = False
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.BackColor = System.Drawing.Color.Honeydew
        Me.GetStatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStatusLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetStatusLabel.Location = New System.Drawing.Point(407, 488)
        Me.GetStatusLabel.Name = StringTable.GetCachedText12907()
        Me.GetStatusLabel.Size = New System.Drawing.Size(106, 19)
        Me.GetStatusLabel.TabIndex = 430
        Me.GetStatusLabel.Text = StringTable.DefaultValueText()
        Me.GetStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GetMessageLabel
        '
        Me.GetMessageLabel.AutoSize = True
        Me.GetMessageLabel.BackColor = System.Drawing.Color.Transparent
        Me.GetMessageLabel.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetMessageLabel.ForeColor = System.Drawing.Color.Black
        Me.GetMessageLabel.Location = New System.Drawing.Point(279, 490)
        Me.GetMessageLabel.Name = StringTable.MessageLabelName()
        Me.GetMessageLabel.Size = New System.Drawing.Size(128, 15)
        Me.GetMessageLabel.TabIndex = 429
        Me.GetMessageLabel.Text = StringTable.GetCachedText12908()
        Me.GetMessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetMessageLabel.UseMnemonic = False
        '
        'GetFourthButton
        '
        Me.GetFourthButton.BackColor = System.Drawing.Color.White
        Me.GetFourthButton.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFourthButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetFourthButton.Location = New System.Drawing.Point(750, 7)
        Me.GetFourthButton.Name = StringTable.GetCachedText12909()
        Me.GetFourthButton.Size = New System.Drawing.Size(33, 29)
        Me.GetFourthButton.TabIndex = 176
        Me.GetFourthButton.Text = StringTable.CloseText()
        Me.GetFourthButton.UseVisualStyleBackColor = False
        '
        'GetFifthButton
        '
        Me.GetFifthButton.BackColor = System.Drawing.Color.White
        Me.GetFifthButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFifthButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetFifthButton.Location = New System.Drawing.Point(6, 477)
        Me.GetFifthButton.Name = StringTable.GetCachedText12910()
        Me.GetFifthButton.Size = New System.Drawing.Size(185, 40)
        Me.GetFifthButton.TabIndex = 174
        Me.GetFifthButton.Text = StringTable.GetCachedText12911()
        Me.GetFifthButton.UseVisualStyleBackColor = False
        '
        'GetCountLabel
        '
        Me.GetCountLabel.BackColor = System.Drawing.Color.White
        Me.GetCountLabel.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCountLabel.ForeColor = System.Drawing.Color.Maroon
        Me.GetCountLabel.Location = New System.Drawing.Point(131, 9)
        Me.GetCountLabel.Name = StringTable.CachedString651()
        Me.GetCountLabel.Size = New System.Drawing.Size(530, 28)
        Me.GetCountLabel.TabIndex = 209
        Me.GetCountLabel.Text = StringTable.GetCachedText12912()
        Me.GetCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetCountLabel.UseMnemonic = False
        '
        'GetResultsGrid
        '
        Me.GetResultsGrid.AllowUserToAddRows = False
        Me.GetResultsGrid.AllowUserToDeleteRows = False
        Me.GetResultsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetResultsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GetResultsGrid.BackgroundColor = System.Drawing.Color.LightYellow
        Me.GetResultsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.GetResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetResultsGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.GetResultsGrid.Location = New System.Drawing.Point(-1, 42)
        Me.GetResultsGrid.MultiSelect = False
        Me.GetResultsGrid.Name = StringTable.GetCachedText12913()
        Me.GetResultsGrid.ReadOnly = True
        Me.GetResultsGrid.RowHeadersWidth = 20
        Me.GetResultsGrid.Size = New System.Drawing.Size(794, 432)
        Me.GetResultsGrid.TabIndex = 176
        '
        'GetOptionsPanel
        '
        Me.GetOptionsPanel.BackColor = System.Drawing.Color.White
        Me.GetOptionsPanel.Controls.Add(Me.GetSubtitleLabel)
        Me.GetOptionsPanel.Controls.Add(Me.GetArchiveCheckBox)
        Me.GetOptionsPanel.Controls.Add(Me.GetSeventhButton)
        Me.GetOptionsPanel.Controls.Add(Me.GetDescriptionLabel)
        Me.GetOptionsPanel.Controls.Add(Me.GetTotalLabel)
        Me.GetOptionsPanel.Controls.Add(Me.GetEighthButton)
        Me.GetOptionsPanel.Controls.Add(Me.GetNinthButton)
        Me.GetOptionsPanel.Controls.Add(Me.GetHintLabel)
        Me.GetOptionsPanel.Controls.Add(Me.GetDetailGrid)
        Me.GetOptionsPanel.Location = New System.Drawing.Point(2, 2)
        Me.GetOptionsPanel.Name = StringTable.GetCachedText12914()
        Me.GetOptionsPanel.Size = New System.Drawing.Size(792, 521)
        Me.GetOptionsPanel.TabIndex = 243
        Me.GetOptionsPanel.Visible = False
        '
        'GetSubtitleLabel
        '
        Me.GetSubtitleLabel.BackColor = System.Drawing.Color.White
        Me.GetSubtitleLabel.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSubtitleLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.GetSubtitleLabel.Location = New System.Drawing.Point(594, 479)
        Me.GetSubtitleLabel.Name = StringTable.CachedString468()
        Me.GetSubtitleLabel.Size = New System.Drawing.Size(180, 34)
        Me.GetSubtitleLabel.TabIndex = 444
        Me.GetSubtitleLabel.Text = StringTable.GetCachedText12915()
        Me.GetSubtitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetSubtitleLabel.UseMnemonic = False
        '
        'GetArchiveCheckBox
        '
        Me.GetArchiveCheckBox.AutoSize = True
        Me.GetArchiveCheckBox.Location = New System.Drawing.Point(10, 16)
        Me.GetArchiveCheckBox.Name = StringTable.GetCachedText12916()
        Me.GetArchiveCheckBox.Size = New System.Drawing.Size(70, 17)
        Me.GetArchiveCheckBox.TabIndex = 443
        Me.GetArchiveCheckBox.Text = StringTable.GetString834()
        Me.GetArchiveCheckBox.UseVisualStyleBackColor = True
        '
        'GetSeventhButton
        '
        Me.GetSeventhButton.BackColor = System.Drawing.Color.Honeydew
        Me.GetSeventhButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSeventhButton.Location = New System.Drawing.Point(424, 476)
        Me.GetSeventhButton.Name = StringTable.GetCachedText12917()
        Me.GetSeventhButton.Size = New System.Drawing.Size(167, 40)
        Me.GetSeventhButton.TabIndex = 438
        Me.GetSeventhButton.Text = StringTable.GetCachedText12906()
        Me.GetSeventhButton.UseVisualStyleBackColor = False
        '
        'GetDescriptionLabel
        '
        Me.GetDescriptionLabel.BackColor = System.Drawing.Color.Honeydew
        Me.GetDescriptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetDescriptionLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetDescriptionLabel.Location = New System.Drawing.Point(309, 487)
        Me.GetDescriptionLabel.Name = StringTable.GetCachedText12918()
        Me.GetDescriptionLabel.Size = New System.Drawing.Size(106, 19)
        Me.GetDescriptionLabel.TabIndex = 430
        Me.GetDescriptionLabel.Text = StringTable.DefaultValueText()
        Me.GetDescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GetTotalLabel
        '
        Me.GetTotalLabel.AutoSize = True
        Me.GetTotalLabel.BackColor = System.Drawing.Color.Transparent
        Me.GetTotalLabel.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTotalLabel.ForeColor = System.Drawing.Color.Black
        Me.GetTotalLabel.Location = New System.Drawing.Point(182, 489)
        Me.GetTotalLabel.Name = StringTable.TotalLabelName()
        Me.GetTotalLabel.Size = New System.Drawing.Size(128, 15)
        Me.GetTotalLabel.TabIndex = 429
        Me.GetTotalLabel.Text = StringTable.GetCachedText12908()
        Me.GetTotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetTotalLabel.UseMnemonic = False
        '
        'GetEighthButton
        '
        Me.GetEighthButton.BackColor = System.Drawing.Color.White
        Me.GetEighthButton.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetEighthButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetEighthButton.Location = New System.Drawing.Point(749, 8)
        Me.GetEighthButton.Name = StringTable.EighthButtonName()
        Me.GetEighthButton.Size = New System.Drawing.Size(35, 26)
        Me.GetEighthButton.TabIndex = 176
        Me.GetEighthButton.Text = StringTable.CloseText()
        Me.GetEighthButton.UseVisualStyleBackColor = False
        '
        'GetNinthButton
        '
        Me.GetNinthButton.BackColor = System.Drawing.Color.White
        Me.GetNinthButton.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetNinthButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetNinthButton.Location = New System.Drawing.Point(6, 476)
        Me.GetNinthButton.Name = StringTable.GetCachedText12919()
        Me.GetNinthButton.Size = New System.Drawing.Size(170, 40)
        Me.GetNinthButton.TabIndex = 174
        Me.GetNinthButton.Text = StringTable.GetCachedText12911()
        Me.GetNinthButton.UseVisualStyleBackColor = False
        '
        'GetHintLabel
        '
        Me.GetHintLabel.BackColor = System.Drawing.Color.White
        Me.GetHintLabel.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetHintLabel.ForeColor = System.Drawing.Color.Black
        Me.GetHintLabel.Location = New System.Drawing.Point(131, 9)
        Me.GetHintLabel.Name = StringTable.GetString909()
        Me.GetHintLabel.Size = New System.Drawing.Size(530, 28)
        Me.GetHintLabel.TabIndex = 209
        Me.GetHintLabel.Text = StringTable.GetCachedText12920()
        Me.GetHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetHintLabel.UseMnemonic = False
        '
        'GetDetailGrid
        '
        Me.GetDetailGrid.AllowUserToAddRows = False
        Me.GetDetailGrid.AllowUserToDeleteRows = False
        Me.GetDetailGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetDetailGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.GetDetailGrid.BackgroundColor = System.Drawing.Color.White
        Me.GetDetailGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.GetDetailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font(StringTable.AlternateFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GetDetailGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.GetDetailGrid.Location = New System.Drawing.Point(-1, 42)
        Me.GetDetailGrid.MultiSelect = False
        Me.GetDetailGrid.Name = StringTable.GetCachedText12921()
        Me.GetDetailGrid.ReadOnly = True
        Me.GetDetailGrid.RowHeadersWidth = 20
        Me.GetDetailGrid.Size = New System.Drawing.Size(794, 432)
        Me.GetDetailGrid.TabIndex = 176
        '
        'GetHeaderPanel
        '
        Me.GetHeaderPanel.BackColor = System.Drawing.Color.White
        Me.GetHeaderPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetHeaderPanel.Controls.Add(Me.GetImportProgress)
        Me.GetHeaderPanel.Controls.Add(Me.GetPathLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetBrowseButton)
        Me.GetHeaderPanel.Controls.Add(Me.GetSizeLabel)
        Me.GetHeaderPanel.Controls.Add(Me.GetFormatComboBox)
        Me.GetHeaderPanel.Controls.Add(Me.GetConvertButton)
        Me.GetHeaderPanel.Controls.Add(Me.GetWarningLabel)
        Me.GetHeaderPanel.Location = New System.Drawing.Point(0, 448)
        Me.GetHeaderPanel.Name = StringTable.GetCachedText12922()
        Me.GetHeaderPanel.Size = New System.Drawing.Size(796, 76)
        Me.GetHeaderPanel.TabIndex = 451
        Me.GetHeaderPanel.Visible = False
        '
        'GetImportProgress
        '
        Me.GetImportProgress.Location = New System.Drawing.Point(515, 38)
        Me.GetImportProgress.Name = StringTable.GetString911()
        Me.GetImportProgress.Size = New System.Drawing.Size(244, 25)
        Me.GetImportProgress.TabIndex = 453
        Me.GetImportProgress.Visible = False
        '
        'GetPathLabel
        '
        Me.GetPathLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetPathLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetPathLabel.Location = New System.Drawing.Point(407, 38)
        Me.GetPathLabel.Name = StringTable.GetCachedText12923()
        Me.GetPathLabel.Size = New System.Drawing.Size(93, 25)
        Me.GetPathLabel.TabIndex = 452
        Me.GetPathLabel.Text = StringTable.DefaultValueText()
        Me.GetPathLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetBrowseButton
        '
        Me.GetBrowseButton.BackColor = System.Drawing.Color.MistyRose
        Me.GetBrowseButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetBrowseButton.Location = New System.Drawing.Point(754, 0)
        Me.GetBrowseButton.Name = StringTable.GetCachedText12924()
        Me.GetBrowseButton.Size = New System.Drawing.Size(40, 22)
        Me.GetBrowseButton.TabIndex = 450
        Me.GetBrowseButton.Text = StringTable.BrowseButtonText()
        Me.GetBrowseButton.UseVisualStyleBackColor = False
        '
        'GetSizeLabel
        '
        Me.GetSizeLabel.AutoSize = True
        Me.GetSizeLabel.BackColor = System.Drawing.Color.Transparent
        Me.GetSizeLabel.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetSizeLabel.Location = New System.Drawing.Point(45, 43)
        Me.GetSizeLabel.Name = StringTable.GetString913()
        Me.GetSizeLabel.Size = New System.Drawing.Size(93, 14)
        Me.GetSizeLabel.TabIndex = 449
        Me.GetSizeLabel.Text = StringTable.GetCachedText12925()
        '
        'GetFormatComboBox
        '
        Me.GetFormatComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetFormatComboBox.FormattingEnabled = True
        Me.GetFormatComboBox.Items.AddRange(New Object() {StringTable.GetString868(), StringTable.GetCachedText12881(), StringTable.GetCachedText12882(), StringTable.GetCachedText12883(), StringTable.GetCachedText12884(), StringTable.GetCachedText12926()})
        Me.GetFormatComboBox.Location = New System.Drawing.Point(147, 40)
        Me.GetFormatComboBox.MaxLength = 4
        Me.GetFormatComboBox.Name = StringTable.GetCachedText12927()
        Me.GetFormatComboBox.Size = New System.Drawing.Size(146, 21)
        Me.GetFormatComboBox.TabIndex = 448
        '
        'GetConvertButton
        '
        Me.GetConvertButton.BackColor = System.Drawing.Color.White
        Me.GetConvertButton.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetConvertButton.Location = New System.Drawing.Point(303, 38)
        Me.GetConvertButton.Name = StringTable.GetCachedText12928()
        Me.GetConvertButton.Size = New System.Drawing.Size(71, 25)
        Me.GetConvertButton.TabIndex = 447
        Me.GetConvertButton.Text = StringTable.GetCachedText12929()
        Me.GetConvertButton.UseVisualStyleBackColor = False
        '
        'GetWarningLabel
        '
        Me.GetWarningLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetWarningLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetWarningLabel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetWarningLabel.ForeColor = System.Drawing.Color.Black
        Me.GetWarningLabel.Location = New System.Drawing.Point(0, 0)
        Me.GetWarningLabel.Name = StringTable.CachedString638()
        Me.GetWarningLabel.Size = New System.Drawing.Size(794, 23)
        Me.GetWarningLabel.TabIndex = 451
        Me.GetWarningLabel.Text = StringTable.GetCachedText12930()
        Me.GetWarningLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetWarningLabel.UseMnemonic = False
        '
        'MainForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(796, 526)
        Me.Controls.Add(Me.FooterPanel)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.GetHeaderPanel)
        Me.Controls.Add(Me.SidePanel)
        Me.Controls.Add(Me.GetOptionsPanel)
        Me.Controls.Add(Me.GetDetailPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 48)
        Me.Name = StringTable.GetCachedText12931()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterPanel.ResumeLayout(False)
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.SidePanel.ResumeLayout(False)
        Me.SidePanel.PerformLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetDetailPanel.ResumeLayout(False)
        Me.GetDetailPanel.PerformLayout()
        CType(Me.GetResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetOptionsPanel.ResumeLayout(False)
        Me.GetOptionsPanel.PerformLayout()
        CType(Me.GetDetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetHeaderPanel.ResumeLayout(False)
        Me.GetHeaderPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
