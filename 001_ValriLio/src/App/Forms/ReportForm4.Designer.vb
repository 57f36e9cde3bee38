Namespace App.Forms
Partial Class ReportForm4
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
        Me.lblHead1 = New System.Windows.Forms.Label()
        Me.btnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FORM_PANEL = New mySWTOOL.melraRel.PanelGridList()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.pnlRelProof = New System.Windows.Forms.Panel()
        Me.txtTitleProof = New System.Windows.Forms.Label()
        Me.rdoTodayProof = New System.Windows.Forms.RadioButton()
        Me.rdoBegProof = New System.Windows.Forms.RadioButton()
        Me.cmbPeriodProof = New System.Windows.Forms.ComboBox()
        Me.cmbYearProof = New System.Windows.Forms.ComboBox()
        Me.rdoEndProof = New System.Windows.Forms.RadioButton()
        Me.rdoNoProof = New System.Windows.Forms.RadioButton()
        Me.FrmDtProof = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.ToDtProof = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblProofD = New System.Windows.Forms.Label()
        Me.lblProofP = New System.Windows.Forms.Label()
        Me.chlstRelRpt = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.chkFrmTB = New System.Windows.Forms.CheckBox()
        Me.chkValBaln = New System.Windows.Forms.CheckBox()
        Me.PnlLedgFil = New System.Windows.Forms.Panel()
        Me.pnlPartyFil = New System.Windows.Forms.Panel()
        Me.rdoTrndBufPrty = New System.Windows.Forms.RadioButton()
        Me.rdoLiveDbPrty = New System.Windows.Forms.RadioButton()
        Me.rdoTrndBufLed = New System.Windows.Forms.RadioButton()
        Me.rdoLiveDbLed = New System.Windows.Forms.RadioButton()
        Me.rdoTrndBuf = New System.Windows.Forms.RadioButton()
        Me.rdoLiveDb = New System.Windows.Forms.RadioButton()
        Me.rdoRelRpt = New System.Windows.Forms.RadioButton()
        Me.rdoDbBeRead = New System.Windows.Forms.RadioButton()
        Me.btnRelRpt = New System.Windows.Forms.Button()
        Me.lbldbBeRead = New System.Windows.Forms.Label()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.SingleRadio = New System.Windows.Forms.RadioButton()
        Me.txtSavFileNam = New System.Windows.Forms.TextBox()
        Me.BtnFilBrowse = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.AllRadio = New System.Windows.Forms.RadioButton()
        Me.FORM_PANEL_GRID = New mySWTOOL.melraRel.PanelGridList()
        Me.AllButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FilterButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.lblCatagory = New System.Windows.Forms.Label()
        Me.cmbCatg = New System.Windows.Forms.ComboBox()
        Me.btnDelete = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblRecT = New System.Windows.Forms.Label()
        Me.Gridchklst = New System.Windows.Forms.DataGridView()
        Me.chk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GstNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClosingBalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AreaColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SummaryLabel = New System.Windows.Forms.Label()
        Me.FORM_PANEL.SuspendLayout()
        Me.pnlRelProof.SuspendLayout()
        Me.PnlLedgFil.SuspendLayout()
        Me.pnlPartyFil.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.FORM_PANEL_GRID.SuspendLayout()
        CType(Me.Gridchklst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHead1
        '
        Me.lblHead1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHead1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHead1.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.[Bold], System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead1.ForeColor = System.Drawing.Color.Navy
        Me.lblHead1.Location = New System.Drawing.Point(0, 0)
        Me.lblHead1.Name = Localization.StringTable.HeaderLabelName()
        Me.lblHead1.Size = New System.Drawing.Size(800, 30)
        Me.lblHead1.TabIndex = 96
        Me.lblHead1.Text = Localization.StringTable.GetText29898()
        Me.lblHead1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.[Bold], System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(771, 3)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.Name = Localization.StringTable.CloseButtonName()
        Me.btnClose.Size = New System.Drawing.Size(26, 26)
        Me.btnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CrossButt
        Me.btnClose.TabIndex = 100
        Me.btnClose.TabStop = False
        Me.btnClose.Text = Localization.StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'FORM_PANEL
        '
        Me.FORM_PANEL.BackColor = System.Drawing.Color.White
        Me.FORM_PANEL.Controls.Add(Me.TitleLabel)
        Me.FORM_PANEL.Controls.Add(Me.pnlRelProof)
        Me.FORM_PANEL.Controls.Add(Me.lblProofD)
        Me.FORM_PANEL.Controls.Add(Me.lblProofP)
        Me.FORM_PANEL.Controls.Add(Me.chlstRelRpt)
        Me.FORM_PANEL.Controls.Add(Me.chkFrmTB)
        Me.FORM_PANEL.Controls.Add(Me.chkValBaln)
        Me.FORM_PANEL.Controls.Add(Me.PnlLedgFil)
        Me.FORM_PANEL.Controls.Add(Me.btnRelRpt)
        Me.FORM_PANEL.Controls.Add(Me.lbldbBeRead)
        Me.FORM_PANEL.Controls.Add(Me.OptionsPanel)
        Me.FORM_PANEL.DbFieldNames = Nothing
        Me.FORM_PANEL.DbPassword = Localization.StringTable.EmptyText()
        Me.FORM_PANEL.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.FORM_PANEL.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MdBase
        Me.FORM_PANEL.DbTableName = Localization.StringTable.EmptyText()
        Me.FORM_PANEL.DesignChngOn = False
        Me.FORM_PANEL.Location = New System.Drawing.Point(4, 33)
        Me.FORM_PANEL.Name = Localization.StringTable.LookupString28549()
        Me.FORM_PANEL.SetDbFldToQry = False
        Me.FORM_PANEL.Size = New System.Drawing.Size(796, 484)
        Me.FORM_PANEL.TabIndex = 101
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(33, 51)
        Me.TitleLabel.Name = Localization.StringTable.GetString831()
        Me.TitleLabel.Size = New System.Drawing.Size(65, 15)
        Me.TitleLabel.TabIndex = 522
        Me.TitleLabel.Text = Localization.StringTable.LazyStringAt32223()
        '
        'pnlRelProof
        '
        Me.pnlRelProof.BackColor = System.Drawing.Color.White
        Me.pnlRelProof.Controls.Add(Me.txtTitleProof)
        Me.pnlRelProof.Controls.Add(Me.rdoTodayProof)
        Me.pnlRelProof.Controls.Add(Me.rdoBegProof)
        Me.pnlRelProof.Controls.Add(Me.cmbPeriodProof)
        Me.pnlRelProof.Controls.Add(Me.cmbYearProof)
        Me.pnlRelProof.Controls.Add(Me.rdoEndProof)
        Me.pnlRelProof.Controls.Add(Me.rdoNoProof)
        Me.pnlRelProof.Controls.Add(Me.FrmDtProof)
        Me.pnlRelProof.Controls.Add(Me.ToDtProof)
        Me.pnlRelProof.Location = New System.Drawing.Point(123, 300)
        Me.pnlRelProof.Name = Localization.StringTable.LazyString2032()
        Me.pnlRelProof.Size = New System.Drawing.Size(289, 111)
        Me.pnlRelProof.TabIndex = 6
        '
        'txtTitleProof
        '
        Me.txtTitleProof.AutoSize = True
        Me.txtTitleProof.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitleProof.Location = New System.Drawing.Point(177, 85)
        Me.txtTitleProof.Name = Localization.StringTable.GetCachedString2684()
        Me.txtTitleProof.Size = New System.Drawing.Size(11, 15)
        Me.txtTitleProof.TabIndex = 301
        Me.txtTitleProof.Text = Localization.StringTable.CachedText1480()
        '
        'rdoTodayProof
        '
        Me.rdoTodayProof.AutoSize = True
        Me.rdoTodayProof.Checked = True
        Me.rdoTodayProof.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTodayProof.Location = New System.Drawing.Point(14, 84)
        Me.rdoTodayProof.Name = Localization.StringTable.LookupString17109()
        Me.rdoTodayProof.Size = New System.Drawing.Size(64, 19)
        Me.rdoTodayProof.TabIndex = 11
        Me.rdoTodayProof.TabStop = True
        Me.rdoTodayProof.Text = Localization.StringTable.LazyString1982()
        Me.rdoTodayProof.UseVisualStyleBackColor = True
        '
        'rdoBegProof
        '
        Me.rdoBegProof.AutoSize = True
        Me.rdoBegProof.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBegProof.Location = New System.Drawing.Point(15, 59)
        Me.rdoBegProof.Name = Localization.StringTable.LookupString17110()
        Me.rdoBegProof.Size = New System.Drawing.Size(63, 19)
        Me.rdoBegProof.TabIndex = 10
        Me.rdoBegProof.Text = Localization.StringTable.GetString4017()
        Me.rdoBegProof.UseVisualStyleBackColor = True
        '
        'cmbPeriodProof
        '
        Me.cmbPeriodProof.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeriodProof.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPeriodProof.FormattingEnabled = True
        Me.cmbPeriodProof.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
        Me.cmbPeriodProof.Location = New System.Drawing.Point(105, 33)
        Me.cmbPeriodProof.Name = Localization.StringTable.LookupString17115()
        Me.cmbPeriodProof.Size = New System.Drawing.Size(112, 23)
        Me.cmbPeriodProof.TabIndex = 9
        Me.cmbPeriodProof.Visible = False
        '
        'cmbYearProof
        '
        Me.cmbYearProof.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYearProof.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbYearProof.FormattingEnabled = True
        Me.cmbYearProof.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.cmbYearProof.Location = New System.Drawing.Point(105, 8)
        Me.cmbYearProof.Name = Localization.StringTable.GetString908()
        Me.cmbYearProof.Size = New System.Drawing.Size(112, 23)
        Me.cmbYearProof.TabIndex = 7
        Me.cmbYearProof.Visible = False
        '
        'rdoEndProof
        '
        Me.rdoEndProof.AutoSize = True
        Me.rdoEndProof.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoEndProof.Location = New System.Drawing.Point(15, 34)
        Me.rdoEndProof.Name = Localization.StringTable.LookupString17116()
        Me.rdoEndProof.Size = New System.Drawing.Size(74, 19)
        Me.rdoEndProof.TabIndex = 8
        Me.rdoEndProof.Text = Localization.StringTable.GetString9200()
        Me.rdoEndProof.UseVisualStyleBackColor = True
        '
        'rdoNoProof
        '
        Me.rdoNoProof.AutoSize = True
        Me.rdoNoProof.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNoProof.Location = New System.Drawing.Point(15, 9)
        Me.rdoNoProof.Name = Localization.StringTable.GetString9197()
        Me.rdoNoProof.Size = New System.Drawing.Size(66, 19)
        Me.rdoNoProof.TabIndex = 6
        Me.rdoNoProof.Text = Localization.StringTable.GetString9198()
        Me.rdoNoProof.UseVisualStyleBackColor = True
        '
        'FrmDtProof
        '
        Me.FrmDtProof.ActiveBackColor = System.Drawing.Color.Yellow
        Me.FrmDtProof.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.FrmDtProof.ActiveForeColor = System.Drawing.Color.Red
        Me.FrmDtProof.AllowBlank = True
        Me.FrmDtProof.CalOnUp = False
        Me.FrmDtProof.calVisible = True
        Me.FrmDtProof.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmDtProof.ForeColor = System.Drawing.Color.Black
        Me.FrmDtProof.InActiveBackColor = System.Drawing.Color.White
        Me.FrmDtProof.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.FrmDtProof.InActiveForeColor = System.Drawing.Color.Black
        Me.FrmDtProof.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.FrmDtProof.Location = New System.Drawing.Point(105, 82)
        Me.FrmDtProof.Mask = Localization.StringTable.DateMask()
        Me.FrmDtProof.MaxDate = New Date(0L)
        Me.FrmDtProof.MinDate = New Date(0L)
        Me.FrmDtProof.Name = Localization.StringTable.GetCachedString2685()
        Me.FrmDtProof.ShowCalButton = True
        Me.FrmDtProof.Size = New System.Drawing.Size(65, 21)
        Me.FrmDtProof.TabIndex = 6
        Me.FrmDtProof.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.FrmDtProof.ToolTipText = Localization.StringTable.DateToolTip()
        Me.FrmDtProof.ValidatingType = GetType(Date)
        '
        'ToDtProof
        '
        Me.ToDtProof.ActiveBackColor = System.Drawing.Color.Yellow
        Me.ToDtProof.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.ToDtProof.ActiveForeColor = System.Drawing.Color.Red
        Me.ToDtProof.AllowBlank = True
        Me.ToDtProof.CalOnUp = False
        Me.ToDtProof.calVisible = True
        Me.ToDtProof.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToDtProof.ForeColor = System.Drawing.Color.Black
        Me.ToDtProof.InActiveBackColor = System.Drawing.Color.White
        Me.ToDtProof.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.ToDtProof.InActiveForeColor = System.Drawing.Color.Black
        Me.ToDtProof.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.ToDtProof.Location = New System.Drawing.Point(194, 82)
        Me.ToDtProof.Mask = Localization.StringTable.DateMask()
        Me.ToDtProof.MaxDate = New Date(0L)
        Me.ToDtProof.MinDate = New Date(0L)
        Me.ToDtProof.Name = Localization.StringTable.GetCachedString2686()
        Me.ToDtProof.ShowCalButton = True
        Me.ToDtProof.Size = New System.Drawing.Size(65, 21)
        Me.ToDtProof.TabIndex = 7
        Me.ToDtProof.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.ToDtProof.ToolTipText = Localization.StringTable.DateToolTip()
        Me.ToDtProof.ValidatingType = GetType(Date)
        '
        'lblProofD
        '
        Me.lblProofD.AutoSize = True
        Me.lblProofD.BackColor = System.Drawing.Color.Transparent
        Me.lblProofD.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProofD.Location = New System.Drawing.Point(33, 308)
        Me.lblProofD.Name = Localization.StringTable.LookupString17117()
        Me.lblProofD.Size = New System.Drawing.Size(43, 15)
        Me.lblProofD.TabIndex = 465
        Me.lblProofD.Text = Localization.StringTable.GetString892()
        '
        'lblProofP
        '
        Me.lblProofP.AutoSize = True
        Me.lblProofP.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProofP.Location = New System.Drawing.Point(33, 110)
        Me.lblProofP.Name = Localization.StringTable.CachedString606()
        Me.lblProofP.Size = New System.Drawing.Size(49, 15)
        Me.lblProofP.TabIndex = 79
        Me.lblProofP.Text = Localization.StringTable.LookupString18703()
        '
        'chlstRelRpt
        '
        Me.chlstRelRpt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.chlstRelRpt.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.chlstRelRpt.ActiveForeColor = System.Drawing.Color.Black
        Me.chlstRelRpt.AllowHelp = False
        Me.chlstRelRpt.AllowsNegative = False
        Me.chlstRelRpt.AllowsSpaces = True
        Me.chlstRelRpt.AllowType = False
        Me.chlstRelRpt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alnum
        Me.chlstRelRpt.BackColor = System.Drawing.Color.White
        Me.chlstRelRpt.BlankRowAdd = False
        Me.chlstRelRpt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.chlstRelRpt.CharCase = False
        Me.chlstRelRpt.ChkAll = Nothing
        Me.chlstRelRpt.conStr = Nothing
        Me.chlstRelRpt.DbCondition = Localization.StringTable.CachedString526()
        Me.chlstRelRpt.DbFieldNames = New String() {Localization.StringTable.ColumnKey1(), Localization.StringTable.ColumnKey2(), Localization.StringTable.ColumnKey3(), Localization.StringTable.ColumnKey4(), Localization.StringTable.ColumnKey5()}
        Me.chlstRelRpt.DbFieldWidth = New Integer() {400, 150, 120, 1, 1}
        Me.chlstRelRpt.DbGridHeadText = New String() {Localization.StringTable.CachedString527(), Localization.StringTable.CachedString528(), Localization.StringTable.ListTableName(), Localization.StringTable.ColumnKey4(), Localization.StringTable.ColumnKey5()}
        Me.chlstRelRpt.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.chlstRelRpt.DbSourceFile = Localization.StringTable.HelpSourceName()
        Me.chlstRelRpt.DbSourceType = mySWTOOL.melraRel.DbSrcTy.GrLst
        Me.chlstRelRpt.DbTableName = Localization.StringTable.ListTableName()
        Me.chlstRelRpt.DecimalsPlaces = CType(0, Short)
        Me.chlstRelRpt.EnableHelpButton = False
        Me.chlstRelRpt.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chlstRelRpt.ForeColor = System.Drawing.Color.Black
        Me.chlstRelRpt.GrdHlp = Nothing
        Me.chlstRelRpt.GridAllowSorted = True
        Me.chlstRelRpt.HasParentCntrl = True
        Me.chlstRelRpt.HelpFieldName = Localization.StringTable.EmptyText()
        Me.chlstRelRpt.HelpImage = Nothing
        Me.chlstRelRpt.HelpKeyField = Localization.StringTable.EmptyText()
        Me.chlstRelRpt.InActiveBackColor = System.Drawing.Color.White
        Me.chlstRelRpt.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.chlstRelRpt.InActiveForeColor = System.Drawing.Color.Black
        Me.chlstRelRpt.Location = New System.Drawing.Point(123, 14)
        Me.chlstRelRpt.MaxValue = 999999999999999.0R
        Me.chlstRelRpt.MinValue = 0R
        Me.chlstRelRpt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.chlstRelRpt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.chlstRelRpt.Name = Localization.StringTable.LazyStringAt32224()
        Me.chlstRelRpt.OpenHelpUp = False
        Me.chlstRelRpt.PinCode = False
        Me.chlstRelRpt.ReadOnly = True
        Me.chlstRelRpt.Size = New System.Drawing.Size(634, 21)
        Me.chlstRelRpt.TabIndex = 1
        Me.chlstRelRpt.TableName = Localization.StringTable.EmptyText()
        Me.chlstRelRpt.TxtSearch = Nothing
        '
        'chkFrmTB
        '
        Me.chkFrmTB.AutoSize = True
        Me.chkFrmTB.Location = New System.Drawing.Point(343, 262)
        Me.chkFrmTB.Name = Localization.StringTable.LazyStringAt32225()
        Me.chkFrmTB.Size = New System.Drawing.Size(101, 17)
        Me.chkFrmTB.TabIndex = 8
        Me.chkFrmTB.Text = Localization.StringTable.LazyStringAt32226()
        Me.chkFrmTB.UseVisualStyleBackColor = True
        '
        'chkValBaln
        '
        Me.chkValBaln.AutoSize = True
        Me.chkValBaln.Location = New System.Drawing.Point(343, 238)
        Me.chkValBaln.Name = Localization.StringTable.LazyStringAt32227()
        Me.chkValBaln.Size = New System.Drawing.Size(141, 17)
        Me.chkValBaln.TabIndex = 7
        Me.chkValBaln.Text = Localization.StringTable.LazyStringAt32228()
        Me.chkValBaln.UseVisualStyleBackColor = True
        '
        'PnlLedgFil
        '
        Me.PnlLedgFil.BackColor = System.Drawing.Color.White
        Me.PnlLedgFil.Controls.Add(Me.pnlPartyFil)
        Me.PnlLedgFil.Controls.Add(Me.rdoTrndBufLed)
        Me.PnlLedgFil.Controls.Add(Me.rdoLiveDbLed)
        Me.PnlLedgFil.Controls.Add(Me.rdoTrndBuf)
        Me.PnlLedgFil.Controls.Add(Me.rdoLiveDb)
        Me.PnlLedgFil.Controls.Add(Me.rdoRelRpt)
        Me.PnlLedgFil.Controls.Add(Me.rdoDbBeRead)
        Me.PnlLedgFil.Location = New System.Drawing.Point(123, 111)
        Me.PnlLedgFil.Name = Localization.StringTable.LedgerPanelName()
        Me.PnlLedgFil.Size = New System.Drawing.Size(188, 180)
        Me.PnlLedgFil.TabIndex = 5
        '
        'pnlPartyFil
        '
        Me.pnlPartyFil.Controls.Add(Me.rdoTrndBufPrty)
        Me.pnlPartyFil.Controls.Add(Me.rdoLiveDbPrty)
        Me.pnlPartyFil.Location = New System.Drawing.Point(53, 147)
        Me.pnlPartyFil.Name = Localization.StringTable.PartyPanelName()
        Me.pnlPartyFil.Size = New System.Drawing.Size(131, 26)
        Me.pnlPartyFil.TabIndex = 9
        Me.pnlPartyFil.Visible = False
        '
        'rdoTrndBufPrty
        '
        Me.rdoTrndBufPrty.AutoSize = True
        Me.rdoTrndBufPrty.Location = New System.Drawing.Point(71, 4)
        Me.rdoTrndBufPrty.Name = Localization.StringTable.LazyStringAt32229()
        Me.rdoTrndBufPrty.Size = New System.Drawing.Size(51, 17)
        Me.rdoTrndBufPrty.TabIndex = 8
        Me.rdoTrndBufPrty.Text = Localization.StringTable.LazyStringAt32230()
        Me.rdoTrndBufPrty.UseVisualStyleBackColor = True
        '
        'rdoLiveDbPrty
        '
        Me.rdoLiveDbPrty.AutoSize = True
        Me.rdoLiveDbPrty.Checked = True
        Me.rdoLiveDbPrty.Location = New System.Drawing.Point(14, 4)
        Me.rdoLiveDbPrty.Name = Localization.StringTable.GetString5050()
        Me.rdoLiveDbPrty.Size = New System.Drawing.Size(51, 17)
        Me.rdoLiveDbPrty.TabIndex = 7
        Me.rdoLiveDbPrty.TabStop = True
        Me.rdoLiveDbPrty.Text = Localization.StringTable.LazyStringAt32231()
        Me.rdoLiveDbPrty.UseVisualStyleBackColor = True
        '
        'rdoTrndBufLed
        '
        Me.rdoTrndBufLed.AutoSize = True
        Me.rdoTrndBufLed.Location = New System.Drawing.Point(15, 128)
        Me.rdoTrndBufLed.Name = Localization.StringTable.LazyStringAt32232()
        Me.rdoTrndBufLed.Size = New System.Drawing.Size(120, 17)
        Me.rdoTrndBufLed.TabIndex = 6
        Me.rdoTrndBufLed.Text = Localization.StringTable.LazyStringAt32233()
        Me.rdoTrndBufLed.UseVisualStyleBackColor = True
        '
        'rdoLiveDbLed
        '
        Me.rdoLiveDbLed.AutoSize = True
        Me.rdoLiveDbLed.Location = New System.Drawing.Point(15, 105)
        Me.rdoLiveDbLed.Name = Localization.StringTable.LazyStringAt32234()
        Me.rdoLiveDbLed.Size = New System.Drawing.Size(141, 17)
        Me.rdoLiveDbLed.TabIndex = 5
        Me.rdoLiveDbLed.Text = Localization.StringTable.LazyStringAt32235()
        Me.rdoLiveDbLed.UseVisualStyleBackColor = True
        '
        'rdoTrndBuf
        '
        Me.rdoTrndBuf.AutoSize = True
        Me.rdoTrndBuf.Location = New System.Drawing.Point(15, 82)
        Me.rdoTrndBuf.Name = Localization.StringTable.LazyStringAt32236()
        Me.rdoTrndBuf.Size = New System.Drawing.Size(101, 17)
        Me.rdoTrndBuf.TabIndex = 4
        Me.rdoTrndBuf.Text = Localization.StringTable.LazyStringAt32237()
        Me.rdoTrndBuf.UseVisualStyleBackColor = True
        '
        'rdoLiveDb
        '
        Me.rdoLiveDb.AutoSize = True
        Me.rdoLiveDb.Location = New System.Drawing.Point(15, 59)
        Me.rdoLiveDb.Name = Localization.StringTable.LazyStringAt32238()
        Me.rdoLiveDb.Size = New System.Drawing.Size(91, 17)
        Me.rdoLiveDb.TabIndex = 3
        Me.rdoLiveDb.Text = Localization.StringTable.LazyStringAt32239()
        Me.rdoLiveDb.UseVisualStyleBackColor = True
        '
        'rdoRelRpt
        '
        Me.rdoRelRpt.AutoSize = True
        Me.rdoRelRpt.Location = New System.Drawing.Point(15, 36)
        Me.rdoRelRpt.Name = Localization.StringTable.LazyStringAt32240()
        Me.rdoRelRpt.Size = New System.Drawing.Size(101, 17)
        Me.rdoRelRpt.TabIndex = 2
        Me.rdoRelRpt.Text = Localization.StringTable.LazyStringAt32241()
        Me.rdoRelRpt.UseVisualStyleBackColor = True
        '
        'rdoDbBeRead
        '
        Me.rdoDbBeRead.AutoSize = True
        Me.rdoDbBeRead.Checked = True
        Me.rdoDbBeRead.Location = New System.Drawing.Point(15, 13)
        Me.rdoDbBeRead.Name = Localization.StringTable.LazyStringAt32242()
        Me.rdoDbBeRead.Size = New System.Drawing.Size(104, 17)
        Me.rdoDbBeRead.TabIndex = 1
        Me.rdoDbBeRead.TabStop = True
        Me.rdoDbBeRead.Text = Localization.StringTable.LazyStringAt32243()
        Me.rdoDbBeRead.UseVisualStyleBackColor = True
        '
        'btnRelRpt
        '
        Me.btnRelRpt.BackColor = System.Drawing.Color.Honeydew
        Me.btnRelRpt.Location = New System.Drawing.Point(664, 333)
        Me.btnRelRpt.Name = Localization.StringTable.CachedString695()
        Me.btnRelRpt.Size = New System.Drawing.Size(98, 78)
        Me.btnRelRpt.TabIndex = 10
        Me.btnRelRpt.Text = Localization.StringTable.CachedString18199()
        Me.btnRelRpt.UseVisualStyleBackColor = False
        '
        'lbldbBeRead
        '
        Me.lbldbBeRead.AutoSize = True
        Me.lbldbBeRead.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldbBeRead.Location = New System.Drawing.Point(33, 16)
        Me.lbldbBeRead.Name = Localization.StringTable.CachedString697()
        Me.lbldbBeRead.Size = New System.Drawing.Size(54, 15)
        Me.lbldbBeRead.TabIndex = 63
        Me.lbldbBeRead.Text = Localization.StringTable.CachedString634()
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.White
        Me.OptionsPanel.Controls.Add(Me.SingleRadio)
        Me.OptionsPanel.Controls.Add(Me.txtSavFileNam)
        Me.OptionsPanel.Controls.Add(Me.BtnFilBrowse)
        Me.OptionsPanel.Controls.Add(Me.AllRadio)
        Me.OptionsPanel.Location = New System.Drawing.Point(123, 46)
        Me.OptionsPanel.Name = Localization.StringTable.LookupString16978()
        Me.OptionsPanel.Size = New System.Drawing.Size(635, 55)
        Me.OptionsPanel.TabIndex = 2
        '
        'SingleRadio
        '
        Me.SingleRadio.AutoSize = True
        Me.SingleRadio.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SingleRadio.Location = New System.Drawing.Point(14, 30)
        Me.SingleRadio.Name = Localization.StringTable.CachedString18182()
        Me.SingleRadio.Size = New System.Drawing.Size(73, 19)
        Me.SingleRadio.TabIndex = 3
        Me.SingleRadio.Text = Localization.StringTable.LazyString2080()
        Me.SingleRadio.UseVisualStyleBackColor = True
        '
        'txtSavFileNam
        '
        Me.txtSavFileNam.BackColor = System.Drawing.Color.White
        Me.txtSavFileNam.Enabled = False
        Me.txtSavFileNam.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSavFileNam.Location = New System.Drawing.Point(93, 29)
        Me.txtSavFileNam.Name = Localization.StringTable.LazyString2037()
        Me.txtSavFileNam.ReadOnly = True
        Me.txtSavFileNam.Size = New System.Drawing.Size(498, 21)
        Me.txtSavFileNam.TabIndex = 4
        '
        'BtnFilBrowse
        '
        Me.BtnFilBrowse.BackColor = System.Drawing.Color.White
        Me.BtnFilBrowse.Enabled = False
        Me.BtnFilBrowse.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnFilBrowse.FlatAppearance.BorderSize = 2
        Me.BtnFilBrowse.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFilBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFilBrowse.ImageKey = Localization.StringTable.BrowseImageKey()
        Me.BtnFilBrowse.Location = New System.Drawing.Point(594, 29)
        Me.BtnFilBrowse.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnFilBrowse.Name = Localization.StringTable.CachedString533()
        Me.BtnFilBrowse.Size = New System.Drawing.Size(36, 21)
        Me.BtnFilBrowse.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CrossButt
        Me.BtnFilBrowse.TabIndex = 521
        Me.BtnFilBrowse.TabStop = False
        Me.BtnFilBrowse.Text = Localization.StringTable.CachedString534()
        Me.BtnFilBrowse.UseVisualStyleBackColor = False
        '
        'AllRadio
        '
        Me.AllRadio.AutoSize = True
        Me.AllRadio.Checked = True
        Me.AllRadio.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllRadio.Location = New System.Drawing.Point(14, 5)
        Me.AllRadio.Name = Localization.StringTable.CachedString18183()
        Me.AllRadio.Size = New System.Drawing.Size(38, 19)
        Me.AllRadio.TabIndex = 2
        Me.AllRadio.TabStop = True
        Me.AllRadio.Text = Localization.StringTable.OptionText1()
        Me.AllRadio.UseVisualStyleBackColor = True
        '
        'FORM_PANEL_GRID
        '
        Me.FORM_PANEL_GRID.BackColor = System.Drawing.Color.White
        Me.FORM_PANEL_GRID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FORM_PANEL_GRID.Controls.Add(Me.AllButton)
        Me.FORM_PANEL_GRID.Controls.Add(Me.FilterButton)
        Me.FORM_PANEL_GRID.Controls.Add(Me.chkSelectAll)
        Me.FORM_PANEL_GRID.Controls.Add(Me.lblCatagory)
        Me.FORM_PANEL_GRID.Controls.Add(Me.cmbCatg)
        Me.FORM_PANEL_GRID.Controls.Add(Me.btnDelete)
        Me.FORM_PANEL_GRID.Controls.Add(Me.txtSearch)
        Me.FORM_PANEL_GRID.Controls.Add(Me.lblRecT)
        Me.FORM_PANEL_GRID.Controls.Add(Me.Gridchklst)
        Me.FORM_PANEL_GRID.Controls.Add(Me.SummaryLabel)
        Me.FORM_PANEL_GRID.DbFieldNames = Nothing
        Me.FORM_PANEL_GRID.DbPassword = Localization.StringTable.EmptyText()
        Me.FORM_PANEL_GRID.DbSourceFile = Localization.StringTable.GridSourceName()
        Me.FORM_PANEL_GRID.DbSourceType = mySWTOOL.melraRel.DbSrcTy.GrLst
        Me.FORM_PANEL_GRID.DbTableName = Localization.StringTable.GridTableName()
        Me.FORM_PANEL_GRID.DesignChngOn = False
        Me.FORM_PANEL_GRID.DGrdLst = Me.Gridchklst
        Me.FORM_PANEL_GRID.Location = New System.Drawing.Point(127, 133)
        Me.FORM_PANEL_GRID.Name = Localization.StringTable.GetString960()
        Me.FORM_PANEL_GRID.SetDbFldToQry = False
        Me.FORM_PANEL_GRID.Size = New System.Drawing.Size(639, 378)
        Me.FORM_PANEL_GRID.TabIndex = 106
        Me.FORM_PANEL_GRID.TxtSearch = Me.txtSearch
        Me.FORM_PANEL_GRID.Visible = False
        '
        'AllButton
        '
        Me.AllButton.BackColor = System.Drawing.Color.White
        Me.AllButton.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllButton.Location = New System.Drawing.Point(375, 349)
        Me.AllButton.Name = Localization.StringTable.GetString964()
        Me.AllButton.Size = New System.Drawing.Size(77, 22)
        Me.AllButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CrossButt
        Me.AllButton.TabIndex = 571
        Me.AllButton.Text = Localization.StringTable.OkButtonText()
        Me.AllButton.UseVisualStyleBackColor = False
        '
        'FilterButton
        '
        Me.FilterButton.BackColor = System.Drawing.Color.Snow
        Me.FilterButton.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterButton.Location = New System.Drawing.Point(322, 349)
        Me.FilterButton.Name = Localization.StringTable.GetString965()
        Me.FilterButton.Size = New System.Drawing.Size(51, 22)
        Me.FilterButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CrossButt
        Me.FilterButton.TabIndex = 570
        Me.FilterButton.Text = Localization.StringTable.GetString966()
        Me.FilterButton.UseVisualStyleBackColor = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkSelectAll.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 8.25!)
        Me.chkSelectAll.Location = New System.Drawing.Point(5, 352)
        Me.chkSelectAll.Name = Localization.StringTable.ResourceString14077()
        Me.chkSelectAll.Size = New System.Drawing.Size(70, 17)
        Me.chkSelectAll.TabIndex = 552
        Me.chkSelectAll.Text = Localization.StringTable.GetString834()
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'lblCatagory
        '
        Me.lblCatagory.AutoSize = True
        Me.lblCatagory.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatagory.Location = New System.Drawing.Point(468, 353)
        Me.lblCatagory.Name = Localization.StringTable.CategoryLabelName()
        Me.lblCatagory.Size = New System.Drawing.Size(56, 15)
        Me.lblCatagory.TabIndex = 550
        Me.lblCatagory.Text = Localization.StringTable.GetString857()
        '
        'cmbCatg
        '
        Me.cmbCatg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCatg.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCatg.FormattingEnabled = True
        Me.cmbCatg.Items.AddRange(New Object() {Localization.StringTable.OptionText1(), Localization.StringTable.GetString837(), Localization.StringTable.CachedString531(), Localization.StringTable.OptionText2(), Localization.StringTable.GetString838(), Localization.StringTable.GetString839(), Localization.StringTable.GetString840(), Localization.StringTable.GetString841(), Localization.StringTable.GetString842(), Localization.StringTable.GetString843(), Localization.StringTable.GetString844(), Localization.StringTable.GetString845(), Localization.StringTable.GetString846(), Localization.StringTable.GetString847(), Localization.StringTable.GetString848(), Localization.StringTable.GetString849(), Localization.StringTable.OptionText3(), Localization.StringTable.OptionText4(), Localization.StringTable.GetString850(), Localization.StringTable.GetString851(), Localization.StringTable.GetString852(), Localization.StringTable.GetString853(), Localization.StringTable.GetString854()})
        Me.cmbCatg.Location = New System.Drawing.Point(527, 349)
        Me.cmbCatg.Name = Localization.StringTable.CategoryComboName()
        Me.cmbCatg.Size = New System.Drawing.Size(102, 23)
        Me.cmbCatg.TabIndex = 549
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Snow
        Me.btnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDelete.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnDelete.FlatAppearance.BorderSize = 2
        Me.btnDelete.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.ImageKey = Localization.StringTable.BrowseImageKey()
        Me.btnDelete.Location = New System.Drawing.Point(590, 1)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = Localization.StringTable.GetString981()
        Me.btnDelete.Size = New System.Drawing.Size(41, 22)
        Me.btnDelete.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CrossButt
        Me.btnDelete.TabIndex = 114
        Me.btnDelete.Text = Localization.StringTable.BrowseButtonText()
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(138, 350)
        Me.txtSearch.Name = Localization.StringTable.GetString982()
        Me.txtSearch.Size = New System.Drawing.Size(178, 20)
        Me.txtSearch.TabIndex = 113
        '
        'lblRecT
        '
        Me.lblRecT.AutoSize = True
        Me.lblRecT.Location = New System.Drawing.Point(97, 354)
        Me.lblRecT.Name = Localization.StringTable.SearchLabelName()
        Me.lblRecT.Size = New System.Drawing.Size(41, 13)
        Me.lblRecT.TabIndex = 112
        Me.lblRecT.Text = Localization.StringTable.GetString832()
        '
        'Gridchklst
        '
        Me.Gridchklst.AllowUserToAddRows = False
        Me.Gridchklst.AllowUserToResizeRows = False
        Me.Gridchklst.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Gridchklst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Gridchklst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chk, Me.Column1, Me.Column2, Me.TypeColumn, Me.GstNoColumn, Me.ClosingBalanceColumn, Me.AreaColumn, Me.CityColumn, Me.SerialNoColumn})
        Me.Gridchklst.Location = New System.Drawing.Point(-1, 25)
        Me.Gridchklst.MultiSelect = False
        Me.Gridchklst.Name = Localization.StringTable.GetString968()
        Me.Gridchklst.RowHeadersVisible = False
        Me.Gridchklst.RowHeadersWidth = 10
        DataGridViewCellStyle2.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gridchklst.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Gridchklst.Size = New System.Drawing.Size(634, 318)
        Me.Gridchklst.TabIndex = 6
        '
        'chk
        '
        Me.chk.HeaderText = Localization.StringTable.CachedText1437()
        Me.chk.Name = Localization.StringTable.LookupString17154()
        Me.chk.Width = 30
        '
        'Column1
        '
        Me.Column1.DataPropertyName = Localization.StringTable.ColumnKey1()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = Localization.StringTable.GetString942()
        Me.Column1.Name = Localization.StringTable.GetString969()
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 250
        '
        'Column2
        '
        Me.Column2.DataPropertyName = Localization.StringTable.ColumnKey4()
        Me.Column2.HeaderText = Localization.StringTable.GetString953()
        Me.Column2.Name = Localization.StringTable.GetString970()
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'TypeColumn
        '
        Me.TypeColumn.DataPropertyName = Localization.StringTable.ColumnKey2()
        Me.TypeColumn.HeaderText = Localization.StringTable.CodeHeaderText()
        Me.TypeColumn.Name = Localization.StringTable.GetString971()
        Me.TypeColumn.ReadOnly = True
        '
        'GstNoColumn
        '
        Me.GstNoColumn.DataPropertyName = Localization.StringTable.GetString972()
        Me.GstNoColumn.HeaderText = Localization.StringTable.GetString973()
        Me.GstNoColumn.Name = Localization.StringTable.GetString974()
        Me.GstNoColumn.ReadOnly = True
        Me.GstNoColumn.Width = 150
        '
        'ClosingBalanceColumn
        '
        Me.ClosingBalanceColumn.DataPropertyName = Localization.StringTable.ColumnKey3()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ClosingBalanceColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.ClosingBalanceColumn.HeaderText = Localization.StringTable.GridTableName()
        Me.ClosingBalanceColumn.Name = Localization.StringTable.GetString975()
        Me.ClosingBalanceColumn.ReadOnly = True
        '
        'AreaColumn
        '
        Me.AreaColumn.DataPropertyName = Localization.StringTable.GetString976()
        Me.AreaColumn.HeaderText = Localization.StringTable.DescriptionHeaderText()
        Me.AreaColumn.Name = Localization.StringTable.GetString977()
        Me.AreaColumn.ReadOnly = True
        '
        'CityColumn
        '
        Me.CityColumn.DataPropertyName = Localization.StringTable.GetString978()
        Me.CityColumn.HeaderText = Localization.StringTable.HideHeaderText()
        Me.CityColumn.Name = Localization.StringTable.GetString979()
        Me.CityColumn.ReadOnly = True
        '
        'SerialNoColumn
        '
        Me.SerialNoColumn.DataPropertyName = Localization.StringTable.ColumnKey5()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialNoColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.SerialNoColumn.HeaderText = Localization.StringTable.OrderHeaderText()
        Me.SerialNoColumn.Name = Localization.StringTable.GetString980()
        Me.SerialNoColumn.ReadOnly = True
        Me.SerialNoColumn.Visible = False
        Me.SerialNoColumn.Width = 56
        '
        'SummaryLabel
        '
        Me.SummaryLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SummaryLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SummaryLabel.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummaryLabel.ForeColor = System.Drawing.Color.Black
        Me.SummaryLabel.Location = New System.Drawing.Point(0, 0)
        Me.SummaryLabel.Name = Localization.StringTable.SummaryLabelName()
        Me.SummaryLabel.Size = New System.Drawing.Size(637, 25)
        Me.SummaryLabel.TabIndex = 551
        Me.SummaryLabel.Text = Localization.StringTable.LookupString18491()
        Me.SummaryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReportForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblHead1)
        Me.Controls.Add(Me.FORM_PANEL)
        Me.Controls.Add(Me.FORM_PANEL_GRID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LazyStringAt32244()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.FORM_PANEL.ResumeLayout(False)
        Me.FORM_PANEL.PerformLayout()
        Me.pnlRelProof.ResumeLayout(False)
        Me.pnlRelProof.PerformLayout()
        Me.PnlLedgFil.ResumeLayout(False)
        Me.PnlLedgFil.PerformLayout()
        Me.pnlPartyFil.ResumeLayout(False)
        Me.pnlPartyFil.PerformLayout()
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.FORM_PANEL_GRID.ResumeLayout(False)
        Me.FORM_PANEL_GRID.PerformLayout()
        CType(Me.Gridchklst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
