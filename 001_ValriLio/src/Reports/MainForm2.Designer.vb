Imports Localization

Namespace Reports
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.pnlStaffList = New System.Windows.Forms.Panel()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.tbxMemo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnFieldApply = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblFields = New System.Windows.Forms.Label()
        Me.chbSTFCodeFst = New System.Windows.Forms.CheckBox()
        Me.chbSTFNameFst = New System.Windows.Forms.CheckBox()
        Me.chbSTFSBJFst = New System.Windows.Forms.CheckBox()
        Me.chbSTFLevelFst = New System.Windows.Forms.CheckBox()
        Me.chbSTFIDFst = New System.Windows.Forms.CheckBox()
        Me.chbSTFGenFst = New System.Windows.Forms.CheckBox()
        Me.chbSTFTelFst = New System.Windows.Forms.CheckBox()
        Me.chbSTFMailFst = New System.Windows.Forms.CheckBox()
        Me.btnAddNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblState = New System.Windows.Forms.Label()
        Me.cmbState = New System.Windows.Forms.ComboBox()
        Me.pnlDetail = New System.Windows.Forms.Panel()
        Me.rbTchInProgress = New System.Windows.Forms.RadioButton()
        Me.rbTchAll = New System.Windows.Forms.RadioButton()
        Me.rbTchActive = New System.Windows.Forms.RadioButton()
        Me.btnStaffBatch = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ttArr = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dgvStaff = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbxStfFst = New System.Windows.Forms.CheckBox()
        Me.pnlSTF = New System.Windows.Forms.Panel()
        Me.cbxStfOption = New System.Windows.Forms.CheckBox()
        Me.tbxStfSearch = New System.Windows.Forms.TextBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.btnSearch = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.cmbSbj = New System.Windows.Forms.ComboBox()
        Me.pnlLowers = New System.Windows.Forms.Panel()
        Me.pnlMember = New System.Windows.Forms.Panel()
        Me.pnlState = New System.Windows.Forms.Panel()
        Me.cmbSTFState = New System.Windows.Forms.ComboBox()
        Me.lblSTFState = New System.Windows.Forms.Label()
        Me.cmbSTF = New System.Windows.Forms.ComboBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.tbxType = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnSTFRemove = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSTFSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblContent = New System.Windows.Forms.Label()
        Me.tbxContent = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.pnlSBJ = New System.Windows.Forms.Panel()
        Me.btnSTFAddNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSTFUndo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSTFEdit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSTFDelete = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSTFAddSub = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.dgvKindSUB = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnLowersClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblInforType = New System.Windows.Forms.Label()
        Me.pnlInfor = New System.Windows.Forms.Panel()
        Me.btnInforCertify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnInforUndo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblSTFName = New System.Windows.Forms.Label()
        Me.dgvInfor = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlStaffList.SuspendLayout()
        Me.pnlDetail.SuspendLayout()
        CType(Me.dgvStaff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSTF.SuspendLayout()
        Me.pnlLowers.SuspendLayout()
        Me.pnlMember.SuspendLayout()
        Me.pnlState.SuspendLayout()
        Me.pnlSBJ.SuspendLayout()
        CType(Me.dgvKindSUB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfor.SuspendLayout()
        CType(Me.dgvInfor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(770, 2)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.Name = StringTable.CloseButtonName()
        Me.btnClose.Size = New System.Drawing.Size(26, 26)
        Me.btnClose.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnClose.TabIndex = 104
        Me.btnClose.TabStop = False
        Me.btnClose.Text = StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = StringTable.TitleLabelName()
        Me.lblTitle.Size = New System.Drawing.Size(800, 30)
        Me.lblTitle.TabIndex = 103
        Me.lblTitle.Text = StringTable.CachedString18266()
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlStaffList
        '
        Me.pnlStaffList.Controls.Add(Me.lblMemo)
        Me.pnlStaffList.Controls.Add(Me.tbxMemo)
        Me.pnlStaffList.Controls.Add(Me.btnFieldApply)
        Me.pnlStaffList.Controls.Add(Me.lblFields)
        Me.pnlStaffList.Controls.Add(Me.chbSTFCodeFst)
        Me.pnlStaffList.Controls.Add(Me.chbSTFNameFst)
        Me.pnlStaffList.Controls.Add(Me.chbSTFSBJFst)
        Me.pnlStaffList.Controls.Add(Me.chbSTFLevelFst)
        Me.pnlStaffList.Controls.Add(Me.chbSTFIDFst)
        Me.pnlStaffList.Controls.Add(Me.chbSTFGenFst)
        Me.pnlStaffList.Controls.Add(Me.chbSTFTelFst)
        Me.pnlStaffList.Controls.Add(Me.chbSTFMailFst)
        Me.pnlStaffList.Location = New System.Drawing.Point(0, 31)
        Me.pnlStaffList.Name = StringTable.GetCachedString11166()
        Me.pnlStaffList.Size = New System.Drawing.Size(800, 486)
        Me.pnlStaffList.TabIndex = 105
        Me.pnlStaffList.Visible = False
        '
        'lblMemo
        '
        Me.lblMemo.AutoSize = True
        Me.lblMemo.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMemo.Location = New System.Drawing.Point(344, 14)
        Me.lblMemo.Name = StringTable.MemoLabelName()
        Me.lblMemo.Size = New System.Drawing.Size(74, 15)
        Me.lblMemo.TabIndex = 421
        Me.lblMemo.Text = StringTable.CachedString18267()
        '
        'tbxMemo
        '
        Me.tbxMemo.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbxMemo.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.tbxMemo.ActiveForeColor = System.Drawing.Color.Black
        Me.tbxMemo.AllowHelp = False
        Me.tbxMemo.AllowsNegative = False
        Me.tbxMemo.AllowsSpaces = True
        Me.tbxMemo.AllowType = False
        Me.tbxMemo.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.tbxMemo.BackColor = System.Drawing.Color.White
        Me.tbxMemo.CharCase = True
        Me.tbxMemo.conStr = Nothing
        Me.tbxMemo.DecimalsPlaces = CType(0, Short)
        Me.tbxMemo.EnableHelpButton = False
        Me.tbxMemo.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxMemo.ForeColor = System.Drawing.Color.Black
        Me.tbxMemo.HasParentCntrl = True
        Me.tbxMemo.HelpFieldName = StringTable.EmptyText()
        Me.tbxMemo.HelpImage = Nothing
        Me.tbxMemo.HelpKeyField = StringTable.EmptyText()
        Me.tbxMemo.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbxMemo.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.tbxMemo.InActiveForeColor = System.Drawing.Color.Black
        Me.tbxMemo.Location = New System.Drawing.Point(347, 37)
        Me.tbxMemo.MaxValue = 999999999999999.0R
        Me.tbxMemo.MinValue = 0R
        Me.tbxMemo.Multiline = True
        Me.tbxMemo.myFlag = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.tbxMemo.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.tbxMemo.Name = StringTable.CachedString18268()
        Me.tbxMemo.OpenHelpUp = False
        Me.tbxMemo.PinCode = False
        Me.tbxMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxMemo.Size = New System.Drawing.Size(422, 94)
        Me.tbxMemo.TabIndex = 420
        Me.tbxMemo.TableName = StringTable.EmptyText()
        '
        'btnFieldApply
        '
        Me.btnFieldApply.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFieldApply.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnFieldApply.FlatAppearance.BorderSize = 2
        Me.btnFieldApply.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFieldApply.ForeColor = System.Drawing.Color.Black
        Me.btnFieldApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFieldApply.ImageKey = StringTable.ButtonImageKey()
        Me.btnFieldApply.Location = New System.Drawing.Point(712, 165)
        Me.btnFieldApply.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFieldApply.Name = StringTable.CachedString18269()
        Me.btnFieldApply.Size = New System.Drawing.Size(57, 33)
        Me.btnFieldApply.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnFieldApply.TabIndex = 419
        Me.btnFieldApply.Text = StringTable.CachedString18270()
        Me.btnFieldApply.UseVisualStyleBackColor = False
        '
        'lblFields
        '
        Me.lblFields.AutoSize = True
        Me.lblFields.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFields.Location = New System.Drawing.Point(13, 14)
        Me.lblFields.Name = StringTable.GetString831()
        Me.lblFields.Size = New System.Drawing.Size(79, 15)
        Me.lblFields.TabIndex = 418
        Me.lblFields.Text = StringTable.CachedString18271()
        '
        'chbSTFCodeFst
        '
        Me.chbSTFCodeFst.AutoSize = True
        Me.chbSTFCodeFst.Checked = True
        Me.chbSTFCodeFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFCodeFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFCodeFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFCodeFst.Location = New System.Drawing.Point(174, 87)
        Me.chbSTFCodeFst.Name = StringTable.GetCachedString11170()
        Me.chbSTFCodeFst.Size = New System.Drawing.Size(75, 19)
        Me.chbSTFCodeFst.TabIndex = 7
        Me.chbSTFCodeFst.Text = StringTable.GetCachedString11171()
        Me.chbSTFCodeFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFCodeFst.UseVisualStyleBackColor = True
        '
        'chbSTFNameFst
        '
        Me.chbSTFNameFst.AutoSize = True
        Me.chbSTFNameFst.Checked = True
        Me.chbSTFNameFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFNameFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFNameFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFNameFst.Location = New System.Drawing.Point(75, 112)
        Me.chbSTFNameFst.Name = StringTable.GetCachedString11173()
        Me.chbSTFNameFst.Size = New System.Drawing.Size(69, 19)
        Me.chbSTFNameFst.TabIndex = 4
        Me.chbSTFNameFst.Text = StringTable.NameText()
        Me.chbSTFNameFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFNameFst.UseVisualStyleBackColor = True
        '
        'chbSTFSBJFst
        '
        Me.chbSTFSBJFst.AutoSize = True
        Me.chbSTFSBJFst.Checked = True
        Me.chbSTFSBJFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFSBJFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFSBJFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFSBJFst.Location = New System.Drawing.Point(174, 112)
        Me.chbSTFSBJFst.Name = StringTable.GetCachedString11175()
        Me.chbSTFSBJFst.Size = New System.Drawing.Size(92, 19)
        Me.chbSTFSBJFst.TabIndex = 8
        Me.chbSTFSBJFst.Text = StringTable.GetCachedString11176()
        Me.chbSTFSBJFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFSBJFst.UseVisualStyleBackColor = True
        '
        'chbSTFLevelFst
        '
        Me.chbSTFLevelFst.AutoSize = True
        Me.chbSTFLevelFst.Checked = True
        Me.chbSTFLevelFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFLevelFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFLevelFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFLevelFst.Location = New System.Drawing.Point(174, 62)
        Me.chbSTFLevelFst.Name = StringTable.GetCachedString11178()
        Me.chbSTFLevelFst.Size = New System.Drawing.Size(136, 19)
        Me.chbSTFLevelFst.TabIndex = 6
        Me.chbSTFLevelFst.Text = StringTable.GetCachedString11179()
        Me.chbSTFLevelFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFLevelFst.UseVisualStyleBackColor = True
        '
        'chbSTFIDFst
        '
        Me.chbSTFIDFst.AutoSize = True
        Me.chbSTFIDFst.Checked = True
        Me.chbSTFIDFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFIDFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFIDFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFIDFst.Location = New System.Drawing.Point(174, 37)
        Me.chbSTFIDFst.Name = StringTable.GetCachedString11188()
        Me.chbSTFIDFst.Size = New System.Drawing.Size(94, 19)
        Me.chbSTFIDFst.TabIndex = 5
        Me.chbSTFIDFst.Text = StringTable.GetCachedString11189()
        Me.chbSTFIDFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFIDFst.UseVisualStyleBackColor = True
        '
        'chbSTFGenFst
        '
        Me.chbSTFGenFst.AutoSize = True
        Me.chbSTFGenFst.Checked = True
        Me.chbSTFGenFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFGenFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFGenFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFGenFst.Location = New System.Drawing.Point(75, 37)
        Me.chbSTFGenFst.Name = StringTable.GetCachedString11191()
        Me.chbSTFGenFst.Size = New System.Drawing.Size(59, 19)
        Me.chbSTFGenFst.TabIndex = 1
        Me.chbSTFGenFst.Text = StringTable.GenCheckText()
        Me.chbSTFGenFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFGenFst.UseVisualStyleBackColor = True
        '
        'chbSTFTelFst
        '
        Me.chbSTFTelFst.AutoSize = True
        Me.chbSTFTelFst.Checked = True
        Me.chbSTFTelFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFTelFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFTelFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFTelFst.Location = New System.Drawing.Point(75, 87)
        Me.chbSTFTelFst.Name = StringTable.GetCachedString11193()
        Me.chbSTFTelFst.Size = New System.Drawing.Size(84, 19)
        Me.chbSTFTelFst.TabIndex = 3
        Me.chbSTFTelFst.Text = StringTable.CachedString18272()
        Me.chbSTFTelFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFTelFst.UseVisualStyleBackColor = True
        '
        'chbSTFMailFst
        '
        Me.chbSTFMailFst.AutoSize = True
        Me.chbSTFMailFst.Checked = True
        Me.chbSTFMailFst.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbSTFMailFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSTFMailFst.ForeColor = System.Drawing.Color.Black
        Me.chbSTFMailFst.Location = New System.Drawing.Point(75, 62)
        Me.chbSTFMailFst.Name = StringTable.GetCachedString11205()
        Me.chbSTFMailFst.Size = New System.Drawing.Size(62, 19)
        Me.chbSTFMailFst.TabIndex = 2
        Me.chbSTFMailFst.Text = StringTable.ContactText()
        Me.chbSTFMailFst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chbSTFMailFst.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.BackColor = System.Drawing.Color.White
        Me.btnAddNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddNew.FlatAppearance.BorderSize = 2
        Me.btnAddNew.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.ForeColor = System.Drawing.Color.Maroon
        Me.btnAddNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddNew.ImageKey = StringTable.ButtonImageKey()
        Me.btnAddNew.Location = New System.Drawing.Point(737, 13)
        Me.btnAddNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddNew.Name = StringTable.CachedString18273()
        Me.btnAddNew.Size = New System.Drawing.Size(48, 25)
        Me.btnAddNew.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnAddNew.TabIndex = 420
        Me.btnAddNew.Text = StringTable.GetString930()
        Me.btnAddNew.UseVisualStyleBackColor = False
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(363, 26)
        Me.lblState.Name = StringTable.CachedString658()
        Me.lblState.Size = New System.Drawing.Size(100, 15)
        Me.lblState.TabIndex = 417
        Me.lblState.Text = StringTable.CachedString18274()
        '
        'cmbState
        '
        Me.cmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbState.FormattingEnabled = True
        Me.cmbState.Items.AddRange(New Object() {StringTable.CachedString18275(), StringTable.CachedString18276(), StringTable.CachedString18277(), StringTable.CachedString18278(), StringTable.StopStateText()})
        Me.cmbState.Location = New System.Drawing.Point(476, 22)
        Me.cmbState.Name = StringTable.StringEntry10861()
        Me.cmbState.Size = New System.Drawing.Size(92, 23)
        Me.cmbState.TabIndex = 2
        '
        'pnlDetail
        '
        Me.pnlDetail.BackColor = System.Drawing.Color.White
        Me.pnlDetail.Controls.Add(Me.rbTchInProgress)
        Me.pnlDetail.Controls.Add(Me.rbTchAll)
        Me.pnlDetail.Controls.Add(Me.rbTchActive)
        Me.pnlDetail.Location = New System.Drawing.Point(8, 8)
        Me.pnlDetail.Name = StringTable.DetailPanelName()
        Me.pnlDetail.Size = New System.Drawing.Size(240, 35)
        Me.pnlDetail.TabIndex = 1
        '
        'rbTchInProgress
        '
        Me.rbTchInProgress.AutoSize = True
        Me.rbTchInProgress.Checked = True
        Me.rbTchInProgress.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTchInProgress.Location = New System.Drawing.Point(169, 8)
        Me.rbTchInProgress.Name = StringTable.CachedString18279()
        Me.rbTchInProgress.Size = New System.Drawing.Size(65, 19)
        Me.rbTchInProgress.TabIndex = 10
        Me.rbTchInProgress.TabStop = True
        Me.rbTchInProgress.Text = StringTable.InProgressText()
        Me.rbTchInProgress.UseVisualStyleBackColor = True
        '
        'rbTchAll
        '
        Me.rbTchAll.AutoSize = True
        Me.rbTchAll.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTchAll.Location = New System.Drawing.Point(92, 8)
        Me.rbTchAll.Name = StringTable.CachedString18280()
        Me.rbTchAll.Size = New System.Drawing.Size(71, 19)
        Me.rbTchAll.TabIndex = 9
        Me.rbTchAll.Text = StringTable.GetString847()
        Me.rbTchAll.UseVisualStyleBackColor = True
        '
        'rbTchActive
        '
        Me.rbTchActive.AutoSize = True
        Me.rbTchActive.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTchActive.Location = New System.Drawing.Point(6, 8)
        Me.rbTchActive.Name = StringTable.CachedString18281()
        Me.rbTchActive.Size = New System.Drawing.Size(80, 19)
        Me.rbTchActive.TabIndex = 8
        Me.rbTchActive.Text = StringTable.GetString838()
        Me.rbTchActive.UseVisualStyleBackColor = True
        '
        'btnStaffBatch
        '
        Me.btnStaffBatch.BackColor = System.Drawing.Color.Honeydew
        Me.btnStaffBatch.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnStaffBatch.FlatAppearance.BorderSize = 2
        Me.btnStaffBatch.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStaffBatch.ForeColor = System.Drawing.Color.Maroon
        Me.btnStaffBatch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStaffBatch.ImageKey = StringTable.ButtonImageKey()
        Me.btnStaffBatch.Location = New System.Drawing.Point(720, 448)
        Me.btnStaffBatch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStaffBatch.Name = StringTable.GetCachedString2716()
        Me.btnStaffBatch.Size = New System.Drawing.Size(63, 35)
        Me.btnStaffBatch.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnStaffBatch.TabIndex = 5
        Me.btnStaffBatch.Text = StringTable.CachedString15052()
        Me.btnStaffBatch.UseVisualStyleBackColor = False
        '
        'ttArr
        '
        Me.ttArr.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ttArr.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.ttArr.ActiveForeColor = System.Drawing.Color.Black
        Me.ttArr.AllowHelp = False
        Me.ttArr.AllowsNegative = False
        Me.ttArr.AllowsSpaces = True
        Me.ttArr.AllowType = False
        Me.ttArr.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.ttArr.BackColor = System.Drawing.Color.White
        Me.ttArr.CharCase = True
        Me.ttArr.conStr = Nothing
        Me.ttArr.DecimalsPlaces = CType(0, Short)
        Me.ttArr.EnableHelpButton = False
        Me.ttArr.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttArr.ForeColor = System.Drawing.Color.Black
        Me.ttArr.HasParentCntrl = True
        Me.ttArr.HelpFieldName = StringTable.EmptyText()
        Me.ttArr.HelpImage = Nothing
        Me.ttArr.HelpKeyField = StringTable.EmptyText()
        Me.ttArr.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ttArr.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.ttArr.InActiveForeColor = System.Drawing.Color.Black
        Me.ttArr.Location = New System.Drawing.Point(8, 49)
        Me.ttArr.MaxValue = 999999999999999.0R
        Me.ttArr.MinValue = 0R
        Me.ttArr.Multiline = True
        Me.ttArr.myFlag = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.ttArr.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.ttArr.Name = StringTable.CachedString18282()
        Me.ttArr.OpenHelpUp = False
        Me.ttArr.PinCode = False
        Me.ttArr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ttArr.Size = New System.Drawing.Size(776, 396)
        Me.ttArr.TabIndex = 4
        Me.ttArr.TableName = StringTable.EmptyText()
        '
        'dgvStaff
        '
        Me.dgvStaff.AllowUserToAddRows = False
        Me.dgvStaff.AllowUserToResizeRows = False
        Me.dgvStaff.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgvStaff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStaff.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn20})
        Me.dgvStaff.Location = New System.Drawing.Point(8, 48)
        Me.dgvStaff.MultiSelect = False
        Me.dgvStaff.Name = StringTable.CachedString698()
        Me.dgvStaff.RowHeadersWidth = 10
        Me.dgvStaff.Size = New System.Drawing.Size(775, 397)
        Me.dgvStaff.TabIndex = 3
        Me.dgvStaff.Visible = False
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = StringTable.CachedText1437()
        Me.DataGridViewCheckBoxColumn5.Name = StringTable.ResourceString14062()
        Me.DataGridViewCheckBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn5.Width = 40
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = StringTable.FullNamePropertyName()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn6.HeaderText = StringTable.NameHeaderText()
        Me.DataGridViewTextBoxColumn6.Name = StringTable.CachedString729()
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = StringTable.ContactText()
        Me.DataGridViewTextBoxColumn7.Name = StringTable.ContactColumnName()
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = StringTable.CachedString18283()
        Me.DataGridViewTextBoxColumn8.Name = StringTable.CachedString18284()
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = StringTable.CategoryHeaderText()
        Me.DataGridViewTextBoxColumn9.Name = StringTable.CachedString18285()
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = StringTable.DetailHeaderText()
        Me.DataGridViewTextBoxColumn17.Name = StringTable.ResourceString14066()
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = StringTable.CachedString652()
        Me.DataGridViewTextBoxColumn18.Name = StringTable.NoteColumnName()
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = StringTable.StatePropertyName()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn20.HeaderText = StringTable.StateHeaderText()
        Me.DataGridViewTextBoxColumn20.Name = StringTable.CachedString773()
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 5
        '
        'cbxStfFst
        '
        Me.cbxStfFst.AutoSize = True
        Me.cbxStfFst.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxStfFst.Location = New System.Drawing.Point(8, 456)
        Me.cbxStfFst.Name = StringTable.GetCachedString9623()
        Me.cbxStfFst.Size = New System.Drawing.Size(75, 19)
        Me.cbxStfFst.TabIndex = 6
        Me.cbxStfFst.Text = StringTable.GetString834()
        Me.cbxStfFst.UseVisualStyleBackColor = True
        '
        'pnlSTF
        '
        Me.pnlSTF.BackColor = System.Drawing.Color.GhostWhite
        Me.pnlSTF.Controls.Add(Me.cbxStfOption)
        Me.pnlSTF.Controls.Add(Me.tbxStfSearch)
        Me.pnlSTF.Controls.Add(Me.lblSearch)
        Me.pnlSTF.Controls.Add(Me.btnSearch)
        Me.pnlSTF.Controls.Add(Me.lblInfo)
        Me.pnlSTF.Controls.Add(Me.btnAddNew)
        Me.pnlSTF.Controls.Add(Me.cmbSbj)
        Me.pnlSTF.Controls.Add(Me.cbxStfFst)
        Me.pnlSTF.Controls.Add(Me.lblState)
        Me.pnlSTF.Controls.Add(Me.cmbState)
        Me.pnlSTF.Controls.Add(Me.btnStaffBatch)
        Me.pnlSTF.Controls.Add(Me.pnlDetail)
        Me.pnlSTF.Controls.Add(Me.ttArr)
        Me.pnlSTF.Controls.Add(Me.dgvStaff)
        Me.pnlSTF.Location = New System.Drawing.Point(0, 31)
        Me.pnlSTF.Name = StringTable.CachedString9730()
        Me.pnlSTF.Size = New System.Drawing.Size(800, 486)
        Me.pnlSTF.TabIndex = 418
        '
        'cbxStfOption
        '
        Me.cbxStfOption.AutoSize = True
        Me.cbxStfOption.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxStfOption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbxStfOption.Location = New System.Drawing.Point(476, 3)
        Me.cbxStfOption.Name = StringTable.CachedString18286()
        Me.cbxStfOption.Size = New System.Drawing.Size(93, 18)
        Me.cbxStfOption.TabIndex = 1011
        Me.cbxStfOption.Text = StringTable.CachedString18287()
        Me.cbxStfOption.UseVisualStyleBackColor = True
        '
        'tbxStfSearch
        '
        Me.tbxStfSearch.Location = New System.Drawing.Point(143, 455)
        Me.tbxStfSearch.Name = StringTable.GetString830()
        Me.tbxStfSearch.Size = New System.Drawing.Size(105, 20)
        Me.tbxStfSearch.TabIndex = 424
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSearch.Location = New System.Drawing.Point(99, 458)
        Me.lblSearch.Name = StringTable.CachedString606()
        Me.lblSearch.Size = New System.Drawing.Size(41, 13)
        Me.lblSearch.TabIndex = 423
        Me.lblSearch.Text = StringTable.GetString832()
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.White
        Me.btnSearch.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSearch.FlatAppearance.BorderSize = 2
        Me.btnSearch.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.ImageKey = StringTable.ButtonImageKey()
        Me.btnSearch.Location = New System.Drawing.Point(255, 8)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = StringTable.CachedString18288()
        Me.btnSearch.Size = New System.Drawing.Size(90, 35)
        Me.btnSearch.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSearch.TabIndex = 422
        Me.btnSearch.Text = StringTable.CachedString18289()
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.MistyRose
        Me.lblInfo.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(574, 26)
        Me.lblInfo.Name = StringTable.CachedString18290()
        Me.lblInfo.Size = New System.Drawing.Size(100, 15)
        Me.lblInfo.TabIndex = 421
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbSbj
        '
        Me.cmbSbj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSbj.FormattingEnabled = True
        Me.cmbSbj.Location = New System.Drawing.Point(574, 23)
        Me.cmbSbj.Name = StringTable.CachedString18291()
        Me.cmbSbj.Size = New System.Drawing.Size(160, 21)
        Me.cmbSbj.TabIndex = 418
        '
        'pnlLowers
        '
        Me.pnlLowers.BackColor = System.Drawing.Color.White
        Me.pnlLowers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLowers.Controls.Add(Me.pnlMember)
        Me.pnlLowers.Controls.Add(Me.pnlSBJ)
        Me.pnlLowers.Controls.Add(Me.btnLowersClose)
        Me.pnlLowers.Controls.Add(Me.lblInforType)
        Me.pnlLowers.Location = New System.Drawing.Point(0, 30)
        Me.pnlLowers.Name = StringTable.CachedString18292()
        Me.pnlLowers.Size = New System.Drawing.Size(800, 486)
        Me.pnlLowers.TabIndex = 419
        Me.pnlLowers.Visible = False
        '
        'pnlMember
        '
        Me.pnlMember.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlMember.Controls.Add(Me.pnlState)
        Me.pnlMember.Controls.Add(Me.lblType)
        Me.pnlMember.Controls.Add(Me.tbxType)
        Me.pnlMember.Controls.Add(Me.btnSTFRemove)
        Me.pnlMember.Controls.Add(Me.btnSTFSave)
        Me.pnlMember.Controls.Add(Me.lblContent)
        Me.pnlMember.Controls.Add(Me.tbxContent)
        Me.pnlMember.Enabled = False
        Me.pnlMember.Location = New System.Drawing.Point(21, 299)
        Me.pnlMember.Name = StringTable.CachedString18293()
        Me.pnlMember.Size = New System.Drawing.Size(756, 161)
        Me.pnlMember.TabIndex = 286
        '
        'pnlState
        '
        Me.pnlState.BackColor = System.Drawing.Color.OldLace
        Me.pnlState.Controls.Add(Me.cmbSTFState)
        Me.pnlState.Controls.Add(Me.lblSTFState)
        Me.pnlState.Controls.Add(Me.cmbSTF)
        Me.pnlState.Location = New System.Drawing.Point(566, 10)
        Me.pnlState.Name = StringTable.StatePanelName()
        Me.pnlState.Size = New System.Drawing.Size(179, 91)
        Me.pnlState.TabIndex = 2
        Me.pnlState.Visible = False
        '
        'cmbSTFState
        '
        Me.cmbSTFState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSTFState.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSTFState.FormattingEnabled = True
        Me.cmbSTFState.Items.AddRange(New Object() {StringTable.CachedString18275(), StringTable.CachedString18276(), StringTable.CachedString18277(), StringTable.CachedString18278(), StringTable.StopStateText()})
        Me.cmbSTFState.Location = New System.Drawing.Point(11, 32)
        Me.cmbSTFState.Name = StringTable.CachedString18294()
        Me.cmbSTFState.Size = New System.Drawing.Size(160, 23)
        Me.cmbSTFState.TabIndex = 312
        '
        'lblSTFState
        '
        Me.lblSTFState.AutoSize = True
        Me.lblSTFState.BackColor = System.Drawing.Color.Transparent
        Me.lblSTFState.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTFState.Location = New System.Drawing.Point(8, 8)
        Me.lblSTFState.Name = StringTable.StateLabelName()
        Me.lblSTFState.Size = New System.Drawing.Size(67, 15)
        Me.lblSTFState.TabIndex = 311
        Me.lblSTFState.Text = StringTable.CachedString18295()
        '
        'cmbSTF
        '
        Me.cmbSTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSTF.FormattingEnabled = True
        Me.cmbSTF.Location = New System.Drawing.Point(11, 61)
        Me.cmbSTF.Name = StringTable.CachedString18296()
        Me.cmbSTF.Size = New System.Drawing.Size(160, 21)
        Me.cmbSTF.TabIndex = 4
        Me.cmbSTF.Visible = False
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.BackColor = System.Drawing.Color.Transparent
        Me.lblType.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.Location = New System.Drawing.Point(28, 18)
        Me.lblType.Name = StringTable.TypeLabelName()
        Me.lblType.Size = New System.Drawing.Size(83, 15)
        Me.lblType.TabIndex = 315
        Me.lblType.Text = StringTable.CachedString18297()
        '
        'tbxType
        '
        Me.tbxType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.tbxType.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.tbxType.ActiveForeColor = System.Drawing.Color.Black
        Me.tbxType.AllowHelp = False
        Me.tbxType.AllowsNegative = False
        Me.tbxType.AllowsSpaces = True
        Me.tbxType.AllowType = False
        Me.tbxType.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.tbxType.CharCase = True
        Me.tbxType.conStr = Nothing
        Me.tbxType.DecimalsPlaces = CType(0, Short)
        Me.tbxType.EnableHelpButton = False
        Me.tbxType.Font = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxType.ForeColor = System.Drawing.Color.Black
        Me.tbxType.HasParentCntrl = True
        Me.tbxType.HelpFieldName = StringTable.EmptyText()
        Me.tbxType.HelpImage = Nothing
        Me.tbxType.HelpKeyField = StringTable.EmptyText()
        Me.tbxType.InActiveBackColor = System.Drawing.Color.White
        Me.tbxType.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.tbxType.InActiveForeColor = System.Drawing.Color.Black
        Me.tbxType.Location = New System.Drawing.Point(119, 15)
        Me.tbxType.MaxLength = 15
        Me.tbxType.MaxValue = 999999999999999.0R
        Me.tbxType.MinValue = 0R
        Me.tbxType.myFlag = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.tbxType.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.tbxType.Name = StringTable.CachedString18298()
        Me.tbxType.OpenHelpUp = False
        Me.tbxType.PinCode = False
        Me.tbxType.Size = New System.Drawing.Size(150, 21)
        Me.tbxType.TabIndex = 1
        Me.tbxType.TableName = StringTable.EmptyText()
        '
        'btnSTFRemove
        '
        Me.btnSTFRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSTFRemove.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSTFRemove.FlatAppearance.BorderSize = 2
        Me.btnSTFRemove.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTFRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSTFRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSTFRemove.ImageKey = StringTable.ButtonImageKey()
        Me.btnSTFRemove.Location = New System.Drawing.Point(28, 129)
        Me.btnSTFRemove.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSTFRemove.Name = StringTable.CachedString18299()
        Me.btnSTFRemove.Size = New System.Drawing.Size(82, 27)
        Me.btnSTFRemove.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSTFRemove.TabIndex = 11
        Me.btnSTFRemove.Text = StringTable.CachedString18300()
        Me.btnSTFRemove.UseVisualStyleBackColor = False
        '
        'btnSTFSave
        '
        Me.btnSTFSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSTFSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSTFSave.FlatAppearance.BorderSize = 2
        Me.btnSTFSave.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTFSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSTFSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSTFSave.ImageKey = StringTable.ButtonImageKey()
        Me.btnSTFSave.Location = New System.Drawing.Point(663, 128)
        Me.btnSTFSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSTFSave.Name = StringTable.CachedString18301()
        Me.btnSTFSave.Size = New System.Drawing.Size(82, 27)
        Me.btnSTFSave.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSTFSave.TabIndex = 10
        Me.btnSTFSave.Text = StringTable.StringEntry11115()
        Me.btnSTFSave.UseVisualStyleBackColor = False
        '
        'lblContent
        '
        Me.lblContent.AutoSize = True
        Me.lblContent.BackColor = System.Drawing.Color.Transparent
        Me.lblContent.Font = New System.Drawing.Font(StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContent.Location = New System.Drawing.Point(28, 45)
        Me.lblContent.Name = StringTable.ContentLabelName()
        Me.lblContent.Size = New System.Drawing.Size(70, 15)
        Me.lblContent.TabIndex = 309
        Me.lblContent.Text = StringTable.Text6943()
        '
        'tbxContent
        '
        Me.tbxContent.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.tbxContent.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.tbxContent.ActiveForeColor = System.Drawing.Color.Black
        Me.tbxContent.AllowHelp = False
        Me.tbxContent.AllowsNegative = False
        Me.tbxContent.AllowsSpaces = True
        Me.tbxContent.AllowType = False
        Me.tbxContent.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.tbxContent.CharCase = True
        Me.tbxContent.conStr = Nothing
        Me.tbxContent.DecimalsPlaces = CType(0, Short)
        Me.tbxContent.EnableHelpButton = False
        Me.tbxContent.Font = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxContent.ForeColor = System.Drawing.Color.Black
        Me.tbxContent.HasParentCntrl = True
        Me.tbxContent.HelpFieldName = StringTable.EmptyText()
        Me.tbxContent.HelpImage = Nothing
        Me.tbxContent.HelpKeyField = StringTable.EmptyText()
        Me.tbxContent.InActiveBackColor = System.Drawing.Color.White
        Me.tbxContent.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.tbxContent.InActiveForeColor = System.Drawing.Color.Black
        Me.tbxContent.Location = New System.Drawing.Point(117, 45)
        Me.tbxContent.MaxValue = 999999999999999.0R
        Me.tbxContent.MinValue = 0R
        Me.tbxContent.Multiline = True
        Me.tbxContent.myFlag = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1)
        Me.tbxContent.myPhone = CType(1, mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1)
        Me.tbxContent.Name = StringTable.CachedString18302()
        Me.tbxContent.OpenHelpUp = False
        Me.tbxContent.PinCode = False
        Me.tbxContent.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbxContent.Size = New System.Drawing.Size(429, 67)
        Me.tbxContent.TabIndex = 3
        Me.tbxContent.TableName = StringTable.EmptyText()
        '
        'pnlSBJ
        '
        Me.pnlSBJ.BackColor = System.Drawing.Color.White
        Me.pnlSBJ.Controls.Add(Me.btnSTFAddNew)
        Me.pnlSBJ.Controls.Add(Me.btnSTFUndo)
        Me.pnlSBJ.Controls.Add(Me.btnSTFEdit)
        Me.pnlSBJ.Controls.Add(Me.btnSTFDelete)
        Me.pnlSBJ.Controls.Add(Me.btnSTFAddSub)
        Me.pnlSBJ.Controls.Add(Me.dgvKindSUB)
        Me.pnlSBJ.Location = New System.Drawing.Point(21, 60)
        Me.pnlSBJ.Name = StringTable.CachedString18303()
        Me.pnlSBJ.Size = New System.Drawing.Size(756, 240)
        Me.pnlSBJ.TabIndex = 287
        '
        'btnSTFAddNew
        '
        Me.btnSTFAddNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSTFAddNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSTFAddNew.FlatAppearance.BorderSize = 2
        Me.btnSTFAddNew.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTFAddNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSTFAddNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSTFAddNew.ImageKey = StringTable.ButtonImageKey()
        Me.btnSTFAddNew.Location = New System.Drawing.Point(288, 205)
        Me.btnSTFAddNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSTFAddNew.Name = StringTable.CachedString18304()
        Me.btnSTFAddNew.Size = New System.Drawing.Size(93, 27)
        Me.btnSTFAddNew.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSTFAddNew.TabIndex = 365
        Me.btnSTFAddNew.Text = StringTable.CachedString18305()
        Me.btnSTFAddNew.UseVisualStyleBackColor = False
        '
        'btnSTFUndo
        '
        Me.btnSTFUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSTFUndo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSTFUndo.FlatAppearance.BorderSize = 2
        Me.btnSTFUndo.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTFUndo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSTFUndo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSTFUndo.ImageKey = StringTable.ButtonImageKey()
        Me.btnSTFUndo.Location = New System.Drawing.Point(603, 205)
        Me.btnSTFUndo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSTFUndo.Name = StringTable.CachedString18306()
        Me.btnSTFUndo.Size = New System.Drawing.Size(65, 27)
        Me.btnSTFUndo.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSTFUndo.TabIndex = 288
        Me.btnSTFUndo.Text = StringTable.StringAt6600()
        Me.btnSTFUndo.UseVisualStyleBackColor = False
        '
        'btnSTFEdit
        '
        Me.btnSTFEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSTFEdit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSTFEdit.FlatAppearance.BorderSize = 2
        Me.btnSTFEdit.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTFEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSTFEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSTFEdit.ImageKey = StringTable.ButtonImageKey()
        Me.btnSTFEdit.Location = New System.Drawing.Point(537, 205)
        Me.btnSTFEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSTFEdit.Name = StringTable.CachedString18307()
        Me.btnSTFEdit.Size = New System.Drawing.Size(65, 27)
        Me.btnSTFEdit.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSTFEdit.TabIndex = 287
        Me.btnSTFEdit.Text = StringTable.StringAt6598()
        Me.btnSTFEdit.UseVisualStyleBackColor = False
        '
        'btnSTFDelete
        '
        Me.btnSTFDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSTFDelete.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSTFDelete.FlatAppearance.BorderSize = 2
        Me.btnSTFDelete.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTFDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSTFDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSTFDelete.ImageKey = StringTable.ButtonImageKey()
        Me.btnSTFDelete.Location = New System.Drawing.Point(669, 205)
        Me.btnSTFDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSTFDelete.Name = StringTable.CachedString18308()
        Me.btnSTFDelete.Size = New System.Drawing.Size(84, 27)
        Me.btnSTFDelete.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSTFDelete.TabIndex = 286
        Me.btnSTFDelete.Text = StringTable.GetString932()
        Me.btnSTFDelete.UseVisualStyleBackColor = False
        '
        'btnSTFAddSub
        '
        Me.btnSTFAddSub.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSTFAddSub.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSTFAddSub.FlatAppearance.BorderSize = 2
        Me.btnSTFAddSub.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTFAddSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSTFAddSub.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSTFAddSub.ImageKey = StringTable.ButtonImageKey()
        Me.btnSTFAddSub.Location = New System.Drawing.Point(444, 205)
        Me.btnSTFAddSub.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSTFAddSub.Name = StringTable.CachedString18309()
        Me.btnSTFAddSub.Size = New System.Drawing.Size(92, 27)
        Me.btnSTFAddSub.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnSTFAddSub.TabIndex = 284
        Me.btnSTFAddSub.Text = StringTable.CachedString18310()
        Me.btnSTFAddSub.UseVisualStyleBackColor = False
        '
        'dgvKindSUB
        '
        Me.dgvKindSUB.AllowUserToAddRows = False
        Me.dgvKindSUB.AllowUserToResizeRows = False
        Me.dgvKindSUB.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvKindSUB.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvKindSUB.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font(StringTable.TextBoxFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvKindSUB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvKindSUB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn33})
        Me.dgvKindSUB.Location = New System.Drawing.Point(1, 2)
        Me.dgvKindSUB.MultiSelect = False
        Me.dgvKindSUB.Name = StringTable.CachedString18311()
        Me.dgvKindSUB.ReadOnly = True
        Me.dgvKindSUB.RowHeadersWidth = 10
        Me.dgvKindSUB.RowTemplate.Height = 18
        Me.dgvKindSUB.Size = New System.Drawing.Size(754, 197)
        Me.dgvKindSUB.TabIndex = 103
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = StringTable.CachedString18297()
        Me.DataGridViewTextBoxColumn25.Name = StringTable.CachedString18312()
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 150
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = StringTable.Text6943()
        Me.DataGridViewTextBoxColumn26.Name = StringTable.CachedString18313()
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 450
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = StringTable.GetStringSlot2667()
        Me.DataGridViewTextBoxColumn27.Name = StringTable.CachedString18314()
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = StringTable.CachedString18295()
        Me.DataGridViewTextBoxColumn29.Name = StringTable.CachedString18315()
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 40
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = StringTable.StateHeaderText()
        Me.DataGridViewTextBoxColumn33.Name = StringTable.CachedString18316()
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 30
        '
        'btnLowersClose
        '
        Me.btnLowersClose.BackColor = System.Drawing.Color.White
        Me.btnLowersClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLowersClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnLowersClose.FlatAppearance.BorderSize = 0
        Me.btnLowersClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLowersClose.Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLowersClose.ForeColor = System.Drawing.Color.Red
        Me.btnLowersClose.Location = New System.Drawing.Point(770, 1)
        Me.btnLowersClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLowersClose.Name = StringTable.CachedString18317()
        Me.btnLowersClose.Size = New System.Drawing.Size(25, 25)
        Me.btnLowersClose.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnLowersClose.TabIndex = 105
        Me.btnLowersClose.TabStop = False
        Me.btnLowersClose.Text = StringTable.CloseButtonText()
        Me.btnLowersClose.UseVisualStyleBackColor = False
        Me.btnLowersClose.Visible = False
        '
        'lblInforType
        '
        Me.lblInforType.BackColor = System.Drawing.Color.Gainsboro
        Me.lblInforType.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInforType.Font = New System.Drawing.Font(StringTable.MainFontName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInforType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblInforType.Location = New System.Drawing.Point(0, 0)
        Me.lblInforType.Name = StringTable.CachedString18318()
        Me.lblInforType.Size = New System.Drawing.Size(798, 27)
        Me.lblInforType.TabIndex = 104
        Me.lblInforType.Text = StringTable.CachedString18319()
        Me.lblInforType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlInfor
        '
        Me.pnlInfor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInfor.Controls.Add(Me.btnInforCertify)
        Me.pnlInfor.Controls.Add(Me.btnInforUndo)
        Me.pnlInfor.Controls.Add(Me.lblSTFName)
        Me.pnlInfor.Controls.Add(Me.dgvInfor)
        Me.pnlInfor.Location = New System.Drawing.Point(74, 32)
        Me.pnlInfor.Name = StringTable.CachedString18320()
        Me.pnlInfor.Size = New System.Drawing.Size(652, 481)
        Me.pnlInfor.TabIndex = 420
        Me.pnlInfor.Visible = False
        '
        'btnInforCertify
        '
        Me.btnInforCertify.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnInforCertify.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnInforCertify.FlatAppearance.BorderSize = 2
        Me.btnInforCertify.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInforCertify.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInforCertify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInforCertify.ImageKey = StringTable.ButtonImageKey()
        Me.btnInforCertify.Location = New System.Drawing.Point(549, -2)
        Me.btnInforCertify.Margin = New System.Windows.Forms.Padding(0)
        Me.btnInforCertify.Name = StringTable.CachedString18321()
        Me.btnInforCertify.Size = New System.Drawing.Size(50, 27)
        Me.btnInforCertify.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnInforCertify.TabIndex = 289
        Me.btnInforCertify.Text = StringTable.CachedString18322()
        Me.btnInforCertify.UseVisualStyleBackColor = False
        '
        'btnInforUndo
        '
        Me.btnInforUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnInforUndo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnInforUndo.FlatAppearance.BorderSize = 2
        Me.btnInforUndo.Font = New System.Drawing.Font(StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInforUndo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInforUndo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInforUndo.ImageKey = StringTable.ButtonImageKey()
        Me.btnInforUndo.Location = New System.Drawing.Point(602, -2)
        Me.btnInforUndo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnInforUndo.Name = StringTable.CachedString18323()
        Me.btnInforUndo.Size = New System.Drawing.Size(50, 27)
        Me.btnInforUndo.Style = CType(5, mySWTOOL.melraRel.MyButton.StylishButton.myStyle)
        Me.btnInforUndo.TabIndex = 286
        Me.btnInforUndo.Text = StringTable.UndoText()
        Me.btnInforUndo.UseVisualStyleBackColor = False
        '
        'lblSTFName
        '
        Me.lblSTFName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSTFName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSTFName.Font = New System.Drawing.Font(StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTFName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSTFName.Location = New System.Drawing.Point(0, 0)
        Me.lblSTFName.Name = StringTable.StaffNameLabelName()
        Me.lblSTFName.Size = New System.Drawing.Size(650, 25)
        Me.lblSTFName.TabIndex = 287
        Me.lblSTFName.Text = StringTable.CachedString18324()
        Me.lblSTFName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvInfor
        '
        Me.dgvInfor.AllowUserToAddRows = False
        Me.dgvInfor.AllowUserToResizeRows = False
        Me.dgvInfor.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvInfor.BackgroundColor = System.Drawing.Color.Honeydew
        Me.dgvInfor.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font(StringTable.TextBoxFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvInfor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvInfor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35})
        Me.dgvInfor.Location = New System.Drawing.Point(7, 29)
        Me.dgvInfor.MultiSelect = False
        Me.dgvInfor.Name = StringTable.CachedString18325()
        Me.dgvInfor.ReadOnly = True
        Me.dgvInfor.RowHeadersWidth = 10
        Me.dgvInfor.RowTemplate.Height = 18
        Me.dgvInfor.Size = New System.Drawing.Size(636, 447)
        Me.dgvInfor.TabIndex = 103
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = StringTable.GetText15593()
        Me.DataGridViewTextBoxColumn34.Name = StringTable.CachedString18326()
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = StringTable.CachedString18327()
        Me.DataGridViewTextBoxColumn35.Name = StringTable.CachedString18328()
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 500
        '
        'MainForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlSTF)
        Me.Controls.Add(Me.pnlLowers)
        Me.Controls.Add(Me.pnlInfor)
        Me.Controls.Add(Me.pnlStaffList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.CachedString18329()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.CachedString18329()
        Me.pnlStaffList.ResumeLayout(False)
        Me.pnlStaffList.PerformLayout()
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlDetail.PerformLayout()
        CType(Me.dgvStaff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSTF.ResumeLayout(False)
        Me.pnlSTF.PerformLayout()
        Me.pnlLowers.ResumeLayout(False)
        Me.pnlMember.ResumeLayout(False)
        Me.pnlMember.PerformLayout()
        Me.pnlState.ResumeLayout(False)
        Me.pnlState.PerformLayout()
        Me.pnlSBJ.ResumeLayout(False)
        CType(Me.dgvKindSUB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfor.ResumeLayout(False)
        CType(Me.dgvInfor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnClose As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pnlStaffList As System.Windows.Forms.Panel
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents tbxMemo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnFieldApply As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblFields As System.Windows.Forms.Label
    Friend WithEvents chbSTFCodeFst As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTFNameFst As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTFSBJFst As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTFLevelFst As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTFIDFst As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTFGenFst As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTFTelFst As System.Windows.Forms.CheckBox
    Friend WithEvents chbSTFMailFst As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents rbTchInProgress As System.Windows.Forms.RadioButton
    Friend WithEvents rbTchAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbTchActive As System.Windows.Forms.RadioButton
    Friend WithEvents btnStaffBatch As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ttArr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents dgvStaff As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbxStfFst As System.Windows.Forms.CheckBox
    Friend WithEvents pnlSTF As System.Windows.Forms.Panel
    Friend WithEvents cbxStfOption As System.Windows.Forms.CheckBox
    Friend WithEvents tbxStfSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents btnSearch As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents cmbSbj As System.Windows.Forms.ComboBox
    Friend WithEvents pnlLowers As System.Windows.Forms.Panel
    Friend WithEvents pnlMember As System.Windows.Forms.Panel
    Friend WithEvents pnlState As System.Windows.Forms.Panel
    Friend WithEvents cmbSTFState As System.Windows.Forms.ComboBox
    Friend WithEvents lblSTFState As System.Windows.Forms.Label
    Friend WithEvents cmbSTF As System.Windows.Forms.ComboBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents tbxType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnSTFRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSTFSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblContent As System.Windows.Forms.Label
    Friend WithEvents tbxContent As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlSBJ As System.Windows.Forms.Panel
    Friend WithEvents btnSTFAddNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSTFUndo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSTFEdit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSTFDelete As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSTFAddSub As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents dgvKindSUB As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnLowersClose As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblInforType As System.Windows.Forms.Label
    Friend WithEvents pnlInfor As System.Windows.Forms.Panel
    Friend WithEvents btnInforCertify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnInforUndo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblSTFName As System.Windows.Forms.Label
    Friend WithEvents dgvInfor As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
