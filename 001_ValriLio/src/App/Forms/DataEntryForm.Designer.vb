Imports Localization

Namespace App.Forms
Partial Class DataEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GridPanel = New PanelGridList()
        Me.lblBhav = New System.Windows.Forms.Label()
        Me.chkStopHalt = New System.Windows.Forms.CheckBox()
        Me.CmbRef_Al = New System.Windows.Forms.ComboBox()
        Me.lblRefAl = New System.Windows.Forms.Label()
        Me.btnDEL = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtCompanyName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ToolbarPanel = New System.Windows.Forms.Panel()
        Me.IncomingRadio = New System.Windows.Forms.RadioButton()
        Me.OutgoingRadio = New System.Windows.Forms.RadioButton()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.DetailsPanel = New System.Windows.Forms.Panel()
        Me.LblWhRMrk = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.SummaryGrid = New System.Windows.Forms.DataGridView()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrmnlETyp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemGrid = New System.Windows.Forms.DataGridView()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tc_Nmd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TcERMrk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GncNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EftFlg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankCashCd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.SearchHintLabel = New System.Windows.Forms.Label()
        Me.FilterBox = New System.Windows.Forms.TextBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.SupplierLabel = New System.Windows.Forms.Label()
        Me.ReferenceLabel = New System.Windows.Forms.Label()
        Me.QuantityLabel = New System.Windows.Forms.Label()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.TotalValueLabel = New System.Windows.Forms.Label()
        Me.DatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.ClearButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DiscountLabel = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.PrintButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TaxLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ExportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.GrpLst = New PanelGridList()
        Me.lblGrpLs = New System.Windows.Forms.Label()
        Me.CmbMnuTyp = New System.Windows.Forms.ComboBox()
        Me.BtnUp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtFind = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.DGridTrmnl = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cntr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.city = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblListTitle = New System.Windows.Forms.Label()
        Me.GridPanel.SuspendLayout()
        Me.ToolbarPanel.SuspendLayout()
        Me.DetailsPanel.SuspendLayout()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterPanel.SuspendLayout()
        Me.GrpLst.SuspendLayout()
        CType(Me.DGridTrmnl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StatusLabel.Location = New System.Drawing.Point(0, 0)
        Me.StatusLabel.Name = StringTable.HeaderLabelName
        Me.StatusLabel.Size = New System.Drawing.Size(800, 30)
        Me.StatusLabel.TabIndex = 96
        Me.StatusLabel.Text = StringTable.LookupString28548
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.White
        Me.SaveButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton.FlatAppearance.BorderSize = 0
        Me.SaveButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Red
        Me.SaveButton.Location = New System.Drawing.Point(770, 3)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton.Name = StringTable.CloseBoxName
        Me.SaveButton.Size = New System.Drawing.Size(26, 26)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Closebox
        Me.SaveButton.TabIndex = 100
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = StringTable.CloseBoxText
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.Controls.Add(Me.lblBhav)
        Me.GridPanel.Controls.Add(Me.chkStopHalt)
        Me.GridPanel.Controls.Add(Me.CmbRef_Al)
        Me.GridPanel.Controls.Add(Me.lblRefAl)
        Me.GridPanel.Controls.Add(Me.btnDEL)
        Me.GridPanel.Controls.Add(Me.TxtCompanyName)
        Me.GridPanel.Controls.Add(Me.ToolbarPanel)
        Me.GridPanel.Controls.Add(Me.CancelButton)
        Me.GridPanel.Controls.Add(Me.TotalLabel)
        Me.GridPanel.Controls.Add(Me.DetailsPanel)
        Me.GridPanel.DbFieldNames = Nothing
        Me.GridPanel.DbPassword = StringTable.EmptyText
        Me.GridPanel.DbSourceFile = StringTable.GetStringSlot2676
        Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.GridPanel.DbTableName = StringTable.EmptyText
        Me.GridPanel.DesignChngOn = False
        Me.GridPanel.Location = New System.Drawing.Point(4, 33)
        Me.GridPanel.Name = StringTable.LookupString28549
        Me.GridPanel.SetDbFldToQry = False
        Me.GridPanel.Size = New System.Drawing.Size(796, 484)
        Me.GridPanel.TabIndex = 101
        '
        'lblBhav
        '
        Me.lblBhav.AutoSize = True
        Me.lblBhav.BackColor = System.Drawing.Color.White
        Me.lblBhav.Font = New System.Drawing.Font(StringTable.DefaultFontName, 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBhav.Location = New System.Drawing.Point(595, 5)
        Me.lblBhav.Name = StringTable.LookupString28550
        Me.lblBhav.Size = New System.Drawing.Size(89, 12)
        Me.lblBhav.TabIndex = 521
        Me.lblBhav.Text = StringTable.LookupString28551
        '
        'chkStopHalt
        '
        Me.chkStopHalt.AutoSize = True
        Me.chkStopHalt.Location = New System.Drawing.Point(273, 10)
        Me.chkStopHalt.Name = StringTable.LookupString28552
        Me.chkStopHalt.Size = New System.Drawing.Size(121, 17)
        Me.chkStopHalt.TabIndex = 520
        Me.chkStopHalt.Text = StringTable.LookupString28553
        Me.chkStopHalt.UseVisualStyleBackColor = True
        Me.chkStopHalt.Visible = False
        '
        'CmbRef_Al
        '
        Me.CmbRef_Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRef_Al.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRef_Al.FormattingEnabled = True
        Me.CmbRef_Al.Items.AddRange(New Object() {StringTable.CachedString485, StringTable.CachedString486, StringTable.CachedString487, StringTable.CachedString488, StringTable.CachedString489, StringTable.CachedString490, StringTable.CachedString491, StringTable.CachedText6017, StringTable.CachedText6018, StringTable.CachedText6019})
        Me.CmbRef_Al.Location = New System.Drawing.Point(70, 7)
        Me.CmbRef_Al.Name = StringTable.CachedText6020
        Me.CmbRef_Al.Size = New System.Drawing.Size(66, 23)
        Me.CmbRef_Al.TabIndex = 431
        Me.CmbRef_Al.TabStop = False
        Me.CmbRef_Al.Visible = False
        '
        'lblRefAl
        '
        Me.lblRefAl.AutoSize = True
        Me.lblRefAl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRefAl.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefAl.Location = New System.Drawing.Point(5, 11)
        Me.lblRefAl.Name = StringTable.LookupString28554
        Me.lblRefAl.Size = New System.Drawing.Size(54, 15)
        Me.lblRefAl.TabIndex = 432
        Me.lblRefAl.Text = StringTable.LookupString28555
        Me.lblRefAl.Visible = False
        '
        'btnDEL
        '
        Me.btnDEL.BackColor = System.Drawing.Color.White
        Me.btnDEL.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnDEL.FlatAppearance.BorderSize = 2
        Me.btnDEL.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDEL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDEL.ImageKey = StringTable.ButtonImageKey
        Me.btnDEL.Location = New System.Drawing.Point(404, 34)
        Me.btnDEL.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDEL.Name = StringTable.CachedString533
        Me.btnDEL.Size = New System.Drawing.Size(36, 21)
        Me.btnDEL.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Closebox
        Me.btnDEL.TabIndex = 519
        Me.btnDEL.TabStop = False
        Me.btnDEL.Text = StringTable.CachedString534
        Me.btnDEL.UseVisualStyleBackColor = False
        '
        'TxtCompanyName
        '
        Me.TxtCompanyName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCompanyName.ActiveFont = New System.Drawing.Font(StringTable.AltFontName, 9.0!)
        Me.TxtCompanyName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCompanyName.AllowHelp = False
        Me.TxtCompanyName.AllowsNegative = False
        Me.TxtCompanyName.AllowsSpaces = True
        Me.TxtCompanyName.AllowType = False
        Me.TxtCompanyName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtCompanyName.BackColor = System.Drawing.Color.White
        Me.TxtCompanyName.CharCase = True
        Me.TxtCompanyName.conStr = Nothing
        Me.TxtCompanyName.DecimalsPlaces = CType(0, Short)
        Me.TxtCompanyName.EnableHelpButton = False
        Me.TxtCompanyName.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompanyName.ForeColor = System.Drawing.Color.Black
        Me.TxtCompanyName.HasParentCntrl = True
        Me.TxtCompanyName.HelpFieldName = StringTable.EmptyText
        Me.TxtCompanyName.HelpImage = Nothing
        Me.TxtCompanyName.HelpKeyField = StringTable.EmptyText
        Me.TxtCompanyName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCompanyName.InActiveFont = New System.Drawing.Font(StringTable.AltFontName, 9.0!)
        Me.TxtCompanyName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCompanyName.Location = New System.Drawing.Point(70, 34)
        Me.TxtCompanyName.MaxValue = 999999999999999.0R
        Me.TxtCompanyName.MinValue = 0.0R
        Me.TxtCompanyName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Hdn
        Me.TxtCompanyName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.BLK
        Me.TxtCompanyName.Name = StringTable.LookupString28556
        Me.TxtCompanyName.OpenHelpUp = False
        Me.TxtCompanyName.PinCode = False
        Me.TxtCompanyName.ReadOnly = True
        Me.TxtCompanyName.Size = New System.Drawing.Size(330, 20)
        Me.TxtCompanyName.TabIndex = 518
        Me.TxtCompanyName.TableName = StringTable.EmptyText
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.Controls.Add(Me.IncomingRadio)
        Me.ToolbarPanel.Controls.Add(Me.OutgoingRadio)
        Me.ToolbarPanel.Location = New System.Drawing.Point(706, 5)
        Me.ToolbarPanel.Name = StringTable.ToolbarPanelName
        Me.ToolbarPanel.Size = New System.Drawing.Size(86, 50)
        Me.ToolbarPanel.TabIndex = 4
        '
        'IncomingRadio
        '
        Me.IncomingRadio.AutoSize = True
        Me.IncomingRadio.Checked = True
        Me.IncomingRadio.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncomingRadio.Location = New System.Drawing.Point(5, 4)
        Me.IncomingRadio.Name = StringTable.LookupString28557
        Me.IncomingRadio.Size = New System.Drawing.Size(80, 19)
        Me.IncomingRadio.TabIndex = 1
        Me.IncomingRadio.TabStop = True
        Me.IncomingRadio.Text = StringTable.LookupString28558
        Me.IncomingRadio.UseVisualStyleBackColor = True
        '
        'OutgoingRadio
        '
        Me.OutgoingRadio.AutoSize = True
        Me.OutgoingRadio.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutgoingRadio.Location = New System.Drawing.Point(5, 26)
        Me.OutgoingRadio.Name = StringTable.LookupString28559
        Me.OutgoingRadio.Size = New System.Drawing.Size(75, 19)
        Me.OutgoingRadio.TabIndex = 2
        Me.OutgoingRadio.TabStop = True
        Me.OutgoingRadio.Text = StringTable.LookupString28560
        Me.OutgoingRadio.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton.Location = New System.Drawing.Point(444, 33)
        Me.CancelButton.Name = StringTable.CachedString695
        Me.CancelButton.Size = New System.Drawing.Size(107, 23)
        Me.CancelButton.TabIndex = 2
        Me.CancelButton.Text = StringTable.LookupString18715
        Me.CancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Font = New System.Drawing.Font(StringTable.AltFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(5, 35)
        Me.TotalLabel.Name = StringTable.CachedString697
        Me.TotalLabel.Size = New System.Drawing.Size(60, 15)
        Me.TotalLabel.TabIndex = 2
        Me.TotalLabel.Text = StringTable.LookupString28561
        '
        'DetailsPanel
        '
        Me.DetailsPanel.Controls.Add(Me.LblWhRMrk)
        Me.DetailsPanel.Controls.Add(Me.DateLabel)
        Me.DetailsPanel.Controls.Add(Me.CodeLabel)
        Me.DetailsPanel.Controls.Add(Me.SummaryGrid)
        Me.DetailsPanel.Controls.Add(Me.ItemGrid)
        Me.DetailsPanel.Controls.Add(Me.FooterPanel)
        Me.DetailsPanel.Location = New System.Drawing.Point(0, 58)
        Me.DetailsPanel.Name = StringTable.CachedString689
        Me.DetailsPanel.Size = New System.Drawing.Size(796, 426)
        Me.DetailsPanel.TabIndex = 3
        Me.DetailsPanel.Visible = False
        '
        'LblWhRMrk
        '
        Me.LblWhRMrk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWhRMrk.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWhRMrk.Location = New System.Drawing.Point(327, 1)
        Me.LblWhRMrk.Name = StringTable.LookupString28562
        Me.LblWhRMrk.Size = New System.Drawing.Size(150, 17)
        Me.LblWhRMrk.TabIndex = 521
        Me.LblWhRMrk.Text = StringTable.LookupString28563
        Me.LblWhRMrk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWhRMrk.Visible = False
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DateLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateLabel.Location = New System.Drawing.Point(399, 0)
        Me.DateLabel.Name = StringTable.LookupString28564
        Me.DateLabel.Size = New System.Drawing.Size(390, 19)
        Me.DateLabel.TabIndex = 145
        Me.DateLabel.Text = StringTable.TextEntry17522
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CodeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CodeLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodeLabel.Location = New System.Drawing.Point(4, 0)
        Me.CodeLabel.Name = StringTable.LookupString28565
        Me.CodeLabel.Size = New System.Drawing.Size(390, 19)
        Me.CodeLabel.TabIndex = 144
        Me.CodeLabel.Text = StringTable.TextEntry17521
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SummaryGrid
        '
        Me.SummaryGrid.AllowUserToAddRows = False
        Me.SummaryGrid.AllowUserToResizeRows = False
        Me.SummaryGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.SummaryGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.SummaryGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SummaryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn, Me.CodeColumn, Me.QuantityColumn, Me.UnitColumn, Me.AmountColumn, Me.RateColumn, Me.TaxColumn, Me.TotalColumn, Me.NotesColumn, Me.TrmnlETyp})
        Me.SummaryGrid.Location = New System.Drawing.Point(398, 20)
        Me.SummaryGrid.MultiSelect = False
        Me.SummaryGrid.Name = StringTable.LookupString28566
        Me.SummaryGrid.RowHeadersVisible = False
        Me.SummaryGrid.RowHeadersWidth = 5
        Me.SummaryGrid.Size = New System.Drawing.Size(393, 320)
        Me.SummaryGrid.StandardTab = True
        Me.SummaryGrid.TabIndex = 142
        '
        'NameColumn
        '
        DataGridViewCellStyle1.Format = StringTable.CachedString721
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.NameColumn.HeaderText = StringTable.IdHeaderText
        Me.NameColumn.Name = StringTable.LookupString28567
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Width = 65
        '
        'CodeColumn
        '
        Me.CodeColumn.HeaderText = StringTable.GetString942
        Me.CodeColumn.Name = StringTable.LookupString28568
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.Width = 210
        '
        'QuantityColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.QuantityColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.QuantityColumn.HeaderText = StringTable.QuantityHeaderText
        Me.QuantityColumn.Name = StringTable.LookupString28569
        Me.QuantityColumn.ReadOnly = True
        '
        'UnitColumn
        '
        Me.UnitColumn.HeaderText = StringTable.LookupString28570
        Me.UnitColumn.Name = StringTable.LookupString28571
        Me.UnitColumn.ReadOnly = True
        Me.UnitColumn.Visible = False
        Me.UnitColumn.Width = 50
        '
        'AmountColumn
        '
        Me.AmountColumn.DataPropertyName = StringTable.LookupString28572
        Me.AmountColumn.HeaderText = StringTable.AmountHeaderText
        Me.AmountColumn.Name = StringTable.LookupString28573
        Me.AmountColumn.ReadOnly = True
        Me.AmountColumn.Visible = False
        '
        'RateColumn
        '
        Me.RateColumn.HeaderText = StringTable.GetString14502
        Me.RateColumn.Name = StringTable.LookupString28574
        Me.RateColumn.ReadOnly = True
        Me.RateColumn.Visible = False
        '
        'TaxColumn
        '
        Me.TaxColumn.HeaderText = StringTable.TaxHeaderText
        Me.TaxColumn.Name = StringTable.LookupString28575
        Me.TaxColumn.ReadOnly = True
        Me.TaxColumn.Visible = False
        Me.TaxColumn.Width = 200
        '
        'TotalColumn
        '
        Me.TotalColumn.HeaderText = StringTable.LookupString28576
        Me.TotalColumn.Name = StringTable.LookupString28577
        Me.TotalColumn.ReadOnly = True
        Me.TotalColumn.Visible = False
        '
        'NotesColumn
        '
        Me.NotesColumn.HeaderText = StringTable.IdHeaderText
        Me.NotesColumn.Name = StringTable.LookupString28578
        Me.NotesColumn.ReadOnly = True
        Me.NotesColumn.Visible = False
        Me.NotesColumn.Width = 65
        '
        'TrmnlETyp
        '
        Me.TrmnlETyp.HeaderText = StringTable.LookupString28579
        Me.TrmnlETyp.Name = StringTable.LookupString28580
        Me.TrmnlETyp.ReadOnly = True
        Me.TrmnlETyp.Visible = False
        '
        'ItemGrid
        '
        Me.ItemGrid.AllowUserToAddRows = False
        Me.ItemGrid.AllowUserToResizeRows = False
        Me.ItemGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ItemGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.ItemGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ItemGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateColumn, Me.StatusColumn, Me.DescriptionColumn, Me.IdColumn, Me.Tc_Nmd, Me.TcERMrk, Me.GncNm, Me.EftFlg, Me.BankCashCd, Me.DataGridViewTextBoxColumn8})
        Me.ItemGrid.Location = New System.Drawing.Point(3, 20)
        Me.ItemGrid.MultiSelect = False
        Me.ItemGrid.Name = StringTable.LookupString28581
        Me.ItemGrid.RowHeadersVisible = False
        Me.ItemGrid.RowHeadersWidth = 5
        Me.ItemGrid.Size = New System.Drawing.Size(393, 320)
        Me.ItemGrid.StandardTab = True
        Me.ItemGrid.TabIndex = 141
        '
        'DateColumn
        '
        DataGridViewCellStyle3.Format = StringTable.CachedString721
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.DateColumn.HeaderText = StringTable.IdHeaderText
        Me.DateColumn.Name = StringTable.LookupString28582
        Me.DateColumn.ReadOnly = True
        Me.DateColumn.Width = 65
        '
        'StatusColumn
        '
        Me.StatusColumn.HeaderText = StringTable.GetString942
        Me.StatusColumn.Name = StringTable.LookupString28583
        Me.StatusColumn.ReadOnly = True
        Me.StatusColumn.Width = 210
        '
        'DescriptionColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DescriptionColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.DescriptionColumn.HeaderText = StringTable.QuantityHeaderText
        Me.DescriptionColumn.Name = StringTable.LookupString28584
        Me.DescriptionColumn.ReadOnly = True
        '
        'IdColumn
        '
        Me.IdColumn.HeaderText = StringTable.LookupString28570
        Me.IdColumn.Name = StringTable.LookupString28585
        Me.IdColumn.ReadOnly = True
        Me.IdColumn.Visible = False
        Me.IdColumn.Width = 50
        '
        'Tc_Nmd
        '
        Me.Tc_Nmd.DataPropertyName = StringTable.LookupString28586
        Me.Tc_Nmd.HeaderText = StringTable.AmountHeaderText
        Me.Tc_Nmd.Name = StringTable.LookupString28587
        Me.Tc_Nmd.ReadOnly = True
        Me.Tc_Nmd.Visible = False
        '
        'TcERMrk
        '
        Me.TcERMrk.HeaderText = StringTable.GetString14502
        Me.TcERMrk.Name = StringTable.LookupString28588
        Me.TcERMrk.ReadOnly = True
        Me.TcERMrk.Visible = False
        '
        'GncNm
        '
        Me.GncNm.HeaderText = StringTable.TaxHeaderText
        Me.GncNm.Name = StringTable.LookupString28589
        Me.GncNm.ReadOnly = True
        Me.GncNm.Visible = False
        Me.GncNm.Width = 200
        '
        'EftFlg
        '
        Me.EftFlg.HeaderText = StringTable.LookupString28576
        Me.EftFlg.Name = StringTable.LookupString28590
        Me.EftFlg.ReadOnly = True
        Me.EftFlg.Visible = False
        '
        'BankCashCd
        '
        Me.BankCashCd.HeaderText = StringTable.IdHeaderText
        Me.BankCashCd.Name = StringTable.LookupString28591
        Me.BankCashCd.ReadOnly = True
        Me.BankCashCd.Visible = False
        Me.BankCashCd.Width = 65
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = StringTable.LookupString28592
        Me.DataGridViewTextBoxColumn8.Name = StringTable.LookupString28593
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.Label138)
        Me.FooterPanel.Controls.Add(Me.RefreshButton)
        Me.FooterPanel.Controls.Add(Me.SearchLabel)
        Me.FooterPanel.Controls.Add(Me.SearchBox)
        Me.FooterPanel.Controls.Add(Me.SearchHintLabel)
        Me.FooterPanel.Controls.Add(Me.FilterBox)
        Me.FooterPanel.Controls.Add(Me.BrowseButton)
        Me.FooterPanel.Controls.Add(Me.NoteLabel)
        Me.FooterPanel.Controls.Add(Me.DescriptionLabel)
        Me.FooterPanel.Controls.Add(Me.SupplierLabel)
        Me.FooterPanel.Controls.Add(Me.ReferenceLabel)
        Me.FooterPanel.Controls.Add(Me.QuantityLabel)
        Me.FooterPanel.Controls.Add(Me.PriceLabel)
        Me.FooterPanel.Controls.Add(Me.TotalValueLabel)
        Me.FooterPanel.Controls.Add(Me.DatePicker)
        Me.FooterPanel.Controls.Add(Me.ClearButton)
        Me.FooterPanel.Controls.Add(Me.DiscountLabel)
        Me.FooterPanel.Controls.Add(Me.ResetButton)
        Me.FooterPanel.Controls.Add(Me.PrintButton)
        Me.FooterPanel.Controls.Add(Me.TaxLabel)
        Me.FooterPanel.Controls.Add(Me.CloseButton)
        Me.FooterPanel.Controls.Add(Me.ExportButton)
        Me.FooterPanel.Controls.Add(Me.ApplyButton)
        Me.FooterPanel.Location = New System.Drawing.Point(2, 339)
        Me.FooterPanel.Name = StringTable.GetString807
        Me.FooterPanel.Size = New System.Drawing.Size(793, 87)
        Me.FooterPanel.TabIndex = 159
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label138.Font = New System.Drawing.Font(StringTable.AltFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(260, 54)
        Me.Label138.Name = StringTable.LookupString28594
        Me.Label138.Size = New System.Drawing.Size(94, 15)
        Me.Label138.TabIndex = 283
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.White
        Me.RefreshButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.Image = CType(resources.GetObject(StringTable.LookupString28595), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(359, 41)
        Me.RefreshButton.Name = StringTable.LookupString28596
        Me.RefreshButton.Size = New System.Drawing.Size(73, 42)
        Me.RefreshButton.TabIndex = 282
        Me.RefreshButton.Text = StringTable.LookupString28597
        Me.RefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.RefreshButton.UseVisualStyleBackColor = False
        Me.RefreshButton.Visible = False
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(398, 20)
        Me.SearchLabel.Name = StringTable.GetString831
        Me.SearchLabel.Size = New System.Drawing.Size(42, 14)
        Me.SearchLabel.TabIndex = 280
        Me.SearchLabel.Text = StringTable.GetString832
        '
        'SearchBox
        '
        Me.SearchBox.BackColor = System.Drawing.Color.Honeydew
        Me.SearchBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SearchBox.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBox.Location = New System.Drawing.Point(445, 21)
        Me.SearchBox.Name = StringTable.LookupString28598
        Me.SearchBox.Size = New System.Drawing.Size(97, 14)
        Me.SearchBox.TabIndex = 281
        '
        'SearchHintLabel
        '
        Me.SearchHintLabel.AutoSize = True
        Me.SearchHintLabel.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchHintLabel.Location = New System.Drawing.Point(4, 21)
        Me.SearchHintLabel.Name = StringTable.CachedString411
        Me.SearchHintLabel.Size = New System.Drawing.Size(42, 14)
        Me.SearchHintLabel.TabIndex = 278
        Me.SearchHintLabel.Text = StringTable.GetString832
        '
        'FilterBox
        '
        Me.FilterBox.BackColor = System.Drawing.Color.Honeydew
        Me.FilterBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FilterBox.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterBox.Location = New System.Drawing.Point(50, 21)
        Me.FilterBox.Name = StringTable.GetString830
        Me.FilterBox.Size = New System.Drawing.Size(97, 14)
        Me.FilterBox.TabIndex = 279
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.White
        Me.BrowseButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.Location = New System.Drawing.Point(506, 43)
        Me.BrowseButton.Name = StringTable.LookupString28599
        Me.BrowseButton.Size = New System.Drawing.Size(30, 23)
        Me.BrowseButton.TabIndex = 277
        Me.BrowseButton.Text = StringTable.LookupString15191
        Me.BrowseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BrowseButton.UseVisualStyleBackColor = False
        Me.BrowseButton.Visible = False
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.White
        Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteLabel.Font = New System.Drawing.Font(StringTable.TitleFontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.NoteLabel.Location = New System.Drawing.Point(396, 19)
        Me.NoteLabel.Name = StringTable.LookupString28600
        Me.NoteLabel.Size = New System.Drawing.Size(393, 18)
        Me.NoteLabel.TabIndex = 157
        Me.NoteLabel.Text = StringTable.LookupString28601
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Font = New System.Drawing.Font(StringTable.AltFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(66, 71)
        Me.DescriptionLabel.Name = StringTable.DecodedText3348
        Me.DescriptionLabel.Size = New System.Drawing.Size(44, 13)
        Me.DescriptionLabel.TabIndex = 155
        Me.DescriptionLabel.Text = StringTable.TaxHeaderText
        '
        'SupplierLabel
        '
        Me.SupplierLabel.Font = New System.Drawing.Font(StringTable.AltFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierLabel.Location = New System.Drawing.Point(66, 55)
        Me.SupplierLabel.Name = StringTable.LookupString28602
        Me.SupplierLabel.Size = New System.Drawing.Size(191, 13)
        Me.SupplierLabel.TabIndex = 154
        Me.SupplierLabel.Text = StringTable.LookupString28603
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSize = True
        Me.ReferenceLabel.Font = New System.Drawing.Font(StringTable.AltFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReferenceLabel.Location = New System.Drawing.Point(66, 39)
        Me.ReferenceLabel.Name = StringTable.ReferenceLabelName
        Me.ReferenceLabel.Size = New System.Drawing.Size(47, 13)
        Me.ReferenceLabel.TabIndex = 153
        Me.ReferenceLabel.Text = StringTable.GetString942
        '
        'QuantityLabel
        '
        Me.QuantityLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.QuantityLabel.Font = New System.Drawing.Font(StringTable.AltFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityLabel.Location = New System.Drawing.Point(1, 70)
        Me.QuantityLabel.Name = StringTable.QuantityLabelName
        Me.QuantityLabel.Size = New System.Drawing.Size(60, 15)
        Me.QuantityLabel.TabIndex = 152
        Me.QuantityLabel.Text = StringTable.TaxHeaderText
        '
        'PriceLabel
        '
        Me.PriceLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PriceLabel.Font = New System.Drawing.Font(StringTable.AltFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceLabel.Location = New System.Drawing.Point(1, 54)
        Me.PriceLabel.Name = StringTable.PriceLabelName
        Me.PriceLabel.Size = New System.Drawing.Size(60, 15)
        Me.PriceLabel.TabIndex = 151
        Me.PriceLabel.Text = StringTable.LookupString28603
        '
        'TotalValueLabel
        '
        Me.TotalValueLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TotalValueLabel.Font = New System.Drawing.Font(StringTable.AltFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalValueLabel.Location = New System.Drawing.Point(1, 38)
        Me.TotalValueLabel.Name = StringTable.CachedString606
        Me.TotalValueLabel.Size = New System.Drawing.Size(60, 15)
        Me.TotalValueLabel.TabIndex = 150
        Me.TotalValueLabel.Text = StringTable.GetString942
        '
        'DatePicker
        '
        Me.DatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DatePicker.ActiveFont = New System.Drawing.Font(StringTable.DateFontName, 9.0!)
        Me.DatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.DatePicker.AllowBlank = True
        Me.DatePicker.CalOnUp = False
        Me.DatePicker.calVisible = True
        Me.DatePicker.Font = New System.Drawing.Font(StringTable.AltFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatePicker.ForeColor = System.Drawing.Color.Black
        Me.DatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.DatePicker.InActiveFont = New System.Drawing.Font(StringTable.DateFontName, 9.0!)
        Me.DatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.DatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DatePicker.Location = New System.Drawing.Point(436, 44)
        Me.DatePicker.Mask = StringTable.DateMask
        Me.DatePicker.MaxDate = New Date(CType(0, Long))
        Me.DatePicker.MinDate = New Date(CType(0, Long))
        Me.DatePicker.Name = StringTable.CachedString613
        Me.DatePicker.ShowCalButton = True
        Me.DatePicker.Size = New System.Drawing.Size(65, 21)
        Me.DatePicker.TabIndex = 149
        Me.DatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DatePicker.ToolTipText = StringTable.DateToolTipText
        Me.DatePicker.ValidatingType = GetType(Date)
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.Color.White
        Me.ClearButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClearButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ClearButton.FlatAppearance.BorderSize = 2
        Me.ClearButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClearButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ClearButton.ImageKey = StringTable.ButtonImageKey
        Me.ClearButton.Location = New System.Drawing.Point(741, 41)
        Me.ClearButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearButton.Name = StringTable.CachedString596
        Me.ClearButton.Size = New System.Drawing.Size(48, 42)
        Me.ClearButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Closebox
        Me.ClearButton.TabIndex = 143
        Me.ClearButton.Text = StringTable.CachedString28057
        Me.ClearButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ClearButton.UseVisualStyleBackColor = False
        '
        'DiscountLabel
        '
        Me.DiscountLabel.BackColor = System.Drawing.Color.White
        Me.DiscountLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DiscountLabel.Font = New System.Drawing.Font(StringTable.TitleFontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DiscountLabel.Location = New System.Drawing.Point(396, 2)
        Me.DiscountLabel.Name = StringTable.LookupString28604
        Me.DiscountLabel.Size = New System.Drawing.Size(393, 18)
        Me.DiscountLabel.TabIndex = 156
        Me.DiscountLabel.Text = StringTable.LookupString28605
        Me.DiscountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.White
        Me.ResetButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.Image = CType(resources.GetObject(StringTable.GetText15655), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(668, 41)
        Me.ResetButton.Name = StringTable.GetText15656
        Me.ResetButton.Size = New System.Drawing.Size(70, 42)
        Me.ResetButton.TabIndex = 275
        Me.ResetButton.Text = StringTable.GetCachedText12648
        Me.ResetButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.White
        Me.PrintButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintButton.FlatAppearance.BorderSize = 2
        Me.PrintButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.ImageKey = StringTable.ButtonImageKey
        Me.PrintButton.Location = New System.Drawing.Point(668, 41)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintButton.Name = StringTable.LookupString28606
        Me.PrintButton.Size = New System.Drawing.Size(70, 42)
        Me.PrintButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Closebox
        Me.PrintButton.TabIndex = 147
        Me.PrintButton.Text = StringTable.LookupString28607
        Me.PrintButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'TaxLabel
        '
        Me.TaxLabel.BackColor = System.Drawing.Color.White
        Me.TaxLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxLabel.Font = New System.Drawing.Font(StringTable.TitleFontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.TaxLabel.Location = New System.Drawing.Point(1, 19)
        Me.TaxLabel.Name = StringTable.LookupString28608
        Me.TaxLabel.Size = New System.Drawing.Size(393, 18)
        Me.TaxLabel.TabIndex = 158
        Me.TaxLabel.Text = StringTable.LookupString28609
        Me.TaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Image = CType(resources.GetObject(StringTable.LookupString28610), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(522, 41)
        Me.CloseButton.Name = StringTable.LookupString28611
        Me.CloseButton.Size = New System.Drawing.Size(69, 42)
        Me.CloseButton.TabIndex = 276
        Me.CloseButton.Text = StringTable.StringAt20095
        Me.CloseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.White
        Me.ExportButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ExportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExportButton.FlatAppearance.BorderSize = 2
        Me.ExportButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.ImageKey = StringTable.ButtonImageKey
        Me.ExportButton.Location = New System.Drawing.Point(595, 41)
        Me.ExportButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExportButton.Name = StringTable.LookupString28612
        Me.ExportButton.Size = New System.Drawing.Size(70, 42)
        Me.ExportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Closebox
        Me.ExportButton.TabIndex = 146
        Me.ExportButton.Text = StringTable.LookupString28613
        Me.ExportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.Color.White
        Me.ApplyButton.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton.Image = CType(resources.GetObject(StringTable.ApplyImageKey), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(595, 41)
        Me.ApplyButton.Name = StringTable.CachedString18102
        Me.ApplyButton.Size = New System.Drawing.Size(70, 42)
        Me.ApplyButton.TabIndex = 274
        Me.ApplyButton.Text = StringTable.LookupString28614
        Me.ApplyButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'GrpLst
        '
        Me.GrpLst.BackColor = System.Drawing.Color.White
        Me.GrpLst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrpLst.Controls.Add(Me.lblGrpLs)
        Me.GrpLst.Controls.Add(Me.CmbMnuTyp)
        Me.GrpLst.Controls.Add(Me.BtnUp)
        Me.GrpLst.Controls.Add(Me.TxtFind)
        Me.GrpLst.Controls.Add(Me.Label47)
        Me.GrpLst.Controls.Add(Me.DGridTrmnl)
        Me.GrpLst.Controls.Add(Me.lblListTitle)
        Me.GrpLst.DbFieldNames = Nothing
        Me.GrpLst.DbPassword = StringTable.EmptyText
        Me.GrpLst.DbSourceFile = StringTable.ListSourceFile
        Me.GrpLst.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Excel
        Me.GrpLst.DbTableName = StringTable.ListTableName
        Me.GrpLst.DesignChngOn = False
        Me.GrpLst.DGrdLst = Me.DGridTrmnl
        Me.GrpLst.Location = New System.Drawing.Point(80, 67)
        Me.GrpLst.Name = StringTable.GetString960
        Me.GrpLst.SetDbFldToQry = False
        Me.GrpLst.Size = New System.Drawing.Size(538, 446)
        Me.GrpLst.TabIndex = 105
        Me.GrpLst.TxtSearch = Me.TxtFind
        Me.GrpLst.Visible = False
        '
        'lblGrpLs
        '
        Me.lblGrpLs.AutoSize = True
        Me.lblGrpLs.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrpLs.Location = New System.Drawing.Point(172, 421)
        Me.lblGrpLs.Name = StringTable.MenuTypeLabelName
        Me.lblGrpLs.Size = New System.Drawing.Size(51, 14)
        Me.lblGrpLs.TabIndex = 550
        Me.lblGrpLs.Text = StringTable.GetString857
        '
        'CmbMnuTyp
        '
        Me.CmbMnuTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMnuTyp.Font = New System.Drawing.Font(StringTable.AltFontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMnuTyp.FormattingEnabled = True
        Me.CmbMnuTyp.Items.AddRange(New Object() {StringTable.MenuTypeItem1, StringTable.GetString837, StringTable.CachedString531, StringTable.MenuTypeItem4, StringTable.GetString838, StringTable.GetString839, StringTable.GetString840, StringTable.GetString841, StringTable.GetString842, StringTable.GetString843, StringTable.GetString844, StringTable.GetString845, StringTable.GetString846, StringTable.GetString847, StringTable.GetString848, StringTable.GetString849, StringTable.MenuTypeItem17, StringTable.MenuTypeItem18, StringTable.GetString850, StringTable.GetString851, StringTable.GetString852, StringTable.GetString853, StringTable.GetString854})
        Me.CmbMnuTyp.Location = New System.Drawing.Point(231, 417)
        Me.CmbMnuTyp.Name = StringTable.MenuTypeComboName
        Me.CmbMnuTyp.Size = New System.Drawing.Size(102, 23)
        Me.CmbMnuTyp.TabIndex = 549
        '
        'BtnUp
        '
        Me.BtnUp.BackColor = System.Drawing.Color.MistyRose
        Me.BtnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnUp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUp.FlatAppearance.BorderSize = 2
        Me.BtnUp.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUp.ForeColor = System.Drawing.Color.Black
        Me.BtnUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUp.ImageKey = StringTable.ButtonImageKey
        Me.BtnUp.Location = New System.Drawing.Point(489, 1)
        Me.BtnUp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUp.Name = StringTable.GetString981
        Me.BtnUp.Size = New System.Drawing.Size(41, 23)
        Me.BtnUp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Closebox
        Me.BtnUp.TabIndex = 114
        Me.BtnUp.Text = StringTable.UpButtonText
        Me.BtnUp.UseVisualStyleBackColor = False
        '
        'TxtFind
        '
        Me.TxtFind.Location = New System.Drawing.Point(48, 418)
        Me.TxtFind.Name = StringTable.GetString982
        Me.TxtFind.Size = New System.Drawing.Size(116, 20)
        Me.TxtFind.TabIndex = 113
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font(StringTable.DefaultFontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(3, 422)
        Me.Label47.Name = StringTable.FindLabelName
        Me.Label47.Size = New System.Drawing.Size(42, 14)
        Me.Label47.TabIndex = 112
        Me.Label47.Text = StringTable.GetString832
        '
        'DGridTrmnl
        '
        Me.DGridTrmnl.AllowUserToAddRows = False
        Me.DGridTrmnl.AllowUserToResizeRows = False
        Me.DGridTrmnl.BackgroundColor = System.Drawing.Color.Snow
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGridTrmnl.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGridTrmnl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.cntr, Me.city, Me.colRate, Me.DataGridViewTextBoxColumn6, Me.amount, Me.Remark})
        Me.DGridTrmnl.Location = New System.Drawing.Point(-1, 27)
        Me.DGridTrmnl.MultiSelect = False
        Me.DGridTrmnl.Name = StringTable.GetString968
        Me.DGridTrmnl.RowHeadersVisible = False
        Me.DGridTrmnl.RowHeadersWidth = 10
        DataGridViewCellStyle6.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGridTrmnl.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGridTrmnl.Size = New System.Drawing.Size(535, 386)
        Me.DGridTrmnl.TabIndex = 6
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = StringTable.ListField1
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn1.HeaderText = StringTable.GetString942
        Me.DataGridViewTextBoxColumn1.Name = StringTable.GetString969
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = StringTable.ListField2
        Me.DataGridViewTextBoxColumn2.HeaderText = StringTable.GetString953
        Me.DataGridViewTextBoxColumn2.Name = StringTable.GetString970
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'cntr
        '
        Me.cntr.DataPropertyName = StringTable.ListField3
        Me.cntr.HeaderText = StringTable.ListHeader3
        Me.cntr.Name = StringTable.GetString971
        Me.cntr.ReadOnly = True
        Me.cntr.Width = 60
        '
        'city
        '
        Me.city.DataPropertyName = StringTable.ListField4
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.city.DefaultCellStyle = DataGridViewCellStyle8
        Me.city.HeaderText = StringTable.ListTableName
        Me.city.Name = StringTable.GetString975
        Me.city.ReadOnly = True
        Me.city.Width = 90
        '
        'colRate
        '
        Me.colRate.DataPropertyName = StringTable.GetString972
        Me.colRate.HeaderText = StringTable.GetString973
        Me.colRate.Name = StringTable.GetString974
        Me.colRate.ReadOnly = True
        Me.colRate.Width = 135
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = StringTable.GetString976
        Me.DataGridViewTextBoxColumn6.HeaderText = StringTable.ListHeader6
        Me.DataGridViewTextBoxColumn6.Name = StringTable.GetString977
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'amount
        '
        Me.amount.DataPropertyName = StringTable.GetString978
        Me.amount.HeaderText = StringTable.ListHeader7
        Me.amount.Name = StringTable.GetString979
        Me.amount.ReadOnly = True
        '
        'Remark
        '
        Me.Remark.DataPropertyName = StringTable.ListField8
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Remark.DefaultCellStyle = DataGridViewCellStyle9
        Me.Remark.HeaderText = StringTable.ListHeader8
        Me.Remark.Name = StringTable.GetString980
        Me.Remark.ReadOnly = True
        Me.Remark.Visible = False
        Me.Remark.Width = 56
        '
        'lblListTitle
        '
        Me.lblListTitle.BackColor = System.Drawing.Color.White
        Me.lblListTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblListTitle.Font = New System.Drawing.Font(StringTable.DefaultFontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListTitle.ForeColor = System.Drawing.Color.Black
        Me.lblListTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblListTitle.Name = StringTable.ListTitleLabelName
        Me.lblListTitle.Size = New System.Drawing.Size(536, 26)
        Me.lblListTitle.TabIndex = 551
        Me.lblListTitle.Text = StringTable.LookupString28615
        Me.lblListTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.GrpLst)
        Me.Controls.Add(Me.GridPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.LookupString28616
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        Me.ToolbarPanel.ResumeLayout(False)
        Me.ToolbarPanel.PerformLayout()
        Me.DetailsPanel.ResumeLayout(False)
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.GrpLst.ResumeLayout(False)
        Me.GrpLst.PerformLayout()
        CType(Me.DGridTrmnl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
