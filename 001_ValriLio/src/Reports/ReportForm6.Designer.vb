Imports mySWTOOL
Namespace Reports
Partial Class ReportForm6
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MyPnlDGrdLst2 = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RbtnPurVou = New System.Windows.Forms.RadioButton()
        Me.MyTxtCard = New System.Windows.Forms.TextBox()
        Me.BtnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RbtnAmtbtwn = New System.Windows.Forms.RadioButton()
        Me.MyPanel4 = New System.Windows.Forms.Panel()
        Me.BtnSMS = New System.Windows.Forms.RadioButton()
        Me.RbtnEmail = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_Disc = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lbl_Item = New System.Windows.Forms.Label()
        Me.RbtnLast = New System.Windows.Forms.RadioButton()
        Me.RbtnAll = New System.Windows.Forms.RadioButton()
        Me.CbxCate = New System.Windows.Forms.ComboBox()
        Me.LCbxMem = New System.Windows.Forms.ComboBox()
        Me.RbtnSearch = New System.Windows.Forms.RadioButton()
        Me.RbtnItm = New System.Windows.Forms.RadioButton()
        Me.DTPTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DTPFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblTo = New System.Windows.Forms.Label()
        Me.LCbxMem1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LCbxMem2 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LCbxMem3 = New System.Windows.Forms.Panel()
        Me.RbtnPass = New System.Windows.Forms.RadioButton()
        Me.RbtnSold = New System.Windows.Forms.RadioButton()
        Me.Lblcate = New System.Windows.Forms.Label()
        Me.LblMember = New System.Windows.Forms.Label()
        Me.MyTxtOpen = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MyTxtClose = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LBLOpn = New System.Windows.Forms.Label()
        Me.lblCls = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnCust = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.Panel()
        Me.ChkCust = New System.Windows.Forms.CheckBox()
        Me.ChkQty = New System.Windows.Forms.CheckBox()
        Me.ChkClosing = New System.Windows.Forms.CheckBox()
        Me.ChkCreditNote = New System.Windows.Forms.CheckBox()
        Me.ChkDebitNote = New System.Windows.Forms.CheckBox()
        Me.LCbxRefCode = New System.Windows.Forms.ComboBox()
        Me.RbtnDept = New System.Windows.Forms.RadioButton()
        Me.RbtnBrand = New System.Windows.Forms.RadioButton()
        Me.RBtnItmCode = New System.Windows.Forms.RadioButton()
        Me.RbtnCompany = New System.Windows.Forms.RadioButton()
        Me.RbtnCate = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.Panel()
        Me.ChkIPNT = New System.Windows.Forms.CheckBox()
        Me.ChkCPNT = New System.Windows.Forms.CheckBox()
        Me.ChkOPNT = New System.Windows.Forms.CheckBox()
        Me.MyPnlDGrdLst2_CC = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.MydFromDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.MydToDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblfirstlastcp = New System.Windows.Forms.Label()
        Me.MydCpToDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.GroupBox2 = New System.Windows.Forms.Panel()
        Me.RbtnAutoDiscDet = New System.Windows.Forms.RadioButton()
        Me.RbtnManualDiscDet = New System.Windows.Forms.RadioButton()
        Me.MyTxtAutoCust = New System.Windows.Forms.TextBox()
        Me.BtnAutoCust = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkNaviCheck = New System.Windows.Forms.CheckBox()
        Me.ChkStampCheck = New System.Windows.Forms.CheckBox()
        Me.RbtnAutoCust = New System.Windows.Forms.RadioButton()
        Me.lblAutoCustSrch = New System.Windows.Forms.Label()
        Me.lblSiteCode = New System.Windows.Forms.Label()
        Me.TxtInvTyp = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.MyDtpStart = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.MyDtpEnd = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ChkDisplay0value = New System.Windows.Forms.CheckBox()
        Me.RbtnStdCost = New System.Windows.Forms.RadioButton()
        Me.MyPnlDGrdLst1 = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnRefresh = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkVoid = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MyCbxPurType = New System.Windows.Forms.ComboBox()
        Me.BtnAutoCustCamera = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MyTxtAutoCustCamera = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyDataGridView2_CC = New System.Windows.Forms.DataGridView()
        Me.CC_DGSel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CC_DGDocument = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CC_DGDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CC_DGMerchant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CC_DGAcceptanceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CC_DGRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CC_DGCardNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CC_DGAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CC_DGCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblDelCustCode = New System.Windows.Forms.Label()
        Me.MyPnlDGrdLst2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MyPanel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.LCbxMem3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.MyPnlDGrdLst2_CC.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MyPnlDGrdLst1.SuspendLayout()
        CType(Me.MyDataGridView2_CC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = Localization.StringTable.Label1Name()
        Me.Label1.Size = New System.Drawing.Size(800, 30)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = Localization.StringTable.LookupString18437()
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'BtnExit
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.Location = New System.Drawing.Point(768, 3)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = Localization.StringTable.BtnExitName()
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Alternate4
        Me.BtnExit.TabIndex = 100
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = Localization.StringTable.BtnExitText()
        Me.BtnExit.UseVisualStyleBackColor = False
        'MyPnlDGrdLst2
        Me.MyPnlDGrdLst2.BackColor = System.Drawing.Color.Beige
        Me.MyPnlDGrdLst2.Controls.Add(Me.Panel3)
        Me.MyPnlDGrdLst2.Controls.Add(Me.MyPanel4)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label6)
        Me.MyPnlDGrdLst2.Controls.Add(Me.lbl_Disc)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Panel2)
        Me.MyPnlDGrdLst2.Controls.Add(Me.LblTo)
        Me.MyPnlDGrdLst2.Controls.Add(Me.LCbxMem1)
        Me.MyPnlDGrdLst2.Controls.Add(Me.LCbxMem2)
        Me.MyPnlDGrdLst2.Controls.Add(Me.LCbxMem3)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Lblcate)
        Me.MyPnlDGrdLst2.Controls.Add(Me.LblMember)
        Me.MyPnlDGrdLst2.Controls.Add(Me.MyTxtOpen)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label9)
        Me.MyPnlDGrdLst2.Controls.Add(Me.MyTxtClose)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label15)
        Me.MyPnlDGrdLst2.Controls.Add(Me.LBLOpn)
        Me.MyPnlDGrdLst2.Controls.Add(Me.lblCls)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label5)
        Me.MyPnlDGrdLst2.Controls.Add(Me.BtnCust)
        Me.MyPnlDGrdLst2.Controls.Add(Me.GroupBox4)
        Me.MyPnlDGrdLst2.Controls.Add(Me.GroupBox5)
        Me.MyPnlDGrdLst2.DbFieldNames = Nothing
        Me.MyPnlDGrdLst2.DbPassword = Localization.StringTable.EmptyText()
        Me.MyPnlDGrdLst2.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.MyPnlDGrdLst2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SqlServer
        Me.MyPnlDGrdLst2.DbTableName = Localization.StringTable.EmptyText()
        Me.MyPnlDGrdLst2.DesignChngOn = False
        Me.MyPnlDGrdLst2.Location = New System.Drawing.Point(3, 34)
        Me.MyPnlDGrdLst2.Name = Localization.StringTable.CachedString18181()
        Me.MyPnlDGrdLst2.SetDbFldToQry = False
        Me.MyPnlDGrdLst2.Size = New System.Drawing.Size(797, 483)
        Me.MyPnlDGrdLst2.TabIndex = 101
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.RbtnPurVou)
        Me.Panel3.Controls.Add(Me.MyTxtCard)
        Me.Panel3.Controls.Add(Me.BtnClose)
        Me.Panel3.Controls.Add(Me.RbtnAmtbtwn)
        Me.Panel3.Location = New System.Drawing.Point(128, 37)
        Me.Panel3.Name = Localization.StringTable.LookupString16978()
        Me.Panel3.Size = New System.Drawing.Size(639, 55)
        Me.Panel3.TabIndex = 2
        'RbtnPurVou
        Me.RbtnPurVou.AutoSize = True
        Me.RbtnPurVou.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnPurVou.Location = New System.Drawing.Point(14, 30)
        Me.RbtnPurVou.Name = Localization.StringTable.LookupString18438()
        Me.RbtnPurVou.Size = New System.Drawing.Size(73, 19)
        Me.RbtnPurVou.TabIndex = 3
        Me.RbtnPurVou.Text = Localization.StringTable.LazyString2080()
        Me.RbtnPurVou.UseVisualStyleBackColor = True
        'MyTxtCard
        Me.MyTxtCard.BackColor = System.Drawing.Color.White
        Me.MyTxtCard.Enabled = False
        Me.MyTxtCard.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTxtCard.Location = New System.Drawing.Point(93, 29)
        Me.MyTxtCard.Name = Localization.StringTable.GetString5896()
        Me.MyTxtCard.ReadOnly = True
        Me.MyTxtCard.Size = New System.Drawing.Size(498, 21)
        Me.MyTxtCard.TabIndex = 4
        'BtnClose
        Me.BtnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnClose.Enabled = False
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClose.FlatAppearance.BorderSize = 2
        Me.BtnClose.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClose.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnClose.Location = New System.Drawing.Point(594, 29)
        Me.BtnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClose.Name = Localization.StringTable.CachedString533()
        Me.BtnClose.Size = New System.Drawing.Size(36, 21)
        Me.BtnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Alternate4
        Me.BtnClose.TabIndex = 521
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = Localization.StringTable.CachedString534()
        Me.BtnClose.UseVisualStyleBackColor = False
        'RbtnAmtbtwn
        Me.RbtnAmtbtwn.AutoSize = True
        Me.RbtnAmtbtwn.Checked = True
        Me.RbtnAmtbtwn.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnAmtbtwn.Location = New System.Drawing.Point(14, 5)
        Me.RbtnAmtbtwn.Name = Localization.StringTable.LookupString18439()
        Me.RbtnAmtbtwn.Size = New System.Drawing.Size(38, 19)
        Me.RbtnAmtbtwn.TabIndex = 2
        Me.RbtnAmtbtwn.TabStop = True
        Me.RbtnAmtbtwn.Text = Localization.StringTable.AllOptionText()
        Me.RbtnAmtbtwn.UseVisualStyleBackColor = True
        'MyPanel4
        Me.MyPanel4.BackColor = System.Drawing.Color.White
        Me.MyPanel4.Controls.Add(Me.BtnSMS)
        Me.MyPanel4.Controls.Add(Me.RbtnEmail)
        Me.MyPanel4.Location = New System.Drawing.Point(426, 315)
        Me.MyPanel4.Name = Localization.StringTable.LookupString18440()
        Me.MyPanel4.Size = New System.Drawing.Size(98, 61)
        Me.MyPanel4.TabIndex = 572
        Me.MyPanel4.Visible = False
        'BtnSMS
        Me.BtnSMS.AutoSize = True
        Me.BtnSMS.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSMS.Location = New System.Drawing.Point(7, 35)
        Me.BtnSMS.Name = Localization.StringTable.LookupString18441()
        Me.BtnSMS.Size = New System.Drawing.Size(84, 19)
        Me.BtnSMS.TabIndex = 375
        Me.BtnSMS.Text = Localization.StringTable.LookupString18442()
        Me.BtnSMS.UseVisualStyleBackColor = True
        'RbtnEmail
        Me.RbtnEmail.AutoSize = True
        Me.RbtnEmail.Checked = True
        Me.RbtnEmail.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnEmail.Location = New System.Drawing.Point(7, 8)
        Me.RbtnEmail.Name = Localization.StringTable.LookupString18443()
        Me.RbtnEmail.Size = New System.Drawing.Size(67, 19)
        Me.RbtnEmail.TabIndex = 374
        Me.RbtnEmail.TabStop = True
        Me.RbtnEmail.Text = Localization.StringTable.LookupString18444()
        Me.RbtnEmail.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(645, 173)
        Me.Label6.Name = Localization.StringTable.Label6Name()
        Me.Label6.Size = New System.Drawing.Size(107, 15)
        Me.Label6.TabIndex = 466
        Me.Label6.Text = Localization.StringTable.LookupString18445()
        'lbl_Disc
        Me.lbl_Disc.AutoSize = True
        Me.lbl_Disc.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Disc.Location = New System.Drawing.Point(563, 173)
        Me.lbl_Disc.Name = Localization.StringTable.LblDiscName()
        Me.lbl_Disc.Size = New System.Drawing.Size(60, 15)
        Me.lbl_Disc.TabIndex = 292
        Me.lbl_Disc.Text = Localization.StringTable.LookupString18446()
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Lbl_Item)
        Me.Panel2.Controls.Add(Me.RbtnLast)
        Me.Panel2.Controls.Add(Me.RbtnAll)
        Me.Panel2.Controls.Add(Me.CbxCate)
        Me.Panel2.Controls.Add(Me.LCbxMem)
        Me.Panel2.Controls.Add(Me.RbtnSearch)
        Me.Panel2.Controls.Add(Me.RbtnItm)
        Me.Panel2.Controls.Add(Me.DTPTo)
        Me.Panel2.Controls.Add(Me.DTPFrom)
        Me.Panel2.Location = New System.Drawing.Point(129, 315)
        Me.Panel2.Name = Localization.StringTable.LazyString2032()
        Me.Panel2.Size = New System.Drawing.Size(289, 111)
        Me.Panel2.TabIndex = 464
        'Lbl_Item
        Me.Lbl_Item.AutoSize = True
        Me.Lbl_Item.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Item.Location = New System.Drawing.Point(177, 85)
        Me.Lbl_Item.Name = Localization.StringTable.GetCachedString2684()
        Me.Lbl_Item.Size = New System.Drawing.Size(11, 15)
        Me.Lbl_Item.TabIndex = 301
        Me.Lbl_Item.Text = Localization.StringTable.CachedText1480()
        'RbtnLast
        Me.RbtnLast.AutoSize = True
        Me.RbtnLast.Checked = True
        Me.RbtnLast.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnLast.Location = New System.Drawing.Point(14, 84)
        Me.RbtnLast.Name = Localization.StringTable.LookupString17109()
        Me.RbtnLast.Size = New System.Drawing.Size(64, 19)
        Me.RbtnLast.TabIndex = 11
        Me.RbtnLast.TabStop = True
        Me.RbtnLast.Text = Localization.StringTable.LazyString1982()
        Me.RbtnLast.UseVisualStyleBackColor = True
        'RbtnAll
        Me.RbtnAll.AutoSize = True
        Me.RbtnAll.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnAll.Location = New System.Drawing.Point(15, 59)
        Me.RbtnAll.Name = Localization.StringTable.LookupString17110()
        Me.RbtnAll.Size = New System.Drawing.Size(63, 19)
        Me.RbtnAll.TabIndex = 10
        Me.RbtnAll.Text = Localization.StringTable.GetString4017()
        Me.RbtnAll.UseVisualStyleBackColor = True
        'CbxCate
        Me.CbxCate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxCate.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbxCate.FormattingEnabled = True
        Me.CbxCate.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
        Me.CbxCate.Location = New System.Drawing.Point(105, 33)
        Me.CbxCate.Name = Localization.StringTable.LookupString17115()
        Me.CbxCate.Size = New System.Drawing.Size(112, 23)
        Me.CbxCate.TabIndex = 9
        Me.CbxCate.Visible = False
        'LCbxMem
        Me.LCbxMem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LCbxMem.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCbxMem.FormattingEnabled = True
        Me.LCbxMem.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.LCbxMem.Location = New System.Drawing.Point(105, 8)
        Me.LCbxMem.Name = Localization.StringTable.GetString908()
        Me.LCbxMem.Size = New System.Drawing.Size(112, 23)
        Me.LCbxMem.TabIndex = 7
        Me.LCbxMem.Visible = False
        'RbtnSearch
        Me.RbtnSearch.AutoSize = True
        Me.RbtnSearch.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnSearch.Location = New System.Drawing.Point(15, 34)
        Me.RbtnSearch.Name = Localization.StringTable.LookupString17116()
        Me.RbtnSearch.Size = New System.Drawing.Size(74, 19)
        Me.RbtnSearch.TabIndex = 8
        Me.RbtnSearch.Text = Localization.StringTable.GetString9200()
        Me.RbtnSearch.UseVisualStyleBackColor = True
        'RbtnItm
        Me.RbtnItm.AutoSize = True
        Me.RbtnItm.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnItm.Location = New System.Drawing.Point(15, 9)
        Me.RbtnItm.Name = Localization.StringTable.GetString9197()
        Me.RbtnItm.Size = New System.Drawing.Size(66, 19)
        Me.RbtnItm.TabIndex = 6
        Me.RbtnItm.Text = Localization.StringTable.GetString9198()
        Me.RbtnItm.UseVisualStyleBackColor = True
        'DTPTo
        Me.DTPTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DTPTo.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.DTPTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DTPTo.AllowBlank = True
        Me.DTPTo.CalOnUp = False
        Me.DTPTo.calVisible = True
        Me.DTPTo.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.ForeColor = System.Drawing.Color.Black
        Me.DTPTo.InActiveBackColor = System.Drawing.Color.White
        Me.DTPTo.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.DTPTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DTPTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DTPTo.Location = New System.Drawing.Point(105, 82)
        Me.DTPTo.Mask = Localization.StringTable.DateMask()
        Me.DTPTo.MaxDate = New Date(CType(0, Long))
        Me.DTPTo.MinDate = New Date(CType(0, Long))
        Me.DTPTo.Name = Localization.StringTable.GetCachedString2685()
        Me.DTPTo.ShowCalButton = True
        Me.DTPTo.Size = New System.Drawing.Size(65, 21)
        Me.DTPTo.TabIndex = 6
        Me.DTPTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DTPTo.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.DTPTo.ValidatingType = GetType(Date)
        'DTPFrom
        Me.DTPFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DTPFrom.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.DTPFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DTPFrom.AllowBlank = True
        Me.DTPFrom.CalOnUp = False
        Me.DTPFrom.calVisible = True
        Me.DTPFrom.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.ForeColor = System.Drawing.Color.Black
        Me.DTPFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DTPFrom.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.DTPFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DTPFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DTPFrom.Location = New System.Drawing.Point(194, 82)
        Me.DTPFrom.Mask = Localization.StringTable.DateMask()
        Me.DTPFrom.MaxDate = New Date(CType(0, Long))
        Me.DTPFrom.MinDate = New Date(CType(0, Long))
        Me.DTPFrom.Name = Localization.StringTable.GetCachedString2686()
        Me.DTPFrom.ShowCalButton = True
        Me.DTPFrom.Size = New System.Drawing.Size(65, 21)
        Me.DTPFrom.TabIndex = 7
        Me.DTPFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DTPFrom.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.DTPFrom.ValidatingType = GetType(Date)
        'LblTo
        Me.LblTo.AutoSize = True
        Me.LblTo.Location = New System.Drawing.Point(43, 131)
        Me.LblTo.Name = Localization.StringTable.CachedString606()
        Me.LblTo.Size = New System.Drawing.Size(73, 13)
        Me.LblTo.TabIndex = 293
        Me.LblTo.Text = Localization.StringTable.CachedString18198()
        'LCbxMem1
        Me.LCbxMem1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LCbxMem1.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.LCbxMem1.ActiveForeColor = System.Drawing.Color.Black
        Me.LCbxMem1.AllowHelp = False
        Me.LCbxMem1.AllowsNegative = False
        Me.LCbxMem1.AllowsSpaces = True
        Me.LCbxMem1.AllowType = False
        Me.LCbxMem1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Not_Applicable
        Me.LCbxMem1.BackColor = System.Drawing.Color.White
        Me.LCbxMem1.BlankRowAdd = False
        Me.LCbxMem1.CharCase = True
        Me.LCbxMem1.ChkAll = Nothing
        Me.LCbxMem1.conStr = Nothing
        Me.LCbxMem1.DbCondition = Localization.StringTable.EmptyText()
        Me.LCbxMem1.DbFieldNames = New String() {Localization.StringTable.HelpFieldName1(), Localization.StringTable.HelpFieldName2(), Localization.StringTable.HelpFieldName3(), Localization.StringTable.HelpFieldName4(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.LCbxMem1.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.LCbxMem1.DbGridHeadText = New String() {Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HelpHeaderText4(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.LCbxMem1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.LCbxMem1.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.LCbxMem1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Customqry
        Me.LCbxMem1.DbTableName = Localization.StringTable.HelpTableName()
        Me.LCbxMem1.DecimalsPlaces = CType(0, Short)
        Me.LCbxMem1.EnableHelpButton = False
        Me.LCbxMem1.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCbxMem1.ForeColor = System.Drawing.Color.Black
        Me.LCbxMem1.GrdHlp = Nothing
        Me.LCbxMem1.GridAllowSorted = True
        Me.LCbxMem1.HasParentCntrl = True
        Me.LCbxMem1.HelpFieldName = Localization.StringTable.EmptyText()
        Me.LCbxMem1.HelpImage = Nothing
        Me.LCbxMem1.HelpKeyField = Localization.StringTable.EmptyText()
        Me.LCbxMem1.InActiveBackColor = System.Drawing.Color.White
        Me.LCbxMem1.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.LCbxMem1.InActiveForeColor = System.Drawing.Color.Black
        Me.LCbxMem1.Location = New System.Drawing.Point(129, 11)
        Me.LCbxMem1.MaxValue = 999999999999999.0R
        Me.LCbxMem1.MinValue = 0.0R
        Me.LCbxMem1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.E_Normal
        Me.LCbxMem1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Normal
        Me.LCbxMem1.Name = Localization.StringTable.GetString5954()
        Me.LCbxMem1.OpenHelpUp = False
        Me.LCbxMem1.PinCode = False
        Me.LCbxMem1.ReadOnly = True
        Me.LCbxMem1.Size = New System.Drawing.Size(638, 21)
        Me.LCbxMem1.TabIndex = 1
        Me.LCbxMem1.TableName = Localization.StringTable.EmptyText()
        Me.LCbxMem1.TxtSearch = Nothing
        'LCbxMem2
        Me.LCbxMem2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LCbxMem2.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.LCbxMem2.ActiveForeColor = System.Drawing.Color.Black
        Me.LCbxMem2.AllowHelp = False
        Me.LCbxMem2.AllowsNegative = False
        Me.LCbxMem2.AllowsSpaces = True
        Me.LCbxMem2.AllowType = False
        Me.LCbxMem2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Not_Applicable
        Me.LCbxMem2.BackColor = System.Drawing.Color.White
        Me.LCbxMem2.BlankRowAdd = True
        Me.LCbxMem2.CharCase = True
        Me.LCbxMem2.ChkAll = Nothing
        Me.LCbxMem2.conStr = Nothing
        Me.LCbxMem2.DbCondition = Localization.StringTable.EmptyText()
        Me.LCbxMem2.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.HelpFieldName1(), Localization.StringTable.HelpFieldName2(), Localization.StringTable.HelpFieldName3(), Localization.StringTable.HelpFieldName4(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.LCbxMem2.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.LCbxMem2.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HelpHeaderText4(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.LCbxMem2.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.LCbxMem2.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.LCbxMem2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Customqry
        Me.LCbxMem2.DbTableName = Localization.StringTable.HelpTableName()
        Me.LCbxMem2.DecimalsPlaces = CType(0, Short)
        Me.LCbxMem2.EnableHelpButton = False
        Me.LCbxMem2.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCbxMem2.ForeColor = System.Drawing.Color.Black
        Me.LCbxMem2.GrdHlp = Nothing
        Me.LCbxMem2.GridAllowSorted = True
        Me.LCbxMem2.HasParentCntrl = True
        Me.LCbxMem2.HelpFieldName = Localization.StringTable.HelpFieldName8()
        Me.LCbxMem2.HelpImage = Nothing
        Me.LCbxMem2.HelpKeyField = Localization.StringTable.EmptyText()
        Me.LCbxMem2.InActiveBackColor = System.Drawing.Color.White
        Me.LCbxMem2.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.LCbxMem2.InActiveForeColor = System.Drawing.Color.Black
        Me.LCbxMem2.Location = New System.Drawing.Point(129, 103)
        Me.LCbxMem2.MaxValue = 999999999999999.0R
        Me.LCbxMem2.MinValue = 0.0R
        Me.LCbxMem2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.E_Normal
        Me.LCbxMem2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Normal
        Me.LCbxMem2.Name = Localization.StringTable.GetString5955()
        Me.LCbxMem2.OpenHelpUp = False
        Me.LCbxMem2.PinCode = False
        Me.LCbxMem2.ReadOnly = True
        Me.LCbxMem2.Size = New System.Drawing.Size(634, 21)
        Me.LCbxMem2.TabIndex = 3
        Me.LCbxMem2.TableName = Localization.StringTable.EmptyText()
        Me.LCbxMem2.TxtSearch = Nothing
        'LCbxMem3
        Me.LCbxMem3.BackColor = System.Drawing.Color.White
        Me.LCbxMem3.Controls.Add(Me.RbtnPass)
        Me.LCbxMem3.Controls.Add(Me.RbtnSold)
        Me.LCbxMem3.Location = New System.Drawing.Point(563, 191)
        Me.LCbxMem3.Name = Localization.StringTable.LCbxMem3Name()
        Me.LCbxMem3.Size = New System.Drawing.Size(66, 75)
        Me.LCbxMem3.TabIndex = 9
        'RbtnPass
        Me.RbtnPass.AutoSize = True
        Me.RbtnPass.Location = New System.Drawing.Point(12, 44)
        Me.RbtnPass.Name = Localization.StringTable.LookupString18447()
        Me.RbtnPass.Size = New System.Drawing.Size(49, 17)
        Me.RbtnPass.TabIndex = 2
        Me.RbtnPass.Text = Localization.StringTable.LazyString2009()
        Me.RbtnPass.UseVisualStyleBackColor = True
        'RbtnSold
        Me.RbtnSold.AutoSize = True
        Me.RbtnSold.Checked = True
        Me.RbtnSold.Location = New System.Drawing.Point(12, 17)
        Me.RbtnSold.Name = Localization.StringTable.LookupString18448()
        Me.RbtnSold.Size = New System.Drawing.Size(48, 17)
        Me.RbtnSold.TabIndex = 1
        Me.RbtnSold.TabStop = True
        Me.RbtnSold.Text = Localization.StringTable.RbtnSoldText()
        Me.RbtnSold.UseVisualStyleBackColor = True
        'Lblcate
        Me.Lblcate.AutoSize = True
        Me.Lblcate.BackColor = System.Drawing.Color.Transparent
        Me.Lblcate.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblcate.Location = New System.Drawing.Point(201, 283)
        Me.Lblcate.Name = Localization.StringTable.LblcateName()
        Me.Lblcate.Size = New System.Drawing.Size(49, 15)
        Me.Lblcate.TabIndex = 288
        Me.Lblcate.Text = Localization.StringTable.StringAt6562()
        Me.Lblcate.Visible = False
        'LblMember
        Me.LblMember.AutoSize = True
        Me.LblMember.BackColor = System.Drawing.Color.Transparent
        Me.LblMember.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMember.Location = New System.Drawing.Point(48, 323)
        Me.LblMember.Name = Localization.StringTable.LookupString17117()
        Me.LblMember.Size = New System.Drawing.Size(43, 15)
        Me.LblMember.TabIndex = 298
        Me.LblMember.Text = Localization.StringTable.GetString892()
        'MyTxtOpen
        Me.MyTxtOpen.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTxtOpen.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.MyTxtOpen.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTxtOpen.AllowHelp = False
        Me.MyTxtOpen.AllowsNegative = False
        Me.MyTxtOpen.AllowsSpaces = True
        Me.MyTxtOpen.AllowType = False
        Me.MyTxtOpen.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Not_Applicable
        Me.MyTxtOpen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyTxtOpen.CharCase = False
        Me.MyTxtOpen.conStr = Nothing
        Me.MyTxtOpen.DecimalsPlaces = CType(0, Short)
        Me.MyTxtOpen.EnableHelpButton = False
        Me.MyTxtOpen.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTxtOpen.ForeColor = System.Drawing.Color.Black
        Me.MyTxtOpen.HasParentCntrl = True
        Me.MyTxtOpen.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTxtOpen.HelpImage = Nothing
        Me.MyTxtOpen.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTxtOpen.InActiveBackColor = System.Drawing.Color.White
        Me.MyTxtOpen.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.MyTxtOpen.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTxtOpen.Location = New System.Drawing.Point(251, 280)
        Me.MyTxtOpen.MaxLength = 3
        Me.MyTxtOpen.MaxValue = 999999999999999.0R
        Me.MyTxtOpen.MinValue = 0.0R
        Me.MyTxtOpen.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Sngl_Dot
        Me.MyTxtOpen.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Normal
        Me.MyTxtOpen.Name = Localization.StringTable.StringAt6564()
        Me.MyTxtOpen.OpenHelpUp = False
        Me.MyTxtOpen.PinCode = False
        Me.MyTxtOpen.Size = New System.Drawing.Size(39, 21)
        Me.MyTxtOpen.TabIndex = 6
        Me.MyTxtOpen.TableName = Localization.StringTable.EmptyText()
        Me.MyTxtOpen.Text = Localization.StringTable.PlaceholderText()
        Me.MyTxtOpen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MyTxtOpen.Visible = False
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(182, 283)
        Me.Label9.Name = Localization.StringTable.GetString831()
        Me.Label9.Size = New System.Drawing.Size(18, 15)
        Me.Label9.TabIndex = 286
        Me.Label9.Text = Localization.StringTable.Label9Text()
        Me.Label9.Visible = False
        'MyTxtClose
        Me.MyTxtClose.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTxtClose.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.MyTxtClose.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTxtClose.AllowHelp = False
        Me.MyTxtClose.AllowsNegative = False
        Me.MyTxtClose.AllowsSpaces = True
        Me.MyTxtClose.AllowType = False
        Me.MyTxtClose.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Not_Applicable
        Me.MyTxtClose.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyTxtClose.CharCase = False
        Me.MyTxtClose.conStr = Nothing
        Me.MyTxtClose.DecimalsPlaces = CType(2, Short)
        Me.MyTxtClose.EnableHelpButton = False
        Me.MyTxtClose.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTxtClose.ForeColor = System.Drawing.Color.Black
        Me.MyTxtClose.HasParentCntrl = True
        Me.MyTxtClose.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTxtClose.HelpImage = Nothing
        Me.MyTxtClose.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTxtClose.InActiveBackColor = System.Drawing.Color.White
        Me.MyTxtClose.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.MyTxtClose.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTxtClose.Location = New System.Drawing.Point(130, 280)
        Me.MyTxtClose.MaxLength = 5
        Me.MyTxtClose.MaxValue = 999999999999999.0R
        Me.MyTxtClose.MinValue = 0.0R
        Me.MyTxtClose.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Sngl_Dot
        Me.MyTxtClose.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Normal
        Me.MyTxtClose.Name = Localization.StringTable.StringAt6560()
        Me.MyTxtClose.OpenHelpUp = False
        Me.MyTxtClose.PinCode = False
        Me.MyTxtClose.Size = New System.Drawing.Size(51, 21)
        Me.MyTxtClose.TabIndex = 5
        Me.MyTxtClose.TableName = Localization.StringTable.EmptyText()
        Me.MyTxtClose.Text = Localization.StringTable.PlaceholderText()
        Me.MyTxtClose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MyTxtClose.Visible = False
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(48, 282)
        Me.Label15.Name = Localization.StringTable.Label15Name()
        Me.Label15.Size = New System.Drawing.Size(76, 15)
        Me.Label15.TabIndex = 285
        Me.Label15.Text = Localization.StringTable.StringAt6557()
        Me.Label15.Visible = False
        'LBLOpn
        Me.LBLOpn.AutoSize = True
        Me.LBLOpn.Location = New System.Drawing.Point(43, 44)
        Me.LBLOpn.Name = Localization.StringTable.CachedString618()
        Me.LBLOpn.Size = New System.Drawing.Size(31, 13)
        Me.LBLOpn.TabIndex = 281
        Me.LBLOpn.Text = Localization.StringTable.LazyString2009()
        'lblCls
        Me.lblCls.AutoSize = True
        Me.lblCls.Location = New System.Drawing.Point(43, 107)
        Me.lblCls.Name = Localization.StringTable.GetString5868()
        Me.lblCls.Size = New System.Drawing.Size(35, 13)
        Me.lblCls.TabIndex = 282
        Me.lblCls.Text = Localization.StringTable.GetString837()
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(43, 15)
        Me.Label5.Name = Localization.StringTable.GetString5873()
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 283
        Me.Label5.Text = Localization.StringTable.StringAt6485()
        'BtnCust
        Me.BtnCust.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCust.Location = New System.Drawing.Point(666, 366)
        Me.BtnCust.Name = Localization.StringTable.CachedString695()
        Me.BtnCust.Size = New System.Drawing.Size(99, 60)
        Me.BtnCust.TabIndex = 10
        Me.BtnCust.Text = Localization.StringTable.LookupString17297()
        Me.BtnCust.UseVisualStyleBackColor = False
        'GroupBox4
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.ChkCust)
        Me.GroupBox4.Controls.Add(Me.ChkQty)
        Me.GroupBox4.Controls.Add(Me.ChkClosing)
        Me.GroupBox4.Controls.Add(Me.ChkCreditNote)
        Me.GroupBox4.Controls.Add(Me.ChkDebitNote)
        Me.GroupBox4.Controls.Add(Me.LCbxRefCode)
        Me.GroupBox4.Controls.Add(Me.RbtnDept)
        Me.GroupBox4.Controls.Add(Me.RbtnBrand)
        Me.GroupBox4.Controls.Add(Me.RBtnItmCode)
        Me.GroupBox4.Controls.Add(Me.RbtnCompany)
        Me.GroupBox4.Controls.Add(Me.RbtnCate)
        Me.GroupBox4.Location = New System.Drawing.Point(129, 128)
        Me.GroupBox4.Name = Localization.StringTable.GroupBox4Name()
        Me.GroupBox4.Size = New System.Drawing.Size(395, 138)
        Me.GroupBox4.TabIndex = 4
        'ChkCust
        Me.ChkCust.AutoSize = True
        Me.ChkCust.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCust.Location = New System.Drawing.Point(259, 38)
        Me.ChkCust.Name = Localization.StringTable.TextEntry17355()
        Me.ChkCust.Size = New System.Drawing.Size(116, 17)
        Me.ChkCust.TabIndex = 476
        Me.ChkCust.Text = Localization.StringTable.LookupString18449()
        Me.ChkCust.UseVisualStyleBackColor = True
        Me.ChkCust.Visible = False
        'ChkQty
        Me.ChkQty.AutoSize = True
        Me.ChkQty.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkQty.Location = New System.Drawing.Point(259, 63)
        Me.ChkQty.Name = Localization.StringTable.LookupString18450()
        Me.ChkQty.Size = New System.Drawing.Size(124, 17)
        Me.ChkQty.TabIndex = 475
        Me.ChkQty.Text = Localization.StringTable.LookupString18451()
        Me.ChkQty.UseVisualStyleBackColor = True
        Me.ChkQty.Visible = False
        'ChkClosing
        Me.ChkClosing.AutoSize = True
        Me.ChkClosing.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkClosing.Location = New System.Drawing.Point(259, 87)
        Me.ChkClosing.Name = Localization.StringTable.LookupString18452()
        Me.ChkClosing.Size = New System.Drawing.Size(74, 17)
        Me.ChkClosing.TabIndex = 474
        Me.ChkClosing.Text = Localization.StringTable.GetCachedText12844()
        Me.ChkClosing.UseVisualStyleBackColor = True
        Me.ChkClosing.Visible = False
        'ChkCreditNote
        Me.ChkCreditNote.AutoSize = True
        Me.ChkCreditNote.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCreditNote.Location = New System.Drawing.Point(148, 110)
        Me.ChkCreditNote.Name = Localization.StringTable.CachedString18196()
        Me.ChkCreditNote.Size = New System.Drawing.Size(85, 19)
        Me.ChkCreditNote.TabIndex = 470
        Me.ChkCreditNote.Text = Localization.StringTable.CachedString18197()
        Me.ChkCreditNote.UseVisualStyleBackColor = True
        Me.ChkCreditNote.Visible = False
        'ChkDebitNote
        Me.ChkDebitNote.AutoSize = True
        Me.ChkDebitNote.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDebitNote.Location = New System.Drawing.Point(259, 110)
        Me.ChkDebitNote.Name = Localization.StringTable.CachedString18195()
        Me.ChkDebitNote.Size = New System.Drawing.Size(96, 19)
        Me.ChkDebitNote.TabIndex = 294
        Me.ChkDebitNote.Text = Localization.StringTable.LookupString17149()
        Me.ChkDebitNote.UseVisualStyleBackColor = True
        'LCbxRefCode
        Me.LCbxRefCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LCbxRefCode.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName3(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCbxRefCode.FormattingEnabled = True
        Me.LCbxRefCode.Items.AddRange(New Object() {Localization.StringTable.DecodedText3239(), Localization.StringTable.CachedString18191(), Localization.StringTable.CachedString18189(), Localization.StringTable.RefCodeItemText4(), Localization.StringTable.CachedString18185()})
        Me.LCbxRefCode.Location = New System.Drawing.Point(15, 106)
        Me.LCbxRefCode.Name = Localization.StringTable.LookupString18453()
        Me.LCbxRefCode.Size = New System.Drawing.Size(105, 23)
        Me.LCbxRefCode.TabIndex = 294
        Me.LCbxRefCode.Visible = False
        'RbtnDept
        Me.RbtnDept.AutoSize = True
        Me.RbtnDept.Location = New System.Drawing.Point(15, 31)
        Me.RbtnDept.Name = Localization.StringTable.LookupString18454()
        Me.RbtnDept.Size = New System.Drawing.Size(90, 17)
        Me.RbtnDept.TabIndex = 275
        Me.RbtnDept.Text = Localization.StringTable.LookupString18455()
        Me.RbtnDept.UseVisualStyleBackColor = True
        'RbtnBrand
        Me.RbtnBrand.AutoSize = True
        Me.RbtnBrand.Location = New System.Drawing.Point(15, 145)
        Me.RbtnBrand.Name = Localization.StringTable.LookupString18456()
        Me.RbtnBrand.Size = New System.Drawing.Size(123, 17)
        Me.RbtnBrand.TabIndex = 4
        Me.RbtnBrand.Text = Localization.StringTable.LookupString18457()
        Me.RbtnBrand.UseVisualStyleBackColor = True
        Me.RbtnBrand.Visible = False
        'RBtnItmCode
        Me.RBtnItmCode.AutoSize = True
        Me.RBtnItmCode.Location = New System.Drawing.Point(15, 81)
        Me.RBtnItmCode.Name = Localization.StringTable.LookupString18458()
        Me.RBtnItmCode.Size = New System.Drawing.Size(122, 17)
        Me.RBtnItmCode.TabIndex = 3
        Me.RBtnItmCode.Text = Localization.StringTable.LookupString18459()
        Me.RBtnItmCode.UseVisualStyleBackColor = True
        'RbtnCompany
        Me.RbtnCompany.AutoSize = True
        Me.RbtnCompany.Location = New System.Drawing.Point(15, 56)
        Me.RbtnCompany.Name = Localization.StringTable.CachedString18200()
        Me.RbtnCompany.Size = New System.Drawing.Size(184, 17)
        Me.RbtnCompany.TabIndex = 2
        Me.RbtnCompany.Text = Localization.StringTable.LookupString18460()
        Me.RbtnCompany.UseVisualStyleBackColor = True
        'RbtnCate
        Me.RbtnCate.AutoSize = True
        Me.RbtnCate.Checked = True
        Me.RbtnCate.Location = New System.Drawing.Point(15, 6)
        Me.RbtnCate.Name = Localization.StringTable.CachedString18202()
        Me.RbtnCate.Size = New System.Drawing.Size(68, 17)
        Me.RbtnCate.TabIndex = 1
        Me.RbtnCate.TabStop = True
        Me.RbtnCate.Text = Localization.StringTable.CachedString18203()
        Me.RbtnCate.UseVisualStyleBackColor = True
        'GroupBox5
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.ChkIPNT)
        Me.GroupBox5.Controls.Add(Me.ChkCPNT)
        Me.GroupBox5.Controls.Add(Me.ChkOPNT)
        Me.GroupBox5.Location = New System.Drawing.Point(642, 191)
        Me.GroupBox5.Name = Localization.StringTable.LookupString18461()
        Me.GroupBox5.Size = New System.Drawing.Size(121, 75)
        Me.GroupBox5.TabIndex = 465
        'ChkIPNT
        Me.ChkIPNT.AutoSize = True
        Me.ChkIPNT.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIPNT.Location = New System.Drawing.Point(11, 6)
        Me.ChkIPNT.Name = Localization.StringTable.LookupString18462()
        Me.ChkIPNT.Size = New System.Drawing.Size(103, 17)
        Me.ChkIPNT.TabIndex = 473
        Me.ChkIPNT.Text = Localization.StringTable.GetString5981()
        Me.ChkIPNT.UseVisualStyleBackColor = True
        'ChkCPNT
        Me.ChkCPNT.AutoSize = True
        Me.ChkCPNT.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCPNT.Location = New System.Drawing.Point(11, 54)
        Me.ChkCPNT.Name = Localization.StringTable.LookupString18463()
        Me.ChkCPNT.Size = New System.Drawing.Size(47, 17)
        Me.ChkCPNT.TabIndex = 472
        Me.ChkCPNT.Text = Localization.StringTable.GetString5076()
        Me.ChkCPNT.UseVisualStyleBackColor = True
        'ChkOPNT
        Me.ChkOPNT.AutoSize = True
        Me.ChkOPNT.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOPNT.Location = New System.Drawing.Point(11, 29)
        Me.ChkOPNT.Name = Localization.StringTable.LookupString18464()
        Me.ChkOPNT.Size = New System.Drawing.Size(48, 17)
        Me.ChkOPNT.TabIndex = 471
        Me.ChkOPNT.Text = Localization.StringTable.GetString849()
        Me.ChkOPNT.UseVisualStyleBackColor = True
        'MyPnlDGrdLst2_CC
        Me.MyPnlDGrdLst2_CC.BackColor = System.Drawing.Color.White
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.lblFromDate)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.lblToDate)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.MydToDate)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.MydFromDate)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.lblfirstlastcp)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.MydCpToDate)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.GroupBox2)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.MyTxtAutoCust)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.BtnAutoCust)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.ChkNaviCheck)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.ChkStampCheck)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.RbtnAutoCust)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.lblAutoCustSrch)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.lblSiteCode)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.TxtInvTyp)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.MyDtpEnd)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.MyDtpStart)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.Button1)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.ChkDisplay0value)
        Me.MyPnlDGrdLst2_CC.Controls.Add(Me.RbtnStdCost)
        Me.MyPnlDGrdLst2_CC.DbFieldNames = Nothing
        Me.MyPnlDGrdLst2_CC.DbPassword = Localization.StringTable.EmptyText()
        Me.MyPnlDGrdLst2_CC.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.MyPnlDGrdLst2_CC.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SqlServer
        Me.MyPnlDGrdLst2_CC.DbTableName = Localization.StringTable.EmptyText()
        Me.MyPnlDGrdLst2_CC.DesignChngOn = False
        Me.MyPnlDGrdLst2_CC.Location = New System.Drawing.Point(2, 33)
        Me.MyPnlDGrdLst2_CC.Name = Localization.StringTable.LookupString18465()
        Me.MyPnlDGrdLst2_CC.SetDbFldToQry = False
        Me.MyPnlDGrdLst2_CC.Size = New System.Drawing.Size(797, 483)
        Me.MyPnlDGrdLst2_CC.TabIndex = 525
        Me.MyPnlDGrdLst2_CC.Visible = False
        'lblFromDate
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblFromDate.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(39, 311)
        Me.lblFromDate.Name = Localization.StringTable.LookupString18466()
        Me.lblFromDate.Size = New System.Drawing.Size(69, 15)
        Me.lblFromDate.TabIndex = 588
        Me.lblFromDate.Text = Localization.StringTable.LookupString18467()
        Me.lblFromDate.Visible = False
        'lblToDate
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(198, 311)
        Me.lblToDate.Name = Localization.StringTable.LookupString18468()
        Me.lblToDate.Size = New System.Drawing.Size(11, 15)
        Me.lblToDate.TabIndex = 589
        Me.lblToDate.Text = Localization.StringTable.CachedText1480()
        Me.lblToDate.Visible = False
        'MydToDate
        Me.MydToDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MydToDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MydToDate.ActiveForeColor = System.Drawing.Color.Red
        Me.MydToDate.AllowBlank = True
        Me.MydToDate.CalOnUp = False
        Me.MydToDate.calVisible = True
        Me.MydToDate.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MydToDate.ForeColor = System.Drawing.Color.Black
        Me.MydToDate.InActiveBackColor = System.Drawing.Color.White
        Me.MydToDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MydToDate.InActiveForeColor = System.Drawing.Color.Black
        Me.MydToDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MydToDate.Location = New System.Drawing.Point(216, 308)
        Me.MydToDate.Mask = Localization.StringTable.DateMask()
        Me.MydToDate.MaxDate = New Date(CType(0, Long))
        Me.MydToDate.MinDate = New Date(CType(0, Long))
        Me.MydToDate.Name = Localization.StringTable.LookupString18469()
        Me.MydToDate.ShowCalButton = True
        Me.MydToDate.Size = New System.Drawing.Size(65, 21)
        Me.MydToDate.TabIndex = 11
        Me.MydToDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MydToDate.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.MydToDate.ValidatingType = GetType(Date)
        Me.MydToDate.Visible = False
        'MydFromDate
        Me.MydFromDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MydFromDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MydFromDate.ActiveForeColor = System.Drawing.Color.Red
        Me.MydFromDate.AllowBlank = True
        Me.MydFromDate.CalOnUp = False
        Me.MydFromDate.calVisible = True
        Me.MydFromDate.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MydFromDate.ForeColor = System.Drawing.Color.Black
        Me.MydFromDate.InActiveBackColor = System.Drawing.Color.White
        Me.MydFromDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MydFromDate.InActiveForeColor = System.Drawing.Color.Black
        Me.MydFromDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MydFromDate.Location = New System.Drawing.Point(126, 308)
        Me.MydFromDate.Mask = Localization.StringTable.DateMask()
        Me.MydFromDate.MaxDate = New Date(CType(0, Long))
        Me.MydFromDate.MinDate = New Date(CType(0, Long))
        Me.MydFromDate.Name = Localization.StringTable.LookupString18470()
        Me.MydFromDate.ShowCalButton = True
        Me.MydFromDate.Size = New System.Drawing.Size(65, 21)
        Me.MydFromDate.TabIndex = 10
        Me.MydFromDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MydFromDate.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.MydFromDate.ValidatingType = GetType(Date)
        Me.MydFromDate.Visible = False
        'lblfirstlastcp
        Me.lblfirstlastcp.AutoSize = True
        Me.lblfirstlastcp.BackColor = System.Drawing.Color.Transparent
        Me.lblfirstlastcp.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfirstlastcp.Location = New System.Drawing.Point(39, 348)
        Me.lblfirstlastcp.Name = Localization.StringTable.LookupString18471()
        Me.lblfirstlastcp.Size = New System.Drawing.Size(78, 15)
        Me.lblfirstlastcp.TabIndex = 581
        Me.lblfirstlastcp.Text = Localization.StringTable.LookupString18472()
        Me.lblfirstlastcp.Visible = False
        'MydCpToDate
        Me.MydCpToDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MydCpToDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MydCpToDate.ActiveForeColor = System.Drawing.Color.Red
        Me.MydCpToDate.AllowBlank = True
        Me.MydCpToDate.CalOnUp = False
        Me.MydCpToDate.calVisible = True
        Me.MydCpToDate.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MydCpToDate.ForeColor = System.Drawing.Color.Black
        Me.MydCpToDate.InActiveBackColor = System.Drawing.Color.White
        Me.MydCpToDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MydCpToDate.InActiveForeColor = System.Drawing.Color.Black
        Me.MydCpToDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MydCpToDate.Location = New System.Drawing.Point(126, 345)
        Me.MydCpToDate.Mask = Localization.StringTable.DateMask()
        Me.MydCpToDate.MaxDate = New Date(CType(0, Long))
        Me.MydCpToDate.MinDate = New Date(CType(0, Long))
        Me.MydCpToDate.Name = Localization.StringTable.LookupString18473()
        Me.MydCpToDate.ShowCalButton = True
        Me.MydCpToDate.Size = New System.Drawing.Size(65, 21)
        Me.MydCpToDate.TabIndex = 12
        Me.MydCpToDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MydCpToDate.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.MydCpToDate.ValidatingType = GetType(Date)
        Me.MydCpToDate.Visible = False
        'GroupBox2
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.RbtnManualDiscDet)
        Me.GroupBox2.Controls.Add(Me.RbtnAutoDiscDet)
        Me.GroupBox2.Location = New System.Drawing.Point(125, 152)
        Me.GroupBox2.Name = Localization.StringTable.LookupString18474()
        Me.GroupBox2.Size = New System.Drawing.Size(124, 32)
        Me.GroupBox2.TabIndex = 578
        Me.GroupBox2.Visible = False
        'RbtnManualDiscDet
        Me.RbtnManualDiscDet.AutoSize = True
        Me.RbtnManualDiscDet.Location = New System.Drawing.Point(57, 8)
        Me.RbtnManualDiscDet.Name = Localization.StringTable.LookupString18475()
        Me.RbtnManualDiscDet.Size = New System.Drawing.Size(57, 17)
        Me.RbtnManualDiscDet.TabIndex = 2
        Me.RbtnManualDiscDet.Text = Localization.StringTable.LookupString18476()
        Me.RbtnManualDiscDet.UseVisualStyleBackColor = True
        'RbtnAutoDiscDet
        Me.RbtnAutoDiscDet.AutoSize = True
        Me.RbtnAutoDiscDet.Checked = True
        Me.RbtnAutoDiscDet.Location = New System.Drawing.Point(10, 7)
        Me.RbtnAutoDiscDet.Name = Localization.StringTable.LookupString18477()
        Me.RbtnAutoDiscDet.Size = New System.Drawing.Size(36, 17)
        Me.RbtnAutoDiscDet.TabIndex = 1
        Me.RbtnAutoDiscDet.TabStop = True
        Me.RbtnAutoDiscDet.Text = Localization.StringTable.AllOptionText()
        Me.RbtnAutoDiscDet.UseVisualStyleBackColor = True
        'MyTxtAutoCust
        Me.MyTxtAutoCust.BackColor = System.Drawing.Color.White
        Me.MyTxtAutoCust.Enabled = False
        Me.MyTxtAutoCust.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTxtAutoCust.Location = New System.Drawing.Point(124, 113)
        Me.MyTxtAutoCust.Name = Localization.StringTable.LookupString18478()
        Me.MyTxtAutoCust.ReadOnly = True
        Me.MyTxtAutoCust.Size = New System.Drawing.Size(596, 21)
        Me.MyTxtAutoCust.TabIndex = 5
        'BtnAutoCust
        Me.BtnAutoCust.BackColor = System.Drawing.Color.White
        Me.BtnAutoCust.Enabled = False
        Me.BtnAutoCust.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAutoCust.FlatAppearance.BorderSize = 2
        Me.BtnAutoCust.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutoCust.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAutoCust.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnAutoCust.Location = New System.Drawing.Point(722, 113)
        Me.BtnAutoCust.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAutoCust.Name = Localization.StringTable.LookupString18479()
        Me.BtnAutoCust.Size = New System.Drawing.Size(36, 21)
        Me.BtnAutoCust.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Alternate4
        Me.BtnAutoCust.TabIndex = 523
        Me.BtnAutoCust.TabStop = False
        Me.BtnAutoCust.Text = Localization.StringTable.CachedString534()
        Me.BtnAutoCust.UseVisualStyleBackColor = False
        'ChkNaviCheck
        Me.ChkNaviCheck.AutoSize = True
        Me.ChkNaviCheck.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNaviCheck.ForeColor = System.Drawing.Color.Black
        Me.ChkNaviCheck.Location = New System.Drawing.Point(39, 206)
        Me.ChkNaviCheck.Name = Localization.StringTable.LookupString18480()
        Me.ChkNaviCheck.Size = New System.Drawing.Size(117, 19)
        Me.ChkNaviCheck.TabIndex = 6
        Me.ChkNaviCheck.Text = Localization.StringTable.LookupString18481()
        Me.ChkNaviCheck.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkNaviCheck.UseVisualStyleBackColor = True
        'ChkStampCheck
        Me.ChkStampCheck.AutoSize = True
        Me.ChkStampCheck.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkStampCheck.Location = New System.Drawing.Point(39, 235)
        Me.ChkStampCheck.Name = Localization.StringTable.LookupString18482()
        Me.ChkStampCheck.Size = New System.Drawing.Size(165, 19)
        Me.ChkStampCheck.TabIndex = 7
        Me.ChkStampCheck.Text = Localization.StringTable.LookupString18483()
        Me.ChkStampCheck.UseVisualStyleBackColor = True
        Me.ChkStampCheck.Visible = False
        'RbtnAutoCust
        Me.RbtnAutoCust.AutoSize = True
        Me.RbtnAutoCust.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnAutoCust.Location = New System.Drawing.Point(39, 114)
        Me.RbtnAutoCust.Name = Localization.StringTable.CachedString18182()
        Me.RbtnAutoCust.Size = New System.Drawing.Size(73, 19)
        Me.RbtnAutoCust.TabIndex = 4
        Me.RbtnAutoCust.Text = Localization.StringTable.LazyString2080()
        Me.RbtnAutoCust.UseVisualStyleBackColor = True
        'lblAutoCustSrch
        Me.lblAutoCustSrch.AutoSize = True
        Me.lblAutoCustSrch.BackColor = System.Drawing.Color.Transparent
        Me.lblAutoCustSrch.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutoCustSrch.Location = New System.Drawing.Point(39, 279)
        Me.lblAutoCustSrch.Name = Localization.StringTable.LblAutoCustSrchName()
        Me.lblAutoCustSrch.Size = New System.Drawing.Size(84, 15)
        Me.lblAutoCustSrch.TabIndex = 298
        Me.lblAutoCustSrch.Text = Localization.StringTable.LookupString18484()
        'lblSiteCode
        Me.lblSiteCode.AutoSize = True
        Me.lblSiteCode.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiteCode.Location = New System.Drawing.Point(198, 279)
        Me.lblSiteCode.Name = Localization.StringTable.CachedString507()
        Me.lblSiteCode.Size = New System.Drawing.Size(11, 15)
        Me.lblSiteCode.TabIndex = 301
        Me.lblSiteCode.Text = Localization.StringTable.CachedText1480()
        'TxtInvTyp
        Me.TxtInvTyp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtInvTyp.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.TxtInvTyp.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvTyp.AllowHelp = False
        Me.TxtInvTyp.AllowsNegative = False
        Me.TxtInvTyp.AllowsSpaces = True
        Me.TxtInvTyp.AllowType = False
        Me.TxtInvTyp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Not_Applicable
        Me.TxtInvTyp.BackColor = System.Drawing.Color.White
        Me.TxtInvTyp.BlankRowAdd = True
        Me.TxtInvTyp.CharCase = True
        Me.TxtInvTyp.ChkAll = Nothing
        Me.TxtInvTyp.conStr = Nothing
        Me.TxtInvTyp.DbCondition = Localization.StringTable.EmptyText()
        Me.TxtInvTyp.DbFieldNames = New String() {Localization.StringTable.LazyString2231(), Localization.StringTable.HelpFieldName1(), Localization.StringTable.HelpFieldName2(), Localization.StringTable.HelpFieldName3(), Localization.StringTable.HelpFieldName4(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.TxtInvTyp.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtInvTyp.DbGridHeadText = New String() {Localization.StringTable.CachedText1416(), Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.HelpTableName(), Localization.StringTable.HelpHeaderText4(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.HelpFieldName7(), Localization.StringTable.HelpFieldName8()}
        Me.TxtInvTyp.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtInvTyp.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.TxtInvTyp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Customqry
        Me.TxtInvTyp.DbTableName = Localization.StringTable.HelpTableName()
        Me.TxtInvTyp.DecimalsPlaces = CType(0, Short)
        Me.TxtInvTyp.Enabled = False
        Me.TxtInvTyp.EnableHelpButton = False
        Me.TxtInvTyp.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvTyp.ForeColor = System.Drawing.Color.Black
        Me.TxtInvTyp.GrdHlp = Nothing
        Me.TxtInvTyp.GridAllowSorted = True
        Me.TxtInvTyp.HasParentCntrl = True
        Me.TxtInvTyp.HelpFieldName = Localization.StringTable.HelpFieldName8()
        Me.TxtInvTyp.HelpImage = Nothing
        Me.TxtInvTyp.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TxtInvTyp.InActiveBackColor = System.Drawing.Color.White
        Me.TxtInvTyp.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!)
        Me.TxtInvTyp.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvTyp.Location = New System.Drawing.Point(124, 61)
        Me.TxtInvTyp.MaxValue = 999999999999999.0R
        Me.TxtInvTyp.MinValue = 0.0R
        Me.TxtInvTyp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.E_Normal
        Me.TxtInvTyp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Normal
        Me.TxtInvTyp.Name = Localization.StringTable.LookupString18485()
        Me.TxtInvTyp.OpenHelpUp = False
        Me.TxtInvTyp.PinCode = False
        Me.TxtInvTyp.ReadOnly = True
        Me.TxtInvTyp.Size = New System.Drawing.Size(634, 21)
        Me.TxtInvTyp.TabIndex = 2
        Me.TxtInvTyp.TableName = Localization.StringTable.EmptyText()
        Me.TxtInvTyp.TxtSearch = Nothing
        'MyDtpEnd
        Me.MyDtpEnd.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MyDtpEnd.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MyDtpEnd.ActiveForeColor = System.Drawing.Color.Red
        Me.MyDtpEnd.AllowBlank = True
        Me.MyDtpEnd.CalOnUp = False
        Me.MyDtpEnd.calVisible = True
        Me.MyDtpEnd.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDtpEnd.ForeColor = System.Drawing.Color.Black
        Me.MyDtpEnd.InActiveBackColor = System.Drawing.Color.White
        Me.MyDtpEnd.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MyDtpEnd.InActiveForeColor = System.Drawing.Color.Black
        Me.MyDtpEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MyDtpEnd.Location = New System.Drawing.Point(216, 276)
        Me.MyDtpEnd.Mask = Localization.StringTable.DateMask()
        Me.MyDtpEnd.MaxDate = New Date(CType(0, Long))
        Me.MyDtpEnd.MinDate = New Date(CType(0, Long))
        Me.MyDtpEnd.Name = Localization.StringTable.LookupString18486()
        Me.MyDtpEnd.ShowCalButton = True
        Me.MyDtpEnd.Size = New System.Drawing.Size(65, 21)
        Me.MyDtpEnd.TabIndex = 9
        Me.MyDtpEnd.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MyDtpEnd.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.MyDtpEnd.ValidatingType = GetType(Date)
        'MyDtpStart
        Me.MyDtpStart.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MyDtpStart.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MyDtpStart.ActiveForeColor = System.Drawing.Color.Red
        Me.MyDtpStart.AllowBlank = True
        Me.MyDtpStart.CalOnUp = False
        Me.MyDtpStart.calVisible = True
        Me.MyDtpStart.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDtpStart.ForeColor = System.Drawing.Color.Black
        Me.MyDtpStart.InActiveBackColor = System.Drawing.Color.White
        Me.MyDtpStart.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontFamilyName(), 9.0!)
        Me.MyDtpStart.InActiveForeColor = System.Drawing.Color.Black
        Me.MyDtpStart.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MyDtpStart.Location = New System.Drawing.Point(126, 276)
        Me.MyDtpStart.Mask = Localization.StringTable.DateMask()
        Me.MyDtpStart.MaxDate = New Date(CType(0, Long))
        Me.MyDtpStart.MinDate = New Date(CType(0, Long))
        Me.MyDtpStart.Name = Localization.StringTable.LookupString18487()
        Me.MyDtpStart.ShowCalButton = True
        Me.MyDtpStart.Size = New System.Drawing.Size(65, 21)
        Me.MyDtpStart.TabIndex = 8
        Me.MyDtpStart.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MyDtpStart.ToolTipText = Localization.StringTable.DateToolTipText()
        Me.MyDtpStart.ValidatingType = GetType(Date)
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Honeydew
        Me.Button1.Location = New System.Drawing.Point(621, 307)
        Me.Button1.Name = Localization.StringTable.LookupString18488()
        Me.Button1.Size = New System.Drawing.Size(80, 52)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = Localization.StringTable.CachedString18199()
        Me.Button1.UseVisualStyleBackColor = False
        'ChkDisplay0value
        Me.ChkDisplay0value.AutoSize = True
        Me.ChkDisplay0value.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDisplay0value.ForeColor = System.Drawing.Color.Black
        Me.ChkDisplay0value.Location = New System.Drawing.Point(39, 62)
        Me.ChkDisplay0value.Name = Localization.StringTable.LookupString18489()
        Me.ChkDisplay0value.Size = New System.Drawing.Size(57, 19)
        Me.ChkDisplay0value.TabIndex = 1
        Me.ChkDisplay0value.Text = Localization.StringTable.GetString837()
        Me.ChkDisplay0value.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkDisplay0value.UseVisualStyleBackColor = True
        'RbtnStdCost
        Me.RbtnStdCost.AutoSize = True
        Me.RbtnStdCost.Checked = True
        Me.RbtnStdCost.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnStdCost.Location = New System.Drawing.Point(39, 91)
        Me.RbtnStdCost.Name = Localization.StringTable.CachedString18183()
        Me.RbtnStdCost.Size = New System.Drawing.Size(68, 19)
        Me.RbtnStdCost.TabIndex = 3
        Me.RbtnStdCost.TabStop = True
        Me.RbtnStdCost.Text = Localization.StringTable.LookupString18490()
        Me.RbtnStdCost.UseVisualStyleBackColor = True
        'MyPnlDGrdLst1
        Me.MyPnlDGrdLst1.BackColor = System.Drawing.Color.White
        Me.MyPnlDGrdLst1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MyPnlDGrdLst1.Controls.Add(Me.BtnPrint)
        Me.MyPnlDGrdLst1.Controls.Add(Me.BtnRefresh)
        Me.MyPnlDGrdLst1.Controls.Add(Me.ChkVoid)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label7)
        Me.MyPnlDGrdLst1.Controls.Add(Me.MyCbxPurType)
        Me.MyPnlDGrdLst1.Controls.Add(Me.BtnAutoCustCamera)
        Me.MyPnlDGrdLst1.Controls.Add(Me.MyTxtAutoCustCamera)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label2)
        Me.MyPnlDGrdLst1.Controls.Add(Me.MyDataGridView2_CC)
        Me.MyPnlDGrdLst1.Controls.Add(Me.lblDelCustCode)
        Me.MyPnlDGrdLst1.DbFieldNames = Nothing
        Me.MyPnlDGrdLst1.DbPassword = Localization.StringTable.EmptyText()
        Me.MyPnlDGrdLst1.DbSourceFile = Localization.StringTable.GridSourceFile()
        Me.MyPnlDGrdLst1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Customqry
        Me.MyPnlDGrdLst1.DbTableName = Localization.StringTable.GridTableName()
        Me.MyPnlDGrdLst1.DesignChngOn = False
        Me.MyPnlDGrdLst1.DGrdLst = Me.MyDataGridView2_CC
        Me.MyPnlDGrdLst1.Location = New System.Drawing.Point(131, 124)
        Me.MyPnlDGrdLst1.Name = Localization.StringTable.GetString960()
        Me.MyPnlDGrdLst1.SetDbFldToQry = False
        Me.MyPnlDGrdLst1.Size = New System.Drawing.Size(639, 378)
        Me.MyPnlDGrdLst1.TabIndex = 526
        Me.MyPnlDGrdLst1.TxtSearch = Me.MyTxtAutoCustCamera
        Me.MyPnlDGrdLst1.Visible = False
        'BtnPrint
        Me.BtnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnPrint.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Location = New System.Drawing.Point(375, 349)
        Me.BtnPrint.Name = Localization.StringTable.GetString964()
        Me.BtnPrint.Size = New System.Drawing.Size(77, 22)
        Me.BtnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Alternate4
        Me.BtnPrint.TabIndex = 571
        Me.BtnPrint.Text = Localization.StringTable.BtnPrintText()
        Me.BtnPrint.UseVisualStyleBackColor = False
        'BtnRefresh
        Me.BtnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnRefresh.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.Location = New System.Drawing.Point(322, 349)
        Me.BtnRefresh.Name = Localization.StringTable.GetString965()
        Me.BtnRefresh.Size = New System.Drawing.Size(51, 22)
        Me.BtnRefresh.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Alternate4
        Me.BtnRefresh.TabIndex = 570
        Me.BtnRefresh.Text = Localization.StringTable.GetString966()
        Me.BtnRefresh.UseVisualStyleBackColor = False
        'ChkVoid
        Me.ChkVoid.AutoSize = True
        Me.ChkVoid.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkVoid.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 8.25!)
        Me.ChkVoid.Location = New System.Drawing.Point(5, 352)
        Me.ChkVoid.Name = Localization.StringTable.ResourceString14077()
        Me.ChkVoid.Size = New System.Drawing.Size(70, 17)
        Me.ChkVoid.TabIndex = 552
        Me.ChkVoid.Text = Localization.StringTable.GetString834()
        Me.ChkVoid.UseVisualStyleBackColor = True
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(468, 353)
        Me.Label7.Name = Localization.StringTable.Label7Name()
        Me.Label7.Size = New System.Drawing.Size(56, 15)
        Me.Label7.TabIndex = 550
        Me.Label7.Text = Localization.StringTable.GetString857()
        'MyCbxPurType
        Me.MyCbxPurType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCbxPurType.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName2(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyCbxPurType.FormattingEnabled = True
        Me.MyCbxPurType.Items.AddRange(New Object() {Localization.StringTable.AllOptionText(), Localization.StringTable.GetString837(), Localization.StringTable.CachedString531(), Localization.StringTable.PurTypeItemText4(), Localization.StringTable.GetString838(), Localization.StringTable.GetString839(), Localization.StringTable.GetString840(), Localization.StringTable.GetString841(), Localization.StringTable.GetString842(), Localization.StringTable.GetString843(), Localization.StringTable.GetString844(), Localization.StringTable.GetString845(), Localization.StringTable.GetString846(), Localization.StringTable.GetString847(), Localization.StringTable.GetString848(), Localization.StringTable.GetString849(), Localization.StringTable.PurTypeItemText17(), Localization.StringTable.PurTypeItemText18(), Localization.StringTable.GetString850(), Localization.StringTable.GetString851(), Localization.StringTable.GetString852(), Localization.StringTable.GetString853(), Localization.StringTable.GetString854()})
        Me.MyCbxPurType.Location = New System.Drawing.Point(527, 349)
        Me.MyCbxPurType.Name = Localization.StringTable.MyCbxPurTypeName()
        Me.MyCbxPurType.Size = New System.Drawing.Size(102, 23)
        Me.MyCbxPurType.TabIndex = 549
        'BtnAutoCustCamera
        Me.BtnAutoCustCamera.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAutoCustCamera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnAutoCustCamera.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAutoCustCamera.FlatAppearance.BorderSize = 2
        Me.BtnAutoCustCamera.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutoCustCamera.ForeColor = System.Drawing.Color.Black
        Me.BtnAutoCustCamera.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAutoCustCamera.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnAutoCustCamera.Location = New System.Drawing.Point(590, 1)
        Me.BtnAutoCustCamera.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAutoCustCamera.Name = Localization.StringTable.GetString981()
        Me.BtnAutoCustCamera.Size = New System.Drawing.Size(41, 22)
        Me.BtnAutoCustCamera.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Alternate4
        Me.BtnAutoCustCamera.TabIndex = 114
        Me.BtnAutoCustCamera.Text = Localization.StringTable.BtnAutoCustCameraText()
        Me.BtnAutoCustCamera.UseVisualStyleBackColor = False
        'MyTxtAutoCustCamera
        Me.MyTxtAutoCustCamera.Location = New System.Drawing.Point(138, 350)
        Me.MyTxtAutoCustCamera.Name = Localization.StringTable.GetString982()
        Me.MyTxtAutoCustCamera.Size = New System.Drawing.Size(178, 20)
        Me.MyTxtAutoCustCamera.TabIndex = 113
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(97, 354)
        Me.Label2.Name = Localization.StringTable.Label2Name()
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = Localization.StringTable.GetString832()
        'MyDataGridView2_CC
        Me.MyDataGridView2_CC.AllowUserToAddRows = False
        Me.MyDataGridView2_CC.AllowUserToResizeRows = False
        Me.MyDataGridView2_CC.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MyDataGridView2_CC.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.MyDataGridView2_CC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CC_DGSel, Me.CC_DGDocument, Me.CC_DGDate, Me.CC_DGMerchant, Me.CC_DGAcceptanceNo, Me.CC_DGRefNo, Me.CC_DGCardNo, Me.CC_DGAmount, Me.CC_DGCurrency})
        Me.MyDataGridView2_CC.Location = New System.Drawing.Point(-1, 25)
        Me.MyDataGridView2_CC.MultiSelect = False
        Me.MyDataGridView2_CC.Name = Localization.StringTable.GetString968()
        Me.MyDataGridView2_CC.RowHeadersVisible = False
        Me.MyDataGridView2_CC.RowHeadersWidth = 10
        DataGridViewCellStyle2.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDataGridView2_CC.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.MyDataGridView2_CC.Size = New System.Drawing.Size(634, 318)
        Me.MyDataGridView2_CC.TabIndex = 6
        'CC_DGSel
        Me.CC_DGSel.HeaderText = Localization.StringTable.CachedText1437()
        Me.CC_DGSel.Name = Localization.StringTable.LookupString17154()
        Me.CC_DGSel.Width = 30
        'CC_DGDocument
        Me.CC_DGDocument.DataPropertyName = Localization.StringTable.HelpFieldName1()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CC_DGDocument.DefaultCellStyle = DataGridViewCellStyle3
        Me.CC_DGDocument.HeaderText = Localization.StringTable.GetString942()
        Me.CC_DGDocument.Name = Localization.StringTable.GetString969()
        Me.CC_DGDocument.ReadOnly = True
        Me.CC_DGDocument.Width = 250
        'CC_DGDate
        Me.CC_DGDate.DataPropertyName = Localization.StringTable.HelpFieldName7()
        Me.CC_DGDate.HeaderText = Localization.StringTable.GetString953()
        Me.CC_DGDate.Name = Localization.StringTable.GetString970()
        Me.CC_DGDate.ReadOnly = True
        Me.CC_DGDate.Visible = False
        'CC_DGMerchant
        Me.CC_DGMerchant.DataPropertyName = Localization.StringTable.HelpFieldName2()
        Me.CC_DGMerchant.HeaderText = Localization.StringTable.GridHeaderText3()
        Me.CC_DGMerchant.Name = Localization.StringTable.GetString971()
        Me.CC_DGMerchant.ReadOnly = True
        'CC_DGAcceptanceNo
        Me.CC_DGAcceptanceNo.DataPropertyName = Localization.StringTable.GetString972()
        Me.CC_DGAcceptanceNo.HeaderText = Localization.StringTable.GetString973()
        Me.CC_DGAcceptanceNo.Name = Localization.StringTable.GetString974()
        Me.CC_DGAcceptanceNo.ReadOnly = True
        Me.CC_DGAcceptanceNo.Width = 150
        'CC_DGRefNo
        Me.CC_DGRefNo.DataPropertyName = Localization.StringTable.HelpFieldName3()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CC_DGRefNo.DefaultCellStyle = DataGridViewCellStyle4
        Me.CC_DGRefNo.HeaderText = Localization.StringTable.GridTableName()
        Me.CC_DGRefNo.Name = Localization.StringTable.GetString975()
        Me.CC_DGRefNo.ReadOnly = True
        'CC_DGCardNo
        Me.CC_DGCardNo.DataPropertyName = Localization.StringTable.GetString976()
        Me.CC_DGCardNo.HeaderText = Localization.StringTable.GridHeaderText6()
        Me.CC_DGCardNo.Name = Localization.StringTable.GetString977()
        Me.CC_DGCardNo.ReadOnly = True
        'CC_DGAmount
        Me.CC_DGAmount.DataPropertyName = Localization.StringTable.GetString978()
        Me.CC_DGAmount.HeaderText = Localization.StringTable.GridHeaderText7()
        Me.CC_DGAmount.Name = Localization.StringTable.GetString979()
        Me.CC_DGAmount.ReadOnly = True
        'CC_DGCurrency
        Me.CC_DGCurrency.DataPropertyName = Localization.StringTable.HelpFieldName8()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CC_DGCurrency.DefaultCellStyle = DataGridViewCellStyle5
        Me.CC_DGCurrency.HeaderText = Localization.StringTable.GridHeaderText8()
        Me.CC_DGCurrency.Name = Localization.StringTable.GetString980()
        Me.CC_DGCurrency.ReadOnly = True
        Me.CC_DGCurrency.Visible = False
        Me.CC_DGCurrency.Width = 56
        'lblDelCustCode
        Me.lblDelCustCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDelCustCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDelCustCode.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelCustCode.ForeColor = System.Drawing.Color.Black
        Me.lblDelCustCode.Location = New System.Drawing.Point(0, 0)
        Me.lblDelCustCode.Name = Localization.StringTable.CachedString411()
        Me.lblDelCustCode.Size = New System.Drawing.Size(637, 25)
        Me.lblDelCustCode.TabIndex = 551
        Me.lblDelCustCode.Text = Localization.StringTable.LookupString18491()
        Me.lblDelCustCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'ReportForm6
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MyPnlDGrdLst2_CC)
        Me.Controls.Add(Me.MyPnlDGrdLst2)
        Me.Controls.Add(Me.MyPnlDGrdLst1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LookupString18492()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MyPnlDGrdLst2.ResumeLayout(False)
        Me.MyPnlDGrdLst2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MyPanel4.ResumeLayout(False)
        Me.MyPanel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.LCbxMem3.ResumeLayout(False)
        Me.LCbxMem3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.MyPnlDGrdLst2_CC.ResumeLayout(False)
        Me.MyPnlDGrdLst2_CC.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MyPnlDGrdLst1.ResumeLayout(False)
        Me.MyPnlDGrdLst1.PerformLayout()
        CType(Me.MyDataGridView2_CC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
