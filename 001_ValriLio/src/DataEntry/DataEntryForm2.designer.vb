Namespace DataEntry
Partial Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ItemsPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.CloseButton2 = New System.Windows.Forms.Button()
        Me.GetLblTotAmt = New System.Windows.Forms.Label()
        Me.GetLbl155 = New System.Windows.Forms.Label()
        Me.GetLblGCount = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.EntryGrid = New System.Windows.Forms.DataGridView()
        Me.ColumnDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameLabel2 = New System.Windows.Forms.Label()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.GetLbl1 = New System.Windows.Forms.Label()
        Me.EntryPanel = New mySWTOOL.melraRel.MyPnlEntry()
        Me.EndDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.GetTxtCh3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.GetLblCh3 = New System.Windows.Forms.Label()
        Me.GetLblCh2 = New System.Windows.Forms.Label()
        Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.RateTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TaxTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DiscountTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ShippingTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.NotesTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RemarksTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ReferenceTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SupplierTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ContactTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LocationTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TitleLabel2 = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.DateLabel2 = New System.Windows.Forms.Label()
        Me.TotalLabel2 = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.CodeLabel2 = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.PhoneLabel = New System.Windows.Forms.Label()
        Me.QuantityTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.EntryDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.PrintButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ExportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.CodeTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DescriptionTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.HelpBox2 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.OptionYesButton = New System.Windows.Forms.RadioButton()
        Me.OptionNoButton = New System.Windows.Forms.RadioButton()
        Me.GetTxtCh2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.SaveButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SaveStatusLabel = New System.Windows.Forms.Label()
        Me.DetailsPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.DetailsLabel = New System.Windows.Forms.Label()
        Me.SearchBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.CancelButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RemarksBox = New System.Windows.Forms.TextBox()
        Me.PrintButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ItemsGrid = New System.Windows.Forms.DataGridView()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpiryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.StartDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.NextButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PageLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.PayeeBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AccountBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ReferenceBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ReferenceLabel = New System.Windows.Forms.Label()
        Me.AccountLabel = New System.Windows.Forms.Label()
        Me.AmountBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.DueLabel = New System.Windows.Forms.Label()
        Me.DueBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.NotesBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.GetTxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.GetLblGroup = New System.Windows.Forms.Label()
        Me.ItemsPanel.SuspendLayout()
        CType(Me.EntryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EntryPanel.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.DetailsPanel.SuspendLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 96
        Me.TitleLabel.Text = Localization.StringTable.CachedString15110()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ItemsPanel
        '
        Me.ItemsPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ItemsPanel.BtnPrnt = Me.CancelButton
        Me.ItemsPanel.BtnQry = Me.CloseButton2
        Me.ItemsPanel.Controls.Add(Me.GetLblTotAmt)
        Me.ItemsPanel.Controls.Add(Me.GetLbl155)
        Me.ItemsPanel.Controls.Add(Me.GetLblGCount)
        Me.ItemsPanel.Controls.Add(Me.NameTextBox)
        Me.ItemsPanel.Controls.Add(Me.EntryGrid)
        Me.ItemsPanel.Controls.Add(Me.NameLabel2)
        Me.ItemsPanel.Controls.Add(Me.AddButton)
        Me.ItemsPanel.Controls.Add(Me.EditButton)
        Me.ItemsPanel.Controls.Add(Me.DeleteButton)
        Me.ItemsPanel.Controls.Add(Me.CloseButton2)
        Me.ItemsPanel.Controls.Add(Me.CancelButton)
        Me.ItemsPanel.Controls.Add(Me.GetLbl1)
        Me.ItemsPanel.DbFieldNames = Nothing
        Me.ItemsPanel.DbPassword = Localization.StringTable.EmptyText()
        Me.ItemsPanel.DbSourceFile = Localization.StringTable.DataFile()
        Me.ItemsPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.ItemsPanel.DbTableName = Localization.StringTable.CachedText6042()
        Me.ItemsPanel.DesignChngOn = False
        Me.ItemsPanel.DGrdLst = Me.EntryGrid
        Me.ItemsPanel.Location = New System.Drawing.Point(1, 34)
        Me.ItemsPanel.Name = Localization.StringTable.CachedText6043()
        Me.ItemsPanel.SetDbFldToQry = False
        Me.ItemsPanel.Size = New System.Drawing.Size(800, 480)
        Me.ItemsPanel.TabIndex = 10
        Me.ItemsPanel.TxtSearch = Me.NameTextBox
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(678, 434)
        Me.CancelButton.Name = Localization.StringTable.CachedString15113()
        Me.CancelButton.Size = New System.Drawing.Size(56, 40)
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = Localization.StringTable.CachedString691()
        '
        'CloseButton2
        '
        Me.CloseButton2.Location = New System.Drawing.Point(741, 435)
        Me.CloseButton2.Name = Localization.StringTable.CachedString15115()
        Me.CloseButton2.Size = New System.Drawing.Size(56, 40)
        Me.CloseButton2.TabIndex = 5
        Me.CloseButton2.Text = Localization.StringTable.CachedString693()
        '
        'GetLblTotAmt
        '
        Me.GetLblTotAmt.BackColor = System.Drawing.Color.Honeydew
        Me.GetLblTotAmt.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLblTotAmt.Location = New System.Drawing.Point(367, 450)
        Me.GetLblTotAmt.Name = Localization.StringTable.LazyString21371()
        Me.GetLblTotAmt.Size = New System.Drawing.Size(102, 23)
        Me.GetLblTotAmt.TabIndex = 654
        Me.GetLblTotAmt.Text = Localization.StringTable.CachedText1457()
        Me.GetLblTotAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLbl155
        '
        Me.GetLbl155.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLbl155.Location = New System.Drawing.Point(379, 431)
        Me.GetLbl155.Name = Localization.StringTable.CachedText6046()
        Me.GetLbl155.Size = New System.Drawing.Size(82, 21)
        Me.GetLbl155.TabIndex = 653
        Me.GetLbl155.Text = Localization.StringTable.GetString836()
        Me.GetLbl155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLblGCount
        '
        Me.GetLblGCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GetLblGCount.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLblGCount.Location = New System.Drawing.Point(258, 450)
        Me.GetLblGCount.Name = Localization.StringTable.CachedText6048()
        Me.GetLblGCount.Size = New System.Drawing.Size(36, 23)
        Me.GetLblGCount.TabIndex = 652
        Me.GetLblGCount.Text = Localization.StringTable.CachedText1457()
        Me.GetLblGCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(5, 454)
        Me.NameTextBox.Name = Localization.StringTable.CachedText6111()
        Me.NameTextBox.Size = New System.Drawing.Size(100, 20)
        Me.NameTextBox.TabIndex = 8
        '
        'EntryGrid
        '
        Me.EntryGrid.AllowUserToAddRows = False
        Me.EntryGrid.AllowUserToResizeRows = False
        Me.EntryGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.EntryGrid.ColumnHeadersHeight = 35
        Me.EntryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnDate, Me.ColumnCode, Me.ColumnName, Me.ColumnQuantity, Me.ColumnPrice, Me.ColumnTotal, Me.ColumnNote, Me.ColumnStatus})
        Me.EntryGrid.Location = New System.Drawing.Point(3, 0)
        Me.EntryGrid.MultiSelect = False
        Me.EntryGrid.Name = Localization.StringTable.CachedText6063()
        Me.EntryGrid.RowHeadersWidth = 10
        Me.EntryGrid.Size = New System.Drawing.Size(795, 430)
        Me.EntryGrid.TabIndex = 7
        '
        'ColumnDate
        '
        Me.ColumnDate.DataPropertyName = Localization.StringTable.CachedString723()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColumnDate.HeaderText = Localization.StringTable.DateText()
        Me.ColumnDate.Name = Localization.StringTable.CachedString15116()
        Me.ColumnDate.ReadOnly = True
        Me.ColumnDate.Visible = False
        Me.ColumnDate.Width = 75
        '
        'ColumnCode
        '
        Me.ColumnCode.DataPropertyName = Localization.StringTable.CachedString720()
        DataGridViewCellStyle2.Format = Localization.StringTable.CachedString721()
        Me.ColumnCode.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColumnCode.HeaderText = Localization.StringTable.DateText()
        Me.ColumnCode.Name = Localization.StringTable.LazyString21372()
        Me.ColumnCode.ReadOnly = True
        '
        'ColumnName
        '
        Me.ColumnName.DataPropertyName = Localization.StringTable.CachedText6064()
        Me.ColumnName.HeaderText = Localization.StringTable.StringAt6579()
        Me.ColumnName.Name = Localization.StringTable.CachedText6066()
        Me.ColumnName.ReadOnly = True
        Me.ColumnName.Width = 400
        '
        'ColumnQuantity
        '
        Me.ColumnQuantity.DataPropertyName = Localization.StringTable.GetString3955()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnQuantity.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnQuantity.HeaderText = Localization.StringTable.CachedText6067()
        Me.ColumnQuantity.Name = Localization.StringTable.CachedText6068()
        Me.ColumnQuantity.ReadOnly = True
        Me.ColumnQuantity.Width = 80
        '
        'ColumnPrice
        '
        Me.ColumnPrice.DataPropertyName = Localization.StringTable.GetStringSlot2462()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnPrice.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnPrice.HeaderText = Localization.StringTable.CachedString15131()
        Me.ColumnPrice.Name = Localization.StringTable.CachedText6098()
        Me.ColumnPrice.ReadOnly = True
        Me.ColumnPrice.Width = 80
        '
        'ColumnTotal
        '
        Me.ColumnTotal.DataPropertyName = Localization.StringTable.GetStringSlot2463()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnTotal.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnTotal.HeaderText = Localization.StringTable.QuantityText()
        Me.ColumnTotal.Name = Localization.StringTable.CachedString15117()
        Me.ColumnTotal.ReadOnly = True
        '
        'ColumnNote
        '
        Me.ColumnNote.DataPropertyName = Localization.StringTable.NoteField()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnNote.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnNote.HeaderText = Localization.StringTable.CachedText6106()
        Me.ColumnNote.Name = Localization.StringTable.CachedText6107()
        Me.ColumnNote.ReadOnly = True
        Me.ColumnNote.Width = 5
        '
        'ColumnStatus
        '
        Me.ColumnStatus.DataPropertyName = Localization.StringTable.IdField()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnStatus.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnStatus.HeaderText = Localization.StringTable.IdHeader()
        Me.ColumnStatus.Name = Localization.StringTable.CachedText6110()
        Me.ColumnStatus.ReadOnly = True
        Me.ColumnStatus.Width = 5
        '
        'NameLabel2
        '
        Me.NameLabel2.AutoSize = True
        Me.NameLabel2.Location = New System.Drawing.Point(5, 437)
        Me.NameLabel2.Name = Localization.StringTable.CachedString411()
        Me.NameLabel2.Size = New System.Drawing.Size(41, 13)
        Me.NameLabel2.TabIndex = 1
        Me.NameLabel2.Text = Localization.StringTable.GetString832()
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(483, 435)
        Me.AddButton.Name = Localization.StringTable.CachedText6112()
        Me.AddButton.Size = New System.Drawing.Size(56, 40)
        Me.AddButton.TabIndex = 1
        Me.AddButton.Text = Localization.StringTable.GetString902()
        '
        'EditButton
        '
        Me.EditButton.Location = New System.Drawing.Point(546, 435)
        Me.EditButton.Name = Localization.StringTable.CachedText6114()
        Me.EditButton.Size = New System.Drawing.Size(56, 40)
        Me.EditButton.TabIndex = 2
        Me.EditButton.Text = Localization.StringTable.GetString906()
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(609, 435)
        Me.DeleteButton.Name = Localization.StringTable.CachedText6113()
        Me.DeleteButton.Size = New System.Drawing.Size(62, 40)
        Me.DeleteButton.TabIndex = 3
        Me.DeleteButton.Text = Localization.StringTable.GetString900()
        '
        'GetLbl1
        '
        Me.GetLbl1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLbl1.Location = New System.Drawing.Point(254, 431)
        Me.GetLbl1.Name = Localization.StringTable.GetString831()
        Me.GetLbl1.Size = New System.Drawing.Size(41, 21)
        Me.GetLbl1.TabIndex = 655
        Me.GetLbl1.Text = Localization.StringTable.GetString823()
        Me.GetLbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EntryPanel
        '
        Me.EntryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EntryPanel.Controls.Add(Me.GetTxtGroup)
        Me.EntryPanel.Controls.Add(Me.GetLblGroup)
        Me.EntryPanel.Controls.Add(Me.EndDate)
        Me.EntryPanel.Controls.Add(Me.GetTxtCh3)
        Me.EntryPanel.Controls.Add(Me.GetLblCh3)
        Me.EntryPanel.Controls.Add(Me.GetLblCh2)
        Me.EntryPanel.Controls.Add(Me.CloseButton)
        Me.EntryPanel.Controls.Add(Me.ButtonPanel)
        Me.EntryPanel.Controls.Add(Me.QuantityTextBox)
        Me.EntryPanel.Controls.Add(Me.HelpLabel)
        Me.EntryPanel.Controls.Add(Me.EntryDate)
        Me.EntryPanel.Controls.Add(Me.CodeLabel)
        Me.EntryPanel.Controls.Add(Me.PrintButton)
        Me.EntryPanel.Controls.Add(Me.ExportButton)
        Me.EntryPanel.Controls.Add(Me.DateLabel)
        Me.EntryPanel.Controls.Add(Me.TotalLabel)
        Me.EntryPanel.Controls.Add(Me.CodeTextBox)
        Me.EntryPanel.Controls.Add(Me.DescriptionTextBox)
        Me.EntryPanel.Controls.Add(Me.HelpBox2)
        Me.EntryPanel.Controls.Add(Me.OptionYesButton)
        Me.EntryPanel.Controls.Add(Me.OptionNoButton)
        Me.EntryPanel.Controls.Add(Me.GetTxtCh2)
        Me.EntryPanel.DataFromGrid = False
        Me.EntryPanel.DbFieldNames = Nothing
        Me.EntryPanel.DbSourceFile = Localization.StringTable.DataFile()
        Me.EntryPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.EntryPanel.DbTableName = Localization.StringTable.CachedText6159()
        Me.EntryPanel.DesignChngOn = False
        Me.EntryPanel.Location = New System.Drawing.Point(4, 232)
        Me.EntryPanel.Name = Localization.StringTable.CachedText6160()
        Me.EntryPanel.Size = New System.Drawing.Size(795, 282)
        Me.EntryPanel.TabIndex = 106
        Me.EntryPanel.Visible = False
        '
        'EndDate
        '
        Me.EndDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.EndDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.EndDate.ActiveForeColor = System.Drawing.Color.Red
        Me.EndDate.AllowBlank = True
        Me.EndDate.CalOnUp = True
        Me.EndDate.calVisible = True
        Me.EndDate.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDate.ForeColor = System.Drawing.Color.Black
        Me.EndDate.InActiveBackColor = System.Drawing.Color.White
        Me.EndDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.EndDate.InActiveForeColor = System.Drawing.Color.Black
        Me.EndDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.EndDate.Location = New System.Drawing.Point(396, 219)
        Me.EndDate.Mask = Localization.StringTable.DateMask()
        Me.EndDate.MaxDate = New Date(CType(0, Long))
        Me.EndDate.MinDate = New Date(CType(0, Long))
        Me.EndDate.Name = Localization.StringTable.StringAt20260()
        Me.EndDate.ShowCalButton = True
        Me.EndDate.Size = New System.Drawing.Size(69, 21)
        Me.EndDate.TabIndex = 14
        Me.EndDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.EndDate.ToolTipText = Localization.StringTable.DateToolTip()
        Me.EndDate.ValidatingType = GetType(Date)
        Me.EndDate.Visible = False
        '
        'GetTxtCh3
        '
        Me.GetTxtCh3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetTxtCh3.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.GetTxtCh3.ActiveForeColor = System.Drawing.Color.Black
        Me.GetTxtCh3.AllowHelp = False
        Me.GetTxtCh3.AllowsNegative = False
        Me.GetTxtCh3.AllowsSpaces = True
        Me.GetTxtCh3.AllowType = False
        Me.GetTxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.GetTxtCh3.CharCase = True
        Me.GetTxtCh3.conStr = Nothing
        Me.GetTxtCh3.DecimalsPlaces = CType(0, Short)
        Me.GetTxtCh3.EnableHelpButton = False
        Me.GetTxtCh3.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTxtCh3.ForeColor = System.Drawing.Color.Black
        Me.GetTxtCh3.HasParentCntrl = True
        Me.GetTxtCh3.HelpFieldName = Localization.StringTable.EmptyText()
        Me.GetTxtCh3.HelpImage = Nothing
        Me.GetTxtCh3.HelpKeyField = Localization.StringTable.EmptyText()
        Me.GetTxtCh3.InActiveBackColor = System.Drawing.Color.White
        Me.GetTxtCh3.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.GetTxtCh3.InActiveForeColor = System.Drawing.Color.Black
        Me.GetTxtCh3.Location = New System.Drawing.Point(396, 219)
        Me.GetTxtCh3.MaxValue = 999999999999999.0R
        Me.GetTxtCh3.MinValue = 0.0R
        Me.GetTxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.GetTxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetTxtCh3.Name = Localization.StringTable.CachedText6248()
        Me.GetTxtCh3.OpenHelpUp = False
        Me.GetTxtCh3.PinCode = False
        Me.GetTxtCh3.Size = New System.Drawing.Size(159, 21)
        Me.GetTxtCh3.TabIndex = 14
        Me.GetTxtCh3.TableName = Localization.StringTable.EmptyText()
        Me.GetTxtCh3.Visible = False
        '
        'GetLblCh3
        '
        Me.GetLblCh3.BackColor = System.Drawing.Color.Transparent
        Me.GetLblCh3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLblCh3.Location = New System.Drawing.Point(306, 222)
        Me.GetLblCh3.Name = Localization.StringTable.CachedText6246()
        Me.GetLblCh3.Size = New System.Drawing.Size(84, 15)
        Me.GetLblCh3.TabIndex = 677
        Me.GetLblCh3.Text = Localization.StringTable.StringAt20261()
        Me.GetLblCh3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GetLblCh3.Visible = False
        '
        'GetLblCh2
        '
        Me.GetLblCh2.BackColor = System.Drawing.Color.Transparent
        Me.GetLblCh2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLblCh2.Location = New System.Drawing.Point(306, 194)
        Me.GetLblCh2.Name = Localization.StringTable.CachedText6249()
        Me.GetLblCh2.Size = New System.Drawing.Size(84, 15)
        Me.GetLblCh2.TabIndex = 676
        Me.GetLblCh2.Text = Localization.StringTable.StringAt20262()
        Me.GetLblCh2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GetLblCh2.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.LightCyan
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CloseButton.FlatAppearance.BorderSize = 2
        Me.CloseButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.ImageKey = Localization.StringTable.ImageKey()
        Me.CloseButton.Location = New System.Drawing.Point(580, 211)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CloseButton.Name = Localization.StringTable.CachedText6203()
        Me.CloseButton.Size = New System.Drawing.Size(87, 46)
        Me.CloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.CloseButton.TabIndex = 467
        Me.CloseButton.Text = Localization.StringTable.LazyString21373()
        Me.CloseButton.UseVisualStyleBackColor = False
        Me.CloseButton.Visible = False
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.RateTextBox)
        Me.ButtonPanel.Controls.Add(Me.TaxTextBox)
        Me.ButtonPanel.Controls.Add(Me.DiscountTextBox)
        Me.ButtonPanel.Controls.Add(Me.ShippingTextBox)
        Me.ButtonPanel.Controls.Add(Me.NotesTextBox)
        Me.ButtonPanel.Controls.Add(Me.RemarksTextBox)
        Me.ButtonPanel.Controls.Add(Me.ReferenceTextBox)
        Me.ButtonPanel.Controls.Add(Me.SupplierTextBox)
        Me.ButtonPanel.Controls.Add(Me.ContactTextBox)
        Me.ButtonPanel.Controls.Add(Me.LocationTextBox)
        Me.ButtonPanel.Controls.Add(Me.TitleLabel2)
        Me.ButtonPanel.Controls.Add(Me.SubtitleLabel)
        Me.ButtonPanel.Controls.Add(Me.NoteLabel)
        Me.ButtonPanel.Controls.Add(Me.DateLabel2)
        Me.ButtonPanel.Controls.Add(Me.TotalLabel2)
        Me.ButtonPanel.Controls.Add(Me.StatusLabel)
        Me.ButtonPanel.Controls.Add(Me.CodeLabel2)
        Me.ButtonPanel.Controls.Add(Me.NameLabel)
        Me.ButtonPanel.Controls.Add(Me.AddressLabel)
        Me.ButtonPanel.Controls.Add(Me.PhoneLabel)
        Me.ButtonPanel.Location = New System.Drawing.Point(184, 111)
        Me.ButtonPanel.Name = Localization.StringTable.CachedText6298()
        Me.ButtonPanel.Size = New System.Drawing.Size(499, 46)
        Me.ButtonPanel.TabIndex = 3
        Me.ButtonPanel.Visible = False
        '
        'RateTextBox
        '
        Me.RateTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.RateTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.RateTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.RateTextBox.AllowHelp = False
        Me.RateTextBox.AllowsNegative = False
        Me.RateTextBox.AllowsSpaces = True
        Me.RateTextBox.AllowType = False
        Me.RateTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.RateTextBox.CharCase = True
        Me.RateTextBox.conStr = Nothing
        Me.RateTextBox.DecimalsPlaces = CType(0, Short)
        Me.RateTextBox.EnableHelpButton = False
        Me.RateTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateTextBox.ForeColor = System.Drawing.Color.Black
        Me.RateTextBox.HasParentCntrl = True
        Me.RateTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.RateTextBox.HelpImage = Nothing
        Me.RateTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.RateTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.RateTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.RateTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.RateTextBox.Location = New System.Drawing.Point(450, 21)
        Me.RateTextBox.MaxLength = 5
        Me.RateTextBox.MaxValue = 999999999999999.0R
        Me.RateTextBox.MinValue = 0.0R
        Me.RateTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.RateTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.RateTextBox.Name = Localization.StringTable.CachedText6300()
        Me.RateTextBox.OpenHelpUp = False
        Me.RateTextBox.PinCode = False
        Me.RateTextBox.Size = New System.Drawing.Size(41, 21)
        Me.RateTextBox.TabIndex = 406
        Me.RateTextBox.TableName = Localization.StringTable.EmptyText()
        Me.RateTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.RateTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxTextBox
        '
        Me.TaxTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TaxTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.TaxTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.TaxTextBox.AllowHelp = False
        Me.TaxTextBox.AllowsNegative = False
        Me.TaxTextBox.AllowsSpaces = True
        Me.TaxTextBox.AllowType = False
        Me.TaxTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TaxTextBox.CharCase = True
        Me.TaxTextBox.conStr = Nothing
        Me.TaxTextBox.DecimalsPlaces = CType(0, Short)
        Me.TaxTextBox.EnableHelpButton = False
        Me.TaxTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxTextBox.ForeColor = System.Drawing.Color.Black
        Me.TaxTextBox.HasParentCntrl = True
        Me.TaxTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TaxTextBox.HelpImage = Nothing
        Me.TaxTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TaxTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.TaxTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.TaxTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.TaxTextBox.Location = New System.Drawing.Point(398, 21)
        Me.TaxTextBox.MaxLength = 5
        Me.TaxTextBox.MaxValue = 999999999999999.0R
        Me.TaxTextBox.MinValue = 0.0R
        Me.TaxTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TaxTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TaxTextBox.Name = Localization.StringTable.CachedText6301()
        Me.TaxTextBox.OpenHelpUp = False
        Me.TaxTextBox.PinCode = False
        Me.TaxTextBox.Size = New System.Drawing.Size(41, 21)
        Me.TaxTextBox.TabIndex = 405
        Me.TaxTextBox.TableName = Localization.StringTable.EmptyText()
        Me.TaxTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.TaxTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DiscountTextBox
        '
        Me.DiscountTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DiscountTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.DiscountTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.DiscountTextBox.AllowHelp = False
        Me.DiscountTextBox.AllowsNegative = False
        Me.DiscountTextBox.AllowsSpaces = True
        Me.DiscountTextBox.AllowType = False
        Me.DiscountTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.DiscountTextBox.CharCase = True
        Me.DiscountTextBox.conStr = Nothing
        Me.DiscountTextBox.DecimalsPlaces = CType(0, Short)
        Me.DiscountTextBox.EnableHelpButton = False
        Me.DiscountTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountTextBox.ForeColor = System.Drawing.Color.Black
        Me.DiscountTextBox.HasParentCntrl = True
        Me.DiscountTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.DiscountTextBox.HelpImage = Nothing
        Me.DiscountTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.DiscountTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.DiscountTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.DiscountTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.DiscountTextBox.Location = New System.Drawing.Point(349, 21)
        Me.DiscountTextBox.MaxLength = 5
        Me.DiscountTextBox.MaxValue = 999999999999999.0R
        Me.DiscountTextBox.MinValue = 0.0R
        Me.DiscountTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.DiscountTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.DiscountTextBox.Name = Localization.StringTable.CachedText6302()
        Me.DiscountTextBox.OpenHelpUp = False
        Me.DiscountTextBox.PinCode = False
        Me.DiscountTextBox.Size = New System.Drawing.Size(41, 21)
        Me.DiscountTextBox.TabIndex = 404
        Me.DiscountTextBox.TableName = Localization.StringTable.EmptyText()
        Me.DiscountTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.DiscountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShippingTextBox
        '
        Me.ShippingTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ShippingTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.ShippingTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ShippingTextBox.AllowHelp = False
        Me.ShippingTextBox.AllowsNegative = False
        Me.ShippingTextBox.AllowsSpaces = True
        Me.ShippingTextBox.AllowType = False
        Me.ShippingTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.ShippingTextBox.CharCase = True
        Me.ShippingTextBox.conStr = Nothing
        Me.ShippingTextBox.DecimalsPlaces = CType(0, Short)
        Me.ShippingTextBox.EnableHelpButton = False
        Me.ShippingTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShippingTextBox.ForeColor = System.Drawing.Color.Black
        Me.ShippingTextBox.HasParentCntrl = True
        Me.ShippingTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.ShippingTextBox.HelpImage = Nothing
        Me.ShippingTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.ShippingTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.ShippingTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.ShippingTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ShippingTextBox.Location = New System.Drawing.Point(300, 21)
        Me.ShippingTextBox.MaxLength = 5
        Me.ShippingTextBox.MaxValue = 999999999999999.0R
        Me.ShippingTextBox.MinValue = 0.0R
        Me.ShippingTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.ShippingTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.ShippingTextBox.Name = Localization.StringTable.CachedText6303()
        Me.ShippingTextBox.OpenHelpUp = False
        Me.ShippingTextBox.PinCode = False
        Me.ShippingTextBox.Size = New System.Drawing.Size(41, 21)
        Me.ShippingTextBox.TabIndex = 403
        Me.ShippingTextBox.TableName = Localization.StringTable.EmptyText()
        Me.ShippingTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.ShippingTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NotesTextBox
        '
        Me.NotesTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.NotesTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.NotesTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.NotesTextBox.AllowHelp = False
        Me.NotesTextBox.AllowsNegative = False
        Me.NotesTextBox.AllowsSpaces = True
        Me.NotesTextBox.AllowType = False
        Me.NotesTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.NotesTextBox.CharCase = True
        Me.NotesTextBox.conStr = Nothing
        Me.NotesTextBox.DecimalsPlaces = CType(0, Short)
        Me.NotesTextBox.EnableHelpButton = False
        Me.NotesTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesTextBox.ForeColor = System.Drawing.Color.Black
        Me.NotesTextBox.HasParentCntrl = True
        Me.NotesTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.NotesTextBox.HelpImage = Nothing
        Me.NotesTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.NotesTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.NotesTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.NotesTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.NotesTextBox.Location = New System.Drawing.Point(251, 21)
        Me.NotesTextBox.MaxLength = 5
        Me.NotesTextBox.MaxValue = 999999999999999.0R
        Me.NotesTextBox.MinValue = 0.0R
        Me.NotesTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.NotesTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.NotesTextBox.Name = Localization.StringTable.CachedText6304()
        Me.NotesTextBox.OpenHelpUp = False
        Me.NotesTextBox.PinCode = False
        Me.NotesTextBox.Size = New System.Drawing.Size(41, 21)
        Me.NotesTextBox.TabIndex = 402
        Me.NotesTextBox.TableName = Localization.StringTable.EmptyText()
        Me.NotesTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.NotesTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.RemarksTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.RemarksTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.RemarksTextBox.AllowHelp = False
        Me.RemarksTextBox.AllowsNegative = False
        Me.RemarksTextBox.AllowsSpaces = True
        Me.RemarksTextBox.AllowType = False
        Me.RemarksTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.RemarksTextBox.CharCase = True
        Me.RemarksTextBox.conStr = Nothing
        Me.RemarksTextBox.DecimalsPlaces = CType(0, Short)
        Me.RemarksTextBox.EnableHelpButton = False
        Me.RemarksTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarksTextBox.ForeColor = System.Drawing.Color.Black
        Me.RemarksTextBox.HasParentCntrl = True
        Me.RemarksTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.RemarksTextBox.HelpImage = Nothing
        Me.RemarksTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.RemarksTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.RemarksTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.RemarksTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.RemarksTextBox.Location = New System.Drawing.Point(202, 21)
        Me.RemarksTextBox.MaxLength = 5
        Me.RemarksTextBox.MaxValue = 999999999999999.0R
        Me.RemarksTextBox.MinValue = 0.0R
        Me.RemarksTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.RemarksTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.RemarksTextBox.Name = Localization.StringTable.CachedText6305()
        Me.RemarksTextBox.OpenHelpUp = False
        Me.RemarksTextBox.PinCode = False
        Me.RemarksTextBox.Size = New System.Drawing.Size(41, 21)
        Me.RemarksTextBox.TabIndex = 401
        Me.RemarksTextBox.TableName = Localization.StringTable.EmptyText()
        Me.RemarksTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.RemarksTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReferenceTextBox
        '
        Me.ReferenceTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ReferenceTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.ReferenceTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.AllowHelp = False
        Me.ReferenceTextBox.AllowsNegative = False
        Me.ReferenceTextBox.AllowsSpaces = True
        Me.ReferenceTextBox.AllowType = False
        Me.ReferenceTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.ReferenceTextBox.CharCase = True
        Me.ReferenceTextBox.conStr = Nothing
        Me.ReferenceTextBox.DecimalsPlaces = CType(0, Short)
        Me.ReferenceTextBox.EnableHelpButton = False
        Me.ReferenceTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceTextBox.ForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.HasParentCntrl = True
        Me.ReferenceTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.ReferenceTextBox.HelpImage = Nothing
        Me.ReferenceTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.ReferenceTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.ReferenceTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.ReferenceTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.Location = New System.Drawing.Point(153, 21)
        Me.ReferenceTextBox.MaxLength = 5
        Me.ReferenceTextBox.MaxValue = 999999999999999.0R
        Me.ReferenceTextBox.MinValue = 0.0R
        Me.ReferenceTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.ReferenceTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.ReferenceTextBox.Name = Localization.StringTable.CachedText6306()
        Me.ReferenceTextBox.OpenHelpUp = False
        Me.ReferenceTextBox.PinCode = False
        Me.ReferenceTextBox.Size = New System.Drawing.Size(41, 21)
        Me.ReferenceTextBox.TabIndex = 400
        Me.ReferenceTextBox.TableName = Localization.StringTable.EmptyText()
        Me.ReferenceTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.ReferenceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SupplierTextBox
        '
        Me.SupplierTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SupplierTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.SupplierTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SupplierTextBox.AllowHelp = False
        Me.SupplierTextBox.AllowsNegative = False
        Me.SupplierTextBox.AllowsSpaces = True
        Me.SupplierTextBox.AllowType = False
        Me.SupplierTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.SupplierTextBox.CharCase = True
        Me.SupplierTextBox.conStr = Nothing
        Me.SupplierTextBox.DecimalsPlaces = CType(0, Short)
        Me.SupplierTextBox.EnableHelpButton = False
        Me.SupplierTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierTextBox.ForeColor = System.Drawing.Color.Black
        Me.SupplierTextBox.HasParentCntrl = True
        Me.SupplierTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SupplierTextBox.HelpImage = Nothing
        Me.SupplierTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SupplierTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SupplierTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.SupplierTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SupplierTextBox.Location = New System.Drawing.Point(104, 21)
        Me.SupplierTextBox.MaxLength = 5
        Me.SupplierTextBox.MaxValue = 999999999999999.0R
        Me.SupplierTextBox.MinValue = 0.0R
        Me.SupplierTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.SupplierTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.SupplierTextBox.Name = Localization.StringTable.CachedText6307()
        Me.SupplierTextBox.OpenHelpUp = False
        Me.SupplierTextBox.PinCode = False
        Me.SupplierTextBox.Size = New System.Drawing.Size(41, 21)
        Me.SupplierTextBox.TabIndex = 399
        Me.SupplierTextBox.TableName = Localization.StringTable.EmptyText()
        Me.SupplierTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.SupplierTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContactTextBox
        '
        Me.ContactTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ContactTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.ContactTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ContactTextBox.AllowHelp = False
        Me.ContactTextBox.AllowsNegative = False
        Me.ContactTextBox.AllowsSpaces = True
        Me.ContactTextBox.AllowType = False
        Me.ContactTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.ContactTextBox.CharCase = True
        Me.ContactTextBox.conStr = Nothing
        Me.ContactTextBox.DecimalsPlaces = CType(0, Short)
        Me.ContactTextBox.EnableHelpButton = False
        Me.ContactTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactTextBox.ForeColor = System.Drawing.Color.Black
        Me.ContactTextBox.HasParentCntrl = True
        Me.ContactTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.ContactTextBox.HelpImage = Nothing
        Me.ContactTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.ContactTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.ContactTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.ContactTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ContactTextBox.Location = New System.Drawing.Point(55, 21)
        Me.ContactTextBox.MaxLength = 5
        Me.ContactTextBox.MaxValue = 999999999999999.0R
        Me.ContactTextBox.MinValue = 0.0R
        Me.ContactTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.ContactTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.ContactTextBox.Name = Localization.StringTable.CachedText6308()
        Me.ContactTextBox.OpenHelpUp = False
        Me.ContactTextBox.PinCode = False
        Me.ContactTextBox.Size = New System.Drawing.Size(41, 21)
        Me.ContactTextBox.TabIndex = 398
        Me.ContactTextBox.TableName = Localization.StringTable.EmptyText()
        Me.ContactTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.ContactTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LocationTextBox
        '
        Me.LocationTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LocationTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.LocationTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.LocationTextBox.AllowHelp = False
        Me.LocationTextBox.AllowsNegative = False
        Me.LocationTextBox.AllowsSpaces = True
        Me.LocationTextBox.AllowType = False
        Me.LocationTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.LocationTextBox.CharCase = True
        Me.LocationTextBox.conStr = Nothing
        Me.LocationTextBox.DecimalsPlaces = CType(0, Short)
        Me.LocationTextBox.EnableHelpButton = False
        Me.LocationTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationTextBox.ForeColor = System.Drawing.Color.Black
        Me.LocationTextBox.HasParentCntrl = True
        Me.LocationTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.LocationTextBox.HelpImage = Nothing
        Me.LocationTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.LocationTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.LocationTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.LocationTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.LocationTextBox.Location = New System.Drawing.Point(6, 21)
        Me.LocationTextBox.MaxLength = 5
        Me.LocationTextBox.MaxValue = 999999999999999.0R
        Me.LocationTextBox.MinValue = 0.0R
        Me.LocationTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.LocationTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.LocationTextBox.Name = Localization.StringTable.CachedText6309()
        Me.LocationTextBox.OpenHelpUp = False
        Me.LocationTextBox.PinCode = False
        Me.LocationTextBox.Size = New System.Drawing.Size(41, 21)
        Me.LocationTextBox.TabIndex = 397
        Me.LocationTextBox.TableName = Localization.StringTable.EmptyText()
        Me.LocationTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.LocationTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TitleLabel2
        '
        Me.TitleLabel2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel2.Location = New System.Drawing.Point(450, 5)
        Me.TitleLabel2.Name = Localization.StringTable.CachedText6318()
        Me.TitleLabel2.Size = New System.Drawing.Size(41, 15)
        Me.TitleLabel2.TabIndex = 387
        Me.TitleLabel2.Text = Localization.StringTable.CachedText6319()
        Me.TitleLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'NoteLabel
        '
        Me.NoteLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(349, 4)
        Me.NoteLabel.Name = Localization.StringTable.CachedText6322()
        Me.NoteLabel.Size = New System.Drawing.Size(41, 15)
        Me.NoteLabel.TabIndex = 383
        Me.NoteLabel.Text = Localization.StringTable.CachedText6323()
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateLabel2
        '
        Me.DateLabel2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel2.Location = New System.Drawing.Point(300, 4)
        Me.DateLabel2.Name = Localization.StringTable.CachedText6324()
        Me.DateLabel2.Size = New System.Drawing.Size(41, 15)
        Me.DateLabel2.TabIndex = 381
        Me.DateLabel2.Text = Localization.StringTable.CachedText6325()
        Me.DateLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotalLabel2
        '
        Me.TotalLabel2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel2.Location = New System.Drawing.Point(251, 4)
        Me.TotalLabel2.Name = Localization.StringTable.CachedText6326()
        Me.TotalLabel2.Size = New System.Drawing.Size(41, 15)
        Me.TotalLabel2.TabIndex = 379
        Me.TotalLabel2.Text = Localization.StringTable.CachedText6327()
        Me.TotalLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(202, 4)
        Me.StatusLabel.Name = Localization.StringTable.CachedText6328()
        Me.StatusLabel.Size = New System.Drawing.Size(41, 15)
        Me.StatusLabel.TabIndex = 377
        Me.StatusLabel.Text = Localization.StringTable.CachedText6329()
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CodeLabel2
        '
        Me.CodeLabel2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel2.Location = New System.Drawing.Point(153, 4)
        Me.CodeLabel2.Name = Localization.StringTable.CachedText6330()
        Me.CodeLabel2.Size = New System.Drawing.Size(41, 15)
        Me.CodeLabel2.TabIndex = 375
        Me.CodeLabel2.Text = Localization.StringTable.CachedText6331()
        Me.CodeLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NameLabel
        '
        Me.NameLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(104, 4)
        Me.NameLabel.Name = Localization.StringTable.CachedText6332()
        Me.NameLabel.Size = New System.Drawing.Size(41, 15)
        Me.NameLabel.TabIndex = 373
        Me.NameLabel.Text = Localization.StringTable.CachedText6333()
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AddressLabel
        '
        Me.AddressLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLabel.Location = New System.Drawing.Point(55, 4)
        Me.AddressLabel.Name = Localization.StringTable.CachedText6334()
        Me.AddressLabel.Size = New System.Drawing.Size(41, 15)
        Me.AddressLabel.TabIndex = 371
        Me.AddressLabel.Text = Localization.StringTable.CachedText6335()
        Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PhoneLabel
        '
        Me.PhoneLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneLabel.Location = New System.Drawing.Point(6, 4)
        Me.PhoneLabel.Name = Localization.StringTable.CachedText6336()
        Me.PhoneLabel.Size = New System.Drawing.Size(41, 15)
        Me.PhoneLabel.TabIndex = 369
        Me.PhoneLabel.Text = Localization.StringTable.CachedText6337()
        Me.PhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QuantityTextBox
        '
        Me.QuantityTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.QuantityTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityTextBox.AllowHelp = False
        Me.QuantityTextBox.AllowsNegative = False
        Me.QuantityTextBox.AllowsSpaces = True
        Me.QuantityTextBox.AllowType = False
        Me.QuantityTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.QuantityTextBox.BackColor = System.Drawing.Color.White
        Me.QuantityTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.QuantityTextBox.CharCase = False
        Me.QuantityTextBox.conStr = Nothing
        Me.QuantityTextBox.DecimalsPlaces = CType(3, Short)
        Me.QuantityTextBox.Enabled = False
        Me.QuantityTextBox.EnableHelpButton = False
        Me.QuantityTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityTextBox.ForeColor = System.Drawing.Color.Black
        Me.QuantityTextBox.HasParentCntrl = True
        Me.QuantityTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.QuantityTextBox.HelpImage = Nothing
        Me.QuantityTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.QuantityTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.QuantityTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityTextBox.Location = New System.Drawing.Point(184, 218)
        Me.QuantityTextBox.MaxValue = 999999999999999.0R
        Me.QuantityTextBox.MinValue = 0.0R
        Me.QuantityTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.QuantityTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.QuantityTextBox.Name = Localization.StringTable.CachedText6190()
        Me.QuantityTextBox.OpenHelpUp = False
        Me.QuantityTextBox.PinCode = False
        Me.QuantityTextBox.Size = New System.Drawing.Size(102, 22)
        Me.QuantityTextBox.TabIndex = 8
        Me.QuantityTextBox.TableName = Localization.StringTable.EmptyText()
        Me.QuantityTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.QuantityTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HelpLabel
        '
        Me.HelpLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HelpLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpLabel.Location = New System.Drawing.Point(533, 8)
        Me.HelpLabel.Name = Localization.StringTable.CachedString597()
        Me.HelpLabel.Size = New System.Drawing.Size(64, 40)
        Me.HelpLabel.TabIndex = 279
        Me.HelpLabel.Text = Localization.StringTable.CachedText1221()
        Me.HelpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EntryDate
        '
        Me.EntryDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.EntryDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.EntryDate.ActiveForeColor = System.Drawing.Color.Red
        Me.EntryDate.AllowBlank = True
        Me.EntryDate.CalOnUp = True
        Me.EntryDate.calVisible = True
        Me.EntryDate.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryDate.ForeColor = System.Drawing.Color.Black
        Me.EntryDate.InActiveBackColor = System.Drawing.Color.White
        Me.EntryDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.EntryDate.InActiveForeColor = System.Drawing.Color.Black
        Me.EntryDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.EntryDate.Location = New System.Drawing.Point(184, 27)
        Me.EntryDate.Mask = Localization.StringTable.DateMask()
        Me.EntryDate.MaxDate = New Date(CType(0, Long))
        Me.EntryDate.MinDate = New Date(CType(0, Long))
        Me.EntryDate.Name = Localization.StringTable.CachedString15128()
        Me.EntryDate.ShowCalButton = True
        Me.EntryDate.Size = New System.Drawing.Size(69, 21)
        Me.EntryDate.TabIndex = 0
        Me.EntryDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.EntryDate.ToolTipText = Localization.StringTable.DateToolTip()
        Me.EntryDate.ValidatingType = GetType(Date)
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.Location = New System.Drawing.Point(94, 88)
        Me.CodeLabel.Name = Localization.StringTable.CodeLabelName()
        Me.CodeLabel.Size = New System.Drawing.Size(81, 15)
        Me.CodeLabel.TabIndex = 147
        Me.CodeLabel.Text = Localization.StringTable.StringAt6579()
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintButton.FlatAppearance.BorderSize = 2
        Me.PrintButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.ForeColor = System.Drawing.Color.Maroon
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.ImageKey = Localization.StringTable.ImageKey()
        Me.PrintButton.Location = New System.Drawing.Point(674, 211)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintButton.Name = Localization.StringTable.CachedText6273()
        Me.PrintButton.Size = New System.Drawing.Size(75, 46)
        Me.PrintButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.PrintButton.TabIndex = 15
        Me.PrintButton.Text = Localization.StringTable.LazyString2055()
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExportButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ExportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExportButton.FlatAppearance.BorderSize = 2
        Me.ExportButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.ImageKey = Localization.StringTable.ImageKey()
        Me.ExportButton.Location = New System.Drawing.Point(18, 218)
        Me.ExportButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExportButton.Name = Localization.StringTable.CachedText6275()
        Me.ExportButton.Size = New System.Drawing.Size(49, 39)
        Me.ExportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.ExportButton.TabIndex = 16
        Me.ExportButton.Text = Localization.StringTable.CachedString15129()
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.Location = New System.Drawing.Point(94, 28)
        Me.DateLabel.Name = Localization.StringTable.CachedString400()
        Me.DateLabel.Size = New System.Drawing.Size(33, 15)
        Me.DateLabel.TabIndex = 12
        Me.DateLabel.Text = Localization.StringTable.DateText()
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(94, 167)
        Me.TotalLabel.Name = Localization.StringTable.CachedText6276()
        Me.TotalLabel.Size = New System.Drawing.Size(51, 15)
        Me.TotalLabel.TabIndex = 18
        Me.TotalLabel.Text = Localization.StringTable.CachedText6067()
        '
        'CodeTextBox
        '
        Me.CodeTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CodeTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.CodeTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.CodeTextBox.AllowHelp = False
        Me.CodeTextBox.AllowsNegative = False
        Me.CodeTextBox.AllowsSpaces = True
        Me.CodeTextBox.AllowType = False
        Me.CodeTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.CodeTextBox.BackColor = System.Drawing.Color.White
        Me.CodeTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CodeTextBox.CharCase = False
        Me.CodeTextBox.conStr = Nothing
        Me.CodeTextBox.DecimalsPlaces = CType(3, Short)
        Me.CodeTextBox.EnableHelpButton = False
        Me.CodeTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeTextBox.ForeColor = System.Drawing.Color.Black
        Me.CodeTextBox.HasParentCntrl = True
        Me.CodeTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.CodeTextBox.HelpImage = Nothing
        Me.CodeTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.CodeTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.CodeTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.CodeTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CodeTextBox.Location = New System.Drawing.Point(184, 164)
        Me.CodeTextBox.MaxValue = 999999999999999.0R
        Me.CodeTextBox.MinValue = 0.0R
        Me.CodeTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.CodeTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.CodeTextBox.Name = Localization.StringTable.CachedText6277()
        Me.CodeTextBox.OpenHelpUp = False
        Me.CodeTextBox.PinCode = False
        Me.CodeTextBox.Size = New System.Drawing.Size(67, 21)
        Me.CodeTextBox.TabIndex = 4
        Me.CodeTextBox.TableName = Localization.StringTable.EmptyText()
        Me.CodeTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.CodeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DescriptionTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.DescriptionTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.DescriptionTextBox.AllowHelp = False
        Me.DescriptionTextBox.AllowsNegative = False
        Me.DescriptionTextBox.AllowsSpaces = True
        Me.DescriptionTextBox.AllowType = False
        Me.DescriptionTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.DescriptionTextBox.BackColor = System.Drawing.Color.White
        Me.DescriptionTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DescriptionTextBox.CharCase = False
        Me.DescriptionTextBox.conStr = Nothing
        Me.DescriptionTextBox.DecimalsPlaces = CType(2, Short)
        Me.DescriptionTextBox.EnableHelpButton = False
        Me.DescriptionTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionTextBox.ForeColor = System.Drawing.Color.Black
        Me.DescriptionTextBox.HasParentCntrl = True
        Me.DescriptionTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.DescriptionTextBox.HelpImage = Nothing
        Me.DescriptionTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.DescriptionTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.DescriptionTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.DescriptionTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.DescriptionTextBox.Location = New System.Drawing.Point(184, 191)
        Me.DescriptionTextBox.MaxValue = 999999999999999.0R
        Me.DescriptionTextBox.MinValue = 0.0R
        Me.DescriptionTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.DescriptionTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.DescriptionTextBox.Name = Localization.StringTable.CachedText6278()
        Me.DescriptionTextBox.OpenHelpUp = False
        Me.DescriptionTextBox.PinCode = False
        Me.DescriptionTextBox.Size = New System.Drawing.Size(67, 21)
        Me.DescriptionTextBox.TabIndex = 6
        Me.DescriptionTextBox.TableName = Localization.StringTable.EmptyText()
        Me.DescriptionTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.DescriptionTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HelpBox2
        '
        Me.HelpBox2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpBox2.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.HelpBox2.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox2.AllowHelp = False
        Me.HelpBox2.AllowsNegative = False
        Me.HelpBox2.AllowsSpaces = True
        Me.HelpBox2.AllowType = False
        Me.HelpBox2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.HelpBox2.BackColor = System.Drawing.Color.White
        Me.HelpBox2.BlankRowAdd = False
        Me.HelpBox2.CharCase = True
        Me.HelpBox2.ChkAll = Nothing
        Me.HelpBox2.conStr = Nothing
        Me.HelpBox2.DbCondition = Localization.StringTable.LookupString17099()
        Me.HelpBox2.DbFieldNames = New String() {Localization.StringTable.LookupField1(), Localization.StringTable.LookupField2(), Localization.StringTable.LookupField3(), Localization.StringTable.GetString4094(), Localization.StringTable.LookupField4(), Localization.StringTable.LookupField5(), Localization.StringTable.LookupField6(), Localization.StringTable.IdField()}
        Me.HelpBox2.DbFieldWidth = New Integer() {300, 100, 100, 50, 150, 50, 50, 50}
        Me.HelpBox2.DbGridHeadText = New String() {Localization.StringTable.GetStringSlot2440(), Localization.StringTable.LookupString17100(), Localization.StringTable.LookupHeader(), Localization.StringTable.GetString5942(), Localization.StringTable.StringAt6590(), Localization.StringTable.LookupHeader(), Localization.StringTable.StringAt6593(), Localization.StringTable.IdHeader()}
        Me.HelpBox2.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpBox2.DbSourceFile = Localization.StringTable.LookupDataFile()
        Me.HelpBox2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SqlServer
        Me.HelpBox2.DbTableName = Localization.StringTable.LookupTable()
        Me.HelpBox2.DecimalsPlaces = CType(0, Short)
        Me.HelpBox2.EnableHelpButton = False
        Me.HelpBox2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox2.ForeColor = System.Drawing.Color.Black
        Me.HelpBox2.GrdHlp = Nothing
        Me.HelpBox2.GridAllowSorted = True
        Me.HelpBox2.HasParentCntrl = True
        Me.HelpBox2.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HelpBox2.HelpImage = Nothing
        Me.HelpBox2.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HelpBox2.InActiveBackColor = System.Drawing.Color.White
        Me.HelpBox2.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.HelpBox2.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox2.Location = New System.Drawing.Point(184, 86)
        Me.HelpBox2.MaxLength = 30
        Me.HelpBox2.MaxValue = 999999999999999.0R
        Me.HelpBox2.MinValue = 0.0R
        Me.HelpBox2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.HelpBox2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.HelpBox2.Name = Localization.StringTable.CachedString15133()
        Me.HelpBox2.OpenHelpUp = False
        Me.HelpBox2.PinCode = False
        Me.HelpBox2.ReadOnly = True
        Me.HelpBox2.Size = New System.Drawing.Size(499, 21)
        Me.HelpBox2.TabIndex = 2
        Me.HelpBox2.TableName = Localization.StringTable.EmptyText()
        Me.HelpBox2.TxtSearch = Nothing
        '
        'OptionYesButton
        '
        Me.OptionYesButton.AutoSize = True
        Me.OptionYesButton.Checked = True
        Me.OptionYesButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionYesButton.Location = New System.Drawing.Point(94, 192)
        Me.OptionYesButton.Name = Localization.StringTable.CachedText6252()
        Me.OptionYesButton.Size = New System.Drawing.Size(76, 19)
        Me.OptionYesButton.TabIndex = 5
        Me.OptionYesButton.TabStop = True
        Me.OptionYesButton.Text = Localization.StringTable.CachedString15131()
        Me.OptionYesButton.UseVisualStyleBackColor = True
        '
        'OptionNoButton
        '
        Me.OptionNoButton.AutoSize = True
        Me.OptionNoButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionNoButton.Location = New System.Drawing.Point(94, 220)
        Me.OptionNoButton.Name = Localization.StringTable.CachedText6189()
        Me.OptionNoButton.Size = New System.Drawing.Size(55, 19)
        Me.OptionNoButton.TabIndex = 7
        Me.OptionNoButton.Text = Localization.StringTable.GetString5886()
        Me.OptionNoButton.UseVisualStyleBackColor = True
        '
        'GetTxtCh2
        '
        Me.GetTxtCh2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetTxtCh2.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.GetTxtCh2.ActiveForeColor = System.Drawing.Color.Black
        Me.GetTxtCh2.AllowHelp = False
        Me.GetTxtCh2.AllowsNegative = False
        Me.GetTxtCh2.AllowsSpaces = True
        Me.GetTxtCh2.AllowType = False
        Me.GetTxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.GetTxtCh2.CharCase = True
        Me.GetTxtCh2.conStr = Nothing
        Me.GetTxtCh2.DecimalsPlaces = CType(0, Short)
        Me.GetTxtCh2.EnableHelpButton = False
        Me.GetTxtCh2.Font = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTxtCh2.ForeColor = System.Drawing.Color.Black
        Me.GetTxtCh2.HasParentCntrl = True
        Me.GetTxtCh2.HelpFieldName = Localization.StringTable.EmptyText()
        Me.GetTxtCh2.HelpImage = Nothing
        Me.GetTxtCh2.HelpKeyField = Localization.StringTable.EmptyText()
        Me.GetTxtCh2.InActiveBackColor = System.Drawing.Color.White
        Me.GetTxtCh2.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.GetTxtCh2.InActiveForeColor = System.Drawing.Color.Black
        Me.GetTxtCh2.Location = New System.Drawing.Point(396, 191)
        Me.GetTxtCh2.MaxValue = 999999999999999.0R
        Me.GetTxtCh2.MinValue = 0.0R
        Me.GetTxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.GetTxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetTxtCh2.Name = Localization.StringTable.CachedText6251()
        Me.GetTxtCh2.OpenHelpUp = False
        Me.GetTxtCh2.PinCode = False
        Me.GetTxtCh2.Size = New System.Drawing.Size(139, 21)
        Me.GetTxtCh2.TabIndex = 13
        Me.GetTxtCh2.TableName = Localization.StringTable.EmptyText()
        Me.GetTxtCh2.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.White
        Me.SaveButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton.FlatAppearance.BorderSize = 0
        Me.SaveButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Red
        Me.SaveButton.Location = New System.Drawing.Point(770, 3)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton.Name = Localization.StringTable.CloseButtonName()
        Me.SaveButton.Size = New System.Drawing.Size(26, 26)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.SaveButton.TabIndex = 100
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = Localization.StringTable.CloseButtonText()
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Honeydew
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.SaveButton2)
        Me.MainPanel.Controls.Add(Me.SaveStatusLabel)
        Me.MainPanel.Controls.Add(Me.DetailsPanel)
        Me.MainPanel.Controls.Add(Me.FooterPanel)
        Me.MainPanel.Location = New System.Drawing.Point(4, 70)
        Me.MainPanel.Name = Localization.StringTable.Text6926()
        Me.MainPanel.Size = New System.Drawing.Size(795, 189)
        Me.MainPanel.TabIndex = 596
        Me.MainPanel.Visible = False
        '
        'SaveButton2
        '
        Me.SaveButton2.BackColor = System.Drawing.Color.White
        Me.SaveButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SaveButton2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton2.FlatAppearance.BorderSize = 2
        Me.SaveButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton2.ImageKey = Localization.StringTable.ImageKey()
        Me.SaveButton2.Location = New System.Drawing.Point(649, 2)
        Me.SaveButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton2.Name = Localization.StringTable.Text6927()
        Me.SaveButton2.Size = New System.Drawing.Size(138, 23)
        Me.SaveButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.SaveButton2.TabIndex = 3
        Me.SaveButton2.Text = Localization.StringTable.Text6928()
        Me.SaveButton2.UseVisualStyleBackColor = False
        '
        'SaveStatusLabel
        '
        Me.SaveStatusLabel.BackColor = System.Drawing.Color.LightCyan
        Me.SaveStatusLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SaveStatusLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveStatusLabel.Location = New System.Drawing.Point(0, 0)
        Me.SaveStatusLabel.Name = Localization.StringTable.Text6929()
        Me.SaveStatusLabel.Size = New System.Drawing.Size(793, 25)
        Me.SaveStatusLabel.TabIndex = 462
        Me.SaveStatusLabel.Text = Localization.StringTable.Text6930()
        Me.SaveStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailsPanel
        '
        Me.DetailsPanel.BackColor = System.Drawing.Color.GhostWhite
        Me.DetailsPanel.Controls.Add(Me.DetailsLabel)
        Me.DetailsPanel.Controls.Add(Me.SearchBox)
        Me.DetailsPanel.Controls.Add(Me.SearchLabel)
        Me.DetailsPanel.Controls.Add(Me.CancelButton2)
        Me.DetailsPanel.Controls.Add(Me.RemarksBox)
        Me.DetailsPanel.Controls.Add(Me.PrintButton2)
        Me.DetailsPanel.Controls.Add(Me.ItemsGrid)
        Me.DetailsPanel.Controls.Add(Me.AddButton2)
        Me.DetailsPanel.DbFieldNames = Nothing
        Me.DetailsPanel.DbPassword = Localization.StringTable.EmptyText()
        Me.DetailsPanel.DbSourceFile = Localization.StringTable.DataFile()
        Me.DetailsPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.DetailsPanel.DbTableName = Localization.StringTable.Text6931()
        Me.DetailsPanel.DesignChngOn = False
        Me.DetailsPanel.DGrdLst = Me.ItemsGrid
        Me.DetailsPanel.Location = New System.Drawing.Point(313, 28)
        Me.DetailsPanel.Name = Localization.StringTable.Text6932()
        Me.DetailsPanel.SetDbFldToQry = False
        Me.DetailsPanel.Size = New System.Drawing.Size(486, 161)
        Me.DetailsPanel.TabIndex = 1
        Me.DetailsPanel.TabStop = True
        Me.DetailsPanel.TxtSearch = Me.RemarksBox
        '
        'DetailsLabel
        '
        Me.DetailsLabel.AutoSize = True
        Me.DetailsLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailsLabel.Location = New System.Drawing.Point(129, 136)
        Me.DetailsLabel.Name = Localization.StringTable.Text6933()
        Me.DetailsLabel.Size = New System.Drawing.Size(29, 14)
        Me.DetailsLabel.TabIndex = 470
        Me.DetailsLabel.Text = Localization.StringTable.QuantityText()
        '
        'SearchBox
        '
        Me.SearchBox.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.SearchBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchBox.AllowHelp = False
        Me.SearchBox.AllowsNegative = False
        Me.SearchBox.AllowsSpaces = True
        Me.SearchBox.AllowType = False
        Me.SearchBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.SearchBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SearchBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SearchBox.CharCase = False
        Me.SearchBox.conStr = Nothing
        Me.SearchBox.DecimalsPlaces = CType(2, Short)
        Me.SearchBox.Enabled = False
        Me.SearchBox.EnableHelpButton = False
        Me.SearchBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBox.ForeColor = System.Drawing.Color.Black
        Me.SearchBox.HasParentCntrl = True
        Me.SearchBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SearchBox.HelpImage = Nothing
        Me.SearchBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SearchBox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.SearchBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchBox.Location = New System.Drawing.Point(160, 133)
        Me.SearchBox.MaxValue = 999999999999999.0R
        Me.SearchBox.MinValue = 0.0R
        Me.SearchBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.SearchBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.SearchBox.Name = Localization.StringTable.Text6934()
        Me.SearchBox.OpenHelpUp = False
        Me.SearchBox.PinCode = False
        Me.SearchBox.Size = New System.Drawing.Size(44, 20)
        Me.SearchBox.TabIndex = 469
        Me.SearchBox.TableName = Localization.StringTable.EmptyText()
        Me.SearchBox.Text = Localization.StringTable.DefaultValueText()
        Me.SearchBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(3, 137)
        Me.SearchLabel.Name = Localization.StringTable.Text6935()
        Me.SearchLabel.Size = New System.Drawing.Size(34, 12)
        Me.SearchLabel.TabIndex = 1
        Me.SearchLabel.Text = Localization.StringTable.GetString832()
        '
        'CancelButton2
        '
        Me.CancelButton2.BackColor = System.Drawing.Color.White
        Me.CancelButton2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CancelButton2.FlatAppearance.BorderSize = 2
        Me.CancelButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton2.ImageKey = Localization.StringTable.ImageKey()
        Me.CancelButton2.Location = New System.Drawing.Point(267, 128)
        Me.CancelButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.CancelButton2.Name = Localization.StringTable.Text6936()
        Me.CancelButton2.Size = New System.Drawing.Size(56, 30)
        Me.CancelButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.CancelButton2.TabIndex = 466
        Me.CancelButton2.Text = Localization.StringTable.Text6937()
        Me.CancelButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CancelButton2.UseVisualStyleBackColor = False
        '
        'RemarksBox
        '
        Me.RemarksBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarksBox.Location = New System.Drawing.Point(39, 133)
        Me.RemarksBox.Name = Localization.StringTable.Text6938()
        Me.RemarksBox.Size = New System.Drawing.Size(88, 21)
        Me.RemarksBox.TabIndex = 8
        '
        'PrintButton2
        '
        Me.PrintButton2.BackColor = System.Drawing.Color.White
        Me.PrintButton2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintButton2.FlatAppearance.BorderSize = 2
        Me.PrintButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton2.ForeColor = System.Drawing.Color.Red
        Me.PrintButton2.Location = New System.Drawing.Point(404, 128)
        Me.PrintButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintButton2.Name = Localization.StringTable.Text6939()
        Me.PrintButton2.Size = New System.Drawing.Size(71, 30)
        Me.PrintButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.PrintButton2.TabIndex = 461
        Me.PrintButton2.Text = Localization.StringTable.Text6940()
        Me.PrintButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.PrintButton2.UseVisualStyleBackColor = False
        '
        'ItemsGrid
        '
        Me.ItemsGrid.AllowUserToAddRows = False
        Me.ItemsGrid.BackgroundColor = System.Drawing.Color.White
        Me.ItemsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QuantityColumn, Me.PriceColumn, Me.TotalColumn, Me.DiscountColumn, Me.TaxColumn, Me.UnitColumn, Me.DescriptionColumn, Me.CodeColumn, Me.LocationColumn, Me.BatchColumn, Me.ExpiryColumn, Me.SerialColumn})
        Me.ItemsGrid.Location = New System.Drawing.Point(6, 4)
        Me.ItemsGrid.MultiSelect = False
        Me.ItemsGrid.Name = Localization.StringTable.Text6941()
        Me.ItemsGrid.RowHeadersWidth = 5
        Me.ItemsGrid.RowTemplate.Height = 18
        Me.ItemsGrid.Size = New System.Drawing.Size(468, 123)
        Me.ItemsGrid.TabIndex = 9
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DataPropertyName = Localization.StringTable.Text6942()
        Me.QuantityColumn.HeaderText = Localization.StringTable.Text6943()
        Me.QuantityColumn.Name = Localization.StringTable.Text6944()
        Me.QuantityColumn.ReadOnly = True
        Me.QuantityColumn.Width = 185
        '
        'PriceColumn
        '
        Me.PriceColumn.DataPropertyName = Localization.StringTable.Text6945()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PriceColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.PriceColumn.HeaderText = Localization.StringTable.GetString5840()
        Me.PriceColumn.Name = Localization.StringTable.Text6946()
        Me.PriceColumn.ReadOnly = True
        Me.PriceColumn.Width = 50
        '
        'TotalColumn
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.TotalColumn.HeaderText = Localization.StringTable.GetString910()
        Me.TotalColumn.Name = Localization.StringTable.Text6947()
        Me.TotalColumn.ReadOnly = True
        Me.TotalColumn.Width = 50
        '
        'DiscountColumn
        '
        Me.DiscountColumn.DataPropertyName = Localization.StringTable.Text6948()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DiscountColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.DiscountColumn.HeaderText = Localization.StringTable.RateHeader()
        Me.DiscountColumn.Name = Localization.StringTable.Text6949()
        Me.DiscountColumn.ReadOnly = True
        Me.DiscountColumn.Width = 50
        '
        'TaxColumn
        '
        Me.TaxColumn.DataPropertyName = Localization.StringTable.GetString4654()
        Me.TaxColumn.HeaderText = Localization.StringTable.Text6950()
        Me.TaxColumn.Name = Localization.StringTable.Text6951()
        Me.TaxColumn.ReadOnly = True
        '
        'UnitColumn
        '
        Me.UnitColumn.DataPropertyName = Localization.StringTable.Text6952()
        Me.UnitColumn.HeaderText = Localization.StringTable.Text6953()
        Me.UnitColumn.Name = Localization.StringTable.Text6954()
        Me.UnitColumn.ReadOnly = True
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.DataPropertyName = Localization.StringTable.Text6955()
        Me.DescriptionColumn.HeaderText = Localization.StringTable.Text6956()
        Me.DescriptionColumn.Name = Localization.StringTable.Text6957()
        Me.DescriptionColumn.ReadOnly = True
        '
        'CodeColumn
        '
        Me.CodeColumn.DataPropertyName = Localization.StringTable.Text6958()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CodeColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.CodeColumn.HeaderText = Localization.StringTable.Text6959()
        Me.CodeColumn.Name = Localization.StringTable.Text6960()
        Me.CodeColumn.ReadOnly = True
        '
        'LocationColumn
        '
        Me.LocationColumn.DataPropertyName = Localization.StringTable.Text6961()
        Me.LocationColumn.HeaderText = Localization.StringTable.Text6961()
        Me.LocationColumn.Name = Localization.StringTable.Text6962()
        Me.LocationColumn.Width = 5
        '
        'BatchColumn
        '
        Me.BatchColumn.HeaderText = Localization.StringTable.DateText()
        Me.BatchColumn.Name = Localization.StringTable.Text6963()
        Me.BatchColumn.ReadOnly = True
        '
        'ExpiryColumn
        '
        Me.ExpiryColumn.DataPropertyName = Localization.StringTable.Text6964()
        Me.ExpiryColumn.HeaderText = Localization.StringTable.Text6965()
        Me.ExpiryColumn.Name = Localization.StringTable.Text6966()
        Me.ExpiryColumn.ReadOnly = True
        Me.ExpiryColumn.Visible = False
        Me.ExpiryColumn.Width = 5
        '
        'SerialColumn
        '
        Me.SerialColumn.DataPropertyName = Localization.StringTable.IdField()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.SerialColumn.HeaderText = Localization.StringTable.IdHeader()
        Me.SerialColumn.Name = Localization.StringTable.Text6967()
        Me.SerialColumn.ReadOnly = True
        Me.SerialColumn.Visible = False
        Me.SerialColumn.Width = 5
        '
        'AddButton2
        '
        Me.AddButton2.BackColor = System.Drawing.Color.White
        Me.AddButton2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.AddButton2.FlatAppearance.BorderSize = 2
        Me.AddButton2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddButton2.ForeColor = System.Drawing.Color.Black
        Me.AddButton2.ImageKey = Localization.StringTable.ImageKey()
        Me.AddButton2.Location = New System.Drawing.Point(331, 129)
        Me.AddButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.AddButton2.Name = Localization.StringTable.Text6968()
        Me.AddButton2.Size = New System.Drawing.Size(65, 28)
        Me.AddButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.AddButton2.TabIndex = 467
        Me.AddButton2.Text = Localization.StringTable.Text6969()
        Me.AddButton2.UseVisualStyleBackColor = False
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.Ivory
        Me.FooterPanel.Controls.Add(Me.FooterLabel)
        Me.FooterPanel.Controls.Add(Me.StartDate)
        Me.FooterPanel.Controls.Add(Me.NextButton)
        Me.FooterPanel.Controls.Add(Me.PageLabel)
        Me.FooterPanel.Controls.Add(Me.CountLabel)
        Me.FooterPanel.Controls.Add(Me.PayeeBox)
        Me.FooterPanel.Controls.Add(Me.AccountBox)
        Me.FooterPanel.Controls.Add(Me.ReferenceBox)
        Me.FooterPanel.Controls.Add(Me.ReferenceLabel)
        Me.FooterPanel.Controls.Add(Me.AccountLabel)
        Me.FooterPanel.Controls.Add(Me.AmountBox)
        Me.FooterPanel.Controls.Add(Me.AmountLabel)
        Me.FooterPanel.Controls.Add(Me.DueLabel)
        Me.FooterPanel.Controls.Add(Me.DueBox)
        Me.FooterPanel.Controls.Add(Me.HelpBox)
        Me.FooterPanel.Controls.Add(Me.NotesBox)
        Me.FooterPanel.Enabled = False
        Me.FooterPanel.Location = New System.Drawing.Point(-1, 27)
        Me.FooterPanel.Name = Localization.StringTable.Text6970()
        Me.FooterPanel.Size = New System.Drawing.Size(315, 161)
        Me.FooterPanel.TabIndex = 2
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.Location = New System.Drawing.Point(151, 131)
        Me.FooterLabel.Name = Localization.StringTable.Text6971()
        Me.FooterLabel.Size = New System.Drawing.Size(29, 14)
        Me.FooterLabel.TabIndex = 628
        Me.FooterLabel.Text = Localization.StringTable.DateText()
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
        Me.StartDate.Location = New System.Drawing.Point(183, 128)
        Me.StartDate.Mask = Localization.StringTable.DateMask()
        Me.StartDate.MaxDate = New Date(CType(0, Long))
        Me.StartDate.MinDate = New Date(CType(0, Long))
        Me.StartDate.Name = Localization.StringTable.Text6972()
        Me.StartDate.ShowCalButton = True
        Me.StartDate.Size = New System.Drawing.Size(69, 21)
        Me.StartDate.TabIndex = 7
        Me.StartDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.StartDate.ToolTipText = Localization.StringTable.DateToolTip()
        Me.StartDate.ValidatingType = GetType(Date)
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NextButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.NextButton.FlatAppearance.BorderSize = 2
        Me.NextButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.ForeColor = System.Drawing.Color.Maroon
        Me.NextButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NextButton.ImageKey = Localization.StringTable.ImageKey()
        Me.NextButton.Location = New System.Drawing.Point(261, 102)
        Me.NextButton.Margin = New System.Windows.Forms.Padding(0)
        Me.NextButton.Name = Localization.StringTable.Text6975()
        Me.NextButton.Size = New System.Drawing.Size(45, 48)
        Me.NextButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.NextButton.TabIndex = 8
        Me.NextButton.Text = Localization.StringTable.LazyString2055()
        Me.NextButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.NextButton.UseVisualStyleBackColor = False
        '
        'PageLabel
        '
        Me.PageLabel.AutoSize = True
        Me.PageLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageLabel.Location = New System.Drawing.Point(6, 131)
        Me.PageLabel.Name = Localization.StringTable.Text6976()
        Me.PageLabel.Size = New System.Drawing.Size(54, 14)
        Me.PageLabel.TabIndex = 367
        Me.PageLabel.Text = Localization.StringTable.Text6959()
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.Location = New System.Drawing.Point(6, 16)
        Me.CountLabel.Name = Localization.StringTable.Text6977()
        Me.CountLabel.Size = New System.Drawing.Size(61, 14)
        Me.CountLabel.TabIndex = 355
        Me.CountLabel.Text = Localization.StringTable.Text6943()
        '
        'PayeeBox
        '
        Me.PayeeBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PayeeBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.PayeeBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PayeeBox.AllowHelp = False
        Me.PayeeBox.AllowsNegative = False
        Me.PayeeBox.AllowsSpaces = True
        Me.PayeeBox.AllowType = False
        Me.PayeeBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.PayeeBox.BackColor = System.Drawing.Color.White
        Me.PayeeBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PayeeBox.CharCase = False
        Me.PayeeBox.conStr = Nothing
        Me.PayeeBox.DecimalsPlaces = CType(3, Short)
        Me.PayeeBox.EnableHelpButton = False
        Me.PayeeBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayeeBox.ForeColor = System.Drawing.Color.Black
        Me.PayeeBox.HasParentCntrl = True
        Me.PayeeBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.PayeeBox.HelpImage = Nothing
        Me.PayeeBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.PayeeBox.InActiveBackColor = System.Drawing.Color.White
        Me.PayeeBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.PayeeBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PayeeBox.Location = New System.Drawing.Point(69, 128)
        Me.PayeeBox.MaxValue = 999999999999999.0R
        Me.PayeeBox.MinValue = 0.0R
        Me.PayeeBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.PayeeBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.PayeeBox.Name = Localization.StringTable.Text6978()
        Me.PayeeBox.OpenHelpUp = False
        Me.PayeeBox.PinCode = False
        Me.PayeeBox.Size = New System.Drawing.Size(81, 21)
        Me.PayeeBox.TabIndex = 6
        Me.PayeeBox.TableName = Localization.StringTable.EmptyText()
        Me.PayeeBox.Text = Localization.StringTable.DefaultValueText()
        Me.PayeeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AccountBox
        '
        Me.AccountBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AccountBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.AccountBox.ActiveForeColor = System.Drawing.Color.Black
        Me.AccountBox.AllowHelp = False
        Me.AccountBox.AllowsNegative = False
        Me.AccountBox.AllowsSpaces = True
        Me.AccountBox.AllowType = False
        Me.AccountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.AccountBox.CharCase = True
        Me.AccountBox.conStr = Nothing
        Me.AccountBox.DecimalsPlaces = CType(0, Short)
        Me.AccountBox.EnableHelpButton = False
        Me.AccountBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountBox.ForeColor = System.Drawing.Color.Black
        Me.AccountBox.HasParentCntrl = True
        Me.AccountBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.AccountBox.HelpImage = Nothing
        Me.AccountBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.AccountBox.InActiveBackColor = System.Drawing.Color.White
        Me.AccountBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.AccountBox.InActiveForeColor = System.Drawing.Color.Black
        Me.AccountBox.Location = New System.Drawing.Point(69, 105)
        Me.AccountBox.MaxValue = 999999999999999.0R
        Me.AccountBox.MinValue = 0.0R
        Me.AccountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.AccountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.AccountBox.Name = Localization.StringTable.Text6979()
        Me.AccountBox.OpenHelpUp = False
        Me.AccountBox.PinCode = False
        Me.AccountBox.Size = New System.Drawing.Size(183, 21)
        Me.AccountBox.TabIndex = 5
        Me.AccountBox.TableName = Localization.StringTable.EmptyText()
        '
        'ReferenceBox
        '
        Me.ReferenceBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ReferenceBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.ReferenceBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceBox.AllowHelp = False
        Me.ReferenceBox.AllowsNegative = False
        Me.ReferenceBox.AllowsSpaces = True
        Me.ReferenceBox.AllowType = False
        Me.ReferenceBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.ReferenceBox.BackColor = System.Drawing.Color.White
        Me.ReferenceBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ReferenceBox.CharCase = False
        Me.ReferenceBox.conStr = Nothing
        Me.ReferenceBox.DecimalsPlaces = CType(3, Short)
        Me.ReferenceBox.EnableHelpButton = False
        Me.ReferenceBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceBox.ForeColor = System.Drawing.Color.Black
        Me.ReferenceBox.HasParentCntrl = True
        Me.ReferenceBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.ReferenceBox.HelpImage = Nothing
        Me.ReferenceBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.ReferenceBox.InActiveBackColor = System.Drawing.Color.White
        Me.ReferenceBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.ReferenceBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceBox.Location = New System.Drawing.Point(69, 36)
        Me.ReferenceBox.MaxValue = 999999999999999.0R
        Me.ReferenceBox.MinValue = 0.0R
        Me.ReferenceBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.ReferenceBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.ReferenceBox.Name = Localization.StringTable.Text6980()
        Me.ReferenceBox.OpenHelpUp = False
        Me.ReferenceBox.PinCode = False
        Me.ReferenceBox.Size = New System.Drawing.Size(81, 21)
        Me.ReferenceBox.TabIndex = 2
        Me.ReferenceBox.TableName = Localization.StringTable.EmptyText()
        Me.ReferenceBox.Text = Localization.StringTable.DefaultValueText()
        Me.ReferenceBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSize = True
        Me.ReferenceLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceLabel.Location = New System.Drawing.Point(6, 108)
        Me.ReferenceLabel.Name = Localization.StringTable.Text6981()
        Me.ReferenceLabel.Size = New System.Drawing.Size(37, 14)
        Me.ReferenceLabel.TabIndex = 365
        Me.ReferenceLabel.Text = Localization.StringTable.Text6956()
        '
        'AccountLabel
        '
        Me.AccountLabel.AutoSize = True
        Me.AccountLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountLabel.Location = New System.Drawing.Point(6, 39)
        Me.AccountLabel.Name = Localization.StringTable.Text6982()
        Me.AccountLabel.Size = New System.Drawing.Size(47, 14)
        Me.AccountLabel.TabIndex = 357
        Me.AccountLabel.Text = Localization.StringTable.CachedText6067()
        '
        'AmountBox
        '
        Me.AmountBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AmountBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.AmountBox.ActiveForeColor = System.Drawing.Color.Black
        Me.AmountBox.AllowHelp = False
        Me.AmountBox.AllowsNegative = False
        Me.AmountBox.AllowsSpaces = True
        Me.AmountBox.AllowType = False
        Me.AmountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.AmountBox.CharCase = True
        Me.AmountBox.conStr = Nothing
        Me.AmountBox.DecimalsPlaces = CType(0, Short)
        Me.AmountBox.EnableHelpButton = False
        Me.AmountBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox.ForeColor = System.Drawing.Color.Black
        Me.AmountBox.HasParentCntrl = True
        Me.AmountBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.AmountBox.HelpImage = Nothing
        Me.AmountBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.AmountBox.InActiveBackColor = System.Drawing.Color.White
        Me.AmountBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.AmountBox.InActiveForeColor = System.Drawing.Color.Black
        Me.AmountBox.Location = New System.Drawing.Point(69, 82)
        Me.AmountBox.MaxValue = 999999999999999.0R
        Me.AmountBox.MinValue = 0.0R
        Me.AmountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.AmountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.AmountBox.Name = Localization.StringTable.Text6983()
        Me.AmountBox.OpenHelpUp = False
        Me.AmountBox.PinCode = False
        Me.AmountBox.Size = New System.Drawing.Size(183, 21)
        Me.AmountBox.TabIndex = 4
        Me.AmountBox.TableName = Localization.StringTable.EmptyText()
        '
        'AmountLabel
        '
        Me.AmountLabel.AutoSize = True
        Me.AmountLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountLabel.Location = New System.Drawing.Point(6, 62)
        Me.AmountLabel.Name = Localization.StringTable.Text6984()
        Me.AmountLabel.Size = New System.Drawing.Size(37, 14)
        Me.AmountLabel.TabIndex = 361
        Me.AmountLabel.Text = Localization.StringTable.Text6950()
        '
        'DueLabel
        '
        Me.DueLabel.AutoSize = True
        Me.DueLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DueLabel.Location = New System.Drawing.Point(6, 85)
        Me.DueLabel.Name = Localization.StringTable.Text6985()
        Me.DueLabel.Size = New System.Drawing.Size(37, 14)
        Me.DueLabel.TabIndex = 363
        Me.DueLabel.Text = Localization.StringTable.Text6953()
        '
        'DueBox
        '
        Me.DueBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.DueBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.DueBox.ActiveForeColor = System.Drawing.Color.Black
        Me.DueBox.AllowHelp = False
        Me.DueBox.AllowsNegative = False
        Me.DueBox.AllowsSpaces = True
        Me.DueBox.AllowType = False
        Me.DueBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.DueBox.CharCase = True
        Me.DueBox.conStr = Nothing
        Me.DueBox.DecimalsPlaces = CType(0, Short)
        Me.DueBox.EnableHelpButton = False
        Me.DueBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DueBox.ForeColor = System.Drawing.Color.Black
        Me.DueBox.HasParentCntrl = True
        Me.DueBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.DueBox.HelpImage = Nothing
        Me.DueBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.DueBox.InActiveBackColor = System.Drawing.Color.White
        Me.DueBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.DueBox.InActiveForeColor = System.Drawing.Color.Black
        Me.DueBox.Location = New System.Drawing.Point(69, 59)
        Me.DueBox.MaxValue = 999999999999999.0R
        Me.DueBox.MinValue = 0.0R
        Me.DueBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.DueBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.DueBox.Name = Localization.StringTable.Text6986()
        Me.DueBox.OpenHelpUp = False
        Me.DueBox.PinCode = False
        Me.DueBox.Size = New System.Drawing.Size(183, 21)
        Me.DueBox.TabIndex = 3
        Me.DueBox.TableName = Localization.StringTable.EmptyText()
        '
        'HelpBox
        '
        Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.AllowHelp = False
        Me.HelpBox.AllowsNegative = False
        Me.HelpBox.AllowsSpaces = True
        Me.HelpBox.AllowType = False
        Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.HelpBox.BackColor = System.Drawing.Color.White
        Me.HelpBox.BlankRowAdd = False
        Me.HelpBox.CharCase = True
        Me.HelpBox.ChkAll = Nothing
        Me.HelpBox.conStr = Nothing
        Me.HelpBox.DbCondition = Localization.StringTable.EmptyText()
        Me.HelpBox.DbFieldNames = New String() {Localization.StringTable.Text6942(), Localization.StringTable.Text6945(), Localization.StringTable.GetString4654(), Localization.StringTable.Text6952(), Localization.StringTable.Text6955(), Localization.StringTable.Text6958(), Localization.StringTable.Text6987(), Localization.StringTable.CachedText1355(), Localization.StringTable.IdField()}
        Me.HelpBox.DbFieldWidth = New Integer() {100, 60, 100, 100, 100, 70, 1, 1, 1}
        Me.HelpBox.DbGridHeadText = New String() {Localization.StringTable.Text6943(), Localization.StringTable.CachedText6067(), Localization.StringTable.GetString4654(), Localization.StringTable.Text6952(), Localization.StringTable.Text6955(), Localization.StringTable.Text6958(), Localization.StringTable.Text6987(), Localization.StringTable.CachedText1355(), Localization.StringTable.IdField()}
        Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpBox.DbSourceFile = Localization.StringTable.ItemDataFile()
        Me.HelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.HelpBox.DbTableName = Localization.StringTable.Text6931()
        Me.HelpBox.DecimalsPlaces = CType(0, Short)
        Me.HelpBox.EnableHelpButton = False
        Me.HelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.Black
        Me.HelpBox.GrdHlp = Nothing
        Me.HelpBox.GridAllowSorted = True
        Me.HelpBox.HasParentCntrl = True
        Me.HelpBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HelpBox.HelpImage = Nothing
        Me.HelpBox.HelpKeyField = Localization.StringTable.IdField()
        Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.Location = New System.Drawing.Point(69, 13)
        Me.HelpBox.MaxValue = 999999999999999.0R
        Me.HelpBox.MinValue = 0.0R
        Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.HelpBox.Name = Localization.StringTable.Text6988()
        Me.HelpBox.OpenHelpUp = False
        Me.HelpBox.PinCode = False
        Me.HelpBox.ReadOnly = True
        Me.HelpBox.Size = New System.Drawing.Size(216, 21)
        Me.HelpBox.TabIndex = 1
        Me.HelpBox.TableName = Localization.StringTable.EmptyText()
        Me.HelpBox.TxtSearch = Nothing
        Me.HelpBox.Visible = False
        '
        'NotesBox
        '
        Me.NotesBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.NotesBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.NotesBox.ActiveForeColor = System.Drawing.Color.Black
        Me.NotesBox.AllowHelp = False
        Me.NotesBox.AllowsNegative = False
        Me.NotesBox.AllowsSpaces = True
        Me.NotesBox.AllowType = False
        Me.NotesBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.NotesBox.CharCase = True
        Me.NotesBox.conStr = Nothing
        Me.NotesBox.DecimalsPlaces = CType(0, Short)
        Me.NotesBox.EnableHelpButton = False
        Me.NotesBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesBox.ForeColor = System.Drawing.Color.Black
        Me.NotesBox.HasParentCntrl = True
        Me.NotesBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.NotesBox.HelpImage = Nothing
        Me.NotesBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.NotesBox.InActiveBackColor = System.Drawing.Color.White
        Me.NotesBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!)
        Me.NotesBox.InActiveForeColor = System.Drawing.Color.Black
        Me.NotesBox.Location = New System.Drawing.Point(69, 13)
        Me.NotesBox.MaxValue = 999999999999999.0R
        Me.NotesBox.MinValue = 0.0R
        Me.NotesBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.NotesBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.NotesBox.Name = Localization.StringTable.Text6989()
        Me.NotesBox.OpenHelpUp = False
        Me.NotesBox.PinCode = False
        Me.NotesBox.Size = New System.Drawing.Size(158, 21)
        Me.NotesBox.TabIndex = 1
        Me.NotesBox.TableName = Localization.StringTable.EmptyText()
        '
        'GetTxtGroup
        '
        Me.GetTxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GetTxtGroup.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.GetTxtGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.GetTxtGroup.AllowHelp = False
        Me.GetTxtGroup.AllowsNegative = False
        Me.GetTxtGroup.AllowsSpaces = True
        Me.GetTxtGroup.AllowType = False
        Me.GetTxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.GetTxtGroup.BackColor = System.Drawing.Color.White
        Me.GetTxtGroup.BlankRowAdd = True
        Me.GetTxtGroup.CharCase = True
        Me.GetTxtGroup.ChkAll = Nothing
        Me.GetTxtGroup.conStr = Nothing
        Me.GetTxtGroup.DbCondition = Localization.StringTable.EmptyText()
        Me.GetTxtGroup.DbFieldNames = New String() {Localization.StringTable.CachedText6064(), Localization.StringTable.LookupField2(), Localization.StringTable.GetStringSlot2502(), Localization.StringTable.IdField()}
        Me.GetTxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.GetTxtGroup.DbGridHeadText = New String() {Localization.StringTable.CachedText6224(), Localization.StringTable.CachedText6225(), Localization.StringTable.GetText3566(), Localization.StringTable.IdHeader()}
        Me.GetTxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.GetTxtGroup.DbSourceFile = Localization.StringTable.LookupDataFile()
        Me.GetTxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SqlServer
        Me.GetTxtGroup.DbTableName = Localization.StringTable.CachedText6226()
        Me.GetTxtGroup.DecimalsPlaces = CType(0, Short)
        Me.GetTxtGroup.EnableHelpButton = False
        Me.GetTxtGroup.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTxtGroup.ForeColor = System.Drawing.Color.Black
        Me.GetTxtGroup.GrdHlp = Nothing
        Me.GetTxtGroup.GridAllowSorted = True
        Me.GetTxtGroup.HasParentCntrl = True
        Me.GetTxtGroup.HelpFieldName = Localization.StringTable.EmptyText()
        Me.GetTxtGroup.HelpImage = Nothing
        Me.GetTxtGroup.HelpKeyField = Localization.StringTable.EmptyText()
        Me.GetTxtGroup.InActiveBackColor = System.Drawing.Color.White
        Me.GetTxtGroup.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontName2(), 9.0!)
        Me.GetTxtGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.GetTxtGroup.Location = New System.Drawing.Point(184, 58)
        Me.GetTxtGroup.MaxValue = 999999999999999.0R
        Me.GetTxtGroup.MinValue = 0.0R
        Me.GetTxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.GetTxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.GetTxtGroup.Name = Localization.StringTable.CachedText6227()
        Me.GetTxtGroup.OpenHelpUp = True
        Me.GetTxtGroup.PinCode = False
        Me.GetTxtGroup.ReadOnly = True
        Me.GetTxtGroup.Size = New System.Drawing.Size(499, 21)
        Me.GetTxtGroup.TabIndex = 1
        Me.GetTxtGroup.TableName = Localization.StringTable.EmptyText()
        Me.GetTxtGroup.TxtSearch = Nothing
        Me.GetTxtGroup.Visible = False
        '
        'GetLblGroup
        '
        Me.GetLblGroup.AutoSize = True
        Me.GetLblGroup.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLblGroup.Location = New System.Drawing.Point(94, 61)
        Me.GetLblGroup.Name = Localization.StringTable.CachedText6228()
        Me.GetLblGroup.Size = New System.Drawing.Size(81, 15)
        Me.GetLblGroup.TabIndex = 679
        Me.GetLblGroup.Text = Localization.StringTable.CachedText6229()
        Me.GetLblGroup.Visible = False
        '
        'DataEntryForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.EntryPanel)
        Me.Controls.Add(Me.ItemsPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LazyString21374()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ItemsPanel.ResumeLayout(False)
        Me.ItemsPanel.PerformLayout()
        CType(Me.EntryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.DetailsPanel.ResumeLayout(False)
        Me.DetailsPanel.PerformLayout()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ItemsPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton2 As System.Windows.Forms.Button
    Friend WithEvents GetLblTotAmt As System.Windows.Forms.Label
    Friend WithEvents GetLbl155 As System.Windows.Forms.Label
    Friend WithEvents GetLblGCount As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EntryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameLabel2 As System.Windows.Forms.Label
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents GetLbl1 As System.Windows.Forms.Label
    Friend WithEvents EntryPanel As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents EndDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents GetTxtCh3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetLblCh3 As System.Windows.Forms.Label
    Friend WithEvents GetLblCh2 As System.Windows.Forms.Label
    Friend WithEvents CloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents RateTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TaxTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DiscountTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ShippingTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NotesTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RemarksTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SupplierTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ContactTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LocationTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel2 As System.Windows.Forms.Label
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents QuantityTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpLabel As System.Windows.Forms.Label
    Friend WithEvents EntryDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DescriptionTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpBox2 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents OptionYesButton As System.Windows.Forms.RadioButton
    Friend WithEvents OptionNoButton As System.Windows.Forms.RadioButton
    Friend WithEvents GetTxtCh2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents SaveButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SaveStatusLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents DetailsLabel As System.Windows.Forms.Label
    Friend WithEvents SearchBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents CancelButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RemarksBox As System.Windows.Forms.TextBox
    Friend WithEvents PrintButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ItemsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpiryColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddButton2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents StartDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents NextButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PageLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents PayeeBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AccountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents AccountLabel As System.Windows.Forms.Label
    Friend WithEvents AmountBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents DueLabel As System.Windows.Forms.Label
    Friend WithEvents DueBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents NotesBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GetTxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents GetLblGroup As System.Windows.Forms.Label

End Class
End Namespace
