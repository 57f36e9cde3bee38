Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class JobEntryForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JobEntryForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.GridPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.QueryButton = New System.Windows.Forms.Button()
        Me.TotalRecordsLabel = New System.Windows.Forms.Label()
        Me.FileLabel = New System.Windows.Forms.Label()
        Me.FilterSenderComboBox = New System.Windows.Forms.ComboBox()
        Me.FilterMotorComboBox = New System.Windows.Forms.ComboBox()
        Me.FilterSenderLabel = New System.Windows.Forms.Label()
        Me.FilterMotorLabel = New System.Windows.Forms.Label()
        Me.SelectAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.PrintInvButton = New System.Windows.Forms.Button()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.ModifyButton = New System.Windows.Forms.Button()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.RecordGrid = New System.Windows.Forms.DataGridView()
        Me.MarkColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DisplayJobDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SenderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MotorColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HpColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RpmColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PitchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SwgColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SlotColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TonsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conn1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhaseColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmpColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LengthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conn2Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WindingColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemarkColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryPanel = New System.Windows.Forms.Panel()
        Me.SenderComboBox = New System.Windows.Forms.ComboBox()
        Me.MotorComboBox = New System.Windows.Forms.ComboBox()
        Me.JobDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.RemarkTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RemarkLabel = New System.Windows.Forms.Label()
        Me.WindingTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.WindingLabel = New System.Windows.Forms.Label()
        Me.LengthLabel = New System.Windows.Forms.Label()
        Me.LengthTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AmpLabel = New System.Windows.Forms.Label()
        Me.AmpTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PhaseTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PhaseLabel = New System.Windows.Forms.Label()
        Me.WeightLabel = New System.Windows.Forms.Label()
        Me.WeightTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Conn2Label = New System.Windows.Forms.Label()
        Me.Conn2TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.OdTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Conn1TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.OdLabel = New System.Windows.Forms.Label()
        Me.Conn1Label = New System.Windows.Forms.Label()
        Me.TonsLabel = New System.Windows.Forms.Label()
        Me.TonsTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SlotLabel = New System.Windows.Forms.Label()
        Me.SlotTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SwgTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SwgLabel = New System.Windows.Forms.Label()
        Me.PitchLabel = New System.Windows.Forms.Label()
        Me.PitchTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RpmLabel = New System.Windows.Forms.Label()
        Me.RpmTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.HpTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CdLabel = New System.Windows.Forms.Label()
        Me.BackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.JobNoLabel = New System.Windows.Forms.Label()
        Me.SpanLabel = New System.Windows.Forms.Label()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PhotoBox = New System.Windows.Forms.PictureBox()
        Me.BrowsePhotoButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.InvoiceOtherLabel = New System.Windows.Forms.Label()
        Me.PhotoPathTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PhotoCheckBox = New System.Windows.Forms.CheckBox()
        Me.GridPanel.SuspendLayout()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EntryPanel.SuspendLayout()
        CType(Me.PhotoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(770, 2)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = Localization.StringTable.ExitButtonName()
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.ExitButton.TabIndex = 122
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = Localization.StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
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
        Me.TitleLabel.TabIndex = 121
        Me.TitleLabel.Text = Localization.StringTable.JobEntryTitle()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.BtnPrnt = Me.PrintButton
        Me.GridPanel.BtnQry = Me.QueryButton
        Me.GridPanel.Controls.Add(Me.PhotoCheckBox)
        Me.GridPanel.Controls.Add(Me.TotalRecordsLabel)
        Me.GridPanel.Controls.Add(Me.FileLabel)
        Me.GridPanel.Controls.Add(Me.QueryButton)
        Me.GridPanel.Controls.Add(Me.FilterSenderComboBox)
        Me.GridPanel.Controls.Add(Me.FilterMotorComboBox)
        Me.GridPanel.Controls.Add(Me.FilterSenderLabel)
        Me.GridPanel.Controls.Add(Me.FilterMotorLabel)
        Me.GridPanel.Controls.Add(Me.SelectAllCheckBox)
        Me.GridPanel.Controls.Add(Me.PrintButton)
        Me.GridPanel.Controls.Add(Me.PrintInvButton)
        Me.GridPanel.Controls.Add(Me.NewButton)
        Me.GridPanel.Controls.Add(Me.ModifyButton)
        Me.GridPanel.Controls.Add(Me.RemoveButton)
        Me.GridPanel.Controls.Add(Me.SearchTextBox)
        Me.GridPanel.Controls.Add(Me.SearchLabel)
        Me.GridPanel.Controls.Add(Me.RecordGrid)
        Me.GridPanel.DbFieldNames = Nothing
        Me.GridPanel.DbPassword = Localization.StringTable.EmptyText()
        Me.GridPanel.DbSourceFile = Localization.StringTable.DbSourceFileText()
        Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.GridPanel.DbTableName = Localization.StringTable.JobTableName()
        Me.GridPanel.DesignChngOn = False
        Me.GridPanel.DGrdLst = Me.RecordGrid
        Me.GridPanel.Location = New System.Drawing.Point(0, 33)
        Me.GridPanel.Name = Localization.StringTable.GetStringSlot2677()
        Me.GridPanel.SetDbFldToQry = False
        Me.GridPanel.Size = New System.Drawing.Size(800, 484)
        Me.GridPanel.TabIndex = 123
        Me.GridPanel.TxtSearch = Me.SearchTextBox
        '
        'PrintButton
        '
        Me.PrintButton.Location = New System.Drawing.Point(616, 436)
        Me.PrintButton.Name = Localization.StringTable.PrintButtonName()
        Me.PrintButton.Size = New System.Drawing.Size(56, 37)
        Me.PrintButton.TabIndex = 14
        Me.PrintButton.Text = Localization.StringTable.CachedString691()
        '
        'QueryButton
        '
        Me.QueryButton.Location = New System.Drawing.Point(678, 436)
        Me.QueryButton.Name = Localization.StringTable.CachedString692()
        Me.QueryButton.Size = New System.Drawing.Size(62, 37)
        Me.QueryButton.TabIndex = 366
        Me.QueryButton.Text = Localization.StringTable.CachedString693()
        '
        'TotalRecordsLabel
        '
        Me.TotalRecordsLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TotalRecordsLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecordsLabel.ForeColor = System.Drawing.Color.Black
        Me.TotalRecordsLabel.Location = New System.Drawing.Point(160, 455)
        Me.TotalRecordsLabel.Name = Localization.StringTable.TotalRecordsLabelName()
        Me.TotalRecordsLabel.Size = New System.Drawing.Size(74, 18)
        Me.TotalRecordsLabel.TabIndex = 368
        Me.TotalRecordsLabel.Text = Localization.StringTable.TotalRecordsText()
        Me.TotalRecordsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FileLabel
        '
        Me.FileLabel.AutoSize = True
        Me.FileLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileLabel.ForeColor = System.Drawing.Color.Black
        Me.FileLabel.Location = New System.Drawing.Point(157, 437)
        Me.FileLabel.Name = Localization.StringTable.FileLabelName()
        Me.FileLabel.Size = New System.Drawing.Size(83, 15)
        Me.FileLabel.TabIndex = 367
        Me.FileLabel.Text = Localization.StringTable.FileLabelText()
        '
        'FilterSenderComboBox
        '
        Me.FilterSenderComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.FilterSenderComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.FilterSenderComboBox.BackColor = System.Drawing.Color.White
        Me.FilterSenderComboBox.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterSenderComboBox.FormattingEnabled = True
        Me.FilterSenderComboBox.Location = New System.Drawing.Point(216, 25)
        Me.FilterSenderComboBox.MaxLength = 25
        Me.FilterSenderComboBox.Name = Localization.StringTable.FilterSenderComboName()
        Me.FilterSenderComboBox.Size = New System.Drawing.Size(260, 23)
        Me.FilterSenderComboBox.Sorted = True
        Me.FilterSenderComboBox.TabIndex = 362
        '
        'FilterMotorComboBox
        '
        Me.FilterMotorComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.FilterMotorComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.FilterMotorComboBox.BackColor = System.Drawing.Color.White
        Me.FilterMotorComboBox.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterMotorComboBox.FormattingEnabled = True
        Me.FilterMotorComboBox.Location = New System.Drawing.Point(482, 25)
        Me.FilterMotorComboBox.MaxLength = 20
        Me.FilterMotorComboBox.Name = Localization.StringTable.FilterMotorComboName()
        Me.FilterMotorComboBox.Size = New System.Drawing.Size(258, 23)
        Me.FilterMotorComboBox.Sorted = True
        Me.FilterMotorComboBox.TabIndex = 363
        '
        'FilterSenderLabel
        '
        Me.FilterSenderLabel.AutoSize = True
        Me.FilterSenderLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterSenderLabel.Location = New System.Drawing.Point(482, 7)
        Me.FilterSenderLabel.Name = Localization.StringTable.FilterSenderLabelName()
        Me.FilterSenderLabel.Size = New System.Drawing.Size(102, 15)
        Me.FilterSenderLabel.TabIndex = 365
        Me.FilterSenderLabel.Text = Localization.StringTable.MotorCaption()
        '
        'FilterMotorLabel
        '
        Me.FilterMotorLabel.AutoSize = True
        Me.FilterMotorLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterMotorLabel.Location = New System.Drawing.Point(216, 7)
        Me.FilterMotorLabel.Name = Localization.StringTable.FilterMotorLabelName()
        Me.FilterMotorLabel.Size = New System.Drawing.Size(93, 15)
        Me.FilterMotorLabel.TabIndex = 364
        Me.FilterMotorLabel.Text = Localization.StringTable.SenderCaption()
        '
        'SelectAllCheckBox
        '
        Me.SelectAllCheckBox.AutoSize = True
        Me.SelectAllCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAllCheckBox.Location = New System.Drawing.Point(66, 445)
        Me.SelectAllCheckBox.Name = Localization.StringTable.DecodedText3172()
        Me.SelectAllCheckBox.Size = New System.Drawing.Size(75, 19)
        Me.SelectAllCheckBox.TabIndex = 278
        Me.SelectAllCheckBox.Text = Localization.StringTable.GetString834()
        Me.SelectAllCheckBox.UseVisualStyleBackColor = True
        '
        'PrintInvButton
        '
        Me.PrintInvButton.AutoSize = True
        Me.PrintInvButton.BackColor = System.Drawing.Color.White
        Me.PrintInvButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintInvButton.Image = CType(resources.GetObject(Localization.StringTable.Text19301()), System.Drawing.Image)
        Me.PrintInvButton.Location = New System.Drawing.Point(352, 436)
        Me.PrintInvButton.Name = Localization.StringTable.StringAt6399()
        Me.PrintInvButton.Size = New System.Drawing.Size(66, 37)
        Me.PrintInvButton.TabIndex = 13
        Me.PrintInvButton.Text = Localization.StringTable.CachedString15052()
        Me.PrintInvButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.PrintInvButton.UseVisualStyleBackColor = False
        '
        'NewButton
        '
        Me.NewButton.Location = New System.Drawing.Point(424, 436)
        Me.NewButton.Name = Localization.StringTable.GetString901()
        Me.NewButton.Size = New System.Drawing.Size(56, 37)
        Me.NewButton.TabIndex = 6
        Me.NewButton.Text = Localization.StringTable.GetString902()
        '
        'ModifyButton
        '
        Me.ModifyButton.Location = New System.Drawing.Point(486, 436)
        Me.ModifyButton.Name = Localization.StringTable.GetString905()
        Me.ModifyButton.Size = New System.Drawing.Size(56, 37)
        Me.ModifyButton.TabIndex = 7
        Me.ModifyButton.Text = Localization.StringTable.GetString906()
        '
        'RemoveButton
        '
        Me.RemoveButton.Location = New System.Drawing.Point(548, 436)
        Me.RemoveButton.Name = Localization.StringTable.GetString899()
        Me.RemoveButton.Size = New System.Drawing.Size(62, 37)
        Me.RemoveButton.TabIndex = 8
        Me.RemoveButton.Text = Localization.StringTable.GetString900()
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(66, 26)
        Me.SearchTextBox.Name = Localization.StringTable.GetString830()
        Me.SearchTextBox.Size = New System.Drawing.Size(141, 20)
        Me.SearchTextBox.TabIndex = 2
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(66, 7)
        Me.SearchLabel.Name = Localization.StringTable.GetString831()
        Me.SearchLabel.Size = New System.Drawing.Size(46, 15)
        Me.SearchLabel.TabIndex = 1
        Me.SearchLabel.Text = Localization.StringTable.GetString832()
        '
        'RecordGrid
        '
        Me.RecordGrid.AllowUserToAddRows = False
        Me.RecordGrid.AllowUserToResizeRows = False
        Me.RecordGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.RecordGrid.ColumnHeadersHeight = 25
        Me.RecordGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MarkColumn, Me.DisplayJobDateColumn, Me.JobDateColumn, Me.SenderColumn, Me.MotorColumn, Me.HpColumn, Me.RpmColumn, Me.PitchColumn, Me.SwgColumn, Me.SlotColumn, Me.TonsColumn, Me.Conn1Column, Me.PhaseColumn, Me.AmpColumn, Me.LengthColumn, Me.OdColumn, Me.Conn2Column, Me.WeightColumn, Me.WindingColumn, Me.RemarkColumn, Me.SerialColumn})
        Me.RecordGrid.Location = New System.Drawing.Point(66, 52)
        Me.RecordGrid.MultiSelect = False
        Me.RecordGrid.Name = Localization.StringTable.CachedString698()
        Me.RecordGrid.RowHeadersWidth = 10
        Me.RecordGrid.Size = New System.Drawing.Size(674, 381)
        Me.RecordGrid.TabIndex = 0
        '
        'MarkColumn
        '
        Me.MarkColumn.HeaderText = Localization.StringTable.CachedText1437()
        Me.MarkColumn.Name = Localization.StringTable.MarkColumnName()
        Me.MarkColumn.Width = 30
        '
        'DisplayJobDateColumn
        '
        Me.DisplayJobDateColumn.DataPropertyName = Localization.StringTable.DisplayJobDateField()
        DataGridViewCellStyle1.Format = Localization.StringTable.CachedString721()
        Me.DisplayJobDateColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.DisplayJobDateColumn.HeaderText = Localization.StringTable.DateCaption()
        Me.DisplayJobDateColumn.Name = Localization.StringTable.DisplayJobDateColumnName()
        Me.DisplayJobDateColumn.ReadOnly = True
        Me.DisplayJobDateColumn.Width = 70
        '
        'JobDateColumn
        '
        Me.JobDateColumn.DataPropertyName = Localization.StringTable.JobDateField()
        Me.JobDateColumn.HeaderText = Localization.StringTable.DateCaption()
        Me.JobDateColumn.Name = Localization.StringTable.JobDateColumnName()
        Me.JobDateColumn.ReadOnly = True
        Me.JobDateColumn.Visible = False
        '
        'SenderColumn
        '
        Me.SenderColumn.DataPropertyName = Localization.StringTable.SenderField()
        Me.SenderColumn.HeaderText = Localization.StringTable.SenderCaption()
        Me.SenderColumn.Name = Localization.StringTable.SenderColumnName()
        Me.SenderColumn.ReadOnly = True
        Me.SenderColumn.Width = 270
        '
        'MotorColumn
        '
        Me.MotorColumn.DataPropertyName = Localization.StringTable.MotorField()
        Me.MotorColumn.HeaderText = Localization.StringTable.MotorCaption()
        Me.MotorColumn.Name = Localization.StringTable.MotorColumnName()
        Me.MotorColumn.ReadOnly = True
        Me.MotorColumn.Width = 270
        '
        'HpColumn
        '
        Me.HpColumn.DataPropertyName = Localization.StringTable.HpField()
        Me.HpColumn.HeaderText = Localization.StringTable.HpCaption()
        Me.HpColumn.Name = Localization.StringTable.HpColumnName()
        Me.HpColumn.ReadOnly = True
        Me.HpColumn.Visible = False
        '
        'RpmColumn
        '
        Me.RpmColumn.DataPropertyName = Localization.StringTable.RpmField()
        Me.RpmColumn.HeaderText = Localization.StringTable.RpmCaption()
        Me.RpmColumn.Name = Localization.StringTable.RpmColumnName()
        Me.RpmColumn.ReadOnly = True
        Me.RpmColumn.Visible = False
        '
        'PitchColumn
        '
        Me.PitchColumn.DataPropertyName = Localization.StringTable.PitchField()
        Me.PitchColumn.HeaderText = Localization.StringTable.PitchCaption()
        Me.PitchColumn.Name = Localization.StringTable.PitchColumnName()
        Me.PitchColumn.ReadOnly = True
        Me.PitchColumn.Visible = False
        '
        'SwgColumn
        '
        Me.SwgColumn.DataPropertyName = Localization.StringTable.SwgField()
        Me.SwgColumn.HeaderText = Localization.StringTable.SwgCaption()
        Me.SwgColumn.Name = Localization.StringTable.SwgColumnName()
        Me.SwgColumn.ReadOnly = True
        Me.SwgColumn.Visible = False
        '
        'SlotColumn
        '
        Me.SlotColumn.DataPropertyName = Localization.StringTable.SlotField()
        Me.SlotColumn.HeaderText = Localization.StringTable.SlotCaption()
        Me.SlotColumn.Name = Localization.StringTable.SlotColumnName()
        Me.SlotColumn.ReadOnly = True
        Me.SlotColumn.Visible = False
        '
        'TonsColumn
        '
        Me.TonsColumn.DataPropertyName = Localization.StringTable.TonsField()
        Me.TonsColumn.HeaderText = Localization.StringTable.TonsCaption()
        Me.TonsColumn.Name = Localization.StringTable.TonsColumnName()
        Me.TonsColumn.ReadOnly = True
        Me.TonsColumn.Visible = False
        '
        'Conn1Column
        '
        Me.Conn1Column.DataPropertyName = Localization.StringTable.Conn1Field()
        Me.Conn1Column.HeaderText = Localization.StringTable.ConnCaption()
        Me.Conn1Column.Name = Localization.StringTable.Conn1ColumnName()
        Me.Conn1Column.ReadOnly = True
        Me.Conn1Column.Visible = False
        '
        'PhaseColumn
        '
        Me.PhaseColumn.DataPropertyName = Localization.StringTable.PhaseField()
        Me.PhaseColumn.HeaderText = Localization.StringTable.PhaseCaption()
        Me.PhaseColumn.Name = Localization.StringTable.PhaseColumnName()
        Me.PhaseColumn.ReadOnly = True
        Me.PhaseColumn.Visible = False
        '
        'AmpColumn
        '
        Me.AmpColumn.DataPropertyName = Localization.StringTable.AmpField()
        Me.AmpColumn.HeaderText = Localization.StringTable.AmpCaption()
        Me.AmpColumn.Name = Localization.StringTable.AmpColumnName()
        Me.AmpColumn.ReadOnly = True
        Me.AmpColumn.Visible = False
        '
        'LengthColumn
        '
        Me.LengthColumn.DataPropertyName = Localization.StringTable.LengthField()
        Me.LengthColumn.HeaderText = Localization.StringTable.LengthCaption()
        Me.LengthColumn.Name = Localization.StringTable.LengthColumnName()
        Me.LengthColumn.ReadOnly = True
        Me.LengthColumn.Visible = False
        '
        'OdColumn
        '
        Me.OdColumn.DataPropertyName = Localization.StringTable.OdField()
        Me.OdColumn.HeaderText = Localization.StringTable.OdCaption()
        Me.OdColumn.Name = Localization.StringTable.OdColumnName()
        Me.OdColumn.ReadOnly = True
        Me.OdColumn.Visible = False
        '
        'Conn2Column
        '
        Me.Conn2Column.DataPropertyName = Localization.StringTable.Conn2Field()
        Me.Conn2Column.HeaderText = Localization.StringTable.ConnCaption()
        Me.Conn2Column.Name = Localization.StringTable.Conn2ColumnName()
        Me.Conn2Column.ReadOnly = True
        Me.Conn2Column.Visible = False
        '
        'WeightColumn
        '
        Me.WeightColumn.DataPropertyName = Localization.StringTable.Text19403()
        Me.WeightColumn.HeaderText = Localization.StringTable.Text6923()
        Me.WeightColumn.Name = Localization.StringTable.WeightColumnName()
        Me.WeightColumn.ReadOnly = True
        Me.WeightColumn.Visible = False
        '
        'WindingColumn
        '
        Me.WindingColumn.DataPropertyName = Localization.StringTable.WindingField()
        Me.WindingColumn.HeaderText = Localization.StringTable.WindingCaption()
        Me.WindingColumn.Name = Localization.StringTable.WindingColumnName()
        Me.WindingColumn.ReadOnly = True
        Me.WindingColumn.Visible = False
        '
        'RemarkColumn
        '
        Me.RemarkColumn.DataPropertyName = Localization.StringTable.CachedString767()
        Me.RemarkColumn.HeaderText = Localization.StringTable.RemarkCaption()
        Me.RemarkColumn.Name = Localization.StringTable.RemarkColumnName()
        Me.RemarkColumn.ReadOnly = True
        Me.RemarkColumn.Visible = False
        '
        'SerialColumn
        '
        Me.SerialColumn.DataPropertyName = Localization.StringTable.SerialField()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.SerialColumn.HeaderText = Localization.StringTable.GetStringSlot2672()
        Me.SerialColumn.Name = Localization.StringTable.CachedString773()
        Me.SerialColumn.ReadOnly = True
        Me.SerialColumn.Width = 5
        '
        'EntryPanel
        '
        Me.EntryPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.EntryPanel.Controls.Add(Me.BrowsePhotoButton)
        Me.EntryPanel.Controls.Add(Me.InvoiceOtherLabel)
        Me.EntryPanel.Controls.Add(Me.PhotoPathTextBox)
        Me.EntryPanel.Controls.Add(Me.PhotoBox)
        Me.EntryPanel.Controls.Add(Me.SenderComboBox)
        Me.EntryPanel.Controls.Add(Me.MotorComboBox)
        Me.EntryPanel.Controls.Add(Me.JobDatePicker)
        Me.EntryPanel.Controls.Add(Me.RemarkTextBox)
        Me.EntryPanel.Controls.Add(Me.RemarkLabel)
        Me.EntryPanel.Controls.Add(Me.WindingTextBox)
        Me.EntryPanel.Controls.Add(Me.WindingLabel)
        Me.EntryPanel.Controls.Add(Me.LengthLabel)
        Me.EntryPanel.Controls.Add(Me.LengthTextBox)
        Me.EntryPanel.Controls.Add(Me.AmpLabel)
        Me.EntryPanel.Controls.Add(Me.AmpTextBox)
        Me.EntryPanel.Controls.Add(Me.PhaseTextBox)
        Me.EntryPanel.Controls.Add(Me.PhaseLabel)
        Me.EntryPanel.Controls.Add(Me.WeightLabel)
        Me.EntryPanel.Controls.Add(Me.WeightTextBox)
        Me.EntryPanel.Controls.Add(Me.Conn2Label)
        Me.EntryPanel.Controls.Add(Me.Conn2TextBox)
        Me.EntryPanel.Controls.Add(Me.OdTextBox)
        Me.EntryPanel.Controls.Add(Me.Conn1TextBox)
        Me.EntryPanel.Controls.Add(Me.OdLabel)
        Me.EntryPanel.Controls.Add(Me.Conn1Label)
        Me.EntryPanel.Controls.Add(Me.TonsLabel)
        Me.EntryPanel.Controls.Add(Me.TonsTextBox)
        Me.EntryPanel.Controls.Add(Me.SlotLabel)
        Me.EntryPanel.Controls.Add(Me.SlotTextBox)
        Me.EntryPanel.Controls.Add(Me.SwgTextBox)
        Me.EntryPanel.Controls.Add(Me.SwgLabel)
        Me.EntryPanel.Controls.Add(Me.PitchLabel)
        Me.EntryPanel.Controls.Add(Me.PitchTextBox)
        Me.EntryPanel.Controls.Add(Me.RpmLabel)
        Me.EntryPanel.Controls.Add(Me.RpmTextBox)
        Me.EntryPanel.Controls.Add(Me.HpTextBox)
        Me.EntryPanel.Controls.Add(Me.CdLabel)
        Me.EntryPanel.Controls.Add(Me.BackButton)
        Me.EntryPanel.Controls.Add(Me.InfoLabel)
        Me.EntryPanel.Controls.Add(Me.JobNoLabel)
        Me.EntryPanel.Controls.Add(Me.SpanLabel)
        Me.EntryPanel.Controls.Add(Me.SaveButton)
        Me.EntryPanel.Location = New System.Drawing.Point(0, 33)
        Me.EntryPanel.Name = Localization.StringTable.DecodedText3237()
        Me.EntryPanel.Size = New System.Drawing.Size(800, 484)
        Me.EntryPanel.TabIndex = 128
        Me.EntryPanel.TabStop = True
        Me.EntryPanel.Visible = False
        '
        'SenderComboBox
        '
        Me.SenderComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.SenderComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.SenderComboBox.BackColor = System.Drawing.Color.White
        Me.SenderComboBox.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SenderComboBox.FormattingEnabled = True
        Me.SenderComboBox.Location = New System.Drawing.Point(180, 61)
        Me.SenderComboBox.MaxLength = 25
        Me.SenderComboBox.Name = Localization.StringTable.SenderComboName()
        Me.SenderComboBox.Size = New System.Drawing.Size(362, 23)
        Me.SenderComboBox.Sorted = True
        Me.SenderComboBox.TabIndex = 2
        '
        'MotorComboBox
        '
        Me.MotorComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MotorComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MotorComboBox.BackColor = System.Drawing.Color.White
        Me.MotorComboBox.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotorComboBox.FormattingEnabled = True
        Me.MotorComboBox.Location = New System.Drawing.Point(180, 87)
        Me.MotorComboBox.MaxLength = 20
        Me.MotorComboBox.Name = Localization.StringTable.MotorComboName()
        Me.MotorComboBox.Size = New System.Drawing.Size(362, 23)
        Me.MotorComboBox.Sorted = True
        Me.MotorComboBox.TabIndex = 3
        '
        'JobDatePicker
        '
        Me.JobDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.JobDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.JobDatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.JobDatePicker.AllowBlank = True
        Me.JobDatePicker.CalOnUp = False
        Me.JobDatePicker.calVisible = True
        Me.JobDatePicker.ForeColor = System.Drawing.Color.Black
        Me.JobDatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.JobDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.JobDatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.JobDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.JobDatePicker.Location = New System.Drawing.Point(180, 36)
        Me.JobDatePicker.Mask = Localization.StringTable.DateMask()
        Me.JobDatePicker.MaxDate = New Date(CType(0, Long))
        Me.JobDatePicker.MinDate = New Date(CType(0, Long))
        Me.JobDatePicker.Name = Localization.StringTable.JobDatePickerName()
        Me.JobDatePicker.ShowCalButton = True
        Me.JobDatePicker.Size = New System.Drawing.Size(65, 20)
        Me.JobDatePicker.TabIndex = 1
        Me.JobDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.JobDatePicker.ToolTipText = Localization.StringTable.DateToolTip()
        Me.JobDatePicker.ValidatingType = GetType(Date)
        '
        'RemarkTextBox
        '
        Me.RemarkTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.RemarkTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.RemarkTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.RemarkTextBox.AllowHelp = False
        Me.RemarkTextBox.AllowsNegative = False
        Me.RemarkTextBox.AllowsSpaces = True
        Me.RemarkTextBox.AllowType = False
        Me.RemarkTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.RemarkTextBox.CharCase = True
        Me.RemarkTextBox.conStr = Nothing
        Me.RemarkTextBox.DecimalsPlaces = CType(0, Short)
        Me.RemarkTextBox.EnableHelpButton = False
        Me.RemarkTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarkTextBox.ForeColor = System.Drawing.Color.Black
        Me.RemarkTextBox.HasParentCntrl = True
        Me.RemarkTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.RemarkTextBox.HelpImage = Nothing
        Me.RemarkTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.RemarkTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.RemarkTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.RemarkTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.RemarkTextBox.Location = New System.Drawing.Point(180, 322)
        Me.RemarkTextBox.MaxValue = 999999999999999.0R
        Me.RemarkTextBox.MinValue = 0R
        Me.RemarkTextBox.Multiline = True
        Me.RemarkTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.RemarkTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.RemarkTextBox.Name = Localization.StringTable.CachedString630()
        Me.RemarkTextBox.OpenHelpUp = False
        Me.RemarkTextBox.PinCode = False
        Me.RemarkTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RemarkTextBox.Size = New System.Drawing.Size(362, 126)
        Me.RemarkTextBox.TabIndex = 18
        Me.RemarkTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'RemarkLabel
        '
        Me.RemarkLabel.AutoSize = True
        Me.RemarkLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarkLabel.Location = New System.Drawing.Point(67, 325)
        Me.RemarkLabel.Name = Localization.StringTable.RemarkLabelName()
        Me.RemarkLabel.Size = New System.Drawing.Size(58, 15)
        Me.RemarkLabel.TabIndex = 394
        Me.RemarkLabel.Text = Localization.StringTable.CachedString768()
        '
        'WindingTextBox
        '
        Me.WindingTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.WindingTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.WindingTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.WindingTextBox.AllowHelp = False
        Me.WindingTextBox.AllowsNegative = False
        Me.WindingTextBox.AllowsSpaces = True
        Me.WindingTextBox.AllowType = False
        Me.WindingTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.WindingTextBox.CharCase = True
        Me.WindingTextBox.conStr = Nothing
        Me.WindingTextBox.DecimalsPlaces = CType(0, Short)
        Me.WindingTextBox.EnableHelpButton = False
        Me.WindingTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindingTextBox.ForeColor = System.Drawing.Color.Black
        Me.WindingTextBox.HasParentCntrl = True
        Me.WindingTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.WindingTextBox.HelpImage = Nothing
        Me.WindingTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.WindingTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.WindingTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.WindingTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.WindingTextBox.Location = New System.Drawing.Point(180, 296)
        Me.WindingTextBox.MaxValue = 999999999999999.0R
        Me.WindingTextBox.MinValue = 0R
        Me.WindingTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.WindingTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.WindingTextBox.Name = Localization.StringTable.WindingTextBoxName()
        Me.WindingTextBox.OpenHelpUp = False
        Me.WindingTextBox.PinCode = False
        Me.WindingTextBox.Size = New System.Drawing.Size(362, 21)
        Me.WindingTextBox.TabIndex = 17
        Me.WindingTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'WindingLabel
        '
        Me.WindingLabel.AutoSize = True
        Me.WindingLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindingLabel.Location = New System.Drawing.Point(67, 299)
        Me.WindingLabel.Name = Localization.StringTable.CachedString500()
        Me.WindingLabel.Size = New System.Drawing.Size(52, 15)
        Me.WindingLabel.TabIndex = 392
        Me.WindingLabel.Text = Localization.StringTable.WindingCaption()
        '
        'LengthLabel
        '
        Me.LengthLabel.AutoSize = True
        Me.LengthLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LengthLabel.Location = New System.Drawing.Point(67, 221)
        Me.LengthLabel.Name = Localization.StringTable.CachedString523()
        Me.LengthLabel.Size = New System.Drawing.Size(45, 15)
        Me.LengthLabel.TabIndex = 390
        Me.LengthLabel.Text = Localization.StringTable.LengthCaption()
        '
        'LengthTextBox
        '
        Me.LengthTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LengthTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.LengthTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.LengthTextBox.AllowHelp = False
        Me.LengthTextBox.AllowsNegative = False
        Me.LengthTextBox.AllowsSpaces = True
        Me.LengthTextBox.AllowType = False
        Me.LengthTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.LengthTextBox.CharCase = True
        Me.LengthTextBox.conStr = Nothing
        Me.LengthTextBox.DecimalsPlaces = CType(0, Short)
        Me.LengthTextBox.EnableHelpButton = False
        Me.LengthTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LengthTextBox.ForeColor = System.Drawing.Color.Black
        Me.LengthTextBox.HasParentCntrl = True
        Me.LengthTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.LengthTextBox.HelpImage = Nothing
        Me.LengthTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.LengthTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.LengthTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.LengthTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.LengthTextBox.Location = New System.Drawing.Point(180, 218)
        Me.LengthTextBox.MaxLength = 35
        Me.LengthTextBox.MaxValue = 999999999999999.0R
        Me.LengthTextBox.MinValue = 0R
        Me.LengthTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.LengthTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.LengthTextBox.Name = Localization.StringTable.LengthTextBoxName()
        Me.LengthTextBox.OpenHelpUp = False
        Me.LengthTextBox.PinCode = False
        Me.LengthTextBox.Size = New System.Drawing.Size(150, 21)
        Me.LengthTextBox.TabIndex = 13
        Me.LengthTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'AmpLabel
        '
        Me.AmpLabel.AutoSize = True
        Me.AmpLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmpLabel.Location = New System.Drawing.Point(348, 195)
        Me.AmpLabel.Name = Localization.StringTable.AmpLabelName()
        Me.AmpLabel.Size = New System.Drawing.Size(35, 15)
        Me.AmpLabel.TabIndex = 388
        Me.AmpLabel.Text = Localization.StringTable.AmpCaption()
        '
        'AmpTextBox
        '
        Me.AmpTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.AmpTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.AmpTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.AmpTextBox.AllowHelp = False
        Me.AmpTextBox.AllowsNegative = False
        Me.AmpTextBox.AllowsSpaces = True
        Me.AmpTextBox.AllowType = False
        Me.AmpTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.AmpTextBox.CharCase = True
        Me.AmpTextBox.conStr = Nothing
        Me.AmpTextBox.DecimalsPlaces = CType(0, Short)
        Me.AmpTextBox.EnableHelpButton = False
        Me.AmpTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmpTextBox.ForeColor = System.Drawing.Color.Black
        Me.AmpTextBox.HasParentCntrl = True
        Me.AmpTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.AmpTextBox.HelpImage = Nothing
        Me.AmpTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.AmpTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.AmpTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.AmpTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.AmpTextBox.Location = New System.Drawing.Point(393, 192)
        Me.AmpTextBox.MaxLength = 35
        Me.AmpTextBox.MaxValue = 999999999999999.0R
        Me.AmpTextBox.MinValue = 0R
        Me.AmpTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.AmpTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.AmpTextBox.Name = Localization.StringTable.AmpTextBoxName()
        Me.AmpTextBox.OpenHelpUp = False
        Me.AmpTextBox.PinCode = False
        Me.AmpTextBox.Size = New System.Drawing.Size(149, 21)
        Me.AmpTextBox.TabIndex = 12
        Me.AmpTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'PhaseTextBox
        '
        Me.PhaseTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PhaseTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.PhaseTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PhaseTextBox.AllowHelp = False
        Me.PhaseTextBox.AllowsNegative = False
        Me.PhaseTextBox.AllowsSpaces = True
        Me.PhaseTextBox.AllowType = False
        Me.PhaseTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.PhaseTextBox.CharCase = True
        Me.PhaseTextBox.conStr = Nothing
        Me.PhaseTextBox.DecimalsPlaces = CType(0, Short)
        Me.PhaseTextBox.EnableHelpButton = False
        Me.PhaseTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhaseTextBox.ForeColor = System.Drawing.Color.Black
        Me.PhaseTextBox.HasParentCntrl = True
        Me.PhaseTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.PhaseTextBox.HelpImage = Nothing
        Me.PhaseTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.PhaseTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.PhaseTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.PhaseTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PhaseTextBox.Location = New System.Drawing.Point(180, 192)
        Me.PhaseTextBox.MaxLength = 35
        Me.PhaseTextBox.MaxValue = 999999999999999.0R
        Me.PhaseTextBox.MinValue = 0R
        Me.PhaseTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.PhaseTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.PhaseTextBox.Name = Localization.StringTable.PhaseTextBoxName()
        Me.PhaseTextBox.OpenHelpUp = False
        Me.PhaseTextBox.PinCode = False
        Me.PhaseTextBox.Size = New System.Drawing.Size(150, 21)
        Me.PhaseTextBox.TabIndex = 11
        Me.PhaseTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'PhaseLabel
        '
        Me.PhaseLabel.AutoSize = True
        Me.PhaseLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhaseLabel.Location = New System.Drawing.Point(67, 195)
        Me.PhaseLabel.Name = Localization.StringTable.CachedString401()
        Me.PhaseLabel.Size = New System.Drawing.Size(43, 15)
        Me.PhaseLabel.TabIndex = 387
        Me.PhaseLabel.Text = Localization.StringTable.PhaseCaption()
        '
        'WeightLabel
        '
        Me.WeightLabel.AutoSize = True
        Me.WeightLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeightLabel.Location = New System.Drawing.Point(67, 273)
        Me.WeightLabel.Name = Localization.StringTable.CachedString400()
        Me.WeightLabel.Size = New System.Drawing.Size(45, 15)
        Me.WeightLabel.TabIndex = 384
        Me.WeightLabel.Text = Localization.StringTable.Text6923()
        '
        'WeightTextBox
        '
        Me.WeightTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.WeightTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.WeightTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.WeightTextBox.AllowHelp = False
        Me.WeightTextBox.AllowsNegative = False
        Me.WeightTextBox.AllowsSpaces = True
        Me.WeightTextBox.AllowType = False
        Me.WeightTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.WeightTextBox.CharCase = True
        Me.WeightTextBox.conStr = Nothing
        Me.WeightTextBox.DecimalsPlaces = CType(0, Short)
        Me.WeightTextBox.EnableHelpButton = False
        Me.WeightTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeightTextBox.ForeColor = System.Drawing.Color.Black
        Me.WeightTextBox.HasParentCntrl = True
        Me.WeightTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.WeightTextBox.HelpImage = Nothing
        Me.WeightTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.WeightTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.WeightTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.WeightTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.WeightTextBox.Location = New System.Drawing.Point(180, 270)
        Me.WeightTextBox.MaxLength = 35
        Me.WeightTextBox.MaxValue = 999999999999999.0R
        Me.WeightTextBox.MinValue = 0R
        Me.WeightTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.WeightTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.WeightTextBox.Name = Localization.StringTable.WeightTextBoxName()
        Me.WeightTextBox.OpenHelpUp = False
        Me.WeightTextBox.PinCode = False
        Me.WeightTextBox.Size = New System.Drawing.Size(362, 21)
        Me.WeightTextBox.TabIndex = 16
        Me.WeightTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'Conn2Label
        '
        Me.Conn2Label.AutoSize = True
        Me.Conn2Label.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conn2Label.Location = New System.Drawing.Point(67, 247)
        Me.Conn2Label.Name = Localization.StringTable.CachedString399()
        Me.Conn2Label.Size = New System.Drawing.Size(70, 15)
        Me.Conn2Label.TabIndex = 382
        Me.Conn2Label.Text = Localization.StringTable.ConnCaption()
        '
        'Conn2TextBox
        '
        Me.Conn2TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Conn2TextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Conn2TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Conn2TextBox.AllowHelp = False
        Me.Conn2TextBox.AllowsNegative = False
        Me.Conn2TextBox.AllowsSpaces = True
        Me.Conn2TextBox.AllowType = False
        Me.Conn2TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.Conn2TextBox.CharCase = True
        Me.Conn2TextBox.conStr = Nothing
        Me.Conn2TextBox.DecimalsPlaces = CType(0, Short)
        Me.Conn2TextBox.EnableHelpButton = False
        Me.Conn2TextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conn2TextBox.ForeColor = System.Drawing.Color.Black
        Me.Conn2TextBox.HasParentCntrl = True
        Me.Conn2TextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.Conn2TextBox.HelpImage = Nothing
        Me.Conn2TextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.Conn2TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Conn2TextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Conn2TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Conn2TextBox.Location = New System.Drawing.Point(180, 244)
        Me.Conn2TextBox.MaxLength = 35
        Me.Conn2TextBox.MaxValue = 999999999999999.0R
        Me.Conn2TextBox.MinValue = 0R
        Me.Conn2TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.Conn2TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.Conn2TextBox.Name = Localization.StringTable.Conn2TextBoxName()
        Me.Conn2TextBox.OpenHelpUp = False
        Me.Conn2TextBox.PinCode = False
        Me.Conn2TextBox.Size = New System.Drawing.Size(362, 21)
        Me.Conn2TextBox.TabIndex = 15
        Me.Conn2TextBox.TableName = Localization.StringTable.EmptyText()
        '
        'OdTextBox
        '
        Me.OdTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.OdTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.OdTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.OdTextBox.AllowHelp = False
        Me.OdTextBox.AllowsNegative = False
        Me.OdTextBox.AllowsSpaces = True
        Me.OdTextBox.AllowType = False
        Me.OdTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.OdTextBox.CharCase = True
        Me.OdTextBox.conStr = Nothing
        Me.OdTextBox.DecimalsPlaces = CType(0, Short)
        Me.OdTextBox.EnableHelpButton = False
        Me.OdTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OdTextBox.ForeColor = System.Drawing.Color.Black
        Me.OdTextBox.HasParentCntrl = True
        Me.OdTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.OdTextBox.HelpImage = Nothing
        Me.OdTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.OdTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.OdTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.OdTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.OdTextBox.Location = New System.Drawing.Point(393, 218)
        Me.OdTextBox.MaxLength = 35
        Me.OdTextBox.MaxValue = 999999999999999.0R
        Me.OdTextBox.MinValue = 0R
        Me.OdTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.OdTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.OdTextBox.Name = Localization.StringTable.OdTextBoxName()
        Me.OdTextBox.OpenHelpUp = False
        Me.OdTextBox.PinCode = False
        Me.OdTextBox.Size = New System.Drawing.Size(149, 21)
        Me.OdTextBox.TabIndex = 14
        Me.OdTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'Conn1TextBox
        '
        Me.Conn1TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Conn1TextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Conn1TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Conn1TextBox.AllowHelp = False
        Me.Conn1TextBox.AllowsNegative = False
        Me.Conn1TextBox.AllowsSpaces = True
        Me.Conn1TextBox.AllowType = False
        Me.Conn1TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.Conn1TextBox.CharCase = True
        Me.Conn1TextBox.conStr = Nothing
        Me.Conn1TextBox.DecimalsPlaces = CType(0, Short)
        Me.Conn1TextBox.EnableHelpButton = False
        Me.Conn1TextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conn1TextBox.ForeColor = System.Drawing.Color.Black
        Me.Conn1TextBox.HasParentCntrl = True
        Me.Conn1TextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.Conn1TextBox.HelpImage = Nothing
        Me.Conn1TextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.Conn1TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Conn1TextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Conn1TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Conn1TextBox.Location = New System.Drawing.Point(180, 166)
        Me.Conn1TextBox.MaxValue = 999999999999999.0R
        Me.Conn1TextBox.MinValue = 0R
        Me.Conn1TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.Conn1TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.Conn1TextBox.Name = Localization.StringTable.Conn1TextBoxName()
        Me.Conn1TextBox.OpenHelpUp = False
        Me.Conn1TextBox.PinCode = False
        Me.Conn1TextBox.Size = New System.Drawing.Size(362, 21)
        Me.Conn1TextBox.TabIndex = 10
        Me.Conn1TextBox.TableName = Localization.StringTable.EmptyText()
        '
        'OdLabel
        '
        Me.OdLabel.AutoSize = True
        Me.OdLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OdLabel.Location = New System.Drawing.Point(348, 221)
        Me.OdLabel.Name = Localization.StringTable.CachedString507()
        Me.OdLabel.Size = New System.Drawing.Size(31, 15)
        Me.OdLabel.TabIndex = 381
        Me.OdLabel.Text = Localization.StringTable.OdCaption()
        '
        'Conn1Label
        '
        Me.Conn1Label.AutoSize = True
        Me.Conn1Label.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conn1Label.Location = New System.Drawing.Point(67, 169)
        Me.Conn1Label.Name = Localization.StringTable.Conn1LabelName()
        Me.Conn1Label.Size = New System.Drawing.Size(70, 15)
        Me.Conn1Label.TabIndex = 380
        Me.Conn1Label.Text = Localization.StringTable.ConnCaption()
        '
        'TonsLabel
        '
        Me.TonsLabel.AutoSize = True
        Me.TonsLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TonsLabel.Location = New System.Drawing.Point(411, 143)
        Me.TonsLabel.Name = Localization.StringTable.TonsLabelName()
        Me.TonsLabel.Size = New System.Drawing.Size(34, 15)
        Me.TonsLabel.TabIndex = 376
        Me.TonsLabel.Text = Localization.StringTable.TonsCaption()
        '
        'TonsTextBox
        '
        Me.TonsTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TonsTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.TonsTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.TonsTextBox.AllowHelp = False
        Me.TonsTextBox.AllowsNegative = False
        Me.TonsTextBox.AllowsSpaces = True
        Me.TonsTextBox.AllowType = False
        Me.TonsTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TonsTextBox.CharCase = True
        Me.TonsTextBox.conStr = Nothing
        Me.TonsTextBox.DecimalsPlaces = CType(0, Short)
        Me.TonsTextBox.EnableHelpButton = False
        Me.TonsTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TonsTextBox.ForeColor = System.Drawing.Color.Black
        Me.TonsTextBox.HasParentCntrl = True
        Me.TonsTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TonsTextBox.HelpImage = Nothing
        Me.TonsTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TonsTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.TonsTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.TonsTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.TonsTextBox.Location = New System.Drawing.Point(457, 140)
        Me.TonsTextBox.MaxLength = 35
        Me.TonsTextBox.MaxValue = 999999999999999.0R
        Me.TonsTextBox.MinValue = 0R
        Me.TonsTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.TonsTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.TonsTextBox.Name = Localization.StringTable.TonsTextBoxName()
        Me.TonsTextBox.OpenHelpUp = False
        Me.TonsTextBox.PinCode = False
        Me.TonsTextBox.Size = New System.Drawing.Size(85, 21)
        Me.TonsTextBox.TabIndex = 9
        Me.TonsTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'SlotLabel
        '
        Me.SlotLabel.AutoSize = True
        Me.SlotLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlotLabel.Location = New System.Drawing.Point(271, 143)
        Me.SlotLabel.Name = Localization.StringTable.SlotLabelName()
        Me.SlotLabel.Size = New System.Drawing.Size(28, 15)
        Me.SlotLabel.TabIndex = 374
        Me.SlotLabel.Text = Localization.StringTable.SlotCaption()
        '
        'SlotTextBox
        '
        Me.SlotTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SlotTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.SlotTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SlotTextBox.AllowHelp = False
        Me.SlotTextBox.AllowsNegative = False
        Me.SlotTextBox.AllowsSpaces = True
        Me.SlotTextBox.AllowType = False
        Me.SlotTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.SlotTextBox.CharCase = True
        Me.SlotTextBox.conStr = Nothing
        Me.SlotTextBox.DecimalsPlaces = CType(0, Short)
        Me.SlotTextBox.EnableHelpButton = False
        Me.SlotTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlotTextBox.ForeColor = System.Drawing.Color.Black
        Me.SlotTextBox.HasParentCntrl = True
        Me.SlotTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SlotTextBox.HelpImage = Nothing
        Me.SlotTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SlotTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SlotTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.SlotTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SlotTextBox.Location = New System.Drawing.Point(317, 140)
        Me.SlotTextBox.MaxLength = 35
        Me.SlotTextBox.MaxValue = 999999999999999.0R
        Me.SlotTextBox.MinValue = 0R
        Me.SlotTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.SlotTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.SlotTextBox.Name = Localization.StringTable.SlotTextBoxName()
        Me.SlotTextBox.OpenHelpUp = False
        Me.SlotTextBox.PinCode = False
        Me.SlotTextBox.Size = New System.Drawing.Size(85, 21)
        Me.SlotTextBox.TabIndex = 8
        Me.SlotTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'SwgTextBox
        '
        Me.SwgTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SwgTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.SwgTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SwgTextBox.AllowHelp = False
        Me.SwgTextBox.AllowsNegative = False
        Me.SwgTextBox.AllowsSpaces = True
        Me.SwgTextBox.AllowType = False
        Me.SwgTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.SwgTextBox.CharCase = True
        Me.SwgTextBox.conStr = Nothing
        Me.SwgTextBox.DecimalsPlaces = CType(0, Short)
        Me.SwgTextBox.EnableHelpButton = False
        Me.SwgTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwgTextBox.ForeColor = System.Drawing.Color.Black
        Me.SwgTextBox.HasParentCntrl = True
        Me.SwgTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SwgTextBox.HelpImage = Nothing
        Me.SwgTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SwgTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SwgTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.SwgTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SwgTextBox.Location = New System.Drawing.Point(180, 140)
        Me.SwgTextBox.MaxLength = 35
        Me.SwgTextBox.MaxValue = 999999999999999.0R
        Me.SwgTextBox.MinValue = 0R
        Me.SwgTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.SwgTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.SwgTextBox.Name = Localization.StringTable.SwgTextBoxName()
        Me.SwgTextBox.OpenHelpUp = False
        Me.SwgTextBox.PinCode = False
        Me.SwgTextBox.Size = New System.Drawing.Size(85, 21)
        Me.SwgTextBox.TabIndex = 7
        Me.SwgTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'SwgLabel
        '
        Me.SwgLabel.AutoSize = True
        Me.SwgLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SwgLabel.Location = New System.Drawing.Point(67, 143)
        Me.SwgLabel.Name = Localization.StringTable.CachedString411()
        Me.SwgLabel.Size = New System.Drawing.Size(43, 15)
        Me.SwgLabel.TabIndex = 373
        Me.SwgLabel.Text = Localization.StringTable.SwgCaption()
        '
        'PitchLabel
        '
        Me.PitchLabel.AutoSize = True
        Me.PitchLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PitchLabel.Location = New System.Drawing.Point(411, 117)
        Me.PitchLabel.Name = Localization.StringTable.PitchLabelName()
        Me.PitchLabel.Size = New System.Drawing.Size(34, 15)
        Me.PitchLabel.TabIndex = 370
        Me.PitchLabel.Text = Localization.StringTable.PitchCaption()
        '
        'PitchTextBox
        '
        Me.PitchTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PitchTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.PitchTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PitchTextBox.AllowHelp = False
        Me.PitchTextBox.AllowsNegative = False
        Me.PitchTextBox.AllowsSpaces = True
        Me.PitchTextBox.AllowType = False
        Me.PitchTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.PitchTextBox.CharCase = True
        Me.PitchTextBox.conStr = Nothing
        Me.PitchTextBox.DecimalsPlaces = CType(0, Short)
        Me.PitchTextBox.EnableHelpButton = False
        Me.PitchTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PitchTextBox.ForeColor = System.Drawing.Color.Black
        Me.PitchTextBox.HasParentCntrl = True
        Me.PitchTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.PitchTextBox.HelpImage = Nothing
        Me.PitchTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.PitchTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.PitchTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.PitchTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PitchTextBox.Location = New System.Drawing.Point(457, 114)
        Me.PitchTextBox.MaxLength = 35
        Me.PitchTextBox.MaxValue = 999999999999999.0R
        Me.PitchTextBox.MinValue = 0R
        Me.PitchTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.PitchTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.PitchTextBox.Name = Localization.StringTable.PitchTextBoxName()
        Me.PitchTextBox.OpenHelpUp = False
        Me.PitchTextBox.PinCode = False
        Me.PitchTextBox.Size = New System.Drawing.Size(85, 21)
        Me.PitchTextBox.TabIndex = 6
        Me.PitchTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'RpmLabel
        '
        Me.RpmLabel.AutoSize = True
        Me.RpmLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RpmLabel.Location = New System.Drawing.Point(271, 117)
        Me.RpmLabel.Name = Localization.StringTable.CachedString606()
        Me.RpmLabel.Size = New System.Drawing.Size(40, 15)
        Me.RpmLabel.TabIndex = 368
        Me.RpmLabel.Text = Localization.StringTable.RpmCaption()
        '
        'RpmTextBox
        '
        Me.RpmTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.RpmTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.RpmTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.RpmTextBox.AllowHelp = False
        Me.RpmTextBox.AllowsNegative = False
        Me.RpmTextBox.AllowsSpaces = True
        Me.RpmTextBox.AllowType = False
        Me.RpmTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.RpmTextBox.CharCase = True
        Me.RpmTextBox.conStr = Nothing
        Me.RpmTextBox.DecimalsPlaces = CType(0, Short)
        Me.RpmTextBox.EnableHelpButton = False
        Me.RpmTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RpmTextBox.ForeColor = System.Drawing.Color.Black
        Me.RpmTextBox.HasParentCntrl = True
        Me.RpmTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.RpmTextBox.HelpImage = Nothing
        Me.RpmTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.RpmTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.RpmTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.RpmTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.RpmTextBox.Location = New System.Drawing.Point(317, 114)
        Me.RpmTextBox.MaxLength = 35
        Me.RpmTextBox.MaxValue = 999999999999999.0R
        Me.RpmTextBox.MinValue = 0R
        Me.RpmTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.RpmTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.RpmTextBox.Name = Localization.StringTable.RpmTextBoxName()
        Me.RpmTextBox.OpenHelpUp = False
        Me.RpmTextBox.PinCode = False
        Me.RpmTextBox.Size = New System.Drawing.Size(85, 21)
        Me.RpmTextBox.TabIndex = 5
        Me.RpmTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'HpTextBox
        '
        Me.HpTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HpTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.HpTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HpTextBox.AllowHelp = False
        Me.HpTextBox.AllowsNegative = False
        Me.HpTextBox.AllowsSpaces = True
        Me.HpTextBox.AllowType = False
        Me.HpTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.HpTextBox.CharCase = True
        Me.HpTextBox.conStr = Nothing
        Me.HpTextBox.DecimalsPlaces = CType(0, Short)
        Me.HpTextBox.EnableHelpButton = False
        Me.HpTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HpTextBox.ForeColor = System.Drawing.Color.Black
        Me.HpTextBox.HasParentCntrl = True
        Me.HpTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HpTextBox.HelpImage = Nothing
        Me.HpTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HpTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.HpTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.HpTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HpTextBox.Location = New System.Drawing.Point(180, 114)
        Me.HpTextBox.MaxLength = 35
        Me.HpTextBox.MaxValue = 999999999999999.0R
        Me.HpTextBox.MinValue = 0R
        Me.HpTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.HpTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.HpTextBox.Name = Localization.StringTable.HpTextBoxName()
        Me.HpTextBox.OpenHelpUp = False
        Me.HpTextBox.PinCode = False
        Me.HpTextBox.Size = New System.Drawing.Size(85, 21)
        Me.HpTextBox.TabIndex = 4
        Me.HpTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'CdLabel
        '
        Me.CdLabel.AutoSize = True
        Me.CdLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CdLabel.Location = New System.Drawing.Point(67, 39)
        Me.CdLabel.Name = Localization.StringTable.StringAt19948()
        Me.CdLabel.Size = New System.Drawing.Size(33, 15)
        Me.CdLabel.TabIndex = 367
        Me.CdLabel.Text = Localization.StringTable.DateCaption()
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BackButton.FlatAppearance.BorderSize = 2
        Me.BackButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.ForeColor = System.Drawing.Color.Black
        Me.BackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BackButton.Location = New System.Drawing.Point(15, 411)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(0)
        Me.BackButton.Name = Localization.StringTable.CachedString596()
        Me.BackButton.Size = New System.Drawing.Size(52, 41)
        Me.BackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.BackButton.TabIndex = 26
        Me.BackButton.Text = Localization.StringTable.BackButtonText()
        Me.BackButton.UseVisualStyleBackColor = False
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.Location = New System.Drawing.Point(67, 117)
        Me.InfoLabel.Name = Localization.StringTable.CachedString497()
        Me.InfoLabel.Size = New System.Drawing.Size(28, 15)
        Me.InfoLabel.TabIndex = 364
        Me.InfoLabel.Text = Localization.StringTable.HpCaption()
        '
        'JobNoLabel
        '
        Me.JobNoLabel.AutoSize = True
        Me.JobNoLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobNoLabel.Location = New System.Drawing.Point(67, 91)
        Me.JobNoLabel.Name = Localization.StringTable.JobNoLabelName()
        Me.JobNoLabel.Size = New System.Drawing.Size(102, 15)
        Me.JobNoLabel.TabIndex = 361
        Me.JobNoLabel.Text = Localization.StringTable.MotorCaption()
        '
        'SpanLabel
        '
        Me.SpanLabel.AutoSize = True
        Me.SpanLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpanLabel.Location = New System.Drawing.Point(67, 65)
        Me.SpanLabel.Name = Localization.StringTable.SpanLabelName()
        Me.SpanLabel.Size = New System.Drawing.Size(93, 15)
        Me.SpanLabel.TabIndex = 359
        Me.SpanLabel.Text = Localization.StringTable.SenderCaption()
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton.FlatAppearance.BorderSize = 2
        Me.SaveButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Black
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.SaveButton.Location = New System.Drawing.Point(707, 411)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton.Name = Localization.StringTable.GetText3601()
        Me.SaveButton.Size = New System.Drawing.Size(72, 41)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.SaveButton.TabIndex = 25
        Me.SaveButton.Text = Localization.StringTable.GetString11810()
        Me.SaveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'PhotoBox
        '
        Me.PhotoBox.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PhotoBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PhotoBox.Location = New System.Drawing.Point(553, 61)
        Me.PhotoBox.Name = Localization.StringTable.GetCachedString2804()
        Me.PhotoBox.Size = New System.Drawing.Size(204, 204)
        Me.PhotoBox.TabIndex = 534
        Me.PhotoBox.TabStop = False
        Me.PhotoBox.Visible = False
        '
        'BrowsePhotoButton
        '
        Me.BrowsePhotoButton.BackColor = System.Drawing.Color.AliceBlue
        Me.BrowsePhotoButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowsePhotoButton.FlatAppearance.BorderSize = 3
        Me.BrowsePhotoButton.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowsePhotoButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowsePhotoButton.Location = New System.Drawing.Point(731, 290)
        Me.BrowsePhotoButton.Name = Localization.StringTable.BrowsePhotoButtonName()
        Me.BrowsePhotoButton.Size = New System.Drawing.Size(26, 20)
        Me.BrowsePhotoButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.BrowsePhotoButton.TabIndex = 536
        Me.BrowsePhotoButton.TabStop = False
        Me.BrowsePhotoButton.Text = Localization.StringTable.GetString4535()
        Me.BrowsePhotoButton.UseVisualStyleBackColor = False
        '
        'InvoiceOtherLabel
        '
        Me.InvoiceOtherLabel.AutoSize = True
        Me.InvoiceOtherLabel.BackColor = System.Drawing.Color.Transparent
        Me.InvoiceOtherLabel.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceOtherLabel.ForeColor = System.Drawing.Color.Black
        Me.InvoiceOtherLabel.Location = New System.Drawing.Point(554, 272)
        Me.InvoiceOtherLabel.Name = Localization.StringTable.InvoiceOtherLabelName()
        Me.InvoiceOtherLabel.Size = New System.Drawing.Size(67, 15)
        Me.InvoiceOtherLabel.TabIndex = 537
        Me.InvoiceOtherLabel.Text = Localization.StringTable.InvoiceOtherText()
        '
        'PhotoPathTextBox
        '
        Me.PhotoPathTextBox.ActiveBackColor = System.Drawing.Color.Yellow
        Me.PhotoPathTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.PhotoPathTextBox.ActiveForeColor = System.Drawing.Color.Red
        Me.PhotoPathTextBox.AllowHelp = False
        Me.PhotoPathTextBox.AllowsNegative = False
        Me.PhotoPathTextBox.AllowsSpaces = True
        Me.PhotoPathTextBox.AllowType = True
        Me.PhotoPathTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.PhotoPathTextBox.CharCase = True
        Me.PhotoPathTextBox.conStr = Nothing
        Me.PhotoPathTextBox.DecimalsPlaces = CType(0, Short)
        Me.PhotoPathTextBox.Enabled = False
        Me.PhotoPathTextBox.EnableHelpButton = False
        Me.PhotoPathTextBox.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhotoPathTextBox.ForeColor = System.Drawing.Color.Black
        Me.PhotoPathTextBox.HasParentCntrl = True
        Me.PhotoPathTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.PhotoPathTextBox.HelpImage = Nothing
        Me.PhotoPathTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.PhotoPathTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.PhotoPathTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhotoPathTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PhotoPathTextBox.Location = New System.Drawing.Point(553, 290)
        Me.PhotoPathTextBox.MaxLength = 200
        Me.PhotoPathTextBox.MaxValue = 25.0R
        Me.PhotoPathTextBox.MinValue = 0R
        Me.PhotoPathTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.anyCase
        Me.PhotoPathTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.anyNm
        Me.PhotoPathTextBox.Name = Localization.StringTable.PhotoPathTextBoxName()
        Me.PhotoPathTextBox.OpenHelpUp = False
        Me.PhotoPathTextBox.PinCode = False
        Me.PhotoPathTextBox.Size = New System.Drawing.Size(176, 20)
        Me.PhotoPathTextBox.TabIndex = 535
        Me.PhotoPathTextBox.TableName = Localization.StringTable.EmptyText()
        '
        'PhotoCheckBox
        '
        Me.PhotoCheckBox.AutoSize = True
        Me.PhotoCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhotoCheckBox.Location = New System.Drawing.Point(253, 445)
        Me.PhotoCheckBox.Name = Localization.StringTable.PhotoCheckBoxName()
        Me.PhotoCheckBox.Size = New System.Drawing.Size(93, 19)
        Me.PhotoCheckBox.TabIndex = 535
        Me.PhotoCheckBox.Text = Localization.StringTable.PhotoCheckBoxText()
        Me.PhotoCheckBox.UseVisualStyleBackColor = True
        '
        'JobEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.EntryPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.FormName()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.FormName()
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        CType(Me.PhotoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents ModifyButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents RecordGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EntryPanel As System.Windows.Forms.Panel
    Friend WithEvents RemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RemarkLabel As System.Windows.Forms.Label
    Friend WithEvents WindingTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents WindingLabel As System.Windows.Forms.Label
    Friend WithEvents LengthLabel As System.Windows.Forms.Label
    Friend WithEvents LengthTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AmpLabel As System.Windows.Forms.Label
    Friend WithEvents AmpTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PhaseTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PhaseLabel As System.Windows.Forms.Label
    Friend WithEvents WeightLabel As System.Windows.Forms.Label
    Friend WithEvents WeightTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Conn2Label As System.Windows.Forms.Label
    Friend WithEvents Conn2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OdTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Conn1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents OdLabel As System.Windows.Forms.Label
    Friend WithEvents Conn1Label As System.Windows.Forms.Label
    Friend WithEvents TonsLabel As System.Windows.Forms.Label
    Friend WithEvents TonsTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SlotLabel As System.Windows.Forms.Label
    Friend WithEvents SlotTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SwgTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents SwgLabel As System.Windows.Forms.Label
    Friend WithEvents PitchLabel As System.Windows.Forms.Label
    Friend WithEvents PitchTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents RpmLabel As System.Windows.Forms.Label
    Friend WithEvents RpmTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HpTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CdLabel As System.Windows.Forms.Label
    Friend WithEvents BackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents JobNoLabel As System.Windows.Forms.Label
    Friend WithEvents SpanLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents JobDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents SenderComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MotorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PrintInvButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents SelectAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FilterSenderComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FilterMotorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FilterSenderLabel As System.Windows.Forms.Label
    Friend WithEvents FilterMotorLabel As System.Windows.Forms.Label
    Friend WithEvents QueryButton As System.Windows.Forms.Button
    Friend WithEvents MarkColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DisplayJobDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JobDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SenderColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MotorColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HpColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RpmColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PitchColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SwgColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SlotColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TonsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conn1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhaseColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmpColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LengthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conn2Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeightColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WindingColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemarkColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalRecordsLabel As System.Windows.Forms.Label
    Friend WithEvents FileLabel As System.Windows.Forms.Label
    Friend WithEvents PhotoBox As System.Windows.Forms.PictureBox
    Friend WithEvents BrowsePhotoButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents InvoiceOtherLabel As System.Windows.Forms.Label
    Friend WithEvents PhotoPathTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PhotoCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
