Namespace Reports
Partial Class EditorForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Me.Caption01 = New System.Windows.Forms.Label()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.FirstOptionRadio = New System.Windows.Forms.RadioButton()
        Me.SecondOptionRadio = New System.Windows.Forms.RadioButton()
        Me.ThirdOptionRadio = New System.Windows.Forms.RadioButton()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.FourthOptionRadio = New System.Windows.Forms.RadioButton()
        Me.FifthOptionRadio = New System.Windows.Forms.RadioButton()
        Me.GridPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.Button01 = New System.Windows.Forms.Button()
        Me.Button02 = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.Caption02 = New System.Windows.Forms.Label()
        Me.Button03 = New System.Windows.Forms.Button()
        Me.Button04 = New System.Windows.Forms.Button()
        Me.Button05 = New System.Windows.Forms.Button()
        Me.Button06 = New System.Windows.Forms.Button()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplierColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpiryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferenceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColorColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SizeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GradeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RevisionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VersionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryPanel = New mySWTOOL.melraRel.MyPnlEntry()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CancelButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.Caption25 = New System.Windows.Forms.Label()
        Me.SearchTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption21 = New System.Windows.Forms.Label()
        Me.InputBox19 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.InputBox20 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.InputBox21 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption22 = New System.Windows.Forms.Label()
        Me.Caption23 = New System.Windows.Forms.Label()
        Me.Caption24 = New System.Windows.Forms.Label()
        Me.Caption03 = New System.Windows.Forms.Label()
        Me.InputBox01 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption04 = New System.Windows.Forms.Label()
        Me.InputBox02 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption05 = New System.Windows.Forms.Label()
        Me.InputBox03 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption06 = New System.Windows.Forms.Label()
        Me.InputBox04 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption07 = New System.Windows.Forms.Label()
        Me.InputBox05 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption08 = New System.Windows.Forms.Label()
        Me.InputBox06 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption09 = New System.Windows.Forms.Label()
        Me.InputBox07 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption10 = New System.Windows.Forms.Label()
        Me.InputBox08 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption11 = New System.Windows.Forms.Label()
        Me.InputBox09 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption12 = New System.Windows.Forms.Label()
        Me.InputBox10 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption13 = New System.Windows.Forms.Label()
        Me.InputBox11 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption14 = New System.Windows.Forms.Label()
        Me.InputBox12 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption15 = New System.Windows.Forms.Label()
        Me.InputBox13 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption16 = New System.Windows.Forms.Label()
        Me.InputBox14 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption17 = New System.Windows.Forms.Label()
        Me.InputBox15 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption18 = New System.Windows.Forms.Label()
        Me.InputBox16 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption19 = New System.Windows.Forms.Label()
        Me.InputBox17 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Caption20 = New System.Windows.Forms.Label()
        Me.InputBox18 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DetailPanel.SuspendLayout()
        Me.GridPanel.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EntryPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Caption01
        '
        Me.Caption01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Caption01.Dock = System.Windows.Forms.DockStyle.Top
        Me.Caption01.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Caption01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Caption01.Location = New System.Drawing.Point(0, 0)
        Me.Caption01.Name = Localization.StringTable.HeaderLabelName()
        Me.Caption01.Size = New System.Drawing.Size(800, 31)
        Me.Caption01.TabIndex = 96
        Me.Caption01.Text = Localization.StringTable.LookupString15227()
        Me.Caption01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailPanel
        '
        Me.DetailPanel.BackColor = System.Drawing.Color.Snow
        Me.DetailPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DetailPanel.Controls.Add(Me.ExportButton)
        Me.DetailPanel.Controls.Add(Me.DeleteButton)
        Me.DetailPanel.Controls.Add(Me.FirstOptionRadio)
        Me.DetailPanel.Controls.Add(Me.SecondOptionRadio)
        Me.DetailPanel.Controls.Add(Me.ThirdOptionRadio)
        Me.DetailPanel.Controls.Add(Me.NoteLabel)
        Me.DetailPanel.Controls.Add(Me.FourthOptionRadio)
        Me.DetailPanel.Controls.Add(Me.FifthOptionRadio)
        Me.DetailPanel.Location = New System.Drawing.Point(158, 196)
        Me.DetailPanel.Name = Localization.StringTable.LookupString15228()
        Me.DetailPanel.Size = New System.Drawing.Size(476, 113)
        Me.DetailPanel.TabIndex = 99
        Me.DetailPanel.Visible = False
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExportButton.Location = New System.Drawing.Point(32, 65)
        Me.ExportButton.Name = Localization.StringTable.LookupString15229()
        Me.ExportButton.Size = New System.Drawing.Size(88, 30)
        Me.ExportButton.TabIndex = 7
        Me.ExportButton.Text = Localization.StringTable.GetString934()
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DeleteButton.Location = New System.Drawing.Point(334, 65)
        Me.DeleteButton.Name = Localization.StringTable.LookupString15230()
        Me.DeleteButton.Size = New System.Drawing.Size(110, 30)
        Me.DeleteButton.TabIndex = 6
        Me.DeleteButton.Text = Localization.StringTable.LookupString15231()
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'FirstOptionRadio
        '
        Me.FirstOptionRadio.AutoSize = True
        Me.FirstOptionRadio.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstOptionRadio.Location = New System.Drawing.Point(387, 35)
        Me.FirstOptionRadio.Name = Localization.StringTable.ResourceString14138()
        Me.FirstOptionRadio.Size = New System.Drawing.Size(62, 19)
        Me.FirstOptionRadio.TabIndex = 5
        Me.FirstOptionRadio.Text = Localization.StringTable.LookupString15232()
        Me.FirstOptionRadio.UseVisualStyleBackColor = True
        '
        'SecondOptionRadio
        '
        Me.SecondOptionRadio.AutoSize = True
        Me.SecondOptionRadio.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondOptionRadio.Location = New System.Drawing.Point(291, 35)
        Me.SecondOptionRadio.Name = Localization.StringTable.LookupString15233()
        Me.SecondOptionRadio.Size = New System.Drawing.Size(59, 19)
        Me.SecondOptionRadio.TabIndex = 4
        Me.SecondOptionRadio.Text = Localization.StringTable.LookupString15234()
        Me.SecondOptionRadio.UseVisualStyleBackColor = True
        '
        'ThirdOptionRadio
        '
        Me.ThirdOptionRadio.AutoSize = True
        Me.ThirdOptionRadio.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdOptionRadio.Location = New System.Drawing.Point(208, 35)
        Me.ThirdOptionRadio.Name = Localization.StringTable.LookupString15235()
        Me.ThirdOptionRadio.Size = New System.Drawing.Size(68, 19)
        Me.ThirdOptionRadio.TabIndex = 3
        Me.ThirdOptionRadio.Text = Localization.StringTable.LookupString15236()
        Me.ThirdOptionRadio.UseVisualStyleBackColor = True
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NoteLabel.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(172, 8)
        Me.NoteLabel.Name = Localization.StringTable.CachedString411()
        Me.NoteLabel.Size = New System.Drawing.Size(127, 16)
        Me.NoteLabel.TabIndex = 292
        Me.NoteLabel.Text = Localization.StringTable.LookupString15237()
        '
        'FourthOptionRadio
        '
        Me.FourthOptionRadio.AutoSize = True
        Me.FourthOptionRadio.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthOptionRadio.Location = New System.Drawing.Point(123, 35)
        Me.FourthOptionRadio.Name = Localization.StringTable.LookupString15238()
        Me.FourthOptionRadio.Size = New System.Drawing.Size(65, 19)
        Me.FourthOptionRadio.TabIndex = 2
        Me.FourthOptionRadio.Text = Localization.StringTable.LookupString15239()
        Me.FourthOptionRadio.UseVisualStyleBackColor = True
        '
        'FifthOptionRadio
        '
        Me.FifthOptionRadio.AutoSize = True
        Me.FifthOptionRadio.Checked = True
        Me.FifthOptionRadio.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthOptionRadio.Location = New System.Drawing.Point(32, 35)
        Me.FifthOptionRadio.Name = Localization.StringTable.LookupString15240()
        Me.FifthOptionRadio.Size = New System.Drawing.Size(69, 19)
        Me.FifthOptionRadio.TabIndex = 1
        Me.FifthOptionRadio.TabStop = True
        Me.FifthOptionRadio.Text = Localization.StringTable.LookupString15241()
        Me.FifthOptionRadio.UseVisualStyleBackColor = True
        '
        'GridPanel
        '
        Me.GridPanel.BtnPrnt = Me.Button01
        Me.GridPanel.BtnQry = Me.Button02
        Me.GridPanel.Controls.Add(Me.PrintButton)
        Me.GridPanel.Controls.Add(Me.EditButton)
        Me.GridPanel.Controls.Add(Me.AddButton)
        Me.GridPanel.Controls.Add(Me.SearchBox)
        Me.GridPanel.Controls.Add(Me.Caption02)
        Me.GridPanel.Controls.Add(Me.Button03)
        Me.GridPanel.Controls.Add(Me.Button04)
        Me.GridPanel.Controls.Add(Me.Button05)
        Me.GridPanel.Controls.Add(Me.Button02)
        Me.GridPanel.Controls.Add(Me.Button01)
        Me.GridPanel.Controls.Add(Me.Button06)
        Me.GridPanel.Controls.Add(Me.DataGrid)
        Me.GridPanel.DbFieldNames = Nothing
        Me.GridPanel.DbPassword = Localization.StringTable.EmptyText()
        Me.GridPanel.DbSourceFile = Localization.StringTable.DataSourceName()
        Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSSvr
        Me.GridPanel.DbTableName = Localization.StringTable.LookupString15242()
        Me.GridPanel.DesignChngOn = False
        Me.GridPanel.DGrdLst = Me.DataGrid
        Me.GridPanel.Location = New System.Drawing.Point(1, 34)
        Me.GridPanel.Name = Localization.StringTable.CachedString689()
        Me.GridPanel.SetDbFldToQry = False
        Me.GridPanel.Size = New System.Drawing.Size(796, 482)
        Me.GridPanel.TabIndex = 97
        Me.GridPanel.TxtSearch = Me.SearchBox
        '
        'Button01
        '
        Me.Button01.Location = New System.Drawing.Point(674, 441)
        Me.Button01.Name = Localization.StringTable.CachedString690()
        Me.Button01.Size = New System.Drawing.Size(56, 40)
        Me.Button01.TabIndex = 7
        Me.Button01.Text = Localization.StringTable.CachedString691()
        '
        'Button02
        '
        Me.Button02.Location = New System.Drawing.Point(616, 441)
        Me.Button02.Name = Localization.StringTable.CachedString692()
        Me.Button02.Size = New System.Drawing.Size(56, 40)
        Me.Button02.TabIndex = 6
        Me.Button02.Text = Localization.StringTable.CachedString693()
        '
        'PrintButton
        '
        Me.PrintButton.Location = New System.Drawing.Point(123, 448)
        Me.PrintButton.Name = Localization.StringTable.CachedString15055()
        Me.PrintButton.Size = New System.Drawing.Size(56, 26)
        Me.PrintButton.TabIndex = 11
        Me.PrintButton.Text = Localization.StringTable.GetCachedString2977()
        '
        'EditButton
        '
        Me.EditButton.BackColor = System.Drawing.Color.SeaShell
        Me.EditButton.Location = New System.Drawing.Point(329, 441)
        Me.EditButton.Name = Localization.StringTable.LookupString15243()
        Me.EditButton.Size = New System.Drawing.Size(94, 40)
        Me.EditButton.TabIndex = 10
        Me.EditButton.Text = Localization.StringTable.LookupString15244()
        Me.EditButton.UseVisualStyleBackColor = False
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddButton.Location = New System.Drawing.Point(229, 441)
        Me.AddButton.Name = Localization.StringTable.LookupString15245()
        Me.AddButton.Size = New System.Drawing.Size(94, 40)
        Me.AddButton.TabIndex = 9
        Me.AddButton.Text = Localization.StringTable.LookupString15246()
        Me.AddButton.UseVisualStyleBackColor = False
        Me.AddButton.Visible = False
        '
        'SearchBox
        '
        Me.SearchBox.Location = New System.Drawing.Point(5, 460)
        Me.SearchBox.Name = Localization.StringTable.GetString830()
        Me.SearchBox.Size = New System.Drawing.Size(100, 20)
        Me.SearchBox.TabIndex = 2
        '
        'Caption02
        '
        Me.Caption02.AutoSize = True
        Me.Caption02.Location = New System.Drawing.Point(5, 443)
        Me.Caption02.Name = Localization.StringTable.GetString831()
        Me.Caption02.Size = New System.Drawing.Size(41, 13)
        Me.Caption02.TabIndex = 1
        Me.Caption02.Text = Localization.StringTable.GetString832()
        '
        'Button03
        '
        Me.Button03.Location = New System.Drawing.Point(436, 441)
        Me.Button03.Name = Localization.StringTable.GetString901()
        Me.Button03.Size = New System.Drawing.Size(56, 40)
        Me.Button03.TabIndex = 3
        Me.Button03.Text = Localization.StringTable.GetString902()
        '
        'Button04
        '
        Me.Button04.Location = New System.Drawing.Point(494, 441)
        Me.Button04.Name = Localization.StringTable.GetString905()
        Me.Button04.Size = New System.Drawing.Size(56, 40)
        Me.Button04.TabIndex = 4
        Me.Button04.Text = Localization.StringTable.GetString906()
        '
        'Button05
        '
        Me.Button05.Location = New System.Drawing.Point(552, 441)
        Me.Button05.Name = Localization.StringTable.GetString899()
        Me.Button05.Size = New System.Drawing.Size(62, 40)
        Me.Button05.TabIndex = 5
        Me.Button05.Text = Localization.StringTable.GetString900()
        '
        'Button06
        '
        Me.Button06.Location = New System.Drawing.Point(732, 441)
        Me.Button06.Name = Localization.StringTable.StringAt6549()
        Me.Button06.Size = New System.Drawing.Size(56, 40)
        Me.Button06.TabIndex = 8
        Me.Button06.Text = Localization.StringTable.StringAt6550()
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToResizeRows = False
        Me.DataGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.CodeColumn, Me.NameColumn, Me.QuantityColumn, Me.PriceColumn, Me.TotalColumn, Me.DateColumn, Me.NotesColumn, Me.LocationColumn, Me.StatusColumn, Me.OwnerColumn, Me.CategoryColumn, Me.SupplierColumn, Me.BatchColumn, Me.ExpiryColumn, Me.UnitColumn, Me.TaxColumn, Me.DiscountColumn, Me.WeightColumn, Me.ReferenceColumn, Me.ColorColumn, Me.SizeColumn, Me.GradeColumn, Me.RevisionColumn, Me.VersionColumn})
        Me.DataGrid.Location = New System.Drawing.Point(3, 3)
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = Localization.StringTable.CachedString698()
        Me.DataGrid.RowHeadersWidth = 10
        Me.DataGrid.Size = New System.Drawing.Size(791, 437)
        Me.DataGrid.TabIndex = 0
        '
        'SelectColumn
        '
        Me.SelectColumn.DataPropertyName = Localization.StringTable.LazyString2231()
        Me.SelectColumn.HeaderText = Localization.StringTable.SelectHeaderText()
        Me.SelectColumn.Name = Localization.StringTable.StringAt6430()
        Me.SelectColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SelectColumn.Visible = False
        Me.SelectColumn.Width = 40
        '
        'CodeColumn
        '
        Me.CodeColumn.DataPropertyName = Localization.StringTable.CachedText6064()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CodeColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.CodeColumn.HeaderText = Localization.StringTable.StringAt6579()
        Me.CodeColumn.Name = Localization.StringTable.CachedText6066()
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.Width = 250
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = Localization.StringTable.NameFieldName()
        Me.NameColumn.HeaderText = Localization.StringTable.NameHeaderText()
        Me.NameColumn.Name = Localization.StringTable.LookupString15247()
        Me.NameColumn.ReadOnly = True
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DataPropertyName = Localization.StringTable.LookupString15248()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.QuantityColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.QuantityColumn.HeaderText = Localization.StringTable.LookupString15249()
        Me.QuantityColumn.Name = Localization.StringTable.LookupString15250()
        Me.QuantityColumn.ReadOnly = True
        '
        'PriceColumn
        '
        Me.PriceColumn.DataPropertyName = Localization.StringTable.CachedString14895()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PriceColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.PriceColumn.HeaderText = Localization.StringTable.LookupString15251()
        Me.PriceColumn.Name = Localization.StringTable.LookupString15252()
        Me.PriceColumn.ReadOnly = True
        '
        'TotalColumn
        '
        Me.TotalColumn.DataPropertyName = Localization.StringTable.LookupString15253()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.TotalColumn.HeaderText = Localization.StringTable.LookupString15254()
        Me.TotalColumn.Name = Localization.StringTable.LookupString15255()
        Me.TotalColumn.ReadOnly = True
        '
        'DateColumn
        '
        Me.DateColumn.DataPropertyName = Localization.StringTable.CachedString14896()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DateColumn.HeaderText = Localization.StringTable.LookupString15256()
        Me.DateColumn.Name = Localization.StringTable.LookupString15257()
        Me.DateColumn.ReadOnly = True
        '
        'NotesColumn
        '
        Me.NotesColumn.DataPropertyName = Localization.StringTable.LookupString15258()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NotesColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.NotesColumn.HeaderText = Localization.StringTable.LookupString15259()
        Me.NotesColumn.Name = Localization.StringTable.LookupString15260()
        Me.NotesColumn.ReadOnly = True
        '
        'LocationColumn
        '
        Me.LocationColumn.DataPropertyName = Localization.StringTable.CachedString14889()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LocationColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.LocationColumn.HeaderText = Localization.StringTable.GetString14548()
        Me.LocationColumn.Name = Localization.StringTable.LookupString15261()
        Me.LocationColumn.ReadOnly = True
        '
        'StatusColumn
        '
        Me.StatusColumn.DataPropertyName = Localization.StringTable.CachedString14890()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.StatusColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.StatusColumn.HeaderText = Localization.StringTable.LookupString15262()
        Me.StatusColumn.Name = Localization.StringTable.LookupString15263()
        Me.StatusColumn.ReadOnly = True
        '
        'OwnerColumn
        '
        Me.OwnerColumn.DataPropertyName = Localization.StringTable.LookupString15264()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OwnerColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.OwnerColumn.HeaderText = Localization.StringTable.LookupString15265()
        Me.OwnerColumn.Name = Localization.StringTable.LookupString15266()
        Me.OwnerColumn.ReadOnly = True
        '
        'CategoryColumn
        '
        Me.CategoryColumn.DataPropertyName = Localization.StringTable.GetString14551()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CategoryColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.CategoryColumn.HeaderText = Localization.StringTable.LookupString15267()
        Me.CategoryColumn.Name = Localization.StringTable.LookupString15268()
        Me.CategoryColumn.ReadOnly = True
        '
        'SupplierColumn
        '
        Me.SupplierColumn.DataPropertyName = Localization.StringTable.CachedText1276()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SupplierColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.SupplierColumn.HeaderText = Localization.StringTable.LookupString15269()
        Me.SupplierColumn.Name = Localization.StringTable.LookupString15270()
        Me.SupplierColumn.ReadOnly = True
        '
        'BatchColumn
        '
        Me.BatchColumn.DataPropertyName = Localization.StringTable.ResourceString14251()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BatchColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.BatchColumn.HeaderText = Localization.StringTable.GetString843()
        Me.BatchColumn.Name = Localization.StringTable.LookupString15271()
        Me.BatchColumn.ReadOnly = True
        '
        'ExpiryColumn
        '
        Me.ExpiryColumn.DataPropertyName = Localization.StringTable.ResourceString14252()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ExpiryColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.ExpiryColumn.HeaderText = Localization.StringTable.GetString845()
        Me.ExpiryColumn.Name = Localization.StringTable.LookupString15272()
        Me.ExpiryColumn.ReadOnly = True
        '
        'UnitColumn
        '
        Me.UnitColumn.DataPropertyName = Localization.StringTable.CachedString14891()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.UnitColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.UnitColumn.HeaderText = Localization.StringTable.LookupString15273()
        Me.UnitColumn.Name = Localization.StringTable.LookupString15274()
        Me.UnitColumn.ReadOnly = True
        Me.UnitColumn.Visible = False
        '
        'TaxColumn
        '
        Me.TaxColumn.DataPropertyName = Localization.StringTable.CachedString14893()
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TaxColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.TaxColumn.HeaderText = Localization.StringTable.LookupString15275()
        Me.TaxColumn.Name = Localization.StringTable.LookupString15276()
        Me.TaxColumn.ReadOnly = True
        Me.TaxColumn.Visible = False
        '
        'DiscountColumn
        '
        Me.DiscountColumn.DataPropertyName = Localization.StringTable.CachedString14892()
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DiscountColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.DiscountColumn.HeaderText = Localization.StringTable.LookupString15277()
        Me.DiscountColumn.Name = Localization.StringTable.LookupString15278()
        Me.DiscountColumn.ReadOnly = True
        Me.DiscountColumn.Visible = False
        '
        'WeightColumn
        '
        Me.WeightColumn.DataPropertyName = Localization.StringTable.CachedString14894()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.WeightColumn.DefaultCellStyle = DataGridViewCellStyle17
        Me.WeightColumn.HeaderText = Localization.StringTable.LookupString15279()
        Me.WeightColumn.Name = Localization.StringTable.LookupString15280()
        Me.WeightColumn.ReadOnly = True
        Me.WeightColumn.Visible = False
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.DataPropertyName = Localization.StringTable.LookupString15281()
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ReferenceColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.ReferenceColumn.HeaderText = Localization.StringTable.LookupString15282()
        Me.ReferenceColumn.Name = Localization.StringTable.LookupString15283()
        Me.ReferenceColumn.ReadOnly = True
        '
        'ColorColumn
        '
        Me.ColorColumn.DataPropertyName = Localization.StringTable.CachedString767()
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColorColumn.DefaultCellStyle = DataGridViewCellStyle19
        Me.ColorColumn.HeaderText = Localization.StringTable.ColorHeaderText()
        Me.ColorColumn.Name = Localization.StringTable.CachedString769()
        Me.ColorColumn.ReadOnly = True
        '
        'SizeColumn
        '
        Me.SizeColumn.DataPropertyName = Localization.StringTable.SizeFieldName()
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SizeColumn.DefaultCellStyle = DataGridViewCellStyle20
        Me.SizeColumn.HeaderText = Localization.StringTable.LookupString15284()
        Me.SizeColumn.Name = Localization.StringTable.LookupString15285()
        Me.SizeColumn.ReadOnly = True
        '
        'GradeColumn
        '
        Me.GradeColumn.DataPropertyName = Localization.StringTable.GradeFieldName()
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GradeColumn.DefaultCellStyle = DataGridViewCellStyle21
        Me.GradeColumn.HeaderText = Localization.StringTable.GradeHeaderText()
        Me.GradeColumn.Name = Localization.StringTable.CachedString773()
        Me.GradeColumn.ReadOnly = True
        '
        'RevisionColumn
        '
        Me.RevisionColumn.DataPropertyName = Localization.StringTable.LookupString15286()
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RevisionColumn.DefaultCellStyle = DataGridViewCellStyle22
        Me.RevisionColumn.HeaderText = Localization.StringTable.LookupString15286()
        Me.RevisionColumn.Name = Localization.StringTable.LookupString15287()
        Me.RevisionColumn.ReadOnly = True
        Me.RevisionColumn.Visible = False
        '
        'VersionColumn
        '
        Me.VersionColumn.DataPropertyName = Localization.StringTable.LookupString15288()
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.VersionColumn.DefaultCellStyle = DataGridViewCellStyle23
        Me.VersionColumn.HeaderText = Localization.StringTable.LookupString15288()
        Me.VersionColumn.Name = Localization.StringTable.LookupString15289()
        Me.VersionColumn.ReadOnly = True
        Me.VersionColumn.Visible = False
        '
        'EntryPanel
        '
        Me.EntryPanel.Controls.Add(Me.CountLabel)
        Me.EntryPanel.Controls.Add(Me.SaveButton)
        Me.EntryPanel.Controls.Add(Me.CancelButton)
        Me.EntryPanel.Controls.Add(Me.TitleLabel)
        Me.EntryPanel.Controls.Add(Me.Caption25)
        Me.EntryPanel.Controls.Add(Me.SearchTextbox)
        Me.EntryPanel.Controls.Add(Me.Caption21)
        Me.EntryPanel.Controls.Add(Me.InputBox19)
        Me.EntryPanel.Controls.Add(Me.InputBox20)
        Me.EntryPanel.Controls.Add(Me.InputBox21)
        Me.EntryPanel.Controls.Add(Me.Caption22)
        Me.EntryPanel.Controls.Add(Me.Caption23)
        Me.EntryPanel.Controls.Add(Me.Caption24)
        Me.EntryPanel.Controls.Add(Me.Caption03)
        Me.EntryPanel.Controls.Add(Me.InputBox01)
        Me.EntryPanel.Controls.Add(Me.Caption04)
        Me.EntryPanel.Controls.Add(Me.InputBox02)
        Me.EntryPanel.Controls.Add(Me.Caption05)
        Me.EntryPanel.Controls.Add(Me.InputBox03)
        Me.EntryPanel.Controls.Add(Me.Caption06)
        Me.EntryPanel.Controls.Add(Me.InputBox04)
        Me.EntryPanel.Controls.Add(Me.Caption07)
        Me.EntryPanel.Controls.Add(Me.InputBox05)
        Me.EntryPanel.Controls.Add(Me.Caption08)
        Me.EntryPanel.Controls.Add(Me.InputBox06)
        Me.EntryPanel.Controls.Add(Me.Caption09)
        Me.EntryPanel.Controls.Add(Me.InputBox07)
        Me.EntryPanel.Controls.Add(Me.Caption10)
        Me.EntryPanel.Controls.Add(Me.InputBox08)
        Me.EntryPanel.Controls.Add(Me.Caption11)
        Me.EntryPanel.Controls.Add(Me.InputBox09)
        Me.EntryPanel.Controls.Add(Me.Caption12)
        Me.EntryPanel.Controls.Add(Me.InputBox10)
        Me.EntryPanel.Controls.Add(Me.Caption13)
        Me.EntryPanel.Controls.Add(Me.InputBox11)
        Me.EntryPanel.Controls.Add(Me.Caption14)
        Me.EntryPanel.Controls.Add(Me.InputBox12)
        Me.EntryPanel.Controls.Add(Me.Caption15)
        Me.EntryPanel.Controls.Add(Me.InputBox13)
        Me.EntryPanel.Controls.Add(Me.Caption16)
        Me.EntryPanel.Controls.Add(Me.InputBox14)
        Me.EntryPanel.Controls.Add(Me.Caption17)
        Me.EntryPanel.Controls.Add(Me.InputBox15)
        Me.EntryPanel.Controls.Add(Me.Caption18)
        Me.EntryPanel.Controls.Add(Me.InputBox16)
        Me.EntryPanel.Controls.Add(Me.Caption19)
        Me.EntryPanel.Controls.Add(Me.InputBox17)
        Me.EntryPanel.Controls.Add(Me.Caption20)
        Me.EntryPanel.Controls.Add(Me.InputBox18)
        Me.EntryPanel.DataFromGrid = False
        Me.EntryPanel.DbFieldNames = Nothing
        Me.EntryPanel.DbSourceFile = Localization.StringTable.DataSourceName()
        Me.EntryPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSSvr
        Me.EntryPanel.DbTableName = Localization.StringTable.LookupString15242()
        Me.EntryPanel.DesignChngOn = False
        Me.EntryPanel.Location = New System.Drawing.Point(1, 34)
        Me.EntryPanel.Name = Localization.StringTable.DecodedText3237()
        Me.EntryPanel.Size = New System.Drawing.Size(796, 482)
        Me.EntryPanel.TabIndex = 98
        Me.EntryPanel.Visible = False
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.CountLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.CountLabel.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CountLabel.Location = New System.Drawing.Point(0, 0)
        Me.CountLabel.Name = Localization.StringTable.CountLabelName()
        Me.CountLabel.Size = New System.Drawing.Size(796, 22)
        Me.CountLabel.TabIndex = 103
        Me.CountLabel.Text = Localization.StringTable.LookupString15290()
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton.FlatAppearance.BorderSize = 2
        Me.SaveButton.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 8.25!,
                                                    System.Drawing.FontStyle.Regular,
                                                    System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Maroon
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.SaveButton.Location = New System.Drawing.Point(643, 241)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton.Name = Localization.StringTable.CachedString631()
        Me.SaveButton.Size = New System.Drawing.Size(52, 39)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button1
        Me.SaveButton.TabIndex = 19
        Me.SaveButton.Text = Localization.StringTable.LazyString2055()
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CancelButton.FlatAppearance.BorderSize = 2
        Me.CancelButton.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 8.25!,
                                                    System.Drawing.FontStyle.Regular,
                                                    System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.CancelButton.Location = New System.Drawing.Point(545, 241)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CancelButton.Name = Localization.StringTable.CachedString596()
        Me.CancelButton.Size = New System.Drawing.Size(52, 39)
        Me.CancelButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button1
        Me.CancelButton.TabIndex = 20
        Me.CancelButton.Text = Localization.StringTable.CancelButtonText()
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 10.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(44, 177)
        Me.TitleLabel.Name = Localization.StringTable.LookupString15291()
        Me.TitleLabel.Size = New System.Drawing.Size(232, 23)
        Me.TitleLabel.TabIndex = 100
        Me.TitleLabel.Text = Localization.StringTable.LookupString15292()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Caption25
        '
        Me.Caption25.AutoSize = True
        Me.Caption25.Location = New System.Drawing.Point(502, 206)
        Me.Caption25.Name = Localization.StringTable.Caption25Name()
        Me.Caption25.Size = New System.Drawing.Size(56, 13)
        Me.Caption25.TabIndex = 98
        Me.Caption25.Text = Localization.StringTable.Caption25Text()
        '
        'SearchTextbox
        '
        Me.SearchTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SearchTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.SearchTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextbox.AllowHelp = False
        Me.SearchTextbox.AllowsNegative = False
        Me.SearchTextbox.AllowsSpaces = True
        Me.SearchTextbox.AllowType = False
        Me.SearchTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.SearchTextbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SearchTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SearchTextbox.CharCase = False
        Me.SearchTextbox.conStr = Nothing
        Me.SearchTextbox.DecimalsPlaces = CType(3, Short)
        Me.SearchTextbox.Enabled = False
        Me.SearchTextbox.EnableHelpButton = False
        Me.SearchTextbox.ForeColor = System.Drawing.Color.Black
        Me.SearchTextbox.HasParentCntrl = True
        Me.SearchTextbox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SearchTextbox.HelpImage = Nothing
        Me.SearchTextbox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SearchTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.SearchTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.SearchTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextbox.Location = New System.Drawing.Point(595, 203)
        Me.SearchTextbox.MaxValue = 999999999999999.0R
        Me.SearchTextbox.MinValue = 0.0R
        Me.SearchTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.SearchTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.SearchTextbox.Name = Localization.StringTable.LookupString15293()
        Me.SearchTextbox.OpenHelpUp = False
        Me.SearchTextbox.PinCode = False
        Me.SearchTextbox.Size = New System.Drawing.Size(100, 20)
        Me.SearchTextbox.TabIndex = 18
        Me.SearchTextbox.TableName = Localization.StringTable.EmptyText()
        Me.SearchTextbox.Text = Localization.StringTable.DefaultBoxText()
        Me.SearchTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption21
        '
        Me.Caption21.BackColor = System.Drawing.Color.Linen
        Me.Caption21.Font = New System.Drawing.Font(Localization.StringTable.LabelFontName(), 10.0!, System.Drawing.FontStyle.Bold)
        Me.Caption21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Caption21.Location = New System.Drawing.Point(487, 37)
        Me.Caption21.Name = Localization.StringTable.Caption21Name()
        Me.Caption21.Size = New System.Drawing.Size(221, 23)
        Me.Caption21.TabIndex = 97
        Me.Caption21.Text = Localization.StringTable.DecodedText3413()
        Me.Caption21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputBox19
        '
        Me.InputBox19.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox19.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox19.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox19.AllowHelp = False
        Me.InputBox19.AllowsNegative = False
        Me.InputBox19.AllowsSpaces = True
        Me.InputBox19.AllowType = False
        Me.InputBox19.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox19.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox19.CharCase = False
        Me.InputBox19.conStr = Nothing
        Me.InputBox19.DecimalsPlaces = CType(2, Short)
        Me.InputBox19.Enabled = False
        Me.InputBox19.EnableHelpButton = False
        Me.InputBox19.ForeColor = System.Drawing.Color.Black
        Me.InputBox19.HasParentCntrl = True
        Me.InputBox19.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox19.HelpImage = Nothing
        Me.InputBox19.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox19.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox19.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox19.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox19.Location = New System.Drawing.Point(176, 215)
        Me.InputBox19.MaxValue = 999999999999999.0R
        Me.InputBox19.MinValue = 0.0R
        Me.InputBox19.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox19.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox19.Name = Localization.StringTable.LookupString15294()
        Me.InputBox19.OpenHelpUp = False
        Me.InputBox19.PinCode = False
        Me.InputBox19.Size = New System.Drawing.Size(100, 20)
        Me.InputBox19.TabIndex = 6
        Me.InputBox19.TableName = Localization.StringTable.EmptyText()
        Me.InputBox19.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InputBox20
        '
        Me.InputBox20.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox20.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox20.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox20.AllowHelp = False
        Me.InputBox20.AllowsNegative = False
        Me.InputBox20.AllowsSpaces = True
        Me.InputBox20.AllowType = False
        Me.InputBox20.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox20.CharCase = False
        Me.InputBox20.conStr = Nothing
        Me.InputBox20.DecimalsPlaces = CType(2, Short)
        Me.InputBox20.Enabled = False
        Me.InputBox20.EnableHelpButton = False
        Me.InputBox20.ForeColor = System.Drawing.Color.Black
        Me.InputBox20.HasParentCntrl = True
        Me.InputBox20.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox20.HelpImage = Nothing
        Me.InputBox20.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox20.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox20.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox20.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox20.Location = New System.Drawing.Point(176, 241)
        Me.InputBox20.MaxValue = 999999999999999.0R
        Me.InputBox20.MinValue = 0.0R
        Me.InputBox20.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox20.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox20.Name = Localization.StringTable.LookupString15295()
        Me.InputBox20.OpenHelpUp = False
        Me.InputBox20.PinCode = False
        Me.InputBox20.Size = New System.Drawing.Size(100, 20)
        Me.InputBox20.TabIndex = 7
        Me.InputBox20.TableName = Localization.StringTable.EmptyText()
        Me.InputBox20.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InputBox21
        '
        Me.InputBox21.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox21.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox21.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox21.AllowHelp = False
        Me.InputBox21.AllowsNegative = False
        Me.InputBox21.AllowsSpaces = True
        Me.InputBox21.AllowType = False
        Me.InputBox21.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox21.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox21.CharCase = False
        Me.InputBox21.conStr = Nothing
        Me.InputBox21.DecimalsPlaces = CType(2, Short)
        Me.InputBox21.Enabled = False
        Me.InputBox21.EnableHelpButton = False
        Me.InputBox21.ForeColor = System.Drawing.Color.Black
        Me.InputBox21.HasParentCntrl = True
        Me.InputBox21.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox21.HelpImage = Nothing
        Me.InputBox21.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox21.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox21.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox21.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox21.Location = New System.Drawing.Point(176, 267)
        Me.InputBox21.MaxValue = 999999999999999.0R
        Me.InputBox21.MinValue = 0.0R
        Me.InputBox21.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox21.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox21.Name = Localization.StringTable.LookupString15296()
        Me.InputBox21.OpenHelpUp = False
        Me.InputBox21.PinCode = False
        Me.InputBox21.Size = New System.Drawing.Size(100, 20)
        Me.InputBox21.TabIndex = 8
        Me.InputBox21.TableName = Localization.StringTable.EmptyText()
        Me.InputBox21.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption22
        '
        Me.Caption22.AutoSize = True
        Me.Caption22.Location = New System.Drawing.Point(502, 69)
        Me.Caption22.Name = Localization.StringTable.Caption22Name()
        Me.Caption22.Size = New System.Drawing.Size(47, 13)
        Me.Caption22.TabIndex = 40
        Me.Caption22.Text = Localization.StringTable.LookupString15297()
        '
        'Caption23
        '
        Me.Caption23.AutoSize = True
        Me.Caption23.Location = New System.Drawing.Point(502, 96)
        Me.Caption23.Name = Localization.StringTable.CachedString606()
        Me.Caption23.Size = New System.Drawing.Size(52, 13)
        Me.Caption23.TabIndex = 41
        Me.Caption23.Text = Localization.StringTable.GetString842()
        '
        'Caption24
        '
        Me.Caption24.AutoSize = True
        Me.Caption24.Location = New System.Drawing.Point(502, 123)
        Me.Caption24.Name = Localization.StringTable.Caption24Name()
        Me.Caption24.Size = New System.Drawing.Size(33, 13)
        Me.Caption24.TabIndex = 42
        Me.Caption24.Text = Localization.StringTable.GetString844()
        '
        'Caption03
        '
        Me.Caption03.AutoSize = True
        Me.Caption03.Location = New System.Drawing.Point(44, 152)
        Me.Caption03.Name = Localization.StringTable.LookupString15298()
        Me.Caption03.Size = New System.Drawing.Size(34, 13)
        Me.Caption03.TabIndex = 4
        Me.Caption03.Text = Localization.StringTable.LookupString15299()
        '
        'InputBox01
        '
        Me.InputBox01.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox01.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox01.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox01.AllowHelp = False
        Me.InputBox01.AllowsNegative = False
        Me.InputBox01.AllowsSpaces = True
        Me.InputBox01.AllowType = False
        Me.InputBox01.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox01.CharCase = True
        Me.InputBox01.conStr = Nothing
        Me.InputBox01.DecimalsPlaces = CType(0, Short)
        Me.InputBox01.EnableHelpButton = False
        Me.InputBox01.ForeColor = System.Drawing.Color.Black
        Me.InputBox01.HasParentCntrl = True
        Me.InputBox01.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox01.HelpImage = Nothing
        Me.InputBox01.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox01.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox01.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox01.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox01.Location = New System.Drawing.Point(176, 148)
        Me.InputBox01.MaxValue = 999999999999999.0R
        Me.InputBox01.MinValue = 0.0R
        Me.InputBox01.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericSpecial
        Me.InputBox01.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox01.Name = Localization.StringTable.LookupString15300()
        Me.InputBox01.OpenHelpUp = False
        Me.InputBox01.PinCode = False
        Me.InputBox01.Size = New System.Drawing.Size(272, 20)
        Me.InputBox01.TabIndex = 5
        Me.InputBox01.TableName = Localization.StringTable.EmptyText()
        '
        'Caption04
        '
        Me.Caption04.AutoSize = True
        Me.Caption04.Location = New System.Drawing.Point(44, 218)
        Me.Caption04.Name = Localization.StringTable.LookupString15301()
        Me.Caption04.Size = New System.Drawing.Size(77, 13)
        Me.Caption04.TabIndex = 6
        Me.Caption04.Text = Localization.StringTable.LookupString15302()
        '
        'InputBox02
        '
        Me.InputBox02.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox02.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox02.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox02.AllowHelp = False
        Me.InputBox02.AllowsNegative = False
        Me.InputBox02.AllowsSpaces = True
        Me.InputBox02.AllowType = False
        Me.InputBox02.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox02.CharCase = False
        Me.InputBox02.conStr = Nothing
        Me.InputBox02.DecimalsPlaces = CType(3, Short)
        Me.InputBox02.Enabled = False
        Me.InputBox02.EnableHelpButton = False
        Me.InputBox02.ForeColor = System.Drawing.Color.Black
        Me.InputBox02.HasParentCntrl = True
        Me.InputBox02.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox02.HelpImage = Nothing
        Me.InputBox02.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox02.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox02.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox02.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox02.Location = New System.Drawing.Point(595, 66)
        Me.InputBox02.MaxValue = 999999999999999.0R
        Me.InputBox02.MinValue = 0.0R
        Me.InputBox02.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox02.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox02.Name = Localization.StringTable.LookupString15303()
        Me.InputBox02.OpenHelpUp = False
        Me.InputBox02.PinCode = False
        Me.InputBox02.Size = New System.Drawing.Size(100, 20)
        Me.InputBox02.TabIndex = 9
        Me.InputBox02.TableName = Localization.StringTable.EmptyText()
        Me.InputBox02.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption05
        '
        Me.Caption05.AutoSize = True
        Me.Caption05.Location = New System.Drawing.Point(44, 47)
        Me.Caption05.Name = Localization.StringTable.LookupString15304()
        Me.Caption05.Size = New System.Drawing.Size(104, 13)
        Me.Caption05.TabIndex = 8
        Me.Caption05.Text = Localization.StringTable.LookupString15305()
        '
        'InputBox03
        '
        Me.InputBox03.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox03.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox03.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox03.AllowHelp = False
        Me.InputBox03.AllowsNegative = False
        Me.InputBox03.AllowsSpaces = True
        Me.InputBox03.AllowType = False
        Me.InputBox03.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox03.CharCase = False
        Me.InputBox03.conStr = Nothing
        Me.InputBox03.DecimalsPlaces = CType(2, Short)
        Me.InputBox03.EnableHelpButton = False
        Me.InputBox03.ForeColor = System.Drawing.Color.Black
        Me.InputBox03.HasParentCntrl = True
        Me.InputBox03.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox03.HelpImage = Nothing
        Me.InputBox03.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox03.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox03.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox03.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox03.Location = New System.Drawing.Point(176, 44)
        Me.InputBox03.MaxValue = 999999999999999.0R
        Me.InputBox03.MinValue = 0.0R
        Me.InputBox03.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox03.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox03.Name = Localization.StringTable.LookupString15306()
        Me.InputBox03.OpenHelpUp = False
        Me.InputBox03.PinCode = False
        Me.InputBox03.Size = New System.Drawing.Size(100, 20)
        Me.InputBox03.TabIndex = 1
        Me.InputBox03.TableName = Localization.StringTable.EmptyText()
        Me.InputBox03.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption06
        '
        Me.Caption06.AutoSize = True
        Me.Caption06.Location = New System.Drawing.Point(44, 244)
        Me.Caption06.Name = Localization.StringTable.LookupString15307()
        Me.Caption06.Size = New System.Drawing.Size(91, 13)
        Me.Caption06.TabIndex = 10
        Me.Caption06.Text = Localization.StringTable.LookupString15308()
        '
        'InputBox04
        '
        Me.InputBox04.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox04.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox04.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox04.AllowHelp = False
        Me.InputBox04.AllowsNegative = False
        Me.InputBox04.AllowsSpaces = True
        Me.InputBox04.AllowType = False
        Me.InputBox04.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox04.CharCase = False
        Me.InputBox04.conStr = Nothing
        Me.InputBox04.DecimalsPlaces = CType(3, Short)
        Me.InputBox04.Enabled = False
        Me.InputBox04.EnableHelpButton = False
        Me.InputBox04.ForeColor = System.Drawing.Color.Black
        Me.InputBox04.HasParentCntrl = True
        Me.InputBox04.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox04.HelpImage = Nothing
        Me.InputBox04.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox04.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox04.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox04.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox04.Location = New System.Drawing.Point(595, 93)
        Me.InputBox04.MaxValue = 999999999999999.0R
        Me.InputBox04.MinValue = 0.0R
        Me.InputBox04.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox04.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox04.Name = Localization.StringTable.LookupString15309()
        Me.InputBox04.OpenHelpUp = False
        Me.InputBox04.PinCode = False
        Me.InputBox04.Size = New System.Drawing.Size(100, 20)
        Me.InputBox04.TabIndex = 10
        Me.InputBox04.TableName = Localization.StringTable.EmptyText()
        Me.InputBox04.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption07
        '
        Me.Caption07.AutoSize = True
        Me.Caption07.Location = New System.Drawing.Point(44, 270)
        Me.Caption07.Name = Localization.StringTable.LookupString15310()
        Me.Caption07.Size = New System.Drawing.Size(77, 13)
        Me.Caption07.TabIndex = 12
        Me.Caption07.Text = Localization.StringTable.LookupString15311()
        '
        'InputBox05
        '
        Me.InputBox05.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox05.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox05.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox05.AllowHelp = False
        Me.InputBox05.AllowsNegative = False
        Me.InputBox05.AllowsSpaces = True
        Me.InputBox05.AllowType = False
        Me.InputBox05.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox05.CharCase = False
        Me.InputBox05.conStr = Nothing
        Me.InputBox05.DecimalsPlaces = CType(3, Short)
        Me.InputBox05.Enabled = False
        Me.InputBox05.EnableHelpButton = False
        Me.InputBox05.ForeColor = System.Drawing.Color.Black
        Me.InputBox05.HasParentCntrl = True
        Me.InputBox05.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox05.HelpImage = Nothing
        Me.InputBox05.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox05.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox05.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox05.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox05.Location = New System.Drawing.Point(595, 120)
        Me.InputBox05.MaxValue = 999999999999999.0R
        Me.InputBox05.MinValue = 0.0R
        Me.InputBox05.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox05.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox05.Name = Localization.StringTable.LookupString15312()
        Me.InputBox05.OpenHelpUp = False
        Me.InputBox05.PinCode = False
        Me.InputBox05.Size = New System.Drawing.Size(100, 20)
        Me.InputBox05.TabIndex = 11
        Me.InputBox05.TableName = Localization.StringTable.EmptyText()
        Me.InputBox05.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption08
        '
        Me.Caption08.AutoSize = True
        Me.Caption08.Location = New System.Drawing.Point(502, 358)
        Me.Caption08.Name = Localization.StringTable.LookupString15313()
        Me.Caption08.Size = New System.Drawing.Size(58, 13)
        Me.Caption08.TabIndex = 14
        Me.Caption08.Text = Localization.StringTable.LookupString15314()
        Me.Caption08.Visible = False
        '
        'InputBox06
        '
        Me.InputBox06.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox06.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox06.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox06.AllowHelp = False
        Me.InputBox06.AllowsNegative = False
        Me.InputBox06.AllowsSpaces = True
        Me.InputBox06.AllowType = False
        Me.InputBox06.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox06.CharCase = False
        Me.InputBox06.conStr = Nothing
        Me.InputBox06.DecimalsPlaces = CType(3, Short)
        Me.InputBox06.Enabled = False
        Me.InputBox06.EnableHelpButton = False
        Me.InputBox06.ForeColor = System.Drawing.Color.Black
        Me.InputBox06.HasParentCntrl = True
        Me.InputBox06.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox06.HelpImage = Nothing
        Me.InputBox06.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox06.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox06.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox06.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox06.Location = New System.Drawing.Point(595, 355)
        Me.InputBox06.MaxValue = 999999999999999.0R
        Me.InputBox06.MinValue = 0.0R
        Me.InputBox06.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox06.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox06.Name = Localization.StringTable.LookupString15315()
        Me.InputBox06.OpenHelpUp = False
        Me.InputBox06.PinCode = False
        Me.InputBox06.Size = New System.Drawing.Size(100, 20)
        Me.InputBox06.TabIndex = 12
        Me.InputBox06.TableName = Localization.StringTable.EmptyText()
        Me.InputBox06.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.InputBox06.Visible = False
        '
        'Caption09
        '
        Me.Caption09.AutoSize = True
        Me.Caption09.Location = New System.Drawing.Point(502, 385)
        Me.Caption09.Name = Localization.StringTable.LookupString15316()
        Me.Caption09.Size = New System.Drawing.Size(68, 13)
        Me.Caption09.TabIndex = 16
        Me.Caption09.Text = Localization.StringTable.LookupString15317()
        Me.Caption09.Visible = False
        '
        'InputBox07
        '
        Me.InputBox07.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox07.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox07.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox07.AllowHelp = False
        Me.InputBox07.AllowsNegative = False
        Me.InputBox07.AllowsSpaces = True
        Me.InputBox07.AllowType = False
        Me.InputBox07.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox07.CharCase = False
        Me.InputBox07.conStr = Nothing
        Me.InputBox07.DecimalsPlaces = CType(3, Short)
        Me.InputBox07.Enabled = False
        Me.InputBox07.EnableHelpButton = False
        Me.InputBox07.ForeColor = System.Drawing.Color.Black
        Me.InputBox07.HasParentCntrl = True
        Me.InputBox07.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox07.HelpImage = Nothing
        Me.InputBox07.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox07.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox07.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox07.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox07.Location = New System.Drawing.Point(595, 382)
        Me.InputBox07.MaxValue = 999999999999999.0R
        Me.InputBox07.MinValue = 0.0R
        Me.InputBox07.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox07.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox07.Name = Localization.StringTable.LookupString15318()
        Me.InputBox07.OpenHelpUp = False
        Me.InputBox07.PinCode = False
        Me.InputBox07.Size = New System.Drawing.Size(100, 20)
        Me.InputBox07.TabIndex = 13
        Me.InputBox07.TableName = Localization.StringTable.EmptyText()
        Me.InputBox07.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.InputBox07.Visible = False
        '
        'Caption10
        '
        Me.Caption10.AutoSize = True
        Me.Caption10.Location = New System.Drawing.Point(502, 412)
        Me.Caption10.Name = Localization.StringTable.LookupString15319()
        Me.Caption10.Size = New System.Drawing.Size(45, 13)
        Me.Caption10.TabIndex = 18
        Me.Caption10.Text = Localization.StringTable.LookupString15320()
        Me.Caption10.Visible = False
        '
        'InputBox08
        '
        Me.InputBox08.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox08.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox08.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox08.AllowHelp = False
        Me.InputBox08.AllowsNegative = False
        Me.InputBox08.AllowsSpaces = True
        Me.InputBox08.AllowType = False
        Me.InputBox08.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox08.CharCase = False
        Me.InputBox08.conStr = Nothing
        Me.InputBox08.DecimalsPlaces = CType(3, Short)
        Me.InputBox08.Enabled = False
        Me.InputBox08.EnableHelpButton = False
        Me.InputBox08.ForeColor = System.Drawing.Color.Black
        Me.InputBox08.HasParentCntrl = True
        Me.InputBox08.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox08.HelpImage = Nothing
        Me.InputBox08.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox08.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox08.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox08.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox08.Location = New System.Drawing.Point(595, 409)
        Me.InputBox08.MaxValue = 999999999999999.0R
        Me.InputBox08.MinValue = 0.0R
        Me.InputBox08.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox08.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox08.Name = Localization.StringTable.LookupString15321()
        Me.InputBox08.OpenHelpUp = False
        Me.InputBox08.PinCode = False
        Me.InputBox08.Size = New System.Drawing.Size(100, 20)
        Me.InputBox08.TabIndex = 14
        Me.InputBox08.TableName = Localization.StringTable.EmptyText()
        Me.InputBox08.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.InputBox08.Visible = False
        '
        'Caption11
        '
        Me.Caption11.AutoSize = True
        Me.Caption11.Location = New System.Drawing.Point(502, 439)
        Me.Caption11.Name = Localization.StringTable.LookupString15322()
        Me.Caption11.Size = New System.Drawing.Size(53, 13)
        Me.Caption11.TabIndex = 20
        Me.Caption11.Text = Localization.StringTable.LookupString15323()
        Me.Caption11.Visible = False
        '
        'InputBox09
        '
        Me.InputBox09.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox09.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox09.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox09.AllowHelp = False
        Me.InputBox09.AllowsNegative = False
        Me.InputBox09.AllowsSpaces = True
        Me.InputBox09.AllowType = False
        Me.InputBox09.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox09.CharCase = False
        Me.InputBox09.conStr = Nothing
        Me.InputBox09.DecimalsPlaces = CType(3, Short)
        Me.InputBox09.Enabled = False
        Me.InputBox09.EnableHelpButton = False
        Me.InputBox09.ForeColor = System.Drawing.Color.Black
        Me.InputBox09.HasParentCntrl = True
        Me.InputBox09.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox09.HelpImage = Nothing
        Me.InputBox09.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox09.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox09.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox09.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox09.Location = New System.Drawing.Point(595, 436)
        Me.InputBox09.MaxValue = 999999999999999.0R
        Me.InputBox09.MinValue = 0.0R
        Me.InputBox09.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox09.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox09.Name = Localization.StringTable.LookupString15324()
        Me.InputBox09.OpenHelpUp = False
        Me.InputBox09.PinCode = False
        Me.InputBox09.Size = New System.Drawing.Size(100, 20)
        Me.InputBox09.TabIndex = 15
        Me.InputBox09.TableName = Localization.StringTable.EmptyText()
        Me.InputBox09.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.InputBox09.Visible = False
        '
        'Caption12
        '
        Me.Caption12.AutoSize = True
        Me.Caption12.Location = New System.Drawing.Point(44, 100)
        Me.Caption12.Name = Localization.StringTable.LookupString15325()
        Me.Caption12.Size = New System.Drawing.Size(102, 13)
        Me.Caption12.TabIndex = 22
        Me.Caption12.Text = Localization.StringTable.LookupString15326()
        '
        'InputBox10
        '
        Me.InputBox10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox10.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox10.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox10.AllowHelp = False
        Me.InputBox10.AllowsNegative = False
        Me.InputBox10.AllowsSpaces = True
        Me.InputBox10.AllowType = False
        Me.InputBox10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox10.CharCase = False
        Me.InputBox10.conStr = Nothing
        Me.InputBox10.DecimalsPlaces = CType(2, Short)
        Me.InputBox10.EnableHelpButton = False
        Me.InputBox10.ForeColor = System.Drawing.Color.Black
        Me.InputBox10.HasParentCntrl = True
        Me.InputBox10.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox10.HelpImage = Nothing
        Me.InputBox10.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox10.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox10.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox10.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox10.Location = New System.Drawing.Point(176, 96)
        Me.InputBox10.MaxValue = 999999999999999.0R
        Me.InputBox10.MinValue = 0.0R
        Me.InputBox10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox10.Name = Localization.StringTable.LookupString15327()
        Me.InputBox10.OpenHelpUp = False
        Me.InputBox10.PinCode = False
        Me.InputBox10.Size = New System.Drawing.Size(100, 20)
        Me.InputBox10.TabIndex = 3
        Me.InputBox10.TableName = Localization.StringTable.EmptyText()
        Me.InputBox10.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption13
        '
        Me.Caption13.AutoSize = True
        Me.Caption13.Location = New System.Drawing.Point(502, 153)
        Me.Caption13.Name = Localization.StringTable.LookupString15328()
        Me.Caption13.Size = New System.Drawing.Size(64, 13)
        Me.Caption13.TabIndex = 24
        Me.Caption13.Text = Localization.StringTable.LookupString15329()
        '
        'InputBox11
        '
        Me.InputBox11.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox11.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox11.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox11.AllowHelp = False
        Me.InputBox11.AllowsNegative = False
        Me.InputBox11.AllowsSpaces = True
        Me.InputBox11.AllowType = False
        Me.InputBox11.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox11.CharCase = False
        Me.InputBox11.conStr = Nothing
        Me.InputBox11.DecimalsPlaces = CType(3, Short)
        Me.InputBox11.Enabled = False
        Me.InputBox11.EnableHelpButton = False
        Me.InputBox11.ForeColor = System.Drawing.Color.Black
        Me.InputBox11.HasParentCntrl = True
        Me.InputBox11.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox11.HelpImage = Nothing
        Me.InputBox11.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox11.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox11.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox11.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox11.Location = New System.Drawing.Point(595, 150)
        Me.InputBox11.MaxValue = 999999999999999.0R
        Me.InputBox11.MinValue = 0.0R
        Me.InputBox11.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox11.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox11.Name = Localization.StringTable.LookupString15330()
        Me.InputBox11.OpenHelpUp = False
        Me.InputBox11.PinCode = False
        Me.InputBox11.Size = New System.Drawing.Size(100, 20)
        Me.InputBox11.TabIndex = 16
        Me.InputBox11.TableName = Localization.StringTable.EmptyText()
        Me.InputBox11.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption14
        '
        Me.Caption14.AutoSize = True
        Me.Caption14.Location = New System.Drawing.Point(502, 180)
        Me.Caption14.Name = Localization.StringTable.LookupString15331()
        Me.Caption14.Size = New System.Drawing.Size(63, 13)
        Me.Caption14.TabIndex = 26
        Me.Caption14.Text = Localization.StringTable.LookupString15332()
        '
        'InputBox12
        '
        Me.InputBox12.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox12.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox12.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox12.AllowHelp = False
        Me.InputBox12.AllowsNegative = False
        Me.InputBox12.AllowsSpaces = True
        Me.InputBox12.AllowType = False
        Me.InputBox12.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox12.CharCase = False
        Me.InputBox12.conStr = Nothing
        Me.InputBox12.DecimalsPlaces = CType(3, Short)
        Me.InputBox12.Enabled = False
        Me.InputBox12.EnableHelpButton = False
        Me.InputBox12.ForeColor = System.Drawing.Color.Black
        Me.InputBox12.HasParentCntrl = True
        Me.InputBox12.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox12.HelpImage = Nothing
        Me.InputBox12.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox12.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox12.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox12.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox12.Location = New System.Drawing.Point(595, 177)
        Me.InputBox12.MaxValue = 999999999999999.0R
        Me.InputBox12.MinValue = 0.0R
        Me.InputBox12.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox12.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox12.Name = Localization.StringTable.LookupString15333()
        Me.InputBox12.OpenHelpUp = False
        Me.InputBox12.PinCode = False
        Me.InputBox12.Size = New System.Drawing.Size(100, 20)
        Me.InputBox12.TabIndex = 17
        Me.InputBox12.TableName = Localization.StringTable.EmptyText()
        Me.InputBox12.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption15
        '
        Me.Caption15.AutoSize = True
        Me.Caption15.Location = New System.Drawing.Point(120, 418)
        Me.Caption15.Name = Localization.StringTable.LookupString15334()
        Me.Caption15.Size = New System.Drawing.Size(46, 13)
        Me.Caption15.TabIndex = 28
        Me.Caption15.Text = Localization.StringTable.LookupString15286()
        Me.Caption15.Visible = False
        '
        'InputBox13
        '
        Me.InputBox13.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox13.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox13.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox13.AllowHelp = False
        Me.InputBox13.AllowsNegative = False
        Me.InputBox13.AllowsSpaces = True
        Me.InputBox13.AllowType = False
        Me.InputBox13.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox13.CharCase = False
        Me.InputBox13.conStr = Nothing
        Me.InputBox13.DecimalsPlaces = CType(3, Short)
        Me.InputBox13.EnableHelpButton = False
        Me.InputBox13.ForeColor = System.Drawing.Color.Black
        Me.InputBox13.HasParentCntrl = True
        Me.InputBox13.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox13.HelpImage = Nothing
        Me.InputBox13.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox13.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox13.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox13.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox13.Location = New System.Drawing.Point(185, 415)
        Me.InputBox13.MaxValue = 999999999999999.0R
        Me.InputBox13.MinValue = 0.0R
        Me.InputBox13.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox13.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox13.Name = Localization.StringTable.LookupString15335()
        Me.InputBox13.OpenHelpUp = False
        Me.InputBox13.PinCode = False
        Me.InputBox13.Size = New System.Drawing.Size(100, 20)
        Me.InputBox13.TabIndex = 29
        Me.InputBox13.TableName = Localization.StringTable.EmptyText()
        Me.InputBox13.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.InputBox13.Visible = False
        '
        'Caption16
        '
        Me.Caption16.AutoSize = True
        Me.Caption16.Location = New System.Drawing.Point(120, 439)
        Me.Caption16.Name = Localization.StringTable.LookupString15336()
        Me.Caption16.Size = New System.Drawing.Size(58, 13)
        Me.Caption16.TabIndex = 30
        Me.Caption16.Text = Localization.StringTable.LookupString15288()
        Me.Caption16.Visible = False
        '
        'InputBox14
        '
        Me.InputBox14.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox14.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox14.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox14.AllowHelp = False
        Me.InputBox14.AllowsNegative = False
        Me.InputBox14.AllowsSpaces = True
        Me.InputBox14.AllowType = False
        Me.InputBox14.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox14.CharCase = False
        Me.InputBox14.conStr = Nothing
        Me.InputBox14.DecimalsPlaces = CType(3, Short)
        Me.InputBox14.EnableHelpButton = False
        Me.InputBox14.ForeColor = System.Drawing.Color.Black
        Me.InputBox14.HasParentCntrl = True
        Me.InputBox14.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox14.HelpImage = Nothing
        Me.InputBox14.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox14.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox14.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox14.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox14.Location = New System.Drawing.Point(185, 436)
        Me.InputBox14.MaxValue = 999999999999999.0R
        Me.InputBox14.MinValue = 0.0R
        Me.InputBox14.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox14.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox14.Name = Localization.StringTable.LookupString15337()
        Me.InputBox14.OpenHelpUp = False
        Me.InputBox14.PinCode = False
        Me.InputBox14.Size = New System.Drawing.Size(100, 20)
        Me.InputBox14.TabIndex = 31
        Me.InputBox14.TableName = Localization.StringTable.EmptyText()
        Me.InputBox14.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.InputBox14.Visible = False
        '
        'Caption17
        '
        Me.Caption17.AutoSize = True
        Me.Caption17.Location = New System.Drawing.Point(44, 74)
        Me.Caption17.Name = Localization.StringTable.LookupString15338()
        Me.Caption17.Size = New System.Drawing.Size(115, 13)
        Me.Caption17.TabIndex = 32
        Me.Caption17.Text = Localization.StringTable.LookupString15339()
        '
        'InputBox15
        '
        Me.InputBox15.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox15.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox15.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox15.AllowHelp = False
        Me.InputBox15.AllowsNegative = False
        Me.InputBox15.AllowsSpaces = True
        Me.InputBox15.AllowType = False
        Me.InputBox15.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputBox15.CharCase = False
        Me.InputBox15.conStr = Nothing
        Me.InputBox15.DecimalsPlaces = CType(2, Short)
        Me.InputBox15.EnableHelpButton = False
        Me.InputBox15.ForeColor = System.Drawing.Color.Black
        Me.InputBox15.HasParentCntrl = True
        Me.InputBox15.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox15.HelpImage = Nothing
        Me.InputBox15.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox15.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox15.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox15.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox15.Location = New System.Drawing.Point(176, 70)
        Me.InputBox15.MaxValue = 999999999999999.0R
        Me.InputBox15.MinValue = 0.0R
        Me.InputBox15.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.InputBox15.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox15.Name = Localization.StringTable.LookupString15340()
        Me.InputBox15.OpenHelpUp = False
        Me.InputBox15.PinCode = False
        Me.InputBox15.Size = New System.Drawing.Size(100, 20)
        Me.InputBox15.TabIndex = 2
        Me.InputBox15.TableName = Localization.StringTable.EmptyText()
        Me.InputBox15.Text = Localization.StringTable.DefaultBoxText()
        Me.InputBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Caption18
        '
        Me.Caption18.AutoSize = True
        Me.Caption18.Location = New System.Drawing.Point(44, 126)
        Me.Caption18.Name = Localization.StringTable.CachedString622()
        Me.Caption18.Size = New System.Drawing.Size(44, 13)
        Me.Caption18.TabIndex = 34
        Me.Caption18.Text = Localization.StringTable.ColorHeaderText()
        '
        'InputBox16
        '
        Me.InputBox16.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox16.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox16.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox16.AllowHelp = False
        Me.InputBox16.AllowsNegative = False
        Me.InputBox16.AllowsSpaces = True
        Me.InputBox16.AllowType = False
        Me.InputBox16.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox16.CharCase = True
        Me.InputBox16.conStr = Nothing
        Me.InputBox16.DecimalsPlaces = CType(0, Short)
        Me.InputBox16.EnableHelpButton = False
        Me.InputBox16.ForeColor = System.Drawing.Color.Black
        Me.InputBox16.HasParentCntrl = True
        Me.InputBox16.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox16.HelpImage = Nothing
        Me.InputBox16.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox16.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox16.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox16.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox16.Location = New System.Drawing.Point(176, 122)
        Me.InputBox16.MaxValue = 999999999999999.0R
        Me.InputBox16.MinValue = 0.0R
        Me.InputBox16.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericSpecial
        Me.InputBox16.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox16.Name = Localization.StringTable.CachedString630()
        Me.InputBox16.OpenHelpUp = False
        Me.InputBox16.PinCode = False
        Me.InputBox16.Size = New System.Drawing.Size(272, 20)
        Me.InputBox16.TabIndex = 4
        Me.InputBox16.TableName = Localization.StringTable.EmptyText()
        '
        'Caption19
        '
        Me.Caption19.AutoSize = True
        Me.Caption19.Location = New System.Drawing.Point(308, 418)
        Me.Caption19.Name = Localization.StringTable.LookupString15341()
        Me.Caption19.Size = New System.Drawing.Size(46, 13)
        Me.Caption19.TabIndex = 36
        Me.Caption19.Text = Localization.StringTable.CachedText6064()
        Me.Caption19.Visible = False
        '
        'InputBox17
        '
        Me.InputBox17.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox17.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox17.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox17.AllowHelp = False
        Me.InputBox17.AllowsNegative = False
        Me.InputBox17.AllowsSpaces = True
        Me.InputBox17.AllowType = False
        Me.InputBox17.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox17.CharCase = True
        Me.InputBox17.conStr = Nothing
        Me.InputBox17.DecimalsPlaces = CType(0, Short)
        Me.InputBox17.EnableHelpButton = False
        Me.InputBox17.ForeColor = System.Drawing.Color.Black
        Me.InputBox17.HasParentCntrl = True
        Me.InputBox17.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox17.HelpImage = Nothing
        Me.InputBox17.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox17.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox17.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox17.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox17.Location = New System.Drawing.Point(364, 415)
        Me.InputBox17.MaxValue = 999999999999999.0R
        Me.InputBox17.MinValue = 0.0R
        Me.InputBox17.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericSpecial
        Me.InputBox17.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox17.Name = Localization.StringTable.LookupString15342()
        Me.InputBox17.OpenHelpUp = False
        Me.InputBox17.PinCode = False
        Me.InputBox17.Size = New System.Drawing.Size(100, 20)
        Me.InputBox17.TabIndex = 37
        Me.InputBox17.TableName = Localization.StringTable.EmptyText()
        Me.InputBox17.Visible = False
        '
        'Caption20
        '
        Me.Caption20.AutoSize = True
        Me.Caption20.Location = New System.Drawing.Point(308, 439)
        Me.Caption20.Name = Localization.StringTable.LookupString15343()
        Me.Caption20.Size = New System.Drawing.Size(45, 13)
        Me.Caption20.TabIndex = 38
        Me.Caption20.Text = Localization.StringTable.SizeFieldName()
        Me.Caption20.Visible = False
        '
        'InputBox18
        '
        Me.InputBox18.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputBox18.ActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox18.ActiveForeColor = System.Drawing.Color.Black
        Me.InputBox18.AllowHelp = False
        Me.InputBox18.AllowsNegative = False
        Me.InputBox18.AllowsSpaces = True
        Me.InputBox18.AllowType = False
        Me.InputBox18.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.M
        Me.InputBox18.CharCase = True
        Me.InputBox18.conStr = Nothing
        Me.InputBox18.DecimalsPlaces = CType(0, Short)
        Me.InputBox18.EnableHelpButton = False
        Me.InputBox18.ForeColor = System.Drawing.Color.Black
        Me.InputBox18.HasParentCntrl = True
        Me.InputBox18.HelpFieldName = Localization.StringTable.EmptyText()
        Me.InputBox18.HelpImage = Nothing
        Me.InputBox18.HelpKeyField = Localization.StringTable.EmptyText()
        Me.InputBox18.InActiveBackColor = System.Drawing.Color.White
        Me.InputBox18.InActiveFont = New System.Drawing.Font(Localization.StringTable.TextboxFontName(), 9.0!)
        Me.InputBox18.InActiveForeColor = System.Drawing.Color.Black
        Me.InputBox18.Location = New System.Drawing.Point(364, 436)
        Me.InputBox18.MaxValue = 999999999999999.0R
        Me.InputBox18.MinValue = 0.0R
        Me.InputBox18.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumericSpecial
        Me.InputBox18.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.InputBox18.Name = Localization.StringTable.LookupString15344()
        Me.InputBox18.OpenHelpUp = False
        Me.InputBox18.PinCode = False
        Me.InputBox18.Size = New System.Drawing.Size(100, 20)
        Me.InputBox18.TabIndex = 39
        Me.InputBox18.TableName = Localization.StringTable.EmptyText()
        Me.InputBox18.Visible = False
        '
        'EditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Caption01)
        Me.Controls.Add(Me.DetailPanel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.EntryPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LookupString15345()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.DetailPanel.ResumeLayout(False)
        Me.DetailPanel.PerformLayout()
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
