Namespace DataEntry
Partial Class ItemSearchForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Txt_kelurahan = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Btn_mait = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Txt_kecamatan = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Cmb_provinsi = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.OptionPanel = New System.Windows.Forms.Panel()
        Me.DashOptCheck = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox11 = New System.Windows.Forms.CheckBox()
        Me.RemPurcCheck = New System.Windows.Forms.CheckBox()
        Me.ModPurcCheck = New System.Windows.Forms.CheckBox()
        Me.AddPurcCheck = New System.Windows.Forms.CheckBox()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.ViewPurcCheck = New System.Windows.Forms.CheckBox()
        Me.RemInvCheck = New System.Windows.Forms.CheckBox()
        Me.ModInvCheck = New System.Windows.Forms.CheckBox()
        Me.AddInvCheck = New System.Windows.Forms.CheckBox()
        Me.OptionLabel39 = New System.Windows.Forms.Label()
        Me.OptionCheckBox40 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox41 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox42 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox43 = New System.Windows.Forms.CheckBox()
        Me.OptionLabel34 = New System.Windows.Forms.Label()
        Me.OptionCheckBox35 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox36 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox37 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox38 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox33 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox32 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox31 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox30 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox29 = New System.Windows.Forms.CheckBox()
        Me.OptionLabel28 = New System.Windows.Forms.Label()
        Me.OptionLabel27 = New System.Windows.Forms.Label()
        Me.OptionLabel24 = New System.Windows.Forms.Label()
        Me.OptionLabel25 = New System.Windows.Forms.Label()
        Me.OptionLabel26 = New System.Windows.Forms.Label()
        Me.OptionLabel22 = New System.Windows.Forms.Label()
        Me.OptionLabel23 = New System.Windows.Forms.Label()
        Me.OptionLabel21 = New System.Windows.Forms.Label()
        Me.OptionCheckBox20 = New System.Windows.Forms.CheckBox()
        Me.OptionLabel19 = New System.Windows.Forms.Label()
        Me.OptionLabel18 = New System.Windows.Forms.Label()
        Me.OptionCheckBox16 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox17 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox14 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox15 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox10 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox12 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox13 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox06 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox07 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox08 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox09 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox44 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox45 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox46 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox01 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox02 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox03 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox04 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox05 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox47 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox48 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox49 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox50 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox51 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox52 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox53 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox54 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox55 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox56 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox57 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox58 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox59 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox60 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Txt_pin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.app_btnSearch_DuplicateOrder = New System.Windows.Forms.Button()
        Me.Btn_BuatOrder = New System.Windows.Forms.Button()
        Me.Btn_ResetSearch = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Txt_password = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Btn_Close = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Panel1.SuspendLayout()
        Me.OptionPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel1.Controls.Add(Me.Txt_kelurahan)
        Me.Panel1.Controls.Add(Me.Btn_mait)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Txt_kecamatan)
        Me.Panel1.Controls.Add(Me.Cmb_provinsi)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.OptionPanel)
        Me.Panel1.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(33, 40)
        Me.Panel1.Name = Global.Localization.StringTable.CachedString25760()
        Me.Panel1.Size = New System.Drawing.Size(734, 545)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Visible = False
        '
        'Txt_kelurahan
        '
        Me.Txt_kelurahan.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Txt_kelurahan.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_kelurahan.ActiveForeColor = System.Drawing.Color.Red
        Me.Txt_kelurahan.AllowHelp = False
        Me.Txt_kelurahan.AllowsNegative = False
        Me.Txt_kelurahan.AllowsSpaces = True
        Me.Txt_kelurahan.AllowType = True
        Me.Txt_kelurahan.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.Txt_kelurahan.CharCase = True
        Me.Txt_kelurahan.conStr = Nothing
        Me.Txt_kelurahan.DecimalsPlaces = CType(0, Short)
        Me.Txt_kelurahan.EnableHelpButton = False
        Me.Txt_kelurahan.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_kelurahan.ForeColor = System.Drawing.Color.Black
        Me.Txt_kelurahan.HasParentCntrl = True
        Me.Txt_kelurahan.HelpFieldName = Global.Localization.StringTable.EmptyText()
        Me.Txt_kelurahan.HelpImage = Nothing
        Me.Txt_kelurahan.HelpKeyField = Global.Localization.StringTable.EmptyText()
        Me.Txt_kelurahan.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_kelurahan.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.InputFontName(), 9.0!)
        Me.Txt_kelurahan.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_kelurahan.Location = New System.Drawing.Point(178, 66)
        Me.Txt_kelurahan.MaxLength = 10
        Me.Txt_kelurahan.MaxValue = 25.0R
        Me.Txt_kelurahan.MinValue = 0.0R
        Me.Txt_kelurahan.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.Txt_kelurahan.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txt_kelurahan.Name = Global.Localization.StringTable.CachedString25761()
        Me.Txt_kelurahan.OpenHelpUp = False
        Me.Txt_kelurahan.PinCode = False
        Me.Txt_kelurahan.Size = New System.Drawing.Size(128, 22)
        Me.Txt_kelurahan.TabIndex = 2
        Me.Txt_kelurahan.TableName = Global.Localization.StringTable.EmptyText()
        Me.Txt_kelurahan.UseSystemPasswordChar = True
        '
        'Btn_mait
        '
        Me.Btn_mait.BackColor = System.Drawing.Color.Snow
        Me.Btn_mait.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_mait.ForeColor = System.Drawing.Color.Black
        Me.Btn_mait.Location = New System.Drawing.Point(38, 500)
        Me.Btn_mait.Name = Global.Localization.StringTable.CachedString9785()
        Me.Btn_mait.Size = New System.Drawing.Size(52, 36)
        Me.Btn_mait.TabIndex = 202
        Me.Btn_mait.Text = Global.Localization.StringTable.CachedString25762()
        Me.Btn_mait.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Maroon
        Me.Label38.Location = New System.Drawing.Point(582, 15)
        Me.Label38.Name = Global.Localization.StringTable.NameString01()
        Me.Label38.Size = New System.Drawing.Size(129, 50)
        Me.Label38.TabIndex = 220
        Me.Label38.Text = Global.Localization.StringTable.CachedString25763()
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.UseMnemonic = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Honeydew
        Me.Button3.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(659, 500)
        Me.Button3.Name = Global.Localization.StringTable.CachedString25764()
        Me.Button3.Size = New System.Drawing.Size(62, 36)
        Me.Button3.TabIndex = 201
        Me.Button3.Text = Global.Localization.StringTable.CachedString25765()
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Txt_kecamatan
        '
        Me.Txt_kecamatan.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Txt_kecamatan.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_kecamatan.ActiveForeColor = System.Drawing.Color.Red
        Me.Txt_kecamatan.AllowHelp = False
        Me.Txt_kecamatan.AllowsNegative = False
        Me.Txt_kecamatan.AllowsSpaces = True
        Me.Txt_kecamatan.AllowType = True
        Me.Txt_kecamatan.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.Txt_kecamatan.BackColor = System.Drawing.Color.White
        Me.Txt_kecamatan.CharCase = True
        Me.Txt_kecamatan.conStr = Nothing
        Me.Txt_kecamatan.DecimalsPlaces = CType(0, Short)
        Me.Txt_kecamatan.EnableHelpButton = False
        Me.Txt_kecamatan.Font = New System.Drawing.Font(Global.Localization.StringTable.GridFontName(), 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_kecamatan.ForeColor = System.Drawing.Color.Black
        Me.Txt_kecamatan.HasParentCntrl = True
        Me.Txt_kecamatan.HelpFieldName = Global.Localization.StringTable.EmptyText()
        Me.Txt_kecamatan.HelpImage = Nothing
        Me.Txt_kecamatan.HelpKeyField = Global.Localization.StringTable.EmptyText()
        Me.Txt_kecamatan.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_kecamatan.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.InputFontName(), 9.0!)
        Me.Txt_kecamatan.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_kecamatan.Location = New System.Drawing.Point(178, 42)
        Me.Txt_kecamatan.MaxLength = 20
        Me.Txt_kecamatan.MaxValue = 25.0R
        Me.Txt_kecamatan.MinValue = 0.0R
        Me.Txt_kecamatan.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.Txt_kecamatan.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txt_kecamatan.Name = Global.Localization.StringTable.LazyString25766()
        Me.Txt_kecamatan.OpenHelpUp = False
        Me.Txt_kecamatan.PinCode = False
        Me.Txt_kecamatan.Size = New System.Drawing.Size(204, 20)
        Me.Txt_kecamatan.TabIndex = 1
        Me.Txt_kecamatan.TableName = Global.Localization.StringTable.EmptyText()
        '
        'Cmb_provinsi
        '
        Me.Cmb_provinsi.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cmb_provinsi.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Cmb_provinsi.BackColor = System.Drawing.Color.White
        Me.Cmb_provinsi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_provinsi.Font = New System.Drawing.Font(Global.Localization.StringTable.GridFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_provinsi.FormattingEnabled = True
        Me.Cmb_provinsi.Items.AddRange(New Object() {Global.Localization.StringTable.LazyString25767(), Global.Localization.StringTable.LazyString25768(), Global.Localization.StringTable.LazyString25769(), Global.Localization.StringTable.LazyString25770()})
        Me.Cmb_provinsi.Location = New System.Drawing.Point(178, 15)
        Me.Cmb_provinsi.MaxLength = 25
        Me.Cmb_provinsi.Name = Global.Localization.StringTable.LazyString25771()
        Me.Cmb_provinsi.Size = New System.Drawing.Size(204, 23)
        Me.Cmb_provinsi.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Maroon
        Me.Label29.Location = New System.Drawing.Point(56, 20)
        Me.Label29.Name = Global.Localization.StringTable.NameString02()
        Me.Label29.Size = New System.Drawing.Size(70, 15)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = Global.Localization.StringTable.LazyString25772()
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(56, 74)
        Me.Label31.Name = Global.Localization.StringTable.CachedString606()
        Me.Label31.Size = New System.Drawing.Size(75, 15)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = Global.Localization.StringTable.LazyString25773()
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Maroon
        Me.Label30.Location = New System.Drawing.Point(56, 46)
        Me.Label30.Name = Global.Localization.StringTable.NameString03()
        Me.Label30.Size = New System.Drawing.Size(74, 15)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = Global.Localization.StringTable.LazyString25774()
        '
        'OptionPanel
        '
        Me.OptionPanel.BackColor = System.Drawing.Color.White
        Me.OptionPanel.Controls.Add(Me.DashOptCheck)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox11)
        Me.OptionPanel.Controls.Add(Me.RemPurcCheck)
        Me.OptionPanel.Controls.Add(Me.ModPurcCheck)
        Me.OptionPanel.Controls.Add(Me.AddPurcCheck)
        Me.OptionPanel.Controls.Add(Me.InfoLabel)
        Me.OptionPanel.Controls.Add(Me.ViewPurcCheck)
        Me.OptionPanel.Controls.Add(Me.RemInvCheck)
        Me.OptionPanel.Controls.Add(Me.ModInvCheck)
        Me.OptionPanel.Controls.Add(Me.AddInvCheck)
        Me.OptionPanel.Controls.Add(Me.OptionLabel39)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox40)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox41)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox42)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox43)
        Me.OptionPanel.Controls.Add(Me.OptionLabel34)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox35)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox36)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox37)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox38)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox33)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox32)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox31)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox30)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox29)
        Me.OptionPanel.Controls.Add(Me.OptionLabel28)
        Me.OptionPanel.Controls.Add(Me.OptionLabel27)
        Me.OptionPanel.Controls.Add(Me.OptionLabel24)
        Me.OptionPanel.Controls.Add(Me.OptionLabel25)
        Me.OptionPanel.Controls.Add(Me.OptionLabel26)
        Me.OptionPanel.Controls.Add(Me.OptionLabel22)
        Me.OptionPanel.Controls.Add(Me.OptionLabel23)
        Me.OptionPanel.Controls.Add(Me.OptionLabel21)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox20)
        Me.OptionPanel.Controls.Add(Me.OptionLabel19)
        Me.OptionPanel.Controls.Add(Me.OptionLabel18)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox16)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox17)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox14)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox15)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox10)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox12)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox13)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox06)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox07)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox08)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox09)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox44)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox45)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox46)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox01)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox02)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox03)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox04)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox05)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox47)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox48)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox49)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox50)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox51)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox52)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox53)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox54)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox55)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox56)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox57)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox58)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox59)
        Me.OptionPanel.Controls.Add(Me.OptionCheckBox60)
        Me.OptionPanel.Location = New System.Drawing.Point(38, 95)
        Me.OptionPanel.Name = Global.Localization.StringTable.LazyString25775()
        Me.OptionPanel.Size = New System.Drawing.Size(683, 401)
        Me.OptionPanel.TabIndex = 3
        '
        'DashOptCheck
        '
        Me.DashOptCheck.AutoSize = True
        Me.DashOptCheck.Checked = True
        Me.DashOptCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DashOptCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DashOptCheck.ForeColor = System.Drawing.Color.Black
        Me.DashOptCheck.Location = New System.Drawing.Point(137, 7)
        Me.DashOptCheck.Name = Global.Localization.StringTable.LazyString25776()
        Me.DashOptCheck.Size = New System.Drawing.Size(88, 19)
        Me.DashOptCheck.TabIndex = 2
        Me.DashOptCheck.Text = Global.Localization.StringTable.LazyString25777()
        Me.DashOptCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DashOptCheck.UseVisualStyleBackColor = True
        '
        'OptionCheckBox11
        '
        Me.OptionCheckBox11.AutoSize = True
        Me.OptionCheckBox11.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox11.Location = New System.Drawing.Point(140, 381)
        Me.OptionCheckBox11.Name = Global.Localization.StringTable.LazyString25778()
        Me.OptionCheckBox11.Size = New System.Drawing.Size(143, 19)
        Me.OptionCheckBox11.TabIndex = 135
        Me.OptionCheckBox11.Text = Global.Localization.StringTable.LazyString25779()
        Me.OptionCheckBox11.UseVisualStyleBackColor = True
        '
        'RemPurcCheck
        '
        Me.RemPurcCheck.AutoSize = True
        Me.RemPurcCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemPurcCheck.Location = New System.Drawing.Point(468, 211)
        Me.RemPurcCheck.Name = Global.Localization.StringTable.LazyString25780()
        Me.RemPurcCheck.Size = New System.Drawing.Size(72, 19)
        Me.RemPurcCheck.TabIndex = 64
        Me.RemPurcCheck.Text = Global.Localization.StringTable.TextString04()
        Me.RemPurcCheck.UseVisualStyleBackColor = True
        '
        'ModPurcCheck
        '
        Me.ModPurcCheck.AutoSize = True
        Me.ModPurcCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModPurcCheck.Location = New System.Drawing.Point(388, 211)
        Me.ModPurcCheck.Name = Global.Localization.StringTable.LazyString25781()
        Me.ModPurcCheck.Size = New System.Drawing.Size(60, 19)
        Me.ModPurcCheck.TabIndex = 63
        Me.ModPurcCheck.Text = Global.Localization.StringTable.GetString928()
        Me.ModPurcCheck.UseVisualStyleBackColor = True
        '
        'AddPurcCheck
        '
        Me.AddPurcCheck.AutoSize = True
        Me.AddPurcCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddPurcCheck.Location = New System.Drawing.Point(317, 211)
        Me.AddPurcCheck.Name = Global.Localization.StringTable.LazyString25782()
        Me.AddPurcCheck.Size = New System.Drawing.Size(47, 19)
        Me.AddPurcCheck.TabIndex = 62
        Me.AddPurcCheck.Text = Global.Localization.StringTable.TextString03()
        Me.AddPurcCheck.UseVisualStyleBackColor = True
        '
        'InfoLabel
        '
        Me.InfoLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InfoLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoLabel.Location = New System.Drawing.Point(137, 212)
        Me.InfoLabel.Name = Global.Localization.StringTable.NameString04()
        Me.InfoLabel.Size = New System.Drawing.Size(100, 17)
        Me.InfoLabel.TabIndex = 419
        Me.InfoLabel.Text = Global.Localization.StringTable.LazyString25783()
        '
        'ViewPurcCheck
        '
        Me.ViewPurcCheck.AutoSize = True
        Me.ViewPurcCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewPurcCheck.Location = New System.Drawing.Point(250, 211)
        Me.ViewPurcCheck.Name = Global.Localization.StringTable.LazyString25784()
        Me.ViewPurcCheck.Size = New System.Drawing.Size(52, 19)
        Me.ViewPurcCheck.TabIndex = 61
        Me.ViewPurcCheck.Text = Global.Localization.StringTable.GetString13215()
        Me.ViewPurcCheck.UseVisualStyleBackColor = True
        '
        'RemInvCheck
        '
        Me.RemInvCheck.AutoSize = True
        Me.RemInvCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemInvCheck.Location = New System.Drawing.Point(468, 190)
        Me.RemInvCheck.Name = Global.Localization.StringTable.LazyString25785()
        Me.RemInvCheck.Size = New System.Drawing.Size(72, 19)
        Me.RemInvCheck.TabIndex = 54
        Me.RemInvCheck.Text = Global.Localization.StringTable.TextString04()
        Me.RemInvCheck.UseVisualStyleBackColor = True
        '
        'ModInvCheck
        '
        Me.ModInvCheck.AutoSize = True
        Me.ModInvCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModInvCheck.Location = New System.Drawing.Point(388, 190)
        Me.ModInvCheck.Name = Global.Localization.StringTable.LazyString25786()
        Me.ModInvCheck.Size = New System.Drawing.Size(60, 19)
        Me.ModInvCheck.TabIndex = 53
        Me.ModInvCheck.Text = Global.Localization.StringTable.GetString928()
        Me.ModInvCheck.UseVisualStyleBackColor = True
        '
        'AddInvCheck
        '
        Me.AddInvCheck.AutoSize = True
        Me.AddInvCheck.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddInvCheck.Location = New System.Drawing.Point(317, 190)
        Me.AddInvCheck.Name = Global.Localization.StringTable.LazyString25787()
        Me.AddInvCheck.Size = New System.Drawing.Size(47, 19)
        Me.AddInvCheck.TabIndex = 52
        Me.AddInvCheck.Text = Global.Localization.StringTable.TextString03()
        Me.AddInvCheck.UseVisualStyleBackColor = True
        '
        'OptionLabel39
        '
        Me.OptionLabel39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel39.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel39.Location = New System.Drawing.Point(137, 149)
        Me.OptionLabel39.Name = Global.Localization.StringTable.NameString05()
        Me.OptionLabel39.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel39.TabIndex = 414
        Me.OptionLabel39.Text = Global.Localization.StringTable.LazyString25788()
        '
        'OptionCheckBox40
        '
        Me.OptionCheckBox40.AutoSize = True
        Me.OptionCheckBox40.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox40.Location = New System.Drawing.Point(250, 148)
        Me.OptionCheckBox40.Name = Global.Localization.StringTable.LazyString25789()
        Me.OptionCheckBox40.Size = New System.Drawing.Size(52, 19)
        Me.OptionCheckBox40.TabIndex = 36
        Me.OptionCheckBox40.Text = Global.Localization.StringTable.GetString13215()
        Me.OptionCheckBox40.UseVisualStyleBackColor = True
        '
        'OptionCheckBox41
        '
        Me.OptionCheckBox41.AutoSize = True
        Me.OptionCheckBox41.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox41.Location = New System.Drawing.Point(468, 148)
        Me.OptionCheckBox41.Name = Global.Localization.StringTable.LazyString25790()
        Me.OptionCheckBox41.Size = New System.Drawing.Size(72, 19)
        Me.OptionCheckBox41.TabIndex = 39
        Me.OptionCheckBox41.Text = Global.Localization.StringTable.TextString04()
        Me.OptionCheckBox41.UseVisualStyleBackColor = True
        '
        'OptionCheckBox42
        '
        Me.OptionCheckBox42.AutoSize = True
        Me.OptionCheckBox42.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox42.Location = New System.Drawing.Point(388, 148)
        Me.OptionCheckBox42.Name = Global.Localization.StringTable.LazyString25791()
        Me.OptionCheckBox42.Size = New System.Drawing.Size(60, 19)
        Me.OptionCheckBox42.TabIndex = 38
        Me.OptionCheckBox42.Text = Global.Localization.StringTable.GetString928()
        Me.OptionCheckBox42.UseVisualStyleBackColor = True
        '
        'OptionCheckBox43
        '
        Me.OptionCheckBox43.AutoSize = True
        Me.OptionCheckBox43.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox43.Location = New System.Drawing.Point(317, 148)
        Me.OptionCheckBox43.Name = Global.Localization.StringTable.LazyString25792()
        Me.OptionCheckBox43.Size = New System.Drawing.Size(47, 19)
        Me.OptionCheckBox43.TabIndex = 37
        Me.OptionCheckBox43.Text = Global.Localization.StringTable.TextString03()
        Me.OptionCheckBox43.UseVisualStyleBackColor = True
        '
        'OptionLabel34
        '
        Me.OptionLabel34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel34.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel34.Location = New System.Drawing.Point(137, 107)
        Me.OptionLabel34.Name = Global.Localization.StringTable.NameString06()
        Me.OptionLabel34.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel34.TabIndex = 409
        Me.OptionLabel34.Text = Global.Localization.StringTable.TextString01()
        '
        'OptionCheckBox35
        '
        Me.OptionCheckBox35.AutoSize = True
        Me.OptionCheckBox35.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox35.Location = New System.Drawing.Point(250, 106)
        Me.OptionCheckBox35.Name = Global.Localization.StringTable.LazyString25793()
        Me.OptionCheckBox35.Size = New System.Drawing.Size(52, 19)
        Me.OptionCheckBox35.TabIndex = 27
        Me.OptionCheckBox35.Text = Global.Localization.StringTable.GetString13215()
        Me.OptionCheckBox35.UseVisualStyleBackColor = True
        '
        'OptionCheckBox36
        '
        Me.OptionCheckBox36.AutoSize = True
        Me.OptionCheckBox36.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox36.Location = New System.Drawing.Point(468, 106)
        Me.OptionCheckBox36.Name = Global.Localization.StringTable.LazyString25794()
        Me.OptionCheckBox36.Size = New System.Drawing.Size(72, 19)
        Me.OptionCheckBox36.TabIndex = 30
        Me.OptionCheckBox36.Text = Global.Localization.StringTable.TextString04()
        Me.OptionCheckBox36.UseVisualStyleBackColor = True
        '
        'OptionCheckBox37
        '
        Me.OptionCheckBox37.AutoSize = True
        Me.OptionCheckBox37.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox37.Location = New System.Drawing.Point(388, 106)
        Me.OptionCheckBox37.Name = Global.Localization.StringTable.LazyString25795()
        Me.OptionCheckBox37.Size = New System.Drawing.Size(60, 19)
        Me.OptionCheckBox37.TabIndex = 29
        Me.OptionCheckBox37.Text = Global.Localization.StringTable.GetString928()
        Me.OptionCheckBox37.UseVisualStyleBackColor = True
        '
        'OptionCheckBox38
        '
        Me.OptionCheckBox38.AutoSize = True
        Me.OptionCheckBox38.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox38.Location = New System.Drawing.Point(317, 106)
        Me.OptionCheckBox38.Name = Global.Localization.StringTable.LazyString25796()
        Me.OptionCheckBox38.Size = New System.Drawing.Size(47, 19)
        Me.OptionCheckBox38.TabIndex = 28
        Me.OptionCheckBox38.Text = Global.Localization.StringTable.TextString03()
        Me.OptionCheckBox38.UseVisualStyleBackColor = True
        '
        'OptionCheckBox33
        '
        Me.OptionCheckBox33.AutoSize = True
        Me.OptionCheckBox33.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox33.Location = New System.Drawing.Point(551, 85)
        Me.OptionCheckBox33.Name = Global.Localization.StringTable.LazyString25797()
        Me.OptionCheckBox33.Size = New System.Drawing.Size(85, 19)
        Me.OptionCheckBox33.TabIndex = 25
        Me.OptionCheckBox33.Text = Global.Localization.StringTable.LazyString25798()
        Me.OptionCheckBox33.UseVisualStyleBackColor = True
        '
        'OptionCheckBox32
        '
        Me.OptionCheckBox32.AutoSize = True
        Me.OptionCheckBox32.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox32.Location = New System.Drawing.Point(489, 331)
        Me.OptionCheckBox32.Name = Global.Localization.StringTable.LazyString25799()
        Me.OptionCheckBox32.Size = New System.Drawing.Size(106, 19)
        Me.OptionCheckBox32.TabIndex = 154
        Me.OptionCheckBox32.Text = Global.Localization.StringTable.LazyString25800()
        Me.OptionCheckBox32.UseVisualStyleBackColor = True
        '
        'OptionCheckBox31
        '
        Me.OptionCheckBox31.AutoSize = True
        Me.OptionCheckBox31.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox31.Location = New System.Drawing.Point(489, 258)
        Me.OptionCheckBox31.Name = Global.Localization.StringTable.LazyString25801()
        Me.OptionCheckBox31.Size = New System.Drawing.Size(98, 19)
        Me.OptionCheckBox31.TabIndex = 151
        Me.OptionCheckBox31.Text = Global.Localization.StringTable.LazyString25802()
        Me.OptionCheckBox31.UseVisualStyleBackColor = True
        '
        'OptionCheckBox30
        '
        Me.OptionCheckBox30.AutoSize = True
        Me.OptionCheckBox30.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox30.Location = New System.Drawing.Point(489, 304)
        Me.OptionCheckBox30.Name = Global.Localization.StringTable.LazyString25803()
        Me.OptionCheckBox30.Size = New System.Drawing.Size(128, 19)
        Me.OptionCheckBox30.TabIndex = 153
        Me.OptionCheckBox30.Text = Global.Localization.StringTable.LazyString25804()
        Me.OptionCheckBox30.UseVisualStyleBackColor = True
        '
        'OptionCheckBox29
        '
        Me.OptionCheckBox29.AutoSize = True
        Me.OptionCheckBox29.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox29.Location = New System.Drawing.Point(489, 281)
        Me.OptionCheckBox29.Name = Global.Localization.StringTable.LazyString25805()
        Me.OptionCheckBox29.Size = New System.Drawing.Size(87, 19)
        Me.OptionCheckBox29.TabIndex = 152
        Me.OptionCheckBox29.Text = Global.Localization.StringTable.GetString8646()
        Me.OptionCheckBox29.UseVisualStyleBackColor = True
        '
        'OptionLabel28
        '
        Me.OptionLabel28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel28.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel28.Location = New System.Drawing.Point(137, 233)
        Me.OptionLabel28.Name = Global.Localization.StringTable.CachedString497()
        Me.OptionLabel28.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel28.TabIndex = 243
        Me.OptionLabel28.Text = Global.Localization.StringTable.CachedString18289()
        '
        'OptionLabel27
        '
        Me.OptionLabel27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel27.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel27.Location = New System.Drawing.Point(137, 191)
        Me.OptionLabel27.Name = Global.Localization.StringTable.CachedString500()
        Me.OptionLabel27.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel27.TabIndex = 242
        Me.OptionLabel27.Text = Global.Localization.StringTable.LookupString23339()
        '
        'OptionLabel24
        '
        Me.OptionLabel24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel24.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel24.Location = New System.Drawing.Point(137, 170)
        Me.OptionLabel24.Name = Global.Localization.StringTable.CachedString507()
        Me.OptionLabel24.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel24.TabIndex = 241
        Me.OptionLabel24.Text = Global.Localization.StringTable.LazyString25806()
        '
        'OptionLabel25
        '
        Me.OptionLabel25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel25.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel25.Location = New System.Drawing.Point(137, 128)
        Me.OptionLabel25.Name = Global.Localization.StringTable.CachedString399()
        Me.OptionLabel25.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel25.TabIndex = 240
        Me.OptionLabel25.Text = Global.Localization.StringTable.LookupString23337()
        '
        'OptionLabel26
        '
        Me.OptionLabel26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel26.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel26.Location = New System.Drawing.Point(137, 86)
        Me.OptionLabel26.Name = Global.Localization.StringTable.CachedString400()
        Me.OptionLabel26.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel26.TabIndex = 239
        Me.OptionLabel26.Text = Global.Localization.StringTable.LazyString25807()
        '
        'OptionLabel22
        '
        Me.OptionLabel22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel22.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel22.Location = New System.Drawing.Point(137, 55)
        Me.OptionLabel22.Name = Global.Localization.StringTable.CachedString401()
        Me.OptionLabel22.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel22.TabIndex = 238
        Me.OptionLabel22.Text = Global.Localization.StringTable.LazyString2009()
        '
        'OptionLabel23
        '
        Me.OptionLabel23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptionLabel23.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel23.Location = New System.Drawing.Point(137, 32)
        Me.OptionLabel23.Name = Global.Localization.StringTable.NameString07()
        Me.OptionLabel23.Size = New System.Drawing.Size(100, 17)
        Me.OptionLabel23.TabIndex = 237
        Me.OptionLabel23.Text = Global.Localization.StringTable.LazyString2106()
        '
        'OptionLabel21
        '
        Me.OptionLabel21.AutoSize = True
        Me.OptionLabel21.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel21.Location = New System.Drawing.Point(18, 89)
        Me.OptionLabel21.Name = Global.Localization.StringTable.CachedString523()
        Me.OptionLabel21.Size = New System.Drawing.Size(97, 15)
        Me.OptionLabel21.TabIndex = 236
        Me.OptionLabel21.Text = Global.Localization.StringTable.LazyString25808()
        '
        'OptionCheckBox20
        '
        Me.OptionCheckBox20.AutoSize = True
        Me.OptionCheckBox20.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox20.Location = New System.Drawing.Point(250, 232)
        Me.OptionCheckBox20.Name = Global.Localization.StringTable.LazyString25809()
        Me.OptionCheckBox20.Size = New System.Drawing.Size(52, 19)
        Me.OptionCheckBox20.TabIndex = 71
        Me.OptionCheckBox20.Text = Global.Localization.StringTable.GetString13215()
        Me.OptionCheckBox20.UseVisualStyleBackColor = True
        '
        'OptionLabel19
        '
        Me.OptionLabel19.AutoSize = True
        Me.OptionLabel19.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel19.Location = New System.Drawing.Point(18, 35)
        Me.OptionLabel19.Name = Global.Localization.StringTable.CachedString411()
        Me.OptionLabel19.Size = New System.Drawing.Size(55, 15)
        Me.OptionLabel19.TabIndex = 234
        Me.OptionLabel19.Text = Global.Localization.StringTable.LazyString25810()
        '
        'OptionLabel18
        '
        Me.OptionLabel18.AutoSize = True
        Me.OptionLabel18.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionLabel18.Location = New System.Drawing.Point(18, 258)
        Me.OptionLabel18.Name = Global.Localization.StringTable.NameString08()
        Me.OptionLabel18.Size = New System.Drawing.Size(62, 15)
        Me.OptionLabel18.TabIndex = 233
        Me.OptionLabel18.Text = Global.Localization.StringTable.LazyString25811()
        '
        'OptionCheckBox16
        '
        Me.OptionCheckBox16.AutoSize = True
        Me.OptionCheckBox16.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox16.Location = New System.Drawing.Point(304, 356)
        Me.OptionCheckBox16.Name = Global.Localization.StringTable.LazyString25812()
        Me.OptionCheckBox16.Size = New System.Drawing.Size(137, 19)
        Me.OptionCheckBox16.TabIndex = 145
        Me.OptionCheckBox16.Text = Global.Localization.StringTable.LazyString25813()
        Me.OptionCheckBox16.UseVisualStyleBackColor = True
        '
        'OptionCheckBox17
        '
        Me.OptionCheckBox17.AutoSize = True
        Me.OptionCheckBox17.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox17.Location = New System.Drawing.Point(304, 331)
        Me.OptionCheckBox17.Name = Global.Localization.StringTable.LazyString25814()
        Me.OptionCheckBox17.Size = New System.Drawing.Size(137, 19)
        Me.OptionCheckBox17.TabIndex = 144
        Me.OptionCheckBox17.Text = Global.Localization.StringTable.LazyString25815()
        Me.OptionCheckBox17.UseVisualStyleBackColor = True
        '
        'OptionCheckBox14
        '
        Me.OptionCheckBox14.AutoSize = True
        Me.OptionCheckBox14.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox14.Location = New System.Drawing.Point(304, 306)
        Me.OptionCheckBox14.Name = Global.Localization.StringTable.LazyString25816()
        Me.OptionCheckBox14.Size = New System.Drawing.Size(158, 19)
        Me.OptionCheckBox14.TabIndex = 143
        Me.OptionCheckBox14.Text = Global.Localization.StringTable.LazyString25817()
        Me.OptionCheckBox14.UseVisualStyleBackColor = True
        '
        'OptionCheckBox15
        '
        Me.OptionCheckBox15.AutoSize = True
        Me.OptionCheckBox15.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox15.Location = New System.Drawing.Point(304, 381)
        Me.OptionCheckBox15.Name = Global.Localization.StringTable.LazyString25818()
        Me.OptionCheckBox15.Size = New System.Drawing.Size(156, 19)
        Me.OptionCheckBox15.TabIndex = 146
        Me.OptionCheckBox15.Text = Global.Localization.StringTable.LazyString25819()
        Me.OptionCheckBox15.UseVisualStyleBackColor = True
        '
        'OptionCheckBox10
        '
        Me.OptionCheckBox10.AutoSize = True
        Me.OptionCheckBox10.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox10.Location = New System.Drawing.Point(140, 333)
        Me.OptionCheckBox10.Name = Global.Localization.StringTable.LazyString25820()
        Me.OptionCheckBox10.Size = New System.Drawing.Size(112, 19)
        Me.OptionCheckBox10.TabIndex = 132
        Me.OptionCheckBox10.Text = Global.Localization.StringTable.LazyString25821()
        Me.OptionCheckBox10.UseVisualStyleBackColor = True
        '
        'OptionCheckBox12
        '
        Me.OptionCheckBox12.AutoSize = True
        Me.OptionCheckBox12.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox12.Location = New System.Drawing.Point(304, 281)
        Me.OptionCheckBox12.Name = Global.Localization.StringTable.LazyString25822()
        Me.OptionCheckBox12.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheckBox12.TabIndex = 142
        Me.OptionCheckBox12.Text = Global.Localization.StringTable.LazyString25823()
        Me.OptionCheckBox12.UseVisualStyleBackColor = True
        '
        'OptionCheckBox13
        '
        Me.OptionCheckBox13.AutoSize = True
        Me.OptionCheckBox13.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox13.Location = New System.Drawing.Point(304, 258)
        Me.OptionCheckBox13.Name = Global.Localization.StringTable.LazyString25824()
        Me.OptionCheckBox13.Size = New System.Drawing.Size(129, 19)
        Me.OptionCheckBox13.TabIndex = 141
        Me.OptionCheckBox13.Text = Global.Localization.StringTable.StringAt17968()
        Me.OptionCheckBox13.UseVisualStyleBackColor = True
        '
        'OptionCheckBox06
        '
        Me.OptionCheckBox06.AutoSize = True
        Me.OptionCheckBox06.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox06.Location = New System.Drawing.Point(140, 258)
        Me.OptionCheckBox06.Name = Global.Localization.StringTable.LazyString25825()
        Me.OptionCheckBox06.Size = New System.Drawing.Size(84, 19)
        Me.OptionCheckBox06.TabIndex = 128
        Me.OptionCheckBox06.Text = Global.Localization.StringTable.LazyString25826()
        Me.OptionCheckBox06.UseVisualStyleBackColor = True
        '
        'OptionCheckBox07
        '
        Me.OptionCheckBox07.AutoSize = True
        Me.OptionCheckBox07.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox07.Location = New System.Drawing.Point(140, 358)
        Me.OptionCheckBox07.Name = Global.Localization.StringTable.LazyString25827()
        Me.OptionCheckBox07.Size = New System.Drawing.Size(129, 19)
        Me.OptionCheckBox07.TabIndex = 133
        Me.OptionCheckBox07.Text = Global.Localization.StringTable.LazyString25828()
        Me.OptionCheckBox07.UseVisualStyleBackColor = True
        '
        'OptionCheckBox08
        '
        Me.OptionCheckBox08.AutoSize = True
        Me.OptionCheckBox08.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox08.Location = New System.Drawing.Point(140, 308)
        Me.OptionCheckBox08.Name = Global.Localization.StringTable.LazyString25829()
        Me.OptionCheckBox08.Size = New System.Drawing.Size(117, 19)
        Me.OptionCheckBox08.TabIndex = 130
        Me.OptionCheckBox08.Text = Global.Localization.StringTable.LazyString25830()
        Me.OptionCheckBox08.UseVisualStyleBackColor = True
        '
        'OptionCheckBox09
        '
        Me.OptionCheckBox09.AutoSize = True
        Me.OptionCheckBox09.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox09.Location = New System.Drawing.Point(140, 283)
        Me.OptionCheckBox09.Name = Global.Localization.StringTable.LazyString25831()
        Me.OptionCheckBox09.Size = New System.Drawing.Size(86, 19)
        Me.OptionCheckBox09.TabIndex = 129
        Me.OptionCheckBox09.Text = Global.Localization.StringTable.LazyString25832()
        Me.OptionCheckBox09.UseVisualStyleBackColor = True
        '
        'OptionCheckBox44
        '
        Me.OptionCheckBox44.AutoSize = True
        Me.OptionCheckBox44.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox44.Location = New System.Drawing.Point(250, 169)
        Me.OptionCheckBox44.Name = Global.Localization.StringTable.LazyString25833()
        Me.OptionCheckBox44.Size = New System.Drawing.Size(52, 19)
        Me.OptionCheckBox44.TabIndex = 41
        Me.OptionCheckBox44.Text = Global.Localization.StringTable.GetString13215()
        Me.OptionCheckBox44.UseVisualStyleBackColor = True
        '
        'OptionCheckBox45
        '
        Me.OptionCheckBox45.AutoSize = True
        Me.OptionCheckBox45.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox45.Location = New System.Drawing.Point(468, 169)
        Me.OptionCheckBox45.Name = Global.Localization.StringTable.LazyString25834()
        Me.OptionCheckBox45.Size = New System.Drawing.Size(72, 19)
        Me.OptionCheckBox45.TabIndex = 44
        Me.OptionCheckBox45.Text = Global.Localization.StringTable.TextString04()
        Me.OptionCheckBox45.UseVisualStyleBackColor = True
        '
        'OptionCheckBox46
        '
        Me.OptionCheckBox46.AutoSize = True
        Me.OptionCheckBox46.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox46.Location = New System.Drawing.Point(388, 169)
        Me.OptionCheckBox46.Name = Global.Localization.StringTable.LazyString25835()
        Me.OptionCheckBox46.Size = New System.Drawing.Size(60, 19)
        Me.OptionCheckBox46.TabIndex = 43
        Me.OptionCheckBox46.Text = Global.Localization.StringTable.GetString928()
        Me.OptionCheckBox46.UseVisualStyleBackColor = True
        '
        'OptionCheckBox01
        '
        Me.OptionCheckBox01.AutoSize = True
        Me.OptionCheckBox01.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox01.Location = New System.Drawing.Point(317, 169)
        Me.OptionCheckBox01.Name = Global.Localization.StringTable.LazyString25836()
        Me.OptionCheckBox01.Size = New System.Drawing.Size(47, 19)
        Me.OptionCheckBox01.TabIndex = 42
        Me.OptionCheckBox01.Text = Global.Localization.StringTable.TextString03()
        Me.OptionCheckBox01.UseVisualStyleBackColor = True
        '
        'OptionCheckBox02
        '
        Me.OptionCheckBox02.AutoSize = True
        Me.OptionCheckBox02.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox02.Location = New System.Drawing.Point(250, 127)
        Me.OptionCheckBox02.Name = Global.Localization.StringTable.LazyString25837()
        Me.OptionCheckBox02.Size = New System.Drawing.Size(52, 19)
        Me.OptionCheckBox02.TabIndex = 31
        Me.OptionCheckBox02.Text = Global.Localization.StringTable.GetString13215()
        Me.OptionCheckBox02.UseVisualStyleBackColor = True
        '
        'OptionCheckBox03
        '
        Me.OptionCheckBox03.AutoSize = True
        Me.OptionCheckBox03.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox03.Location = New System.Drawing.Point(468, 127)
        Me.OptionCheckBox03.Name = Global.Localization.StringTable.LazyString25838()
        Me.OptionCheckBox03.Size = New System.Drawing.Size(72, 19)
        Me.OptionCheckBox03.TabIndex = 34
        Me.OptionCheckBox03.Text = Global.Localization.StringTable.TextString04()
        Me.OptionCheckBox03.UseVisualStyleBackColor = True
        '
        'OptionCheckBox04
        '
        Me.OptionCheckBox04.AutoSize = True
        Me.OptionCheckBox04.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox04.Location = New System.Drawing.Point(388, 127)
        Me.OptionCheckBox04.Name = Global.Localization.StringTable.LazyString25839()
        Me.OptionCheckBox04.Size = New System.Drawing.Size(60, 19)
        Me.OptionCheckBox04.TabIndex = 33
        Me.OptionCheckBox04.Text = Global.Localization.StringTable.GetString928()
        Me.OptionCheckBox04.UseVisualStyleBackColor = True
        '
        'OptionCheckBox05
        '
        Me.OptionCheckBox05.AutoSize = True
        Me.OptionCheckBox05.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox05.Location = New System.Drawing.Point(317, 127)
        Me.OptionCheckBox05.Name = Global.Localization.StringTable.LazyString25840()
        Me.OptionCheckBox05.Size = New System.Drawing.Size(47, 19)
        Me.OptionCheckBox05.TabIndex = 32
        Me.OptionCheckBox05.Text = Global.Localization.StringTable.TextString03()
        Me.OptionCheckBox05.UseVisualStyleBackColor = True
        '
        'OptionCheckBox47
        '
        Me.OptionCheckBox47.AutoSize = True
        Me.OptionCheckBox47.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox47.Location = New System.Drawing.Point(250, 85)
        Me.OptionCheckBox47.Name = Global.Localization.StringTable.LazyString25841()
        Me.OptionCheckBox47.Size = New System.Drawing.Size(52, 19)
        Me.OptionCheckBox47.TabIndex = 21
        Me.OptionCheckBox47.Text = Global.Localization.StringTable.GetString13215()
        Me.OptionCheckBox47.UseVisualStyleBackColor = True
        '
        'OptionCheckBox48
        '
        Me.OptionCheckBox48.AutoSize = True
        Me.OptionCheckBox48.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox48.Location = New System.Drawing.Point(250, 190)
        Me.OptionCheckBox48.Name = Global.Localization.StringTable.LazyString25842()
        Me.OptionCheckBox48.Size = New System.Drawing.Size(52, 19)
        Me.OptionCheckBox48.TabIndex = 51
        Me.OptionCheckBox48.Text = Global.Localization.StringTable.GetString13215()
        Me.OptionCheckBox48.UseVisualStyleBackColor = True
        '
        'OptionCheckBox49
        '
        Me.OptionCheckBox49.AutoSize = True
        Me.OptionCheckBox49.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox49.Location = New System.Drawing.Point(468, 85)
        Me.OptionCheckBox49.Name = Global.Localization.StringTable.LazyString25843()
        Me.OptionCheckBox49.Size = New System.Drawing.Size(72, 19)
        Me.OptionCheckBox49.TabIndex = 24
        Me.OptionCheckBox49.Text = Global.Localization.StringTable.TextString04()
        Me.OptionCheckBox49.UseVisualStyleBackColor = True
        '
        'OptionCheckBox50
        '
        Me.OptionCheckBox50.AutoSize = True
        Me.OptionCheckBox50.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox50.Location = New System.Drawing.Point(388, 85)
        Me.OptionCheckBox50.Name = Global.Localization.StringTable.LazyString25844()
        Me.OptionCheckBox50.Size = New System.Drawing.Size(60, 19)
        Me.OptionCheckBox50.TabIndex = 23
        Me.OptionCheckBox50.Text = Global.Localization.StringTable.GetString928()
        Me.OptionCheckBox50.UseVisualStyleBackColor = True
        '
        'OptionCheckBox51
        '
        Me.OptionCheckBox51.AutoSize = True
        Me.OptionCheckBox51.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox51.Location = New System.Drawing.Point(317, 85)
        Me.OptionCheckBox51.Name = Global.Localization.StringTable.LazyString25845()
        Me.OptionCheckBox51.Size = New System.Drawing.Size(47, 19)
        Me.OptionCheckBox51.TabIndex = 22
        Me.OptionCheckBox51.Text = Global.Localization.StringTable.TextString03()
        Me.OptionCheckBox51.UseVisualStyleBackColor = True
        '
        'OptionCheckBox52
        '
        Me.OptionCheckBox52.AutoSize = True
        Me.OptionCheckBox52.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox52.Location = New System.Drawing.Point(388, 57)
        Me.OptionCheckBox52.Name = Global.Localization.StringTable.LazyString25846()
        Me.OptionCheckBox52.Size = New System.Drawing.Size(72, 19)
        Me.OptionCheckBox52.TabIndex = 10
        Me.OptionCheckBox52.Text = Global.Localization.StringTable.TextString04()
        Me.OptionCheckBox52.UseVisualStyleBackColor = True
        '
        'OptionCheckBox53
        '
        Me.OptionCheckBox53.AutoSize = True
        Me.OptionCheckBox53.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox53.Location = New System.Drawing.Point(317, 57)
        Me.OptionCheckBox53.Name = Global.Localization.StringTable.LazyString25847()
        Me.OptionCheckBox53.Size = New System.Drawing.Size(60, 19)
        Me.OptionCheckBox53.TabIndex = 9
        Me.OptionCheckBox53.Text = Global.Localization.StringTable.GetString928()
        Me.OptionCheckBox53.UseVisualStyleBackColor = True
        '
        'OptionCheckBox54
        '
        Me.OptionCheckBox54.AutoSize = True
        Me.OptionCheckBox54.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox54.Location = New System.Drawing.Point(468, 57)
        Me.OptionCheckBox54.Name = Global.Localization.StringTable.LazyString25848()
        Me.OptionCheckBox54.Size = New System.Drawing.Size(158, 19)
        Me.OptionCheckBox54.TabIndex = 11
        Me.OptionCheckBox54.Text = Global.Localization.StringTable.LazyString25849()
        Me.OptionCheckBox54.UseVisualStyleBackColor = True
        '
        'OptionCheckBox55
        '
        Me.OptionCheckBox55.AutoSize = True
        Me.OptionCheckBox55.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox55.Location = New System.Drawing.Point(250, 57)
        Me.OptionCheckBox55.Name = Global.Localization.StringTable.LazyString25850()
        Me.OptionCheckBox55.Size = New System.Drawing.Size(47, 19)
        Me.OptionCheckBox55.TabIndex = 8
        Me.OptionCheckBox55.Text = Global.Localization.StringTable.TextString03()
        Me.OptionCheckBox55.UseVisualStyleBackColor = True
        '
        'OptionCheckBox56
        '
        Me.OptionCheckBox56.AutoSize = True
        Me.OptionCheckBox56.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox56.Location = New System.Drawing.Point(607, 190)
        Me.OptionCheckBox56.Name = Global.Localization.StringTable.LazyString25851()
        Me.OptionCheckBox56.Size = New System.Drawing.Size(58, 19)
        Me.OptionCheckBox56.TabIndex = 56
        Me.OptionCheckBox56.Text = Global.Localization.StringTable.StringEntry11016()
        Me.OptionCheckBox56.UseVisualStyleBackColor = True
        '
        'OptionCheckBox57
        '
        Me.OptionCheckBox57.AutoSize = True
        Me.OptionCheckBox57.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox57.Location = New System.Drawing.Point(553, 190)
        Me.OptionCheckBox57.Name = Global.Localization.StringTable.LazyString25852()
        Me.OptionCheckBox57.Size = New System.Drawing.Size(51, 19)
        Me.OptionCheckBox57.TabIndex = 55
        Me.OptionCheckBox57.Text = Global.Localization.StringTable.CachedString15052()
        Me.OptionCheckBox57.UseVisualStyleBackColor = True
        '
        'OptionCheckBox58
        '
        Me.OptionCheckBox58.AutoSize = True
        Me.OptionCheckBox58.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox58.Location = New System.Drawing.Point(388, 34)
        Me.OptionCheckBox58.Name = Global.Localization.StringTable.LazyString25853()
        Me.OptionCheckBox58.Size = New System.Drawing.Size(72, 19)
        Me.OptionCheckBox58.TabIndex = 5
        Me.OptionCheckBox58.Text = Global.Localization.StringTable.TextString04()
        Me.OptionCheckBox58.UseVisualStyleBackColor = True
        '
        'OptionCheckBox59
        '
        Me.OptionCheckBox59.AutoSize = True
        Me.OptionCheckBox59.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox59.Location = New System.Drawing.Point(317, 34)
        Me.OptionCheckBox59.Name = Global.Localization.StringTable.LazyString25854()
        Me.OptionCheckBox59.Size = New System.Drawing.Size(60, 19)
        Me.OptionCheckBox59.TabIndex = 4
        Me.OptionCheckBox59.Text = Global.Localization.StringTable.GetString928()
        Me.OptionCheckBox59.UseVisualStyleBackColor = True
        '
        'OptionCheckBox60
        '
        Me.OptionCheckBox60.AutoSize = True
        Me.OptionCheckBox60.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCheckBox60.Location = New System.Drawing.Point(250, 34)
        Me.OptionCheckBox60.Name = Global.Localization.StringTable.LazyString25855()
        Me.OptionCheckBox60.Size = New System.Drawing.Size(47, 19)
        Me.OptionCheckBox60.TabIndex = 3
        Me.OptionCheckBox60.Text = Global.Localization.StringTable.TextString03()
        Me.OptionCheckBox60.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Label78)
        Me.Panel3.Controls.Add(Me.Txt_pin)
        Me.Panel3.Controls.Add(Me.DGV1)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.app_btnSearch_DuplicateOrder)
        Me.Panel3.Controls.Add(Me.Btn_BuatOrder)
        Me.Panel3.Controls.Add(Me.Btn_ResetSearch)
        Me.Panel3.Location = New System.Drawing.Point(125, 127)
        Me.Panel3.Name = Global.Localization.StringTable.LazyString25856()
        Me.Panel3.Size = New System.Drawing.Size(569, 329)
        Me.Panel3.TabIndex = 218
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(94, 280)
        Me.Label78.Name = Global.Localization.StringTable.NameString09()
        Me.Label78.Size = New System.Drawing.Size(44, 12)
        Me.Label78.TabIndex = 385
        Me.Label78.Text = Global.Localization.StringTable.LookupString15208()
        '
        'Txt_pin
        '
        Me.Txt_pin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txt_pin.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_pin.ActiveForeColor = System.Drawing.Color.Black
        Me.Txt_pin.AllowHelp = False
        Me.Txt_pin.AllowsNegative = False
        Me.Txt_pin.AllowsSpaces = True
        Me.Txt_pin.AllowType = False
        Me.Txt_pin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LCase
        Me.Txt_pin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_pin.CharCase = False
        Me.Txt_pin.conStr = Nothing
        Me.Txt_pin.DecimalsPlaces = CType(0, Short)
        Me.Txt_pin.EnableHelpButton = False
        Me.Txt_pin.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_pin.ForeColor = System.Drawing.Color.Black
        Me.Txt_pin.HasParentCntrl = True
        Me.Txt_pin.HelpFieldName = Global.Localization.StringTable.EmptyText()
        Me.Txt_pin.HelpImage = Nothing
        Me.Txt_pin.HelpKeyField = Global.Localization.StringTable.EmptyText()
        Me.Txt_pin.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_pin.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.GridFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_pin.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_pin.Location = New System.Drawing.Point(96, 295)
        Me.Txt_pin.MaxLength = 50
        Me.Txt_pin.MaxValue = 999999999999999.0R
        Me.Txt_pin.MinValue = 0.0R
        Me.Txt_pin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.Txt_pin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txt_pin.Name = Global.Localization.StringTable.GetString830()
        Me.Txt_pin.OpenHelpUp = False
        Me.Txt_pin.PinCode = False
        Me.Txt_pin.Size = New System.Drawing.Size(71, 18)
        Me.Txt_pin.TabIndex = 384
        Me.Txt_pin.TableName = Global.Localization.StringTable.EmptyText()
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.AllowUserToOrderColumns = True
        Me.DGV1.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DGV1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGV1.BackgroundColor = System.Drawing.Color.LightYellow
        Me.DGV1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font(Global.Localization.StringTable.GridFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGV1.Location = New System.Drawing.Point(96, 16)
        Me.DGV1.MultiSelect = False
        Me.DGV1.Name = Global.Localization.StringTable.LazyString25857()
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.RowHeadersWidth = 20
        Me.DGV1.Size = New System.Drawing.Size(365, 244)
        Me.DGV1.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(236, 277)
        Me.Button4.Name = Global.Localization.StringTable.LazyString25858()
        Me.Button4.Size = New System.Drawing.Size(52, 36)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = Global.Localization.StringTable.LazyString25859()
        Me.Button4.UseVisualStyleBackColor = False
        '
        'app_btnSearch_DuplicateOrder
        '
        Me.app_btnSearch_DuplicateOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.app_btnSearch_DuplicateOrder.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.app_btnSearch_DuplicateOrder.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.app_btnSearch_DuplicateOrder.ForeColor = System.Drawing.Color.Black
        Me.app_btnSearch_DuplicateOrder.Location = New System.Drawing.Point(409, 277)
        Me.app_btnSearch_DuplicateOrder.Name = Global.Localization.StringTable.LazyString25860()
        Me.app_btnSearch_DuplicateOrder.Size = New System.Drawing.Size(52, 36)
        Me.app_btnSearch_DuplicateOrder.TabIndex = 4
        Me.app_btnSearch_DuplicateOrder.Text = Global.Localization.StringTable.GetString14652()
        Me.app_btnSearch_DuplicateOrder.UseVisualStyleBackColor = False
        Me.app_btnSearch_DuplicateOrder.Visible = False
        '
        'Btn_BuatOrder
        '
        Me.Btn_BuatOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn_BuatOrder.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_BuatOrder.ForeColor = System.Drawing.Color.Black
        Me.Btn_BuatOrder.Location = New System.Drawing.Point(294, 277)
        Me.Btn_BuatOrder.Name = Global.Localization.StringTable.LazyString25861()
        Me.Btn_BuatOrder.Size = New System.Drawing.Size(52, 36)
        Me.Btn_BuatOrder.TabIndex = 2
        Me.Btn_BuatOrder.Text = Global.Localization.StringTable.LazyString25862()
        Me.Btn_BuatOrder.UseVisualStyleBackColor = False
        '
        'Btn_ResetSearch
        '
        Me.Btn_ResetSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Btn_ResetSearch.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ResetSearch.ForeColor = System.Drawing.Color.Black
        Me.Btn_ResetSearch.Location = New System.Drawing.Point(352, 277)
        Me.Btn_ResetSearch.Name = Global.Localization.StringTable.LazyString25863()
        Me.Btn_ResetSearch.Size = New System.Drawing.Size(54, 36)
        Me.Btn_ResetSearch.TabIndex = 3
        Me.Btn_ResetSearch.Text = Global.Localization.StringTable.LazyString25864()
        Me.Btn_ResetSearch.UseVisualStyleBackColor = False
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label76.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(0, 0)
        Me.Label76.Name = Global.Localization.StringTable.GetString831()
        Me.Label76.Size = New System.Drawing.Size(800, 26)
        Me.Label76.TabIndex = 1
        Me.Label76.Text = Global.Localization.StringTable.LazyString25865()
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(216, 10)
        Me.Label77.Name = Global.Localization.StringTable.NameString10()
        Me.Label77.Size = New System.Drawing.Size(110, 13)
        Me.Label77.TabIndex = 387
        Me.Label77.Text = Global.Localization.StringTable.LazyString25866()
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Txt_password)
        Me.Panel4.Controls.Add(Me.Label77)
        Me.Panel4.Location = New System.Drawing.Point(125, 388)
        Me.Panel4.Name = Global.Localization.StringTable.GetString14650()
        Me.Panel4.Size = New System.Drawing.Size(569, 67)
        Me.Panel4.TabIndex = 0
        Me.Panel4.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DimGray
        Me.Button1.Location = New System.Drawing.Point(38, 8)
        Me.Button1.Name = Global.Localization.StringTable.GetString14651()
        Me.Button1.Size = New System.Drawing.Size(52, 46)
        Me.Button1.TabIndex = 389
        Me.Button1.Text = Global.Localization.StringTable.GetString14652()
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(435, 8)
        Me.Button2.Name = Global.Localization.StringTable.CachedString695()
        Me.Button2.Size = New System.Drawing.Size(67, 46)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = Global.Localization.StringTable.GetString14653()
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Txt_password
        '
        Me.Txt_password.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Txt_password.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_password.ActiveForeColor = System.Drawing.Color.Red
        Me.Txt_password.AllowHelp = False
        Me.Txt_password.AllowsNegative = False
        Me.Txt_password.AllowsSpaces = True
        Me.Txt_password.AllowType = True
        Me.Txt_password.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LCase
        Me.Txt_password.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_password.CharCase = False
        Me.Txt_password.conStr = Nothing
        Me.Txt_password.DecimalsPlaces = CType(0, Short)
        Me.Txt_password.EnableHelpButton = False
        Me.Txt_password.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_password.ForeColor = System.Drawing.Color.Black
        Me.Txt_password.HasParentCntrl = True
        Me.Txt_password.HelpFieldName = Global.Localization.StringTable.EmptyText()
        Me.Txt_password.HelpImage = Nothing
        Me.Txt_password.HelpKeyField = Global.Localization.StringTable.EmptyText()
        Me.Txt_password.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_password.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.InputFontName(), 9.0!)
        Me.Txt_password.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_password.Location = New System.Drawing.Point(219, 29)
        Me.Txt_password.MaxLength = 10
        Me.Txt_password.MaxValue = 25.0R
        Me.Txt_password.MinValue = 0.0R
        Me.Txt_password.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.Txt_password.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.Txt_password.Name = Global.Localization.StringTable.GetString14654()
        Me.Txt_password.OpenHelpUp = False
        Me.Txt_password.PinCode = False
        Me.Txt_password.Size = New System.Drawing.Size(137, 22)
        Me.Txt_password.TabIndex = 0
        Me.Txt_password.TableName = Global.Localization.StringTable.EmptyText()
        Me.Txt_password.UseSystemPasswordChar = True
        '
        'Btn_Close
        '
        Me.Btn_Close.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Btn_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Close.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Btn_Close.FlatAppearance.BorderSize = 0
        Me.Btn_Close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Close.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Close.ForeColor = System.Drawing.Color.Red
        Me.Btn_Close.Location = New System.Drawing.Point(774, 0)
        Me.Btn_Close.Margin = New System.Windows.Forms.Padding(0)
        Me.Btn_Close.Name = Global.Localization.StringTable.NameString11()
        Me.Btn_Close.Size = New System.Drawing.Size(26, 24)
        Me.Btn_Close.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Color_Backgound
        Me.Btn_Close.TabIndex = 64
        Me.Btn_Close.TabStop = False
        Me.Btn_Close.Text = Global.Localization.StringTable.TextString02()
        Me.Btn_Close.UseVisualStyleBackColor = False
        '
        'ItemSearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Global.Localization.StringTable.LazyString25867()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.OptionPanel.ResumeLayout(False)
        Me.OptionPanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Txt_kelurahan As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btn_mait As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Txt_kecamatan As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Cmb_provinsi As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents OptionPanel As System.Windows.Forms.Panel
    Friend WithEvents DashOptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents RemPurcCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ModPurcCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AddPurcCheck As System.Windows.Forms.CheckBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents ViewPurcCheck As System.Windows.Forms.CheckBox
    Friend WithEvents RemInvCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ModInvCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AddInvCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OptionLabel39 As System.Windows.Forms.Label
    Friend WithEvents OptionCheckBox40 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox41 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox43 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionLabel34 As System.Windows.Forms.Label
    Friend WithEvents OptionCheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionLabel28 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel27 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel24 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel25 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel26 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel22 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel23 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel21 As System.Windows.Forms.Label
    Friend WithEvents OptionCheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionLabel19 As System.Windows.Forms.Label
    Friend WithEvents OptionLabel18 As System.Windows.Forms.Label
    Friend WithEvents OptionCheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox06 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox07 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox08 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox09 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox44 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox45 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox46 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox01 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox02 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox03 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox04 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox05 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox47 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox49 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox50 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox51 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox52 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox53 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox54 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox55 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox56 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox57 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox58 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox59 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox60 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Txt_pin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents app_btnSearch_DuplicateOrder As System.Windows.Forms.Button
    Friend WithEvents Btn_BuatOrder As System.Windows.Forms.Button
    Friend WithEvents Btn_ResetSearch As System.Windows.Forms.Button
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Txt_password As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btn_Close As mySWTOOL.melraRel.MyButton.StylishButton

End Class
End Namespace
