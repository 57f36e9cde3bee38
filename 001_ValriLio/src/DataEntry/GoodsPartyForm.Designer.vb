Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GoodsPartyForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlGoods = New mySWTOOL.melraRel.PanelGridList()
        Me.BtnPRem = New System.Windows.Forms.Button()
        Me.BtnPNew = New System.Windows.Forms.Button()
        Me.BtnPMod = New System.Windows.Forms.Button()
        Me.BtnGdBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.DgGoods = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGCODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGrpId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TxtFGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblfgROUP = New System.Windows.Forms.Label()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlParty = New System.Windows.Forms.Panel()
        Me.BtnEditParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdCust = New System.Windows.Forms.RadioButton()
        Me.RdSupp = New System.Windows.Forms.RadioButton()
        Me.TxtParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.RdSelected = New System.Windows.Forms.RadioButton()
        Me.RdAll = New System.Windows.Forms.RadioButton()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.TxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtSaleRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtPurcRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnEditGd = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAddGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblGdName = New System.Windows.Forms.Label()
        Me.PnlGoods.SuspendLayout()
        CType(Me.DgGoods, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlParty.SuspendLayout()
        Me.PnlEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlGoods
        '
        Me.PnlGoods.BackColor = System.Drawing.Color.White
        Me.PnlGoods.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoods.Controls.Add(Me.BtnPRem)
        Me.PnlGoods.Controls.Add(Me.BtnPNew)
        Me.PnlGoods.Controls.Add(Me.BtnPMod)
        Me.PnlGoods.Controls.Add(Me.BtnGdBack)
        Me.PnlGoods.Controls.Add(Me.TxtMSearch)
        Me.PnlGoods.Controls.Add(Me.DgGoods)
        Me.PnlGoods.Controls.Add(Me.Label99)
        Me.PnlGoods.DbFieldNames = Nothing
        Me.PnlGoods.DbPassword = Localization.StringTable.EmptyText()
        Me.PnlGoods.DbSourceFile = Localization.StringTable.GoodsListSourceFile()
        Me.PnlGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Txt
        Me.PnlGoods.DbTableName = Localization.StringTable.LazyString21596()
        Me.PnlGoods.DesignChngOn = False
        Me.PnlGoods.DGrdLst = Me.DgGoods
        Me.PnlGoods.Enabled = False
        Me.PnlGoods.Location = New System.Drawing.Point(4, 87)
        Me.PnlGoods.Name = Localization.StringTable.StringAt6572()
        Me.PnlGoods.SetDbFldToQry = False
        Me.PnlGoods.Size = New System.Drawing.Size(796, 317)
        Me.PnlGoods.TabIndex = 372
        Me.PnlGoods.TxtSearch = Me.TxtMSearch
        Me.PnlGoods.Visible = False
        '
        'BtnPRem
        '
        Me.BtnPRem.BackColor = System.Drawing.Color.White
        Me.BtnPRem.Location = New System.Drawing.Point(695, 288)
        Me.BtnPRem.Name = Localization.StringTable.StringAt20201()
        Me.BtnPRem.Size = New System.Drawing.Size(56, 23)
        Me.BtnPRem.TabIndex = 117
        Me.BtnPRem.Text = Localization.StringTable.RemoveButtonText()
        Me.BtnPRem.UseVisualStyleBackColor = False
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.White
        Me.BtnPNew.Location = New System.Drawing.Point(605, 288)
        Me.BtnPNew.Name = Localization.StringTable.GetString984()
        Me.BtnPNew.Size = New System.Drawing.Size(40, 23)
        Me.BtnPNew.TabIndex = 115
        Me.BtnPNew.Text = Localization.StringTable.GetString930()
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.White
        Me.BtnPMod.Location = New System.Drawing.Point(646, 288)
        Me.BtnPMod.Name = Localization.StringTable.GetString985()
        Me.BtnPMod.Size = New System.Drawing.Size(48, 23)
        Me.BtnPMod.TabIndex = 116
        Me.BtnPMod.Text = Localization.StringTable.GetString928()
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'BtnGdBack
        '
        Me.BtnGdBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGdBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGdBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdBack.FlatAppearance.BorderSize = 2
        Me.BtnGdBack.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdBack.ForeColor = System.Drawing.Color.Black
        Me.BtnGdBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGdBack.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnGdBack.Location = New System.Drawing.Point(752, 288)
        Me.BtnGdBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdBack.Name = Localization.StringTable.LazyString21597()
        Me.BtnGdBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnGdBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackCancelWidth
        Me.BtnGdBack.TabIndex = 114
        Me.BtnGdBack.Text = Localization.StringTable.BackButtonText()
        Me.BtnGdBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(51, 289)
        Me.TxtMSearch.Name = Localization.StringTable.GetString982()
        Me.TxtMSearch.Size = New System.Drawing.Size(137, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'DgGoods
        '
        Me.DgGoods.AllowUserToAddRows = False
        Me.DgGoods.AllowUserToResizeRows = False
        Me.DgGoods.BackgroundColor = System.Drawing.Color.Beige
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoods.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgGoods.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgGCODE, Me.DgPRate, Me.DgSRate, Me.DgGroup, Me.DgGLINK, Me.DgGrpId, Me.DgSrno})
        Me.DgGoods.Location = New System.Drawing.Point(-1, -1)
        Me.DgGoods.MultiSelect = False
        Me.DgGoods.Name = Localization.StringTable.StringAt6578()
        Me.DgGoods.RowHeadersVisible = False
        Me.DgGoods.RowHeadersWidth = 10
        DataGridViewCellStyle4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgGoods.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DgGoods.Size = New System.Drawing.Size(796, 287)
        Me.DgGoods.TabIndex = 6
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = Localization.StringTable.CachedText6064()
        Me.DgGNAME.HeaderText = Localization.StringTable.StringAt6628()
        Me.DgGNAME.Name = Localization.StringTable.CachedText6066()
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 260
        '
        'DgGCODE
        '
        Me.DgGCODE.DataPropertyName = Localization.StringTable.CodeField()
        Me.DgGCODE.HeaderText = Localization.StringTable.LookupString17100()
        Me.DgGCODE.Name = Localization.StringTable.LookupString15285()
        Me.DgGCODE.ReadOnly = True
        '
        'DgPRate
        '
        Me.DgPRate.DataPropertyName = Localization.StringTable.LazyString21598()
        Me.DgPRate.HeaderText = Localization.StringTable.CachedText6179()
        Me.DgPRate.Name = Localization.StringTable.StringAt20208()
        Me.DgPRate.ReadOnly = True
        '
        'DgSRate
        '
        Me.DgSRate.DataPropertyName = Localization.StringTable.LazyString21599()
        Me.DgSRate.HeaderText = Localization.StringTable.StringEntry11068()
        Me.DgSRate.Name = Localization.StringTable.LazyString21600()
        Me.DgSRate.ReadOnly = True
        '
        'DgGroup
        '
        Me.DgGroup.DataPropertyName = Localization.StringTable.LazyString21601()
        Me.DgGroup.HeaderText = Localization.StringTable.CachedText6104()
        Me.DgGroup.Name = Localization.StringTable.LazyString21602()
        Me.DgGroup.ReadOnly = True
        Me.DgGroup.Width = 200
        '
        'DgGLINK
        '
        Me.DgGLINK.DataPropertyName = Localization.StringTable.GetString8631()
        Me.DgGLINK.HeaderText = Localization.StringTable.LazyString21603()
        Me.DgGLINK.Name = Localization.StringTable.LazyString21604()
        Me.DgGLINK.ReadOnly = True
        Me.DgGLINK.Visible = False
        Me.DgGLINK.Width = 30
        '
        'DgGrpId
        '
        Me.DgGrpId.DataPropertyName = Localization.StringTable.GetString8632()
        Me.DgGrpId.HeaderText = Localization.StringTable.LazyString21605()
        Me.DgGrpId.Name = Localization.StringTable.LazyString21606()
        Me.DgGrpId.ReadOnly = True
        Me.DgGrpId.Visible = False
        '
        'DgSrno
        '
        Me.DgSrno.DataPropertyName = Localization.StringTable.SerialField()
        Me.DgSrno.HeaderText = Localization.StringTable.SerialField()
        Me.DgSrno.Name = Localization.StringTable.LazyString21607()
        Me.DgSrno.ReadOnly = True
        Me.DgSrno.Visible = False
        Me.DgSrno.Width = 30
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 293)
        Me.Label99.Name = Localization.StringTable.CachedText6023()
        Me.Label99.Size = New System.Drawing.Size(41, 13)
        Me.Label99.TabIndex = 112
        Me.Label99.Text = Localization.StringTable.GetString832()
        '
        'TxtFGroup
        '
        Me.TxtFGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFGroup.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtFGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFGroup.AllowHelp = False
        Me.TxtFGroup.AllowsNegative = False
        Me.TxtFGroup.AllowsSpaces = True
        Me.TxtFGroup.AllowType = False
        Me.TxtFGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtFGroup.BackColor = System.Drawing.Color.White
        Me.TxtFGroup.BlankRowAdd = True
        Me.TxtFGroup.CharCase = True
        Me.TxtFGroup.ChkAll = Nothing
        Me.TxtFGroup.conStr = Nothing
        Me.TxtFGroup.DbCondition = Localization.StringTable.EmptyText()
        Me.TxtFGroup.DbFieldNames = New String() {Localization.StringTable.CachedText6064(), Localization.StringTable.CodeField(), Localization.StringTable.GetStringSlot2502(), Localization.StringTable.IdField()}
        Me.TxtFGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.TxtFGroup.DbGridHeadText = New String() {Localization.StringTable.CachedText6224(), Localization.StringTable.CachedText6225(), Localization.StringTable.GetText3566(), Localization.StringTable.SerialField()}
        Me.TxtFGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtFGroup.DbSourceFile = Localization.StringTable.ItemSourceFile()
        Me.TxtFGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Txt
        Me.TxtFGroup.DbTableName = Localization.StringTable.CachedText6226()
        Me.TxtFGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtFGroup.EnableHelpButton = False
        Me.TxtFGroup.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtFGroup.GrdHlp = Nothing
        Me.TxtFGroup.GridAllowSorted = True
        Me.TxtFGroup.HasParentCntrl = True
        Me.TxtFGroup.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TxtFGroup.HelpImage = Nothing
        Me.TxtFGroup.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TxtFGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFGroup.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtFGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFGroup.Location = New System.Drawing.Point(197, 31)
        Me.TxtFGroup.MaxValue = 999999999999999.0R
        Me.TxtFGroup.MinValue = 0R
        Me.TxtFGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtFGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtFGroup.Name = Localization.StringTable.LazyString21608()
        Me.TxtFGroup.OpenHelpUp = True
        Me.TxtFGroup.PinCode = False
        Me.TxtFGroup.ReadOnly = True
        Me.TxtFGroup.Size = New System.Drawing.Size(509, 21)
        Me.TxtFGroup.TabIndex = 4
        Me.TxtFGroup.TableName = Localization.StringTable.EmptyText()
        Me.TxtFGroup.TxtSearch = Nothing
        Me.TxtFGroup.Visible = False
        '
        'LblfgROUP
        '
        Me.LblfgROUP.AutoSize = True
        Me.LblfgROUP.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblfgROUP.Location = New System.Drawing.Point(117, 34)
        Me.LblfgROUP.Name = Localization.StringTable.LazyString21609()
        Me.LblfgROUP.Size = New System.Drawing.Size(78, 15)
        Me.LblfgROUP.TabIndex = 349
        Me.LblfgROUP.Text = Localization.StringTable.LazyString21610()
        Me.LblfgROUP.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 2
        Me.BtnExit.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExit.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnExit.Location = New System.Drawing.Point(768, 1)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = Localization.StringTable.StringAt6549()
        Me.BtnExit.Size = New System.Drawing.Size(30, 28)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackCancelWidth
        Me.BtnExit.TabIndex = 373
        Me.BtnExit.Text = Localization.StringTable.ExitButtonText()
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = Localization.StringTable.HeaderLabelName()
        Me.Label4.Size = New System.Drawing.Size(800, 30)
        Me.Label4.TabIndex = 374
        Me.Label4.Text = Localization.StringTable.LazyString21611()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlParty
        '
        Me.PnlParty.Controls.Add(Me.LblfgROUP)
        Me.PnlParty.Controls.Add(Me.BtnEditParty)
        Me.PnlParty.Controls.Add(Me.TxtFGroup)
        Me.PnlParty.Controls.Add(Me.BtnAddParty)
        Me.PnlParty.Controls.Add(Me.RdCust)
        Me.PnlParty.Controls.Add(Me.RdSupp)
        Me.PnlParty.Controls.Add(Me.TxtParty)
        Me.PnlParty.Controls.Add(Me.BtnProceed)
        Me.PnlParty.Location = New System.Drawing.Point(4, 33)
        Me.PnlParty.Name = Localization.StringTable.GetString960()
        Me.PnlParty.Size = New System.Drawing.Size(795, 55)
        Me.PnlParty.TabIndex = 375
        '
        'BtnEditParty
        '
        Me.BtnEditParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnEditParty.FlatAppearance.BorderSize = 2
        Me.BtnEditParty.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEditParty.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnEditParty.Location = New System.Drawing.Point(176, 8)
        Me.BtnEditParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnEditParty.Name = Localization.StringTable.LazyString21612()
        Me.BtnEditParty.Size = New System.Drawing.Size(19, 21)
        Me.BtnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackCancelWidth
        Me.BtnEditParty.TabIndex = 460
        Me.BtnEditParty.TabStop = False
        Me.BtnEditParty.Text = Localization.StringTable.CachedString568()
        Me.BtnEditParty.UseCompatibleTextRendering = True
        Me.BtnEditParty.UseVisualStyleBackColor = False
        '
        'BtnAddParty
        '
        Me.BtnAddParty.BackColor = System.Drawing.Color.White
        Me.BtnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddParty.FlatAppearance.BorderSize = 2
        Me.BtnAddParty.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddParty.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnAddParty.Location = New System.Drawing.Point(159, 8)
        Me.BtnAddParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddParty.Name = Localization.StringTable.CachedString569()
        Me.BtnAddParty.Size = New System.Drawing.Size(18, 21)
        Me.BtnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackCancelWidth
        Me.BtnAddParty.TabIndex = 459
        Me.BtnAddParty.TabStop = False
        Me.BtnAddParty.Text = Localization.StringTable.CachedString570()
        Me.BtnAddParty.UseCompatibleTextRendering = True
        Me.BtnAddParty.UseVisualStyleBackColor = False
        '
        'RdCust
        '
        Me.RdCust.AutoSize = True
        Me.RdCust.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCust.Location = New System.Drawing.Point(8, 9)
        Me.RdCust.Name = Localization.StringTable.LazyString21613()
        Me.RdCust.Size = New System.Drawing.Size(80, 19)
        Me.RdCust.TabIndex = 1
        Me.RdCust.TabStop = True
        Me.RdCust.Text = Localization.StringTable.GetString838()
        Me.RdCust.UseVisualStyleBackColor = True
        '
        'RdSupp
        '
        Me.RdSupp.AutoSize = True
        Me.RdSupp.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSupp.Location = New System.Drawing.Point(88, 9)
        Me.RdSupp.Name = Localization.StringTable.LazyString21614()
        Me.RdSupp.Size = New System.Drawing.Size(71, 19)
        Me.RdSupp.TabIndex = 2
        Me.RdSupp.Text = Localization.StringTable.GetString847()
        Me.RdSupp.UseVisualStyleBackColor = True
        '
        'TxtParty
        '
        Me.TxtParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtParty.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.AllowHelp = False
        Me.TxtParty.AllowsNegative = False
        Me.TxtParty.AllowsSpaces = True
        Me.TxtParty.AllowType = False
        Me.TxtParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtParty.BackColor = System.Drawing.Color.White
        Me.TxtParty.BlankRowAdd = False
        Me.TxtParty.CharCase = True
        Me.TxtParty.ChkAll = Nothing
        Me.TxtParty.conStr = Nothing
        Me.TxtParty.DbCondition = Localization.StringTable.EmptyText()
        Me.TxtParty.DbFieldNames = New String() {Localization.StringTable.PartyNameField(), Localization.StringTable.GetString972(), Localization.StringTable.PartyField3(), Localization.StringTable.SharedField(), Localization.StringTable.IdField()}
        Me.TxtParty.DbFieldWidth = New Integer() {220, 120, 120, 0, 0}
        Me.TxtParty.DbGridHeadText = New String() {Localization.StringTable.PartyNameHeader(), Localization.StringTable.GetString973(), Localization.StringTable.PartyHeader3(), Localization.StringTable.SharedHeader(), Localization.StringTable.SerialField()}
        Me.TxtParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtParty.DbSourceFile = Localization.StringTable.PartySourceFile()
        Me.TxtParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Master
        Me.TxtParty.DbTableName = Localization.StringTable.PartyTableName()
        Me.TxtParty.DecimalsPlaces = CType(0, Short)
        Me.TxtParty.EnableHelpButton = False
        Me.TxtParty.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.ForeColor = System.Drawing.Color.Black
        Me.TxtParty.GrdHlp = Nothing
        Me.TxtParty.GridAllowSorted = True
        Me.TxtParty.HasParentCntrl = True
        Me.TxtParty.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TxtParty.HelpImage = Nothing
        Me.TxtParty.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TxtParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtParty.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.Location = New System.Drawing.Point(197, 8)
        Me.TxtParty.MaxValue = 999999999999999.0R
        Me.TxtParty.MinValue = 0R
        Me.TxtParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtParty.Name = Localization.StringTable.LazyString2037()
        Me.TxtParty.OpenHelpUp = False
        Me.TxtParty.PinCode = False
        Me.TxtParty.ReadOnly = True
        Me.TxtParty.Size = New System.Drawing.Size(509, 21)
        Me.TxtParty.TabIndex = 3
        Me.TxtParty.TableName = Localization.StringTable.EmptyText()
        Me.TxtParty.TxtSearch = Nothing
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(710, 8)
        Me.BtnProceed.Name = Localization.StringTable.CachedString695()
        Me.BtnProceed.Size = New System.Drawing.Size(80, 41)
        Me.BtnProceed.TabIndex = 5
        Me.BtnProceed.Text = Localization.StringTable.CachedString696()
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.SeaShell
        Me.PnlEntry.Controls.Add(Me.RdSelected)
        Me.PnlEntry.Controls.Add(Me.RdAll)
        Me.PnlEntry.Controls.Add(Me.LblGroup)
        Me.PnlEntry.Controls.Add(Me.TxtGroup)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.Label14)
        Me.PnlEntry.Controls.Add(Me.TxtSaleRate)
        Me.PnlEntry.Controls.Add(Me.Label11)
        Me.PnlEntry.Controls.Add(Me.TxtPurcRate)
        Me.PnlEntry.Controls.Add(Me.btnEditGd)
        Me.PnlEntry.Controls.Add(Me.BtnAddGoods)
        Me.PnlEntry.Controls.Add(Me.TxtGoodsNm)
        Me.PnlEntry.Controls.Add(Me.LblGdName)
        Me.PnlEntry.Enabled = False
        Me.PnlEntry.Location = New System.Drawing.Point(4, 404)
        Me.PnlEntry.Name = Localization.StringTable.DecodedText3237()
        Me.PnlEntry.Size = New System.Drawing.Size(796, 112)
        Me.PnlEntry.TabIndex = 376
        Me.PnlEntry.Visible = False
        '
        'RdSelected
        '
        Me.RdSelected.AutoSize = True
        Me.RdSelected.Checked = True
        Me.RdSelected.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelected.Location = New System.Drawing.Point(156, 33)
        Me.RdSelected.Name = Localization.StringTable.LookupString18700()
        Me.RdSelected.Size = New System.Drawing.Size(73, 19)
        Me.RdSelected.TabIndex = 470
        Me.RdSelected.TabStop = True
        Me.RdSelected.Text = Localization.StringTable.LazyString2080()
        Me.RdSelected.UseVisualStyleBackColor = True
        Me.RdSelected.Visible = False
        '
        'RdAll
        '
        Me.RdAll.AutoSize = True
        Me.RdAll.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAll.Location = New System.Drawing.Point(111, 33)
        Me.RdAll.Name = Localization.StringTable.ResourceString14134()
        Me.RdAll.Size = New System.Drawing.Size(38, 19)
        Me.RdAll.TabIndex = 469
        Me.RdAll.Text = Localization.StringTable.AllRadioText()
        Me.RdAll.UseVisualStyleBackColor = True
        Me.RdAll.Visible = False
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroup.Location = New System.Drawing.Point(60, 9)
        Me.LblGroup.Name = Localization.StringTable.CachedText6228()
        Me.LblGroup.Size = New System.Drawing.Size(76, 15)
        Me.LblGroup.TabIndex = 468
        Me.LblGroup.Text = Localization.StringTable.LazyString21615()
        '
        'TxtGroup
        '
        Me.TxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroup.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.AllowHelp = False
        Me.TxtGroup.AllowsNegative = False
        Me.TxtGroup.AllowsSpaces = True
        Me.TxtGroup.AllowType = False
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGroup.BackColor = System.Drawing.Color.White
        Me.TxtGroup.BlankRowAdd = True
        Me.TxtGroup.CharCase = True
        Me.TxtGroup.ChkAll = Nothing
        Me.TxtGroup.conStr = Nothing
        Me.TxtGroup.DbCondition = Localization.StringTable.EmptyText()
        Me.TxtGroup.DbFieldNames = New String() {Localization.StringTable.CachedText6064(), Localization.StringTable.CodeField(), Localization.StringTable.GetStringSlot2502(), Localization.StringTable.IdField()}
        Me.TxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.TxtGroup.DbGridHeadText = New String() {Localization.StringTable.CachedText6224(), Localization.StringTable.CachedText6225(), Localization.StringTable.GetText3566(), Localization.StringTable.SerialField()}
        Me.TxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGroup.DbSourceFile = Localization.StringTable.ItemSourceFile()
        Me.TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Txt
        Me.TxtGroup.DbTableName = Localization.StringTable.CachedText6226()
        Me.TxtGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtGroup.EnableHelpButton = False
        Me.TxtGroup.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtGroup.GrdHlp = Nothing
        Me.TxtGroup.GridAllowSorted = True
        Me.TxtGroup.HasParentCntrl = True
        Me.TxtGroup.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TxtGroup.HelpImage = Nothing
        Me.TxtGroup.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TxtGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGroup.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.Location = New System.Drawing.Point(274, 6)
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = 0R
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtGroup.Name = Localization.StringTable.CachedText6227()
        Me.TxtGroup.OpenHelpUp = True
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.ReadOnly = True
        Me.TxtGroup.Size = New System.Drawing.Size(440, 21)
        Me.TxtGroup.TabIndex = 1
        Me.TxtGroup.TableName = Localization.StringTable.EmptyText()
        Me.TxtGroup.TxtSearch = Nothing
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.Btnsave.Location = New System.Drawing.Point(726, 48)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = Localization.StringTable.CachedString631()
        Me.Btnsave.Size = New System.Drawing.Size(52, 42)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackCancelWidth
        Me.Btnsave.TabIndex = 466
        Me.Btnsave.Text = Localization.StringTable.CachedString18270()
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(60, 87)
        Me.Label14.Name = Localization.StringTable.CachedString507()
        Me.Label14.Size = New System.Drawing.Size(68, 15)
        Me.Label14.TabIndex = 465
        Me.Label14.Text = Localization.StringTable.StringEntry11068()
        '
        'TxtSaleRate
        '
        Me.TxtSaleRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSaleRate.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtSaleRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSaleRate.AllowHelp = False
        Me.TxtSaleRate.AllowsNegative = False
        Me.TxtSaleRate.AllowsSpaces = True
        Me.TxtSaleRate.AllowType = False
        Me.TxtSaleRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtSaleRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSaleRate.CharCase = False
        Me.TxtSaleRate.conStr = Nothing
        Me.TxtSaleRate.DecimalsPlaces = CType(2, Short)
        Me.TxtSaleRate.EnableHelpButton = False
        Me.TxtSaleRate.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaleRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSaleRate.HasParentCntrl = True
        Me.TxtSaleRate.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TxtSaleRate.HelpImage = Nothing
        Me.TxtSaleRate.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TxtSaleRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSaleRate.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtSaleRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSaleRate.Location = New System.Drawing.Point(274, 84)
        Me.TxtSaleRate.MaxLength = 10
        Me.TxtSaleRate.MaxValue = 999999999999999.0R
        Me.TxtSaleRate.MinValue = 0R
        Me.TxtSaleRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtSaleRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtSaleRate.Name = Localization.StringTable.SaleRateBoxName()
        Me.TxtSaleRate.OpenHelpUp = False
        Me.TxtSaleRate.PinCode = False
        Me.TxtSaleRate.Size = New System.Drawing.Size(52, 21)
        Me.TxtSaleRate.TabIndex = 4
        Me.TxtSaleRate.TableName = Localization.StringTable.EmptyText()
        Me.TxtSaleRate.Text = Localization.StringTable.RateBoxText()
        Me.TxtSaleRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(60, 61)
        Me.Label11.Name = Localization.StringTable.CachedString401()
        Me.Label11.Size = New System.Drawing.Size(89, 15)
        Me.Label11.TabIndex = 463
        Me.Label11.Text = Localization.StringTable.CachedText6179()
        '
        'TxtPurcRate
        '
        Me.TxtPurcRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPurcRate.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtPurcRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPurcRate.AllowHelp = False
        Me.TxtPurcRate.AllowsNegative = False
        Me.TxtPurcRate.AllowsSpaces = True
        Me.TxtPurcRate.AllowType = False
        Me.TxtPurcRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPurcRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPurcRate.CharCase = False
        Me.TxtPurcRate.conStr = Nothing
        Me.TxtPurcRate.DecimalsPlaces = CType(2, Short)
        Me.TxtPurcRate.EnableHelpButton = False
        Me.TxtPurcRate.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPurcRate.ForeColor = System.Drawing.Color.Black
        Me.TxtPurcRate.HasParentCntrl = True
        Me.TxtPurcRate.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TxtPurcRate.HelpImage = Nothing
        Me.TxtPurcRate.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TxtPurcRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPurcRate.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtPurcRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPurcRate.Location = New System.Drawing.Point(274, 58)
        Me.TxtPurcRate.MaxLength = 10
        Me.TxtPurcRate.MaxValue = 999999999999999.0R
        Me.TxtPurcRate.MinValue = 0R
        Me.TxtPurcRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtPurcRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtPurcRate.Name = Localization.StringTable.PurchaseRateBoxName()
        Me.TxtPurcRate.OpenHelpUp = False
        Me.TxtPurcRate.PinCode = False
        Me.TxtPurcRate.Size = New System.Drawing.Size(52, 21)
        Me.TxtPurcRate.TabIndex = 3
        Me.TxtPurcRate.TableName = Localization.StringTable.EmptyText()
        Me.TxtPurcRate.Text = Localization.StringTable.RateBoxText()
        Me.TxtPurcRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnEditGd
        '
        Me.btnEditGd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEditGd.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditGd.FlatAppearance.BorderSize = 2
        Me.btnEditGd.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditGd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditGd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditGd.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.btnEditGd.Location = New System.Drawing.Point(252, 32)
        Me.btnEditGd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditGd.Name = Localization.StringTable.EditGoodsButtonName()
        Me.btnEditGd.Size = New System.Drawing.Size(19, 21)
        Me.btnEditGd.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackCancelWidth
        Me.btnEditGd.TabIndex = 461
        Me.btnEditGd.TabStop = False
        Me.btnEditGd.Text = Localization.StringTable.CachedString568()
        Me.btnEditGd.UseCompatibleTextRendering = True
        Me.btnEditGd.UseVisualStyleBackColor = False
        '
        'BtnAddGoods
        '
        Me.BtnAddGoods.BackColor = System.Drawing.Color.White
        Me.BtnAddGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddGoods.FlatAppearance.BorderSize = 2
        Me.BtnAddGoods.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddGoods.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAddGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddGoods.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnAddGoods.Location = New System.Drawing.Point(233, 32)
        Me.BtnAddGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddGoods.Name = Localization.StringTable.AddGoodsButtonName()
        Me.BtnAddGoods.Size = New System.Drawing.Size(19, 21)
        Me.BtnAddGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BackCancelWidth
        Me.BtnAddGoods.TabIndex = 460
        Me.BtnAddGoods.TabStop = False
        Me.BtnAddGoods.Text = Localization.StringTable.CachedString570()
        Me.BtnAddGoods.UseCompatibleTextRendering = True
        Me.BtnAddGoods.UseVisualStyleBackColor = False
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharCase = True
        Me.TxtGoodsNm.ChkAll = Nothing
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = Localization.StringTable.EmptyText()
        Me.TxtGoodsNm.DbFieldNames = New String() {Localization.StringTable.GoodsNameField(), Localization.StringTable.CodeField(), Localization.StringTable.Text19309(), Localization.StringTable.GoodsField4(), Localization.StringTable.GetString9062(), Localization.StringTable.GetString9056(), Localization.StringTable.GetString4094(), Localization.StringTable.SharedField(), Localization.StringTable.CachedText6226(), Localization.StringTable.IdField()}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {200, 70, 20, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtGoodsNm.DbGridHeadText = New String() {Localization.StringTable.GetStringSlot2440(), Localization.StringTable.LookupString17100(), Localization.StringTable.StringEntry11048(), Localization.StringTable.SharedHeader(), Localization.StringTable.LazyString21616(), Localization.StringTable.LazyString21617(), Localization.StringTable.StringAt7214(), Localization.StringTable.SharedHeader(), Localization.StringTable.CachedText6104(), Localization.StringTable.SerialField()}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = Localization.StringTable.ItemSourceFile()
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Txt
        Me.TxtGoodsNm.DbTableName = Localization.StringTable.GoodsTableName()
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.GrdHlp = Nothing
        Me.TxtGoodsNm.GridAllowSorted = True
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(274, 32)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtGoodsNm.Name = Localization.StringTable.CachedText6338()
        Me.TxtGoodsNm.OpenHelpUp = True
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(440, 21)
        Me.TxtGoodsNm.TabIndex = 2
        Me.TxtGoodsNm.TableName = Localization.StringTable.EmptyText()
        Me.TxtGoodsNm.TxtSearch = Nothing
        '
        'LblGdName
        '
        Me.LblGdName.AutoSize = True
        Me.LblGdName.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGdName.Location = New System.Drawing.Point(60, 35)
        Me.LblGdName.Name = Localization.StringTable.LazyString21618()
        Me.LblGdName.Size = New System.Drawing.Size(44, 15)
        Me.LblGdName.TabIndex = 459
        Me.LblGdName.Text = Localization.StringTable.GetStringSlot2440()
        '
        'GoodsPartyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlGoods)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LazyString21619()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.LazyString21619()
        Me.PnlGoods.ResumeLayout(False)
        Me.PnlGoods.PerformLayout()
        CType(Me.DgGoods, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlGoods As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnGdBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgGoods As System.Windows.Forms.DataGridView
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlParty As System.Windows.Forms.Panel
    Friend WithEvents TxtParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents RdCust As System.Windows.Forms.RadioButton
    Friend WithEvents RdSupp As System.Windows.Forms.RadioButton
    Friend WithEvents BtnPNew As System.Windows.Forms.Button
    Friend WithEvents BtnPMod As System.Windows.Forms.Button
    Friend WithEvents BtnPRem As System.Windows.Forms.Button
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents btnEditGd As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAddGoods As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGoodsNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGdName As System.Windows.Forms.Label
    Friend WithEvents BtnEditParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnAddParty As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtPurcRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtSaleRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblfgROUP As System.Windows.Forms.Label
    Friend WithEvents TxtFGroup As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblGroup As System.Windows.Forms.Label
    Friend WithEvents RdSelected As System.Windows.Forms.RadioButton
    Friend WithEvents RdAll As System.Windows.Forms.RadioButton
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGCODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGrpId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSrno As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
