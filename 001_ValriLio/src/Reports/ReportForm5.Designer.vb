Namespace Reports
Partial Class ReportForm5
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.SearchGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbbrokerbank = New System.Windows.Forms.RadioButton()
        Me.TxtBankBroker = New System.Windows.Forms.TextBox()
        Me.btnAddBank = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.rbdic = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Rbnochequereturn = New System.Windows.Forms.RadioButton()
        Me.rbcustomername = New System.Windows.Forms.RadioButton()
        Me.CmbBank = New System.Windows.Forms.ComboBox()
        Me.cmbbankname = New System.Windows.Forms.ComboBox()
        Me.RbOn = New System.Windows.Forms.RadioButton()
        Me.Rboff = New System.Windows.Forms.RadioButton()
        Me.TxtActiveAt = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtExpiredAt = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rbcheque = New System.Windows.Forms.RadioButton()
        Me.Rbbroker = New System.Windows.Forms.RadioButton()
        Me.RBrtgs = New System.Windows.Forms.RadioButton()
        Me.RBOnlytrans = New System.Windows.Forms.RadioButton()
        Me.chkcash = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Chksalereturn = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.HelpTextBox1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.arb1 = New System.Windows.Forms.RadioButton()
        Me.PnlMatrix = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnA = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkTop = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PartyCategoryCombo = New System.Windows.Forms.ComboBox()
        Me.PartyBackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MemberSearchBox = New System.Windows.Forms.TextBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.PartyGrid = New System.Windows.Forms.DataGridView()
        Me.TickColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeStrColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GstNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClosingBalanceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AreaColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.SearchGrid.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.PnlMatrix.SuspendLayout()
        CType(Me.PartyGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.White
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClose.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(768, 3)
        Me.BtnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClose.Name = Localization.StringTable.CloseButtonName()
        Me.BtnClose.Size = New System.Drawing.Size(26, 26)
        Me.BtnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnClose.TabIndex = 103
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = Localization.StringTable.CloseButtonText()
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label96.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Navy
        Me.Label96.Location = New System.Drawing.Point(0, 0)
        Me.Label96.Name = Localization.StringTable.HeaderLabelName()
        Me.Label96.Size = New System.Drawing.Size(800, 30)
        Me.Label96.TabIndex = 102
        Me.Label96.Text = Localization.StringTable.CachedString18180()
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SearchGrid
        '
        Me.SearchGrid.BackColor = System.Drawing.Color.White
        Me.SearchGrid.Controls.Add(Me.Panel2)
        Me.SearchGrid.Controls.Add(Me.Panel1)
        Me.SearchGrid.Controls.Add(Me.Label17)
        Me.SearchGrid.Controls.Add(Me.Label18)
        Me.SearchGrid.Controls.Add(Me.Panel3)
        Me.SearchGrid.Controls.Add(Me.chkcash)
        Me.SearchGrid.Controls.Add(Me.Label5)
        Me.SearchGrid.Controls.Add(Me.CheckBox1)
        Me.SearchGrid.Controls.Add(Me.Chksalereturn)
        Me.SearchGrid.Controls.Add(Me.Label9)
        Me.SearchGrid.Controls.Add(Me.HelpTextBox1)
        Me.SearchGrid.Controls.Add(Me.lblInfo)
        Me.SearchGrid.Controls.Add(Me.DeleteButton)
        Me.SearchGrid.Controls.Add(Me.Panel22)
        Me.SearchGrid.DbFieldNames = Nothing
        Me.SearchGrid.DbPassword = Localization.StringTable.EmptyText()
        Me.SearchGrid.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.SearchGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Fixed
        Me.SearchGrid.DbTableName = Localization.StringTable.EmptyText()
        Me.SearchGrid.DesignChngOn = False
        Me.SearchGrid.Location = New System.Drawing.Point(3, 34)
        Me.SearchGrid.Name = Localization.StringTable.CachedString18181()
        Me.SearchGrid.SetDbFldToQry = False
        Me.SearchGrid.Size = New System.Drawing.Size(797, 483)
        Me.SearchGrid.TabIndex = 104
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.rbbrokerbank)
        Me.Panel2.Controls.Add(Me.TxtBankBroker)
        Me.Panel2.Controls.Add(Me.btnAddBank)
        Me.Panel2.Controls.Add(Me.rbdic)
        Me.Panel2.Location = New System.Drawing.Point(129, 154)
        Me.Panel2.Name = Localization.StringTable.LookupString16978()
        Me.Panel2.Size = New System.Drawing.Size(635, 55)
        Me.Panel2.TabIndex = 4
        '
        'rbbrokerbank
        '
        Me.rbbrokerbank.AutoSize = True
        Me.rbbrokerbank.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbbrokerbank.Location = New System.Drawing.Point(14, 30)
        Me.rbbrokerbank.Name = Localization.StringTable.CachedString18182()
        Me.rbbrokerbank.Size = New System.Drawing.Size(73, 19)
        Me.rbbrokerbank.TabIndex = 3
        Me.rbbrokerbank.Text = Localization.StringTable.LazyString2080()
        Me.rbbrokerbank.UseVisualStyleBackColor = True
        '
        'TxtBankBroker
        '
        Me.TxtBankBroker.BackColor = System.Drawing.Color.White
        Me.TxtBankBroker.Enabled = False
        Me.TxtBankBroker.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBankBroker.Location = New System.Drawing.Point(93, 29)
        Me.TxtBankBroker.Name = Localization.StringTable.GetString5896()
        Me.TxtBankBroker.ReadOnly = True
        Me.TxtBankBroker.Size = New System.Drawing.Size(498, 21)
        Me.TxtBankBroker.TabIndex = 4
        '
        'btnAddBank
        '
        Me.btnAddBank.BackColor = System.Drawing.Color.White
        Me.btnAddBank.Enabled = False
        Me.btnAddBank.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddBank.FlatAppearance.BorderSize = 2
        Me.btnAddBank.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddBank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddBank.ImageKey = Localization.StringTable.SearchImageKey()
        Me.btnAddBank.Location = New System.Drawing.Point(594, 29)
        Me.btnAddBank.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddBank.Name = Localization.StringTable.CachedString533()
        Me.btnAddBank.Size = New System.Drawing.Size(36, 21)
        Me.btnAddBank.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnAddBank.TabIndex = 521
        Me.btnAddBank.TabStop = False
        Me.btnAddBank.Text = Localization.StringTable.CachedString534()
        Me.btnAddBank.UseVisualStyleBackColor = False
        '
        'rbdic
        '
        Me.rbdic.AutoSize = True
        Me.rbdic.Checked = True
        Me.rbdic.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbdic.Location = New System.Drawing.Point(14, 5)
        Me.rbdic.Name = Localization.StringTable.CachedString18183()
        Me.rbdic.Size = New System.Drawing.Size(38, 19)
        Me.rbdic.TabIndex = 2
        Me.rbdic.TabStop = True
        Me.rbdic.Text = Localization.StringTable.FirstOptionText()
        Me.rbdic.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Rbnochequereturn)
        Me.Panel1.Controls.Add(Me.rbcustomername)
        Me.Panel1.Controls.Add(Me.CmbBank)
        Me.Panel1.Controls.Add(Me.cmbbankname)
        Me.Panel1.Controls.Add(Me.RbOn)
        Me.Panel1.Controls.Add(Me.Rboff)
        Me.Panel1.Controls.Add(Me.TxtActiveAt)
        Me.Panel1.Controls.Add(Me.TxtExpiredAt)
        Me.Panel1.Location = New System.Drawing.Point(129, 282)
        Me.Panel1.Name = Localization.StringTable.LazyString2032()
        Me.Panel1.Size = New System.Drawing.Size(289, 111)
        Me.Panel1.TabIndex = 466
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(177, 85)
        Me.Label21.Name = Localization.StringTable.GetCachedString2684()
        Me.Label21.Size = New System.Drawing.Size(11, 15)
        Me.Label21.TabIndex = 301
        Me.Label21.Text = Localization.StringTable.CachedText1480()
        '
        'Rbnochequereturn
        '
        Me.Rbnochequereturn.AutoSize = True
        Me.Rbnochequereturn.Checked = True
        Me.Rbnochequereturn.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbnochequereturn.Location = New System.Drawing.Point(14, 84)
        Me.Rbnochequereturn.Name = Localization.StringTable.LookupString17109()
        Me.Rbnochequereturn.Size = New System.Drawing.Size(64, 19)
        Me.Rbnochequereturn.TabIndex = 11
        Me.Rbnochequereturn.TabStop = True
        Me.Rbnochequereturn.Text = Localization.StringTable.LazyString1982()
        Me.Rbnochequereturn.UseVisualStyleBackColor = True
        '
        'rbcustomername
        '
        Me.rbcustomername.AutoSize = True
        Me.rbcustomername.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbcustomername.Location = New System.Drawing.Point(15, 59)
        Me.rbcustomername.Name = Localization.StringTable.LookupString17110()
        Me.rbcustomername.Size = New System.Drawing.Size(63, 19)
        Me.rbcustomername.TabIndex = 10
        Me.rbcustomername.Text = Localization.StringTable.GetString4017()
        Me.rbcustomername.UseVisualStyleBackColor = True
        '
        'CmbBank
        '
        Me.CmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBank.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBank.FormattingEnabled = True
        Me.CmbBank.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
        Me.CmbBank.Location = New System.Drawing.Point(105, 33)
        Me.CmbBank.Name = Localization.StringTable.LookupString17115()
        Me.CmbBank.Size = New System.Drawing.Size(112, 23)
        Me.CmbBank.TabIndex = 9
        Me.CmbBank.Visible = False
        '
        'cmbbankname
        '
        Me.cmbbankname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbankname.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbbankname.FormattingEnabled = True
        Me.cmbbankname.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.cmbbankname.Location = New System.Drawing.Point(105, 8)
        Me.cmbbankname.Name = Localization.StringTable.GetString908()
        Me.cmbbankname.Size = New System.Drawing.Size(112, 23)
        Me.cmbbankname.TabIndex = 7
        Me.cmbbankname.Visible = False
        '
        'RbOn
        '
        Me.RbOn.AutoSize = True
        Me.RbOn.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbOn.Location = New System.Drawing.Point(15, 34)
        Me.RbOn.Name = Localization.StringTable.LookupString17116()
        Me.RbOn.Size = New System.Drawing.Size(74, 19)
        Me.RbOn.TabIndex = 8
        Me.RbOn.Text = Localization.StringTable.GetString9200()
        Me.RbOn.UseVisualStyleBackColor = True
        '
        'Rboff
        '
        Me.Rboff.AutoSize = True
        Me.Rboff.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rboff.Location = New System.Drawing.Point(15, 9)
        Me.Rboff.Name = Localization.StringTable.GetString9197()
        Me.Rboff.Size = New System.Drawing.Size(66, 19)
        Me.Rboff.TabIndex = 6
        Me.Rboff.Text = Localization.StringTable.GetString9198()
        Me.Rboff.UseVisualStyleBackColor = True
        '
        'TxtActiveAt
        '
        Me.TxtActiveAt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtActiveAt.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.TxtActiveAt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtActiveAt.AllowBlank = True
        Me.TxtActiveAt.CalOnUp = False
        Me.TxtActiveAt.calVisible = True
        Me.TxtActiveAt.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtActiveAt.ForeColor = System.Drawing.Color.Black
        Me.TxtActiveAt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtActiveAt.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.TxtActiveAt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtActiveAt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtActiveAt.Location = New System.Drawing.Point(105, 82)
        Me.TxtActiveAt.Mask = Localization.StringTable.DateMask()
        Me.TxtActiveAt.MaxDate = New Date(CType(0, Long))
        Me.TxtActiveAt.MinDate = New Date(CType(0, Long))
        Me.TxtActiveAt.Name = Localization.StringTable.GetCachedString2685()
        Me.TxtActiveAt.ShowCalButton = True
        Me.TxtActiveAt.Size = New System.Drawing.Size(65, 21)
        Me.TxtActiveAt.TabIndex = 6
        Me.TxtActiveAt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtActiveAt.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.TxtActiveAt.ValidatingType = GetType(Date)
        '
        'TxtExpiredAt
        '
        Me.TxtExpiredAt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtExpiredAt.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.TxtExpiredAt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtExpiredAt.AllowBlank = True
        Me.TxtExpiredAt.CalOnUp = False
        Me.TxtExpiredAt.calVisible = True
        Me.TxtExpiredAt.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExpiredAt.ForeColor = System.Drawing.Color.Black
        Me.TxtExpiredAt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtExpiredAt.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.TxtExpiredAt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtExpiredAt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtExpiredAt.Location = New System.Drawing.Point(194, 82)
        Me.TxtExpiredAt.Mask = Localization.StringTable.DateMask()
        Me.TxtExpiredAt.MaxDate = New Date(CType(0, Long))
        Me.TxtExpiredAt.MinDate = New Date(CType(0, Long))
        Me.TxtExpiredAt.Name = Localization.StringTable.GetCachedString2686()
        Me.TxtExpiredAt.ShowCalButton = True
        Me.TxtExpiredAt.Size = New System.Drawing.Size(65, 21)
        Me.TxtExpiredAt.TabIndex = 7
        Me.TxtExpiredAt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtExpiredAt.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.TxtExpiredAt.ValidatingType = GetType(Date)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(48, 290)
        Me.Label17.Name = Localization.StringTable.LookupString17117()
        Me.Label17.Size = New System.Drawing.Size(43, 15)
        Me.Label17.TabIndex = 465
        Me.Label17.Text = Localization.StringTable.GetString892()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(38, 167)
        Me.Label18.Name = Localization.StringTable.CachedString618()
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 303
        Me.Label18.Text = Localization.StringTable.LazyString2009()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.rbcheque)
        Me.Panel3.Controls.Add(Me.Rbbroker)
        Me.Panel3.Controls.Add(Me.RBrtgs)
        Me.Panel3.Controls.Add(Me.RBOnlytrans)
        Me.Panel3.Location = New System.Drawing.Point(129, 21)
        Me.Panel3.Name = Localization.StringTable.TypePanelName()
        Me.Panel3.Size = New System.Drawing.Size(119, 103)
        Me.Panel3.TabIndex = 1
        '
        'rbcheque
        '
        Me.rbcheque.AutoSize = True
        Me.rbcheque.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbcheque.Location = New System.Drawing.Point(15, 54)
        Me.rbcheque.Name = Localization.StringTable.CachedString18184()
        Me.rbcheque.Size = New System.Drawing.Size(74, 19)
        Me.rbcheque.TabIndex = 6
        Me.rbcheque.Text = Localization.StringTable.CachedString18185()
        Me.rbcheque.UseVisualStyleBackColor = True
        '
        'Rbbroker
        '
        Me.Rbbroker.AutoSize = True
        Me.Rbbroker.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbbroker.Location = New System.Drawing.Point(15, 77)
        Me.Rbbroker.Name = Localization.StringTable.CachedString18186()
        Me.Rbbroker.Size = New System.Drawing.Size(80, 19)
        Me.Rbbroker.TabIndex = 5
        Me.Rbbroker.Text = Localization.StringTable.CachedString18187()
        Me.Rbbroker.UseVisualStyleBackColor = True
        '
        'RBrtgs
        '
        Me.RBrtgs.AutoSize = True
        Me.RBrtgs.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBrtgs.Location = New System.Drawing.Point(15, 31)
        Me.RBrtgs.Name = Localization.StringTable.CachedString18188()
        Me.RBrtgs.Size = New System.Drawing.Size(81, 19)
        Me.RBrtgs.TabIndex = 2
        Me.RBrtgs.Text = Localization.StringTable.CachedString18189()
        Me.RBrtgs.UseVisualStyleBackColor = True
        '
        'RBOnlytrans
        '
        Me.RBOnlytrans.AutoSize = True
        Me.RBOnlytrans.Checked = True
        Me.RBOnlytrans.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBOnlytrans.Location = New System.Drawing.Point(15, 8)
        Me.RBOnlytrans.Name = Localization.StringTable.CachedString18190()
        Me.RBOnlytrans.Size = New System.Drawing.Size(85, 19)
        Me.RBOnlytrans.TabIndex = 1
        Me.RBOnlytrans.TabStop = True
        Me.RBOnlytrans.Text = Localization.StringTable.CachedString18191()
        Me.RBOnlytrans.UseVisualStyleBackColor = True
        '
        'chkcash
        '
        Me.chkcash.AutoSize = True
        Me.chkcash.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcash.Location = New System.Drawing.Point(509, 219)
        Me.chkcash.Name = Localization.StringTable.CachedString18192()
        Me.chkcash.Size = New System.Drawing.Size(100, 19)
        Me.chkcash.TabIndex = 8
        Me.chkcash.Text = Localization.StringTable.CachedString18193()
        Me.chkcash.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 25)
        Me.Label5.Name = Localization.StringTable.GetString831()
        Me.Label5.Size = New System.Drawing.Size(72, 15)
        Me.Label5.TabIndex = 300
        Me.Label5.Text = Localization.StringTable.CachedString18194()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(509, 248)
        Me.CheckBox1.Name = Localization.StringTable.CachedString18195()
        Me.CheckBox1.Size = New System.Drawing.Size(96, 19)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = Localization.StringTable.LookupString17149()
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Chksalereturn
        '
        Me.Chksalereturn.AutoSize = True
        Me.Chksalereturn.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chksalereturn.Location = New System.Drawing.Point(263, 28)
        Me.Chksalereturn.Name = Localization.StringTable.CachedString18196()
        Me.Chksalereturn.Size = New System.Drawing.Size(85, 19)
        Me.Chksalereturn.TabIndex = 2
        Me.Chksalereturn.Text = Localization.StringTable.CachedString18197()
        Me.Chksalereturn.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(38, 219)
        Me.Label9.Name = Localization.StringTable.CachedString606()
        Me.Label9.Size = New System.Drawing.Size(83, 15)
        Me.Label9.TabIndex = 293
        Me.Label9.Text = Localization.StringTable.CachedString18198()
        '
        'HelpTextBox1
        '
        Me.HelpTextBox1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpTextBox1.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.HelpTextBox1.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpTextBox1.AllowHelp = False
        Me.HelpTextBox1.AllowsNegative = False
        Me.HelpTextBox1.AllowsSpaces = True
        Me.HelpTextBox1.AllowType = False
        Me.HelpTextBox1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.HelpTextBox1.BackColor = System.Drawing.Color.White
        Me.HelpTextBox1.BlankRowAdd = True
        Me.HelpTextBox1.CharCase = True
        Me.HelpTextBox1.ChkAll = Nothing
        Me.HelpTextBox1.conStr = Nothing
        Me.HelpTextBox1.DbCondition = Localization.StringTable.EmptyText()
        Me.HelpTextBox1.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.NameFieldName(), Localization.StringTable.TypeStrFieldName(), Localization.StringTable.ClosingBalanceFieldName(), Localization.StringTable.HelpExtraFieldName(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.TypeFieldName(), Localization.StringTable.SerialNoFieldName()}
        Me.HelpTextBox1.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.HelpTextBox1.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HelpHeaderText(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.TypeFieldName(), Localization.StringTable.SerialNoFieldName()}
        Me.HelpTextBox1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpTextBox1.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.HelpTextBox1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Table
        Me.HelpTextBox1.DbTableName = Localization.StringTable.HelpTableName()
        Me.HelpTextBox1.DecimalsPlaces = CType(0, Short)
        Me.HelpTextBox1.EnableHelpButton = False
        Me.HelpTextBox1.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextBox1.ForeColor = System.Drawing.Color.Black
        Me.HelpTextBox1.GrdHlp = Nothing
        Me.HelpTextBox1.GridAllowSorted = True
        Me.HelpTextBox1.HasParentCntrl = True
        Me.HelpTextBox1.HelpFieldName = Localization.StringTable.SerialNoFieldName()
        Me.HelpTextBox1.HelpImage = Nothing
        Me.HelpTextBox1.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HelpTextBox1.InActiveBackColor = System.Drawing.Color.White
        Me.HelpTextBox1.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.HelpTextBox1.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpTextBox1.Location = New System.Drawing.Point(129, 127)
        Me.HelpTextBox1.MaxValue = 999999999999999.0R
        Me.HelpTextBox1.MinValue = 0R
        Me.HelpTextBox1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NormalText
        Me.HelpTextBox1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNormal
        Me.HelpTextBox1.Name = Localization.StringTable.GetString5955()
        Me.HelpTextBox1.OpenHelpUp = False
        Me.HelpTextBox1.PinCode = False
        Me.HelpTextBox1.ReadOnly = True
        Me.HelpTextBox1.Size = New System.Drawing.Size(634, 21)
        Me.HelpTextBox1.TabIndex = 3
        Me.HelpTextBox1.TableName = Localization.StringTable.EmptyText()
        Me.HelpTextBox1.TxtSearch = Nothing
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(38, 131)
        Me.lblInfo.Name = Localization.StringTable.GetString5868()
        Me.lblInfo.Size = New System.Drawing.Size(38, 15)
        Me.lblInfo.TabIndex = 282
        Me.lblInfo.Text = Localization.StringTable.GetString837()
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.Honeydew
        Me.DeleteButton.Location = New System.Drawing.Point(683, 362)
        Me.DeleteButton.Name = Localization.StringTable.CachedString695()
        Me.DeleteButton.Size = New System.Drawing.Size(80, 52)
        Me.DeleteButton.TabIndex = 15
        Me.DeleteButton.Text = Localization.StringTable.CachedString18199()
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.Controls.Add(Me.RadioButton15)
        Me.Panel22.Controls.Add(Me.arb1)
        Me.Panel22.Location = New System.Drawing.Point(129, 216)
        Me.Panel22.Name = Localization.StringTable.OptionPanelName()
        Me.Panel22.Size = New System.Drawing.Size(105, 62)
        Me.Panel22.TabIndex = 5
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton15.Location = New System.Drawing.Point(15, 32)
        Me.RadioButton15.Name = Localization.StringTable.CachedString18200()
        Me.RadioButton15.Size = New System.Drawing.Size(71, 19)
        Me.RadioButton15.TabIndex = 2
        Me.RadioButton15.Text = Localization.StringTable.CachedString18201()
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'arb1
        '
        Me.arb1.AutoSize = True
        Me.arb1.Checked = True
        Me.arb1.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.arb1.Location = New System.Drawing.Point(15, 9)
        Me.arb1.Name = Localization.StringTable.CachedString18202()
        Me.arb1.Size = New System.Drawing.Size(78, 19)
        Me.arb1.TabIndex = 1
        Me.arb1.TabStop = True
        Me.arb1.Text = Localization.StringTable.CachedString18203()
        Me.arb1.UseVisualStyleBackColor = True
        '
        'PnlMatrix
        '
        Me.PnlMatrix.BackColor = System.Drawing.Color.White
        Me.PnlMatrix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlMatrix.Controls.Add(Me.BtnBack)
        Me.PnlMatrix.Controls.Add(Me.btnA)
        Me.PnlMatrix.Controls.Add(Me.chkTop)
        Me.PnlMatrix.Controls.Add(Me.Label8)
        Me.PnlMatrix.Controls.Add(Me.PartyCategoryCombo)
        Me.PnlMatrix.Controls.Add(Me.PartyBackButton)
        Me.PnlMatrix.Controls.Add(Me.MemberSearchBox)
        Me.PnlMatrix.Controls.Add(Me.SearchLabel)
        Me.PnlMatrix.Controls.Add(Me.PartyGrid)
        Me.PnlMatrix.Controls.Add(Me.InfoLabel)
        Me.PnlMatrix.DbFieldNames = Nothing
        Me.PnlMatrix.DbPassword = Localization.StringTable.EmptyText()
        Me.PnlMatrix.DbSourceFile = Localization.StringTable.MatrixSourceFile()
        Me.PnlMatrix.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Table
        Me.PnlMatrix.DbTableName = Localization.StringTable.MatrixTableText()
        Me.PnlMatrix.DesignChngOn = False
        Me.PnlMatrix.DGrdLst = Me.PartyGrid
        Me.PnlMatrix.Location = New System.Drawing.Point(132, 53)
        Me.PnlMatrix.Name = Localization.StringTable.GetString960()
        Me.PnlMatrix.SetDbFldToQry = False
        Me.PnlMatrix.Size = New System.Drawing.Size(639, 378)
        Me.PnlMatrix.TabIndex = 528
        Me.PnlMatrix.TxtSearch = Me.MemberSearchBox
        Me.PnlMatrix.Visible = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.Location = New System.Drawing.Point(375, 349)
        Me.BtnBack.Name = Localization.StringTable.GetString964()
        Me.BtnBack.Size = New System.Drawing.Size(77, 22)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnBack.TabIndex = 571
        Me.BtnBack.Text = Localization.StringTable.BackButtonText()
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'btnA
        '
        Me.btnA.BackColor = System.Drawing.Color.White
        Me.btnA.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.Location = New System.Drawing.Point(322, 349)
        Me.btnA.Name = Localization.StringTable.GetString965()
        Me.btnA.Size = New System.Drawing.Size(51, 22)
        Me.btnA.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnA.TabIndex = 570
        Me.btnA.Text = Localization.StringTable.GetString966()
        Me.btnA.UseVisualStyleBackColor = False
        '
        'chkTop
        '
        Me.chkTop.AutoSize = True
        Me.chkTop.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkTop.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 8.25!)
        Me.chkTop.Location = New System.Drawing.Point(5, 352)
        Me.chkTop.Name = Localization.StringTable.ResourceString14077()
        Me.chkTop.Size = New System.Drawing.Size(70, 17)
        Me.chkTop.TabIndex = 552
        Me.chkTop.Text = Localization.StringTable.GetString834()
        Me.chkTop.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(468, 353)
        Me.Label8.Name = Localization.StringTable.ComboLabelName()
        Me.Label8.Size = New System.Drawing.Size(56, 15)
        Me.Label8.TabIndex = 550
        Me.Label8.Text = Localization.StringTable.GetString857()
        '
        'PartyCategoryCombo
        '
        Me.PartyCategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PartyCategoryCombo.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyCategoryCombo.FormattingEnabled = True
        Me.PartyCategoryCombo.Items.AddRange(New Object() {Localization.StringTable.FirstOptionText(), Localization.StringTable.GetString837(), Localization.StringTable.CachedString531(), Localization.StringTable.CategoryItem4Text(), Localization.StringTable.GetString838(), Localization.StringTable.GetString839(), Localization.StringTable.GetString840(), Localization.StringTable.GetString841(), Localization.StringTable.GetString842(), Localization.StringTable.GetString843(), Localization.StringTable.GetString844(), Localization.StringTable.GetString845(), Localization.StringTable.GetString846(), Localization.StringTable.GetString847(), Localization.StringTable.GetString848(), Localization.StringTable.GetString849(), Localization.StringTable.CategoryItem17Text(), Localization.StringTable.CategoryItem18Text(), Localization.StringTable.GetString850(), Localization.StringTable.GetString851(), Localization.StringTable.GetString852(), Localization.StringTable.GetString853(), Localization.StringTable.GetString854()})
        Me.PartyCategoryCombo.Location = New System.Drawing.Point(527, 349)
        Me.PartyCategoryCombo.Name = Localization.StringTable.CategoryComboName()
        Me.PartyCategoryCombo.Size = New System.Drawing.Size(102, 23)
        Me.PartyCategoryCombo.TabIndex = 549
        '
        'PartyBackButton
        '
        Me.PartyBackButton.BackColor = System.Drawing.Color.Snow
        Me.PartyBackButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PartyBackButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PartyBackButton.FlatAppearance.BorderSize = 2
        Me.PartyBackButton.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyBackButton.ForeColor = System.Drawing.Color.Black
        Me.PartyBackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PartyBackButton.ImageKey = Localization.StringTable.SearchImageKey()
        Me.PartyBackButton.Location = New System.Drawing.Point(590, 1)
        Me.PartyBackButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PartyBackButton.Name = Localization.StringTable.GetString981()
        Me.PartyBackButton.Size = New System.Drawing.Size(41, 22)
        Me.PartyBackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.PartyBackButton.TabIndex = 114
        Me.PartyBackButton.Text = Localization.StringTable.PartyBackButtonText()
        Me.PartyBackButton.UseVisualStyleBackColor = False
        '
        'MemberSearchBox
        '
        Me.MemberSearchBox.Location = New System.Drawing.Point(138, 350)
        Me.MemberSearchBox.Name = Localization.StringTable.GetString982()
        Me.MemberSearchBox.Size = New System.Drawing.Size(178, 20)
        Me.MemberSearchBox.TabIndex = 113
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Location = New System.Drawing.Point(97, 354)
        Me.SearchLabel.Name = Localization.StringTable.SearchLabelName()
        Me.SearchLabel.Size = New System.Drawing.Size(41, 13)
        Me.SearchLabel.TabIndex = 112
        Me.SearchLabel.Text = Localization.StringTable.GetString832()
        '
        'PartyGrid
        '
        Me.PartyGrid.AllowUserToAddRows = False
        Me.PartyGrid.AllowUserToResizeRows = False
        Me.PartyGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PartyGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.PartyGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TickColumn, Me.NameColumn, Me.TypeColumn, Me.TypeStrColumn, Me.GstNoColumn, Me.ClosingBalanceColumn, Me.AreaColumn, Me.CityColumn, Me.SerialNoColumn})
        Me.PartyGrid.Location = New System.Drawing.Point(-1, 25)
        Me.PartyGrid.MultiSelect = False
        Me.PartyGrid.Name = Localization.StringTable.GetString968()
        Me.PartyGrid.RowHeadersVisible = False
        Me.PartyGrid.RowHeadersWidth = 10
        DataGridViewCellStyle2.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyGrid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.PartyGrid.Size = New System.Drawing.Size(634, 318)
        Me.PartyGrid.TabIndex = 6
        '
        'TickColumn
        '
        Me.TickColumn.HeaderText = Localization.StringTable.CachedText1437()
        Me.TickColumn.Name = Localization.StringTable.LookupString17154()
        Me.TickColumn.Width = 30
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = Localization.StringTable.NameFieldName()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.NameColumn.HeaderText = Localization.StringTable.GetString942()
        Me.NameColumn.Name = Localization.StringTable.GetString969()
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Width = 250
        '
        'TypeColumn
        '
        Me.TypeColumn.DataPropertyName = Localization.StringTable.TypeFieldName()
        Me.TypeColumn.HeaderText = Localization.StringTable.GetString953()
        Me.TypeColumn.Name = Localization.StringTable.GetString970()
        Me.TypeColumn.ReadOnly = True
        Me.TypeColumn.Visible = False
        '
        'TypeStrColumn
        '
        Me.TypeStrColumn.DataPropertyName = Localization.StringTable.TypeStrFieldName()
        Me.TypeStrColumn.HeaderText = Localization.StringTable.TypeStrHeaderText()
        Me.TypeStrColumn.Name = Localization.StringTable.GetString971()
        Me.TypeStrColumn.ReadOnly = True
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
        Me.ClosingBalanceColumn.DataPropertyName = Localization.StringTable.ClosingBalanceFieldName()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ClosingBalanceColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.ClosingBalanceColumn.HeaderText = Localization.StringTable.MatrixTableText()
        Me.ClosingBalanceColumn.Name = Localization.StringTable.GetString975()
        Me.ClosingBalanceColumn.ReadOnly = True
        '
        'AreaColumn
        '
        Me.AreaColumn.DataPropertyName = Localization.StringTable.GetString976()
        Me.AreaColumn.HeaderText = Localization.StringTable.AreaHeaderText()
        Me.AreaColumn.Name = Localization.StringTable.GetString977()
        Me.AreaColumn.ReadOnly = True
        '
        'CityColumn
        '
        Me.CityColumn.DataPropertyName = Localization.StringTable.GetString978()
        Me.CityColumn.HeaderText = Localization.StringTable.CityHeaderText()
        Me.CityColumn.Name = Localization.StringTable.GetString979()
        Me.CityColumn.ReadOnly = True
        '
        'SerialNoColumn
        '
        Me.SerialNoColumn.DataPropertyName = Localization.StringTable.SerialNoFieldName()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialNoColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.SerialNoColumn.HeaderText = Localization.StringTable.SerialNoHeaderText()
        Me.SerialNoColumn.Name = Localization.StringTable.GetString980()
        Me.SerialNoColumn.ReadOnly = True
        Me.SerialNoColumn.Visible = False
        Me.SerialNoColumn.Width = 56
        '
        'InfoLabel
        '
        Me.InfoLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.ForeColor = System.Drawing.Color.Black
        Me.InfoLabel.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel.Name = Localization.StringTable.CachedString411()
        Me.InfoLabel.Size = New System.Drawing.Size(637, 25)
        Me.InfoLabel.TabIndex = 551
        Me.InfoLabel.Text = Localization.StringTable.LookupString17155()
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReportForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.SearchGrid)
        Me.Controls.Add(Me.PnlMatrix)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.CachedString18204()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.CachedString18204()
        Me.SearchGrid.ResumeLayout(False)
        Me.SearchGrid.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.PnlMatrix.ResumeLayout(False)
        Me.PnlMatrix.PerformLayout()
        CType(Me.PartyGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
