Namespace App.Forms
Partial Class ReportForm5
    Inherits System.Windows.Forms.Form


    Friend WithEvents lblHead33 As System.Windows.Forms.Label
    Friend WithEvents btnClose As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlEntry As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents chkGD22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD21 As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents chkGD19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD20 As System.Windows.Forms.CheckBox
    Friend WithEvents lblPartyAddress4 As System.Windows.Forms.Label
    Friend WithEvents txtGD10 As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkGD25 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lblFileNo1 As System.Windows.Forms.Label
    Friend WithEvents rdoGD6 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGD5 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbGD21 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGD18 As System.Windows.Forms.ComboBox
    Friend WithEvents rdoGD4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGD7 As System.Windows.Forms.RadioButton
    Friend WithEvents dtpGD5 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtpGD2 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblKA4 As System.Windows.Forms.Label
    Friend WithEvents lblKA10 As System.Windows.Forms.Label
    Friend WithEvents mChkBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents chkGD3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblWarrNo2 As System.Windows.Forms.Label
    Friend WithEvents txtGD8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDistTName2 As System.Windows.Forms.Label
    Friend WithEvents txtGD7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDistCode2 As System.Windows.Forms.Label
    Friend WithEvents txtGD6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblDGrdCd22 As System.Windows.Forms.Label
    Friend WithEvents chkGD1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGD16 As System.Windows.Forms.CheckBox
    Friend WithEvents pnl6 As System.Windows.Forms.Panel
    Friend WithEvents rdoGD12 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGD9 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGD8 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGD11 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbGD19 As System.Windows.Forms.ComboBox
    Friend WithEvents lblGD4 As System.Windows.Forms.Label
    Friend WithEvents cmbGD20 As System.Windows.Forms.ComboBox
    Friend WithEvents lblCamp3 As System.Windows.Forms.Label
    Friend WithEvents pnlGD1 As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents chkGD4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblPartyAddress3 As System.Windows.Forms.Label
    Friend WithEvents cmbGD17 As System.Windows.Forms.ComboBox
    Friend WithEvents btnClear As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtGD11 As System.Windows.Forms.TextBox
    Friend WithEvents lblPartyAddress2 As System.Windows.Forms.Label
    Friend WithEvents dgrd1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblHead22 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblHead33 = New System.Windows.Forms.Label()
        Me.btnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlEntry = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.chkGD22 = New System.Windows.Forms.CheckBox()
        Me.chkGD24 = New System.Windows.Forms.CheckBox()
        Me.chkGD23 = New System.Windows.Forms.CheckBox()
        Me.chkGD21 = New System.Windows.Forms.CheckBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.chkGD19 = New System.Windows.Forms.CheckBox()
        Me.chkGD18 = New System.Windows.Forms.CheckBox()
        Me.chkGD20 = New System.Windows.Forms.CheckBox()
        Me.lblPartyAddress4 = New System.Windows.Forms.Label()
        Me.txtGD10 = New System.Windows.Forms.TextBox()
        Me.btnSearch = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkGD25 = New System.Windows.Forms.CheckBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.lblFileNo1 = New System.Windows.Forms.Label()
        Me.rdoGD6 = New System.Windows.Forms.RadioButton()
        Me.rdoGD5 = New System.Windows.Forms.RadioButton()
        Me.cmbGD21 = New System.Windows.Forms.ComboBox()
        Me.cmbGD18 = New System.Windows.Forms.ComboBox()
        Me.rdoGD4 = New System.Windows.Forms.RadioButton()
        Me.rdoGD7 = New System.Windows.Forms.RadioButton()
        Me.dtpGD5 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtpGD2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblKA4 = New System.Windows.Forms.Label()
        Me.lblKA10 = New System.Windows.Forms.Label()
        Me.mChkBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.chkGD3 = New System.Windows.Forms.CheckBox()
        Me.chkGD2 = New System.Windows.Forms.CheckBox()
        Me.lblWarrNo2 = New System.Windows.Forms.Label()
        Me.txtGD8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblDistTName2 = New System.Windows.Forms.Label()
        Me.txtGD7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblDistCode2 = New System.Windows.Forms.Label()
        Me.txtGD6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblDGrdCd22 = New System.Windows.Forms.Label()
        Me.chkGD1 = New System.Windows.Forms.CheckBox()
        Me.chkGD17 = New System.Windows.Forms.CheckBox()
        Me.chkGD16 = New System.Windows.Forms.CheckBox()
        Me.pnl6 = New System.Windows.Forms.Panel()
        Me.rdoGD12 = New System.Windows.Forms.RadioButton()
        Me.rdoGD9 = New System.Windows.Forms.RadioButton()
        Me.rdoGD8 = New System.Windows.Forms.RadioButton()
        Me.rdoGD11 = New System.Windows.Forms.RadioButton()
        Me.cmbGD19 = New System.Windows.Forms.ComboBox()
        Me.lblGD4 = New System.Windows.Forms.Label()
        Me.cmbGD20 = New System.Windows.Forms.ComboBox()
        Me.lblCamp3 = New System.Windows.Forms.Label()
        Me.pnlGD1 = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.chkGD4 = New System.Windows.Forms.CheckBox()
        Me.lblPartyAddress3 = New System.Windows.Forms.Label()
        Me.cmbGD17 = New System.Windows.Forms.ComboBox()
        Me.btnClear = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtGD11 = New System.Windows.Forms.TextBox()
        Me.lblPartyAddress2 = New System.Windows.Forms.Label()
        Me.dgrd1 = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblHead22 = New System.Windows.Forms.Label()
        Me.pnlEntry.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnl6.SuspendLayout()
        Me.pnlGD1.SuspendLayout()
        CType(Me.dgrd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHead33
        '
        Me.lblHead33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHead33.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHead33.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead33.ForeColor = System.Drawing.Color.Navy
        Me.lblHead33.Location = New System.Drawing.Point(0, 0)
        Me.lblHead33.Name = Localization.StringTable.HeadLabelName33()
        Me.lblHead33.Size = New System.Drawing.Size(800, 30)
        Me.lblHead33.TabIndex = 96
        Me.lblHead33.Text = Localization.StringTable.StringAt32368()
        Me.lblHead33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(768, 3)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.Name = Localization.StringTable.CloseButtonName()
        Me.btnClose.Size = New System.Drawing.Size(26, 26)
        Me.btnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.btnClose.TabIndex = 100
        Me.btnClose.TabStop = False
        Me.btnClose.Text = Localization.StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.White
        Me.pnlEntry.Controls.Add(Me.btnAdd)
        Me.pnlEntry.Controls.Add(Me.chkGD22)
        Me.pnlEntry.Controls.Add(Me.chkGD24)
        Me.pnlEntry.Controls.Add(Me.chkGD23)
        Me.pnlEntry.Controls.Add(Me.chkGD21)
        Me.pnlEntry.Controls.Add(Me.btnPrint)
        Me.pnlEntry.Controls.Add(Me.chkGD19)
        Me.pnlEntry.Controls.Add(Me.chkGD18)
        Me.pnlEntry.Controls.Add(Me.chkGD20)
        Me.pnlEntry.Controls.Add(Me.lblPartyAddress4)
        Me.pnlEntry.Controls.Add(Me.txtGD10)
        Me.pnlEntry.Controls.Add(Me.btnSearch)
        Me.pnlEntry.Controls.Add(Me.chkGD25)
        Me.pnlEntry.Controls.Add(Me.pnlMain)
        Me.pnlEntry.Controls.Add(Me.lblKA4)
        Me.pnlEntry.Controls.Add(Me.lblKA10)
        Me.pnlEntry.Controls.Add(Me.mChkBox)
        Me.pnlEntry.Controls.Add(Me.chkGD3)
        Me.pnlEntry.Controls.Add(Me.chkGD2)
        Me.pnlEntry.Controls.Add(Me.lblWarrNo2)
        Me.pnlEntry.Controls.Add(Me.txtGD8)
        Me.pnlEntry.Controls.Add(Me.lblDistTName2)
        Me.pnlEntry.Controls.Add(Me.txtGD7)
        Me.pnlEntry.Controls.Add(Me.lblDistCode2)
        Me.pnlEntry.Controls.Add(Me.txtGD6)
        Me.pnlEntry.Controls.Add(Me.lblDGrdCd22)
        Me.pnlEntry.Controls.Add(Me.chkGD1)
        Me.pnlEntry.Controls.Add(Me.chkGD17)
        Me.pnlEntry.Controls.Add(Me.chkGD16)
        Me.pnlEntry.Controls.Add(Me.pnl6)
        Me.pnlEntry.Controls.Add(Me.cmbGD19)
        Me.pnlEntry.Controls.Add(Me.lblGD4)
        Me.pnlEntry.Controls.Add(Me.cmbGD20)
        Me.pnlEntry.Controls.Add(Me.lblCamp3)
        Me.pnlEntry.DbFieldNames = Nothing
        Me.pnlEntry.DbPassword = Localization.StringTable.EmptyText()
        Me.pnlEntry.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.pnlEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Excel
        Me.pnlEntry.DbTableName = Localization.StringTable.EmptyText()
        Me.pnlEntry.DesignChngOn = False
        Me.pnlEntry.Location = New System.Drawing.Point(3, 34)
        Me.pnlEntry.Name = Localization.StringTable.CachedString18390()
        Me.pnlEntry.SetDbFldToQry = False
        Me.pnlEntry.Size = New System.Drawing.Size(797, 483)
        Me.pnlEntry.TabIndex = 101
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Azure
        Me.btnAdd.Location = New System.Drawing.Point(106, 348)
        Me.btnAdd.Name = Localization.StringTable.StringAt32369()
        Me.btnAdd.Size = New System.Drawing.Size(82, 52)
        Me.btnAdd.TabIndex = 633
        Me.btnAdd.Text = Localization.StringTable.StringAt32370()
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'chkGD22
        '
        Me.chkGD22.AutoSize = True
        Me.chkGD22.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD22.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 8.25!)
        Me.chkGD22.ForeColor = System.Drawing.Color.Purple
        Me.chkGD22.Location = New System.Drawing.Point(467, 142)
        Me.chkGD22.Name = Localization.StringTable.StringAt32371()
        Me.chkGD22.Size = New System.Drawing.Size(83, 17)
        Me.chkGD22.TabIndex = 632
        Me.chkGD22.Text = Localization.StringTable.StringAt32372()
        Me.chkGD22.UseVisualStyleBackColor = True
        '
        'chkGD24
        '
        Me.chkGD24.AutoSize = True
        Me.chkGD24.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD24.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 8.25!)
        Me.chkGD24.ForeColor = System.Drawing.Color.Purple
        Me.chkGD24.Location = New System.Drawing.Point(640, 142)
        Me.chkGD24.Name = Localization.StringTable.StringAt32373()
        Me.chkGD24.Size = New System.Drawing.Size(103, 17)
        Me.chkGD24.TabIndex = 631
        Me.chkGD24.Text = Localization.StringTable.StringAt32374()
        Me.chkGD24.UseVisualStyleBackColor = True
        '
        'chkGD23
        '
        Me.chkGD23.AutoSize = True
        Me.chkGD23.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD23.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 8.25!)
        Me.chkGD23.ForeColor = System.Drawing.Color.Purple
        Me.chkGD23.Location = New System.Drawing.Point(467, 119)
        Me.chkGD23.Name = Localization.StringTable.StringAt32375()
        Me.chkGD23.Size = New System.Drawing.Size(75, 17)
        Me.chkGD23.TabIndex = 630
        Me.chkGD23.Text = Localization.StringTable.StringAt32376()
        Me.chkGD23.UseVisualStyleBackColor = True
        '
        'chkGD21
        '
        Me.chkGD21.AutoSize = True
        Me.chkGD21.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD21.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 8.25!)
        Me.chkGD21.ForeColor = System.Drawing.Color.Purple
        Me.chkGD21.Location = New System.Drawing.Point(640, 119)
        Me.chkGD21.Name = Localization.StringTable.StringAt32377()
        Me.chkGD21.Size = New System.Drawing.Size(95, 17)
        Me.chkGD21.TabIndex = 629
        Me.chkGD21.Text = Localization.StringTable.LookupString15498()
        Me.chkGD21.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Honeydew
        Me.btnPrint.Location = New System.Drawing.Point(683, 289)
        Me.btnPrint.Name = Localization.StringTable.CachedString695()
        Me.btnPrint.Size = New System.Drawing.Size(80, 52)
        Me.btnPrint.TabIndex = 12
        Me.btnPrint.Text = Localization.StringTable.CachedString18199()
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'chkGD19
        '
        Me.chkGD19.AutoSize = True
        Me.chkGD19.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD19.ForeColor = System.Drawing.Color.Purple
        Me.chkGD19.Location = New System.Drawing.Point(640, 96)
        Me.chkGD19.Name = Localization.StringTable.StringAt32378()
        Me.chkGD19.Size = New System.Drawing.Size(144, 17)
        Me.chkGD19.TabIndex = 523
        Me.chkGD19.Text = Localization.StringTable.StringAt32379()
        Me.chkGD19.UseVisualStyleBackColor = True
        '
        'chkGD18
        '
        Me.chkGD18.AutoSize = True
        Me.chkGD18.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD18.Location = New System.Drawing.Point(467, 324)
        Me.chkGD18.Name = Localization.StringTable.StringAt32380()
        Me.chkGD18.Size = New System.Drawing.Size(172, 17)
        Me.chkGD18.TabIndex = 522
        Me.chkGD18.Text = Localization.StringTable.StringAt32381()
        Me.chkGD18.UseVisualStyleBackColor = False
        Me.chkGD18.Visible = False
        '
        'chkGD20
        '
        Me.chkGD20.AutoSize = True
        Me.chkGD20.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD20.ForeColor = System.Drawing.Color.Purple
        Me.chkGD20.Location = New System.Drawing.Point(467, 96)
        Me.chkGD20.Name = Localization.StringTable.StringAt32382()
        Me.chkGD20.Size = New System.Drawing.Size(166, 17)
        Me.chkGD20.TabIndex = 521
        Me.chkGD20.Text = Localization.StringTable.StringAt32383()
        Me.chkGD20.UseVisualStyleBackColor = True
        '
        'lblPartyAddress4
        '
        Me.lblPartyAddress4.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyAddress4.Location = New System.Drawing.Point(539, 32)
        Me.lblPartyAddress4.Name = Localization.StringTable.StringAt32384()
        Me.lblPartyAddress4.Size = New System.Drawing.Size(165, 15)
        Me.lblPartyAddress4.TabIndex = 520
        Me.lblPartyAddress4.Text = Localization.StringTable.StringAt32385()
        Me.lblPartyAddress4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPartyAddress4.Visible = False
        '
        'txtGD10
        '
        Me.txtGD10.BackColor = System.Drawing.Color.White
        Me.txtGD10.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGD10.Location = New System.Drawing.Point(111, 51)
        Me.txtGD10.Name = Localization.StringTable.LazyString2037()
        Me.txtGD10.ReadOnly = True
        Me.txtGD10.Size = New System.Drawing.Size(593, 21)
        Me.txtGD10.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.White
        Me.btnSearch.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSearch.FlatAppearance.BorderSize = 2
        Me.btnSearch.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.btnSearch.Location = New System.Drawing.Point(707, 51)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = Localization.StringTable.CachedString533()
        Me.btnSearch.Size = New System.Drawing.Size(36, 21)
        Me.btnSearch.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.btnSearch.TabIndex = 519
        Me.btnSearch.TabStop = False
        Me.btnSearch.Text = Localization.StringTable.CachedString534()
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'chkGD25
        '
        Me.chkGD25.AutoSize = True
        Me.chkGD25.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD25.Location = New System.Drawing.Point(467, 301)
        Me.chkGD25.Name = Localization.StringTable.StringAt32386()
        Me.chkGD25.Size = New System.Drawing.Size(132, 17)
        Me.chkGD25.TabIndex = 469
        Me.chkGD25.Text = Localization.StringTable.StringAt32387()
        Me.chkGD25.UseVisualStyleBackColor = True
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.White
        Me.pnlMain.Controls.Add(Me.lblFileNo1)
        Me.pnlMain.Controls.Add(Me.rdoGD6)
        Me.pnlMain.Controls.Add(Me.rdoGD5)
        Me.pnlMain.Controls.Add(Me.cmbGD21)
        Me.pnlMain.Controls.Add(Me.cmbGD18)
        Me.pnlMain.Controls.Add(Me.rdoGD4)
        Me.pnlMain.Controls.Add(Me.rdoGD7)
        Me.pnlMain.Controls.Add(Me.dtpGD5)
        Me.pnlMain.Controls.Add(Me.dtpGD2)
        Me.pnlMain.Location = New System.Drawing.Point(110, 219)
        Me.pnlMain.Name = Localization.StringTable.LazyString2032()
        Me.pnlMain.Size = New System.Drawing.Size(289, 111)
        Me.pnlMain.TabIndex = 468
        '
        'lblFileNo1
        '
        Me.lblFileNo1.AutoSize = True
        Me.lblFileNo1.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileNo1.Location = New System.Drawing.Point(177, 85)
        Me.lblFileNo1.Name = Localization.StringTable.GetCachedString2684()
        Me.lblFileNo1.Size = New System.Drawing.Size(11, 15)
        Me.lblFileNo1.TabIndex = 301
        Me.lblFileNo1.Text = Localization.StringTable.CachedText1480()
        '
        'rdoGD6
        '
        Me.rdoGD6.AutoSize = True
        Me.rdoGD6.Checked = True
        Me.rdoGD6.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGD6.Location = New System.Drawing.Point(14, 84)
        Me.rdoGD6.Name = Localization.StringTable.LookupString17109()
        Me.rdoGD6.Size = New System.Drawing.Size(64, 19)
        Me.rdoGD6.TabIndex = 11
        Me.rdoGD6.TabStop = True
        Me.rdoGD6.Text = Localization.StringTable.LazyString1982()
        Me.rdoGD6.UseVisualStyleBackColor = True
        '
        'rdoGD5
        '
        Me.rdoGD5.AutoSize = True
        Me.rdoGD5.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGD5.Location = New System.Drawing.Point(15, 59)
        Me.rdoGD5.Name = Localization.StringTable.LookupString17110()
        Me.rdoGD5.Size = New System.Drawing.Size(63, 19)
        Me.rdoGD5.TabIndex = 10
        Me.rdoGD5.Text = Localization.StringTable.GetString4017()
        Me.rdoGD5.UseVisualStyleBackColor = True
        '
        'cmbGD21
        '
        Me.cmbGD21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGD21.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGD21.FormattingEnabled = True
        Me.cmbGD21.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
        Me.cmbGD21.Location = New System.Drawing.Point(105, 33)
        Me.cmbGD21.Name = Localization.StringTable.LookupString17115()
        Me.cmbGD21.Size = New System.Drawing.Size(112, 23)
        Me.cmbGD21.TabIndex = 9
        Me.cmbGD21.Visible = False
        '
        'cmbGD18
        '
        Me.cmbGD18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGD18.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGD18.FormattingEnabled = True
        Me.cmbGD18.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.cmbGD18.Location = New System.Drawing.Point(105, 8)
        Me.cmbGD18.Name = Localization.StringTable.GetString908()
        Me.cmbGD18.Size = New System.Drawing.Size(112, 23)
        Me.cmbGD18.TabIndex = 7
        Me.cmbGD18.Visible = False
        '
        'rdoGD4
        '
        Me.rdoGD4.AutoSize = True
        Me.rdoGD4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGD4.Location = New System.Drawing.Point(15, 34)
        Me.rdoGD4.Name = Localization.StringTable.LookupString17116()
        Me.rdoGD4.Size = New System.Drawing.Size(74, 19)
        Me.rdoGD4.TabIndex = 8
        Me.rdoGD4.Text = Localization.StringTable.GetString9200()
        Me.rdoGD4.UseVisualStyleBackColor = True
        '
        'rdoGD7
        '
        Me.rdoGD7.AutoSize = True
        Me.rdoGD7.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGD7.Location = New System.Drawing.Point(15, 9)
        Me.rdoGD7.Name = Localization.StringTable.GetString9197()
        Me.rdoGD7.Size = New System.Drawing.Size(66, 19)
        Me.rdoGD7.TabIndex = 6
        Me.rdoGD7.Text = Localization.StringTable.GetString9198()
        Me.rdoGD7.UseVisualStyleBackColor = True
        '
        'dtpGD5
        '
        Me.dtpGD5.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtpGD5.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpGD5.ActiveForeColor = System.Drawing.Color.Red
        Me.dtpGD5.AllowBlank = True
        Me.dtpGD5.CalOnUp = False
        Me.dtpGD5.calVisible = True
        Me.dtpGD5.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGD5.ForeColor = System.Drawing.Color.Black
        Me.dtpGD5.InActiveBackColor = System.Drawing.Color.White
        Me.dtpGD5.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpGD5.InActiveForeColor = System.Drawing.Color.Black
        Me.dtpGD5.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtpGD5.Location = New System.Drawing.Point(105, 82)
        Me.dtpGD5.Mask = Localization.StringTable.DateMask()
        Me.dtpGD5.MaxDate = New Date(CType(0, Long))
        Me.dtpGD5.MinDate = New Date(CType(0, Long))
        Me.dtpGD5.Name = Localization.StringTable.GetCachedString2685()
        Me.dtpGD5.ShowCalButton = True
        Me.dtpGD5.Size = New System.Drawing.Size(65, 21)
        Me.dtpGD5.TabIndex = 6
        Me.dtpGD5.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtpGD5.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtpGD5.ValidatingType = GetType(Date)
        '
        'dtpGD2
        '
        Me.dtpGD2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtpGD2.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpGD2.ActiveForeColor = System.Drawing.Color.Red
        Me.dtpGD2.AllowBlank = True
        Me.dtpGD2.CalOnUp = False
        Me.dtpGD2.calVisible = True
        Me.dtpGD2.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGD2.ForeColor = System.Drawing.Color.Black
        Me.dtpGD2.InActiveBackColor = System.Drawing.Color.White
        Me.dtpGD2.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpGD2.InActiveForeColor = System.Drawing.Color.Black
        Me.dtpGD2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtpGD2.Location = New System.Drawing.Point(194, 82)
        Me.dtpGD2.Mask = Localization.StringTable.DateMask()
        Me.dtpGD2.MaxDate = New Date(CType(0, Long))
        Me.dtpGD2.MinDate = New Date(CType(0, Long))
        Me.dtpGD2.Name = Localization.StringTable.GetCachedString2686()
        Me.dtpGD2.ShowCalButton = True
        Me.dtpGD2.Size = New System.Drawing.Size(65, 21)
        Me.dtpGD2.TabIndex = 7
        Me.dtpGD2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtpGD2.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtpGD2.ValidatingType = GetType(Date)
        '
        'lblKA4
        '
        Me.lblKA4.AutoSize = True
        Me.lblKA4.BackColor = System.Drawing.Color.Transparent
        Me.lblKA4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKA4.Location = New System.Drawing.Point(39, 219)
        Me.lblKA4.Name = Localization.StringTable.LookupString17117()
        Me.lblKA4.Size = New System.Drawing.Size(43, 15)
        Me.lblKA4.TabIndex = 467
        Me.lblKA4.Text = Localization.StringTable.GetString892()
        '
        'lblKA10
        '
        Me.lblKA10.AutoSize = True
        Me.lblKA10.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKA10.Location = New System.Drawing.Point(39, 95)
        Me.lblKA10.Name = Localization.StringTable.CachedString606()
        Me.lblKA10.Size = New System.Drawing.Size(49, 15)
        Me.lblKA10.TabIndex = 280
        Me.lblKA10.Text = Localization.StringTable.LookupString18703()
        '
        'mChkBox
        '
        Me.mChkBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.mChkBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.mChkBox.ActiveForeColor = System.Drawing.Color.Black
        Me.mChkBox.AllowHelp = False
        Me.mChkBox.AllowsNegative = False
        Me.mChkBox.AllowsSpaces = True
        Me.mChkBox.AllowType = False
        Me.mChkBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentensed
        Me.mChkBox.BackColor = System.Drawing.Color.White
        Me.mChkBox.BlankRowAdd = False
        Me.mChkBox.CharCase = True
        Me.mChkBox.ChkAll = Nothing
        Me.mChkBox.conStr = Nothing
        Me.mChkBox.DbCondition = Localization.StringTable.EmptyText()
        Me.mChkBox.DbFieldNames = New String() {Localization.StringTable.NameFieldName(), Localization.StringTable.ResourceString14070(), Localization.StringTable.KeyFieldName()}
        Me.mChkBox.DbFieldWidth = New Integer() {300, 160, 1}
        Me.mChkBox.DbGridHeadText = New String() {Localization.StringTable.NameFieldName(), Localization.StringTable.StringAt27877(), Localization.StringTable.KeyFieldName()}
        Me.mChkBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.mChkBox.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.mChkBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Excel
        Me.mChkBox.DbTableName = Localization.StringTable.GetString4895()
        Me.mChkBox.DecimalsPlaces = CType(0, Short)
        Me.mChkBox.EnableHelpButton = False
        Me.mChkBox.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mChkBox.ForeColor = System.Drawing.Color.Black
        Me.mChkBox.GrdHlp = Nothing
        Me.mChkBox.GridAllowSorted = True
        Me.mChkBox.HasParentCntrl = True
        Me.mChkBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.mChkBox.HelpImage = Nothing
        Me.mChkBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.mChkBox.InActiveBackColor = System.Drawing.Color.White
        Me.mChkBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.mChkBox.InActiveForeColor = System.Drawing.Color.Black
        Me.mChkBox.Location = New System.Drawing.Point(110, 25)
        Me.mChkBox.MaxValue = 999999999999999.0R
        Me.mChkBox.MinValue = 0.0R
        Me.mChkBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.mChkBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.mChkBox.Name = Localization.StringTable.StringAt32388()
        Me.mChkBox.OpenHelpUp = False
        Me.mChkBox.PinCode = False
        Me.mChkBox.ReadOnly = True
        Me.mChkBox.Size = New System.Drawing.Size(404, 21)
        Me.mChkBox.TabIndex = 1
        Me.mChkBox.TableName = Localization.StringTable.EmptyText()
        Me.mChkBox.TxtSearch = Nothing
        '
        'chkGD3
        '
        Me.chkGD3.AutoSize = True
        Me.chkGD3.Checked = True
        Me.chkGD3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGD3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD3.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 8.25!)
        Me.chkGD3.Location = New System.Drawing.Point(467, 246)
        Me.chkGD3.Name = Localization.StringTable.StringAt32389()
        Me.chkGD3.Size = New System.Drawing.Size(169, 17)
        Me.chkGD3.TabIndex = 4
        Me.chkGD3.Text = Localization.StringTable.StringAt32390()
        Me.chkGD3.UseVisualStyleBackColor = True
        '
        'chkGD2
        '
        Me.chkGD2.AutoSize = True
        Me.chkGD2.Checked = True
        Me.chkGD2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGD2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD2.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 8.25!)
        Me.chkGD2.Location = New System.Drawing.Point(467, 269)
        Me.chkGD2.Name = Localization.StringTable.StringAt32391()
        Me.chkGD2.Size = New System.Drawing.Size(191, 17)
        Me.chkGD2.TabIndex = 5
        Me.chkGD2.Text = Localization.StringTable.StringAt32392()
        Me.chkGD2.UseVisualStyleBackColor = True
        '
        'lblWarrNo2
        '
        Me.lblWarrNo2.AutoSize = True
        Me.lblWarrNo2.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarrNo2.Location = New System.Drawing.Point(39, 58)
        Me.lblWarrNo2.Name = Localization.StringTable.StringAt32393()
        Me.lblWarrNo2.Size = New System.Drawing.Size(65, 15)
        Me.lblWarrNo2.TabIndex = 279
        Me.lblWarrNo2.Text = Localization.StringTable.LazyStringAt32223()
        '
        'txtGD8
        '
        Me.txtGD8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGD8.ActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.txtGD8.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGD8.AllowHelp = False
        Me.txtGD8.AllowsNegative = False
        Me.txtGD8.AllowsSpaces = True
        Me.txtGD8.AllowType = False
        Me.txtGD8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentensed
        Me.txtGD8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGD8.CharCase = False
        Me.txtGD8.conStr = Nothing
        Me.txtGD8.DecimalsPlaces = CType(0, Short)
        Me.txtGD8.EnableHelpButton = False
        Me.txtGD8.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGD8.ForeColor = System.Drawing.Color.Black
        Me.txtGD8.HasParentCntrl = True
        Me.txtGD8.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtGD8.HelpImage = Nothing
        Me.txtGD8.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtGD8.InActiveBackColor = System.Drawing.Color.White
        Me.txtGD8.InActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.txtGD8.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGD8.Location = New System.Drawing.Point(396, 182)
        Me.txtGD8.MaxLength = 2
        Me.txtGD8.MaxValue = 999999999999999.0R
        Me.txtGD8.MinValue = 0.0R
        Me.txtGD8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtGD8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGD8.Name = Localization.StringTable.GetString23620()
        Me.txtGD8.OpenHelpUp = False
        Me.txtGD8.PinCode = False
        Me.txtGD8.Size = New System.Drawing.Size(39, 21)
        Me.txtGD8.TabIndex = 8
        Me.txtGD8.TableName = Localization.StringTable.EmptyText()
        Me.txtGD8.Text = Localization.StringTable.NumberDefaultText()
        Me.txtGD8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDistTName2
        '
        Me.lblDistTName2.AutoSize = True
        Me.lblDistTName2.BackColor = System.Drawing.Color.White
        Me.lblDistTName2.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistTName2.Location = New System.Drawing.Point(319, 185)
        Me.lblDistTName2.Name = Localization.StringTable.DistTNameLabelName()
        Me.lblDistTName2.Size = New System.Drawing.Size(49, 15)
        Me.lblDistTName2.TabIndex = 277
        Me.lblDistTName2.Text = Localization.StringTable.DistTNameLabelText()
        '
        'txtGD7
        '
        Me.txtGD7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGD7.ActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.txtGD7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGD7.AllowHelp = False
        Me.txtGD7.AllowsNegative = False
        Me.txtGD7.AllowsSpaces = True
        Me.txtGD7.AllowType = False
        Me.txtGD7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentensed
        Me.txtGD7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGD7.CharCase = False
        Me.txtGD7.conStr = Nothing
        Me.txtGD7.DecimalsPlaces = CType(0, Short)
        Me.txtGD7.EnableHelpButton = False
        Me.txtGD7.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGD7.ForeColor = System.Drawing.Color.Black
        Me.txtGD7.HasParentCntrl = True
        Me.txtGD7.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtGD7.HelpImage = Nothing
        Me.txtGD7.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtGD7.InActiveBackColor = System.Drawing.Color.White
        Me.txtGD7.InActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.txtGD7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGD7.Location = New System.Drawing.Point(396, 155)
        Me.txtGD7.MaxLength = 2
        Me.txtGD7.MaxValue = 999999999999999.0R
        Me.txtGD7.MinValue = 0.0R
        Me.txtGD7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtGD7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGD7.Name = Localization.StringTable.StringAt32394()
        Me.txtGD7.OpenHelpUp = False
        Me.txtGD7.PinCode = False
        Me.txtGD7.Size = New System.Drawing.Size(39, 21)
        Me.txtGD7.TabIndex = 7
        Me.txtGD7.TableName = Localization.StringTable.EmptyText()
        Me.txtGD7.Text = Localization.StringTable.NumberDefaultText()
        Me.txtGD7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDistCode2
        '
        Me.lblDistCode2.AutoSize = True
        Me.lblDistCode2.BackColor = System.Drawing.Color.White
        Me.lblDistCode2.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistCode2.Location = New System.Drawing.Point(319, 158)
        Me.lblDistCode2.Name = Localization.StringTable.GetString831()
        Me.lblDistCode2.Size = New System.Drawing.Size(74, 15)
        Me.lblDistCode2.TabIndex = 275
        Me.lblDistCode2.Text = Localization.StringTable.GetString14502()
        '
        'txtGD6
        '
        Me.txtGD6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGD6.ActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.txtGD6.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGD6.AllowHelp = False
        Me.txtGD6.AllowsNegative = False
        Me.txtGD6.AllowsSpaces = True
        Me.txtGD6.AllowType = False
        Me.txtGD6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentensed
        Me.txtGD6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGD6.CharCase = False
        Me.txtGD6.conStr = Nothing
        Me.txtGD6.DecimalsPlaces = CType(0, Short)
        Me.txtGD6.EnableHelpButton = False
        Me.txtGD6.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGD6.ForeColor = System.Drawing.Color.Black
        Me.txtGD6.HasParentCntrl = True
        Me.txtGD6.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtGD6.HelpImage = Nothing
        Me.txtGD6.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtGD6.InActiveBackColor = System.Drawing.Color.White
        Me.txtGD6.InActiveFont = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!)
        Me.txtGD6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGD6.Location = New System.Drawing.Point(396, 128)
        Me.txtGD6.MaxLength = 2
        Me.txtGD6.MaxValue = 999999999999999.0R
        Me.txtGD6.MinValue = 0.0R
        Me.txtGD6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtGD6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGD6.Name = Localization.StringTable.StringAt32395()
        Me.txtGD6.OpenHelpUp = False
        Me.txtGD6.PinCode = False
        Me.txtGD6.Size = New System.Drawing.Size(39, 21)
        Me.txtGD6.TabIndex = 6
        Me.txtGD6.TableName = Localization.StringTable.EmptyText()
        Me.txtGD6.Text = Localization.StringTable.NumberDefaultText()
        Me.txtGD6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDGrdCd22
        '
        Me.lblDGrdCd22.AutoSize = True
        Me.lblDGrdCd22.BackColor = System.Drawing.Color.White
        Me.lblDGrdCd22.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDGrdCd22.Location = New System.Drawing.Point(319, 131)
        Me.lblDGrdCd22.Name = Localization.StringTable.CachedString29351()
        Me.lblDGrdCd22.Size = New System.Drawing.Size(59, 15)
        Me.lblDGrdCd22.TabIndex = 273
        Me.lblDGrdCd22.Text = Localization.StringTable.StringAt19951()
        '
        'chkGD1
        '
        Me.chkGD1.AutoSize = True
        Me.chkGD1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD1.Location = New System.Drawing.Point(467, 223)
        Me.chkGD1.Name = Localization.StringTable.StringAt32396()
        Me.chkGD1.Size = New System.Drawing.Size(113, 17)
        Me.chkGD1.TabIndex = 11
        Me.chkGD1.Text = Localization.StringTable.StringAt32397()
        Me.chkGD1.UseVisualStyleBackColor = True
        '
        'chkGD17
        '
        Me.chkGD17.AutoSize = True
        Me.chkGD17.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD17.Location = New System.Drawing.Point(467, 177)
        Me.chkGD17.Name = Localization.StringTable.StringAt32398()
        Me.chkGD17.Size = New System.Drawing.Size(101, 17)
        Me.chkGD17.TabIndex = 9
        Me.chkGD17.Text = Localization.StringTable.LazyStringAt32226()
        Me.chkGD17.UseVisualStyleBackColor = True
        '
        'chkGD16
        '
        Me.chkGD16.AutoSize = True
        Me.chkGD16.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD16.Location = New System.Drawing.Point(467, 200)
        Me.chkGD16.Name = Localization.StringTable.StringAt32399()
        Me.chkGD16.Size = New System.Drawing.Size(191, 17)
        Me.chkGD16.TabIndex = 10
        Me.chkGD16.Text = Localization.StringTable.StringAt32400()
        Me.chkGD16.UseVisualStyleBackColor = True
        '
        'pnl6
        '
        Me.pnl6.BackColor = System.Drawing.Color.White
        Me.pnl6.Controls.Add(Me.rdoGD12)
        Me.pnl6.Controls.Add(Me.rdoGD9)
        Me.pnl6.Controls.Add(Me.rdoGD8)
        Me.pnl6.Controls.Add(Me.rdoGD11)
        Me.pnl6.Location = New System.Drawing.Point(110, 94)
        Me.pnl6.Name = Localization.StringTable.OptionPanelName()
        Me.pnl6.Size = New System.Drawing.Size(199, 115)
        Me.pnl6.TabIndex = 3
        '
        'rdoGD12
        '
        Me.rdoGD12.AutoSize = True
        Me.rdoGD12.Checked = True
        Me.rdoGD12.Location = New System.Drawing.Point(30, 83)
        Me.rdoGD12.Name = Localization.StringTable.StringAt32401()
        Me.rdoGD12.Size = New System.Drawing.Size(84, 17)
        Me.rdoGD12.TabIndex = 4
        Me.rdoGD12.TabStop = True
        Me.rdoGD12.Text = Localization.StringTable.StringAt32402()
        Me.rdoGD12.UseVisualStyleBackColor = True
        '
        'rdoGD9
        '
        Me.rdoGD9.AutoSize = True
        Me.rdoGD9.Location = New System.Drawing.Point(30, 60)
        Me.rdoGD9.Name = Localization.StringTable.StringAt32403()
        Me.rdoGD9.Size = New System.Drawing.Size(131, 17)
        Me.rdoGD9.TabIndex = 3
        Me.rdoGD9.Text = Localization.StringTable.StringAt32404()
        Me.rdoGD9.UseVisualStyleBackColor = True
        '
        'rdoGD8
        '
        Me.rdoGD8.AutoSize = True
        Me.rdoGD8.Location = New System.Drawing.Point(30, 37)
        Me.rdoGD8.Name = Localization.StringTable.StringAt32405()
        Me.rdoGD8.Size = New System.Drawing.Size(129, 17)
        Me.rdoGD8.TabIndex = 2
        Me.rdoGD8.Text = Localization.StringTable.StringAt32406()
        Me.rdoGD8.UseVisualStyleBackColor = True
        '
        'rdoGD11
        '
        Me.rdoGD11.AutoSize = True
        Me.rdoGD11.Location = New System.Drawing.Point(30, 14)
        Me.rdoGD11.Name = Localization.StringTable.StringAt32407()
        Me.rdoGD11.Size = New System.Drawing.Size(138, 17)
        Me.rdoGD11.TabIndex = 1
        Me.rdoGD11.Text = Localization.StringTable.StringAt32408()
        Me.rdoGD11.UseVisualStyleBackColor = True
        '
        'cmbGD19
        '
        Me.cmbGD19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGD19.Font = New System.Drawing.Font(Localization.StringTable.UnderlineFontName(), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGD19.FormattingEnabled = True
        Me.cmbGD19.Location = New System.Drawing.Point(106, 435)
        Me.cmbGD19.Name = Localization.StringTable.StringAt32409()
        Me.cmbGD19.Size = New System.Drawing.Size(636, 23)
        Me.cmbGD19.TabIndex = 1
        Me.cmbGD19.Visible = False
        '
        'lblGD4
        '
        Me.lblGD4.AutoSize = True
        Me.lblGD4.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGD4.Location = New System.Drawing.Point(39, 27)
        Me.lblGD4.Name = Localization.StringTable.StringAt32410()
        Me.lblGD4.Size = New System.Drawing.Size(59, 15)
        Me.lblGD4.TabIndex = 80
        Me.lblGD4.Text = Localization.StringTable.CachedString15093()
        '
        'cmbGD20
        '
        Me.cmbGD20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGD20.Font = New System.Drawing.Font(Localization.StringTable.UnderlineFontName(), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGD20.FormattingEnabled = True
        Me.cmbGD20.Location = New System.Drawing.Point(106, 406)
        Me.cmbGD20.Name = Localization.StringTable.StringAt32411()
        Me.cmbGD20.Size = New System.Drawing.Size(636, 23)
        Me.cmbGD20.TabIndex = 2
        Me.cmbGD20.Visible = False
        '
        'lblCamp3
        '
        Me.lblCamp3.BackColor = System.Drawing.Color.White
        Me.lblCamp3.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCamp3.Location = New System.Drawing.Point(314, 94)
        Me.lblCamp3.Name = Localization.StringTable.CampLabelName()
        Me.lblCamp3.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblCamp3.Size = New System.Drawing.Size(138, 115)
        Me.lblCamp3.TabIndex = 281
        Me.lblCamp3.Text = Localization.StringTable.StringAt32412()
        Me.lblCamp3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlGD1
        '
        Me.pnlGD1.BackColor = System.Drawing.Color.White
        Me.pnlGD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGD1.Controls.Add(Me.chkGD4)
        Me.pnlGD1.Controls.Add(Me.lblPartyAddress3)
        Me.pnlGD1.Controls.Add(Me.cmbGD17)
        Me.pnlGD1.Controls.Add(Me.btnClear)
        Me.pnlGD1.Controls.Add(Me.txtGD11)
        Me.pnlGD1.Controls.Add(Me.lblPartyAddress2)
        Me.pnlGD1.Controls.Add(Me.dgrd1)
        Me.pnlGD1.Controls.Add(Me.lblHead22)
        Me.pnlGD1.DbFieldNames = Nothing
        Me.pnlGD1.DbPassword = Localization.StringTable.EmptyText()
        Me.pnlGD1.DbSourceFile = Localization.StringTable.GridSourceFile()
        Me.pnlGD1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Text
        Me.pnlGD1.DbTableName = Localization.StringTable.GridTableName()
        Me.pnlGD1.DesignChngOn = False
        Me.pnlGD1.DGrdLst = Me.dgrd1
        Me.pnlGD1.Location = New System.Drawing.Point(113, 107)
        Me.pnlGD1.Name = Localization.StringTable.GetString960()
        Me.pnlGD1.SetDbFldToQry = False
        Me.pnlGD1.Size = New System.Drawing.Size(634, 405)
        Me.pnlGD1.TabIndex = 105
        Me.pnlGD1.TxtSearch = Me.txtGD11
        Me.pnlGD1.Visible = False
        '
        'chkGD4
        '
        Me.chkGD4.AutoSize = True
        Me.chkGD4.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkGD4.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 8.25!)
        Me.chkGD4.Location = New System.Drawing.Point(173, 379)
        Me.chkGD4.Name = Localization.StringTable.ResourceString14077()
        Me.chkGD4.Size = New System.Drawing.Size(37, 17)
        Me.chkGD4.TabIndex = 552
        Me.chkGD4.Text = Localization.StringTable.FirstItemText()
        Me.chkGD4.UseVisualStyleBackColor = True
        '
        'lblPartyAddress3
        '
        Me.lblPartyAddress3.AutoSize = True
        Me.lblPartyAddress3.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyAddress3.Location = New System.Drawing.Point(225, 380)
        Me.lblPartyAddress3.Name = Localization.StringTable.PartyAddressLabelName3()
        Me.lblPartyAddress3.Size = New System.Drawing.Size(56, 15)
        Me.lblPartyAddress3.TabIndex = 550
        Me.lblPartyAddress3.Text = Localization.StringTable.GetString857()
        '
        'cmbGD17
        '
        Me.cmbGD17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGD17.Font = New System.Drawing.Font(Localization.StringTable.StandardFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGD17.FormattingEnabled = True
        Me.cmbGD17.Items.AddRange(New Object() {Localization.StringTable.FirstItemText(), Localization.StringTable.GetString837(), Localization.StringTable.CachedString531(), Localization.StringTable.ItemText4(), Localization.StringTable.GetString838(), Localization.StringTable.GetString839(), Localization.StringTable.GetString840(), Localization.StringTable.GetString841(), Localization.StringTable.GetString842(), Localization.StringTable.GetString843(), Localization.StringTable.GetString844(), Localization.StringTable.GetString845(), Localization.StringTable.GetString846(), Localization.StringTable.GetString847(), Localization.StringTable.GetString848(), Localization.StringTable.GetString849(), Localization.StringTable.ItemText17(), Localization.StringTable.ItemText18(), Localization.StringTable.GetString850(), Localization.StringTable.GetString851(), Localization.StringTable.GetString852(), Localization.StringTable.GetString853(), Localization.StringTable.GetString854()})
        Me.cmbGD17.Location = New System.Drawing.Point(284, 376)
        Me.cmbGD17.Name = Localization.StringTable.ComboNameGD17()
        Me.cmbGD17.Size = New System.Drawing.Size(102, 23)
        Me.cmbGD17.TabIndex = 549
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClear.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnClear.FlatAppearance.BorderSize = 2
        Me.btnClear.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.btnClear.Location = New System.Drawing.Point(588, 1)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClear.Name = Localization.StringTable.GetString981()
        Me.btnClear.Size = New System.Drawing.Size(41, 22)
        Me.btnClear.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.btnClear.TabIndex = 114
        Me.btnClear.Text = Localization.StringTable.ClearButtonText()
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'txtGD11
        '
        Me.txtGD11.Location = New System.Drawing.Point(48, 377)
        Me.txtGD11.Name = Localization.StringTable.GetString982()
        Me.txtGD11.Size = New System.Drawing.Size(116, 20)
        Me.txtGD11.TabIndex = 113
        '
        'lblPartyAddress2
        '
        Me.lblPartyAddress2.AutoSize = True
        Me.lblPartyAddress2.Location = New System.Drawing.Point(3, 381)
        Me.lblPartyAddress2.Name = Localization.StringTable.PartyAddressLabelName2()
        Me.lblPartyAddress2.Size = New System.Drawing.Size(41, 13)
        Me.lblPartyAddress2.TabIndex = 112
        Me.lblPartyAddress2.Text = Localization.StringTable.GetString832()
        '
        'dgrd1
        '
        Me.dgrd1.AllowUserToAddRows = False
        Me.dgrd1.AllowUserToResizeRows = False
        Me.dgrd1.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrd1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgrd1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column5, Me.Column2, Me.Column9, Me.Column10, Me.Column11, Me.Column13, Me.Column16, Me.Column17})
        Me.dgrd1.Location = New System.Drawing.Point(-1, 25)
        Me.dgrd1.MultiSelect = False
        Me.dgrd1.Name = Localization.StringTable.GetString968()
        Me.dgrd1.RowHeadersVisible = False
        Me.dgrd1.RowHeadersWidth = 10
        DataGridViewCellStyle2.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgrd1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgrd1.Size = New System.Drawing.Size(634, 348)
        Me.dgrd1.TabIndex = 6
        '
        'Column7
        '
        Me.Column7.HeaderText = Localization.StringTable.CachedText1437()
        Me.Column7.Name = Localization.StringTable.LookupString17154()
        Me.Column7.Width = 30
        '
        'Column5
        '
        Me.Column5.DataPropertyName = Localization.StringTable.Column5Property()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column5.HeaderText = Localization.StringTable.GetString942()
        Me.Column5.Name = Localization.StringTable.GetString969()
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 250
        '
        'Column2
        '
        Me.Column2.DataPropertyName = Localization.StringTable.Column2Property()
        Me.Column2.HeaderText = Localization.StringTable.GetString953()
        Me.Column2.Name = Localization.StringTable.GetString970()
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column9
        '
        Me.Column9.DataPropertyName = Localization.StringTable.Column9Property()
        Me.Column9.HeaderText = Localization.StringTable.Column9Header()
        Me.Column9.Name = Localization.StringTable.GetString971()
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.DataPropertyName = Localization.StringTable.GetString972()
        Me.Column10.HeaderText = Localization.StringTable.GetString973()
        Me.Column10.Name = Localization.StringTable.GetString974()
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 150
        '
        'Column11
        '
        Me.Column11.DataPropertyName = Localization.StringTable.Column11Property()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column11.HeaderText = Localization.StringTable.GridTableName()
        Me.Column11.Name = Localization.StringTable.GetString975()
        Me.Column11.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.DataPropertyName = Localization.StringTable.GetString976()
        Me.Column13.HeaderText = Localization.StringTable.Column13Header()
        Me.Column13.Name = Localization.StringTable.GetString977()
        Me.Column13.ReadOnly = True
        '
        'Column16
        '
        Me.Column16.DataPropertyName = Localization.StringTable.GetString978()
        Me.Column16.HeaderText = Localization.StringTable.Column16Header()
        Me.Column16.Name = Localization.StringTable.GetString979()
        Me.Column16.ReadOnly = True
        '
        'Column17
        '
        Me.Column17.DataPropertyName = Localization.StringTable.KeyFieldName()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column17.HeaderText = Localization.StringTable.Column17Header()
        Me.Column17.Name = Localization.StringTable.GetString980()
        Me.Column17.ReadOnly = True
        Me.Column17.Visible = False
        Me.Column17.Width = 56
        '
        'lblHead22
        '
        Me.lblHead22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHead22.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHead22.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead22.ForeColor = System.Drawing.Color.Black
        Me.lblHead22.Location = New System.Drawing.Point(0, 0)
        Me.lblHead22.Name = Localization.StringTable.HeadLabelName22()
        Me.lblHead22.Size = New System.Drawing.Size(632, 25)
        Me.lblHead22.TabIndex = 551
        Me.lblHead22.Text = Localization.StringTable.LookupString18491()
        Me.lblHead22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReportForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblHead33)
        Me.Controls.Add(Me.pnlEntry)
        Me.Controls.Add(Me.pnlGD1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.StringAt32413()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.pnl6.ResumeLayout(False)
        Me.pnl6.PerformLayout()
        Me.pnlGD1.ResumeLayout(False)
        Me.pnlGD1.PerformLayout()
        CType(Me.dgrd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
