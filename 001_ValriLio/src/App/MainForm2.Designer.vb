Imports Localization

Namespace App
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm2))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.btn_Back_Main = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.cbo_search = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbo_search2 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnShow = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lblSearch2 = New System.Windows.Forms.Label()
        Me.lblSearch1 = New System.Windows.Forms.Label()
        Me.lblSearch0 = New System.Windows.Forms.Label()
        Me.my_Search2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.SB_B_1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label75x = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.my_Search1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SB_B_6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Panel()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.SB_B_7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SB_B_8 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Button3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.mybtnPR = New System.Windows.Forms.ComboBox()
        Me.Button4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SB_B_9 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.myT9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.cboR4 = New System.Windows.Forms.ComboBox()
        Me.Mydate12 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.myT2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mydate8 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cmbTRPT = New System.Windows.Forms.ComboBox()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.myT10 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.myT11 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Mydate4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Mydate5 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cbo_srnochk3 = New System.Windows.Forms.ComboBox()
        Me.cbo_srnochk4 = New System.Windows.Forms.ComboBox()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.myT12 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mydate14 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cboR5 = New System.Windows.Forms.ComboBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.cboR7 = New System.Windows.Forms.ComboBox()
        Me.myT13 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Mydate15 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.btn_REFRESH1 = New System.Windows.Forms.ProgressBar()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.cbo_AUTOREF = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.SB_B_10 = New myGTOOL.Tools.MyButton()
        Me.Button1 = New myGTOOL.Tools.MyButton()
        Me.dbgrid_menu = New myGTOOL.Tools.MyButton()
        Me.DBGrid = New myGTOOL.Tools.MyButton()
        Me.Label85x = New System.Windows.Forms.Button()
        Me.cboR6 = New System.Windows.Forms.ComboBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.chkscrollerminus = New System.Windows.Forms.CheckBox()
        Me.btn_Save_col = New System.Windows.Forms.Button()
        Me.dbgrid1 = New System.Windows.Forms.DataGridView()
        Me.dbgrid0 = New System.Windows.Forms.DataGridView()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.mybtnSR = New myGTOOL.Tools.MyButton()
        Me.my_pc = New myGTOOL.Tools.MyTextbox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.mybtnBINV = New myGTOOL.Tools.MyButton()
        Me.SB_B_39 = New myGTOOL.Tools.MyButton()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label123 = New myGTOOL.Tools.MyButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.mybtnACD = New System.Windows.Forms.Label()
        Me.Panel73.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Label118.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel98.SuspendLayout()
        CType(Me.dbgrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbgrid0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.Color.White
        Me.Panel73.Controls.Add(Me.btn_Back_Main)
        Me.Panel73.Controls.Add(Me.btnClear)
        Me.Panel73.Controls.Add(Me.Label95)
        Me.Panel73.Controls.Add(Me.Panel76)
        Me.Panel73.Controls.Add(Me.Panel15)
        Me.Panel73.Location = New System.Drawing.Point(1, 1)
        Me.Panel73.Name = StringTable.GetCachedString9550()
        Me.Panel73.Size = New System.Drawing.Size(797, 512)
        Me.Panel73.TabIndex = 446
        '
        'btn_Back_Main
        '
        Me.btn_Back_Main.BackColor = System.Drawing.Color.White
        Me.btn_Back_Main.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Back_Main.FlatAppearance.BorderSize = 0
        Me.btn_Back_Main.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Back_Main.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Back_Main.ForeColor = System.Drawing.Color.Red
        Me.btn_Back_Main.Location = New System.Drawing.Point(769, 4)
        Me.btn_Back_Main.Name = StringTable.DecodedText3049()
        Me.btn_Back_Main.Size = New System.Drawing.Size(25, 22)
        Me.btn_Back_Main.TabIndex = 505
        Me.btn_Back_Main.TabStop = False
        Me.btn_Back_Main.Text = StringTable.CloseButtonText()
        Me.btn_Back_Main.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.White
        Me.btnClear.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClear.FlatAppearance.BorderSize = 0
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Red
        Me.btnClear.Location = New System.Drawing.Point(8, 4)
        Me.btnClear.Name = StringTable.GetString9184()
        Me.btnClear.Size = New System.Drawing.Size(25, 22)
        Me.btnClear.TabIndex = 506
        Me.btnClear.TabStop = False
        Me.btnClear.Text = StringTable.CachedText1480()
        Me.btnClear.UseVisualStyleBackColor = False
        Me.btnClear.Visible = False
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label95.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Maroon
        Me.Label95.Location = New System.Drawing.Point(1, 0)
        Me.Label95.Name = StringTable.CachedString606()
        Me.Label95.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label95.Size = New System.Drawing.Size(796, 32)
        Me.Label95.TabIndex = 22
        Me.Label95.Text = StringTable.GetCachedString9551()
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.White
        Me.Panel76.Controls.Add(Me.cbo_search)
        Me.Panel76.Controls.Add(Me.Label22)
        Me.Panel76.Controls.Add(Me.cbo_search2)
        Me.Panel76.Controls.Add(Me.Label23)
        Me.Panel76.Controls.Add(Me.btnShow)
        Me.Panel76.Location = New System.Drawing.Point(0, 33)
        Me.Panel76.Name = StringTable.GetCachedString9552()
        Me.Panel76.Size = New System.Drawing.Size(797, 42)
        Me.Panel76.TabIndex = 450
        '
        'cbo_search
        '
        Me.cbo_search.BackColor = System.Drawing.Color.SeaShell
        Me.cbo_search.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_search.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_search.ForeColor = System.Drawing.Color.Maroon
        Me.cbo_search.FormattingEnabled = True
        Me.cbo_search.Items.AddRange(New Object() {StringTable.CachedString539(), StringTable.DecodedText3239(), StringTable.CachedString561(), StringTable.GetString849(), StringTable.GetString5076(), StringTable.GetText3501(), StringTable.GetCachedString9553()})
        Me.cbo_search.Location = New System.Drawing.Point(344, 9)
        Me.cbo_search.Name = StringTable.GetString9263()
        Me.cbo_search.Size = New System.Drawing.Size(121, 23)
        Me.cbo_search.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(249, 13)
        Me.Label22.Name = StringTable.Label22NameText()
        Me.Label22.Size = New System.Drawing.Size(90, 14)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = StringTable.GetString9264()
        '
        'cbo_search2
        '
        Me.cbo_search2.BackColor = System.Drawing.Color.SeaShell
        Me.cbo_search2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_search2.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_search2.ForeColor = System.Drawing.Color.Maroon
        Me.cbo_search2.FormattingEnabled = True
        Me.cbo_search2.Items.AddRange(New Object() {StringTable.CachedString539(), StringTable.GetString871(), StringTable.GetString872(), StringTable.GetString873(), StringTable.GetString874(), StringTable.GetString875(), StringTable.GetString876(), StringTable.GetString877(), StringTable.GetString878(), StringTable.GetString879(), StringTable.GetString880(), StringTable.GetString881(), StringTable.GetString882(), StringTable.GetString4017()})
        Me.cbo_search2.Location = New System.Drawing.Point(560, 9)
        Me.cbo_search2.Name = StringTable.GetCachedString9554()
        Me.cbo_search2.Size = New System.Drawing.Size(121, 23)
        Me.cbo_search2.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(471, 13)
        Me.Label23.Name = StringTable.GetCachedString9555()
        Me.Label23.Size = New System.Drawing.Size(86, 14)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = StringTable.GetCachedString9556()
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.MintCream
        Me.btnShow.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.Location = New System.Drawing.Point(685, 7)
        Me.btnShow.Name = StringTable.CachedString695()
        Me.btnShow.Size = New System.Drawing.Size(100, 27)
        Me.btnShow.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btnShow.TabIndex = 3
        Me.btnShow.Text = StringTable.DecodedText3181()
        Me.btnShow.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.lblSearch2)
        Me.Panel15.Controls.Add(Me.lblSearch1)
        Me.Panel15.Controls.Add(Me.lblSearch0)
        Me.Panel15.Controls.Add(Me.my_Search2)
        Me.Panel15.Controls.Add(Me.Label121)
        Me.Panel15.Controls.Add(Me.SB_B_1)
        Me.Panel15.Controls.Add(Me.Label75x)
        Me.Panel15.Controls.Add(Me.my_Search1)
        Me.Panel15.Controls.Add(Me.SB_B_6)
        Me.Panel15.Controls.Add(Me.Label126)
        Me.Panel15.Controls.Add(Me.Label118)
        Me.Panel15.Controls.Add(Me.Panel47)
        Me.Panel15.Controls.Add(Me.Panel63)
        Me.Panel15.Location = New System.Drawing.Point(0, 73)
        Me.Panel15.Name = StringTable.GetCachedString9557()
        Me.Panel15.Size = New System.Drawing.Size(797, 439)
        Me.Panel15.TabIndex = 0
        Me.Panel15.Visible = False
        '
        'lblSearch2
        '
        Me.lblSearch2.AutoSize = True
        Me.lblSearch2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSearch2.Location = New System.Drawing.Point(618, 9)
        Me.lblSearch2.Name = StringTable.lblSearch2NameText()
        Me.lblSearch2.Size = New System.Drawing.Size(38, 14)
        Me.lblSearch2.TabIndex = 851
        Me.lblSearch2.Text = StringTable.lblSearch2CaptionText()
        '
        'lblSearch1
        '
        Me.lblSearch1.AutoSize = True
        Me.lblSearch1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSearch1.Location = New System.Drawing.Point(448, 9)
        Me.lblSearch1.Name = StringTable.lblSearch1NameText()
        Me.lblSearch1.Size = New System.Drawing.Size(37, 14)
        Me.lblSearch1.TabIndex = 850
        Me.lblSearch1.Text = StringTable.lblSearch1CaptionText()
        '
        'lblSearch0
        '
        Me.lblSearch0.AutoSize = True
        Me.lblSearch0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSearch0.Location = New System.Drawing.Point(8, 9)
        Me.lblSearch0.Name = StringTable.GetString831()
        Me.lblSearch0.Size = New System.Drawing.Size(93, 14)
        Me.lblSearch0.TabIndex = 4
        Me.lblSearch0.Text = StringTable.GetString9265()
        '
        'my_Search2
        '
        Me.my_Search2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.my_Search2.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.my_Search2.ActiveForeColor = System.Drawing.Color.Black
        Me.my_Search2.AllowHelp = False
        Me.my_Search2.AllowsNegative = False
        Me.my_Search2.AllowsSpaces = True
        Me.my_Search2.AllowType = False
        Me.my_Search2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.my_Search2.BackColor = System.Drawing.Color.LightYellow
        Me.my_Search2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.my_Search2.CharCase = True
        Me.my_Search2.conStr = Nothing
        Me.my_Search2.DecimalsPlaces = CType(0, Short)
        Me.my_Search2.Enabled = False
        Me.my_Search2.EnableHelpButton = False
        Me.my_Search2.ForeColor = System.Drawing.Color.Black
        Me.my_Search2.HasParentCntrl = True
        Me.my_Search2.HelpFieldName = StringTable.HelpFieldText()
        Me.my_Search2.HelpImage = Nothing
        Me.my_Search2.HelpKeyField = StringTable.HelpFieldText()
        Me.my_Search2.InActiveBackColor = System.Drawing.Color.White
        Me.my_Search2.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.my_Search2.InActiveForeColor = System.Drawing.Color.Black
        Me.my_Search2.Location = New System.Drawing.Point(618, 28)
        Me.my_Search2.MaxValue = 999999999999999.0R
        Me.my_Search2.MinValue = 0.0R
        Me.my_Search2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.my_Search2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.my_Search2.Name = StringTable.GetString9266()
        Me.my_Search2.OpenHelpUp = False
        Me.my_Search2.PinCode = False
        Me.my_Search2.Size = New System.Drawing.Size(164, 20)
        Me.my_Search2.TabIndex = 849
        Me.my_Search2.TableName = StringTable.HelpFieldText()
        Me.my_Search2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.LightYellow
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label121.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(157, 83)
        Me.Label121.Name = StringTable.GetCachedString9558()
        Me.Label121.Size = New System.Drawing.Size(482, 29)
        Me.Label121.TabIndex = 776
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_B_1
        '
        Me.SB_B_1.BackColor = System.Drawing.Color.White
        Me.SB_B_1.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_1.Location = New System.Drawing.Point(45, 348)
        Me.SB_B_1.Name = StringTable.GetCachedString9559()
        Me.SB_B_1.Size = New System.Drawing.Size(84, 56)
        Me.SB_B_1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.SB_B_1.TabIndex = 21
        Me.SB_B_1.Text = StringTable.GetText3590()
        Me.SB_B_1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SB_B_1.UseVisualStyleBackColor = False
        '
        'Label75x
        '
        Me.Label75x.BackColor = System.Drawing.Color.Honeydew
        Me.Label75x.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75x.Image = CType(resources.GetObject(StringTable.GetText3600()), System.Drawing.Image)
        Me.Label75x.Location = New System.Drawing.Point(668, 350)
        Me.Label75x.Name = StringTable.GetText3601()
        Me.Label75x.Size = New System.Drawing.Size(84, 56)
        Me.Label75x.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.Label75x.TabIndex = 20
        Me.Label75x.Text = StringTable.GetText3593()
        Me.Label75x.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Label75x.UseVisualStyleBackColor = False
        '
        'my_Search1
        '
        Me.my_Search1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.my_Search1.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.my_Search1.ActiveForeColor = System.Drawing.Color.Black
        Me.my_Search1.AllowHelp = False
        Me.my_Search1.AllowsNegative = False
        Me.my_Search1.AllowsSpaces = True
        Me.my_Search1.AllowType = False
        Me.my_Search1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.my_Search1.BackColor = System.Drawing.Color.LightYellow
        Me.my_Search1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.my_Search1.CharCase = True
        Me.my_Search1.conStr = Nothing
        Me.my_Search1.DecimalsPlaces = CType(0, Short)
        Me.my_Search1.Enabled = False
        Me.my_Search1.EnableHelpButton = False
        Me.my_Search1.ForeColor = System.Drawing.Color.Black
        Me.my_Search1.HasParentCntrl = True
        Me.my_Search1.HelpFieldName = StringTable.HelpFieldText()
        Me.my_Search1.HelpImage = Nothing
        Me.my_Search1.HelpKeyField = StringTable.HelpFieldText()
        Me.my_Search1.InActiveBackColor = System.Drawing.Color.White
        Me.my_Search1.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.my_Search1.InActiveForeColor = System.Drawing.Color.Black
        Me.my_Search1.Location = New System.Drawing.Point(448, 28)
        Me.my_Search1.MaxValue = 999999999999999.0R
        Me.my_Search1.MinValue = 0.0R
        Me.my_Search1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.my_Search1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.my_Search1.Name = StringTable.GetString9268()
        Me.my_Search1.OpenHelpUp = False
        Me.my_Search1.PinCode = False
        Me.my_Search1.Size = New System.Drawing.Size(164, 20)
        Me.my_Search1.TabIndex = 2
        Me.my_Search1.TableName = StringTable.HelpFieldText()
        Me.my_Search1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SB_B_6
        '
        Me.SB_B_6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SB_B_6.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_6.ActiveForeColor = System.Drawing.Color.Black
        Me.SB_B_6.AllowHelp = False
        Me.SB_B_6.AllowsNegative = False
        Me.SB_B_6.AllowsSpaces = True
        Me.SB_B_6.AllowType = False
        Me.SB_B_6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.SB_B_6.BackColor = System.Drawing.Color.LightYellow
        Me.SB_B_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SB_B_6.CharCase = True
        Me.SB_B_6.conStr = Nothing
        Me.SB_B_6.DecimalsPlaces = CType(0, Short)
        Me.SB_B_6.Enabled = False
        Me.SB_B_6.EnableHelpButton = False
        Me.SB_B_6.ForeColor = System.Drawing.Color.Black
        Me.SB_B_6.HasParentCntrl = True
        Me.SB_B_6.HelpFieldName = StringTable.HelpFieldText()
        Me.SB_B_6.HelpImage = Nothing
        Me.SB_B_6.HelpKeyField = StringTable.HelpFieldText()
        Me.SB_B_6.InActiveBackColor = System.Drawing.Color.White
        Me.SB_B_6.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.SB_B_6.InActiveForeColor = System.Drawing.Color.Black
        Me.SB_B_6.Location = New System.Drawing.Point(8, 28)
        Me.SB_B_6.MaxValue = 999999999999999.0R
        Me.SB_B_6.MinValue = 0.0R
        Me.SB_B_6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.SB_B_6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.SB_B_6.Name = StringTable.GetString9267()
        Me.SB_B_6.OpenHelpUp = False
        Me.SB_B_6.PinCode = False
        Me.SB_B_6.Size = New System.Drawing.Size(434, 20)
        Me.SB_B_6.TabIndex = 1
        Me.SB_B_6.TableName = StringTable.HelpFieldText()
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label126.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(1, 1)
        Me.Label126.Name = StringTable.Label126NameText()
        Me.Label126.Size = New System.Drawing.Size(795, 64)
        Me.Label126.TabIndex = 454
        '
        'Label118
        '
        Me.Label118.Controls.Add(Me.Panel119)
        Me.Label118.Controls.Add(Me.myT9)
        Me.Label118.Controls.Add(Me.Label125)
        Me.Label118.Controls.Add(Me.Label127)
        Me.Label118.Controls.Add(Me.Label128)
        Me.Label118.Controls.Add(Me.Label129)
        Me.Label118.Controls.Add(Me.Label130)
        Me.Label118.Controls.Add(Me.Label131)
        Me.Label118.Controls.Add(Me.cboR4)
        Me.Label118.Controls.Add(Me.Mydate12)
        Me.Label118.Location = New System.Drawing.Point(157, 113)
        Me.Label118.Name = StringTable.GetCachedString9560()
        Me.Label118.Size = New System.Drawing.Size(481, 286)
        Me.Label118.TabIndex = 844
        Me.Label118.Visible = False
        '
        'Panel119
        '
        Me.Panel119.Controls.Add(Me.SB_B_7)
        Me.Panel119.Controls.Add(Me.SB_B_8)
        Me.Panel119.Controls.Add(Me.Button3)
        Me.Panel119.Controls.Add(Me.ComboBox2)
        Me.Panel119.Controls.Add(Me.Label119)
        Me.Panel119.Controls.Add(Me.mybtnPR)
        Me.Panel119.Controls.Add(Me.Button4)
        Me.Panel119.Controls.Add(Me.SB_B_9)
        Me.Panel119.Location = New System.Drawing.Point(30, 47)
        Me.Panel119.Name = StringTable.GetCachedString9561()
        Me.Panel119.Size = New System.Drawing.Size(425, 67)
        Me.Panel119.TabIndex = 597
        '
        'SB_B_7
        '
        Me.SB_B_7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SB_B_7.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_7.ActiveForeColor = System.Drawing.Color.Black
        Me.SB_B_7.AllowHelp = False
        Me.SB_B_7.AllowsNegative = False
        Me.SB_B_7.AllowsSpaces = True
        Me.SB_B_7.AllowType = False
        Me.SB_B_7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.SB_B_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SB_B_7.CharCase = True
        Me.SB_B_7.conStr = Nothing
        Me.SB_B_7.DecimalsPlaces = CType(0, Short)
        Me.SB_B_7.Enabled = False
        Me.SB_B_7.EnableHelpButton = False
        Me.SB_B_7.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_7.ForeColor = System.Drawing.Color.Black
        Me.SB_B_7.HasParentCntrl = True
        Me.SB_B_7.HelpFieldName = StringTable.HelpFieldText()
        Me.SB_B_7.HelpImage = Nothing
        Me.SB_B_7.HelpKeyField = StringTable.HelpFieldText()
        Me.SB_B_7.InActiveBackColor = System.Drawing.Color.White
        Me.SB_B_7.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.SB_B_7.InActiveForeColor = System.Drawing.Color.Black
        Me.SB_B_7.Location = New System.Drawing.Point(292, 37)
        Me.SB_B_7.MaxValue = 999999999999999.0R
        Me.SB_B_7.MinValue = 0.0R
        Me.SB_B_7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.SB_B_7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.SB_B_7.Name = StringTable.GetCachedString9562()
        Me.SB_B_7.OpenHelpUp = False
        Me.SB_B_7.PinCode = False
        Me.SB_B_7.Size = New System.Drawing.Size(118, 20)
        Me.SB_B_7.TabIndex = 595
        Me.SB_B_7.TableName = StringTable.HelpFieldText()
        '
        'SB_B_8
        '
        Me.SB_B_8.ActiveBackColor = System.Drawing.Color.Yellow
        Me.SB_B_8.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_8.ActiveForeColor = System.Drawing.Color.Red
        Me.SB_B_8.AllowBlank = True
        Me.SB_B_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SB_B_8.CalOnUp = False
        Me.SB_B_8.calVisible = False
        Me.SB_B_8.Enabled = False
        Me.SB_B_8.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_8.ForeColor = System.Drawing.Color.Black
        Me.SB_B_8.InActiveBackColor = System.Drawing.Color.White
        Me.SB_B_8.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.SB_B_8.InActiveForeColor = System.Drawing.Color.Black
        Me.SB_B_8.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.SB_B_8.Location = New System.Drawing.Point(201, 37)
        Me.SB_B_8.Mask = StringTable.DateMaskText()
        Me.SB_B_8.MaxDate = New Date(CType(0, Long))
        Me.SB_B_8.MinDate = New Date(CType(0, Long))
        Me.SB_B_8.Name = StringTable.GetCachedString9563()
        Me.SB_B_8.ShowCalButton = True
        Me.SB_B_8.Size = New System.Drawing.Size(73, 20)
        Me.SB_B_8.TabIndex = 594
        Me.SB_B_8.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.SB_B_8.ToolTipText = StringTable.DateToolTipText()
        Me.SB_B_8.ValidatingType = GetType(Date)
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Button3.FormattingEnabled = True
        Me.Button3.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9564(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.Button3.Location = New System.Drawing.Point(81, 36)
        Me.Button3.Name = StringTable.GetCachedString9565()
        Me.Button3.Size = New System.Drawing.Size(85, 22)
        Me.Button3.TabIndex = 593
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoSize = True
        Me.ComboBox2.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.Location = New System.Drawing.Point(7, 40)
        Me.ComboBox2.Name = StringTable.ComboBox2NameText()
        Me.ComboBox2.Size = New System.Drawing.Size(60, 15)
        Me.ComboBox2.TabIndex = 596
        Me.ComboBox2.Text = StringTable.GetCachedString9566()
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(7, 12)
        Me.Label119.Name = StringTable.GetString913()
        Me.Label119.Size = New System.Drawing.Size(51, 15)
        Me.Label119.TabIndex = 88
        Me.Label119.Text = StringTable.GetCachedString9567()
        '
        'mybtnPR
        '
        Me.mybtnPR.BackColor = System.Drawing.Color.White
        Me.mybtnPR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mybtnPR.FormattingEnabled = True
        Me.mybtnPR.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9564(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.mybtnPR.Location = New System.Drawing.Point(81, 8)
        Me.mybtnPR.Name = StringTable.GetCachedString9568()
        Me.mybtnPR.Size = New System.Drawing.Size(85, 22)
        Me.mybtnPR.TabIndex = 4
        '
        'Button4
        '
        Me.Button4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Button4.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ActiveForeColor = System.Drawing.Color.Black
        Me.Button4.AllowHelp = False
        Me.Button4.AllowsNegative = False
        Me.Button4.AllowsSpaces = True
        Me.Button4.AllowType = False
        Me.Button4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.Button4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Button4.CharCase = True
        Me.Button4.conStr = Nothing
        Me.Button4.DecimalsPlaces = CType(0, Short)
        Me.Button4.Enabled = False
        Me.Button4.EnableHelpButton = False
        Me.Button4.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.HasParentCntrl = True
        Me.Button4.HelpFieldName = StringTable.HelpFieldText()
        Me.Button4.HelpImage = Nothing
        Me.Button4.HelpKeyField = StringTable.HelpFieldText()
        Me.Button4.InActiveBackColor = System.Drawing.Color.White
        Me.Button4.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.Button4.InActiveForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(292, 9)
        Me.Button4.MaxValue = 999999999999999.0R
        Me.Button4.MinValue = 0.0R
        Me.Button4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.Button4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.Button4.Name = StringTable.GetCachedString9569()
        Me.Button4.OpenHelpUp = False
        Me.Button4.PinCode = False
        Me.Button4.Size = New System.Drawing.Size(118, 20)
        Me.Button4.TabIndex = 6
        Me.Button4.TableName = StringTable.HelpFieldText()
        '
        'SB_B_9
        '
        Me.SB_B_9.ActiveBackColor = System.Drawing.Color.Yellow
        Me.SB_B_9.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_9.ActiveForeColor = System.Drawing.Color.Red
        Me.SB_B_9.AllowBlank = True
        Me.SB_B_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SB_B_9.CalOnUp = False
        Me.SB_B_9.calVisible = False
        Me.SB_B_9.Enabled = False
        Me.SB_B_9.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_9.ForeColor = System.Drawing.Color.Black
        Me.SB_B_9.InActiveBackColor = System.Drawing.Color.White
        Me.SB_B_9.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.SB_B_9.InActiveForeColor = System.Drawing.Color.Black
        Me.SB_B_9.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.SB_B_9.Location = New System.Drawing.Point(201, 9)
        Me.SB_B_9.Mask = StringTable.DateMaskText()
        Me.SB_B_9.MaxDate = New Date(CType(0, Long))
        Me.SB_B_9.MinDate = New Date(CType(0, Long))
        Me.SB_B_9.Name = StringTable.GetCachedString9570()
        Me.SB_B_9.ShowCalButton = True
        Me.SB_B_9.Size = New System.Drawing.Size(73, 20)
        Me.SB_B_9.TabIndex = 5
        Me.SB_B_9.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.SB_B_9.ToolTipText = StringTable.DateToolTipText()
        Me.SB_B_9.ValidatingType = GetType(Date)
        '
        'myT9
        '
        Me.myT9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.myT9.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT9.ActiveForeColor = System.Drawing.Color.Black
        Me.myT9.AllowHelp = False
        Me.myT9.AllowsNegative = False
        Me.myT9.AllowsSpaces = True
        Me.myT9.AllowType = False
        Me.myT9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.myT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.myT9.CharCase = True
        Me.myT9.conStr = Nothing
        Me.myT9.DecimalsPlaces = CType(0, Short)
        Me.myT9.Enabled = False
        Me.myT9.EnableHelpButton = False
        Me.myT9.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT9.ForeColor = System.Drawing.Color.Black
        Me.myT9.HasParentCntrl = True
        Me.myT9.HelpFieldName = StringTable.HelpFieldText()
        Me.myT9.HelpImage = Nothing
        Me.myT9.HelpKeyField = StringTable.HelpFieldText()
        Me.myT9.InActiveBackColor = System.Drawing.Color.White
        Me.myT9.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.myT9.InActiveForeColor = System.Drawing.Color.Black
        Me.myT9.Location = New System.Drawing.Point(322, 56)
        Me.myT9.MaxValue = 999999999999999.0R
        Me.myT9.MinValue = 0.0R
        Me.myT9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.myT9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.myT9.Name = StringTable.GetCachedString9571()
        Me.myT9.OpenHelpUp = False
        Me.myT9.PinCode = False
        Me.myT9.Size = New System.Drawing.Size(118, 20)
        Me.myT9.TabIndex = 592
        Me.myT9.TableName = StringTable.HelpFieldText()
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label125.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(361, 20)
        Me.Label125.Name = StringTable.CachedString468()
        Me.Label125.Size = New System.Drawing.Size(32, 15)
        Me.Label125.TabIndex = 591
        Me.Label125.Text = StringTable.GetCachedString9572()
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label127.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(52, 20)
        Me.Label127.Name = StringTable.GetString963()
        Me.Label127.Size = New System.Drawing.Size(36, 15)
        Me.Label127.TabIndex = 589
        Me.Label127.Text = StringTable.GetCachedString9573()
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label128.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(126, 20)
        Me.Label128.Name = StringTable.CachedString642()
        Me.Label128.Size = New System.Drawing.Size(42, 15)
        Me.Label128.TabIndex = 588
        Me.Label128.Text = StringTable.GetCachedString2873()
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label129.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(234, 20)
        Me.Label129.Name = StringTable.CachedString638()
        Me.Label129.Size = New System.Drawing.Size(71, 15)
        Me.Label129.TabIndex = 587
        Me.Label129.Text = StringTable.CachedString5469()
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label130.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(26, 15)
        Me.Label130.Name = StringTable.StringAt6384()
        Me.Label130.Size = New System.Drawing.Size(429, 25)
        Me.Label130.TabIndex = 590
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(37, 59)
        Me.Label131.Name = StringTable.Label131NameText()
        Me.Label131.Size = New System.Drawing.Size(58, 15)
        Me.Label131.TabIndex = 88
        Me.Label131.Text = StringTable.GetCachedString9574()
        '
        'cboR4
        '
        Me.cboR4.BackColor = System.Drawing.Color.White
        Me.cboR4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboR4.FormattingEnabled = True
        Me.cboR4.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9564(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.cboR4.Location = New System.Drawing.Point(111, 55)
        Me.cboR4.Name = StringTable.GetCachedString9575()
        Me.cboR4.Size = New System.Drawing.Size(85, 22)
        Me.cboR4.TabIndex = 7
        '
        'Mydate12
        '
        Me.Mydate12.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate12.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate12.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate12.AllowBlank = True
        Me.Mydate12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mydate12.CalOnUp = False
        Me.Mydate12.calVisible = False
        Me.Mydate12.Enabled = False
        Me.Mydate12.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate12.ForeColor = System.Drawing.Color.Black
        Me.Mydate12.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate12.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.Mydate12.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate12.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate12.Location = New System.Drawing.Point(231, 56)
        Me.Mydate12.Mask = StringTable.DateMaskText()
        Me.Mydate12.MaxDate = New Date(CType(0, Long))
        Me.Mydate12.MinDate = New Date(CType(0, Long))
        Me.Mydate12.Name = StringTable.GetCachedString9576()
        Me.Mydate12.ShowCalButton = True
        Me.Mydate12.Size = New System.Drawing.Size(73, 20)
        Me.Mydate12.TabIndex = 8
        Me.Mydate12.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate12.ToolTipText = StringTable.DateToolTipText()
        Me.Mydate12.ValidatingType = GetType(Date)
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.myT2)
        Me.Panel47.Controls.Add(Me.Mydate8)
        Me.Panel47.Controls.Add(Me.cmbTRPT)
        Me.Panel47.Controls.Add(Me.Label332)
        Me.Panel47.Controls.Add(Me.Label221)
        Me.Panel47.Controls.Add(Me.myT10)
        Me.Panel47.Controls.Add(Me.myT11)
        Me.Panel47.Controls.Add(Me.Label85)
        Me.Panel47.Controls.Add(Me.Label86)
        Me.Panel47.Controls.Add(Me.Label87)
        Me.Panel47.Controls.Add(Me.Mydate4)
        Me.Panel47.Controls.Add(Me.Mydate5)
        Me.Panel47.Controls.Add(Me.cbo_srnochk3)
        Me.Panel47.Controls.Add(Me.cbo_srnochk4)
        Me.Panel47.Controls.Add(Me.Label190)
        Me.Panel47.Controls.Add(Me.Label181)
        Me.Panel47.Controls.Add(Me.Label179)
        Me.Panel47.Location = New System.Drawing.Point(157, 113)
        Me.Panel47.Name = StringTable.GetCachedString9577()
        Me.Panel47.Size = New System.Drawing.Size(481, 286)
        Me.Panel47.TabIndex = 587
        '
        'myT2
        '
        Me.myT2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.myT2.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT2.ActiveForeColor = System.Drawing.Color.Black
        Me.myT2.AllowHelp = False
        Me.myT2.AllowsNegative = False
        Me.myT2.AllowsSpaces = True
        Me.myT2.AllowType = False
        Me.myT2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.myT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.myT2.CharCase = True
        Me.myT2.conStr = Nothing
        Me.myT2.DecimalsPlaces = CType(0, Short)
        Me.myT2.EnableHelpButton = False
        Me.myT2.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT2.ForeColor = System.Drawing.Color.Black
        Me.myT2.HasParentCntrl = True
        Me.myT2.HelpFieldName = StringTable.HelpFieldText()
        Me.myT2.HelpImage = Nothing
        Me.myT2.HelpKeyField = StringTable.HelpFieldText()
        Me.myT2.InActiveBackColor = System.Drawing.Color.White
        Me.myT2.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.myT2.InActiveForeColor = System.Drawing.Color.Black
        Me.myT2.Location = New System.Drawing.Point(337, 111)
        Me.myT2.MaxValue = 999999999999999.0R
        Me.myT2.MinValue = 0.0R
        Me.myT2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.myT2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.myT2.Name = StringTable.GetCachedString9578()
        Me.myT2.OpenHelpUp = False
        Me.myT2.PinCode = False
        Me.myT2.Size = New System.Drawing.Size(118, 20)
        Me.myT2.TabIndex = 774
        Me.myT2.TableName = StringTable.HelpFieldText()
        '
        'Mydate8
        '
        Me.Mydate8.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate8.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate8.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate8.AllowBlank = True
        Me.Mydate8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mydate8.CalOnUp = False
        Me.Mydate8.calVisible = False
        Me.Mydate8.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate8.ForeColor = System.Drawing.Color.Black
        Me.Mydate8.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate8.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.Mydate8.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate8.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate8.Location = New System.Drawing.Point(234, 111)
        Me.Mydate8.Mask = StringTable.DateMaskText()
        Me.Mydate8.MaxDate = New Date(CType(0, Long))
        Me.Mydate8.MinDate = New Date(CType(0, Long))
        Me.Mydate8.Name = StringTable.GetCachedString9579()
        Me.Mydate8.ShowCalButton = True
        Me.Mydate8.Size = New System.Drawing.Size(73, 20)
        Me.Mydate8.TabIndex = 773
        Me.Mydate8.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate8.ToolTipText = StringTable.DateToolTipText()
        Me.Mydate8.ValidatingType = GetType(Date)
        '
        'cmbTRPT
        '
        Me.cmbTRPT.BackColor = System.Drawing.Color.White
        Me.cmbTRPT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTRPT.FormattingEnabled = True
        Me.cmbTRPT.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9580(), StringTable.GetStringSlot2634(), StringTable.GetCachedString9581(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.cmbTRPT.Location = New System.Drawing.Point(126, 110)
        Me.cmbTRPT.Name = StringTable.GetCachedString9582()
        Me.cmbTRPT.Size = New System.Drawing.Size(85, 22)
        Me.cmbTRPT.TabIndex = 772
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label332.Location = New System.Drawing.Point(52, 114)
        Me.Label332.Name = StringTable.CachedString666()
        Me.Label332.Size = New System.Drawing.Size(37, 15)
        Me.Label332.TabIndex = 775
        Me.Label332.Text = StringTable.GetCachedString9583()
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label221.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.Location = New System.Drawing.Point(337, 17)
        Me.Label221.Name = StringTable.Label221NameText()
        Me.Label221.Size = New System.Drawing.Size(32, 15)
        Me.Label221.TabIndex = 586
        Me.Label221.Text = StringTable.GetCachedString9572()
        '
        'myT10
        '
        Me.myT10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.myT10.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT10.ActiveForeColor = System.Drawing.Color.Black
        Me.myT10.AllowHelp = False
        Me.myT10.AllowsNegative = False
        Me.myT10.AllowsSpaces = True
        Me.myT10.AllowType = False
        Me.myT10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.myT10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.myT10.CharCase = True
        Me.myT10.conStr = Nothing
        Me.myT10.DecimalsPlaces = CType(0, Short)
        Me.myT10.EnableHelpButton = False
        Me.myT10.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT10.ForeColor = System.Drawing.Color.Black
        Me.myT10.HasParentCntrl = True
        Me.myT10.HelpFieldName = StringTable.HelpFieldText()
        Me.myT10.HelpImage = Nothing
        Me.myT10.HelpKeyField = StringTable.HelpFieldText()
        Me.myT10.InActiveBackColor = System.Drawing.Color.White
        Me.myT10.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.myT10.InActiveForeColor = System.Drawing.Color.Black
        Me.myT10.Location = New System.Drawing.Point(337, 47)
        Me.myT10.MaxValue = 999999999999999.0R
        Me.myT10.MinValue = 0.0R
        Me.myT10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.myT10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.myT10.Name = StringTable.GetCachedString9584()
        Me.myT10.OpenHelpUp = False
        Me.myT10.PinCode = False
        Me.myT10.Size = New System.Drawing.Size(118, 20)
        Me.myT10.TabIndex = 5
        Me.myT10.TableName = StringTable.HelpFieldText()
        '
        'myT11
        '
        Me.myT11.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.myT11.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT11.ActiveForeColor = System.Drawing.Color.Black
        Me.myT11.AllowHelp = False
        Me.myT11.AllowsNegative = False
        Me.myT11.AllowsSpaces = True
        Me.myT11.AllowType = False
        Me.myT11.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.myT11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.myT11.CharCase = True
        Me.myT11.conStr = Nothing
        Me.myT11.DecimalsPlaces = CType(0, Short)
        Me.myT11.EnableHelpButton = False
        Me.myT11.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT11.ForeColor = System.Drawing.Color.Black
        Me.myT11.HasParentCntrl = True
        Me.myT11.HelpFieldName = StringTable.HelpFieldText()
        Me.myT11.HelpImage = Nothing
        Me.myT11.HelpKeyField = StringTable.HelpFieldText()
        Me.myT11.InActiveBackColor = System.Drawing.Color.White
        Me.myT11.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.myT11.InActiveForeColor = System.Drawing.Color.Black
        Me.myT11.Location = New System.Drawing.Point(337, 79)
        Me.myT11.MaxValue = 999999999999999.0R
        Me.myT11.MinValue = 0.0R
        Me.myT11.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.myT11.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.myT11.Name = StringTable.GetCachedString9585()
        Me.myT11.OpenHelpUp = False
        Me.myT11.PinCode = False
        Me.myT11.Size = New System.Drawing.Size(118, 20)
        Me.myT11.TabIndex = 8
        Me.myT11.TableName = StringTable.HelpFieldText()
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label85.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(52, 17)
        Me.Label85.Name = StringTable.Label85NameText()
        Me.Label85.Size = New System.Drawing.Size(36, 15)
        Me.Label85.TabIndex = 452
        Me.Label85.Text = StringTable.GetCachedString9573()
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label86.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(126, 17)
        Me.Label86.Name = StringTable.Label86NameText()
        Me.Label86.Size = New System.Drawing.Size(42, 15)
        Me.Label86.TabIndex = 451
        Me.Label86.Text = StringTable.GetCachedString2873()
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label87.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(234, 17)
        Me.Label87.Name = StringTable.Label87NameText()
        Me.Label87.Size = New System.Drawing.Size(71, 15)
        Me.Label87.TabIndex = 450
        Me.Label87.Text = StringTable.CachedString5469()
        '
        'Mydate4
        '
        Me.Mydate4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate4.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate4.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate4.AllowBlank = True
        Me.Mydate4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mydate4.CalOnUp = False
        Me.Mydate4.calVisible = False
        Me.Mydate4.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate4.ForeColor = System.Drawing.Color.Black
        Me.Mydate4.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate4.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.Mydate4.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate4.Location = New System.Drawing.Point(234, 79)
        Me.Mydate4.Mask = StringTable.DateMaskText()
        Me.Mydate4.MaxDate = New Date(CType(0, Long))
        Me.Mydate4.MinDate = New Date(CType(0, Long))
        Me.Mydate4.Name = StringTable.GetCachedString9586()
        Me.Mydate4.ShowCalButton = True
        Me.Mydate4.Size = New System.Drawing.Size(73, 20)
        Me.Mydate4.TabIndex = 7
        Me.Mydate4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate4.ToolTipText = StringTable.DateToolTipText()
        Me.Mydate4.ValidatingType = GetType(Date)
        '
        'Mydate5
        '
        Me.Mydate5.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate5.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate5.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate5.AllowBlank = True
        Me.Mydate5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mydate5.CalOnUp = False
        Me.Mydate5.calVisible = False
        Me.Mydate5.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate5.ForeColor = System.Drawing.Color.Black
        Me.Mydate5.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate5.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.Mydate5.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate5.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate5.Location = New System.Drawing.Point(234, 47)
        Me.Mydate5.Mask = StringTable.DateMaskText()
        Me.Mydate5.MaxDate = New Date(CType(0, Long))
        Me.Mydate5.MinDate = New Date(CType(0, Long))
        Me.Mydate5.Name = StringTable.GetCachedString9587()
        Me.Mydate5.ShowCalButton = True
        Me.Mydate5.Size = New System.Drawing.Size(73, 20)
        Me.Mydate5.TabIndex = 4
        Me.Mydate5.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate5.ToolTipText = StringTable.DateToolTipText()
        Me.Mydate5.ValidatingType = GetType(Date)
        '
        'cbo_srnochk3
        '
        Me.cbo_srnochk3.BackColor = System.Drawing.Color.White
        Me.cbo_srnochk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_srnochk3.FormattingEnabled = True
        Me.cbo_srnochk3.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9580(), StringTable.GetStringSlot2634(), StringTable.GetCachedString9581(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.cbo_srnochk3.Location = New System.Drawing.Point(126, 46)
        Me.cbo_srnochk3.Name = StringTable.GetCachedString9588()
        Me.cbo_srnochk3.Size = New System.Drawing.Size(85, 22)
        Me.cbo_srnochk3.TabIndex = 3
        '
        'cbo_srnochk4
        '
        Me.cbo_srnochk4.BackColor = System.Drawing.Color.White
        Me.cbo_srnochk4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_srnochk4.FormattingEnabled = True
        Me.cbo_srnochk4.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9580(), StringTable.GetStringSlot2634(), StringTable.GetCachedString9581(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.cbo_srnochk4.Location = New System.Drawing.Point(126, 78)
        Me.cbo_srnochk4.Name = StringTable.GetCachedString9589()
        Me.cbo_srnochk4.Size = New System.Drawing.Size(85, 22)
        Me.cbo_srnochk4.TabIndex = 6
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(52, 50)
        Me.Label190.Name = StringTable.CachedString401()
        Me.Label190.Size = New System.Drawing.Size(59, 15)
        Me.Label190.TabIndex = 88
        Me.Label190.Text = StringTable.GetCachedString9461()
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(52, 82)
        Me.Label181.Name = StringTable.Label181NameText()
        Me.Label181.Size = New System.Drawing.Size(51, 15)
        Me.Label181.TabIndex = 88
        Me.Label181.Text = StringTable.GetCachedString9590()
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label179.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(26, 12)
        Me.Label179.Name = StringTable.CachedString483()
        Me.Label179.Size = New System.Drawing.Size(429, 25)
        Me.Label179.TabIndex = 453
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.myT12)
        Me.Panel63.Controls.Add(Me.Mydate14)
        Me.Panel63.Controls.Add(Me.cboR5)
        Me.Panel63.Controls.Add(Me.Label132)
        Me.Panel63.Controls.Add(Me.Label133)
        Me.Panel63.Controls.Add(Me.Label134)
        Me.Panel63.Controls.Add(Me.Label135)
        Me.Panel63.Controls.Add(Me.Label136)
        Me.Panel63.Controls.Add(Me.Label137)
        Me.Panel63.Controls.Add(Me.Label138)
        Me.Panel63.Controls.Add(Me.cboR7)
        Me.Panel63.Controls.Add(Me.myT13)
        Me.Panel63.Controls.Add(Me.Mydate15)
        Me.Panel63.Location = New System.Drawing.Point(157, 113)
        Me.Panel63.Name = StringTable.GetCachedString9591()
        Me.Panel63.Size = New System.Drawing.Size(481, 286)
        Me.Panel63.TabIndex = 589
        Me.Panel63.Visible = False
        '
        'myT12
        '
        Me.myT12.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.myT12.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT12.ActiveForeColor = System.Drawing.Color.Black
        Me.myT12.AllowHelp = False
        Me.myT12.AllowsNegative = False
        Me.myT12.AllowsSpaces = True
        Me.myT12.AllowType = False
        Me.myT12.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.myT12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.myT12.CharCase = True
        Me.myT12.conStr = Nothing
        Me.myT12.DecimalsPlaces = CType(0, Short)
        Me.myT12.EnableHelpButton = False
        Me.myT12.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT12.ForeColor = System.Drawing.Color.Black
        Me.myT12.HasParentCntrl = True
        Me.myT12.HelpFieldName = StringTable.HelpFieldText()
        Me.myT12.HelpImage = Nothing
        Me.myT12.HelpKeyField = StringTable.HelpFieldText()
        Me.myT12.InActiveBackColor = System.Drawing.Color.White
        Me.myT12.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.myT12.InActiveForeColor = System.Drawing.Color.Black
        Me.myT12.Location = New System.Drawing.Point(314, 99)
        Me.myT12.MaxValue = 999999999999999.0R
        Me.myT12.MinValue = 0.0R
        Me.myT12.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.myT12.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.myT12.Name = StringTable.GetCachedString9592()
        Me.myT12.OpenHelpUp = False
        Me.myT12.PinCode = False
        Me.myT12.Size = New System.Drawing.Size(118, 20)
        Me.myT12.TabIndex = 595
        Me.myT12.TableName = StringTable.HelpFieldText()
        '
        'Mydate14
        '
        Me.Mydate14.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate14.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate14.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate14.AllowBlank = True
        Me.Mydate14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mydate14.CalOnUp = False
        Me.Mydate14.calVisible = False
        Me.Mydate14.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate14.ForeColor = System.Drawing.Color.Black
        Me.Mydate14.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate14.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.Mydate14.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate14.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate14.Location = New System.Drawing.Point(211, 99)
        Me.Mydate14.Mask = StringTable.DateMaskText()
        Me.Mydate14.MaxDate = New Date(CType(0, Long))
        Me.Mydate14.MinDate = New Date(CType(0, Long))
        Me.Mydate14.Name = StringTable.GetCachedString9593()
        Me.Mydate14.ShowCalButton = True
        Me.Mydate14.Size = New System.Drawing.Size(73, 20)
        Me.Mydate14.TabIndex = 594
        Me.Mydate14.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate14.ToolTipText = StringTable.DateToolTipText()
        Me.Mydate14.ValidatingType = GetType(Date)
        '
        'cboR5
        '
        Me.cboR5.BackColor = System.Drawing.Color.White
        Me.cboR5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboR5.FormattingEnabled = True
        Me.cboR5.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9580(), StringTable.GetStringSlot2634(), StringTable.GetCachedString9581(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.cboR5.Location = New System.Drawing.Point(103, 98)
        Me.cboR5.Name = StringTable.GetCachedString9594()
        Me.cboR5.Size = New System.Drawing.Size(85, 22)
        Me.cboR5.TabIndex = 593
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(29, 102)
        Me.Label132.Name = StringTable.Label132NameText()
        Me.Label132.Size = New System.Drawing.Size(37, 15)
        Me.Label132.TabIndex = 596
        Me.Label132.Text = StringTable.GetCachedString9583()
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label133.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(314, 27)
        Me.Label133.Name = StringTable.Label133NameText()
        Me.Label133.Size = New System.Drawing.Size(32, 15)
        Me.Label133.TabIndex = 591
        Me.Label133.Text = StringTable.GetCachedString9572()
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label134.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(29, 27)
        Me.Label134.Name = StringTable.Label134NameText()
        Me.Label134.Size = New System.Drawing.Size(36, 15)
        Me.Label134.TabIndex = 589
        Me.Label134.Text = StringTable.GetCachedString9573()
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label135.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(103, 27)
        Me.Label135.Name = StringTable.Label135NameText()
        Me.Label135.Size = New System.Drawing.Size(42, 15)
        Me.Label135.TabIndex = 588
        Me.Label135.Text = StringTable.GetCachedString2873()
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label136.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(211, 27)
        Me.Label136.Name = StringTable.Label136NameText()
        Me.Label136.Size = New System.Drawing.Size(71, 15)
        Me.Label136.TabIndex = 587
        Me.Label136.Text = StringTable.CachedString5469()
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label137.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(8, 22)
        Me.Label137.Name = StringTable.Label137NameText()
        Me.Label137.Size = New System.Drawing.Size(429, 25)
        Me.Label137.TabIndex = 590
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(29, 69)
        Me.Label138.Name = StringTable.Label138NameText()
        Me.Label138.Size = New System.Drawing.Size(51, 15)
        Me.Label138.TabIndex = 88
        Me.Label138.Text = StringTable.GetString9269()
        '
        'cboR7
        '
        Me.cboR7.BackColor = System.Drawing.Color.White
        Me.cboR7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboR7.FormattingEnabled = True
        Me.cboR7.Items.AddRange(New Object() {StringTable.DecodedText3058(), StringTable.GetCachedString9580(), StringTable.GetStringSlot2634(), StringTable.GetCachedString9581(), StringTable.DecodedText3140(), StringTable.CachedText1201()})
        Me.cboR7.Location = New System.Drawing.Point(103, 65)
        Me.cboR7.Name = StringTable.GetCachedString9595()
        Me.cboR7.Size = New System.Drawing.Size(85, 22)
        Me.cboR7.TabIndex = 4
        '
        'myT13
        '
        Me.myT13.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.myT13.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT13.ActiveForeColor = System.Drawing.Color.Black
        Me.myT13.AllowHelp = False
        Me.myT13.AllowsNegative = False
        Me.myT13.AllowsSpaces = True
        Me.myT13.AllowType = False
        Me.myT13.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Alphanumeric
        Me.myT13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.myT13.CharCase = True
        Me.myT13.conStr = Nothing
        Me.myT13.DecimalsPlaces = CType(0, Short)
        Me.myT13.EnableHelpButton = False
        Me.myT13.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myT13.ForeColor = System.Drawing.Color.Black
        Me.myT13.HasParentCntrl = True
        Me.myT13.HelpFieldName = StringTable.HelpFieldText()
        Me.myT13.HelpImage = Nothing
        Me.myT13.HelpKeyField = StringTable.HelpFieldText()
        Me.myT13.InActiveBackColor = System.Drawing.Color.White
        Me.myT13.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.myT13.InActiveForeColor = System.Drawing.Color.Black
        Me.myT13.Location = New System.Drawing.Point(314, 66)
        Me.myT13.MaxValue = 999999999999999.0R
        Me.myT13.MinValue = 0.0R
        Me.myT13.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.[Default]
        Me.myT13.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.[Default]
        Me.myT13.Name = StringTable.GetCachedString9596()
        Me.myT13.OpenHelpUp = False
        Me.myT13.PinCode = False
        Me.myT13.Size = New System.Drawing.Size(118, 20)
        Me.myT13.TabIndex = 6
        Me.myT13.TableName = StringTable.HelpFieldText()
        '
        'Mydate15
        '
        Me.Mydate15.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate15.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate15.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate15.AllowBlank = True
        Me.Mydate15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mydate15.CalOnUp = False
        Me.Mydate15.calVisible = False
        Me.Mydate15.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate15.ForeColor = System.Drawing.Color.Black
        Me.Mydate15.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate15.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyText(), 9.0!)
        Me.Mydate15.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate15.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate15.Location = New System.Drawing.Point(211, 66)
        Me.Mydate15.Mask = StringTable.DateMaskText()
        Me.Mydate15.MaxDate = New Date(CType(0, Long))
        Me.Mydate15.MinDate = New Date(CType(0, Long))
        Me.Mydate15.Name = StringTable.GetCachedString9597()
        Me.Mydate15.ShowCalButton = True
        Me.Mydate15.Size = New System.Drawing.Size(73, 20)
        Me.Mydate15.TabIndex = 5
        Me.Mydate15.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate15.ToolTipText = StringTable.DateToolTipText()
        Me.Mydate15.ValidatingType = GetType(Date)
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.btn_REFRESH1)
        Me.Panel110.Controls.Add(Me.Label139)
        Me.Panel110.Location = New System.Drawing.Point(115, 271)
        Me.Panel110.Name = StringTable.GetCachedString9598()
        Me.Panel110.Size = New System.Drawing.Size(569, 111)
        Me.Panel110.TabIndex = 511
        Me.Panel110.Visible = False
        '
        'btn_REFRESH1
        '
        Me.btn_REFRESH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_REFRESH1.Location = New System.Drawing.Point(0, 70)
        Me.btn_REFRESH1.Name = StringTable.GetString911()
        Me.btn_REFRESH1.Size = New System.Drawing.Size(567, 39)
        Me.btn_REFRESH1.TabIndex = 591
        Me.btn_REFRESH1.UseWaitCursor = True
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.LightYellow
        Me.Label139.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label139.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.Blue
        Me.Label139.Location = New System.Drawing.Point(0, 0)
        Me.Label139.Name = StringTable.GetCachedString9599()
        Me.Label139.Size = New System.Drawing.Size(567, 70)
        Me.Label139.TabIndex = 592
        Me.Label139.Text = StringTable.GetText3512()
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label139.UseWaitCursor = True
        Me.Label139.Visible = False
        '
        'Panel96
        '
        Me.Panel96.BackColor = System.Drawing.Color.White
        Me.Panel96.Controls.Add(Me.Panel98)
        Me.Panel96.Controls.Add(Me.SB_B_10)
        Me.Panel96.Controls.Add(Me.Button1)
        Me.Panel96.Controls.Add(Me.dbgrid_menu)
        Me.Panel96.Controls.Add(Me.DBGrid)
        Me.Panel96.Controls.Add(Me.Label85x)
        Me.Panel96.Controls.Add(Me.cboR6)
        Me.Panel96.Controls.Add(Me.Label199)
        Me.Panel96.Controls.Add(Me.chkscrollerminus)
        Me.Panel96.Controls.Add(Me.btn_Save_col)
        Me.Panel96.Controls.Add(Me.dbgrid1)
        Me.Panel96.Controls.Add(Me.dbgrid0)
        Me.Panel96.Controls.Add(Me.Label186)
        Me.Panel96.Controls.Add(Me.mybtnSR)
        Me.Panel96.Controls.Add(Me.my_pc)
        Me.Panel96.Controls.Add(Me.Label188)
        Me.Panel96.Controls.Add(Me.btn_clear)
        Me.Panel96.Controls.Add(Me.Label187)
        Me.Panel96.Controls.Add(Me.mybtnBINV)
        Me.Panel96.Controls.Add(Me.SB_B_39)
        Me.Panel96.Controls.Add(Me.Label189)
        Me.Panel96.Controls.Add(Me.Label229)
        Me.Panel96.Controls.Add(Me.Label230)
        Me.Panel96.Controls.Add(Me.Label123)
        Me.Panel96.Controls.Add(Me.Button5)
        Me.Panel96.Controls.Add(Me.mybtnACD)
        Me.Panel96.Location = New System.Drawing.Point(0, 35)
        Me.Panel96.Name = StringTable.GetCachedString9600()
        Me.Panel96.Size = New System.Drawing.Size(798, 480)
        Me.Panel96.TabIndex = 512
        Me.Panel96.Visible = False
        '
        'Panel98
        '
        Me.Panel98.BackColor = System.Drawing.Color.White
        Me.Panel98.Controls.Add(Me.cbo_AUTOREF)
        Me.Panel98.Controls.Add(Me.CheckBox2)
        Me.Panel98.Controls.Add(Me.CheckBox7)
        Me.Panel98.Controls.Add(Me.CheckBox8)
        Me.Panel98.Controls.Add(Me.CheckBox9)
        Me.Panel98.Controls.Add(Me.CheckBox10)
        Me.Panel98.Controls.Add(Me.CheckBox11)
        Me.Panel98.Location = New System.Drawing.Point(406, 421)
        Me.Panel98.Name = StringTable.GetCachedString9601()
        Me.Panel98.Size = New System.Drawing.Size(174, 23)
        Me.Panel98.TabIndex = 543
        Me.Panel98.Visible = False
        '
        'cbo_AUTOREF
        '
        Me.cbo_AUTOREF.AutoSize = True
        Me.cbo_AUTOREF.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.75!)
        Me.cbo_AUTOREF.Location = New System.Drawing.Point(8, 3)
        Me.cbo_AUTOREF.Name = StringTable.GetCachedString9602()
        Me.cbo_AUTOREF.Size = New System.Drawing.Size(40, 16)
        Me.cbo_AUTOREF.TabIndex = 542
        Me.cbo_AUTOREF.Text = StringTable.DecodedText3051()
        Me.cbo_AUTOREF.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(272, 7)
        Me.CheckBox2.Name = StringTable.GetCachedString9603()
        Me.CheckBox2.Size = New System.Drawing.Size(64, 18)
        Me.CheckBox2.TabIndex = 542
        Me.CheckBox2.Text = StringTable.GetCachedString9604()
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(146, 33)
        Me.CheckBox7.Name = StringTable.GetCachedString9605()
        Me.CheckBox7.Size = New System.Drawing.Size(72, 18)
        Me.CheckBox7.TabIndex = 542
        Me.CheckBox7.Text = StringTable.GetString4893()
        Me.CheckBox7.UseVisualStyleBackColor = True
        Me.CheckBox7.Visible = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(407, 7)
        Me.CheckBox8.Name = StringTable.GetCachedString9606()
        Me.CheckBox8.Size = New System.Drawing.Size(72, 18)
        Me.CheckBox8.TabIndex = 542
        Me.CheckBox8.Text = StringTable.GetCachedString9607()
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.Visible = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.75!)
        Me.CheckBox9.Location = New System.Drawing.Point(49, 3)
        Me.CheckBox9.Name = StringTable.GetCachedString9608()
        Me.CheckBox9.Size = New System.Drawing.Size(63, 16)
        Me.CheckBox9.TabIndex = 542
        Me.CheckBox9.Text = StringTable.GetCachedString9461()
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(114, 3)
        Me.CheckBox10.Name = StringTable.GetCachedString9609()
        Me.CheckBox10.Size = New System.Drawing.Size(57, 16)
        Me.CheckBox10.TabIndex = 542
        Me.CheckBox10.Text = StringTable.GetCachedString9590()
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(271, 7)
        Me.CheckBox11.Name = StringTable.GetCachedString9610()
        Me.CheckBox11.Size = New System.Drawing.Size(64, 18)
        Me.CheckBox11.TabIndex = 542
        Me.CheckBox11.Text = StringTable.GetCachedString9611()
        Me.CheckBox11.UseVisualStyleBackColor = True
        Me.CheckBox11.Visible = False
        '
        'SB_B_10
        '
        Me.SB_B_10.BackColor = System.Drawing.Color.Snow
        Me.SB_B_10.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.0!)
        Me.SB_B_10.ForeColor = System.Drawing.Color.Indigo
        Me.SB_B_10.Location = New System.Drawing.Point(293, 7)
        Me.SB_B_10.Name = StringTable.GetCachedString9612()
        Me.SB_B_10.Size = New System.Drawing.Size(62, 21)
        Me.SB_B_10.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.SB_B_10.TabIndex = 860
        Me.SB_B_10.Text = StringTable.GetCachedString9613()
        Me.SB_B_10.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SB_B_10.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.0!)
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(357, 9)
        Me.Button1.Name = StringTable.GetCachedString9614()
        Me.Button1.Size = New System.Drawing.Size(41, 31)
        Me.Button1.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.Button1.TabIndex = 859
        Me.Button1.Text = StringTable.GetCachedString9615()
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button1.UseVisualStyleBackColor = False
        '
        'dbgrid_menu
        '
        Me.dbgrid_menu.BackColor = System.Drawing.Color.White
        Me.dbgrid_menu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dbgrid_menu.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 7.0!)
        Me.dbgrid_menu.Location = New System.Drawing.Point(17, 10)
        Me.dbgrid_menu.Name = StringTable.GetCachedString9616()
        Me.dbgrid_menu.Size = New System.Drawing.Size(28, 31)
        Me.dbgrid_menu.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.dbgrid_menu.TabIndex = 857
        Me.dbgrid_menu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.dbgrid_menu.UseVisualStyleBackColor = False
        '
        'DBGrid
        '
        Me.DBGrid.BackColor = System.Drawing.Color.Snow
        Me.DBGrid.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.0!)
        Me.DBGrid.ForeColor = System.Drawing.Color.Indigo
        Me.DBGrid.Location = New System.Drawing.Point(250, 421)
        Me.DBGrid.Name = StringTable.GetCachedString9617()
        Me.DBGrid.Size = New System.Drawing.Size(62, 37)
        Me.DBGrid.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.DBGrid.TabIndex = 856
        Me.DBGrid.Text = StringTable.GetCachedString9618()
        Me.DBGrid.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.DBGrid.UseVisualStyleBackColor = False
        '
        'Label85x
        '
        Me.Label85x.BackColor = System.Drawing.Color.LightYellow
        Me.Label85x.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85x.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.0!)
        Me.Label85x.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label85x.Location = New System.Drawing.Point(315, 421)
        Me.Label85x.Name = StringTable.GetCachedString9619()
        Me.Label85x.Size = New System.Drawing.Size(84, 51)
        Me.Label85x.TabIndex = 852
        Me.Label85x.Text = StringTable.GetCachedString9620()
        Me.Label85x.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Label85x.UseMnemonic = False
        Me.Label85x.UseVisualStyleBackColor = False
        '
        'cboR6
        '
        Me.cboR6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboR6.FormattingEnabled = True
        Me.cboR6.Items.AddRange(New Object() {StringTable.cboR6ItemText(), StringTable.GetText3650(), StringTable.GetText3649()})
        Me.cboR6.Location = New System.Drawing.Point(200, 435)
        Me.cboR6.Name = StringTable.GetCachedString9621()
        Me.cboR6.Size = New System.Drawing.Size(39, 22)
        Me.cboR6.TabIndex = 855
        Me.cboR6.Visible = False
        '
        'Label199
        '
        Me.Label199.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.Location = New System.Drawing.Point(198, 419)
        Me.Label199.Name = StringTable.GetCachedString9622()
        Me.Label199.Size = New System.Drawing.Size(42, 14)
        Me.Label199.TabIndex = 854
        Me.Label199.Text = StringTable.GetString832()
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label199.Visible = False
        '
        'chkscrollerminus
        '
        Me.chkscrollerminus.AutoSize = True
        Me.chkscrollerminus.Location = New System.Drawing.Point(104, 418)
        Me.chkscrollerminus.Name = StringTable.GetCachedString9623()
        Me.chkscrollerminus.Size = New System.Drawing.Size(70, 18)
        Me.chkscrollerminus.TabIndex = 853
        Me.chkscrollerminus.Text = StringTable.GetString834()
        Me.chkscrollerminus.UseVisualStyleBackColor = False
        '
        'btn_Save_col
        '
        Me.btn_Save_col.BackColor = System.Drawing.Color.White
        Me.btn_Save_col.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Save_col.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.0!)
        Me.btn_Save_col.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Save_col.Location = New System.Drawing.Point(582, 452)
        Me.btn_Save_col.Name = StringTable.GetCachedString9624()
        Me.btn_Save_col.Size = New System.Drawing.Size(27, 20)
        Me.btn_Save_col.TabIndex = 850
        Me.btn_Save_col.Text = StringTable.GetCachedString9625()
        Me.btn_Save_col.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btn_Save_col.UseVisualStyleBackColor = False
        '
        'dbgrid1
        '
        Me.dbgrid1.AllowUserToAddRows = False
        Me.dbgrid1.AllowUserToDeleteRows = False
        Me.dbgrid1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dbgrid1.BackgroundColor = System.Drawing.Color.Snow
        Me.dbgrid1.ColumnHeadersHeight = 30
        Me.dbgrid1.Location = New System.Drawing.Point(406, 46)
        Me.dbgrid1.MultiSelect = False
        Me.dbgrid1.Name = StringTable.GetCachedString9626()
        Me.dbgrid1.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgrid1.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbgrid1.RowHeadersWidth = 20
        Me.dbgrid1.Size = New System.Drawing.Size(381, 369)
        Me.dbgrid1.TabIndex = 2
        Me.dbgrid1.Visible = False
        '
        'dbgrid0
        '
        Me.dbgrid0.AllowUserToAddRows = False
        Me.dbgrid0.AllowUserToDeleteRows = False
        Me.dbgrid0.AllowUserToResizeColumns = False
        Me.dbgrid0.AllowUserToResizeRows = False
        Me.dbgrid0.BackgroundColor = System.Drawing.Color.White
        Me.dbgrid0.ColumnHeadersHeight = 24
        Me.dbgrid0.Location = New System.Drawing.Point(11, 46)
        Me.dbgrid0.MultiSelect = False
        Me.dbgrid0.Name = StringTable.GetCachedString9627()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgrid0.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dbgrid0.RowHeadersWidth = 20
        Me.dbgrid0.Size = New System.Drawing.Size(392, 369)
        Me.dbgrid0.TabIndex = 2
        Me.dbgrid0.Visible = False
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.MistyRose
        Me.Label186.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.Color.Blue
        Me.Label186.Location = New System.Drawing.Point(407, 447)
        Me.Label186.Name = StringTable.GetCachedString9628()
        Me.Label186.Size = New System.Drawing.Size(174, 11)
        Me.Label186.TabIndex = 847
        Me.Label186.Text = StringTable.GetCachedString9629()
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label186.Visible = False
        '
        'mybtnSR
        '
        Me.mybtnSR.BackColor = System.Drawing.Color.White
        Me.mybtnSR.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 7.0!)
        Me.mybtnSR.Location = New System.Drawing.Point(610, 421)
        Me.mybtnSR.Name = StringTable.GetCachedString9630()
        Me.mybtnSR.Size = New System.Drawing.Size(46, 51)
        Me.mybtnSR.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.mybtnSR.TabIndex = 841
        Me.mybtnSR.Text = StringTable.GetCachedString9631()
        Me.mybtnSR.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mybtnSR.UseVisualStyleBackColor = False
        '
        'my_pc
        '
        Me.my_pc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.my_pc.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.my_pc.ActiveForeColor = System.Drawing.Color.Black
        Me.my_pc.AllowHelp = False
        Me.my_pc.AllowsNegative = False
        Me.my_pc.AllowsSpaces = True
        Me.my_pc.AllowType = False
        Me.my_pc.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Alphanumeric
        Me.my_pc.BackColor = System.Drawing.Color.Ivory
        Me.my_pc.CharCase = True
        Me.my_pc.conStr = Nothing
        Me.my_pc.DecimalsPlaces = CType(0, Short)
        Me.my_pc.EnableHelpButton = False
        Me.my_pc.ForeColor = System.Drawing.Color.Black
        Me.my_pc.HasParentCntrl = True
        Me.my_pc.HelpFieldName = StringTable.HelpFieldText()
        Me.my_pc.HelpImage = Nothing
        Me.my_pc.HelpKeyField = StringTable.HelpFieldText()
        Me.my_pc.InActiveBackColor = System.Drawing.Color.White
        Me.my_pc.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!)
        Me.my_pc.InActiveForeColor = System.Drawing.Color.Black
        Me.my_pc.Location = New System.Drawing.Point(10, 436)
        Me.my_pc.MaxValue = 999999999999999.0R
        Me.my_pc.MinValue = 0.0R
        Me.my_pc.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.[Default]
        Me.my_pc.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.[Default]
        Me.my_pc.Name = StringTable.GetCachedString9632()
        Me.my_pc.OpenHelpUp = False
        Me.my_pc.PinCode = False
        Me.my_pc.Size = New System.Drawing.Size(86, 20)
        Me.my_pc.TabIndex = 840
        Me.my_pc.TableName = StringTable.HelpFieldText()
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(7, 419)
        Me.Label188.Name = StringTable.Label188NameText()
        Me.Label188.Size = New System.Drawing.Size(42, 14)
        Me.Label188.TabIndex = 839
        Me.Label188.Text = StringTable.GetString832()
        '
        'btn_clear
        '
        Me.btn_clear.BackColor = System.Drawing.Color.Honeydew
        Me.btn_clear.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_clear.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 7.0!)
        Me.btn_clear.ForeColor = System.Drawing.Color.Purple
        Me.btn_clear.Location = New System.Drawing.Point(658, 421)
        Me.btn_clear.Name = StringTable.GetCachedString9633()
        Me.btn_clear.Size = New System.Drawing.Size(82, 51)
        Me.btn_clear.TabIndex = 838
        Me.btn_clear.Text = StringTable.GetCachedString9634()
        Me.btn_clear.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btn_clear.UseMnemonic = False
        Me.btn_clear.UseVisualStyleBackColor = False
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label187.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Navy
        Me.Label187.Location = New System.Drawing.Point(104, 437)
        Me.Label187.Name = StringTable.GetCachedString9635()
        Me.Label187.Size = New System.Drawing.Size(70, 19)
        Me.Label187.TabIndex = 4
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mybtnBINV
        '
        Me.mybtnBINV.BackColor = System.Drawing.Color.White
        Me.mybtnBINV.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 7.0!)
        Me.mybtnBINV.Location = New System.Drawing.Point(742, 421)
        Me.mybtnBINV.Name = StringTable.GetCachedString9636()
        Me.mybtnBINV.Size = New System.Drawing.Size(48, 51)
        Me.mybtnBINV.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.mybtnBINV.TabIndex = 541
        Me.mybtnBINV.Text = StringTable.GetCachedString9637()
        Me.mybtnBINV.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.mybtnBINV.UseVisualStyleBackColor = False
        Me.mybtnBINV.Visible = False
        '
        'SB_B_39
        '
        Me.SB_B_39.BackColor = System.Drawing.Color.White
        Me.SB_B_39.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SB_B_39.Location = New System.Drawing.Point(750, 6)
        Me.SB_B_39.Name = StringTable.GetCachedString9638()
        Me.SB_B_39.Size = New System.Drawing.Size(34, 37)
        Me.SB_B_39.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.SB_B_39.TabIndex = 506
        Me.SB_B_39.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SB_B_39.UseVisualStyleBackColor = False
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label189.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Navy
        Me.Label189.Location = New System.Drawing.Point(406, 5)
        Me.Label189.Name = StringTable.GetCachedString9639()
        Me.Label189.Size = New System.Drawing.Size(381, 43)
        Me.Label189.TabIndex = 3
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label189.Visible = False
        '
        'Label229
        '
        Me.Label229.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label229.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label229.Location = New System.Drawing.Point(11, 5)
        Me.Label229.Name = StringTable.CachedText6007()
        Me.Label229.Size = New System.Drawing.Size(392, 43)
        Me.Label229.TabIndex = 848
        Me.Label229.Text = StringTable.GetCachedString9640()
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.ForeColor = System.Drawing.Color.Blue
        Me.Label230.Location = New System.Drawing.Point(14, 461)
        Me.Label230.Name = StringTable.CachedText6009()
        Me.Label230.Size = New System.Drawing.Size(280, 14)
        Me.Label230.TabIndex = 849
        Me.Label230.Text = StringTable.GetCachedString9641()
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Honeydew
        Me.Label123.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.0!)
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(315, 421)
        Me.Label123.Name = StringTable.GetCachedString9642()
        Me.Label123.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label123.Size = New System.Drawing.Size(84, 51)
        Me.Label123.Style = myGTOOL.Tools.MyButton.myStyle.Office
        Me.Label123.TabIndex = 4
        Me.Label123.Text = StringTable.GetCachedString9643()
        Me.Label123.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Label123.UseVisualStyleBackColor = False
        Me.Label123.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(582, 420)
        Me.Button5.Name = StringTable.GetCachedString9644()
        Me.Button5.Size = New System.Drawing.Size(26, 24)
        Me.Button5.TabIndex = 851
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseCompatibleTextRendering = True
        Me.Button5.UseVisualStyleBackColor = False
        '
        'mybtnACD
        '
        Me.mybtnACD.BackColor = System.Drawing.Color.LightCyan
        Me.mybtnACD.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mybtnACD.ForeColor = System.Drawing.Color.Blue
        Me.mybtnACD.Location = New System.Drawing.Point(407, 461)
        Me.mybtnACD.Name = StringTable.GetCachedString9645()
        Me.mybtnACD.Size = New System.Drawing.Size(174, 11)
        Me.mybtnACD.TabIndex = 846
        Me.mybtnACD.Text = StringTable.GetCachedString9646()
        Me.mybtnACD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mybtnACD.Visible = False
        '
        'MainForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 515)
        Me.Controls.Add(Me.Panel73)
        Me.Controls.Add(Me.Panel110)
        Me.Controls.Add(Me.Panel96)
        Me.Font = New System.Drawing.Font(StringTable.FontFamilyText(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.GetCachedString9647()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.GetCachedString9647()
        Me.Panel73.ResumeLayout(False)
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Label118.ResumeLayout(False)
        Me.Label118.PerformLayout()
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        CType(Me.dbgrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbgrid0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
