Namespace App.Forms
Partial Class ReportForm3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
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
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LedgerAccountPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ChkUptoDate = New System.Windows.Forms.CheckBox()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DetailRadioButton = New System.Windows.Forms.RadioButton()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.SummaryRadioButton = New System.Windows.Forms.RadioButton()
        Me.RdStdSingle = New System.Windows.Forms.RadioButton()
        Me.PnlDetail = New System.Windows.Forms.Panel()
        Me.BtnDetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblDetText = New System.Windows.Forms.Label()
        Me.DgDetail = New System.Windows.Forms.DataGridView()
        Me.DgDDescColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDAmtColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDSrnoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDArrIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlGrid = New System.Windows.Forms.Panel()
        Me.BtnJv = New System.Windows.Forms.Button()
        Me.BtnExcel = New System.Windows.Forms.Button()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.DgMain = New System.Windows.Forms.DataGridView()
        Me.DgDebDesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDebAmtColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDebAmt1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDebTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDebSrnoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDebArrIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCredDesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCredAmtColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCredAmt1Column = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCredTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCredSrnoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCredArrIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LedgerAccountPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PnlDetail.SuspendLayout()
        CType(Me.DgDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGrid.SuspendLayout()
        CType(Me.DgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 96
        Me.TitleLabel.Text = Localization.StringTable.StringAt32871()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(768, 3)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = Localization.StringTable.ExitButtonName()
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CircleX
        Me.ExitButton.TabIndex = 100
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = Localization.StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'LedgerAccountPanel
        '
        Me.LedgerAccountPanel.BackColor = System.Drawing.Color.White
        Me.LedgerAccountPanel.Controls.Add(Me.MainPanel)
        Me.LedgerAccountPanel.DbFieldNames = Nothing
        Me.LedgerAccountPanel.DbPassword = Localization.StringTable.EmptyValue()
        Me.LedgerAccountPanel.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.LedgerAccountPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DataValue1
        Me.LedgerAccountPanel.DbTableName = Localization.StringTable.EmptyValue()
        Me.LedgerAccountPanel.DesignChngOn = False
        Me.LedgerAccountPanel.Location = New System.Drawing.Point(3, 34)
        Me.LedgerAccountPanel.Name = Localization.StringTable.CachedString18390()
        Me.LedgerAccountPanel.SetDbFldToQry = False
        Me.LedgerAccountPanel.Size = New System.Drawing.Size(797, 483)
        Me.LedgerAccountPanel.TabIndex = 101
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.Snow
        Me.MainPanel.Controls.Add(Me.ChkUptoDate)
        Me.MainPanel.Controls.Add(Me.DtTo)
        Me.MainPanel.Controls.Add(Me.DetailRadioButton)
        Me.MainPanel.Controls.Add(Me.ProceedButton)
        Me.MainPanel.Controls.Add(Me.SummaryRadioButton)
        Me.MainPanel.Controls.Add(Me.RdStdSingle)
        Me.MainPanel.Location = New System.Drawing.Point(137, 174)
        Me.MainPanel.Name = Localization.StringTable.MainPanelName()
        Me.MainPanel.Size = New System.Drawing.Size(522, 134)
        Me.MainPanel.TabIndex = 11
        '
        'ChkUptoDate
        '
        Me.ChkUptoDate.AutoSize = True
        Me.ChkUptoDate.Location = New System.Drawing.Point(315, 34)
        Me.ChkUptoDate.Name = Localization.StringTable.StringAt32872()
        Me.ChkUptoDate.Size = New System.Drawing.Size(75, 17)
        Me.ChkUptoDate.TabIndex = 4
        Me.ChkUptoDate.Text = Localization.StringTable.StringAt32803()
        Me.ChkUptoDate.UseVisualStyleBackColor = True
        Me.ChkUptoDate.Visible = False
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(394, 32)
        Me.DtTo.Mask = Localization.StringTable.DateMask()
        Me.DtTo.MaxDate = New Date(CType(0, Long))
        Me.DtTo.MinDate = New Date(CType(0, Long))
        Me.DtTo.Name = Localization.StringTable.GetCachedString2686()
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 5
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.DtTo.ValidatingType = GetType(Date)
        Me.DtTo.Visible = False
        '
        'DetailRadioButton
        '
        Me.DetailRadioButton.AutoSize = True
        Me.DetailRadioButton.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailRadioButton.Location = New System.Drawing.Point(35, 93)
        Me.DetailRadioButton.Name = Localization.StringTable.StringAt32873()
        Me.DetailRadioButton.Size = New System.Drawing.Size(221, 20)
        Me.DetailRadioButton.TabIndex = 3
        Me.DetailRadioButton.Text = Localization.StringTable.StringAt32874()
        Me.DetailRadioButton.UseVisualStyleBackColor = True
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProceedButton.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProceedButton.Location = New System.Drawing.Point(342, 73)
        Me.ProceedButton.Name = Localization.StringTable.CachedString695()
        Me.ProceedButton.Size = New System.Drawing.Size(117, 35)
        Me.ProceedButton.TabIndex = 6
        Me.ProceedButton.Text = Localization.StringTable.CachedString696()
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'SummaryRadioButton
        '
        Me.SummaryRadioButton.AutoSize = True
        Me.SummaryRadioButton.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryRadioButton.Location = New System.Drawing.Point(35, 62)
        Me.SummaryRadioButton.Name = Localization.StringTable.StringAt32875()
        Me.SummaryRadioButton.Size = New System.Drawing.Size(230, 20)
        Me.SummaryRadioButton.TabIndex = 2
        Me.SummaryRadioButton.Text = Localization.StringTable.StringAt32876()
        Me.SummaryRadioButton.UseVisualStyleBackColor = True
        '
        'RdStdSingle
        '
        Me.RdStdSingle.AutoSize = True
        Me.RdStdSingle.Checked = True
        Me.RdStdSingle.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdStdSingle.Location = New System.Drawing.Point(35, 31)
        Me.RdStdSingle.Name = Localization.StringTable.StringAt32877()
        Me.RdStdSingle.Size = New System.Drawing.Size(201, 20)
        Me.RdStdSingle.TabIndex = 1
        Me.RdStdSingle.TabStop = True
        Me.RdStdSingle.Text = Localization.StringTable.StringAt32878()
        Me.RdStdSingle.UseVisualStyleBackColor = True
        '
        'PnlDetail
        '
        Me.PnlDetail.BackColor = System.Drawing.Color.Snow
        Me.PnlDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDetail.Controls.Add(Me.BtnDetBack)
        Me.PnlDetail.Controls.Add(Me.LblDetText)
        Me.PnlDetail.Controls.Add(Me.DgDetail)
        Me.PnlDetail.Location = New System.Drawing.Point(129, 37)
        Me.PnlDetail.Name = Localization.StringTable.CachedString27979()
        Me.PnlDetail.Size = New System.Drawing.Size(570, 480)
        Me.PnlDetail.TabIndex = 104
        Me.PnlDetail.Visible = False
        '
        'BtnDetBack
        '
        Me.BtnDetBack.BackColor = System.Drawing.Color.GhostWhite
        Me.BtnDetBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDetBack.FlatAppearance.BorderSize = 0
        Me.BtnDetBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDetBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDetBack.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDetBack.ForeColor = System.Drawing.Color.Red
        Me.BtnDetBack.Location = New System.Drawing.Point(513, 0)
        Me.BtnDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDetBack.Name = Localization.StringTable.CachedString28122()
        Me.BtnDetBack.Size = New System.Drawing.Size(26, 23)
        Me.BtnDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CircleX
        Me.BtnDetBack.TabIndex = 102
        Me.BtnDetBack.TabStop = False
        Me.BtnDetBack.Text = Localization.StringTable.ExitButtonText()
        Me.BtnDetBack.UseVisualStyleBackColor = False
        '
        'LblDetText
        '
        Me.LblDetText.BackColor = System.Drawing.Color.GhostWhite
        Me.LblDetText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblDetText.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDetText.Location = New System.Drawing.Point(0, 0)
        Me.LblDetText.Name = Localization.StringTable.CachedString18318()
        Me.LblDetText.Size = New System.Drawing.Size(568, 23)
        Me.LblDetText.TabIndex = 101
        Me.LblDetText.Text = Localization.StringTable.StringAt32871()
        Me.LblDetText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgDetail
        '
        Me.DgDetail.AllowUserToAddRows = False
        Me.DgDetail.AllowUserToResizeRows = False
        Me.DgDetail.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgDetail.BackgroundColor = System.Drawing.Color.Snow
        Me.DgDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgDDescColumn, Me.DgDAmtColumn, Me.DgDTypeColumn, Me.DgDSrnoColumn, Me.DgDArrIdColumn})
        Me.DgDetail.Location = New System.Drawing.Point(2, 27)
        Me.DgDetail.MultiSelect = False
        Me.DgDetail.Name = Localization.StringTable.CachedString18107()
        Me.DgDetail.ReadOnly = True
        Me.DgDetail.RowHeadersWidth = 10
        Me.DgDetail.RowTemplate.Height = 18
        Me.DgDetail.Size = New System.Drawing.Size(537, 440)
        Me.DgDetail.TabIndex = 1
        '
        'DgDDescColumn
        '
        Me.DgDDescColumn.HeaderText = Localization.StringTable.Text6943()
        Me.DgDDescColumn.Name = Localization.StringTable.StringAt32879()
        Me.DgDDescColumn.ReadOnly = True
        Me.DgDDescColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgDDescColumn.Width = 410
        '
        'DgDAmtColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDAmtColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgDAmtColumn.HeaderText = Localization.StringTable.AmountHeaderText()
        Me.DgDAmtColumn.Name = Localization.StringTable.StringAt32880()
        Me.DgDAmtColumn.ReadOnly = True
        Me.DgDAmtColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DgDTypeColumn
        '
        Me.DgDTypeColumn.HeaderText = Localization.StringTable.TypeHeaderText()
        Me.DgDTypeColumn.Name = Localization.StringTable.StringAt32881()
        Me.DgDTypeColumn.ReadOnly = True
        Me.DgDTypeColumn.Visible = False
        '
        'DgDSrnoColumn
        '
        Me.DgDSrnoColumn.HeaderText = Localization.StringTable.SerialHeaderText()
        Me.DgDSrnoColumn.Name = Localization.StringTable.CachedString18316()
        Me.DgDSrnoColumn.ReadOnly = True
        Me.DgDSrnoColumn.Visible = False
        '
        'DgDArrIdColumn
        '
        Me.DgDArrIdColumn.HeaderText = Localization.StringTable.StringAt32882()
        Me.DgDArrIdColumn.Name = Localization.StringTable.StringAt32883()
        Me.DgDArrIdColumn.ReadOnly = True
        Me.DgDArrIdColumn.Visible = False
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.Controls.Add(Me.BtnJv)
        Me.PnlGrid.Controls.Add(Me.BtnExcel)
        Me.PnlGrid.Controls.Add(Me.BtnPrint)
        Me.PnlGrid.Controls.Add(Me.DgMain)
        Me.PnlGrid.Location = New System.Drawing.Point(1, 34)
        Me.PnlGrid.Name = Localization.StringTable.CachedString689()
        Me.PnlGrid.Size = New System.Drawing.Size(799, 482)
        Me.PnlGrid.TabIndex = 105
        Me.PnlGrid.Visible = False
        '
        'BtnJv
        '
        Me.BtnJv.BackColor = System.Drawing.Color.Azure
        Me.BtnJv.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJv.Location = New System.Drawing.Point(11, 438)
        Me.BtnJv.Name = Localization.StringTable.LookupString28611()
        Me.BtnJv.Size = New System.Drawing.Size(96, 40)
        Me.BtnJv.TabIndex = 275
        Me.BtnJv.Text = Localization.StringTable.StringAt32884()
        Me.BtnJv.UseVisualStyleBackColor = False
        '
        'BtnExcel
        '
        Me.BtnExcel.BackColor = System.Drawing.Color.White
        Me.BtnExcel.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcel.Location = New System.Drawing.Point(662, 438)
        Me.BtnExcel.Name = Localization.StringTable.CachedString18102()
        Me.BtnExcel.Size = New System.Drawing.Size(62, 40)
        Me.BtnExcel.TabIndex = 274
        Me.BtnExcel.Text = Localization.StringTable.StringAt32814()
        Me.BtnExcel.UseVisualStyleBackColor = False
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.White
        Me.BtnPrint.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Location = New System.Drawing.Point(730, 438)
        Me.BtnPrint.Name = Localization.StringTable.GetCachedString2716()
        Me.BtnPrint.Size = New System.Drawing.Size(62, 40)
        Me.BtnPrint.TabIndex = 272
        Me.BtnPrint.Text = Localization.StringTable.StringAt32815()
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'DgMain
        '
        Me.DgMain.AllowUserToAddRows = False
        Me.DgMain.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font(Localization.StringTable.GridFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgMain.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DgMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgMain.BackgroundColor = System.Drawing.Color.White
        Me.DgMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgDebDesColumn, Me.DgDebAmtColumn, Me.DgDebAmt1Column, Me.DgDebTypeColumn, Me.DgDebSrnoColumn, Me.DgDebArrIdColumn, Me.DgCredDesColumn, Me.DgCredAmtColumn, Me.DgCredAmt1Column, Me.DgCredTypeColumn, Me.DgCredSrnoColumn, Me.DgCredArrIdColumn})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font(Localization.StringTable.GridFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgMain.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgMain.Location = New System.Drawing.Point(2, 4)
        Me.DgMain.MultiSelect = False
        Me.DgMain.Name = Localization.StringTable.StringAt32816()
        Me.DgMain.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font(Localization.StringTable.GridFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgMain.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DgMain.RowHeadersWidth = 10
        Me.DgMain.RowTemplate.Height = 18
        Me.DgMain.Size = New System.Drawing.Size(795, 432)
        Me.DgMain.TabIndex = 1
        '
        'DgDebDesColumn
        '
        Me.DgDebDesColumn.HeaderText = Localization.StringTable.CachedString15091()
        Me.DgDebDesColumn.Name = Localization.StringTable.StringAt32817()
        Me.DgDebDesColumn.ReadOnly = True
        Me.DgDebDesColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgDebDesColumn.Width = 170
        '
        'DgDebAmtColumn
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDebAmtColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgDebAmtColumn.HeaderText = Localization.StringTable.AmountHeaderText()
        Me.DgDebAmtColumn.Name = Localization.StringTable.StringAt32818()
        Me.DgDebAmtColumn.ReadOnly = True
        Me.DgDebAmtColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgDebAmtColumn.Width = 110
        '
        'DgDebAmt1Column
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDebAmt1Column.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgDebAmt1Column.HeaderText = Localization.StringTable.AmountHeaderText()
        Me.DgDebAmt1Column.Name = Localization.StringTable.StringAt32885()
        Me.DgDebAmt1Column.ReadOnly = True
        Me.DgDebAmt1Column.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DgDebTypeColumn
        '
        Me.DgDebTypeColumn.HeaderText = Localization.StringTable.StringAt32886()
        Me.DgDebTypeColumn.Name = Localization.StringTable.StringAt32887()
        Me.DgDebTypeColumn.ReadOnly = True
        Me.DgDebTypeColumn.Visible = False
        '
        'DgDebSrnoColumn
        '
        Me.DgDebSrnoColumn.HeaderText = Localization.StringTable.StringAt32888()
        Me.DgDebSrnoColumn.Name = Localization.StringTable.StringAt32822()
        Me.DgDebSrnoColumn.ReadOnly = True
        Me.DgDebSrnoColumn.Visible = False
        '
        'DgDebArrIdColumn
        '
        Me.DgDebArrIdColumn.HeaderText = Localization.StringTable.StringAt32882()
        Me.DgDebArrIdColumn.Name = Localization.StringTable.StringAt32889()
        Me.DgDebArrIdColumn.ReadOnly = True
        Me.DgDebArrIdColumn.Visible = False
        '
        'DgCredDesColumn
        '
        Me.DgCredDesColumn.HeaderText = Localization.StringTable.StringAt6412()
        Me.DgCredDesColumn.Name = Localization.StringTable.StringAt32819()
        Me.DgCredDesColumn.ReadOnly = True
        Me.DgCredDesColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCredDesColumn.Width = 170
        '
        'DgCredAmtColumn
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCredAmtColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgCredAmtColumn.HeaderText = Localization.StringTable.AmountHeaderText()
        Me.DgCredAmtColumn.Name = Localization.StringTable.StringAt32820()
        Me.DgCredAmtColumn.ReadOnly = True
        Me.DgCredAmtColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgCredAmtColumn.Width = 110
        '
        'DgCredAmt1Column
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCredAmt1Column.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCredAmt1Column.HeaderText = Localization.StringTable.AmountHeaderText()
        Me.DgCredAmt1Column.Name = Localization.StringTable.StringAt32890()
        Me.DgCredAmt1Column.ReadOnly = True
        Me.DgCredAmt1Column.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DgCredTypeColumn
        '
        Me.DgCredTypeColumn.HeaderText = Localization.StringTable.CreditTypeHeaderText()
        Me.DgCredTypeColumn.Name = Localization.StringTable.StringAt32891()
        Me.DgCredTypeColumn.ReadOnly = True
        Me.DgCredTypeColumn.Visible = False
        '
        'DgCredSrnoColumn
        '
        Me.DgCredSrnoColumn.HeaderText = Localization.StringTable.StringAt32892()
        Me.DgCredSrnoColumn.Name = Localization.StringTable.StringAt32824()
        Me.DgCredSrnoColumn.ReadOnly = True
        Me.DgCredSrnoColumn.Visible = False
        '
        'DgCredArrIdColumn
        '
        Me.DgCredArrIdColumn.HeaderText = Localization.StringTable.StringAt32882()
        Me.DgCredArrIdColumn.Name = Localization.StringTable.StringAt32893()
        Me.DgCredArrIdColumn.ReadOnly = True
        Me.DgCredArrIdColumn.Visible = False
        '
        'ReportForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.LedgerAccountPanel)
        Me.Controls.Add(Me.PnlDetail)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.StringAt32894()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.LedgerAccountPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.PnlDetail.ResumeLayout(False)
        CType(Me.DgDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGrid.ResumeLayout(False)
        CType(Me.DgMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LedgerAccountPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ProceedButton As System.Windows.Forms.Button
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SummaryRadioButton As System.Windows.Forms.RadioButton
End Class
End Namespace
