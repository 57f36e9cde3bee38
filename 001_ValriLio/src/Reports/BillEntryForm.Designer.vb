Namespace Reports
Partial Class BillEntryForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BillEntryForm))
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
        Me.lblGbmhdr = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblJgno = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.HelpBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.HelpDetailBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.HelpTipBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.MyStylishButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MyPnlDGrdLst1 = New mySWTOOL.melraRel.PanelGridList()
        Me.Label11 = New System.Windows.Forms.Button()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.DataGridView()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnerColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferenceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.MyStylishButton5 = New System.Windows.Forms.Button()
        Me.MyStylishButton4 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtGbmno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.gbmDate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mydate11 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cmbAsmntYr = New System.Windows.Forms.ComboBox()
        Me.txtRegstrCD = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGpno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FilterCheckBox = New System.Windows.Forms.CheckBox()
        Me.btnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MyPnlEntry1 = New mySWTOOL.melraRel.MyPnlEntry()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.ReferenceTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ReferenceLabel = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.MyStylishButton6 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSgstamt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtAssblmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtCgstamt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtGbmCode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtGbmSlno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.HelpNoteBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.MyPnlDGrdLst2 = New mySWTOOL.melraRel.PanelGridList()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScoreColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RankColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZoneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubcategoryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VersionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LotColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GradeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChannelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5.SuspendLayout()
        Me.MyPnlDGrdLst1.SuspendLayout()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MyPnlEntry1.SuspendLayout()
        Me.MyPnlDGrdLst2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblGbmhdr
        '
        Me.lblGbmhdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGbmhdr.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGbmhdr.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGbmhdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblGbmhdr.Location = New System.Drawing.Point(0, 0)
        Me.lblGbmhdr.Name = Localization.StringTable.HeaderLabelNameText()
        Me.lblGbmhdr.Size = New System.Drawing.Size(800, 30)
        Me.lblGbmhdr.TabIndex = 96
        Me.lblGbmhdr.Text = Localization.StringTable.CachedString15139()
        Me.lblGbmhdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(595, 74)
        Me.Label4.Name = Localization.StringTable.GetString5945()
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = Localization.StringTable.GetString5946()
        '
        'lblJgno
        '
        Me.lblJgno.AutoSize = True
        Me.lblJgno.Location = New System.Drawing.Point(595, 12)
        Me.lblJgno.Name = Localization.StringTable.CachedString615()
        Me.lblJgno.Size = New System.Drawing.Size(30, 13)
        Me.lblJgno.TabIndex = 4
        Me.lblJgno.Text = Localization.StringTable.CaptionText2()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(595, 43)
        Me.Label6.Name = Localization.StringTable.GetString5865()
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = Localization.StringTable.GetString14488()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 42)
        Me.Label7.Name = Localization.StringTable.CachedString618()
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = Localization.StringTable.LazyString2009()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(493, 387)
        Me.Label12.Name = Localization.StringTable.CachedString620()
        Me.Label12.Size = New System.Drawing.Size(99, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = Localization.StringTable.GetString11817()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 388)
        Me.Label3.Name = Localization.StringTable.CachedString622()
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = Localization.StringTable.CaptionText1()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 73)
        Me.Label1.Name = Localization.StringTable.GetString5868()
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = Localization.StringTable.GetString837()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 12)
        Me.Label14.Name = Localization.StringTable.GetString5873()
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 136
        Me.Label14.Text = Localization.StringTable.GetString5874()
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.HelpBox)
        Me.Panel5.Controls.Add(Me.HelpDetailBox)
        Me.Panel5.Controls.Add(Me.HelpTipBox)
        Me.Panel5.Controls.Add(Me.MyStylishButton2)
        Me.Panel5.Controls.Add(Me.MyPnlDGrdLst1)
        Me.Panel5.Controls.Add(Me.btn3)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.txtGbmno)
        Me.Panel5.Controls.Add(Me.gbmDate)
        Me.Panel5.Controls.Add(Me.Mydate11)
        Me.Panel5.Controls.Add(Me.cmbAsmntYr)
        Me.Panel5.Controls.Add(Me.lblJgno)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.txtRegstrCD)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.txtGpno)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.FilterCheckBox)
        Me.Panel5.Location = New System.Drawing.Point(0, 33)
        Me.Panel5.Name = Localization.StringTable.DecodedText3237()
        Me.Panel5.Size = New System.Drawing.Size(800, 484)
        Me.Panel5.TabIndex = 103
        Me.Panel5.Visible = False
        '
        'HelpBox
        '
        Me.HelpBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.AllowHelp = False
        Me.HelpBox.AllowsNegative = False
        Me.HelpBox.AllowsSpaces = True
        Me.HelpBox.AllowType = False
        Me.HelpBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.HelpBox.BackColor = System.Drawing.Color.White
        Me.HelpBox.BlankRowAdd = False
        Me.HelpBox.CharCase = True
        Me.HelpBox.conStr = Nothing
        Me.HelpBox.DbCondition = Localization.StringTable.GetString5904()
        Me.HelpBox.DbFieldNames = New String() {Localization.StringTable.HelpFieldText1(), Localization.StringTable.HelpFieldText2(), Localization.StringTable.HelpFieldText3(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.HelpFieldText5()}
        Me.HelpBox.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
        Me.HelpBox.DbGridHeadText = New String() {Localization.StringTable.GetString14490(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableText(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.HelpFieldText5()}
        Me.HelpBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpBox.DbSourceFile = Localization.StringTable.HelpSourceText()
        Me.HelpBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ExcelNP
        Me.HelpBox.DbTableName = Localization.StringTable.HelpTableText()
        Me.HelpBox.DecimalsPlaces = CType(0, Short)
        Me.HelpBox.EnableHelpButton = False
        Me.HelpBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.Black
        Me.HelpBox.GrdHlp = Nothing
        Me.HelpBox.GridAllowSorted = True
        Me.HelpBox.HasParentCntrl = True
        Me.HelpBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HelpBox.HelpImage = Nothing
        Me.HelpBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HelpBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpBox.Location = New System.Drawing.Point(88, 8)
        Me.HelpBox.MaxValue = 999999999999999.0R
        Me.HelpBox.MinValue = 0R
        Me.HelpBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.HelpBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.HelpBox.Name = Localization.StringTable.GetString5954()
        Me.HelpBox.OpenHelpUp = False
        Me.HelpBox.PinCode = False
        Me.HelpBox.ReadOnly = True
        Me.HelpBox.Size = New System.Drawing.Size(477, 21)
        Me.HelpBox.TabIndex = 1
        Me.HelpBox.TableName = Localization.StringTable.EmptyText()
        Me.HelpBox.TxtSearch = Nothing
        '
        'HelpDetailBox
        '
        Me.HelpDetailBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpDetailBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpDetailBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpDetailBox.AllowHelp = False
        Me.HelpDetailBox.AllowsNegative = False
        Me.HelpDetailBox.AllowsSpaces = True
        Me.HelpDetailBox.AllowType = False
        Me.HelpDetailBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.HelpDetailBox.BackColor = System.Drawing.Color.White
        Me.HelpDetailBox.BlankRowAdd = False
        Me.HelpDetailBox.CharCase = True
        Me.HelpDetailBox.conStr = Nothing
        Me.HelpDetailBox.DbCondition = Localization.StringTable.GetString5904()
        Me.HelpDetailBox.DbFieldNames = New String() {Localization.StringTable.HelpFieldText1(), Localization.StringTable.HelpFieldText2(), Localization.StringTable.HelpFieldText3(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.HelpFieldText5()}
        Me.HelpDetailBox.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
        Me.HelpDetailBox.DbGridHeadText = New String() {Localization.StringTable.GetString14490(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableText(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.HelpFieldText5()}
        Me.HelpDetailBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpDetailBox.DbSourceFile = Localization.StringTable.HelpSourceText()
        Me.HelpDetailBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ExcelNP
        Me.HelpDetailBox.DbTableName = Localization.StringTable.HelpTableText()
        Me.HelpDetailBox.DecimalsPlaces = CType(0, Short)
        Me.HelpDetailBox.EnableHelpButton = False
        Me.HelpDetailBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpDetailBox.ForeColor = System.Drawing.Color.Black
        Me.HelpDetailBox.GrdHlp = Nothing
        Me.HelpDetailBox.GridAllowSorted = True
        Me.HelpDetailBox.HasParentCntrl = True
        Me.HelpDetailBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HelpDetailBox.HelpImage = Nothing
        Me.HelpDetailBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HelpDetailBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpDetailBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpDetailBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpDetailBox.Location = New System.Drawing.Point(88, 69)
        Me.HelpDetailBox.MaxValue = 999999999999999.0R
        Me.HelpDetailBox.MinValue = 0R
        Me.HelpDetailBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.HelpDetailBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.HelpDetailBox.Name = Localization.StringTable.GetString5955()
        Me.HelpDetailBox.OpenHelpUp = False
        Me.HelpDetailBox.PinCode = False
        Me.HelpDetailBox.ReadOnly = True
        Me.HelpDetailBox.Size = New System.Drawing.Size(477, 21)
        Me.HelpDetailBox.TabIndex = 7
        Me.HelpDetailBox.TableName = Localization.StringTable.EmptyText()
        Me.HelpDetailBox.TxtSearch = Nothing
        '
        'HelpTipBox
        '
        Me.HelpTipBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpTipBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpTipBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpTipBox.AllowHelp = False
        Me.HelpTipBox.AllowsNegative = False
        Me.HelpTipBox.AllowsSpaces = True
        Me.HelpTipBox.AllowType = False
        Me.HelpTipBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.HelpTipBox.BackColor = System.Drawing.Color.White
        Me.HelpTipBox.BlankRowAdd = False
        Me.HelpTipBox.CharCase = True
        Me.HelpTipBox.conStr = Nothing
        Me.HelpTipBox.DbCondition = Localization.StringTable.EmptyText()
        Me.HelpTipBox.DbFieldNames = New String() {Localization.StringTable.HelpFieldText1(), Localization.StringTable.HelpFieldText2(), Localization.StringTable.HelpFieldText3(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.HelpFieldText5()}
        Me.HelpTipBox.DbFieldWidth = New Integer() {350, 120, 100, 50, 50}
        Me.HelpTipBox.DbGridHeadText = New String() {Localization.StringTable.GetString14492(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableText(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.HelpFieldText5()}
        Me.HelpTipBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpTipBox.DbSourceFile = Localization.StringTable.HelpSourceText()
        Me.HelpTipBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ExcelNP
        Me.HelpTipBox.DbTableName = Localization.StringTable.HelpTableText()
        Me.HelpTipBox.DecimalsPlaces = CType(0, Short)
        Me.HelpTipBox.EnableHelpButton = False
        Me.HelpTipBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTipBox.ForeColor = System.Drawing.Color.Black
        Me.HelpTipBox.GrdHlp = Nothing
        Me.HelpTipBox.GridAllowSorted = True
        Me.HelpTipBox.HasParentCntrl = True
        Me.HelpTipBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HelpTipBox.HelpImage = Nothing
        Me.HelpTipBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HelpTipBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpTipBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpTipBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpTipBox.Location = New System.Drawing.Point(88, 38)
        Me.HelpTipBox.MaxValue = 999999999999999.0R
        Me.HelpTipBox.MinValue = 0R
        Me.HelpTipBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.HelpTipBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.HelpTipBox.Name = Localization.StringTable.GetString5896()
        Me.HelpTipBox.OpenHelpUp = False
        Me.HelpTipBox.PinCode = False
        Me.HelpTipBox.ReadOnly = True
        Me.HelpTipBox.Size = New System.Drawing.Size(477, 21)
        Me.HelpTipBox.TabIndex = 6
        Me.HelpTipBox.TableName = Localization.StringTable.EmptyText()
        Me.HelpTipBox.TxtSearch = Nothing
        '
        'MyStylishButton2
        '
        Me.MyStylishButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyStylishButton2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.MyStylishButton2.FlatAppearance.BorderSize = 2
        Me.MyStylishButton2.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyStylishButton2.ForeColor = System.Drawing.Color.Maroon
        Me.MyStylishButton2.ImageKey = Localization.StringTable.ImageKeyText()
        Me.MyStylishButton2.Location = New System.Drawing.Point(697, 432)
        Me.MyStylishButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.MyStylishButton2.Name = Localization.StringTable.CachedString631()
        Me.MyStylishButton2.Size = New System.Drawing.Size(92, 43)
        Me.MyStylishButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Green_white
        Me.MyStylishButton2.TabIndex = 27
        Me.MyStylishButton2.Text = Localization.StringTable.LazyString2055()
        Me.MyStylishButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.MyStylishButton2.UseVisualStyleBackColor = False
        '
        'MyPnlDGrdLst1
        '
        Me.MyPnlDGrdLst1.BackColor = System.Drawing.Color.Snow
        Me.MyPnlDGrdLst1.BtnPrnt = Me.Label11
        Me.MyPnlDGrdLst1.BtnQry = Me.SearchButton
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label5)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label10)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label45)
        Me.MyPnlDGrdLst1.Controls.Add(Me.MyStylishButton5)
        Me.MyPnlDGrdLst1.Controls.Add(Me.MyStylishButton4)
        Me.MyPnlDGrdLst1.Controls.Add(Me.btn2)
        Me.MyPnlDGrdLst1.Controls.Add(Me.SearchButton)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label11)
        Me.MyPnlDGrdLst1.DbFieldNames = Nothing
        Me.MyPnlDGrdLst1.DbPassword = Localization.StringTable.EmptyText()
        Me.MyPnlDGrdLst1.DbSourceFile = Localization.StringTable.DataSourceText()
        Me.MyPnlDGrdLst1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ExcelNP
        Me.MyPnlDGrdLst1.DbTableName = Localization.StringTable.CachedString15111()
        Me.MyPnlDGrdLst1.DesignChngOn = False
        Me.MyPnlDGrdLst1.DGrdLst = Me.Label10
        Me.MyPnlDGrdLst1.Location = New System.Drawing.Point(0, 98)
        Me.MyPnlDGrdLst1.Name = Localization.StringTable.CachedText6043()
        Me.MyPnlDGrdLst1.SetDbFldToQry = False
        Me.MyPnlDGrdLst1.Size = New System.Drawing.Size(800, 276)
        Me.MyPnlDGrdLst1.TabIndex = 10
        Me.MyPnlDGrdLst1.TxtSearch = Me.Label5
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(409, 232)
        Me.Label11.Name = Localization.StringTable.CachedString15113()
        Me.Label11.Size = New System.Drawing.Size(56, 40)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = Localization.StringTable.CachedString691()
        Me.Label11.Visible = False
        '
        'SearchButton
        '
        Me.SearchButton.Image = CType(resources.GetObject(Localization.StringTable.CachedString15114()), System.Drawing.Image)
        Me.SearchButton.Location = New System.Drawing.Point(720, 232)
        Me.SearchButton.Name = Localization.StringTable.CachedString15115()
        Me.SearchButton.Size = New System.Drawing.Size(74, 40)
        Me.SearchButton.TabIndex = 5
        Me.SearchButton.Text = Localization.StringTable.CachedString693()
        Me.SearchButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 251)
        Me.Label5.Name = Localization.StringTable.CachedText6111()
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AllowUserToAddRows = False
        Me.Label10.AllowUserToResizeRows = False
        Me.Label10.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodeColumn, Me.NameColumn, Me.DescriptionColumn, Me.QuantityColumn, Me.PriceColumn, Me.TotalColumn, Me.DateColumn, Me.StatusColumn, Me.TypeColumn, Me.UnitColumn, Me.LocationColumn, Me.OwnerColumn, Me.ReferenceColumn})
        Me.Label10.Location = New System.Drawing.Point(3, 1)
        Me.Label10.MultiSelect = False
        Me.Label10.Name = Localization.StringTable.CachedText6063()
        Me.Label10.RowHeadersWidth = 10
        Me.Label10.Size = New System.Drawing.Size(795, 227)
        Me.Label10.TabIndex = 7
        '
        'CodeColumn
        '
        Me.CodeColumn.DataPropertyName = Localization.StringTable.CachedText6064()
        Me.CodeColumn.HeaderText = Localization.StringTable.CachedString15140()
        Me.CodeColumn.Name = Localization.StringTable.CachedText6066()
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.Width = 200
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = Localization.StringTable.GetString3955()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.NameColumn.HeaderText = Localization.StringTable.CachedText6067()
        Me.NameColumn.Name = Localization.StringTable.CachedText6068()
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Width = 80
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.DataPropertyName = Localization.StringTable.CachedString14935()
        Me.DescriptionColumn.HeaderText = Localization.StringTable.CachedString15141()
        Me.DescriptionColumn.Name = Localization.StringTable.CachedString15142()
        Me.DescriptionColumn.ReadOnly = True
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DataPropertyName = Localization.StringTable.GetStringSlot2462()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.QuantityColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.QuantityColumn.HeaderText = Localization.StringTable.CachedText6073()
        Me.QuantityColumn.Name = Localization.StringTable.CachedText6098()
        Me.QuantityColumn.ReadOnly = True
        Me.QuantityColumn.Width = 80
        '
        'PriceColumn
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PriceColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.PriceColumn.HeaderText = Localization.StringTable.CaptionText3()
        Me.PriceColumn.Name = Localization.StringTable.CachedString15117()
        Me.PriceColumn.ReadOnly = True
        '
        'TotalColumn
        '
        Me.TotalColumn.DataPropertyName = Localization.StringTable.CachedString14926()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.TotalColumn.HeaderText = Localization.StringTable.CachedString15143()
        Me.TotalColumn.Name = Localization.StringTable.CachedString15144()
        Me.TotalColumn.ReadOnly = True
        '
        'DateColumn
        '
        Me.DateColumn.DataPropertyName = Localization.StringTable.CachedString767()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DateColumn.HeaderText = Localization.StringTable.CaptionText1()
        Me.DateColumn.Name = Localization.StringTable.CachedString15118()
        Me.DateColumn.ReadOnly = True
        '
        'StatusColumn
        '
        Me.StatusColumn.DataPropertyName = Localization.StringTable.CachedString15145()
        Me.StatusColumn.HeaderText = Localization.StringTable.LookupString15146()
        Me.StatusColumn.Name = Localization.StringTable.LookupString15147()
        Me.StatusColumn.Visible = False
        '
        'TypeColumn
        '
        Me.TypeColumn.DataPropertyName = Localization.StringTable.HelpFieldText5()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TypeColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.TypeColumn.HeaderText = Localization.StringTable.TypeHeaderText()
        Me.TypeColumn.Name = Localization.StringTable.CachedText6110()
        Me.TypeColumn.ReadOnly = True
        '
        'UnitColumn
        '
        Me.UnitColumn.DataPropertyName = Localization.StringTable.LookupTableText()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.UnitColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.UnitColumn.HeaderText = Localization.StringTable.CachedText6106()
        Me.UnitColumn.Name = Localization.StringTable.CachedText6107()
        Me.UnitColumn.ReadOnly = True
        '
        'LocationColumn
        '
        Me.LocationColumn.DataPropertyName = Localization.StringTable.CachedString723()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.LocationColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.LocationColumn.HeaderText = Localization.StringTable.CaptionText2()
        Me.LocationColumn.Name = Localization.StringTable.CachedString15116()
        Me.LocationColumn.ReadOnly = True
        Me.LocationColumn.Visible = False
        Me.LocationColumn.Width = 75
        '
        'OwnerColumn
        '
        Me.OwnerColumn.DataPropertyName = Localization.StringTable.HelpFieldText4()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OwnerColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.OwnerColumn.HeaderText = Localization.StringTable.HelpFieldText4()
        Me.OwnerColumn.Name = Localization.StringTable.CachedString15123()
        Me.OwnerColumn.ReadOnly = True
        Me.OwnerColumn.Visible = False
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.DataPropertyName = Localization.StringTable.StringAt7103()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ReferenceColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.ReferenceColumn.HeaderText = Localization.StringTable.StringAt7103()
        Me.ReferenceColumn.Name = Localization.StringTable.LookupString15148()
        Me.ReferenceColumn.ReadOnly = True
        Me.ReferenceColumn.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(5, 234)
        Me.Label45.Name = Localization.StringTable.CachedString411()
        Me.Label45.Size = New System.Drawing.Size(41, 13)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = Localization.StringTable.GetString832()
        '
        'MyStylishButton5
        '
        Me.MyStylishButton5.Image = CType(resources.GetObject(Localization.StringTable.CachedString15125()), System.Drawing.Image)
        Me.MyStylishButton5.Location = New System.Drawing.Point(472, 232)
        Me.MyStylishButton5.Name = Localization.StringTable.CachedText6112()
        Me.MyStylishButton5.Size = New System.Drawing.Size(71, 40)
        Me.MyStylishButton5.TabIndex = 1
        Me.MyStylishButton5.Text = Localization.StringTable.GetString902()
        Me.MyStylishButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'MyStylishButton4
        '
        Me.MyStylishButton4.Image = CType(resources.GetObject(Localization.StringTable.CachedString15126()), System.Drawing.Image)
        Me.MyStylishButton4.Location = New System.Drawing.Point(548, 232)
        Me.MyStylishButton4.Name = Localization.StringTable.CachedText6114()
        Me.MyStylishButton4.Size = New System.Drawing.Size(78, 40)
        Me.MyStylishButton4.TabIndex = 2
        Me.MyStylishButton4.Text = Localization.StringTable.GetString906()
        Me.MyStylishButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'btn2
        '
        Me.btn2.Image = CType(resources.GetObject(Localization.StringTable.CachedString15127()), System.Drawing.Image)
        Me.btn2.Location = New System.Drawing.Point(631, 232)
        Me.btn2.Name = Localization.StringTable.CachedText6113()
        Me.btn2.Size = New System.Drawing.Size(84, 40)
        Me.btn2.TabIndex = 3
        Me.btn2.Text = Localization.StringTable.GetString900()
        Me.btn2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn3.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn3.FlatAppearance.BorderSize = 2
        Me.btn3.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn3.ImageKey = Localization.StringTable.ImageKeyText()
        Me.btn3.Location = New System.Drawing.Point(12, 432)
        Me.btn3.Margin = New System.Windows.Forms.Padding(0)
        Me.btn3.Name = Localization.StringTable.CachedString596()
        Me.btn3.Size = New System.Drawing.Size(46, 39)
        Me.btn3.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Green_white
        Me.btn3.TabIndex = 28
        Me.btn3.Text = Localization.StringTable.CancelButtonText()
        Me.btn3.UseVisualStyleBackColor = False
        '
        'txtGbmno
        '
        Me.txtGbmno.ActiveBackColor = System.Drawing.Color.White
        Me.txtGbmno.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGbmno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGbmno.AllowHelp = False
        Me.txtGbmno.AllowsNegative = False
        Me.txtGbmno.AllowsSpaces = True
        Me.txtGbmno.AllowType = False
        Me.txtGbmno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGbmno.BackColor = System.Drawing.Color.White
        Me.txtGbmno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGbmno.CharCase = False
        Me.txtGbmno.conStr = Nothing
        Me.txtGbmno.DecimalsPlaces = CType(2, Short)
        Me.txtGbmno.EnableHelpButton = False
        Me.txtGbmno.Font = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGbmno.ForeColor = System.Drawing.Color.Black
        Me.txtGbmno.HasParentCntrl = True
        Me.txtGbmno.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtGbmno.HelpImage = Nothing
        Me.txtGbmno.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtGbmno.InActiveBackColor = System.Drawing.Color.White
        Me.txtGbmno.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGbmno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGbmno.Location = New System.Drawing.Point(637, 384)
        Me.txtGbmno.MaxValue = 999999999999999.0R
        Me.txtGbmno.MinValue = 0R
        Me.txtGbmno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RequiredField
        Me.txtGbmno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGbmno.Name = Localization.StringTable.CachedString621()
        Me.txtGbmno.OpenHelpUp = False
        Me.txtGbmno.PinCode = False
        Me.txtGbmno.Size = New System.Drawing.Size(100, 21)
        Me.txtGbmno.TabIndex = 13
        Me.txtGbmno.TableName = Localization.StringTable.EmptyText()
        Me.txtGbmno.Text = Localization.StringTable.ZeroAmountText()
        Me.txtGbmno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbmDate
        '
        Me.gbmDate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.gbmDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.gbmDate.ActiveForeColor = System.Drawing.Color.Black
        Me.gbmDate.AllowHelp = False
        Me.gbmDate.AllowsNegative = False
        Me.gbmDate.AllowsSpaces = True
        Me.gbmDate.AllowType = False
        Me.gbmDate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.gbmDate.CharCase = True
        Me.gbmDate.conStr = Nothing
        Me.gbmDate.DecimalsPlaces = CType(0, Short)
        Me.gbmDate.EnableHelpButton = False
        Me.gbmDate.Font = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbmDate.ForeColor = System.Drawing.Color.Black
        Me.gbmDate.HasParentCntrl = True
        Me.gbmDate.HelpFieldName = Localization.StringTable.EmptyText()
        Me.gbmDate.HelpImage = Nothing
        Me.gbmDate.HelpKeyField = Localization.StringTable.EmptyText()
        Me.gbmDate.InActiveBackColor = System.Drawing.Color.White
        Me.gbmDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.gbmDate.InActiveForeColor = System.Drawing.Color.Black
        Me.gbmDate.Location = New System.Drawing.Point(644, 39)
        Me.gbmDate.MaxValue = 999999999999999.0R
        Me.gbmDate.MinValue = 0R
        Me.gbmDate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.gbmDate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.gbmDate.Name = Localization.StringTable.GetString5951()
        Me.gbmDate.OpenHelpUp = False
        Me.gbmDate.PinCode = False
        Me.gbmDate.Size = New System.Drawing.Size(132, 21)
        Me.gbmDate.TabIndex = 3
        Me.gbmDate.TableName = Localization.StringTable.EmptyText()
        '
        'Mydate11
        '
        Me.Mydate11.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate11.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontText(), 9.0!)
        Me.Mydate11.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate11.AllowBlank = True
        Me.Mydate11.CalOnUp = False
        Me.Mydate11.calVisible = True
        Me.Mydate11.ForeColor = System.Drawing.Color.Black
        Me.Mydate11.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate11.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontText(), 9.0!)
        Me.Mydate11.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate11.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate11.Location = New System.Drawing.Point(644, 8)
        Me.Mydate11.Mask = Localization.StringTable.DateMaskText()
        Me.Mydate11.MaxDate = New Date(CType(0, Long))
        Me.Mydate11.MinDate = New Date(CType(0, Long))
        Me.Mydate11.Name = Localization.StringTable.GetString5952()
        Me.Mydate11.ShowCalButton = True
        Me.Mydate11.Size = New System.Drawing.Size(69, 20)
        Me.Mydate11.TabIndex = 2
        Me.Mydate11.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate11.ToolTipText = Localization.StringTable.DateTipText()
        Me.Mydate11.ValidatingType = GetType(Date)
        '
        'cmbAsmntYr
        '
        Me.cmbAsmntYr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAsmntYr.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAsmntYr.FormattingEnabled = True
        Me.cmbAsmntYr.Items.AddRange(New Object() {Localization.StringTable.ComboItemText(), Localization.StringTable.GetString869()})
        Me.cmbAsmntYr.Location = New System.Drawing.Point(644, 69)
        Me.cmbAsmntYr.Name = Localization.StringTable.LookupString15149()
        Me.cmbAsmntYr.Size = New System.Drawing.Size(58, 23)
        Me.cmbAsmntYr.TabIndex = 9
        '
        'txtRegstrCD
        '
        Me.txtRegstrCD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRegstrCD.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtRegstrCD.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRegstrCD.AllowHelp = False
        Me.txtRegstrCD.AllowsNegative = False
        Me.txtRegstrCD.AllowsSpaces = True
        Me.txtRegstrCD.AllowType = False
        Me.txtRegstrCD.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtRegstrCD.CharCase = True
        Me.txtRegstrCD.conStr = Nothing
        Me.txtRegstrCD.DecimalsPlaces = CType(0, Short)
        Me.txtRegstrCD.EnableHelpButton = False
        Me.txtRegstrCD.Font = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegstrCD.ForeColor = System.Drawing.Color.Black
        Me.txtRegstrCD.HasParentCntrl = True
        Me.txtRegstrCD.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtRegstrCD.HelpImage = Nothing
        Me.txtRegstrCD.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtRegstrCD.InActiveBackColor = System.Drawing.Color.White
        Me.txtRegstrCD.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtRegstrCD.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRegstrCD.Location = New System.Drawing.Point(110, 410)
        Me.txtRegstrCD.MaxValue = 999999999999999.0R
        Me.txtRegstrCD.MinValue = 0R
        Me.txtRegstrCD.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.txtRegstrCD.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtRegstrCD.Name = Localization.StringTable.GetString5950()
        Me.txtRegstrCD.OpenHelpUp = False
        Me.txtRegstrCD.PinCode = False
        Me.txtRegstrCD.Size = New System.Drawing.Size(359, 21)
        Me.txtRegstrCD.TabIndex = 15
        Me.txtRegstrCD.TableName = Localization.StringTable.EmptyText()
        '
        'txtGpno
        '
        Me.txtGpno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGpno.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGpno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGpno.AllowHelp = False
        Me.txtGpno.AllowsNegative = False
        Me.txtGpno.AllowsSpaces = True
        Me.txtGpno.AllowType = False
        Me.txtGpno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGpno.CharCase = True
        Me.txtGpno.conStr = Nothing
        Me.txtGpno.DecimalsPlaces = CType(0, Short)
        Me.txtGpno.EnableHelpButton = False
        Me.txtGpno.Font = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpno.ForeColor = System.Drawing.Color.Black
        Me.txtGpno.HasParentCntrl = True
        Me.txtGpno.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtGpno.HelpImage = Nothing
        Me.txtGpno.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtGpno.InActiveBackColor = System.Drawing.Color.White
        Me.txtGpno.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGpno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGpno.Location = New System.Drawing.Point(110, 384)
        Me.txtGpno.MaxValue = 999999999999999.0R
        Me.txtGpno.MinValue = 0R
        Me.txtGpno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.txtGpno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGpno.Name = Localization.StringTable.CachedString630()
        Me.txtGpno.OpenHelpUp = False
        Me.txtGpno.PinCode = False
        Me.txtGpno.Size = New System.Drawing.Size(359, 21)
        Me.txtGpno.TabIndex = 14
        Me.txtGpno.TableName = Localization.StringTable.EmptyText()
        '
        'FilterCheckBox
        '
        Me.FilterCheckBox.AutoSize = True
        Me.FilterCheckBox.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FilterCheckBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterCheckBox.ForeColor = System.Drawing.Color.Blue
        Me.FilterCheckBox.Location = New System.Drawing.Point(708, 64)
        Me.FilterCheckBox.Name = Localization.StringTable.LookupString15150()
        Me.FilterCheckBox.Size = New System.Drawing.Size(81, 30)
        Me.FilterCheckBox.TabIndex = 245
        Me.FilterCheckBox.TabStop = False
        Me.FilterCheckBox.Text = Localization.StringTable.LookupString15151()
        Me.FilterCheckBox.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(770, 3)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.Name = Localization.StringTable.CloseButtonNameText()
        Me.btnClose.Size = New System.Drawing.Size(26, 26)
        Me.btnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Green_white
        Me.btnClose.TabIndex = 100
        Me.btnClose.TabStop = False
        Me.btnClose.Text = Localization.StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'MyPnlEntry1
        '
        Me.MyPnlEntry1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MyPnlEntry1.Controls.Add(Me.HelpLabel)
        Me.MyPnlEntry1.Controls.Add(Me.ReferenceTextBox)
        Me.MyPnlEntry1.Controls.Add(Me.ReferenceLabel)
        Me.MyPnlEntry1.Controls.Add(Me.InfoLabel)
        Me.MyPnlEntry1.Controls.Add(Me.SearchTextBox)
        Me.MyPnlEntry1.Controls.Add(Me.StatusLabel)
        Me.MyPnlEntry1.Controls.Add(Me.MyStylishButton6)
        Me.MyPnlEntry1.Controls.Add(Me.ActionButton)
        Me.MyPnlEntry1.Controls.Add(Me.Label19)
        Me.MyPnlEntry1.Controls.Add(Me.txtSgstamt)
        Me.MyPnlEntry1.Controls.Add(Me.Label22)
        Me.MyPnlEntry1.Controls.Add(Me.txtAssblmt)
        Me.MyPnlEntry1.Controls.Add(Me.Label25)
        Me.MyPnlEntry1.Controls.Add(Me.txtCgstamt)
        Me.MyPnlEntry1.Controls.Add(Me.Label26)
        Me.MyPnlEntry1.Controls.Add(Me.txtGbmCode)
        Me.MyPnlEntry1.Controls.Add(Me.Label29)
        Me.MyPnlEntry1.Controls.Add(Me.txtGbmSlno)
        Me.MyPnlEntry1.Controls.Add(Me.HelpNoteBox)
        Me.MyPnlEntry1.DataFromGrid = False
        Me.MyPnlEntry1.DbFieldNames = Nothing
        Me.MyPnlEntry1.DbSourceFile = Localization.StringTable.DataSourceText()
        Me.MyPnlEntry1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ExcelNP
        Me.MyPnlEntry1.DbTableName = Localization.StringTable.CachedText6159()
        Me.MyPnlEntry1.DesignChngOn = False
        Me.MyPnlEntry1.Location = New System.Drawing.Point(3, 278)
        Me.MyPnlEntry1.Name = Localization.StringTable.CachedText6160()
        Me.MyPnlEntry1.Size = New System.Drawing.Size(795, 237)
        Me.MyPnlEntry1.TabIndex = 10
        Me.MyPnlEntry1.Visible = False
        '
        'HelpLabel
        '
        Me.HelpLabel.BackColor = System.Drawing.Color.White
        Me.HelpLabel.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpLabel.Location = New System.Drawing.Point(717, 17)
        Me.HelpLabel.Name = Localization.StringTable.CachedString597()
        Me.HelpLabel.Size = New System.Drawing.Size(68, 62)
        Me.HelpLabel.TabIndex = 279
        Me.HelpLabel.Text = Localization.StringTable.CachedText1221()
        Me.HelpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReferenceTextBox
        '
        Me.ReferenceTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ReferenceTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.ReferenceTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.AllowHelp = False
        Me.ReferenceTextBox.AllowsNegative = False
        Me.ReferenceTextBox.AllowsSpaces = True
        Me.ReferenceTextBox.AllowType = False
        Me.ReferenceTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.ReferenceTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ReferenceTextBox.CharCase = False
        Me.ReferenceTextBox.conStr = Nothing
        Me.ReferenceTextBox.DecimalsPlaces = CType(0, Short)
        Me.ReferenceTextBox.EnableHelpButton = False
        Me.ReferenceTextBox.ForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.HasParentCntrl = True
        Me.ReferenceTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.ReferenceTextBox.HelpImage = Nothing
        Me.ReferenceTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.ReferenceTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.ReferenceTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.ReferenceTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ReferenceTextBox.Location = New System.Drawing.Point(538, 206)
        Me.ReferenceTextBox.MaxValue = 999999999999999.0R
        Me.ReferenceTextBox.MinValue = 0R
        Me.ReferenceTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.ReferenceTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.ReferenceTextBox.Name = Localization.StringTable.LookupString15152()
        Me.ReferenceTextBox.OpenHelpUp = False
        Me.ReferenceTextBox.PinCode = False
        Me.ReferenceTextBox.Size = New System.Drawing.Size(170, 20)
        Me.ReferenceTextBox.TabIndex = 9
        Me.ReferenceTextBox.TableName = Localization.StringTable.EmptyText()
        Me.ReferenceTextBox.Visible = False
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSize = True
        Me.ReferenceLabel.Location = New System.Drawing.Point(449, 209)
        Me.ReferenceLabel.Name = Localization.StringTable.LookupString15153()
        Me.ReferenceLabel.Size = New System.Drawing.Size(83, 13)
        Me.ReferenceLabel.TabIndex = 160
        Me.ReferenceLabel.Text = Localization.StringTable.LookupString15154()
        Me.ReferenceLabel.Visible = False
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Location = New System.Drawing.Point(122, 106)
        Me.InfoLabel.Name = Localization.StringTable.CachedString401()
        Me.InfoLabel.Size = New System.Drawing.Size(43, 13)
        Me.InfoLabel.TabIndex = 155
        Me.InfoLabel.Text = Localization.StringTable.CaptionText3()
        '
        'SearchTextBox
        '
        Me.SearchTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SearchTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.SearchTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.AllowHelp = False
        Me.SearchTextBox.AllowsNegative = False
        Me.SearchTextBox.AllowsSpaces = True
        Me.SearchTextBox.AllowType = False
        Me.SearchTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.SearchTextBox.BackColor = System.Drawing.Color.White
        Me.SearchTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SearchTextBox.CharCase = False
        Me.SearchTextBox.conStr = Nothing
        Me.SearchTextBox.DecimalsPlaces = CType(3, Short)
        Me.SearchTextBox.Enabled = False
        Me.SearchTextBox.EnableHelpButton = False
        Me.SearchTextBox.ForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.HasParentCntrl = True
        Me.SearchTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SearchTextBox.HelpImage = Nothing
        Me.SearchTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SearchTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SearchTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.SearchTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.Location = New System.Drawing.Point(214, 102)
        Me.SearchTextBox.MaxValue = 999999999999999.0R
        Me.SearchTextBox.MinValue = 0R
        Me.SearchTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RequiredField
        Me.SearchTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.SearchTextBox.Name = Localization.StringTable.CachedText6191()
        Me.SearchTextBox.OpenHelpUp = False
        Me.SearchTextBox.PinCode = False
        Me.SearchTextBox.Size = New System.Drawing.Size(67, 20)
        Me.SearchTextBox.TabIndex = 4
        Me.SearchTextBox.TableName = Localization.StringTable.EmptyText()
        Me.SearchTextBox.Text = Localization.StringTable.ZeroAmountText()
        Me.SearchTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(122, 28)
        Me.StatusLabel.Name = Localization.StringTable.StatusLabelNameText()
        Me.StatusLabel.Size = New System.Drawing.Size(69, 13)
        Me.StatusLabel.TabIndex = 147
        Me.StatusLabel.Text = Localization.StringTable.StringAt6579()
        '
        'MyStylishButton6
        '
        Me.MyStylishButton6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyStylishButton6.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.MyStylishButton6.FlatAppearance.BorderSize = 2
        Me.MyStylishButton6.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyStylishButton6.ForeColor = System.Drawing.Color.Maroon
        Me.MyStylishButton6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MyStylishButton6.ImageKey = Localization.StringTable.ImageKeyText()
        Me.MyStylishButton6.Location = New System.Drawing.Point(720, 170)
        Me.MyStylishButton6.Margin = New System.Windows.Forms.Padding(0)
        Me.MyStylishButton6.Name = Localization.StringTable.CachedText6273()
        Me.MyStylishButton6.Size = New System.Drawing.Size(65, 61)
        Me.MyStylishButton6.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Green_white
        Me.MyStylishButton6.TabIndex = 6
        Me.MyStylishButton6.Text = Localization.StringTable.LazyString2055()
        Me.MyStylishButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MyStylishButton6.UseVisualStyleBackColor = False
        '
        'ActionButton
        '
        Me.ActionButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ActionButton.FlatAppearance.BorderSize = 2
        Me.ActionButton.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ActionButton.ImageKey = Localization.StringTable.ImageKeyText()
        Me.ActionButton.Location = New System.Drawing.Point(17, 192)
        Me.ActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ActionButton.Name = Localization.StringTable.CachedText6275()
        Me.ActionButton.Size = New System.Drawing.Size(49, 39)
        Me.ActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Green_white
        Me.ActionButton.TabIndex = 11
        Me.ActionButton.Text = Localization.StringTable.CachedString15129()
        Me.ActionButton.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(122, 56)
        Me.Label19.Name = Localization.StringTable.CachedText6276()
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = Localization.StringTable.CachedText6067()
        '
        'txtSgstamt
        '
        Me.txtSgstamt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSgstamt.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtSgstamt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSgstamt.AllowHelp = False
        Me.txtSgstamt.AllowsNegative = False
        Me.txtSgstamt.AllowsSpaces = True
        Me.txtSgstamt.AllowType = False
        Me.txtSgstamt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtSgstamt.BackColor = System.Drawing.Color.White
        Me.txtSgstamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSgstamt.CharCase = False
        Me.txtSgstamt.conStr = Nothing
        Me.txtSgstamt.DecimalsPlaces = CType(3, Short)
        Me.txtSgstamt.EnableHelpButton = False
        Me.txtSgstamt.ForeColor = System.Drawing.Color.Black
        Me.txtSgstamt.HasParentCntrl = True
        Me.txtSgstamt.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtSgstamt.HelpImage = Nothing
        Me.txtSgstamt.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtSgstamt.InActiveBackColor = System.Drawing.Color.White
        Me.txtSgstamt.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtSgstamt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSgstamt.Location = New System.Drawing.Point(214, 52)
        Me.txtSgstamt.MaxValue = 999999999999999.0R
        Me.txtSgstamt.MinValue = 0R
        Me.txtSgstamt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RequiredField
        Me.txtSgstamt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtSgstamt.Name = Localization.StringTable.CachedText6277()
        Me.txtSgstamt.OpenHelpUp = False
        Me.txtSgstamt.PinCode = False
        Me.txtSgstamt.Size = New System.Drawing.Size(67, 20)
        Me.txtSgstamt.TabIndex = 2
        Me.txtSgstamt.TableName = Localization.StringTable.EmptyText()
        Me.txtSgstamt.Text = Localization.StringTable.ZeroAmountText()
        Me.txtSgstamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(122, 81)
        Me.Label22.Name = Localization.StringTable.CachedString15130()
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = Localization.StringTable.CachedText6073()
        '
        'txtAssblmt
        '
        Me.txtAssblmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAssblmt.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtAssblmt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAssblmt.AllowHelp = False
        Me.txtAssblmt.AllowsNegative = False
        Me.txtAssblmt.AllowsSpaces = True
        Me.txtAssblmt.AllowType = False
        Me.txtAssblmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtAssblmt.BackColor = System.Drawing.Color.White
        Me.txtAssblmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAssblmt.CharCase = False
        Me.txtAssblmt.conStr = Nothing
        Me.txtAssblmt.DecimalsPlaces = CType(2, Short)
        Me.txtAssblmt.EnableHelpButton = False
        Me.txtAssblmt.ForeColor = System.Drawing.Color.Black
        Me.txtAssblmt.HasParentCntrl = True
        Me.txtAssblmt.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtAssblmt.HelpImage = Nothing
        Me.txtAssblmt.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtAssblmt.InActiveBackColor = System.Drawing.Color.White
        Me.txtAssblmt.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtAssblmt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAssblmt.Location = New System.Drawing.Point(214, 77)
        Me.txtAssblmt.MaxValue = 999999999999999.0R
        Me.txtAssblmt.MinValue = 0R
        Me.txtAssblmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RequiredField
        Me.txtAssblmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAssblmt.Name = Localization.StringTable.AmountBoxNameText()
        Me.txtAssblmt.OpenHelpUp = False
        Me.txtAssblmt.PinCode = False
        Me.txtAssblmt.Size = New System.Drawing.Size(67, 20)
        Me.txtAssblmt.TabIndex = 3
        Me.txtAssblmt.TableName = Localization.StringTable.EmptyText()
        Me.txtAssblmt.Text = Localization.StringTable.ZeroAmountText()
        Me.txtAssblmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(122, 131)
        Me.Label25.Name = Localization.StringTable.CachedString507()
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = Localization.StringTable.CaptionText1()
        '
        'txtCgstamt
        '
        Me.txtCgstamt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCgstamt.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtCgstamt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCgstamt.AllowHelp = False
        Me.txtCgstamt.AllowsNegative = False
        Me.txtCgstamt.AllowsSpaces = True
        Me.txtCgstamt.AllowType = False
        Me.txtCgstamt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCgstamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCgstamt.CharCase = False
        Me.txtCgstamt.conStr = Nothing
        Me.txtCgstamt.DecimalsPlaces = CType(0, Short)
        Me.txtCgstamt.EnableHelpButton = False
        Me.txtCgstamt.ForeColor = System.Drawing.Color.Black
        Me.txtCgstamt.HasParentCntrl = True
        Me.txtCgstamt.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtCgstamt.HelpImage = Nothing
        Me.txtCgstamt.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtCgstamt.InActiveBackColor = System.Drawing.Color.White
        Me.txtCgstamt.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtCgstamt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCgstamt.Location = New System.Drawing.Point(214, 127)
        Me.txtCgstamt.MaxValue = 999999999999999.0R
        Me.txtCgstamt.MinValue = 0R
        Me.txtCgstamt.Multiline = True
        Me.txtCgstamt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.txtCgstamt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtCgstamt.Name = Localization.StringTable.CachedString15132()
        Me.txtCgstamt.OpenHelpUp = False
        Me.txtCgstamt.PinCode = False
        Me.txtCgstamt.Size = New System.Drawing.Size(452, 65)
        Me.txtCgstamt.TabIndex = 5
        Me.txtCgstamt.TableName = Localization.StringTable.EmptyText()
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(93, 209)
        Me.Label26.Name = Localization.StringTable.LookupString15155()
        Me.Label26.Size = New System.Drawing.Size(50, 13)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = Localization.StringTable.LookupString15156()
        Me.Label26.Visible = False
        '
        'txtGbmCode
        '
        Me.txtGbmCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGbmCode.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGbmCode.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGbmCode.AllowHelp = False
        Me.txtGbmCode.AllowsNegative = False
        Me.txtGbmCode.AllowsSpaces = True
        Me.txtGbmCode.AllowType = False
        Me.txtGbmCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGbmCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGbmCode.CharCase = False
        Me.txtGbmCode.conStr = Nothing
        Me.txtGbmCode.DecimalsPlaces = CType(0, Short)
        Me.txtGbmCode.EnableHelpButton = False
        Me.txtGbmCode.ForeColor = System.Drawing.Color.Black
        Me.txtGbmCode.HasParentCntrl = True
        Me.txtGbmCode.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtGbmCode.HelpImage = Nothing
        Me.txtGbmCode.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtGbmCode.InActiveBackColor = System.Drawing.Color.White
        Me.txtGbmCode.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGbmCode.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGbmCode.Location = New System.Drawing.Point(150, 206)
        Me.txtGbmCode.MaxValue = 999999999999999.0R
        Me.txtGbmCode.MinValue = 0R
        Me.txtGbmCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.txtGbmCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGbmCode.Name = Localization.StringTable.LookupString15157()
        Me.txtGbmCode.OpenHelpUp = False
        Me.txtGbmCode.PinCode = False
        Me.txtGbmCode.Size = New System.Drawing.Size(131, 20)
        Me.txtGbmCode.TabIndex = 7
        Me.txtGbmCode.TableName = Localization.StringTable.EmptyText()
        Me.txtGbmCode.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(320, 209)
        Me.Label29.Name = Localization.StringTable.LookupString15158()
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = Localization.StringTable.CachedString15143()
        Me.Label29.Visible = False
        '
        'txtGbmSlno
        '
        Me.txtGbmSlno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGbmSlno.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGbmSlno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGbmSlno.AllowHelp = False
        Me.txtGbmSlno.AllowsNegative = False
        Me.txtGbmSlno.AllowsSpaces = True
        Me.txtGbmSlno.AllowType = False
        Me.txtGbmSlno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtGbmSlno.BackColor = System.Drawing.Color.White
        Me.txtGbmSlno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGbmSlno.CharCase = False
        Me.txtGbmSlno.conStr = Nothing
        Me.txtGbmSlno.DecimalsPlaces = CType(0, Short)
        Me.txtGbmSlno.EnableHelpButton = False
        Me.txtGbmSlno.ForeColor = System.Drawing.Color.Black
        Me.txtGbmSlno.HasParentCntrl = True
        Me.txtGbmSlno.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtGbmSlno.HelpImage = Nothing
        Me.txtGbmSlno.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtGbmSlno.InActiveBackColor = System.Drawing.Color.White
        Me.txtGbmSlno.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.txtGbmSlno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGbmSlno.Location = New System.Drawing.Point(360, 206)
        Me.txtGbmSlno.MaxValue = 999999999999999.0R
        Me.txtGbmSlno.MinValue = 0R
        Me.txtGbmSlno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.RequiredField
        Me.txtGbmSlno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGbmSlno.Name = Localization.StringTable.LookupString15159()
        Me.txtGbmSlno.OpenHelpUp = False
        Me.txtGbmSlno.PinCode = False
        Me.txtGbmSlno.Size = New System.Drawing.Size(67, 20)
        Me.txtGbmSlno.TabIndex = 8
        Me.txtGbmSlno.TableName = Localization.StringTable.EmptyText()
        Me.txtGbmSlno.Text = Localization.StringTable.ZeroAmountText()
        Me.txtGbmSlno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtGbmSlno.Visible = False
        '
        'HelpNoteBox
        '
        Me.HelpNoteBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpNoteBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpNoteBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpNoteBox.AllowHelp = False
        Me.HelpNoteBox.AllowsNegative = False
        Me.HelpNoteBox.AllowsSpaces = True
        Me.HelpNoteBox.AllowType = False
        Me.HelpNoteBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.HelpNoteBox.BackColor = System.Drawing.Color.White
        Me.HelpNoteBox.BlankRowAdd = False
        Me.HelpNoteBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HelpNoteBox.CharCase = False
        Me.HelpNoteBox.conStr = Nothing
        Me.HelpNoteBox.DbCondition = Localization.StringTable.EmptyText()
        Me.HelpNoteBox.DbFieldNames = New String() {Localization.StringTable.LookupFieldText1(), Localization.StringTable.LookupFieldText2(), Localization.StringTable.LookupFieldText3(), Localization.StringTable.LookupFieldText4(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.LookupFieldText5(), Localization.StringTable.HelpFieldText5()}
        Me.HelpNoteBox.DbFieldWidth = New Integer() {350, 100, 100, 150, 50, 50, 50}
        Me.HelpNoteBox.DbGridHeadText = New String() {Localization.StringTable.LookupTableText(), Localization.StringTable.LookupHeaderText(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.LookupFieldText4(), Localization.StringTable.HelpFieldText4(), Localization.StringTable.LookupFieldText5(), Localization.StringTable.HelpFieldText5()}
        Me.HelpNoteBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpNoteBox.DbSourceFile = Localization.StringTable.LookupSourceText()
        Me.HelpNoteBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADOLocal
        Me.HelpNoteBox.DbTableName = Localization.StringTable.LookupTableText()
        Me.HelpNoteBox.DecimalsPlaces = CType(0, Short)
        Me.HelpNoteBox.EnableHelpButton = False
        Me.HelpNoteBox.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpNoteBox.ForeColor = System.Drawing.Color.Black
        Me.HelpNoteBox.GrdHlp = Nothing
        Me.HelpNoteBox.GridAllowSorted = True
        Me.HelpNoteBox.HasParentCntrl = True
        Me.HelpNoteBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HelpNoteBox.HelpImage = Nothing
        Me.HelpNoteBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HelpNoteBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpNoteBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.InputFontText(), 9.0!)
        Me.HelpNoteBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpNoteBox.Location = New System.Drawing.Point(214, 24)
        Me.HelpNoteBox.MaxValue = 999999999999999.0R
        Me.HelpNoteBox.MinValue = 0R
        Me.HelpNoteBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Field
        Me.HelpNoteBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.HelpNoteBox.Name = Localization.StringTable.CachedText6338()
        Me.HelpNoteBox.OpenHelpUp = False
        Me.HelpNoteBox.PinCode = False
        Me.HelpNoteBox.ReadOnly = True
        Me.HelpNoteBox.Size = New System.Drawing.Size(438, 21)
        Me.HelpNoteBox.TabIndex = 1
        Me.HelpNoteBox.TableName = Localization.StringTable.EmptyText()
        Me.HelpNoteBox.TxtSearch = Nothing
        '
        'MyPnlDGrdLst2
        '
        Me.MyPnlDGrdLst2.BtnPrnt = Me.Button2
        Me.MyPnlDGrdLst2.BtnQry = Me.Button1
        Me.MyPnlDGrdLst2.Controls.Add(Me.TextBox1)
        Me.MyPnlDGrdLst2.Controls.Add(Me.DataGridView1)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label8)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Button4)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Button5)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Button6)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Button1)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Button2)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Button7)
        Me.MyPnlDGrdLst2.DbFieldNames = Nothing
        Me.MyPnlDGrdLst2.DbPassword = Localization.StringTable.EmptyText()
        Me.MyPnlDGrdLst2.DbSourceFile = Localization.StringTable.DataSourceText()
        Me.MyPnlDGrdLst2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ExcelNP
        Me.MyPnlDGrdLst2.DbTableName = Localization.StringTable.CachedText1277()
        Me.MyPnlDGrdLst2.DesignChngOn = False
        Me.MyPnlDGrdLst2.DGrdLst = Me.DataGridView1
        Me.MyPnlDGrdLst2.Location = New System.Drawing.Point(0, 33)
        Me.MyPnlDGrdLst2.Name = Localization.StringTable.GetStringSlot2677()
        Me.MyPnlDGrdLst2.SetDbFldToQry = False
        Me.MyPnlDGrdLst2.Size = New System.Drawing.Size(800, 484)
        Me.MyPnlDGrdLst2.TabIndex = 101
        Me.MyPnlDGrdLst2.TxtSearch = Me.TextBox1
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Image = CType(resources.GetObject(Localization.StringTable.LazyString2061()), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(682, 416)
        Me.Button2.Name = Localization.StringTable.CachedString690()
        Me.Button2.Size = New System.Drawing.Size(56, 65)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = Localization.StringTable.CachedString691()
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Image = CType(resources.GetObject(Localization.StringTable.LazyString2062()), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(624, 416)
        Me.Button1.Name = Localization.StringTable.CachedString692()
        Me.Button1.Size = New System.Drawing.Size(56, 65)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = Localization.StringTable.CachedString693()
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(5, 458)
        Me.TextBox1.Name = Localization.StringTable.GetString830()
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 2
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ValueColumn, Me.TextColumn, Me.ScoreColumn, Me.RankColumn, Me.LevelColumn, Me.RegionColumn, Me.ZoneColumn, Me.BranchColumn, Me.SectionColumn, Me.GroupColumn, Me.CategoryColumn, Me.SubcategoryColumn, Me.ModelColumn, Me.VersionColumn, Me.BatchColumn, Me.LotColumn, Me.GradeColumn, Me.WeightColumn, Me.VolumeColumn, Me.ChannelColumn})
        Me.DataGridView1.Location = New System.Drawing.Point(1, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = Localization.StringTable.CachedString698()
        Me.DataGridView1.RowHeadersWidth = 10
        Me.DataGridView1.Size = New System.Drawing.Size(798, 410)
        Me.DataGridView1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 441)
        Me.Label8.Name = Localization.StringTable.GetString831()
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = Localization.StringTable.GetString832()
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Image = CType(resources.GetObject(Localization.StringTable.LazyString2089()), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(444, 416)
        Me.Button4.Name = Localization.StringTable.GetString901()
        Me.Button4.Size = New System.Drawing.Size(56, 65)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = Localization.StringTable.GetString902()
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Image = CType(resources.GetObject(Localization.StringTable.LazyString2092()), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(502, 416)
        Me.Button5.Name = Localization.StringTable.GetString905()
        Me.Button5.Size = New System.Drawing.Size(56, 65)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = Localization.StringTable.GetString906()
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Image = CType(resources.GetObject(Localization.StringTable.LazyString2087()), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(560, 416)
        Me.Button6.Name = Localization.StringTable.GetString899()
        Me.Button6.Size = New System.Drawing.Size(62, 65)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = Localization.StringTable.GetString900()
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Image = CType(resources.GetObject(Localization.StringTable.GridImageKeyText()), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(740, 416)
        Me.Button7.Name = Localization.StringTable.StringAt6549()
        Me.Button7.Size = New System.Drawing.Size(56, 65)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = Localization.StringTable.StringAt6550()
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'ValueColumn
        '
        Me.ValueColumn.DataPropertyName = Localization.StringTable.CachedString720()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.Format = Localization.StringTable.CachedString721()
        Me.ValueColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.ValueColumn.HeaderText = Localization.StringTable.CaptionText2()
        Me.ValueColumn.Name = Localization.StringTable.LazyString1949()
        Me.ValueColumn.ReadOnly = True
        Me.ValueColumn.Width = 75
        '
        'TextColumn
        '
        Me.TextColumn.DataPropertyName = Localization.StringTable.CachedString723()
        Me.TextColumn.HeaderText = Localization.StringTable.CaptionText2()
        Me.TextColumn.Name = Localization.StringTable.CachedString724()
        Me.TextColumn.ReadOnly = True
        Me.TextColumn.Visible = False
        Me.TextColumn.Width = 55
        '
        'ScoreColumn
        '
        Me.ScoreColumn.HeaderText = Localization.StringTable.LookupString15160()
        Me.ScoreColumn.Name = Localization.StringTable.LookupString15161()
        Me.ScoreColumn.ReadOnly = True
        Me.ScoreColumn.Width = 51
        '
        'RankColumn
        '
        Me.RankColumn.DataPropertyName = Localization.StringTable.GetStringSlot2395()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RankColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.RankColumn.HeaderText = Localization.StringTable.GetStringSlot2563()
        Me.RankColumn.Name = Localization.StringTable.GetStringSlot2641()
        Me.RankColumn.ReadOnly = True
        Me.RankColumn.Width = 87
        '
        'LevelColumn
        '
        Me.LevelColumn.DataPropertyName = Localization.StringTable.HelpFieldText1()
        Me.LevelColumn.HeaderText = Localization.StringTable.GetString847()
        Me.LevelColumn.Name = Localization.StringTable.CachedString729()
        Me.LevelColumn.ReadOnly = True
        Me.LevelColumn.Width = 150
        '
        'RegionColumn
        '
        Me.RegionColumn.DataPropertyName = Localization.StringTable.CachedString732()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RegionColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.RegionColumn.HeaderText = Localization.StringTable.GetString11822()
        Me.RegionColumn.Name = Localization.StringTable.CachedString733()
        Me.RegionColumn.ReadOnly = True
        Me.RegionColumn.Width = 84
        '
        'ZoneColumn
        '
        Me.ZoneColumn.DataPropertyName = Localization.StringTable.StringAt6469()
        Me.ZoneColumn.HeaderText = Localization.StringTable.GetString837()
        Me.ZoneColumn.Name = Localization.StringTable.StringAt6470()
        Me.ZoneColumn.ReadOnly = True
        '
        'BranchColumn
        '
        Me.BranchColumn.DataPropertyName = Localization.StringTable.CachedText6028()
        Me.BranchColumn.HeaderText = Localization.StringTable.CaptionText4()
        Me.BranchColumn.Name = Localization.StringTable.StringAt6453()
        Me.BranchColumn.ReadOnly = True
        Me.BranchColumn.Width = 50
        '
        'SectionColumn
        '
        Me.SectionColumn.DataPropertyName = Localization.StringTable.StringAt6454()
        Me.SectionColumn.HeaderText = Localization.StringTable.SectionHeaderText()
        Me.SectionColumn.Name = Localization.StringTable.StringAt6455()
        Me.SectionColumn.ReadOnly = True
        Me.SectionColumn.Width = 75
        '
        'GroupColumn
        '
        Me.GroupColumn.DataPropertyName = Localization.StringTable.StringAt6484()
        Me.GroupColumn.HeaderText = Localization.StringTable.LookupString15162()
        Me.GroupColumn.Name = Localization.StringTable.StringAt6486()
        Me.GroupColumn.ReadOnly = True
        Me.GroupColumn.Width = 133
        '
        'CategoryColumn
        '
        Me.CategoryColumn.DataPropertyName = Localization.StringTable.CachedString767()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CategoryColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.CategoryColumn.HeaderText = Localization.StringTable.CaptionText1()
        Me.CategoryColumn.Name = Localization.StringTable.CachedString769()
        Me.CategoryColumn.ReadOnly = True
        Me.CategoryColumn.Width = 150
        '
        'SubcategoryColumn
        '
        Me.SubcategoryColumn.DataPropertyName = Localization.StringTable.GetString14518()
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SubcategoryColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.SubcategoryColumn.HeaderText = Localization.StringTable.GetString14519()
        Me.SubcategoryColumn.Name = Localization.StringTable.GetString14520()
        Me.SubcategoryColumn.ReadOnly = True
        Me.SubcategoryColumn.Width = 75
        '
        'ModelColumn
        '
        Me.ModelColumn.DataPropertyName = Localization.StringTable.CachedString14790()
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ModelColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.ModelColumn.HeaderText = Localization.StringTable.LookupString15163()
        Me.ModelColumn.Name = Localization.StringTable.LookupString15164()
        Me.ModelColumn.ReadOnly = True
        Me.ModelColumn.Visible = False
        Me.ModelColumn.Width = 56
        '
        'VersionColumn
        '
        Me.VersionColumn.DataPropertyName = Localization.StringTable.HelpFieldText5()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.VersionColumn.DefaultCellStyle = DataGridViewCellStyle17
        Me.VersionColumn.HeaderText = Localization.StringTable.GetStringSlot2672()
        Me.VersionColumn.Name = Localization.StringTable.CachedString773()
        Me.VersionColumn.ReadOnly = True
        Me.VersionColumn.Width = 59
        '
        'BatchColumn
        '
        Me.BatchColumn.DataPropertyName = Localization.StringTable.CachedString784()
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BatchColumn.DefaultCellStyle = DataGridViewCellStyle18
        Me.BatchColumn.HeaderText = Localization.StringTable.StringAt6492()
        Me.BatchColumn.Name = Localization.StringTable.StringAt6493()
        Me.BatchColumn.ReadOnly = True
        Me.BatchColumn.Visible = False
        Me.BatchColumn.Width = 70
        '
        'LotColumn
        '
        Me.LotColumn.DataPropertyName = Localization.StringTable.StringAt6494()
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LotColumn.DefaultCellStyle = DataGridViewCellStyle19
        Me.LotColumn.HeaderText = Localization.StringTable.StringAt6495()
        Me.LotColumn.Name = Localization.StringTable.StringAt6496()
        Me.LotColumn.ReadOnly = True
        Me.LotColumn.Visible = False
        Me.LotColumn.Width = 72
        '
        'GradeColumn
        '
        Me.GradeColumn.DataPropertyName = Localization.StringTable.StringAt6489()
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GradeColumn.DefaultCellStyle = DataGridViewCellStyle20
        Me.GradeColumn.HeaderText = Localization.StringTable.StringAt6490()
        Me.GradeColumn.Name = Localization.StringTable.StringAt6491()
        Me.GradeColumn.ReadOnly = True
        Me.GradeColumn.Visible = False
        Me.GradeColumn.Width = 95
        '
        'WeightColumn
        '
        Me.WeightColumn.DataPropertyName = Localization.StringTable.CachedText1273()
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.WeightColumn.DefaultCellStyle = DataGridViewCellStyle21
        Me.WeightColumn.HeaderText = Localization.StringTable.CachedText1273()
        Me.WeightColumn.Name = Localization.StringTable.LookupString15165()
        Me.WeightColumn.ReadOnly = True
        Me.WeightColumn.Visible = False
        Me.WeightColumn.Width = 63
        '
        'VolumeColumn
        '
        Me.VolumeColumn.DataPropertyName = Localization.StringTable.CachedString791()
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.VolumeColumn.DefaultCellStyle = DataGridViewCellStyle22
        Me.VolumeColumn.HeaderText = Localization.StringTable.CachedString791()
        Me.VolumeColumn.Name = Localization.StringTable.CachedString792()
        Me.VolumeColumn.ReadOnly = True
        Me.VolumeColumn.Visible = False
        Me.VolumeColumn.Width = 56
        '
        'ChannelColumn
        '
        Me.ChannelColumn.DataPropertyName = Localization.StringTable.StringAt7247()
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ChannelColumn.DefaultCellStyle = DataGridViewCellStyle23
        Me.ChannelColumn.HeaderText = Localization.StringTable.StringAt7247()
        Me.ChannelColumn.Name = Localization.StringTable.LookupString15166()
        Me.ChannelColumn.ReadOnly = True
        Me.ChannelColumn.Visible = False
        Me.ChannelColumn.Width = 75
        '
        'BillEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblGbmhdr)
        Me.Controls.Add(Me.MyPnlEntry1)
        Me.Controls.Add(Me.MyPnlDGrdLst2)
        Me.Controls.Add(Me.Panel5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LookupString15167()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.MyPnlDGrdLst1.ResumeLayout(False)
        Me.MyPnlDGrdLst1.PerformLayout()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MyPnlEntry1.ResumeLayout(False)
        Me.MyPnlEntry1.PerformLayout()
        Me.MyPnlDGrdLst2.ResumeLayout(False)
        Me.MyPnlDGrdLst2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
