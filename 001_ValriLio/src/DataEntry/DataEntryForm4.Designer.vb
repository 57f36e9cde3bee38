Namespace DataEntry
Partial Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm4))
        Me.OkButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ItemsPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.BatchLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.PrimaryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ItemLabel = New System.Windows.Forms.Label()
        Me.DiscountTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DiscountLabel = New System.Windows.Forms.Label()
        Me.SearchButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ClearButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PrintButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.ItemsGrid = New System.Windows.Forms.DataGridView()
        Me.ItemCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkTextBox = New System.Windows.Forms.TextBox()
        Me.ReferenceTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.DetailReferenceTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DescriptionTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AmountTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DetailCodeTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DetailNoteTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.StatusTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TotalTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CategoryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SupplierTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LocationTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.DetailStatusLabel = New System.Windows.Forms.Label()
        Me.DetailDateLabel = New System.Windows.Forms.Label()
        Me.DetailCodeLabel = New System.Windows.Forms.Label()
        Me.DetailAmountLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.OwnerLabel = New System.Windows.Forms.Label()
        Me.LocationLabel = New System.Windows.Forms.Label()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.CancelButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.StartDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.NoteTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.CodeTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.QuantityTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.MaleRadio = New System.Windows.Forms.RadioButton()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.FemaleRadio = New System.Windows.Forms.RadioButton()
        Me.PriceTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ExampleHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.GroupHelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.SummaryLabel = New System.Windows.Forms.Label()
        Me.LookupButton = New System.Windows.Forms.Button()
        Me.ItemsPanel.SuspendLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.DetailPanel.SuspendLayout()
        Me.SuspendLayout()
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
        Me.OkButton.Location = New System.Drawing.Point(770, 3)
        Me.OkButton.Margin = New System.Windows.Forms.Padding(0)
        Me.OkButton.Name = Localization.StringTable.OkButtonName()
        Me.OkButton.Size = New System.Drawing.Size(26, 26)
        Me.OkButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.OkButton.TabIndex = 107
        Me.OkButton.TabStop = False
        Me.OkButton.Text = Localization.StringTable.OkButtonText()
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 106
        Me.TitleLabel.Text = Localization.StringTable.LazyString21581()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ItemsPanel
        '
        Me.ItemsPanel.BackColor = System.Drawing.Color.Snow
        Me.ItemsPanel.Controls.Add(Me.LookupButton)
        Me.ItemsPanel.Controls.Add(Me.PrimaryTextbox)
        Me.ItemsPanel.Controls.Add(Me.ReferenceTextBox)
        Me.ItemsPanel.Controls.Add(Me.BatchLabel)
        Me.ItemsPanel.Controls.Add(Me.SearchTextBox)
        Me.ItemsPanel.Controls.Add(Me.SearchLabel)
        Me.ItemsPanel.Controls.Add(Me.ItemLabel)
        Me.ItemsPanel.Controls.Add(Me.DiscountTextBox)
        Me.ItemsPanel.Controls.Add(Me.DiscountLabel)
        Me.ItemsPanel.Controls.Add(Me.SearchButton)
        Me.ItemsPanel.Controls.Add(Me.ClearButton)
        Me.ItemsPanel.Controls.Add(Me.PrintButton)
        Me.ItemsPanel.Controls.Add(Me.FooterLabel)
        Me.ItemsPanel.Controls.Add(Me.ItemsGrid)
        Me.ItemsPanel.Controls.Add(Me.RemarkTextBox)
        Me.ItemsPanel.DbFieldNames = Nothing
        Me.ItemsPanel.DbPassword = Localization.StringTable.DefaultText()
        Me.ItemsPanel.DbSourceFile = Localization.StringTable.ItemsPanelSourceFile()
        Me.ItemsPanel.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.ItemsPanel.DbTableName = Localization.StringTable.CachedText6042()
        Me.ItemsPanel.DesignChngOn = False
        Me.ItemsPanel.DGrdLst = Me.ItemsGrid
        Me.ItemsPanel.Location = New System.Drawing.Point(0, 32)
        Me.ItemsPanel.Name = Localization.StringTable.CachedText6043()
        Me.ItemsPanel.SetDbFldToQry = False
        Me.ItemsPanel.Size = New System.Drawing.Size(800, 484)
        Me.ItemsPanel.TabIndex = 9
        Me.ItemsPanel.TabStop = True
        Me.ItemsPanel.TxtSearch = Me.RemarkTextBox
        '
        'BatchLabel
        '
        Me.BatchLabel.AutoSize = True
        Me.BatchLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchLabel.Location = New System.Drawing.Point(94, 448)
        Me.BatchLabel.Name = Localization.StringTable.GetString831()
        Me.BatchLabel.Size = New System.Drawing.Size(104, 15)
        Me.BatchLabel.TabIndex = 370
        Me.BatchLabel.Text = Localization.StringTable.LazyString21582()
        '
        'SearchTextBox
        '
        Me.SearchTextBox.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.SearchTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.AllowHelp = False
        Me.SearchTextBox.AllowsNegative = False
        Me.SearchTextBox.AllowsSpaces = True
        Me.SearchTextBox.AllowType = False
        Me.SearchTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.SearchTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SearchTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SearchTextBox.CharCase = False
        Me.SearchTextBox.conStr = Nothing
        Me.SearchTextBox.DecimalsPlaces = CType(2, Short)
        Me.SearchTextBox.Enabled = False
        Me.SearchTextBox.EnableHelpButton = False
        Me.SearchTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTextBox.ForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.HasParentCntrl = True
        Me.SearchTextBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.SearchTextBox.HelpImage = Nothing
        Me.SearchTextBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.SearchTextBox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.SearchTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.Location = New System.Drawing.Point(199, 444)
        Me.SearchTextBox.MaxValue = 999999999999999.0R
        Me.SearchTextBox.MinValue = 0.0R
        Me.SearchTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.SearchTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.SearchTextBox.Name = Localization.StringTable.LazyString21583()
        Me.SearchTextBox.OpenHelpUp = False
        Me.SearchTextBox.PinCode = False
        Me.SearchTextBox.Size = New System.Drawing.Size(90, 22)
        Me.SearchTextBox.TabIndex = 369
        Me.SearchTextBox.TableName = Localization.StringTable.DefaultText()
        Me.SearchTextBox.Text = Localization.StringTable.InitialText()
        Me.SearchTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(294, 448)
        Me.SearchLabel.Name = Localization.StringTable.SearchLabelName()
        Me.SearchLabel.Size = New System.Drawing.Size(115, 15)
        Me.SearchLabel.TabIndex = 368
        Me.SearchLabel.Text = Localization.StringTable.LazyString21584()
        '
        'PrimaryTextbox
        '
        Me.PrimaryTextbox.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrimaryTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.PrimaryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.PrimaryTextbox.AllowHelp = False
        Me.PrimaryTextbox.AllowsNegative = False
        Me.PrimaryTextbox.AllowsSpaces = True
        Me.PrimaryTextbox.AllowType = False
        Me.PrimaryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.PrimaryTextbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PrimaryTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PrimaryTextbox.CharCase = False
        Me.PrimaryTextbox.conStr = Nothing
        Me.PrimaryTextbox.DecimalsPlaces = CType(2, Short)
        Me.PrimaryTextbox.Enabled = False
        Me.PrimaryTextbox.EnableHelpButton = False
        Me.PrimaryTextbox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrimaryTextbox.ForeColor = System.Drawing.Color.Black
        Me.PrimaryTextbox.HasParentCntrl = True
        Me.PrimaryTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.PrimaryTextbox.HelpImage = Nothing
        Me.PrimaryTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.PrimaryTextbox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrimaryTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.PrimaryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.PrimaryTextbox.Location = New System.Drawing.Point(408, 444)
        Me.PrimaryTextbox.MaxValue = 999999999999999.0R
        Me.PrimaryTextbox.MinValue = 0.0R
        Me.PrimaryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.PrimaryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.PrimaryTextbox.Name = Localization.StringTable.LazyString21585()
        Me.PrimaryTextbox.OpenHelpUp = False
        Me.PrimaryTextbox.PinCode = False
        Me.PrimaryTextbox.Size = New System.Drawing.Size(84, 22)
        Me.PrimaryTextbox.TabIndex = 367
        Me.PrimaryTextbox.TableName = Localization.StringTable.DefaultText()
        Me.PrimaryTextbox.Text = Localization.StringTable.InitialText()
        Me.PrimaryTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ItemLabel
        '
        Me.ItemLabel.AutoSize = True
        Me.ItemLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemLabel.Location = New System.Drawing.Point(94, 426)
        Me.ItemLabel.Name = Localization.StringTable.ItemLabelName()
        Me.ItemLabel.Size = New System.Drawing.Size(95, 15)
        Me.ItemLabel.TabIndex = 366
        Me.ItemLabel.Text = Localization.StringTable.LazyString21586()
        '
        'DiscountTextBox
        '
        Me.DiscountTextBox.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DiscountTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DiscountTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.DiscountTextBox.AllowHelp = False
        Me.DiscountTextBox.AllowsNegative = False
        Me.DiscountTextBox.AllowsSpaces = True
        Me.DiscountTextBox.AllowType = False
        Me.DiscountTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.DiscountTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DiscountTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DiscountTextBox.CharCase = False
        Me.DiscountTextBox.conStr = Nothing
        Me.DiscountTextBox.DecimalsPlaces = CType(2, Short)
        Me.DiscountTextBox.Enabled = False
        Me.DiscountTextBox.EnableHelpButton = False
        Me.DiscountTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountTextBox.ForeColor = System.Drawing.Color.Black
        Me.DiscountTextBox.HasParentCntrl = True
        Me.DiscountTextBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.DiscountTextBox.HelpImage = Nothing
        Me.DiscountTextBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.DiscountTextBox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DiscountTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DiscountTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.DiscountTextBox.Location = New System.Drawing.Point(199, 422)
        Me.DiscountTextBox.MaxValue = 999999999999999.0R
        Me.DiscountTextBox.MinValue = 0.0R
        Me.DiscountTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.DiscountTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.DiscountTextBox.Name = Localization.StringTable.DiscountTextBoxName()
        Me.DiscountTextBox.OpenHelpUp = False
        Me.DiscountTextBox.PinCode = False
        Me.DiscountTextBox.Size = New System.Drawing.Size(90, 22)
        Me.DiscountTextBox.TabIndex = 365
        Me.DiscountTextBox.TableName = Localization.StringTable.DefaultText()
        Me.DiscountTextBox.Text = Localization.StringTable.InitialText()
        Me.DiscountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DiscountLabel
        '
        Me.DiscountLabel.AutoSize = True
        Me.DiscountLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountLabel.Location = New System.Drawing.Point(294, 426)
        Me.DiscountLabel.Name = Localization.StringTable.DiscountLabelName()
        Me.DiscountLabel.Size = New System.Drawing.Size(106, 15)
        Me.DiscountLabel.TabIndex = 364
        Me.DiscountLabel.Text = Localization.StringTable.LazyString21587()
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.White
        Me.SearchButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SearchButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SearchButton.FlatAppearance.BorderSize = 0
        Me.SearchButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SearchButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchButton.ForeColor = System.Drawing.Color.Black
        Me.SearchButton.Image = CType(Global.App.ImageResources.LoadBitmap04(), System.Drawing.Image)
        Me.SearchButton.Location = New System.Drawing.Point(538, 423)
        Me.SearchButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchButton.Name = Localization.StringTable.CachedText6112()
        Me.SearchButton.Size = New System.Drawing.Size(79, 37)
        Me.SearchButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.SearchButton.TabIndex = 363
        Me.SearchButton.TabStop = False
        Me.SearchButton.Text = Localization.StringTable.GetString930()
        Me.SearchButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.Color.White
        Me.ClearButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClearButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ClearButton.FlatAppearance.BorderSize = 0
        Me.ClearButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClearButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearButton.ForeColor = System.Drawing.Color.Black
        Me.ClearButton.Image = CType(Global.App.ImageResources.LoadBitmap02(), System.Drawing.Image)
        Me.ClearButton.Location = New System.Drawing.Point(622, 423)
        Me.ClearButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearButton.Name = Localization.StringTable.CachedText6114()
        Me.ClearButton.Size = New System.Drawing.Size(74, 37)
        Me.ClearButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.ClearButton.TabIndex = 362
        Me.ClearButton.TabStop = False
        Me.ClearButton.Text = Localization.StringTable.GetString928()
        Me.ClearButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ClearButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrintButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintButton.FlatAppearance.BorderSize = 0
        Me.PrintButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.ForeColor = System.Drawing.Color.Black
        Me.PrintButton.Image = CType(Global.App.ImageResources.LoadBitmap03(), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(702, 423)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintButton.Name = Localization.StringTable.CachedText6113()
        Me.PrintButton.Size = New System.Drawing.Size(86, 37)
        Me.PrintButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.PrintButton.TabIndex = 111
        Me.PrintButton.TabStop = False
        Me.PrintButton.Text = Localization.StringTable.PrintButtonText()
        Me.PrintButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.Location = New System.Drawing.Point(14, 426)
        Me.FooterLabel.Name = Localization.StringTable.CachedString411()
        Me.FooterLabel.Size = New System.Drawing.Size(46, 15)
        Me.FooterLabel.TabIndex = 1
        Me.FooterLabel.Text = Localization.StringTable.GetString832()
        '
        'ItemsGrid
        '
        Me.ItemsGrid.AllowUserToAddRows = False
        Me.ItemsGrid.AllowUserToResizeRows = False
        Me.ItemsGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.ItemsGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ItemsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemCodeColumn, Me.ItemNameColumn, Me.QuantityColumn, Me.PriceColumn, Me.AmountColumn, Me.DiscountColumn, Me.TotalColumn, Me.RemarkColumn, Me.UnitColumn, Me.StockColumn, Me.LocationColumn, Me.BatchColumn})
        Me.ItemsGrid.Location = New System.Drawing.Point(14, 21)
        Me.ItemsGrid.MultiSelect = False
        Me.ItemsGrid.Name = Localization.StringTable.CachedText6063()
        Me.ItemsGrid.RowHeadersWidth = 5
        Me.ItemsGrid.RowTemplate.Height = 18
        Me.ItemsGrid.Size = New System.Drawing.Size(772, 397)
        Me.ItemsGrid.TabIndex = 7
        '
        'ItemCodeColumn
        '
        Me.ItemCodeColumn.HeaderText = Localization.StringTable.ItemCodeHeaderText()
        Me.ItemCodeColumn.Name = Localization.StringTable.LazyString21588()
        Me.ItemCodeColumn.ReadOnly = True
        Me.ItemCodeColumn.Width = 70
        '
        'ItemNameColumn
        '
        Me.ItemNameColumn.DataPropertyName = Localization.StringTable.CachedString723()
        Me.ItemNameColumn.HeaderText = Localization.StringTable.QuantityHeaderText()
        Me.ItemNameColumn.Name = Localization.StringTable.LazyString2068()
        Me.ItemNameColumn.ReadOnly = True
        Me.ItemNameColumn.Visible = False
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DataPropertyName = Localization.StringTable.CachedString720()
        Me.QuantityColumn.HeaderText = Localization.StringTable.QuantityHeaderText()
        Me.QuantityColumn.Name = Localization.StringTable.CachedString722()
        Me.QuantityColumn.ReadOnly = True
        Me.QuantityColumn.Width = 70
        '
        'PriceColumn
        '
        Me.PriceColumn.HeaderText = Localization.StringTable.PriceHeaderText()
        Me.PriceColumn.Name = Localization.StringTable.LazyString21589()
        Me.PriceColumn.ReadOnly = True
        Me.PriceColumn.Width = 150
        '
        'AmountColumn
        '
        Me.AmountColumn.DataPropertyName = Localization.StringTable.CachedText6064()
        Me.AmountColumn.HeaderText = Localization.StringTable.StringAt6579()
        Me.AmountColumn.Name = Localization.StringTable.CachedText6066()
        Me.AmountColumn.ReadOnly = True
        Me.AmountColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AmountColumn.Width = 150
        '
        'DiscountColumn
        '
        Me.DiscountColumn.DataPropertyName = Localization.StringTable.GetString3955()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DiscountColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DiscountColumn.HeaderText = Localization.StringTable.CachedText6067()
        Me.DiscountColumn.Name = Localization.StringTable.CachedText6068()
        Me.DiscountColumn.ReadOnly = True
        Me.DiscountColumn.Width = 80
        '
        'TotalColumn
        '
        Me.TotalColumn.DataPropertyName = Localization.StringTable.GetStringSlot2462()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.TotalColumn.HeaderText = Localization.StringTable.CachedText6073()
        Me.TotalColumn.Name = Localization.StringTable.CachedText6098()
        Me.TotalColumn.ReadOnly = True
        Me.TotalColumn.Width = 80
        '
        'RemarkColumn
        '
        Me.RemarkColumn.DataPropertyName = Localization.StringTable.StringAt20406()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RemarkColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.RemarkColumn.HeaderText = Localization.StringTable.GetText3527()
        Me.RemarkColumn.Name = Localization.StringTable.StringAt20197()
        Me.RemarkColumn.ReadOnly = True
        '
        'UnitColumn
        '
        Me.UnitColumn.DataPropertyName = Localization.StringTable.CachedString767()
        Me.UnitColumn.HeaderText = Localization.StringTable.CachedString768()
        Me.UnitColumn.Name = Localization.StringTable.UnitColumnName()
        Me.UnitColumn.ReadOnly = True
        '
        'StockColumn
        '
        Me.StockColumn.DataPropertyName = Localization.StringTable.StockDataProperty()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.StockColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.StockColumn.HeaderText = Localization.StringTable.CachedText6106()
        Me.StockColumn.Name = Localization.StringTable.CachedText6107()
        Me.StockColumn.ReadOnly = True
        Me.StockColumn.Visible = False
        Me.StockColumn.Width = 5
        '
        'LocationColumn
        '
        Me.LocationColumn.HeaderText = Localization.StringTable.LazyString2009()
        Me.LocationColumn.Name = Localization.StringTable.StringAt6493()
        Me.LocationColumn.ReadOnly = True
        '
        'BatchColumn
        '
        Me.BatchColumn.DataPropertyName = Localization.StringTable.BatchDataProperty()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BatchColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.BatchColumn.HeaderText = Localization.StringTable.BatchHeaderText()
        Me.BatchColumn.Name = Localization.StringTable.CachedText6110()
        Me.BatchColumn.ReadOnly = True
        Me.BatchColumn.Width = 5
        '
        'RemarkTextBox
        '
        Me.RemarkTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarkTextBox.Location = New System.Drawing.Point(17, 442)
        Me.RemarkTextBox.Name = Localization.StringTable.CachedText6111()
        Me.RemarkTextBox.Size = New System.Drawing.Size(71, 21)
        Me.RemarkTextBox.TabIndex = 8
        '
        'ReferenceTextBox
        '
        Me.ReferenceTextBox.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReferenceTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.ReferenceTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.AllowHelp = False
        Me.ReferenceTextBox.AllowsNegative = False
        Me.ReferenceTextBox.AllowsSpaces = True
        Me.ReferenceTextBox.AllowType = False
        Me.ReferenceTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.ReferenceTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ReferenceTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ReferenceTextBox.CharCase = False
        Me.ReferenceTextBox.conStr = Nothing
        Me.ReferenceTextBox.DecimalsPlaces = CType(2, Short)
        Me.ReferenceTextBox.Enabled = False
        Me.ReferenceTextBox.EnableHelpButton = False
        Me.ReferenceTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceTextBox.ForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.HasParentCntrl = True
        Me.ReferenceTextBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.ReferenceTextBox.HelpImage = Nothing
        Me.ReferenceTextBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.ReferenceTextBox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReferenceTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.ReferenceTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.Location = New System.Drawing.Point(408, 422)
        Me.ReferenceTextBox.MaxValue = 999999999999999.0R
        Me.ReferenceTextBox.MinValue = 0.0R
        Me.ReferenceTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.ReferenceTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.ReferenceTextBox.Name = Localization.StringTable.StringAt20198()
        Me.ReferenceTextBox.OpenHelpUp = False
        Me.ReferenceTextBox.PinCode = False
        Me.ReferenceTextBox.Size = New System.Drawing.Size(84, 22)
        Me.ReferenceTextBox.TabIndex = 24
        Me.ReferenceTextBox.TableName = Localization.StringTable.DefaultText()
        Me.ReferenceTextBox.Text = Localization.StringTable.InitialText()
        Me.ReferenceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MainPanel.Controls.Add(Me.DetailPanel)
        Me.MainPanel.Controls.Add(Me.CategoryComboBox)
        Me.MainPanel.Controls.Add(Me.CategoryLabel)
        Me.MainPanel.Controls.Add(Me.StatusLabel)
        Me.MainPanel.Controls.Add(Me.CancelButton)
        Me.MainPanel.Controls.Add(Me.DateLabel)
        Me.MainPanel.Controls.Add(Me.TimeLabel)
        Me.MainPanel.Controls.Add(Me.NameLabel)
        Me.MainPanel.Controls.Add(Me.StartDate)
        Me.MainPanel.Controls.Add(Me.HelpBox)
        Me.MainPanel.Controls.Add(Me.NoteTextBox)
        Me.MainPanel.Controls.Add(Me.AmountLabel)
        Me.MainPanel.Controls.Add(Me.UnitLabel)
        Me.MainPanel.Controls.Add(Me.CodeLabel)
        Me.MainPanel.Controls.Add(Me.CodeTextBox)
        Me.MainPanel.Controls.Add(Me.QuantityTextBox)
        Me.MainPanel.Controls.Add(Me.MaleRadio)
        Me.MainPanel.Controls.Add(Me.AddressLabel)
        Me.MainPanel.Controls.Add(Me.FemaleRadio)
        Me.MainPanel.Controls.Add(Me.PriceTextBox)
        Me.MainPanel.Controls.Add(Me.ExampleHelpBox)
        Me.MainPanel.Controls.Add(Me.GroupHelpBox)
        Me.MainPanel.Controls.Add(Me.SummaryLabel)
        Me.MainPanel.Enabled = False
        Me.MainPanel.Location = New System.Drawing.Point(0, 31)
        Me.MainPanel.Name = Localization.StringTable.MainPanelName()
        Me.MainPanel.Size = New System.Drawing.Size(800, 484)
        Me.MainPanel.TabIndex = 8
        Me.MainPanel.TabStop = True
        Me.MainPanel.Visible = False
        '
        'DetailPanel
        '
        Me.DetailPanel.Controls.Add(Me.DetailReferenceTextbox)
        Me.DetailPanel.Controls.Add(Me.DescriptionTextbox)
        Me.DetailPanel.Controls.Add(Me.AmountTextbox)
        Me.DetailPanel.Controls.Add(Me.DetailCodeTextbox)
        Me.DetailPanel.Controls.Add(Me.DetailNoteTextbox)
        Me.DetailPanel.Controls.Add(Me.StatusTextbox)
        Me.DetailPanel.Controls.Add(Me.TotalTextbox)
        Me.DetailPanel.Controls.Add(Me.CategoryTextbox)
        Me.DetailPanel.Controls.Add(Me.SupplierTextbox)
        Me.DetailPanel.Controls.Add(Me.LocationTextbox)
        Me.DetailPanel.Controls.Add(Me.HeaderLabel)
        Me.DetailPanel.Controls.Add(Me.SubtitleLabel)
        Me.DetailPanel.Controls.Add(Me.TotalLabel)
        Me.DetailPanel.Controls.Add(Me.DetailStatusLabel)
        Me.DetailPanel.Controls.Add(Me.DetailDateLabel)
        Me.DetailPanel.Controls.Add(Me.DetailCodeLabel)
        Me.DetailPanel.Controls.Add(Me.DetailAmountLabel)
        Me.DetailPanel.Controls.Add(Me.NoteLabel)
        Me.DetailPanel.Controls.Add(Me.OwnerLabel)
        Me.DetailPanel.Controls.Add(Me.LocationLabel)
        Me.DetailPanel.Location = New System.Drawing.Point(164, 165)
        Me.DetailPanel.Name = Localization.StringTable.CachedText6298()
        Me.DetailPanel.Size = New System.Drawing.Size(499, 46)
        Me.DetailPanel.TabIndex = 5
        Me.DetailPanel.Visible = False
        '
        'DetailReferenceTextbox
        '
        Me.DetailReferenceTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DetailReferenceTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DetailReferenceTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.DetailReferenceTextbox.AllowHelp = False
        Me.DetailReferenceTextbox.AllowsNegative = False
        Me.DetailReferenceTextbox.AllowsSpaces = True
        Me.DetailReferenceTextbox.AllowType = False
        Me.DetailReferenceTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.DetailReferenceTextbox.CharCase = True
        Me.DetailReferenceTextbox.conStr = Nothing
        Me.DetailReferenceTextbox.DecimalsPlaces = CType(0, Short)
        Me.DetailReferenceTextbox.EnableHelpButton = False
        Me.DetailReferenceTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailReferenceTextbox.ForeColor = System.Drawing.Color.Black
        Me.DetailReferenceTextbox.HasParentCntrl = True
        Me.DetailReferenceTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.DetailReferenceTextbox.HelpImage = Nothing
        Me.DetailReferenceTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.DetailReferenceTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.DetailReferenceTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DetailReferenceTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.DetailReferenceTextbox.Location = New System.Drawing.Point(450, 21)
        Me.DetailReferenceTextbox.MaxLength = 5
        Me.DetailReferenceTextbox.MaxValue = 999999999999999.0R
        Me.DetailReferenceTextbox.MinValue = 0.0R
        Me.DetailReferenceTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.DetailReferenceTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.DetailReferenceTextbox.Name = Localization.StringTable.CachedText6300()
        Me.DetailReferenceTextbox.OpenHelpUp = False
        Me.DetailReferenceTextbox.PinCode = False
        Me.DetailReferenceTextbox.Size = New System.Drawing.Size(41, 21)
        Me.DetailReferenceTextbox.TabIndex = 406
        Me.DetailReferenceTextbox.TableName = Localization.StringTable.DefaultText()
        Me.DetailReferenceTextbox.Text = Localization.StringTable.InitialText()
        Me.DetailReferenceTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DescriptionTextbox
        '
        Me.DescriptionTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DescriptionTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DescriptionTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.DescriptionTextbox.AllowHelp = False
        Me.DescriptionTextbox.AllowsNegative = False
        Me.DescriptionTextbox.AllowsSpaces = True
        Me.DescriptionTextbox.AllowType = False
        Me.DescriptionTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.DescriptionTextbox.CharCase = True
        Me.DescriptionTextbox.conStr = Nothing
        Me.DescriptionTextbox.DecimalsPlaces = CType(0, Short)
        Me.DescriptionTextbox.EnableHelpButton = False
        Me.DescriptionTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionTextbox.ForeColor = System.Drawing.Color.Black
        Me.DescriptionTextbox.HasParentCntrl = True
        Me.DescriptionTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.DescriptionTextbox.HelpImage = Nothing
        Me.DescriptionTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.DescriptionTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.DescriptionTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DescriptionTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.DescriptionTextbox.Location = New System.Drawing.Point(398, 21)
        Me.DescriptionTextbox.MaxLength = 5
        Me.DescriptionTextbox.MaxValue = 999999999999999.0R
        Me.DescriptionTextbox.MinValue = 0.0R
        Me.DescriptionTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.DescriptionTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.DescriptionTextbox.Name = Localization.StringTable.CachedText6301()
        Me.DescriptionTextbox.OpenHelpUp = False
        Me.DescriptionTextbox.PinCode = False
        Me.DescriptionTextbox.Size = New System.Drawing.Size(41, 21)
        Me.DescriptionTextbox.TabIndex = 405
        Me.DescriptionTextbox.TableName = Localization.StringTable.DefaultText()
        Me.DescriptionTextbox.Text = Localization.StringTable.InitialText()
        Me.DescriptionTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AmountTextbox
        '
        Me.AmountTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AmountTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.AmountTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.AmountTextbox.AllowHelp = False
        Me.AmountTextbox.AllowsNegative = False
        Me.AmountTextbox.AllowsSpaces = True
        Me.AmountTextbox.AllowType = False
        Me.AmountTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.AmountTextbox.CharCase = True
        Me.AmountTextbox.conStr = Nothing
        Me.AmountTextbox.DecimalsPlaces = CType(0, Short)
        Me.AmountTextbox.EnableHelpButton = False
        Me.AmountTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountTextbox.ForeColor = System.Drawing.Color.Black
        Me.AmountTextbox.HasParentCntrl = True
        Me.AmountTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.AmountTextbox.HelpImage = Nothing
        Me.AmountTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.AmountTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.AmountTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.AmountTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.AmountTextbox.Location = New System.Drawing.Point(349, 21)
        Me.AmountTextbox.MaxLength = 5
        Me.AmountTextbox.MaxValue = 999999999999999.0R
        Me.AmountTextbox.MinValue = 0.0R
        Me.AmountTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.AmountTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.AmountTextbox.Name = Localization.StringTable.CachedText6302()
        Me.AmountTextbox.OpenHelpUp = False
        Me.AmountTextbox.PinCode = False
        Me.AmountTextbox.Size = New System.Drawing.Size(41, 21)
        Me.AmountTextbox.TabIndex = 404
        Me.AmountTextbox.TableName = Localization.StringTable.DefaultText()
        Me.AmountTextbox.Text = Localization.StringTable.InitialText()
        Me.AmountTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailCodeTextbox
        '
        Me.DetailCodeTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DetailCodeTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DetailCodeTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.DetailCodeTextbox.AllowHelp = False
        Me.DetailCodeTextbox.AllowsNegative = False
        Me.DetailCodeTextbox.AllowsSpaces = True
        Me.DetailCodeTextbox.AllowType = False
        Me.DetailCodeTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.DetailCodeTextbox.CharCase = True
        Me.DetailCodeTextbox.conStr = Nothing
        Me.DetailCodeTextbox.DecimalsPlaces = CType(0, Short)
        Me.DetailCodeTextbox.EnableHelpButton = False
        Me.DetailCodeTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailCodeTextbox.ForeColor = System.Drawing.Color.Black
        Me.DetailCodeTextbox.HasParentCntrl = True
        Me.DetailCodeTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.DetailCodeTextbox.HelpImage = Nothing
        Me.DetailCodeTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.DetailCodeTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.DetailCodeTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DetailCodeTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.DetailCodeTextbox.Location = New System.Drawing.Point(300, 21)
        Me.DetailCodeTextbox.MaxLength = 5
        Me.DetailCodeTextbox.MaxValue = 999999999999999.0R
        Me.DetailCodeTextbox.MinValue = 0.0R
        Me.DetailCodeTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.DetailCodeTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.DetailCodeTextbox.Name = Localization.StringTable.CachedText6303()
        Me.DetailCodeTextbox.OpenHelpUp = False
        Me.DetailCodeTextbox.PinCode = False
        Me.DetailCodeTextbox.Size = New System.Drawing.Size(41, 21)
        Me.DetailCodeTextbox.TabIndex = 403
        Me.DetailCodeTextbox.TableName = Localization.StringTable.DefaultText()
        Me.DetailCodeTextbox.Text = Localization.StringTable.InitialText()
        Me.DetailCodeTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DetailNoteTextbox
        '
        Me.DetailNoteTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DetailNoteTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DetailNoteTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.DetailNoteTextbox.AllowHelp = False
        Me.DetailNoteTextbox.AllowsNegative = False
        Me.DetailNoteTextbox.AllowsSpaces = True
        Me.DetailNoteTextbox.AllowType = False
        Me.DetailNoteTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.DetailNoteTextbox.CharCase = True
        Me.DetailNoteTextbox.conStr = Nothing
        Me.DetailNoteTextbox.DecimalsPlaces = CType(0, Short)
        Me.DetailNoteTextbox.EnableHelpButton = False
        Me.DetailNoteTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailNoteTextbox.ForeColor = System.Drawing.Color.Black
        Me.DetailNoteTextbox.HasParentCntrl = True
        Me.DetailNoteTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.DetailNoteTextbox.HelpImage = Nothing
        Me.DetailNoteTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.DetailNoteTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.DetailNoteTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.DetailNoteTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.DetailNoteTextbox.Location = New System.Drawing.Point(251, 21)
        Me.DetailNoteTextbox.MaxLength = 5
        Me.DetailNoteTextbox.MaxValue = 999999999999999.0R
        Me.DetailNoteTextbox.MinValue = 0.0R
        Me.DetailNoteTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.DetailNoteTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.DetailNoteTextbox.Name = Localization.StringTable.CachedText6304()
        Me.DetailNoteTextbox.OpenHelpUp = False
        Me.DetailNoteTextbox.PinCode = False
        Me.DetailNoteTextbox.Size = New System.Drawing.Size(41, 21)
        Me.DetailNoteTextbox.TabIndex = 402
        Me.DetailNoteTextbox.TableName = Localization.StringTable.DefaultText()
        Me.DetailNoteTextbox.Text = Localization.StringTable.InitialText()
        Me.DetailNoteTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StatusTextbox
        '
        Me.StatusTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.StatusTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.StatusTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.StatusTextbox.AllowHelp = False
        Me.StatusTextbox.AllowsNegative = False
        Me.StatusTextbox.AllowsSpaces = True
        Me.StatusTextbox.AllowType = False
        Me.StatusTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.StatusTextbox.CharCase = True
        Me.StatusTextbox.conStr = Nothing
        Me.StatusTextbox.DecimalsPlaces = CType(0, Short)
        Me.StatusTextbox.EnableHelpButton = False
        Me.StatusTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusTextbox.ForeColor = System.Drawing.Color.Black
        Me.StatusTextbox.HasParentCntrl = True
        Me.StatusTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.StatusTextbox.HelpImage = Nothing
        Me.StatusTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.StatusTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.StatusTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.StatusTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.StatusTextbox.Location = New System.Drawing.Point(202, 21)
        Me.StatusTextbox.MaxLength = 5
        Me.StatusTextbox.MaxValue = 999999999999999.0R
        Me.StatusTextbox.MinValue = 0.0R
        Me.StatusTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.StatusTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.StatusTextbox.Name = Localization.StringTable.CachedText6305()
        Me.StatusTextbox.OpenHelpUp = False
        Me.StatusTextbox.PinCode = False
        Me.StatusTextbox.Size = New System.Drawing.Size(41, 21)
        Me.StatusTextbox.TabIndex = 401
        Me.StatusTextbox.TableName = Localization.StringTable.DefaultText()
        Me.StatusTextbox.Text = Localization.StringTable.InitialText()
        Me.StatusTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalTextbox
        '
        Me.TotalTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TotalTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.TotalTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.TotalTextbox.AllowHelp = False
        Me.TotalTextbox.AllowsNegative = False
        Me.TotalTextbox.AllowsSpaces = True
        Me.TotalTextbox.AllowType = False
        Me.TotalTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.TotalTextbox.CharCase = True
        Me.TotalTextbox.conStr = Nothing
        Me.TotalTextbox.DecimalsPlaces = CType(0, Short)
        Me.TotalTextbox.EnableHelpButton = False
        Me.TotalTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalTextbox.ForeColor = System.Drawing.Color.Black
        Me.TotalTextbox.HasParentCntrl = True
        Me.TotalTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.TotalTextbox.HelpImage = Nothing
        Me.TotalTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.TotalTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.TotalTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.TotalTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.TotalTextbox.Location = New System.Drawing.Point(153, 21)
        Me.TotalTextbox.MaxLength = 5
        Me.TotalTextbox.MaxValue = 999999999999999.0R
        Me.TotalTextbox.MinValue = 0.0R
        Me.TotalTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TotalTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.TotalTextbox.Name = Localization.StringTable.CachedText6306()
        Me.TotalTextbox.OpenHelpUp = False
        Me.TotalTextbox.PinCode = False
        Me.TotalTextbox.Size = New System.Drawing.Size(41, 21)
        Me.TotalTextbox.TabIndex = 400
        Me.TotalTextbox.TableName = Localization.StringTable.DefaultText()
        Me.TotalTextbox.Text = Localization.StringTable.InitialText()
        Me.TotalTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CategoryTextbox
        '
        Me.CategoryTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CategoryTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.CategoryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.CategoryTextbox.AllowHelp = False
        Me.CategoryTextbox.AllowsNegative = False
        Me.CategoryTextbox.AllowsSpaces = True
        Me.CategoryTextbox.AllowType = False
        Me.CategoryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.CategoryTextbox.CharCase = True
        Me.CategoryTextbox.conStr = Nothing
        Me.CategoryTextbox.DecimalsPlaces = CType(0, Short)
        Me.CategoryTextbox.EnableHelpButton = False
        Me.CategoryTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryTextbox.ForeColor = System.Drawing.Color.Black
        Me.CategoryTextbox.HasParentCntrl = True
        Me.CategoryTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.CategoryTextbox.HelpImage = Nothing
        Me.CategoryTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.CategoryTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.CategoryTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.CategoryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.CategoryTextbox.Location = New System.Drawing.Point(104, 21)
        Me.CategoryTextbox.MaxLength = 5
        Me.CategoryTextbox.MaxValue = 999999999999999.0R
        Me.CategoryTextbox.MinValue = 0.0R
        Me.CategoryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.CategoryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.CategoryTextbox.Name = Localization.StringTable.CachedText6307()
        Me.CategoryTextbox.OpenHelpUp = False
        Me.CategoryTextbox.PinCode = False
        Me.CategoryTextbox.Size = New System.Drawing.Size(41, 21)
        Me.CategoryTextbox.TabIndex = 399
        Me.CategoryTextbox.TableName = Localization.StringTable.DefaultText()
        Me.CategoryTextbox.Text = Localization.StringTable.InitialText()
        Me.CategoryTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SupplierTextbox
        '
        Me.SupplierTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SupplierTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.SupplierTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.SupplierTextbox.AllowHelp = False
        Me.SupplierTextbox.AllowsNegative = False
        Me.SupplierTextbox.AllowsSpaces = True
        Me.SupplierTextbox.AllowType = False
        Me.SupplierTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.SupplierTextbox.CharCase = True
        Me.SupplierTextbox.conStr = Nothing
        Me.SupplierTextbox.DecimalsPlaces = CType(0, Short)
        Me.SupplierTextbox.EnableHelpButton = False
        Me.SupplierTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierTextbox.ForeColor = System.Drawing.Color.Black
        Me.SupplierTextbox.HasParentCntrl = True
        Me.SupplierTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.SupplierTextbox.HelpImage = Nothing
        Me.SupplierTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.SupplierTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.SupplierTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.SupplierTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.SupplierTextbox.Location = New System.Drawing.Point(55, 21)
        Me.SupplierTextbox.MaxLength = 5
        Me.SupplierTextbox.MaxValue = 999999999999999.0R
        Me.SupplierTextbox.MinValue = 0.0R
        Me.SupplierTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.SupplierTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.SupplierTextbox.Name = Localization.StringTable.CachedText6308()
        Me.SupplierTextbox.OpenHelpUp = False
        Me.SupplierTextbox.PinCode = False
        Me.SupplierTextbox.Size = New System.Drawing.Size(41, 21)
        Me.SupplierTextbox.TabIndex = 398
        Me.SupplierTextbox.TableName = Localization.StringTable.DefaultText()
        Me.SupplierTextbox.Text = Localization.StringTable.InitialText()
        Me.SupplierTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LocationTextbox
        '
        Me.LocationTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LocationTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.LocationTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.LocationTextbox.AllowHelp = False
        Me.LocationTextbox.AllowsNegative = False
        Me.LocationTextbox.AllowsSpaces = True
        Me.LocationTextbox.AllowType = False
        Me.LocationTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.LocationTextbox.CharCase = True
        Me.LocationTextbox.conStr = Nothing
        Me.LocationTextbox.DecimalsPlaces = CType(0, Short)
        Me.LocationTextbox.EnableHelpButton = False
        Me.LocationTextbox.Font = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationTextbox.ForeColor = System.Drawing.Color.Black
        Me.LocationTextbox.HasParentCntrl = True
        Me.LocationTextbox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.LocationTextbox.HelpImage = Nothing
        Me.LocationTextbox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.LocationTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.LocationTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.LocationTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.LocationTextbox.Location = New System.Drawing.Point(6, 21)
        Me.LocationTextbox.MaxLength = 5
        Me.LocationTextbox.MaxValue = 999999999999999.0R
        Me.LocationTextbox.MinValue = 0.0R
        Me.LocationTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.LocationTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.LocationTextbox.Name = Localization.StringTable.CachedText6309()
        Me.LocationTextbox.OpenHelpUp = False
        Me.LocationTextbox.PinCode = False
        Me.LocationTextbox.Size = New System.Drawing.Size(41, 21)
        Me.LocationTextbox.TabIndex = 397
        Me.LocationTextbox.TableName = Localization.StringTable.DefaultText()
        Me.LocationTextbox.Text = Localization.StringTable.InitialText()
        Me.LocationTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(450, 5)
        Me.HeaderLabel.Name = Localization.StringTable.CachedText6318()
        Me.HeaderLabel.Size = New System.Drawing.Size(41, 15)
        Me.HeaderLabel.TabIndex = 387
        Me.HeaderLabel.Text = Localization.StringTable.CachedText6319()
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(398, 4)
        Me.SubtitleLabel.Name = Localization.StringTable.CachedText6320()
        Me.SubtitleLabel.Size = New System.Drawing.Size(41, 15)
        Me.SubtitleLabel.TabIndex = 385
        Me.SubtitleLabel.Text = Localization.StringTable.CachedText6321()
        Me.SubtitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotalLabel
        '
        Me.TotalLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(349, 4)
        Me.TotalLabel.Name = Localization.StringTable.CachedText6322()
        Me.TotalLabel.Size = New System.Drawing.Size(41, 15)
        Me.TotalLabel.TabIndex = 383
        Me.TotalLabel.Text = Localization.StringTable.CachedText6323()
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailStatusLabel
        '
        Me.DetailStatusLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailStatusLabel.Location = New System.Drawing.Point(300, 4)
        Me.DetailStatusLabel.Name = Localization.StringTable.CachedText6324()
        Me.DetailStatusLabel.Size = New System.Drawing.Size(41, 15)
        Me.DetailStatusLabel.TabIndex = 381
        Me.DetailStatusLabel.Text = Localization.StringTable.CachedText6325()
        Me.DetailStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailDateLabel
        '
        Me.DetailDateLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailDateLabel.Location = New System.Drawing.Point(251, 4)
        Me.DetailDateLabel.Name = Localization.StringTable.CachedText6326()
        Me.DetailDateLabel.Size = New System.Drawing.Size(41, 15)
        Me.DetailDateLabel.TabIndex = 379
        Me.DetailDateLabel.Text = Localization.StringTable.CachedText6327()
        Me.DetailDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailCodeLabel
        '
        Me.DetailCodeLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailCodeLabel.Location = New System.Drawing.Point(202, 4)
        Me.DetailCodeLabel.Name = Localization.StringTable.CachedText6328()
        Me.DetailCodeLabel.Size = New System.Drawing.Size(41, 15)
        Me.DetailCodeLabel.TabIndex = 377
        Me.DetailCodeLabel.Text = Localization.StringTable.CachedText6329()
        Me.DetailCodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DetailAmountLabel
        '
        Me.DetailAmountLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailAmountLabel.Location = New System.Drawing.Point(153, 4)
        Me.DetailAmountLabel.Name = Localization.StringTable.CachedText6330()
        Me.DetailAmountLabel.Size = New System.Drawing.Size(41, 15)
        Me.DetailAmountLabel.TabIndex = 375
        Me.DetailAmountLabel.Text = Localization.StringTable.CachedText6331()
        Me.DetailAmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NoteLabel
        '
        Me.NoteLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(104, 4)
        Me.NoteLabel.Name = Localization.StringTable.CachedText6332()
        Me.NoteLabel.Size = New System.Drawing.Size(41, 15)
        Me.NoteLabel.TabIndex = 373
        Me.NoteLabel.Text = Localization.StringTable.CachedText6333()
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OwnerLabel
        '
        Me.OwnerLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OwnerLabel.Location = New System.Drawing.Point(55, 4)
        Me.OwnerLabel.Name = Localization.StringTable.CachedText6334()
        Me.OwnerLabel.Size = New System.Drawing.Size(41, 15)
        Me.OwnerLabel.TabIndex = 371
        Me.OwnerLabel.Text = Localization.StringTable.CachedText6335()
        Me.OwnerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LocationLabel
        '
        Me.LocationLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationLabel.Location = New System.Drawing.Point(6, 4)
        Me.LocationLabel.Name = Localization.StringTable.CachedText6336()
        Me.LocationLabel.Size = New System.Drawing.Size(41, 15)
        Me.LocationLabel.TabIndex = 369
        Me.LocationLabel.Text = Localization.StringTable.CachedText6337()
        Me.LocationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Items.AddRange(New Object() {Localization.StringTable.GetText15787(), Localization.StringTable.GetText15786()})
        Me.CategoryComboBox.Location = New System.Drawing.Point(164, 55)
        Me.CategoryComboBox.Name = Localization.StringTable.LazyString21590()
        Me.CategoryComboBox.Size = New System.Drawing.Size(86, 23)
        Me.CategoryComboBox.TabIndex = 1
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSize = True
        Me.CategoryLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLabel.Location = New System.Drawing.Point(70, 59)
        Me.CategoryLabel.Name = Localization.StringTable.CategoryLabelName()
        Me.CategoryLabel.Size = New System.Drawing.Size(32, 15)
        Me.CategoryLabel.TabIndex = 372
        Me.CategoryLabel.Text = Localization.StringTable.ItemCodeHeaderText()
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(70, 333)
        Me.StatusLabel.Name = Localization.StringTable.StatusLabelName()
        Me.StatusLabel.Size = New System.Drawing.Size(53, 15)
        Me.StatusLabel.TabIndex = 344
        Me.StatusLabel.Text = Localization.StringTable.GetString973()
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CancelButton.FlatAppearance.BorderSize = 2
        Me.CancelButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.Maroon
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.ImageKey = Localization.StringTable.CancelButtonImageKey()
        Me.CancelButton.Location = New System.Drawing.Point(710, 336)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CancelButton.Name = Localization.StringTable.CachedString631()
        Me.CancelButton.Size = New System.Drawing.Size(58, 46)
        Me.CancelButton.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.CancelButton.TabIndex = 15
        Me.CancelButton.Text = Localization.StringTable.LazyString2055()
        Me.CancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.White
        Me.DateLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.Maroon
        Me.DateLabel.Location = New System.Drawing.Point(164, 330)
        Me.DateLabel.Name = Localization.StringTable.GetString5959()
        Me.DateLabel.Size = New System.Drawing.Size(146, 21)
        Me.DateLabel.TabIndex = 12
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimeLabel
        '
        Me.TimeLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel.Location = New System.Drawing.Point(553, 140)
        Me.TimeLabel.Name = Localization.StringTable.TimeLabelName()
        Me.TimeLabel.Size = New System.Drawing.Size(108, 21)
        Me.TimeLabel.TabIndex = 360
        Me.TimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(70, 304)
        Me.NameLabel.Name = Localization.StringTable.CachedString618()
        Me.NameLabel.Size = New System.Drawing.Size(34, 15)
        Me.NameLabel.TabIndex = 8
        Me.NameLabel.Text = Localization.StringTable.LazyString2009()
        '
        'StartDate
        '
        Me.StartDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.StartDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.StartDate.ActiveForeColor = System.Drawing.Color.Red
        Me.StartDate.AllowBlank = True
        Me.StartDate.CalOnUp = False
        Me.StartDate.calVisible = True
        Me.StartDate.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate.ForeColor = System.Drawing.Color.Black
        Me.StartDate.InActiveBackColor = System.Drawing.Color.White
        Me.StartDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.StartDate.InActiveForeColor = System.Drawing.Color.Black
        Me.StartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.StartDate.Location = New System.Drawing.Point(164, 84)
        Me.StartDate.Mask = Localization.StringTable.DateMask()
        Me.StartDate.MaxDate = New Date(0L)
        Me.StartDate.MinDate = New Date(0L)
        Me.StartDate.Name = Localization.StringTable.GetString5952()
        Me.StartDate.ShowCalButton = True
        Me.StartDate.Size = New System.Drawing.Size(69, 21)
        Me.StartDate.TabIndex = 2
        Me.StartDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.StartDate.ToolTipText = Localization.StringTable.DateToolTip()
        Me.StartDate.ValidatingType = GetType(Date)
        '
        'HelpBox
        '
        Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.AllowHelp = False
        Me.HelpBox.AllowsNegative = False
        Me.HelpBox.AllowsSpaces = True
        Me.HelpBox.AllowType = False
        Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.HelpBox.BackColor = System.Drawing.Color.White
        Me.HelpBox.BlankRowAdd = False
        Me.HelpBox.CharCase = True
        Me.HelpBox.ChkAll = Nothing
        Me.HelpBox.conStr = Nothing
        Me.HelpBox.DbCondition = Localization.StringTable.DefaultText()
        Me.HelpBox.DbFieldNames = New String() {Localization.StringTable.HelpBoxField1(), Localization.StringTable.HelpBoxField2(), Localization.StringTable.GetString972(), Localization.StringTable.HelpBoxField4(), Localization.StringTable.HelpBoxField5(), Localization.StringTable.BatchDataProperty()}
        Me.HelpBox.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        Me.HelpBox.DbGridHeadText = New String() {Localization.StringTable.HelpBoxHeader1(), Localization.StringTable.HelpBoxHeader2(), Localization.StringTable.GetString973(), Localization.StringTable.HelpBoxHeader4(), Localization.StringTable.ItemCodeHeaderText(), Localization.StringTable.BatchHeaderText()}
        Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpBox.DbSourceFile = Localization.StringTable.HelpBoxSourceFile()
        Me.HelpBox.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.HelpBox.DbTableName = Localization.StringTable.HelpBoxTableName()
        Me.HelpBox.DecimalsPlaces = CType(0, Short)
        Me.HelpBox.EnableHelpButton = False
        Me.HelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.Black
        Me.HelpBox.GrdHlp = Nothing
        Me.HelpBox.GridAllowSorted = True
        Me.HelpBox.HasParentCntrl = True
        Me.HelpBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.HelpBox.HelpImage = Nothing
        Me.HelpBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.Location = New System.Drawing.Point(164, 301)
        Me.HelpBox.MaxValue = 999999999999999.0R
        Me.HelpBox.MinValue = 0.0R
        Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.HelpBox.Name = Localization.StringTable.GetString5896()
        Me.HelpBox.OpenHelpUp = False
        Me.HelpBox.PinCode = False
        Me.HelpBox.ReadOnly = True
        Me.HelpBox.Size = New System.Drawing.Size(495, 21)
        Me.HelpBox.TabIndex = 11
        Me.HelpBox.TableName = Localization.StringTable.DefaultText()
        Me.HelpBox.TxtSearch = Nothing
        '
        'NoteTextBox
        '
        Me.NoteTextBox.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NoteTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.NoteTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.NoteTextBox.AllowHelp = False
        Me.NoteTextBox.AllowsNegative = False
        Me.NoteTextBox.AllowsSpaces = True
        Me.NoteTextBox.AllowType = False
        Me.NoteTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.NoteTextBox.BackColor = System.Drawing.Color.White
        Me.NoteTextBox.CharCase = True
        Me.NoteTextBox.conStr = Nothing
        Me.NoteTextBox.DecimalsPlaces = CType(0, Short)
        Me.NoteTextBox.EnableHelpButton = False
        Me.NoteTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteTextBox.ForeColor = System.Drawing.Color.Black
        Me.NoteTextBox.HasParentCntrl = True
        Me.NoteTextBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.NoteTextBox.HelpImage = Nothing
        Me.NoteTextBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.NoteTextBox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NoteTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.NoteTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.NoteTextBox.Location = New System.Drawing.Point(164, 362)
        Me.NoteTextBox.MaxValue = 999999999999999.0R
        Me.NoteTextBox.MinValue = 0.0R
        Me.NoteTextBox.Multiline = True
        Me.NoteTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.NoteTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.NoteTextBox.Name = Localization.StringTable.GetString5950()
        Me.NoteTextBox.OpenHelpUp = False
        Me.NoteTextBox.PinCode = False
        Me.NoteTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NoteTextBox.Size = New System.Drawing.Size(495, 55)
        Me.NoteTextBox.TabIndex = 13
        Me.NoteTextBox.TableName = Localization.StringTable.DefaultText()
        Me.NoteTextBox.TabStop = False
        '
        'AmountLabel
        '
        Me.AmountLabel.AutoSize = True
        Me.AmountLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountLabel.Location = New System.Drawing.Point(70, 87)
        Me.AmountLabel.Name = Localization.StringTable.CachedString615()
        Me.AmountLabel.Size = New System.Drawing.Size(33, 15)
        Me.AmountLabel.TabIndex = 4
        Me.AmountLabel.Text = Localization.StringTable.QuantityHeaderText()
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(70, 362)
        Me.UnitLabel.Name = Localization.StringTable.CachedString622()
        Me.UnitLabel.Size = New System.Drawing.Size(51, 30)
        Me.UnitLabel.TabIndex = 12
        Me.UnitLabel.Text = Localization.StringTable.CachedString623()
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.Location = New System.Drawing.Point(70, 143)
        Me.CodeLabel.Name = Localization.StringTable.CodeLabelName()
        Me.CodeLabel.Size = New System.Drawing.Size(81, 15)
        Me.CodeLabel.TabIndex = 359
        Me.CodeLabel.Text = Localization.StringTable.StringAt6579()
        '
        'CodeTextBox
        '
        Me.CodeTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CodeTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.CodeTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.CodeTextBox.AllowHelp = False
        Me.CodeTextBox.AllowsNegative = False
        Me.CodeTextBox.AllowsSpaces = True
        Me.CodeTextBox.AllowType = False
        Me.CodeTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.CodeTextBox.BackColor = System.Drawing.Color.White
        Me.CodeTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CodeTextBox.CharCase = False
        Me.CodeTextBox.conStr = Nothing
        Me.CodeTextBox.DecimalsPlaces = CType(2, Short)
        Me.CodeTextBox.EnableHelpButton = False
        Me.CodeTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeTextBox.ForeColor = System.Drawing.Color.Black
        Me.CodeTextBox.HasParentCntrl = True
        Me.CodeTextBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.CodeTextBox.HelpImage = Nothing
        Me.CodeTextBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.CodeTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.CodeTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.CodeTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CodeTextBox.Location = New System.Drawing.Point(164, 244)
        Me.CodeTextBox.MaxValue = 999999999999999.0R
        Me.CodeTextBox.MinValue = 0.0R
        Me.CodeTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.CodeTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.CodeTextBox.Name = Localization.StringTable.CodeTextBoxName()
        Me.CodeTextBox.OpenHelpUp = False
        Me.CodeTextBox.PinCode = False
        Me.CodeTextBox.Size = New System.Drawing.Size(68, 21)
        Me.CodeTextBox.TabIndex = 8
        Me.CodeTextBox.TableName = Localization.StringTable.DefaultText()
        Me.CodeTextBox.Text = Localization.StringTable.InitialText()
        Me.CodeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'QuantityTextBox
        '
        Me.QuantityTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.QuantityTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityTextBox.AllowHelp = False
        Me.QuantityTextBox.AllowsNegative = False
        Me.QuantityTextBox.AllowsSpaces = True
        Me.QuantityTextBox.AllowType = False
        Me.QuantityTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.QuantityTextBox.BackColor = System.Drawing.Color.White
        Me.QuantityTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.QuantityTextBox.CharCase = False
        Me.QuantityTextBox.conStr = Nothing
        Me.QuantityTextBox.DecimalsPlaces = CType(3, Short)
        Me.QuantityTextBox.EnableHelpButton = False
        Me.QuantityTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityTextBox.ForeColor = System.Drawing.Color.Black
        Me.QuantityTextBox.HasParentCntrl = True
        Me.QuantityTextBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.QuantityTextBox.HelpImage = Nothing
        Me.QuantityTextBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.QuantityTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.QuantityTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityTextBox.Location = New System.Drawing.Point(164, 216)
        Me.QuantityTextBox.MaxValue = 999999999999999.0R
        Me.QuantityTextBox.MinValue = 0.0R
        Me.QuantityTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.QuantityTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.QuantityTextBox.Name = Localization.StringTable.CachedText6277()
        Me.QuantityTextBox.OpenHelpUp = False
        Me.QuantityTextBox.PinCode = False
        Me.QuantityTextBox.Size = New System.Drawing.Size(73, 21)
        Me.QuantityTextBox.TabIndex = 6
        Me.QuantityTextBox.TableName = Localization.StringTable.DefaultText()
        Me.QuantityTextBox.Text = Localization.StringTable.InitialText()
        Me.QuantityTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MaleRadio
        '
        Me.MaleRadio.AutoSize = True
        Me.MaleRadio.Checked = True
        Me.MaleRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaleRadio.Location = New System.Drawing.Point(70, 245)
        Me.MaleRadio.Name = Localization.StringTable.CachedText6252()
        Me.MaleRadio.Size = New System.Drawing.Size(51, 19)
        Me.MaleRadio.TabIndex = 7
        Me.MaleRadio.TabStop = True
        Me.MaleRadio.Text = Localization.StringTable.CachedText6073()
        Me.MaleRadio.UseVisualStyleBackColor = True
        '
        'AddressLabel
        '
        Me.AddressLabel.AutoSize = True
        Me.AddressLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLabel.Location = New System.Drawing.Point(70, 219)
        Me.AddressLabel.Name = Localization.StringTable.CachedText6276()
        Me.AddressLabel.Size = New System.Drawing.Size(51, 15)
        Me.AddressLabel.TabIndex = 357
        Me.AddressLabel.Text = Localization.StringTable.CachedText6067()
        '
        'FemaleRadio
        '
        Me.FemaleRadio.AutoSize = True
        Me.FemaleRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FemaleRadio.Location = New System.Drawing.Point(70, 273)
        Me.FemaleRadio.Name = Localization.StringTable.CachedText6189()
        Me.FemaleRadio.Size = New System.Drawing.Size(84, 19)
        Me.FemaleRadio.TabIndex = 9
        Me.FemaleRadio.Text = Localization.StringTable.GetText3527()
        Me.FemaleRadio.UseVisualStyleBackColor = True
        '
        'PriceTextBox
        '
        Me.PriceTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PriceTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.PriceTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PriceTextBox.AllowHelp = False
        Me.PriceTextBox.AllowsNegative = False
        Me.PriceTextBox.AllowsSpaces = True
        Me.PriceTextBox.AllowType = False
        Me.PriceTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.PriceTextBox.BackColor = System.Drawing.Color.Gainsboro
        Me.PriceTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PriceTextBox.CharCase = False
        Me.PriceTextBox.conStr = Nothing
        Me.PriceTextBox.DecimalsPlaces = CType(3, Short)
        Me.PriceTextBox.Enabled = False
        Me.PriceTextBox.EnableHelpButton = False
        Me.PriceTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceTextBox.ForeColor = System.Drawing.Color.Black
        Me.PriceTextBox.HasParentCntrl = True
        Me.PriceTextBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.PriceTextBox.HelpImage = Nothing
        Me.PriceTextBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.PriceTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.PriceTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.PriceTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PriceTextBox.Location = New System.Drawing.Point(164, 272)
        Me.PriceTextBox.MaxValue = 999999999999999.0R
        Me.PriceTextBox.MinValue = 0.0R
        Me.PriceTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.PriceTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.PriceTextBox.Name = Localization.StringTable.CachedText6190()
        Me.PriceTextBox.OpenHelpUp = False
        Me.PriceTextBox.PinCode = False
        Me.PriceTextBox.Size = New System.Drawing.Size(102, 21)
        Me.PriceTextBox.TabIndex = 10
        Me.PriceTextBox.TableName = Localization.StringTable.DefaultText()
        Me.PriceTextBox.Text = Localization.StringTable.InitialText()
        Me.PriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExampleHelpBox
        '
        Me.ExampleHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ExampleHelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.ExampleHelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ExampleHelpBox.AllowHelp = False
        Me.ExampleHelpBox.AllowsNegative = False
        Me.ExampleHelpBox.AllowsSpaces = True
        Me.ExampleHelpBox.AllowType = False
        Me.ExampleHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.ExampleHelpBox.BackColor = System.Drawing.Color.White
        Me.ExampleHelpBox.BlankRowAdd = False
        Me.ExampleHelpBox.CharCase = True
        Me.ExampleHelpBox.ChkAll = Nothing
        Me.ExampleHelpBox.conStr = Nothing
        Me.ExampleHelpBox.DbCondition = Localization.StringTable.DefaultText()
        Me.ExampleHelpBox.DbFieldNames = New String() {Localization.StringTable.LookupField1(), Localization.StringTable.LookupField2(), Localization.StringTable.LookupField3(), Localization.StringTable.GetString4094(), Localization.StringTable.GetStringSlot2474(), Localization.StringTable.LookupField6(), Localization.StringTable.HelpBoxField5(), Localization.StringTable.LookupField8(), Localization.StringTable.BatchDataProperty()}
        Me.ExampleHelpBox.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.ExampleHelpBox.DbGridHeadText = New String() {Localization.StringTable.GetStringSlot2440(), Localization.StringTable.LookupString17100(), Localization.StringTable.ItemCodeHeaderText(), Localization.StringTable.StringAt7214(), Localization.StringTable.StringEntry11057(), Localization.StringTable.StringAt6590(), Localization.StringTable.ItemCodeHeaderText(), Localization.StringTable.StringAt6593(), Localization.StringTable.BatchHeaderText()}
        Me.ExampleHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.ExampleHelpBox.DbSourceFile = Localization.StringTable.LookupSourceFile()
        Me.ExampleHelpBox.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.ExampleHelpBox.DbTableName = Localization.StringTable.LookupTableName()
        Me.ExampleHelpBox.DecimalsPlaces = CType(0, Short)
        Me.ExampleHelpBox.EnableHelpButton = False
        Me.ExampleHelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExampleHelpBox.ForeColor = System.Drawing.Color.Black
        Me.ExampleHelpBox.GrdHlp = Nothing
        Me.ExampleHelpBox.GridAllowSorted = True
        Me.ExampleHelpBox.HasParentCntrl = True
        Me.ExampleHelpBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.ExampleHelpBox.HelpImage = Nothing
        Me.ExampleHelpBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.ExampleHelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.ExampleHelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.ExampleHelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ExampleHelpBox.Location = New System.Drawing.Point(164, 140)
        Me.ExampleHelpBox.MaxValue = 999999999999999.0R
        Me.ExampleHelpBox.MinValue = 0.0R
        Me.ExampleHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.ExampleHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.ExampleHelpBox.Name = Localization.StringTable.CachedText6338()
        Me.ExampleHelpBox.OpenHelpUp = False
        Me.ExampleHelpBox.PinCode = False
        Me.ExampleHelpBox.ReadOnly = True
        Me.ExampleHelpBox.Size = New System.Drawing.Size(381, 21)
        Me.ExampleHelpBox.TabIndex = 4
        Me.ExampleHelpBox.TableName = Localization.StringTable.DefaultText()
        Me.ExampleHelpBox.TxtSearch = Nothing
        '
        'GroupHelpBox
        '
        Me.GroupHelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GroupHelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.GroupHelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.GroupHelpBox.AllowHelp = False
        Me.GroupHelpBox.AllowsNegative = False
        Me.GroupHelpBox.AllowsSpaces = True
        Me.GroupHelpBox.AllowType = False
        Me.GroupHelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SameAsIs
        Me.GroupHelpBox.BackColor = System.Drawing.Color.White
        Me.GroupHelpBox.BlankRowAdd = True
        Me.GroupHelpBox.CharCase = True
        Me.GroupHelpBox.ChkAll = Nothing
        Me.GroupHelpBox.conStr = Nothing
        Me.GroupHelpBox.DbCondition = Localization.StringTable.DefaultText()
        Me.GroupHelpBox.DbFieldNames = New String() {Localization.StringTable.CachedText6064(), Localization.StringTable.LookupField2(), Localization.StringTable.GetStringSlot2502(), Localization.StringTable.BatchDataProperty()}
        Me.GroupHelpBox.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.GroupHelpBox.DbGridHeadText = New String() {Localization.StringTable.CachedText6224(), Localization.StringTable.CachedText6225(), Localization.StringTable.GetText3566(), Localization.StringTable.BatchHeaderText()}
        Me.GroupHelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.GroupHelpBox.DbSourceFile = Localization.StringTable.LookupSourceFile()
        Me.GroupHelpBox.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.GroupHelpBox.DbTableName = Localization.StringTable.CachedText6226()
        Me.GroupHelpBox.DecimalsPlaces = CType(0, Short)
        Me.GroupHelpBox.EnableHelpButton = False
        Me.GroupHelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupHelpBox.ForeColor = System.Drawing.Color.Black
        Me.GroupHelpBox.GrdHlp = Nothing
        Me.GroupHelpBox.GridAllowSorted = True
        Me.GroupHelpBox.HasParentCntrl = True
        Me.GroupHelpBox.HelpFieldName = Localization.StringTable.DefaultText()
        Me.GroupHelpBox.HelpImage = Nothing
        Me.GroupHelpBox.HelpKeyField = Localization.StringTable.DefaultText()
        Me.GroupHelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.GroupHelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.GroupHelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.GroupHelpBox.Location = New System.Drawing.Point(164, 112)
        Me.GroupHelpBox.MaxValue = 999999999999999.0R
        Me.GroupHelpBox.MinValue = 0.0R
        Me.GroupHelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.GroupHelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Indian
        Me.GroupHelpBox.Name = Localization.StringTable.CachedText6227()
        Me.GroupHelpBox.OpenHelpUp = True
        Me.GroupHelpBox.PinCode = False
        Me.GroupHelpBox.ReadOnly = True
        Me.GroupHelpBox.Size = New System.Drawing.Size(499, 21)
        Me.GroupHelpBox.TabIndex = 3
        Me.GroupHelpBox.TableName = Localization.StringTable.DefaultText()
        Me.GroupHelpBox.TxtSearch = Nothing
        Me.GroupHelpBox.Visible = False
        '
        'SummaryLabel
        '
        Me.SummaryLabel.AutoSize = True
        Me.SummaryLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryLabel.Location = New System.Drawing.Point(70, 115)
        Me.SummaryLabel.Name = Localization.StringTable.CachedText6228()
        Me.SummaryLabel.Size = New System.Drawing.Size(81, 15)
        Me.SummaryLabel.TabIndex = 682
        Me.SummaryLabel.Text = Localization.StringTable.CachedText6229()
        Me.SummaryLabel.Visible = False
        '
        'LookupButton
        '
        Me.LookupButton.BackColor = System.Drawing.Color.White
        Me.LookupButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LookupButton.Image = CType(resources.GetObject(Localization.StringTable.LookupButtonImageKey()), System.Drawing.Image)
        Me.LookupButton.Location = New System.Drawing.Point(498, 423)
        Me.LookupButton.Name = Localization.StringTable.CachedString18102()
        Me.LookupButton.Size = New System.Drawing.Size(36, 37)
        Me.LookupButton.TabIndex = 371
        Me.LookupButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.LookupButton.UseVisualStyleBackColor = False
        '
        'DataEntryForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ItemsPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LazyString21591()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.LazyString21591()
        Me.ItemsPanel.ResumeLayout(False)
        Me.ItemsPanel.PerformLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.DetailPanel.ResumeLayout(False)
        Me.DetailPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
