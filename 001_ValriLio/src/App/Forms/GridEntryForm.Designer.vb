Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Class GridEntryForm
    Inherits Form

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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.PnlEntry1 = New mySWTOOL.melraRel.MyPnlEntry()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtOpt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rbdSingleSel = New System.Windows.Forms.RadioButton()
        Me.rbdMulSel = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.cmb1 = New System.Windows.Forms.ComboBox()
        Me.cmb2 = New System.Windows.Forms.ComboBox()
        Me.lbl2Plus = New System.Windows.Forms.Label()
        Me.lbl2Multiply = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.txtFltr2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.txtFltr7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lblEntryTitle = New System.Windows.Forms.Label()
        Me.BtnOK = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnCancel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.Txt2Search = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.txtFltr8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlPrchDtl = New System.Windows.Forms.Panel()
        Me.rbtAdj = New System.Windows.Forms.RadioButton()
        Me.rdbPchs = New System.Windows.Forms.RadioButton()
        Me.rbpPymt = New System.Windows.Forms.RadioButton()
        Me.rbpSales = New System.Windows.Forms.RadioButton()
        Me.PnlSaleDtl = New System.Windows.Forms.Panel()
        Me.rsdbRtnAllows = New System.Windows.Forms.RadioButton()
        Me.rsdbBuyCust = New System.Windows.Forms.RadioButton()
        Me.rsdbSale = New System.Windows.Forms.RadioButton()
        Me.rsdbType2 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblDefValue = New System.Windows.Forms.Label()
        Me.lblFldName2 = New System.Windows.Forms.Label()
        Me.TextBox0 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlDGrdLst1 = New mySWTOOL.melraRel.PanelGridList()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.GrdLst = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblFltSearch = New System.Windows.Forms.Label()
        Me.BtnEdtRec = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlEntry1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlPrchDtl.SuspendLayout()
        Me.PnlSaleDtl.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlDGrdLst1.SuspendLayout()
        CType(Me.GrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = StringTable.TitleName
        Me.lblTitle.Size = New System.Drawing.Size(800, 31)
        Me.lblTitle.TabIndex = 96
        Me.lblTitle.Text = StringTable.StringAt27833
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntry1
        '
        Me.PnlEntry1.BackColor = System.Drawing.Color.White
        Me.PnlEntry1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntry1.Controls.Add(Me.Label15)
        Me.PnlEntry1.Controls.Add(Me.TextBox1)
        Me.PnlEntry1.Controls.Add(Me.Label16)
        Me.PnlEntry1.Controls.Add(Me.TextBox2)
        Me.PnlEntry1.Controls.Add(Me.Panel2)
        Me.PnlEntry1.Controls.Add(Me.txtOpt)
        Me.PnlEntry1.Controls.Add(Me.CheckBox1)
        Me.PnlEntry1.Controls.Add(Me.lblMode)
        Me.PnlEntry1.Controls.Add(Me.Panel4)
        Me.PnlEntry1.Controls.Add(Me.Label5)
        Me.PnlEntry1.Controls.Add(Me.TextBox5)
        Me.PnlEntry1.Controls.Add(Me.lbl2)
        Me.PnlEntry1.Controls.Add(Me.cmb1)
        Me.PnlEntry1.Controls.Add(Me.cmb2)
        Me.PnlEntry1.Controls.Add(Me.lbl2Plus)
        Me.PnlEntry1.Controls.Add(Me.lbl2Multiply)
        Me.PnlEntry1.Controls.Add(Me.lbl3)
        Me.PnlEntry1.Controls.Add(Me.txtFltr2)
        Me.PnlEntry1.Controls.Add(Me.lbl4)
        Me.PnlEntry1.Controls.Add(Me.txtFltr7)
        Me.PnlEntry1.Controls.Add(Me.lbl5)
        Me.PnlEntry1.Controls.Add(Me.lbl6)
        Me.PnlEntry1.Controls.Add(Me.lbl7)
        Me.PnlEntry1.Controls.Add(Me.lbl8)
        Me.PnlEntry1.Controls.Add(Me.lblEntryTitle)
        Me.PnlEntry1.Controls.Add(Me.BtnOK)
        Me.PnlEntry1.Controls.Add(Me.BtnCancel)
        Me.PnlEntry1.Controls.Add(Me.lblCode)
        Me.PnlEntry1.Controls.Add(Me.Txt2Search)
        Me.PnlEntry1.Controls.Add(Me.lblFilter)
        Me.PnlEntry1.Controls.Add(Me.txtFltr8)
        Me.PnlEntry1.Controls.Add(Me.PnlPrchDtl)
        Me.PnlEntry1.Controls.Add(Me.PnlSaleDtl)
        Me.PnlEntry1.Controls.Add(Me.Panel1)
        Me.PnlEntry1.DataFromGrid = False
        Me.PnlEntry1.DbFieldNames = Nothing
        Me.PnlEntry1.DbSourceFile = StringTable.EntrySourceFile
        Me.PnlEntry1.DbSourceType = DbSrcTy.ACCESS
        Me.PnlEntry1.DbTableName = StringTable.EntryTableName
        Me.PnlEntry1.DesignChngOn = False
        Me.PnlEntry1.Location = New System.Drawing.Point(7, 171)
        Me.PnlEntry1.Name = StringTable.DecodedText3237
        Me.PnlEntry1.Size = New System.Drawing.Size(785, 346)
        Me.PnlEntry1.TabIndex = 2
        Me.PnlEntry1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.TextBox6)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.TextBox7)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.TextBox8)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.TextBox9)
        Me.Panel2.Location = New System.Drawing.Point(318, 166)
        Me.Panel2.Name = StringTable.StringAt27834
        Me.Panel2.Size = New System.Drawing.Size(331, 52)
        Me.Panel2.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(292, 32)
        Me.Label7.Name = StringTable.MarkName1
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 338
        Me.Label7.Text = StringTable.MarkText
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(292, 9)
        Me.Label8.Name = StringTable.MarkName2
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 337
        Me.Label8.Text = StringTable.MarkText
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(138, 32)
        Me.Label9.Name = StringTable.CachedString401
        Me.Label9.Size = New System.Drawing.Size(18, 15)
        Me.Label9.TabIndex = 336
        Me.Label9.Text = StringTable.MarkText
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(138, 9)
        Me.Label10.Name = StringTable.MarkName3
        Me.Label10.Size = New System.Drawing.Size(18, 15)
        Me.Label10.TabIndex = 335
        Me.Label10.Text = StringTable.MarkText
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(168, 32)
        Me.Label11.Name = StringTable.CachedString664
        Me.Label11.Size = New System.Drawing.Size(72, 15)
        Me.Label11.TabIndex = 333
        Me.Label11.Text = StringTable.StringAt27835
        '
        'TextBox6
        '
        Me.TextBox6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox6.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox6.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox6.AllowHelp = False
        Me.TextBox6.AllowsNegative = False
        Me.TextBox6.AllowsSpaces = True
        Me.TextBox6.AllowType = False
        Me.TextBox6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox6.CharCase = False
        Me.TextBox6.conStr = Nothing
        Me.TextBox6.DecimalsPlaces = CType(2, Short)
        Me.TextBox6.EnableHelpButton = False
        Me.TextBox6.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.HasParentCntrl = True
        Me.TextBox6.HelpFieldName = StringTable.BlankText
        Me.TextBox6.HelpImage = Nothing
        Me.TextBox6.HelpKeyField = StringTable.BlankText
        Me.TextBox6.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox6.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox6.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox6.Location = New System.Drawing.Point(243, 6)
        Me.TextBox6.MaxValue = 999999999999999.0R
        Me.TextBox6.MinValue = 0.0R
        Me.TextBox6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox6.Name = StringTable.StringAt27836
        Me.TextBox6.OpenHelpUp = False
        Me.TextBox6.PinCode = False
        Me.TextBox6.Size = New System.Drawing.Size(43, 21)
        Me.TextBox6.TabIndex = 329
        Me.TextBox6.TableName = StringTable.BlankText
        Me.TextBox6.Text = StringTable.NumberText
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(168, 9)
        Me.Label12.Name = StringTable.CachedString666
        Me.Label12.Size = New System.Drawing.Size(45, 15)
        Me.Label12.TabIndex = 334
        Me.Label12.Text = StringTable.StringAt27837
        '
        'TextBox7
        '
        Me.TextBox7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox7.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox7.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox7.AllowHelp = False
        Me.TextBox7.AllowsNegative = False
        Me.TextBox7.AllowsSpaces = True
        Me.TextBox7.AllowType = False
        Me.TextBox7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox7.CharCase = False
        Me.TextBox7.conStr = Nothing
        Me.TextBox7.DecimalsPlaces = CType(2, Short)
        Me.TextBox7.EnableHelpButton = False
        Me.TextBox7.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.HasParentCntrl = True
        Me.TextBox7.HelpFieldName = StringTable.BlankText
        Me.TextBox7.HelpImage = Nothing
        Me.TextBox7.HelpKeyField = StringTable.BlankText
        Me.TextBox7.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox7.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox7.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(243, 29)
        Me.TextBox7.MaxValue = 999999999999999.0R
        Me.TextBox7.MinValue = 0.0R
        Me.TextBox7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox7.Name = StringTable.StringAt27838
        Me.TextBox7.OpenHelpUp = False
        Me.TextBox7.PinCode = False
        Me.TextBox7.Size = New System.Drawing.Size(43, 21)
        Me.TextBox7.TabIndex = 330
        Me.TextBox7.TableName = StringTable.BlankText
        Me.TextBox7.Text = StringTable.NumberText
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 32)
        Me.Label13.Name = StringTable.StringAt27839
        Me.Label13.Size = New System.Drawing.Size(70, 15)
        Me.Label13.TabIndex = 331
        Me.Label13.Text = StringTable.StringAt27840
        '
        'TextBox8
        '
        Me.TextBox8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox8.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox8.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox8.AllowHelp = False
        Me.TextBox8.AllowsNegative = False
        Me.TextBox8.AllowsSpaces = True
        Me.TextBox8.AllowType = False
        Me.TextBox8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox8.CharCase = False
        Me.TextBox8.conStr = Nothing
        Me.TextBox8.DecimalsPlaces = CType(2, Short)
        Me.TextBox8.EnableHelpButton = False
        Me.TextBox8.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.HasParentCntrl = True
        Me.TextBox8.HelpFieldName = StringTable.BlankText
        Me.TextBox8.HelpImage = Nothing
        Me.TextBox8.HelpKeyField = StringTable.BlankText
        Me.TextBox8.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox8.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox8.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox8.Location = New System.Drawing.Point(89, 6)
        Me.TextBox8.MaxValue = 999999999999999.0R
        Me.TextBox8.MinValue = 0.0R
        Me.TextBox8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox8.Name = StringTable.StringAt27841
        Me.TextBox8.OpenHelpUp = False
        Me.TextBox8.PinCode = False
        Me.TextBox8.Size = New System.Drawing.Size(43, 21)
        Me.TextBox8.TabIndex = 327
        Me.TextBox8.TableName = StringTable.BlankText
        Me.TextBox8.Text = StringTable.NumberText
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 9)
        Me.Label14.Name = StringTable.StringAt27842
        Me.Label14.Size = New System.Drawing.Size(43, 15)
        Me.Label14.TabIndex = 332
        Me.Label14.Text = StringTable.StringAt27843
        '
        'TextBox9
        '
        Me.TextBox9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox9.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox9.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox9.AllowHelp = False
        Me.TextBox9.AllowsNegative = False
        Me.TextBox9.AllowsSpaces = True
        Me.TextBox9.AllowType = False
        Me.TextBox9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.CharCase = False
        Me.TextBox9.conStr = Nothing
        Me.TextBox9.DecimalsPlaces = CType(2, Short)
        Me.TextBox9.EnableHelpButton = False
        Me.TextBox9.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.HasParentCntrl = True
        Me.TextBox9.HelpFieldName = StringTable.BlankText
        Me.TextBox9.HelpImage = Nothing
        Me.TextBox9.HelpKeyField = StringTable.BlankText
        Me.TextBox9.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox9.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox9.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(89, 29)
        Me.TextBox9.MaxValue = 999999999999999.0R
        Me.TextBox9.MinValue = 0.0R
        Me.TextBox9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox9.Name = StringTable.StringAt27844
        Me.TextBox9.OpenHelpUp = False
        Me.TextBox9.PinCode = False
        Me.TextBox9.Size = New System.Drawing.Size(43, 21)
        Me.TextBox9.TabIndex = 328
        Me.TextBox9.TableName = StringTable.BlankText
        Me.TextBox9.Text = StringTable.NumberText
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOpt
        '
        Me.txtOpt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtOpt.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtOpt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtOpt.AllowHelp = False
        Me.txtOpt.AllowsNegative = False
        Me.txtOpt.AllowsSpaces = True
        Me.txtOpt.AllowType = False
        Me.txtOpt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtOpt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOpt.CharCase = False
        Me.txtOpt.conStr = Nothing
        Me.txtOpt.DecimalsPlaces = CType(0, Short)
        Me.txtOpt.EnableHelpButton = False
        Me.txtOpt.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpt.ForeColor = System.Drawing.Color.Black
        Me.txtOpt.HasParentCntrl = True
        Me.txtOpt.HelpFieldName = StringTable.BlankText
        Me.txtOpt.HelpImage = Nothing
        Me.txtOpt.HelpKeyField = StringTable.BlankText
        Me.txtOpt.InActiveBackColor = System.Drawing.Color.White
        Me.txtOpt.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtOpt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtOpt.Location = New System.Drawing.Point(711, 213)
        Me.txtOpt.MaxValue = 999999999999999.0R
        Me.txtOpt.MinValue = 0.0R
        Me.txtOpt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.txtOpt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.txtOpt.Name = StringTable.OptionBoxName
        Me.txtOpt.OpenHelpUp = False
        Me.txtOpt.PinCode = False
        Me.txtOpt.Size = New System.Drawing.Size(52, 21)
        Me.txtOpt.TabIndex = 11
        Me.txtOpt.TableName = StringTable.BlankText
        Me.txtOpt.Text = StringTable.NumberText
        Me.txtOpt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOpt.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(383, 113)
        Me.CheckBox1.Name = StringTable.StringAt27845
        Me.CheckBox1.Size = New System.Drawing.Size(127, 19)
        Me.CheckBox1.TabIndex = 101
        Me.CheckBox1.Text = StringTable.StringAt27846
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.Location = New System.Drawing.Point(92, 114)
        Me.lblMode.Name = StringTable.ModeLabelName
        Me.lblMode.Size = New System.Drawing.Size(32, 15)
        Me.lblMode.TabIndex = 320
        Me.lblMode.Text = StringTable.ModeText
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Snow
        Me.Panel4.Controls.Add(Me.rbdSingleSel)
        Me.Panel4.Controls.Add(Me.rbdMulSel)
        Me.Panel4.Location = New System.Drawing.Point(183, 109)
        Me.Panel4.Name = StringTable.LazyString2032
        Me.Panel4.Size = New System.Drawing.Size(181, 25)
        Me.Panel4.TabIndex = 4
        '
        'rbdSingleSel
        '
        Me.rbdSingleSel.AutoSize = True
        Me.rbdSingleSel.Checked = True
        Me.rbdSingleSel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbdSingleSel.Location = New System.Drawing.Point(20, 3)
        Me.rbdSingleSel.Name = StringTable.StringAt6621
        Me.rbdSingleSel.Size = New System.Drawing.Size(62, 19)
        Me.rbdSingleSel.TabIndex = 1
        Me.rbdSingleSel.TabStop = True
        Me.rbdSingleSel.Text = StringTable.GetStringSlot2440
        Me.rbdSingleSel.UseVisualStyleBackColor = True
        '
        'rbdMulSel
        '
        Me.rbdMulSel.AutoSize = True
        Me.rbdMulSel.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbdMulSel.Location = New System.Drawing.Point(97, 3)
        Me.rbdMulSel.Name = StringTable.StringAt19946
        Me.rbdMulSel.Size = New System.Drawing.Size(72, 19)
        Me.rbdMulSel.TabIndex = 2
        Me.rbdMulSel.Text = StringTable.StringAt19947
        Me.rbdMulSel.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(92, 143)
        Me.Label5.Name = StringTable.StringAt19948
        Me.Label5.Size = New System.Drawing.Size(66, 15)
        Me.Label5.TabIndex = 321
        Me.Label5.Text = StringTable.GetString4093
        '
        'TextBox5
        '
        Me.TextBox5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox5.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox5.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox5.AllowHelp = False
        Me.TextBox5.AllowsNegative = False
        Me.TextBox5.AllowsSpaces = True
        Me.TextBox5.AllowType = False
        Me.TextBox5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox5.CharCase = True
        Me.TextBox5.conStr = Nothing
        Me.TextBox5.DecimalsPlaces = CType(0, Short)
        Me.TextBox5.EnableHelpButton = False
        Me.TextBox5.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.HasParentCntrl = True
        Me.TextBox5.HelpFieldName = StringTable.BlankText
        Me.TextBox5.HelpImage = Nothing
        Me.TextBox5.HelpKeyField = StringTable.BlankText
        Me.TextBox5.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox5.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox5.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox5.Location = New System.Drawing.Point(589, 113)
        Me.TextBox5.MaxLength = 50
        Me.TextBox5.MaxValue = 999999999999999.0R
        Me.TextBox5.MinValue = 0.0R
        Me.TextBox5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaOnly
        Me.TextBox5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox5.Name = StringTable.StringAt27847
        Me.TextBox5.OpenHelpUp = False
        Me.TextBox5.PinCode = False
        Me.TextBox5.Size = New System.Drawing.Size(100, 21)
        Me.TextBox5.TabIndex = 6
        Me.TextBox5.TableName = StringTable.BlankText
        Me.TextBox5.Visible = False
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(93, 199)
        Me.lbl2.Name = StringTable.ValueLabelName
        Me.lbl2.Size = New System.Drawing.Size(58, 15)
        Me.lbl2.TabIndex = 296
        Me.lbl2.Text = StringTable.StringAt27848
        '
        'cmb1
        '
        Me.cmb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb1.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb1.FormattingEnabled = True
        Me.cmb1.Items.AddRange(New Object() {StringTable.CachedText6360, StringTable.CachedText6361})
        Me.cmb1.Location = New System.Drawing.Point(183, 196)
        Me.cmb1.Name = StringTable.StringAt6362
        Me.cmb1.Size = New System.Drawing.Size(108, 23)
        Me.cmb1.TabIndex = 10
        '
        'cmb2
        '
        Me.cmb2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb2.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb2.FormattingEnabled = True
        Me.cmb2.Items.AddRange(New Object() {StringTable.StringAt27849, StringTable.StringAt27850, StringTable.GetString10077, StringTable.StringAt27851, StringTable.StringAt27852, StringTable.StringAt27853, StringTable.StringAt27854})
        Me.cmb2.Location = New System.Drawing.Point(183, 167)
        Me.cmb2.Name = StringTable.TypeComboName
        Me.cmb2.Size = New System.Drawing.Size(108, 23)
        Me.cmb2.TabIndex = 9
        '
        'lbl2Plus
        '
        Me.lbl2Plus.AutoSize = True
        Me.lbl2Plus.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Plus.Location = New System.Drawing.Point(93, 172)
        Me.lbl2Plus.Name = StringTable.TypeLabelName
        Me.lbl2Plus.Size = New System.Drawing.Size(84, 15)
        Me.lbl2Plus.TabIndex = 295
        Me.lbl2Plus.Text = StringTable.StringAt27855
        '
        'lbl2Multiply
        '
        Me.lbl2Multiply.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl2Multiply.Font = New System.Drawing.Font(StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Multiply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl2Multiply.Location = New System.Drawing.Point(705, 30)
        Me.lbl2Multiply.Name = StringTable.CachedString597
        Me.lbl2Multiply.Size = New System.Drawing.Size(69, 52)
        Me.lbl2Multiply.TabIndex = 279
        Me.lbl2Multiply.Text = StringTable.CachedText1221
        Me.lbl2Multiply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(92, 86)
        Me.lbl3.Name = StringTable.CachedString523
        Me.lbl3.Size = New System.Drawing.Size(51, 15)
        Me.lbl3.TabIndex = 113
        Me.lbl3.Text = StringTable.OrderText
        '
        'txtFltr2
        '
        Me.txtFltr2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFltr2.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtFltr2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFltr2.AllowHelp = False
        Me.txtFltr2.AllowsNegative = False
        Me.txtFltr2.AllowsSpaces = True
        Me.txtFltr2.AllowType = False
        Me.txtFltr2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtFltr2.CharCase = True
        Me.txtFltr2.conStr = Nothing
        Me.txtFltr2.DecimalsPlaces = CType(0, Short)
        Me.txtFltr2.EnableHelpButton = False
        Me.txtFltr2.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFltr2.ForeColor = System.Drawing.Color.Black
        Me.txtFltr2.HasParentCntrl = True
        Me.txtFltr2.HelpFieldName = StringTable.BlankText
        Me.txtFltr2.HelpImage = Nothing
        Me.txtFltr2.HelpKeyField = StringTable.BlankText
        Me.txtFltr2.InActiveBackColor = System.Drawing.Color.White
        Me.txtFltr2.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtFltr2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFltr2.Location = New System.Drawing.Point(183, 83)
        Me.txtFltr2.MaxValue = 999999999999999.0R
        Me.txtFltr2.MinValue = 0.0R
        Me.txtFltr2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaOnly
        Me.txtFltr2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.txtFltr2.Name = StringTable.FilterName2
        Me.txtFltr2.OpenHelpUp = False
        Me.txtFltr2.PinCode = False
        Me.txtFltr2.Size = New System.Drawing.Size(505, 21)
        Me.txtFltr2.TabIndex = 3
        Me.txtFltr2.TableName = StringTable.BlankText
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(92, 60)
        Me.lbl4.Name = StringTable.CachedString411
        Me.lbl4.Size = New System.Drawing.Size(39, 15)
        Me.lbl4.TabIndex = 111
        Me.lbl4.Text = StringTable.StringAt6590
        '
        'txtFltr7
        '
        Me.txtFltr7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFltr7.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtFltr7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFltr7.AllowHelp = False
        Me.txtFltr7.AllowsNegative = False
        Me.txtFltr7.AllowsSpaces = True
        Me.txtFltr7.AllowType = False
        Me.txtFltr7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtFltr7.CharCase = True
        Me.txtFltr7.conStr = Nothing
        Me.txtFltr7.DecimalsPlaces = CType(0, Short)
        Me.txtFltr7.EnableHelpButton = False
        Me.txtFltr7.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFltr7.ForeColor = System.Drawing.Color.Black
        Me.txtFltr7.HasParentCntrl = True
        Me.txtFltr7.HelpFieldName = StringTable.BlankText
        Me.txtFltr7.HelpImage = Nothing
        Me.txtFltr7.HelpKeyField = StringTable.BlankText
        Me.txtFltr7.InActiveBackColor = System.Drawing.Color.White
        Me.txtFltr7.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtFltr7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFltr7.Location = New System.Drawing.Point(183, 57)
        Me.txtFltr7.MaxValue = 999999999999999.0R
        Me.txtFltr7.MinValue = 0.0R
        Me.txtFltr7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaOnly
        Me.txtFltr7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.txtFltr7.Name = StringTable.FilterName1
        Me.txtFltr7.OpenHelpUp = False
        Me.txtFltr7.PinCode = False
        Me.txtFltr7.Size = New System.Drawing.Size(505, 21)
        Me.txtFltr7.TabIndex = 2
        Me.txtFltr7.TableName = StringTable.BlankText
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(763, 214)
        Me.lbl5.Name = StringTable.FlagLabelName
        Me.lbl5.Size = New System.Drawing.Size(18, 15)
        Me.lbl5.TabIndex = 109
        Me.lbl5.Text = StringTable.MarkText
        Me.lbl5.Visible = False
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(93, 268)
        Me.lbl6.Name = StringTable.StringAt27856
        Me.lbl6.Size = New System.Drawing.Size(57, 15)
        Me.lbl6.TabIndex = 108
        Me.lbl6.Text = StringTable.FieldsText
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(93, 236)
        Me.lbl7.Name = StringTable.StringAt27857
        Me.lbl7.Size = New System.Drawing.Size(72, 15)
        Me.lbl7.TabIndex = 107
        Me.lbl7.Text = StringTable.StringAt27858
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.Location = New System.Drawing.Point(701, 180)
        Me.lbl8.Name = StringTable.NoteLabelName
        Me.lbl8.Size = New System.Drawing.Size(79, 30)
        Me.lbl8.TabIndex = 99
        Me.lbl8.Text = StringTable.StringAt27859
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl8.Visible = False
        '
        'lblEntryTitle
        '
        Me.lblEntryTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblEntryTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEntryTitle.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntryTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEntryTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblEntryTitle.Name = StringTable.EntryTitleName
        Me.lblEntryTitle.Size = New System.Drawing.Size(783, 22)
        Me.lblEntryTitle.TabIndex = 97
        Me.lblEntryTitle.Text = StringTable.StringAt27860
        Me.lblEntryTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnOK
        '
        Me.BtnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnOK.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOK.FlatAppearance.BorderSize = 2
        Me.BtnOK.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOK.ForeColor = System.Drawing.Color.Maroon
        Me.BtnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOK.ImageKey = StringTable.ButtonImageKey
        Me.BtnOK.Location = New System.Drawing.Point(711, 252)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOK.Name = StringTable.CachedString631
        Me.BtnOK.Size = New System.Drawing.Size(52, 39)
        Me.BtnOK.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Save_Style
        Me.BtnOK.TabIndex = 25
        Me.BtnOK.Text = StringTable.LazyString2055
        Me.BtnOK.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCancel.FlatAppearance.BorderSize = 2
        Me.BtnCancel.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCancel.ImageKey = StringTable.ButtonImageKey
        Me.BtnCancel.Location = New System.Drawing.Point(17, 252)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancel.Name = StringTable.CachedString596
        Me.BtnCancel.Size = New System.Drawing.Size(52, 39)
        Me.BtnCancel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Save_Style
        Me.BtnCancel.TabIndex = 30
        Me.BtnCancel.Text = StringTable.CancelText
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(92, 34)
        Me.lblCode.Name = StringTable.LookupString15301
        Me.lblCode.Size = New System.Drawing.Size(41, 15)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = StringTable.CodeText
        '
        'Txt2Search
        '
        Me.Txt2Search.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txt2Search.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.Txt2Search.ActiveForeColor = System.Drawing.Color.Black
        Me.Txt2Search.AllowHelp = False
        Me.Txt2Search.AllowsNegative = False
        Me.Txt2Search.AllowsSpaces = True
        Me.Txt2Search.AllowType = False
        Me.Txt2Search.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.Txt2Search.CharCase = True
        Me.Txt2Search.conStr = Nothing
        Me.Txt2Search.DecimalsPlaces = CType(0, Short)
        Me.Txt2Search.EnableHelpButton = False
        Me.Txt2Search.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt2Search.ForeColor = System.Drawing.Color.Black
        Me.Txt2Search.HasParentCntrl = True
        Me.Txt2Search.HelpFieldName = StringTable.BlankText
        Me.Txt2Search.HelpImage = Nothing
        Me.Txt2Search.HelpKeyField = StringTable.BlankText
        Me.Txt2Search.InActiveBackColor = System.Drawing.Color.White
        Me.Txt2Search.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.Txt2Search.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt2Search.Location = New System.Drawing.Point(183, 31)
        Me.Txt2Search.MaxValue = 999999999999999.0R
        Me.Txt2Search.MinValue = 0.0R
        Me.Txt2Search.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaOnly
        Me.Txt2Search.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.Txt2Search.Name = StringTable.CodeBoxName
        Me.Txt2Search.OpenHelpUp = False
        Me.Txt2Search.PinCode = False
        Me.Txt2Search.Size = New System.Drawing.Size(505, 21)
        Me.Txt2Search.TabIndex = 1
        Me.Txt2Search.TableName = StringTable.BlankText
        '
        'lblFilter
        '
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.Location = New System.Drawing.Point(546, 116)
        Me.lblFilter.Name = StringTable.CachedString606
        Me.lblFilter.Size = New System.Drawing.Size(37, 15)
        Me.lblFilter.TabIndex = 106
        Me.lblFilter.Text = StringTable.LookupString17100
        Me.lblFilter.Visible = False
        '
        'txtFltr8
        '
        Me.txtFltr8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFltr8.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtFltr8.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFltr8.AllowHelp = False
        Me.txtFltr8.AllowsNegative = False
        Me.txtFltr8.AllowsSpaces = True
        Me.txtFltr8.AllowType = False
        Me.txtFltr8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtFltr8.CharCase = True
        Me.txtFltr8.conStr = Nothing
        Me.txtFltr8.DecimalsPlaces = CType(0, Short)
        Me.txtFltr8.EnableHelpButton = False
        Me.txtFltr8.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFltr8.ForeColor = System.Drawing.Color.Black
        Me.txtFltr8.HasParentCntrl = True
        Me.txtFltr8.HelpFieldName = StringTable.BlankText
        Me.txtFltr8.HelpImage = Nothing
        Me.txtFltr8.HelpKeyField = StringTable.BlankText
        Me.txtFltr8.InActiveBackColor = System.Drawing.Color.White
        Me.txtFltr8.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.txtFltr8.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFltr8.Location = New System.Drawing.Point(184, 140)
        Me.txtFltr8.MaxValue = 999999999999999.0R
        Me.txtFltr8.MinValue = 0.0R
        Me.txtFltr8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaOnly
        Me.txtFltr8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.txtFltr8.Name = StringTable.LookupString15344
        Me.txtFltr8.OpenHelpUp = False
        Me.txtFltr8.PinCode = False
        Me.txtFltr8.Size = New System.Drawing.Size(123, 21)
        Me.txtFltr8.TabIndex = 5
        Me.txtFltr8.TableName = StringTable.BlankText
        '
        'PnlPrchDtl
        '
        Me.PnlPrchDtl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPrchDtl.Controls.Add(Me.rbtAdj)
        Me.PnlPrchDtl.Controls.Add(Me.rdbPchs)
        Me.PnlPrchDtl.Controls.Add(Me.rbpPymt)
        Me.PnlPrchDtl.Controls.Add(Me.rbpSales)
        Me.PnlPrchDtl.Location = New System.Drawing.Point(183, 262)
        Me.PnlPrchDtl.Name = StringTable.StringAt27861
        Me.PnlPrchDtl.Size = New System.Drawing.Size(505, 27)
        Me.PnlPrchDtl.TabIndex = 16
        '
        'rbtAdj
        '
        Me.rbtAdj.AutoSize = True
        Me.rbtAdj.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtAdj.Location = New System.Drawing.Point(343, 4)
        Me.rbtAdj.Name = StringTable.StringAt27862
        Me.rbtAdj.Size = New System.Drawing.Size(55, 19)
        Me.rbtAdj.TabIndex = 4
        Me.rbtAdj.Text = StringTable.AdjustText
        Me.rbtAdj.UseVisualStyleBackColor = True
        '
        'rdbPchs
        '
        Me.rdbPchs.AutoSize = True
        Me.rdbPchs.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbPchs.Location = New System.Drawing.Point(243, 3)
        Me.rdbPchs.Name = StringTable.StringAt27863
        Me.rdbPchs.Size = New System.Drawing.Size(42, 19)
        Me.rdbPchs.TabIndex = 3
        Me.rdbPchs.Text = StringTable.GetStringSlot2452
        Me.rdbPchs.UseVisualStyleBackColor = True
        '
        'rbpPymt
        '
        Me.rbpPymt.AutoSize = True
        Me.rbpPymt.Checked = True
        Me.rbpPymt.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpPymt.Location = New System.Drawing.Point(18, 3)
        Me.rbpPymt.Name = StringTable.StringAt27864
        Me.rbpPymt.Size = New System.Drawing.Size(62, 19)
        Me.rbpPymt.TabIndex = 1
        Me.rbpPymt.TabStop = True
        Me.rbpPymt.Text = StringTable.StringAt27865
        Me.rbpPymt.UseVisualStyleBackColor = True
        '
        'rbpSales
        '
        Me.rbpSales.AutoSize = True
        Me.rbpSales.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpSales.Location = New System.Drawing.Point(122, 3)
        Me.rbpSales.Name = StringTable.StringAt27866
        Me.rbpSales.Size = New System.Drawing.Size(47, 19)
        Me.rbpSales.TabIndex = 2
        Me.rbpSales.Text = StringTable.StringAt27867
        Me.rbpSales.UseVisualStyleBackColor = True
        '
        'PnlSaleDtl
        '
        Me.PnlSaleDtl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlSaleDtl.Controls.Add(Me.rsdbRtnAllows)
        Me.PnlSaleDtl.Controls.Add(Me.rsdbBuyCust)
        Me.PnlSaleDtl.Controls.Add(Me.rsdbSale)
        Me.PnlSaleDtl.Controls.Add(Me.rsdbType2)
        Me.PnlSaleDtl.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSaleDtl.Location = New System.Drawing.Point(184, 230)
        Me.PnlSaleDtl.Name = StringTable.StringAt27868
        Me.PnlSaleDtl.Size = New System.Drawing.Size(504, 27)
        Me.PnlSaleDtl.TabIndex = 15
        '
        'rsdbRtnAllows
        '
        Me.rsdbRtnAllows.AutoSize = True
        Me.rsdbRtnAllows.Checked = True
        Me.rsdbRtnAllows.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsdbRtnAllows.Location = New System.Drawing.Point(342, 4)
        Me.rsdbRtnAllows.Name = StringTable.StringAt27869
        Me.rsdbRtnAllows.Size = New System.Drawing.Size(115, 19)
        Me.rsdbRtnAllows.TabIndex = 4
        Me.rsdbRtnAllows.TabStop = True
        Me.rsdbRtnAllows.Text = StringTable.StringAt27870
        Me.rsdbRtnAllows.UseVisualStyleBackColor = True
        '
        'rsdbBuyCust
        '
        Me.rsdbBuyCust.AutoSize = True
        Me.rsdbBuyCust.Checked = True
        Me.rsdbBuyCust.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsdbBuyCust.Location = New System.Drawing.Point(242, 4)
        Me.rsdbBuyCust.Name = StringTable.BuyOptionName
        Me.rsdbBuyCust.Size = New System.Drawing.Size(94, 19)
        Me.rsdbBuyCust.TabIndex = 3
        Me.rsdbBuyCust.TabStop = True
        Me.rsdbBuyCust.Text = StringTable.ResourceString14261
        Me.rsdbBuyCust.UseVisualStyleBackColor = True
        '
        'rsdbSale
        '
        Me.rsdbSale.AutoSize = True
        Me.rsdbSale.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsdbSale.Location = New System.Drawing.Point(121, 4)
        Me.rsdbSale.Name = StringTable.SaleOptionName
        Me.rsdbSale.Size = New System.Drawing.Size(118, 19)
        Me.rsdbSale.TabIndex = 2
        Me.rsdbSale.Text = StringTable.ResourceString14260
        Me.rsdbSale.UseVisualStyleBackColor = True
        '
        'rsdbType2
        '
        Me.rsdbType2.AutoSize = True
        Me.rsdbType2.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rsdbType2.Location = New System.Drawing.Point(17, 4)
        Me.rsdbType2.Name = StringTable.TypeOptionName
        Me.rsdbType2.Size = New System.Drawing.Size(96, 19)
        Me.rsdbType2.TabIndex = 1
        Me.rsdbType2.Text = StringTable.ResourceString14259
        Me.rsdbType2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblDefValue)
        Me.Panel1.Controls.Add(Me.lblFldName2)
        Me.Panel1.Controls.Add(Me.TextBox0)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Location = New System.Drawing.Point(173, 331)
        Me.Panel1.Name = StringTable.StringAt27871
        Me.Panel1.Size = New System.Drawing.Size(392, 52)
        Me.Panel1.TabIndex = 12
        Me.Panel1.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = StringTable.OptionTitleName
        Me.Label6.Size = New System.Drawing.Size(390, 17)
        Me.Label6.TabIndex = 328
        Me.Label6.Text = StringTable.StringAt27872
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Visible = False
        '
        'lblDefValue
        '
        Me.lblDefValue.AutoSize = True
        Me.lblDefValue.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefValue.Location = New System.Drawing.Point(367, 27)
        Me.lblDefValue.Name = StringTable.CachedString500
        Me.lblDefValue.Size = New System.Drawing.Size(18, 15)
        Me.lblDefValue.TabIndex = 327
        Me.lblDefValue.Text = StringTable.MarkText
        '
        'lblFldName2
        '
        Me.lblFldName2.AutoSize = True
        Me.lblFldName2.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFldName2.Location = New System.Drawing.Point(263, 27)
        Me.lblFldName2.Name = StringTable.CachedString497
        Me.lblFldName2.Size = New System.Drawing.Size(34, 15)
        Me.lblFldName2.TabIndex = 326
        Me.lblFldName2.Text = StringTable.WidthText
        '
        'TextBox0
        '
        Me.TextBox0.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox0.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox0.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox0.AllowHelp = False
        Me.TextBox0.AllowsNegative = False
        Me.TextBox0.AllowsSpaces = True
        Me.TextBox0.AllowType = False
        Me.TextBox0.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox0.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox0.CharCase = False
        Me.TextBox0.conStr = Nothing
        Me.TextBox0.DecimalsPlaces = CType(2, Short)
        Me.TextBox0.EnableHelpButton = False
        Me.TextBox0.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox0.ForeColor = System.Drawing.Color.Black
        Me.TextBox0.HasParentCntrl = True
        Me.TextBox0.HelpFieldName = StringTable.BlankText
        Me.TextBox0.HelpImage = Nothing
        Me.TextBox0.HelpKeyField = StringTable.BlankText
        Me.TextBox0.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox0.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox0.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox0.Location = New System.Drawing.Point(298, 24)
        Me.TextBox0.MaxValue = 999999999999999.0R
        Me.TextBox0.MinValue = 0.0R
        Me.TextBox0.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox0.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox0.Name = StringTable.StringAt27873
        Me.TextBox0.OpenHelpUp = False
        Me.TextBox0.PinCode = False
        Me.TextBox0.Size = New System.Drawing.Size(68, 21)
        Me.TextBox0.TabIndex = 319
        Me.TextBox0.TableName = StringTable.BlankText
        Me.TextBox0.Text = StringTable.NumberText
        Me.TextBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(244, 27)
        Me.Label1.Name = StringTable.CachedString507
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 325
        Me.Label1.Text = StringTable.MarkText
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(134, 27)
        Me.Label2.Name = StringTable.RegExLabelName
        Me.Label2.Size = New System.Drawing.Size(40, 15)
        Me.Label2.TabIndex = 324
        Me.Label2.Text = StringTable.RegExText
        '
        'TextBox3
        '
        Me.TextBox3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox3.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox3.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox3.AllowHelp = False
        Me.TextBox3.AllowsNegative = False
        Me.TextBox3.AllowsSpaces = True
        Me.TextBox3.AllowType = False
        Me.TextBox3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.CharCase = False
        Me.TextBox3.conStr = Nothing
        Me.TextBox3.DecimalsPlaces = CType(2, Short)
        Me.TextBox3.EnableHelpButton = False
        Me.TextBox3.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.HasParentCntrl = True
        Me.TextBox3.HelpFieldName = StringTable.BlankText
        Me.TextBox3.HelpImage = Nothing
        Me.TextBox3.HelpKeyField = StringTable.BlankText
        Me.TextBox3.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox3.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox3.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(175, 24)
        Me.TextBox3.MaxValue = 999999999999999.0R
        Me.TextBox3.MinValue = 0.0R
        Me.TextBox3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox3.Name = StringTable.StringAt27874
        Me.TextBox3.OpenHelpUp = False
        Me.TextBox3.PinCode = False
        Me.TextBox3.Size = New System.Drawing.Size(68, 21)
        Me.TextBox3.TabIndex = 318
        Me.TextBox3.TableName = StringTable.BlankText
        Me.TextBox3.Text = StringTable.NumberText
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(115, 27)
        Me.Label3.Name = StringTable.CachedString400
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 323
        Me.Label3.Text = StringTable.MarkText
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 27)
        Me.Label4.Name = StringTable.CachedString399
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 322
        Me.Label4.Text = StringTable.RequiredText
        '
        'TextBox4
        '
        Me.TextBox4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox4.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox4.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox4.AllowHelp = False
        Me.TextBox4.AllowsNegative = False
        Me.TextBox4.AllowsSpaces = True
        Me.TextBox4.AllowType = False
        Me.TextBox4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox4.CharCase = False
        Me.TextBox4.conStr = Nothing
        Me.TextBox4.DecimalsPlaces = CType(2, Short)
        Me.TextBox4.EnableHelpButton = False
        Me.TextBox4.Font = New System.Drawing.Font(StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.HasParentCntrl = True
        Me.TextBox4.HelpFieldName = StringTable.BlankText
        Me.TextBox4.HelpImage = Nothing
        Me.TextBox4.HelpKeyField = StringTable.BlankText
        Me.TextBox4.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox4.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox4.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(46, 24)
        Me.TextBox4.MaxValue = 999999999999999.0R
        Me.TextBox4.MinValue = 0.0R
        Me.TextBox4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox4.Name = StringTable.StringAt27875
        Me.TextBox4.OpenHelpUp = False
        Me.TextBox4.PinCode = False
        Me.TextBox4.Size = New System.Drawing.Size(68, 21)
        Me.TextBox4.TabIndex = 317
        Me.TextBox4.TableName = StringTable.BlankText
        Me.TextBox4.Text = StringTable.NumberText
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlDGrdLst1
        '
        Me.PnlDGrdLst1.BtnPrnt = Me.BtnPrnt
        Me.PnlDGrdLst1.BtnQry = Me.BtnSearch
        Me.PnlDGrdLst1.Controls.Add(Me.TxtSearch)
        Me.PnlDGrdLst1.Controls.Add(Me.GrdLst)
        Me.PnlDGrdLst1.Controls.Add(Me.lblFltSearch)
        Me.PnlDGrdLst1.Controls.Add(Me.BtnEdtRec)
        Me.PnlDGrdLst1.Controls.Add(Me.BtnDelete)
        Me.PnlDGrdLst1.Controls.Add(Me.BtnPrnt)
        Me.PnlDGrdLst1.Controls.Add(Me.BtnSearch)
        Me.PnlDGrdLst1.Controls.Add(Me.BtnClear)
        Me.PnlDGrdLst1.Controls.Add(Me.BtnRefresh)
        Me.PnlDGrdLst1.DbFieldNames = Nothing
        Me.PnlDGrdLst1.DbPassword = StringTable.BlankText
        Me.PnlDGrdLst1.DbSourceFile = StringTable.StringAt19950
        Me.PnlDGrdLst1.DbSourceType = DbSrcTy.OTHERS
        Me.PnlDGrdLst1.DbTableName = StringTable.ListTableName
        Me.PnlDGrdLst1.DesignChngOn = False
        Me.PnlDGrdLst1.DGrdLst = Me.GrdLst
        Me.PnlDGrdLst1.Location = New System.Drawing.Point(7, 32)
        Me.PnlDGrdLst1.Name = StringTable.CachedString689
        Me.PnlDGrdLst1.SetDbFldToQry = False
        Me.PnlDGrdLst1.Size = New System.Drawing.Size(787, 485)
        Me.PnlDGrdLst1.TabIndex = 1
        Me.PnlDGrdLst1.TxtSearch = Me.TxtSearch
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(671, 441)
        Me.BtnClear.Name = StringTable.CachedString690
        Me.BtnClear.Size = New System.Drawing.Size(56, 40)
        Me.BtnClear.TabIndex = 7
        Me.BtnClear.Text = StringTable.CachedString691
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(613, 441)
        Me.BtnSearch.Name = StringTable.CachedString692
        Me.BtnSearch.Size = New System.Drawing.Size(56, 40)
        Me.BtnSearch.TabIndex = 6
        Me.BtnSearch.Text = StringTable.CachedString693
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(5, 458)
        Me.TxtSearch.Name = StringTable.GetString830
        Me.TxtSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'GrdLst
        '
        Me.GrdLst.AllowUserToAddRows = False
        Me.GrdLst.AllowUserToResizeRows = False
        Me.GrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.GrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.CheckColumn1, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15})
        Me.GrdLst.Location = New System.Drawing.Point(2, 3)
        Me.GrdLst.MultiSelect = False
        Me.GrdLst.Name = StringTable.CachedString698
        Me.GrdLst.RowHeadersWidth = 10
        Me.GrdLst.RowTemplate.Height = 18
        Me.GrdLst.Size = New System.Drawing.Size(783, 435)
        Me.GrdLst.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.DataPropertyName = StringTable.TagColumnKey
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = StringTable.StringAt6579
        Me.Column1.Name = StringTable.TagColumnName
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 300
        '
        'Column2
        '
        Me.Column2.DataPropertyName = StringTable.TypeColumnKey
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = StringTable.LookupString17100
        Me.Column2.Name = StringTable.LookupString15285
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.DataPropertyName = StringTable.CachedString767
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = StringTable.OrderText
        Me.Column3.Name = StringTable.CachedString769
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 150
        '
        'Column4
        '
        Me.Column4.DataPropertyName = StringTable.InternalColumnKey
        Me.Column4.HeaderText = StringTable.ModeText
        Me.Column4.Name = StringTable.LookupString15247
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.DataPropertyName = StringTable.StringAt7211
        Me.Column5.HeaderText = StringTable.FieldsText
        Me.Column5.Name = StringTable.FieldsColumnName
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.DataPropertyName = StringTable.DisplayColumnKey
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.HeaderText = StringTable.StringAt6590
        Me.Column6.Name = StringTable.DisplayColumnName
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.DataPropertyName = StringTable.KeyColumnKey
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column7.HeaderText = StringTable.KeyColumnHeader
        Me.Column7.Name = StringTable.CachedString773
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 50
        '
        'Column8
        '
        Me.Column8.DataPropertyName = StringTable.FilterColumnKey
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column8.HeaderText = StringTable.FilterColumnHeader
        Me.Column8.Name = StringTable.FilterColumnName
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        '
        'Column9
        '
        Me.Column9.DataPropertyName = StringTable.DbColumnKey
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column9.HeaderText = StringTable.StringAt6692
        Me.Column9.Name = StringTable.CachedString774
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        '
        'CheckColumn1
        '
        Me.CheckColumn1.DataPropertyName = StringTable.LazyString2231
        Me.CheckColumn1.HeaderText = StringTable.LazyString2231
        Me.CheckColumn1.Name = StringTable.StringAt6430
        Me.CheckColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CheckColumn1.Visible = False
        Me.CheckColumn1.Width = 40
        '
        'Column10
        '
        Me.Column10.DataPropertyName = StringTable.DisplayTextKey
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column10.HeaderText = StringTable.DisplayTextKey
        Me.Column10.Name = StringTable.StringAt27876
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        '
        'Column11
        '
        Me.Column11.DataPropertyName = StringTable.StringAt27877
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column11.HeaderText = StringTable.StringAt27877
        Me.Column11.Name = StringTable.StringAt27878
        Me.Column11.ReadOnly = True
        Me.Column11.Visible = False
        '
        'Column12
        '
        Me.Column12.DataPropertyName = StringTable.StringAt27879
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column12.HeaderText = StringTable.CachedString26328
        Me.Column12.Name = StringTable.StringAt27880
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        '
        'Column13
        '
        Me.Column13.DataPropertyName = StringTable.StringAt27881
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column13.HeaderText = StringTable.StringAt27881
        Me.Column13.Name = StringTable.StringAt27882
        Me.Column13.ReadOnly = True
        Me.Column13.Visible = False
        '
        'Column14
        '
        Me.Column14.DataPropertyName = StringTable.CachedText1395
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column14.HeaderText = StringTable.CachedText1395
        Me.Column14.Name = StringTable.StringAt27883
        Me.Column14.ReadOnly = True
        Me.Column14.Visible = False
        '
        'Column15
        '
        Me.Column15.DataPropertyName = StringTable.CachedString14909
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column15.HeaderText = StringTable.StringAt27884
        Me.Column15.Name = StringTable.StringAt27885
        Me.Column15.ReadOnly = True
        Me.Column15.Visible = False
        '
        'lblFltSearch
        '
        Me.lblFltSearch.AutoSize = True
        Me.lblFltSearch.Location = New System.Drawing.Point(5, 441)
        Me.lblFltSearch.Name = StringTable.GetString831
        Me.lblFltSearch.Size = New System.Drawing.Size(41, 13)
        Me.lblFltSearch.TabIndex = 1
        Me.lblFltSearch.Text = StringTable.GetString832
        '
        'BtnEdtRec
        '
        Me.BtnEdtRec.Location = New System.Drawing.Point(433, 441)
        Me.BtnEdtRec.Name = StringTable.GetString901
        Me.BtnEdtRec.Size = New System.Drawing.Size(56, 40)
        Me.BtnEdtRec.TabIndex = 3
        Me.BtnEdtRec.Text = StringTable.GetString902
        '
        'BtnDelete
        '
        Me.BtnDelete.Location = New System.Drawing.Point(491, 441)
        Me.BtnDelete.Name = StringTable.GetString905
        Me.BtnDelete.Size = New System.Drawing.Size(56, 40)
        Me.BtnDelete.TabIndex = 4
        Me.BtnDelete.Text = StringTable.GetString906
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Location = New System.Drawing.Point(549, 441)
        Me.BtnPrnt.Name = StringTable.GetString899
        Me.BtnPrnt.Size = New System.Drawing.Size(62, 40)
        Me.BtnPrnt.TabIndex = 5
        Me.BtnPrnt.Text = StringTable.GetString900
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Location = New System.Drawing.Point(729, 441)
        Me.BtnRefresh.Name = StringTable.StringAt6549
        Me.BtnRefresh.Size = New System.Drawing.Size(56, 40)
        Me.BtnRefresh.TabIndex = 8
        Me.BtnRefresh.Text = StringTable.StringAt6550
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(249, 297)
        Me.Label15.Name = StringTable.PairLabelName
        Me.Label15.Size = New System.Drawing.Size(68, 15)
        Me.Label15.TabIndex = 333
        Me.Label15.Text = StringTable.StringEntry11068
        '
        'TextBox1
        '
        Me.TextBox1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox1.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox1.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox1.AllowHelp = False
        Me.TextBox1.AllowsNegative = False
        Me.TextBox1.AllowsSpaces = True
        Me.TextBox1.AllowType = False
        Me.TextBox1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.CharCase = False
        Me.TextBox1.conStr = Nothing
        Me.TextBox1.DecimalsPlaces = CType(2, Short)
        Me.TextBox1.EnableHelpButton = False
        Me.TextBox1.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.HasParentCntrl = True
        Me.TextBox1.HelpFieldName = StringTable.BlankText
        Me.TextBox1.HelpImage = Nothing
        Me.TextBox1.HelpKeyField = StringTable.BlankText
        Me.TextBox1.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox1.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox1.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(326, 294)
        Me.TextBox1.MaxLength = 10
        Me.TextBox1.MaxValue = 999999999999999.0R
        Me.TextBox1.MinValue = 0.0R
        Me.TextBox1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox1.Name = StringTable.PairBoxName
        Me.TextBox1.OpenHelpUp = False
        Me.TextBox1.PinCode = False
        Me.TextBox1.Size = New System.Drawing.Size(52, 21)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.TableName = StringTable.BlankText
        Me.TextBox1.Text = StringTable.NumberText
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(92, 297)
        Me.Label16.Name = StringTable.BalanceLabelName
        Me.Label16.Size = New System.Drawing.Size(89, 15)
        Me.Label16.TabIndex = 332
        Me.Label16.Text = StringTable.CachedText6179
        '
        'TextBox2
        '
        Me.TextBox2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox2.ActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox2.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox2.AllowHelp = False
        Me.TextBox2.AllowsNegative = False
        Me.TextBox2.AllowsSpaces = True
        Me.TextBox2.AllowType = False
        Me.TextBox2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.CharCase = False
        Me.TextBox2.conStr = Nothing
        Me.TextBox2.DecimalsPlaces = CType(2, Short)
        Me.TextBox2.EnableHelpButton = False
        Me.TextBox2.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.HasParentCntrl = True
        Me.TextBox2.HelpFieldName = StringTable.BlankText
        Me.TextBox2.HelpImage = Nothing
        Me.TextBox2.HelpKeyField = StringTable.BlankText
        Me.TextBox2.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox2.InActiveFont = New System.Drawing.Font(StringTable.AltFontName(), 9.0!)
        Me.TextBox2.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(183, 294)
        Me.TextBox2.MaxLength = 10
        Me.TextBox2.MaxValue = 999999999999999.0R
        Me.TextBox2.MinValue = 0.0R
        Me.TextBox2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int
        Me.TextBox2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.INT01
        Me.TextBox2.Name = StringTable.BalanceBoxName
        Me.TextBox2.OpenHelpUp = False
        Me.TextBox2.PinCode = False
        Me.TextBox2.Size = New System.Drawing.Size(52, 21)
        Me.TextBox2.TabIndex = 17
        Me.TextBox2.TableName = StringTable.BlankText
        Me.TextBox2.Text = StringTable.NumberText
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.PnlEntry1)
        Me.Controls.Add(Me.PnlDGrdLst1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.StringAt27886
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntry1.ResumeLayout(False)
        Me.PnlEntry1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PnlPrchDtl.ResumeLayout(False)
        Me.PnlPrchDtl.PerformLayout()
        Me.PnlSaleDtl.ResumeLayout(False)
        Me.PnlSaleDtl.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlDGrdLst1.ResumeLayout(False)
        Me.PnlDGrdLst1.PerformLayout()
        CType(Me.GrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
