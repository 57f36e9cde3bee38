Namespace DataEntry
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
        Me.btnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblHdr = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.SLRTrans_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PkgM3_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CmdtyDescLng_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LocHlp = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.NoPkg_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CalcWtKg_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CalcM3_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.MyDate3_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SLRProfit_Ofm = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.SftyPlmb_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Snning_Ofm = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TypOfCntr_Ofm = New System.Windows.Forms.ComboBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.LclrncsLoc_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LclrncsChk_Ofm = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LclrncsLocHlp = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cntnr20_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.IsoTnkChk_Ofm = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CrncSlctn_Ofm = New System.Windows.Forms.RadioButton()
        Me.UnCntnr_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Loose_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CntrTkd_Ofm = New System.Windows.Forms.Label()
        Me.Shd_Ofm = New System.Windows.Forms.Label()
        Me.SLRYrRefappr_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ShdTyp_Ofm = New System.Windows.Forms.ComboBox()
        Me.Nme_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SLROprtnlRmrks_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GoOds_BtnSbmt = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.UOM_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RefNo_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblPaneltextbox = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Qty_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Rqrmnt_Ofm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Additvs_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Rmrks_Ofm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.DGrdLst = New mySWTOOL.melraRel.PanelGridList()
        Me.GoOds_BtnPrnt = New System.Windows.Forms.Button()
        Me.GoOds_BtnQry = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ChkFlw_Ofm = New System.Windows.Forms.CheckBox()
        Me.GoOds_BtnHlp = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GoOds_BtnSv = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GoOdsPrty_Ofm = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GoOds_BtnNwSlr = New System.Windows.Forms.Button()
        Me.GoOds_BtnNwEnty = New System.Windows.Forms.Button()
        Me.GoOds_BtnDel = New System.Windows.Forms.Button()
        Me.myDGVwMain = New System.Windows.Forms.DataGridView()
        Me.Clmn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Clmn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clmn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFrst = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.OdrTyp_Ofm = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.DGrdLst.SuspendLayout()
        CType(Me.myDGVwMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(770, 2)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.Name = Localization.StringTable.CloseButtonName()
        Me.btnClose.Size = New System.Drawing.Size(26, 26)
        Me.btnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SaveImage
        Me.btnClose.TabIndex = 102
        Me.btnClose.TabStop = False
        Me.btnClose.Text = Localization.StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblHdr
        '
        Me.lblHdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHdr.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHdr.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblHdr.Location = New System.Drawing.Point(0, 0)
        Me.lblHdr.Name = Localization.StringTable.HeaderLabelName()
        Me.lblHdr.Size = New System.Drawing.Size(800, 30)
        Me.lblHdr.TabIndex = 101
        Me.lblHdr.Text = Localization.StringTable.StringAt19983()
        Me.lblHdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label86)
        Me.Panel1.Controls.Add(Me.OdrTyp_Ofm)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.LocHlp)
        Me.Panel1.Controls.Add(Me.NoPkg_Ofm)
        Me.Panel1.Controls.Add(Me.CalcWtKg_Ofm)
        Me.Panel1.Controls.Add(Me.CalcM3_Ofm)
        Me.Panel1.Controls.Add(Me.MyDate3_Ofm)
        Me.Panel1.Controls.Add(Me.SLRProfit_Ofm)
        Me.Panel1.Controls.Add(Me.SftyPlmb_Ofm)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Snning_Ofm)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TypOfCntr_Ofm)
        Me.Panel1.Controls.Add(Me.Panel34)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Loose_Ofm)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.CntrTkd_Ofm)
        Me.Panel1.Controls.Add(Me.Shd_Ofm)
        Me.Panel1.Controls.Add(Me.SLRYrRefappr_Ofm)
        Me.Panel1.Controls.Add(Me.ShdTyp_Ofm)
        Me.Panel1.Controls.Add(Me.Nme_Ofm)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.SLROprtnlRmrks_Ofm)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.GoOds_BtnSbmt)
        Me.Panel1.Controls.Add(Me.Label81)
        Me.Panel1.Controls.Add(Me.Label82)
        Me.Panel1.Controls.Add(Me.UOM_Ofm)
        Me.Panel1.Controls.Add(Me.RefNo_Ofm)
        Me.Panel1.Controls.Add(Me.lblPaneltextbox)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Qty_Ofm)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Rqrmnt_Ofm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Additvs_Ofm)
        Me.Panel1.Controls.Add(Me.Rmrks_Ofm)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Location = New System.Drawing.Point(0, 33)
        Me.Panel1.Name = Localization.StringTable.DecodedText3237()
        Me.Panel1.Size = New System.Drawing.Size(800, 484)
        Me.Panel1.TabIndex = 104
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.SLRTrans_Ofm)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.PkgM3_Ofm)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.CmdtyDescLng_Ofm)
        Me.Panel2.Location = New System.Drawing.Point(1, 456)
        Me.Panel2.Name = Localization.StringTable.CachedText6257()
        Me.Panel2.Size = New System.Drawing.Size(799, 28)
        Me.Panel2.TabIndex = 384
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(45, 6)
        Me.Label16.Name = Localization.StringTable.LabelName16()
        Me.Label16.Size = New System.Drawing.Size(96, 15)
        Me.Label16.TabIndex = 307
        Me.Label16.Text = Localization.StringTable.StringAt19984()
        '
        'SLRTrans_Ofm
        '
        Me.SLRTrans_Ofm.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SLRTrans_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SLRTrans_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.SLRTrans_Ofm.AllowHelp = False
        Me.SLRTrans_Ofm.AllowsNegative = False
        Me.SLRTrans_Ofm.AllowsSpaces = True
        Me.SLRTrans_Ofm.AllowType = False
        Me.SLRTrans_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SLRTrans_Ofm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SLRTrans_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SLRTrans_Ofm.CharCase = False
        Me.SLRTrans_Ofm.conStr = Nothing
        Me.SLRTrans_Ofm.DecimalsPlaces = CType(4, Short)
        Me.SLRTrans_Ofm.Enabled = False
        Me.SLRTrans_Ofm.EnableHelpButton = False
        Me.SLRTrans_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLRTrans_Ofm.ForeColor = System.Drawing.Color.Black
        Me.SLRTrans_Ofm.HasParentCntrl = True
        Me.SLRTrans_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.SLRTrans_Ofm.HelpImage = Nothing
        Me.SLRTrans_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.SLRTrans_Ofm.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SLRTrans_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SLRTrans_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.SLRTrans_Ofm.Location = New System.Drawing.Point(155, 3)
        Me.SLRTrans_Ofm.MaxValue = 999999999999999.0R
        Me.SLRTrans_Ofm.MinValue = 0R
        Me.SLRTrans_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.SLRTrans_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.SLRTrans_Ofm.Name = Localization.StringTable.CachedText6258()
        Me.SLRTrans_Ofm.OpenHelpUp = False
        Me.SLRTrans_Ofm.PinCode = False
        Me.SLRTrans_Ofm.ReadOnly = True
        Me.SLRTrans_Ofm.Size = New System.Drawing.Size(94, 21)
        Me.SLRTrans_Ofm.TabIndex = 20
        Me.SLRTrans_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.SLRTrans_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.SLRTrans_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(259, 6)
        Me.Label3.Name = Localization.StringTable.LabelName3()
        Me.Label3.Size = New System.Drawing.Size(100, 15)
        Me.Label3.TabIndex = 305
        Me.Label3.Text = Localization.StringTable.StringAt19985()
        '
        'PkgM3_Ofm
        '
        Me.PkgM3_Ofm.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PkgM3_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.PkgM3_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.PkgM3_Ofm.AllowHelp = False
        Me.PkgM3_Ofm.AllowsNegative = False
        Me.PkgM3_Ofm.AllowsSpaces = True
        Me.PkgM3_Ofm.AllowType = False
        Me.PkgM3_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.PkgM3_Ofm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PkgM3_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PkgM3_Ofm.CharCase = False
        Me.PkgM3_Ofm.conStr = Nothing
        Me.PkgM3_Ofm.DecimalsPlaces = CType(2, Short)
        Me.PkgM3_Ofm.Enabled = False
        Me.PkgM3_Ofm.EnableHelpButton = False
        Me.PkgM3_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PkgM3_Ofm.ForeColor = System.Drawing.Color.Black
        Me.PkgM3_Ofm.HasParentCntrl = True
        Me.PkgM3_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.PkgM3_Ofm.HelpImage = Nothing
        Me.PkgM3_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.PkgM3_Ofm.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PkgM3_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.PkgM3_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.PkgM3_Ofm.Location = New System.Drawing.Point(367, 3)
        Me.PkgM3_Ofm.MaxValue = 999999999999999.0R
        Me.PkgM3_Ofm.MinValue = 0R
        Me.PkgM3_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.PkgM3_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.PkgM3_Ofm.Name = Localization.StringTable.CachedText6263()
        Me.PkgM3_Ofm.OpenHelpUp = False
        Me.PkgM3_Ofm.PinCode = False
        Me.PkgM3_Ofm.ReadOnly = True
        Me.PkgM3_Ofm.Size = New System.Drawing.Size(94, 21)
        Me.PkgM3_Ofm.TabIndex = 21
        Me.PkgM3_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.PkgM3_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.PkgM3_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(469, 6)
        Me.Label41.Name = Localization.StringTable.LabelName41()
        Me.Label41.Size = New System.Drawing.Size(83, 15)
        Me.Label41.TabIndex = 300
        Me.Label41.Text = Localization.StringTable.CachedText6266()
        '
        'CmdtyDescLng_Ofm
        '
        Me.CmdtyDescLng_Ofm.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdtyDescLng_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.CmdtyDescLng_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.CmdtyDescLng_Ofm.AllowHelp = False
        Me.CmdtyDescLng_Ofm.AllowsNegative = False
        Me.CmdtyDescLng_Ofm.AllowsSpaces = True
        Me.CmdtyDescLng_Ofm.AllowType = False
        Me.CmdtyDescLng_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.CmdtyDescLng_Ofm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdtyDescLng_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CmdtyDescLng_Ofm.CharCase = False
        Me.CmdtyDescLng_Ofm.conStr = Nothing
        Me.CmdtyDescLng_Ofm.DecimalsPlaces = CType(2, Short)
        Me.CmdtyDescLng_Ofm.Enabled = False
        Me.CmdtyDescLng_Ofm.EnableHelpButton = False
        Me.CmdtyDescLng_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdtyDescLng_Ofm.ForeColor = System.Drawing.Color.Black
        Me.CmdtyDescLng_Ofm.HasParentCntrl = True
        Me.CmdtyDescLng_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.CmdtyDescLng_Ofm.HelpImage = Nothing
        Me.CmdtyDescLng_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.CmdtyDescLng_Ofm.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdtyDescLng_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.CmdtyDescLng_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.CmdtyDescLng_Ofm.Location = New System.Drawing.Point(560, 3)
        Me.CmdtyDescLng_Ofm.MaxValue = 999999999999999.0R
        Me.CmdtyDescLng_Ofm.MinValue = 0R
        Me.CmdtyDescLng_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.CmdtyDescLng_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.CmdtyDescLng_Ofm.Name = Localization.StringTable.CachedText6267()
        Me.CmdtyDescLng_Ofm.OpenHelpUp = False
        Me.CmdtyDescLng_Ofm.PinCode = False
        Me.CmdtyDescLng_Ofm.ReadOnly = True
        Me.CmdtyDescLng_Ofm.Size = New System.Drawing.Size(94, 21)
        Me.CmdtyDescLng_Ofm.TabIndex = 22
        Me.CmdtyDescLng_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.CmdtyDescLng_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.CmdtyDescLng_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(45, 127)
        Me.Label28.Name = Localization.StringTable.CachedString606()
        Me.Label28.Size = New System.Drawing.Size(71, 15)
        Me.Label28.TabIndex = 383
        Me.Label28.Text = Localization.StringTable.StringAt19986()
        '
        'LocHlp
        '
        Me.LocHlp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LocHlp.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.LocHlp.ActiveForeColor = System.Drawing.Color.Black
        Me.LocHlp.AllowHelp = False
        Me.LocHlp.AllowsNegative = False
        Me.LocHlp.AllowsSpaces = True
        Me.LocHlp.AllowType = False
        Me.LocHlp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.LocHlp.BackColor = System.Drawing.Color.White
        Me.LocHlp.BlankRowAdd = False
        Me.LocHlp.CharCase = True
        Me.LocHlp.ChkAll = Nothing
        Me.LocHlp.conStr = Nothing
        Me.LocHlp.DbCondition = Localization.StringTable.DefaultText()
        Me.LocHlp.DbFieldNames = New String() {Localization.StringTable.FieldName1(), Localization.StringTable.FieldName2(), Localization.StringTable.FieldName3(), Localization.StringTable.FieldName4(), Localization.StringTable.FieldName5()}
        Me.LocHlp.DbFieldWidth = New Integer() {250, 80, 100, 1, 1}
        Me.LocHlp.DbGridHeadText = New String() {Localization.StringTable.HeadText1(), Localization.StringTable.HeadText2(), Localization.StringTable.HeadText3(), Localization.StringTable.HeadText4(), Localization.StringTable.HeadText5()}
        Me.LocHlp.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.LocHlp.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.LocHlp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.TableSrc
        Me.LocHlp.DbTableName = Localization.StringTable.HelpTableName()
        Me.LocHlp.DecimalsPlaces = CType(0, Short)
        Me.LocHlp.EnableHelpButton = False
        Me.LocHlp.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocHlp.ForeColor = System.Drawing.Color.Black
        Me.LocHlp.GrdHlp = Nothing
        Me.LocHlp.GridAllowSorted = True
        Me.LocHlp.HasParentCntrl = True
        Me.LocHlp.HelpFieldName = Localization.StringTable.DefaultText()
        Me.LocHlp.HelpImage = Nothing
        Me.LocHlp.HelpKeyField = Localization.StringTable.DefaultText()
        Me.LocHlp.InActiveBackColor = System.Drawing.Color.White
        Me.LocHlp.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.LocHlp.InActiveForeColor = System.Drawing.Color.Black
        Me.LocHlp.Location = New System.Drawing.Point(155, 124)
        Me.LocHlp.MaxValue = 999999999999999.0R
        Me.LocHlp.MinValue = 0R
        Me.LocHlp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WithSpaces
        Me.LocHlp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.LocHlp.Name = Localization.StringTable.StringAt19987()
        Me.LocHlp.OpenHelpUp = False
        Me.LocHlp.PinCode = False
        Me.LocHlp.ReadOnly = True
        Me.LocHlp.Size = New System.Drawing.Size(483, 21)
        Me.LocHlp.TabIndex = 5
        Me.LocHlp.TableName = Localization.StringTable.DefaultText()
        Me.LocHlp.TxtSearch = Nothing
        '
        'NoPkg_Ofm
        '
        Me.NoPkg_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.NoPkg_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.NoPkg_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.NoPkg_Ofm.AllowHelp = False
        Me.NoPkg_Ofm.AllowsNegative = False
        Me.NoPkg_Ofm.AllowsSpaces = True
        Me.NoPkg_Ofm.AllowType = False
        Me.NoPkg_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.NoPkg_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NoPkg_Ofm.CharCase = False
        Me.NoPkg_Ofm.conStr = Nothing
        Me.NoPkg_Ofm.DecimalsPlaces = CType(2, Short)
        Me.NoPkg_Ofm.Enabled = False
        Me.NoPkg_Ofm.EnableHelpButton = False
        Me.NoPkg_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPkg_Ofm.ForeColor = System.Drawing.Color.Black
        Me.NoPkg_Ofm.HasParentCntrl = True
        Me.NoPkg_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.NoPkg_Ofm.HelpImage = Nothing
        Me.NoPkg_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.NoPkg_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.NoPkg_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.NoPkg_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.NoPkg_Ofm.Location = New System.Drawing.Point(89, 361)
        Me.NoPkg_Ofm.MaxValue = 999999999999999.0R
        Me.NoPkg_Ofm.MinValue = 0R
        Me.NoPkg_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.NoPkg_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.NoPkg_Ofm.Name = Localization.StringTable.CachedText6353()
        Me.NoPkg_Ofm.OpenHelpUp = False
        Me.NoPkg_Ofm.PinCode = False
        Me.NoPkg_Ofm.Size = New System.Drawing.Size(44, 21)
        Me.NoPkg_Ofm.TabIndex = 377
        Me.NoPkg_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.NoPkg_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.NoPkg_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CalcWtKg_Ofm
        '
        Me.CalcWtKg_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CalcWtKg_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.CalcWtKg_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.CalcWtKg_Ofm.AllowHelp = False
        Me.CalcWtKg_Ofm.AllowsNegative = False
        Me.CalcWtKg_Ofm.AllowsSpaces = True
        Me.CalcWtKg_Ofm.AllowType = False
        Me.CalcWtKg_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.CalcWtKg_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CalcWtKg_Ofm.CharCase = False
        Me.CalcWtKg_Ofm.conStr = Nothing
        Me.CalcWtKg_Ofm.DecimalsPlaces = CType(2, Short)
        Me.CalcWtKg_Ofm.Enabled = False
        Me.CalcWtKg_Ofm.EnableHelpButton = False
        Me.CalcWtKg_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcWtKg_Ofm.ForeColor = System.Drawing.Color.Black
        Me.CalcWtKg_Ofm.HasParentCntrl = True
        Me.CalcWtKg_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.CalcWtKg_Ofm.HelpImage = Nothing
        Me.CalcWtKg_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.CalcWtKg_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.CalcWtKg_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.CalcWtKg_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.CalcWtKg_Ofm.Location = New System.Drawing.Point(89, 337)
        Me.CalcWtKg_Ofm.MaxValue = 999999999999999.0R
        Me.CalcWtKg_Ofm.MinValue = 0R
        Me.CalcWtKg_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.CalcWtKg_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.CalcWtKg_Ofm.Name = Localization.StringTable.CachedText6357()
        Me.CalcWtKg_Ofm.OpenHelpUp = False
        Me.CalcWtKg_Ofm.PinCode = False
        Me.CalcWtKg_Ofm.Size = New System.Drawing.Size(44, 21)
        Me.CalcWtKg_Ofm.TabIndex = 376
        Me.CalcWtKg_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.CalcWtKg_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.CalcWtKg_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CalcM3_Ofm
        '
        Me.CalcM3_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CalcM3_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.CalcM3_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.CalcM3_Ofm.AllowHelp = False
        Me.CalcM3_Ofm.AllowsNegative = False
        Me.CalcM3_Ofm.AllowsSpaces = True
        Me.CalcM3_Ofm.AllowType = False
        Me.CalcM3_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.CalcM3_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CalcM3_Ofm.CharCase = False
        Me.CalcM3_Ofm.conStr = Nothing
        Me.CalcM3_Ofm.DecimalsPlaces = CType(2, Short)
        Me.CalcM3_Ofm.Enabled = False
        Me.CalcM3_Ofm.EnableHelpButton = False
        Me.CalcM3_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcM3_Ofm.ForeColor = System.Drawing.Color.Black
        Me.CalcM3_Ofm.HasParentCntrl = True
        Me.CalcM3_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.CalcM3_Ofm.HelpImage = Nothing
        Me.CalcM3_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.CalcM3_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.CalcM3_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.CalcM3_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.CalcM3_Ofm.Location = New System.Drawing.Point(89, 313)
        Me.CalcM3_Ofm.MaxValue = 999999999999999.0R
        Me.CalcM3_Ofm.MinValue = 0R
        Me.CalcM3_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.CalcM3_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.CalcM3_Ofm.Name = Localization.StringTable.CachedText6358()
        Me.CalcM3_Ofm.OpenHelpUp = False
        Me.CalcM3_Ofm.PinCode = False
        Me.CalcM3_Ofm.Size = New System.Drawing.Size(44, 21)
        Me.CalcM3_Ofm.TabIndex = 375
        Me.CalcM3_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.CalcM3_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.CalcM3_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MyDate3_Ofm
        '
        Me.MyDate3_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyDate3_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.MyDate3_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.MyDate3_Ofm.AllowHelp = False
        Me.MyDate3_Ofm.AllowsNegative = False
        Me.MyDate3_Ofm.AllowsSpaces = True
        Me.MyDate3_Ofm.AllowType = False
        Me.MyDate3_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.MyDate3_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyDate3_Ofm.CharCase = False
        Me.MyDate3_Ofm.conStr = Nothing
        Me.MyDate3_Ofm.DecimalsPlaces = CType(2, Short)
        Me.MyDate3_Ofm.Enabled = False
        Me.MyDate3_Ofm.EnableHelpButton = False
        Me.MyDate3_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDate3_Ofm.ForeColor = System.Drawing.Color.Black
        Me.MyDate3_Ofm.HasParentCntrl = True
        Me.MyDate3_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.MyDate3_Ofm.HelpImage = Nothing
        Me.MyDate3_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.MyDate3_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.MyDate3_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.MyDate3_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.MyDate3_Ofm.Location = New System.Drawing.Point(89, 289)
        Me.MyDate3_Ofm.MaxValue = 999999999999999.0R
        Me.MyDate3_Ofm.MinValue = 0R
        Me.MyDate3_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.MyDate3_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.MyDate3_Ofm.Name = Localization.StringTable.CachedText6359()
        Me.MyDate3_Ofm.OpenHelpUp = False
        Me.MyDate3_Ofm.PinCode = False
        Me.MyDate3_Ofm.Size = New System.Drawing.Size(44, 21)
        Me.MyDate3_Ofm.TabIndex = 374
        Me.MyDate3_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.MyDate3_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.MyDate3_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SLRProfit_Ofm
        '
        Me.SLRProfit_Ofm.ActiveBackColor = System.Drawing.Color.Yellow
        Me.SLRProfit_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.SLRProfit_Ofm.ActiveForeColor = System.Drawing.Color.Red
        Me.SLRProfit_Ofm.AllowBlank = True
        Me.SLRProfit_Ofm.CalOnUp = False
        Me.SLRProfit_Ofm.calVisible = True
        Me.SLRProfit_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLRProfit_Ofm.ForeColor = System.Drawing.Color.Black
        Me.SLRProfit_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.SLRProfit_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.SLRProfit_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.SLRProfit_Ofm.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.SLRProfit_Ofm.Location = New System.Drawing.Point(502, 9)
        Me.SLRProfit_Ofm.Mask = Localization.StringTable.DateMask()
        Me.SLRProfit_Ofm.MaxDate = New Date(CType(0, Long))
        Me.SLRProfit_Ofm.MinDate = New Date(CType(0, Long))
        Me.SLRProfit_Ofm.Name = Localization.StringTable.CachedText6149()
        Me.SLRProfit_Ofm.ShowCalButton = True
        Me.SLRProfit_Ofm.Size = New System.Drawing.Size(69, 21)
        Me.SLRProfit_Ofm.TabIndex = 369
        Me.SLRProfit_Ofm.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.SLRProfit_Ofm.ToolTipText = Localization.StringTable.DateToolTip()
        Me.SLRProfit_Ofm.ValidatingType = GetType(Date)
        '
        'SftyPlmb_Ofm
        '
        Me.SftyPlmb_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SftyPlmb_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SftyPlmb_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.SftyPlmb_Ofm.AllowHelp = False
        Me.SftyPlmb_Ofm.AllowsNegative = False
        Me.SftyPlmb_Ofm.AllowsSpaces = True
        Me.SftyPlmb_Ofm.AllowType = False
        Me.SftyPlmb_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SftyPlmb_Ofm.CharCase = True
        Me.SftyPlmb_Ofm.conStr = Nothing
        Me.SftyPlmb_Ofm.DecimalsPlaces = CType(0, Short)
        Me.SftyPlmb_Ofm.EnableHelpButton = False
        Me.SftyPlmb_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SftyPlmb_Ofm.ForeColor = System.Drawing.Color.Black
        Me.SftyPlmb_Ofm.HasParentCntrl = True
        Me.SftyPlmb_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.SftyPlmb_Ofm.HelpImage = Nothing
        Me.SftyPlmb_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.SftyPlmb_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.SftyPlmb_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SftyPlmb_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.SftyPlmb_Ofm.Location = New System.Drawing.Point(502, 34)
        Me.SftyPlmb_Ofm.MaxValue = 999999999999999.0R
        Me.SftyPlmb_Ofm.MinValue = 0R
        Me.SftyPlmb_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WithSpaces
        Me.SftyPlmb_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.SftyPlmb_Ofm.Name = Localization.StringTable.CachedText6158()
        Me.SftyPlmb_Ofm.OpenHelpUp = False
        Me.SftyPlmb_Ofm.PinCode = False
        Me.SftyPlmb_Ofm.Size = New System.Drawing.Size(162, 21)
        Me.SftyPlmb_Ofm.TabIndex = 370
        Me.SftyPlmb_Ofm.TableName = Localization.StringTable.DefaultText()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(430, 37)
        Me.Label23.Name = Localization.StringTable.GetString5859()
        Me.Label23.Size = New System.Drawing.Size(48, 15)
        Me.Label23.TabIndex = 372
        Me.Label23.Text = Localization.StringTable.GetString5860()
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(430, 12)
        Me.Label19.Name = Localization.StringTable.GetString5857()
        Me.Label19.Size = New System.Drawing.Size(65, 15)
        Me.Label19.TabIndex = 371
        Me.Label19.Text = Localization.StringTable.GetString5858()
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(271, 387)
        Me.Label30.Name = Localization.StringTable.LabelName30()
        Me.Label30.Size = New System.Drawing.Size(56, 15)
        Me.Label30.TabIndex = 368
        Me.Label30.Text = Localization.StringTable.GetString857()
        '
        'Snning_Ofm
        '
        Me.Snning_Ofm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Snning_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Snning_Ofm.FormattingEnabled = True
        Me.Snning_Ofm.Items.AddRange(New Object() {Localization.StringTable.GetString5074(), Localization.StringTable.GetString5981(), Localization.StringTable.GetString5076(), Localization.StringTable.GetString849()})
        Me.Snning_Ofm.Location = New System.Drawing.Point(330, 383)
        Me.Snning_Ofm.Name = Localization.StringTable.GetString5983()
        Me.Snning_Ofm.Size = New System.Drawing.Size(132, 23)
        Me.Snning_Ofm.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(271, 268)
        Me.Label4.Name = Localization.StringTable.LabelName4()
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 366
        Me.Label4.Text = Localization.StringTable.CachedText6108()
        '
        'TypOfCntr_Ofm
        '
        Me.TypOfCntr_Ofm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypOfCntr_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypOfCntr_Ofm.FormattingEnabled = True
        Me.TypOfCntr_Ofm.Items.AddRange(New Object() {Localization.StringTable.CachedText6360(), Localization.StringTable.CachedText6361()})
        Me.TypOfCntr_Ofm.Location = New System.Drawing.Point(330, 264)
        Me.TypOfCntr_Ofm.Name = Localization.StringTable.StringAt6362()
        Me.TypOfCntr_Ofm.Size = New System.Drawing.Size(102, 23)
        Me.TypOfCntr_Ofm.TabIndex = 10
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel34.Controls.Add(Me.LclrncsLoc_Ofm)
        Me.Panel34.Controls.Add(Me.LclrncsChk_Ofm)
        Me.Panel34.Controls.Add(Me.Label36)
        Me.Panel34.Controls.Add(Me.LclrncsLocHlp)
        Me.Panel34.Controls.Add(Me.Label11)
        Me.Panel34.Controls.Add(Me.Cntnr20_Ofm)
        Me.Panel34.Controls.Add(Me.IsoTnkChk_Ofm)
        Me.Panel34.Controls.Add(Me.Label38)
        Me.Panel34.Controls.Add(Me.CrncSlctn_Ofm)
        Me.Panel34.Controls.Add(Me.UnCntnr_Ofm)
        Me.Panel34.Location = New System.Drawing.Point(44, 149)
        Me.Panel34.Name = Localization.StringTable.GetText3493()
        Me.Panel34.Size = New System.Drawing.Size(624, 85)
        Me.Panel34.TabIndex = 7
        Me.Panel34.TabStop = True
        '
        'LclrncsLoc_Ofm
        '
        Me.LclrncsLoc_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LclrncsLoc_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.LclrncsLoc_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.LclrncsLoc_Ofm.AllowHelp = False
        Me.LclrncsLoc_Ofm.AllowsNegative = False
        Me.LclrncsLoc_Ofm.AllowsSpaces = True
        Me.LclrncsLoc_Ofm.AllowType = False
        Me.LclrncsLoc_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.LclrncsLoc_Ofm.CharCase = True
        Me.LclrncsLoc_Ofm.conStr = Nothing
        Me.LclrncsLoc_Ofm.DecimalsPlaces = CType(0, Short)
        Me.LclrncsLoc_Ofm.EnableHelpButton = False
        Me.LclrncsLoc_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LclrncsLoc_Ofm.ForeColor = System.Drawing.Color.Black
        Me.LclrncsLoc_Ofm.HasParentCntrl = True
        Me.LclrncsLoc_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.LclrncsLoc_Ofm.HelpImage = Nothing
        Me.LclrncsLoc_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.LclrncsLoc_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.LclrncsLoc_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.LclrncsLoc_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.LclrncsLoc_Ofm.Location = New System.Drawing.Point(95, 31)
        Me.LclrncsLoc_Ofm.MaxLength = 100
        Me.LclrncsLoc_Ofm.MaxValue = 999999999999999.0R
        Me.LclrncsLoc_Ofm.MinValue = 0R
        Me.LclrncsLoc_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WithSpaces
        Me.LclrncsLoc_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.LclrncsLoc_Ofm.Name = Localization.StringTable.StringAt19988()
        Me.LclrncsLoc_Ofm.OpenHelpUp = False
        Me.LclrncsLoc_Ofm.PinCode = False
        Me.LclrncsLoc_Ofm.Size = New System.Drawing.Size(471, 21)
        Me.LclrncsLoc_Ofm.TabIndex = 4
        Me.LclrncsLoc_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.LclrncsLoc_Ofm.Visible = False
        '
        'LclrncsChk_Ofm
        '
        Me.LclrncsChk_Ofm.AutoSize = True
        Me.LclrncsChk_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LclrncsChk_Ofm.Location = New System.Drawing.Point(171, 8)
        Me.LclrncsChk_Ofm.Name = Localization.StringTable.StringAt19989()
        Me.LclrncsChk_Ofm.Size = New System.Drawing.Size(77, 19)
        Me.LclrncsChk_Ofm.TabIndex = 3
        Me.LclrncsChk_Ofm.Text = Localization.StringTable.GetText3499()
        Me.LclrncsChk_Ofm.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(14, 34)
        Me.Label36.Name = Localization.StringTable.LabelName36()
        Me.Label36.Size = New System.Drawing.Size(70, 15)
        Me.Label36.TabIndex = 21
        Me.Label36.Text = Localization.StringTable.Text6943()
        '
        'LclrncsLocHlp
        '
        Me.LclrncsLocHlp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.LclrncsLocHlp.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.LclrncsLocHlp.ActiveForeColor = System.Drawing.Color.Black
        Me.LclrncsLocHlp.AllowHelp = False
        Me.LclrncsLocHlp.AllowsNegative = False
        Me.LclrncsLocHlp.AllowsSpaces = True
        Me.LclrncsLocHlp.AllowType = False
        Me.LclrncsLocHlp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.LclrncsLocHlp.BackColor = System.Drawing.Color.White
        Me.LclrncsLocHlp.BlankRowAdd = False
        Me.LclrncsLocHlp.CharCase = True
        Me.LclrncsLocHlp.ChkAll = Nothing
        Me.LclrncsLocHlp.conStr = Nothing
        Me.LclrncsLocHlp.DbCondition = Localization.StringTable.DefaultText()
        Me.LclrncsLocHlp.DbFieldNames = New String() {Localization.StringTable.FieldName6(), Localization.StringTable.FieldName7(), Localization.StringTable.FieldName8(), Localization.StringTable.GetString4094(), Localization.StringTable.GetStringSlot2474(), Localization.StringTable.FieldName9(), Localization.StringTable.FieldName4(), Localization.StringTable.FieldName10(), Localization.StringTable.FieldName5()}
        Me.LclrncsLocHlp.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.LclrncsLocHlp.DbGridHeadText = New String() {Localization.StringTable.GetStringSlot2440(), Localization.StringTable.LookupString17100(), Localization.StringTable.HeadText4(), Localization.StringTable.StringAt7214(), Localization.StringTable.StringEntry11057(), Localization.StringTable.StringAt6590(), Localization.StringTable.HeadText4(), Localization.StringTable.StringAt6593(), Localization.StringTable.HeadText5()}
        Me.LclrncsLocHlp.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.LclrncsLocHlp.DbSourceFile = Localization.StringTable.LookupSourceFile()
        Me.LclrncsLocHlp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.EnumSrc
        Me.LclrncsLocHlp.DbTableName = Localization.StringTable.LookupTableName()
        Me.LclrncsLocHlp.DecimalsPlaces = CType(0, Short)
        Me.LclrncsLocHlp.EnableHelpButton = False
        Me.LclrncsLocHlp.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LclrncsLocHlp.ForeColor = System.Drawing.Color.Black
        Me.LclrncsLocHlp.GrdHlp = Nothing
        Me.LclrncsLocHlp.GridAllowSorted = True
        Me.LclrncsLocHlp.HasParentCntrl = True
        Me.LclrncsLocHlp.HelpFieldName = Localization.StringTable.DefaultText()
        Me.LclrncsLocHlp.HelpImage = Nothing
        Me.LclrncsLocHlp.HelpKeyField = Localization.StringTable.DefaultText()
        Me.LclrncsLocHlp.InActiveBackColor = System.Drawing.Color.White
        Me.LclrncsLocHlp.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.LclrncsLocHlp.InActiveForeColor = System.Drawing.Color.Black
        Me.LclrncsLocHlp.Location = New System.Drawing.Point(95, 31)
        Me.LclrncsLocHlp.MaxLength = 100
        Me.LclrncsLocHlp.MaxValue = 999999999999999.0R
        Me.LclrncsLocHlp.MinValue = 0R
        Me.LclrncsLocHlp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WithSpaces
        Me.LclrncsLocHlp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.LclrncsLocHlp.Name = Localization.StringTable.HelpBoxName()
        Me.LclrncsLocHlp.OpenHelpUp = False
        Me.LclrncsLocHlp.PinCode = False
        Me.LclrncsLocHlp.ReadOnly = True
        Me.LclrncsLocHlp.Size = New System.Drawing.Size(515, 21)
        Me.LclrncsLocHlp.TabIndex = 4
        Me.LclrncsLocHlp.TableName = Localization.StringTable.DefaultText()
        Me.LclrncsLocHlp.TxtSearch = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 59)
        Me.Label11.Name = Localization.StringTable.CachedText6276()
        Me.Label11.Size = New System.Drawing.Size(51, 15)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = Localization.StringTable.CachedText6067()
        '
        'Cntnr20_Ofm
        '
        Me.Cntnr20_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Cntnr20_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Cntnr20_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.Cntnr20_Ofm.AllowHelp = False
        Me.Cntnr20_Ofm.AllowsNegative = False
        Me.Cntnr20_Ofm.AllowsSpaces = True
        Me.Cntnr20_Ofm.AllowType = False
        Me.Cntnr20_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Cntnr20_Ofm.BackColor = System.Drawing.Color.White
        Me.Cntnr20_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Cntnr20_Ofm.CharCase = False
        Me.Cntnr20_Ofm.conStr = Nothing
        Me.Cntnr20_Ofm.DecimalsPlaces = CType(3, Short)
        Me.Cntnr20_Ofm.EnableHelpButton = False
        Me.Cntnr20_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cntnr20_Ofm.ForeColor = System.Drawing.Color.Black
        Me.Cntnr20_Ofm.HasParentCntrl = True
        Me.Cntnr20_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.Cntnr20_Ofm.HelpImage = Nothing
        Me.Cntnr20_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.Cntnr20_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.Cntnr20_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Cntnr20_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.Cntnr20_Ofm.Location = New System.Drawing.Point(95, 56)
        Me.Cntnr20_Ofm.MaxValue = 999999999999999.0R
        Me.Cntnr20_Ofm.MinValue = 0R
        Me.Cntnr20_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.Cntnr20_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Cntnr20_Ofm.Name = Localization.StringTable.CachedText6277()
        Me.Cntnr20_Ofm.OpenHelpUp = False
        Me.Cntnr20_Ofm.PinCode = False
        Me.Cntnr20_Ofm.Size = New System.Drawing.Size(102, 21)
        Me.Cntnr20_Ofm.TabIndex = 5
        Me.Cntnr20_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.Cntnr20_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.Cntnr20_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IsoTnkChk_Ofm
        '
        Me.IsoTnkChk_Ofm.AutoSize = True
        Me.IsoTnkChk_Ofm.Checked = True
        Me.IsoTnkChk_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsoTnkChk_Ofm.Location = New System.Drawing.Point(14, 8)
        Me.IsoTnkChk_Ofm.Name = Localization.StringTable.StringAt6621()
        Me.IsoTnkChk_Ofm.Size = New System.Drawing.Size(62, 19)
        Me.IsoTnkChk_Ofm.TabIndex = 1
        Me.IsoTnkChk_Ofm.TabStop = True
        Me.IsoTnkChk_Ofm.Text = Localization.StringTable.GetStringSlot2440()
        Me.IsoTnkChk_Ofm.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(208, 59)
        Me.Label38.Name = Localization.StringTable.CachedString15130()
        Me.Label38.Size = New System.Drawing.Size(33, 15)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = Localization.StringTable.CachedText6073()
        '
        'CrncSlctn_Ofm
        '
        Me.CrncSlctn_Ofm.AutoSize = True
        Me.CrncSlctn_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrncSlctn_Ofm.Location = New System.Drawing.Point(90, 8)
        Me.CrncSlctn_Ofm.Name = Localization.StringTable.StringAt19946()
        Me.CrncSlctn_Ofm.Size = New System.Drawing.Size(72, 19)
        Me.CrncSlctn_Ofm.TabIndex = 2
        Me.CrncSlctn_Ofm.Text = Localization.StringTable.StringAt19947()
        Me.CrncSlctn_Ofm.UseVisualStyleBackColor = True
        '
        'UnCntnr_Ofm
        '
        Me.UnCntnr_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.UnCntnr_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.UnCntnr_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.UnCntnr_Ofm.AllowHelp = False
        Me.UnCntnr_Ofm.AllowsNegative = False
        Me.UnCntnr_Ofm.AllowsSpaces = True
        Me.UnCntnr_Ofm.AllowType = False
        Me.UnCntnr_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.UnCntnr_Ofm.BackColor = System.Drawing.Color.White
        Me.UnCntnr_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UnCntnr_Ofm.CharCase = False
        Me.UnCntnr_Ofm.conStr = Nothing
        Me.UnCntnr_Ofm.DecimalsPlaces = CType(2, Short)
        Me.UnCntnr_Ofm.EnableHelpButton = False
        Me.UnCntnr_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnCntnr_Ofm.ForeColor = System.Drawing.Color.Black
        Me.UnCntnr_Ofm.HasParentCntrl = True
        Me.UnCntnr_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.UnCntnr_Ofm.HelpImage = Nothing
        Me.UnCntnr_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.UnCntnr_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.UnCntnr_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.UnCntnr_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.UnCntnr_Ofm.Location = New System.Drawing.Point(246, 56)
        Me.UnCntnr_Ofm.MaxValue = 999999999999999.0R
        Me.UnCntnr_Ofm.MinValue = 0R
        Me.UnCntnr_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.UnCntnr_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.UnCntnr_Ofm.Name = Localization.StringTable.UnitBoxName()
        Me.UnCntnr_Ofm.OpenHelpUp = False
        Me.UnCntnr_Ofm.PinCode = False
        Me.UnCntnr_Ofm.Size = New System.Drawing.Size(102, 21)
        Me.UnCntnr_Ofm.TabIndex = 6
        Me.UnCntnr_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.UnCntnr_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.UnCntnr_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(45, 241)
        Me.Label13.Name = Localization.StringTable.CachedString9795()
        Me.Label13.Size = New System.Drawing.Size(60, 15)
        Me.Label13.TabIndex = 362
        Me.Label13.Text = Localization.StringTable.GetText3566()
        '
        'Loose_Ofm
        '
        Me.Loose_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Loose_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Loose_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.Loose_Ofm.AllowHelp = False
        Me.Loose_Ofm.AllowsNegative = False
        Me.Loose_Ofm.AllowsSpaces = True
        Me.Loose_Ofm.AllowType = False
        Me.Loose_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Loose_Ofm.BackColor = System.Drawing.Color.White
        Me.Loose_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Loose_Ofm.CharCase = False
        Me.Loose_Ofm.conStr = Nothing
        Me.Loose_Ofm.DecimalsPlaces = CType(2, Short)
        Me.Loose_Ofm.EnableHelpButton = False
        Me.Loose_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loose_Ofm.ForeColor = System.Drawing.Color.Black
        Me.Loose_Ofm.HasParentCntrl = True
        Me.Loose_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.Loose_Ofm.HelpImage = Nothing
        Me.Loose_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.Loose_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.Loose_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Loose_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.Loose_Ofm.Location = New System.Drawing.Point(155, 238)
        Me.Loose_Ofm.MaxLength = 5
        Me.Loose_Ofm.MaxValue = 999999999999999.0R
        Me.Loose_Ofm.MinValue = 0R
        Me.Loose_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.Loose_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Loose_Ofm.Name = Localization.StringTable.DecodedText3403()
        Me.Loose_Ofm.OpenHelpUp = False
        Me.Loose_Ofm.PinCode = False
        Me.Loose_Ofm.Size = New System.Drawing.Size(41, 21)
        Me.Loose_Ofm.TabIndex = 8
        Me.Loose_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.Loose_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.Loose_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(198, 241)
        Me.Label14.Name = Localization.StringTable.GetString5944()
        Me.Label14.Size = New System.Drawing.Size(18, 15)
        Me.Label14.TabIndex = 361
        Me.Label14.Text = Localization.StringTable.UnitText()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(366, 104)
        Me.Label15.Name = Localization.StringTable.LabelName15()
        Me.Label15.Size = New System.Drawing.Size(90, 15)
        Me.Label15.TabIndex = 345
        Me.Label15.Text = Localization.StringTable.GetString4675()
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(45, 104)
        Me.Label62.Name = Localization.StringTable.LabelName62()
        Me.Label62.Size = New System.Drawing.Size(53, 15)
        Me.Label62.TabIndex = 344
        Me.Label62.Text = Localization.StringTable.GetString973()
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.White
        Me.Label66.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Maroon
        Me.Label66.Location = New System.Drawing.Point(155, 101)
        Me.Label66.Name = Localization.StringTable.GetString5959()
        Me.Label66.Size = New System.Drawing.Size(204, 21)
        Me.Label66.TabIndex = 343
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(462, 101)
        Me.Label5.Name = Localization.StringTable.StringAt19990()
        Me.Label5.Size = New System.Drawing.Size(176, 21)
        Me.Label5.TabIndex = 342
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CntrTkd_Ofm
        '
        Me.CntrTkd_Ofm.AutoSize = True
        Me.CntrTkd_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CntrTkd_Ofm.Location = New System.Drawing.Point(45, 364)
        Me.CntrTkd_Ofm.Name = Localization.StringTable.CntrTkdName()
        Me.CntrTkd_Ofm.Size = New System.Drawing.Size(37, 15)
        Me.CntrTkd_Ofm.TabIndex = 332
        Me.CntrTkd_Ofm.Text = Localization.StringTable.GetString5843()
        '
        'Shd_Ofm
        '
        Me.Shd_Ofm.AutoSize = True
        Me.Shd_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shd_Ofm.Location = New System.Drawing.Point(45, 54)
        Me.Shd_Ofm.Name = Localization.StringTable.GetString5949()
        Me.Shd_Ofm.Size = New System.Drawing.Size(72, 15)
        Me.Shd_Ofm.TabIndex = 116
        Me.Shd_Ofm.Text = Localization.StringTable.GetString951()
        '
        'SLRYrRefappr_Ofm
        '
        Me.SLRYrRefappr_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SLRYrRefappr_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SLRYrRefappr_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.SLRYrRefappr_Ofm.AllowHelp = False
        Me.SLRYrRefappr_Ofm.AllowsNegative = False
        Me.SLRYrRefappr_Ofm.AllowsSpaces = True
        Me.SLRYrRefappr_Ofm.AllowType = False
        Me.SLRYrRefappr_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SLRYrRefappr_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SLRYrRefappr_Ofm.CharCase = False
        Me.SLRYrRefappr_Ofm.conStr = Nothing
        Me.SLRYrRefappr_Ofm.DecimalsPlaces = CType(2, Short)
        Me.SLRYrRefappr_Ofm.EnableHelpButton = False
        Me.SLRYrRefappr_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLRYrRefappr_Ofm.ForeColor = System.Drawing.Color.Black
        Me.SLRYrRefappr_Ofm.HasParentCntrl = True
        Me.SLRYrRefappr_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.SLRYrRefappr_Ofm.HelpImage = Nothing
        Me.SLRYrRefappr_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.SLRYrRefappr_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.SLRYrRefappr_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SLRYrRefappr_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.SLRYrRefappr_Ofm.Location = New System.Drawing.Point(155, 288)
        Me.SLRYrRefappr_Ofm.MaxValue = 999999999999999.0R
        Me.SLRYrRefappr_Ofm.MinValue = 0R
        Me.SLRYrRefappr_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.SLRYrRefappr_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.SLRYrRefappr_Ofm.Name = Localization.StringTable.GetString5936()
        Me.SLRYrRefappr_Ofm.OpenHelpUp = False
        Me.SLRYrRefappr_Ofm.PinCode = False
        Me.SLRYrRefappr_Ofm.Size = New System.Drawing.Size(103, 22)
        Me.SLRYrRefappr_Ofm.TabIndex = 11
        Me.SLRYrRefappr_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.SLRYrRefappr_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.SLRYrRefappr_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShdTyp_Ofm
        '
        Me.ShdTyp_Ofm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ShdTyp_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShdTyp_Ofm.FormattingEnabled = True
        Me.ShdTyp_Ofm.Items.AddRange(New Object() {Localization.StringTable.CachedString552(), Localization.StringTable.CachedString553()})
        Me.ShdTyp_Ofm.Location = New System.Drawing.Point(155, 50)
        Me.ShdTyp_Ofm.Name = Localization.StringTable.CachedString554()
        Me.ShdTyp_Ofm.Size = New System.Drawing.Size(108, 23)
        Me.ShdTyp_Ofm.TabIndex = 3
        '
        'Nme_Ofm
        '
        Me.Nme_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Nme_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Nme_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.Nme_Ofm.AllowHelp = False
        Me.Nme_Ofm.AllowsNegative = False
        Me.Nme_Ofm.AllowsSpaces = True
        Me.Nme_Ofm.AllowType = False
        Me.Nme_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Nme_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Nme_Ofm.CharCase = False
        Me.Nme_Ofm.conStr = Nothing
        Me.Nme_Ofm.DecimalsPlaces = CType(2, Short)
        Me.Nme_Ofm.EnableHelpButton = False
        Me.Nme_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nme_Ofm.ForeColor = System.Drawing.Color.Black
        Me.Nme_Ofm.HasParentCntrl = True
        Me.Nme_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.Nme_Ofm.HelpImage = Nothing
        Me.Nme_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.Nme_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.Nme_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Nme_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.Nme_Ofm.Location = New System.Drawing.Point(155, 312)
        Me.Nme_Ofm.MaxValue = 999999999999999.0R
        Me.Nme_Ofm.MinValue = 0R
        Me.Nme_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.Nme_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Nme_Ofm.Name = Localization.StringTable.GetString5937()
        Me.Nme_Ofm.OpenHelpUp = False
        Me.Nme_Ofm.PinCode = False
        Me.Nme_Ofm.Size = New System.Drawing.Size(103, 22)
        Me.Nme_Ofm.TabIndex = 12
        Me.Nme_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.Nme_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.Nme_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(45, 343)
        Me.Label7.Name = Localization.StringTable.GetString835()
        Me.Label7.Size = New System.Drawing.Size(34, 15)
        Me.Label7.TabIndex = 328
        Me.Label7.Text = Localization.StringTable.CaptionText1()
        '
        'SLROprtnlRmrks_Ofm
        '
        Me.SLROprtnlRmrks_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SLROprtnlRmrks_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SLROprtnlRmrks_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.SLROprtnlRmrks_Ofm.AllowHelp = False
        Me.SLROprtnlRmrks_Ofm.AllowsNegative = False
        Me.SLROprtnlRmrks_Ofm.AllowsSpaces = True
        Me.SLROprtnlRmrks_Ofm.AllowType = False
        Me.SLROprtnlRmrks_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SLROprtnlRmrks_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SLROprtnlRmrks_Ofm.CharCase = False
        Me.SLROprtnlRmrks_Ofm.conStr = Nothing
        Me.SLROprtnlRmrks_Ofm.DecimalsPlaces = CType(2, Short)
        Me.SLROprtnlRmrks_Ofm.EnableHelpButton = False
        Me.SLROprtnlRmrks_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLROprtnlRmrks_Ofm.ForeColor = System.Drawing.Color.Black
        Me.SLROprtnlRmrks_Ofm.HasParentCntrl = True
        Me.SLROprtnlRmrks_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.SLROprtnlRmrks_Ofm.HelpImage = Nothing
        Me.SLROprtnlRmrks_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.SLROprtnlRmrks_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.SLROprtnlRmrks_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.SLROprtnlRmrks_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.SLROprtnlRmrks_Ofm.Location = New System.Drawing.Point(155, 336)
        Me.SLROprtnlRmrks_Ofm.MaxValue = 999999999999999.0R
        Me.SLROprtnlRmrks_Ofm.MinValue = 0R
        Me.SLROprtnlRmrks_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.SLROprtnlRmrks_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.SLROprtnlRmrks_Ofm.Name = Localization.StringTable.GetString5935()
        Me.SLROprtnlRmrks_Ofm.OpenHelpUp = False
        Me.SLROprtnlRmrks_Ofm.PinCode = False
        Me.SLROprtnlRmrks_Ofm.Size = New System.Drawing.Size(103, 22)
        Me.SLROprtnlRmrks_Ofm.TabIndex = 13
        Me.SLROprtnlRmrks_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.SLROprtnlRmrks_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.SLROprtnlRmrks_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(45, 316)
        Me.Label31.Name = Localization.StringTable.GetString860()
        Me.Label31.Size = New System.Drawing.Size(39, 15)
        Me.Label31.TabIndex = 327
        Me.Label31.Text = Localization.StringTable.CaptionText2()
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(45, 292)
        Me.Label37.Name = Localization.StringTable.GetString862()
        Me.Label37.Size = New System.Drawing.Size(40, 15)
        Me.Label37.TabIndex = 326
        Me.Label37.Text = Localization.StringTable.CaptionText3()
        '
        'GoOds_BtnSbmt
        '
        Me.GoOds_BtnSbmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GoOds_BtnSbmt.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.GoOds_BtnSbmt.FlatAppearance.BorderSize = 2
        Me.GoOds_BtnSbmt.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnSbmt.ForeColor = System.Drawing.Color.Maroon
        Me.GoOds_BtnSbmt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GoOds_BtnSbmt.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.GoOds_BtnSbmt.Location = New System.Drawing.Point(684, 411)
        Me.GoOds_BtnSbmt.Margin = New System.Windows.Forms.Padding(0)
        Me.GoOds_BtnSbmt.Name = Localization.StringTable.CachedString631()
        Me.GoOds_BtnSbmt.Size = New System.Drawing.Size(87, 45)
        Me.GoOds_BtnSbmt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SaveImage
        Me.GoOds_BtnSbmt.TabIndex = 34
        Me.GoOds_BtnSbmt.Text = Localization.StringTable.LazyString2055()
        Me.GoOds_BtnSbmt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GoOds_BtnSbmt.UseVisualStyleBackColor = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(45, 31)
        Me.Label81.Name = Localization.StringTable.GetString5865()
        Me.Label81.Size = New System.Drawing.Size(90, 15)
        Me.Label81.TabIndex = 6
        Me.Label81.Text = Localization.StringTable.StringAt19991()
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(45, 387)
        Me.Label82.Name = Localization.StringTable.CachedString620()
        Me.Label82.Size = New System.Drawing.Size(66, 15)
        Me.Label82.TabIndex = 10
        Me.Label82.Text = Localization.StringTable.GetText3527()
        '
        'UOM_Ofm
        '
        Me.UOM_Ofm.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UOM_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.UOM_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.UOM_Ofm.AllowHelp = False
        Me.UOM_Ofm.AllowsNegative = False
        Me.UOM_Ofm.AllowsSpaces = True
        Me.UOM_Ofm.AllowType = False
        Me.UOM_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.UOM_Ofm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UOM_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UOM_Ofm.CharCase = False
        Me.UOM_Ofm.conStr = Nothing
        Me.UOM_Ofm.DecimalsPlaces = CType(2, Short)
        Me.UOM_Ofm.Enabled = False
        Me.UOM_Ofm.EnableHelpButton = False
        Me.UOM_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UOM_Ofm.ForeColor = System.Drawing.Color.Black
        Me.UOM_Ofm.HasParentCntrl = True
        Me.UOM_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.UOM_Ofm.HelpImage = Nothing
        Me.UOM_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.UOM_Ofm.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UOM_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.UOM_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.UOM_Ofm.Location = New System.Drawing.Point(155, 383)
        Me.UOM_Ofm.MaxValue = 999999999999999.0R
        Me.UOM_Ofm.MinValue = 0R
        Me.UOM_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.UOM_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.UOM_Ofm.Name = Localization.StringTable.StringAt19992()
        Me.UOM_Ofm.OpenHelpUp = False
        Me.UOM_Ofm.PinCode = False
        Me.UOM_Ofm.Size = New System.Drawing.Size(103, 22)
        Me.UOM_Ofm.TabIndex = 15
        Me.UOM_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.UOM_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.UOM_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RefNo_Ofm
        '
        Me.RefNo_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.RefNo_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.RefNo_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.RefNo_Ofm.AllowHelp = False
        Me.RefNo_Ofm.AllowsNegative = False
        Me.RefNo_Ofm.AllowsSpaces = True
        Me.RefNo_Ofm.AllowType = False
        Me.RefNo_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.RefNo_Ofm.CharCase = True
        Me.RefNo_Ofm.conStr = Nothing
        Me.RefNo_Ofm.DecimalsPlaces = CType(0, Short)
        Me.RefNo_Ofm.EnableHelpButton = False
        Me.RefNo_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefNo_Ofm.ForeColor = System.Drawing.Color.Black
        Me.RefNo_Ofm.HasParentCntrl = True
        Me.RefNo_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.RefNo_Ofm.HelpImage = Nothing
        Me.RefNo_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.RefNo_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.RefNo_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.RefNo_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.RefNo_Ofm.Location = New System.Drawing.Point(155, 27)
        Me.RefNo_Ofm.MaxValue = 999999999999999.0R
        Me.RefNo_Ofm.MinValue = 0R
        Me.RefNo_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WithSpaces
        Me.RefNo_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.RefNo_Ofm.Name = Localization.StringTable.StringAt19993()
        Me.RefNo_Ofm.OpenHelpUp = False
        Me.RefNo_Ofm.PinCode = False
        Me.RefNo_Ofm.Size = New System.Drawing.Size(108, 21)
        Me.RefNo_Ofm.TabIndex = 2
        Me.RefNo_Ofm.TableName = Localization.StringTable.DefaultText()
        '
        'lblPaneltextbox
        '
        Me.lblPaneltextbox.ActiveBackColor = System.Drawing.Color.Yellow
        Me.lblPaneltextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.lblPaneltextbox.ActiveForeColor = System.Drawing.Color.Red
        Me.lblPaneltextbox.AllowBlank = True
        Me.lblPaneltextbox.CalOnUp = False
        Me.lblPaneltextbox.calVisible = True
        Me.lblPaneltextbox.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaneltextbox.ForeColor = System.Drawing.Color.Black
        Me.lblPaneltextbox.InActiveBackColor = System.Drawing.Color.White
        Me.lblPaneltextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.lblPaneltextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.lblPaneltextbox.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.lblPaneltextbox.Location = New System.Drawing.Point(155, 4)
        Me.lblPaneltextbox.Mask = Localization.StringTable.DateMask()
        Me.lblPaneltextbox.MaxDate = New Date(CType(0, Long))
        Me.lblPaneltextbox.MinDate = New Date(CType(0, Long))
        Me.lblPaneltextbox.Name = Localization.StringTable.GetString5952()
        Me.lblPaneltextbox.ShowCalButton = True
        Me.lblPaneltextbox.Size = New System.Drawing.Size(69, 21)
        Me.lblPaneltextbox.TabIndex = 1
        Me.lblPaneltextbox.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.lblPaneltextbox.ToolTipText = Localization.StringTable.DateToolTip()
        Me.lblPaneltextbox.ValidatingType = GetType(Date)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(45, 7)
        Me.Label12.Name = Localization.StringTable.CachedString615()
        Me.Label12.Size = New System.Drawing.Size(93, 15)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = Localization.StringTable.GetText15719()
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(45, 79)
        Me.Label44.Name = Localization.StringTable.CachedString618()
        Me.Label44.Size = New System.Drawing.Size(34, 15)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = Localization.StringTable.LazyString2009()
        '
        'Qty_Ofm
        '
        Me.Qty_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Qty_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Qty_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.Qty_Ofm.AllowHelp = False
        Me.Qty_Ofm.AllowsNegative = False
        Me.Qty_Ofm.AllowsSpaces = True
        Me.Qty_Ofm.AllowType = False
        Me.Qty_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Qty_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Qty_Ofm.CharCase = False
        Me.Qty_Ofm.conStr = Nothing
        Me.Qty_Ofm.DecimalsPlaces = CType(2, Short)
        Me.Qty_Ofm.EnableHelpButton = False
        Me.Qty_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty_Ofm.ForeColor = System.Drawing.Color.Black
        Me.Qty_Ofm.HasParentCntrl = True
        Me.Qty_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.Qty_Ofm.HelpImage = Nothing
        Me.Qty_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.Qty_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.Qty_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Qty_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.Qty_Ofm.Location = New System.Drawing.Point(155, 264)
        Me.Qty_Ofm.MaxValue = 999999999999999.0R
        Me.Qty_Ofm.MinValue = 0R
        Me.Qty_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.Qty_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Qty_Ofm.Name = Localization.StringTable.CachedString621()
        Me.Qty_Ofm.OpenHelpUp = False
        Me.Qty_Ofm.PinCode = False
        Me.Qty_Ofm.Size = New System.Drawing.Size(103, 22)
        Me.Qty_Ofm.TabIndex = 9
        Me.Qty_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.Qty_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.Qty_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(45, 268)
        Me.Label17.Name = Localization.StringTable.GetString5872()
        Me.Label17.Size = New System.Drawing.Size(86, 15)
        Me.Label17.TabIndex = 114
        Me.Label17.Text = Localization.StringTable.StringAt19994()
        '
        'Rqrmnt_Ofm
        '
        Me.Rqrmnt_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Rqrmnt_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Rqrmnt_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.Rqrmnt_Ofm.AllowHelp = False
        Me.Rqrmnt_Ofm.AllowsNegative = False
        Me.Rqrmnt_Ofm.AllowsSpaces = True
        Me.Rqrmnt_Ofm.AllowType = False
        Me.Rqrmnt_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Rqrmnt_Ofm.BackColor = System.Drawing.Color.White
        Me.Rqrmnt_Ofm.BlankRowAdd = False
        Me.Rqrmnt_Ofm.CharCase = True
        Me.Rqrmnt_Ofm.ChkAll = Nothing
        Me.Rqrmnt_Ofm.conStr = Nothing
        Me.Rqrmnt_Ofm.DbCondition = Localization.StringTable.DefaultText()
        Me.Rqrmnt_Ofm.DbFieldNames = New String() {Localization.StringTable.FieldName1(), Localization.StringTable.FieldName2(), Localization.StringTable.GetString972(), Localization.StringTable.FieldName3(), Localization.StringTable.FieldName4(), Localization.StringTable.FieldName5()}
        Me.Rqrmnt_Ofm.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.Rqrmnt_Ofm.DbGridHeadText = New String() {Localization.StringTable.HeadText1(), Localization.StringTable.HeadText2(), Localization.StringTable.GetString973(), Localization.StringTable.HeadText3(), Localization.StringTable.HeadText4(), Localization.StringTable.HeadText5()}
        Me.Rqrmnt_Ofm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.Rqrmnt_Ofm.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.Rqrmnt_Ofm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.TableSrc
        Me.Rqrmnt_Ofm.DbTableName = Localization.StringTable.HelpTableName()
        Me.Rqrmnt_Ofm.DecimalsPlaces = CType(0, Short)
        Me.Rqrmnt_Ofm.EnableHelpButton = False
        Me.Rqrmnt_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rqrmnt_Ofm.ForeColor = System.Drawing.Color.Black
        Me.Rqrmnt_Ofm.GrdHlp = Nothing
        Me.Rqrmnt_Ofm.GridAllowSorted = True
        Me.Rqrmnt_Ofm.HasParentCntrl = True
        Me.Rqrmnt_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.Rqrmnt_Ofm.HelpImage = Nothing
        Me.Rqrmnt_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.Rqrmnt_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.Rqrmnt_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Rqrmnt_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.Rqrmnt_Ofm.Location = New System.Drawing.Point(155, 76)
        Me.Rqrmnt_Ofm.MaxValue = 999999999999999.0R
        Me.Rqrmnt_Ofm.MinValue = 0R
        Me.Rqrmnt_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WithSpaces
        Me.Rqrmnt_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Rqrmnt_Ofm.Name = Localization.StringTable.GetString5896()
        Me.Rqrmnt_Ofm.OpenHelpUp = False
        Me.Rqrmnt_Ofm.PinCode = False
        Me.Rqrmnt_Ofm.ReadOnly = True
        Me.Rqrmnt_Ofm.Size = New System.Drawing.Size(483, 21)
        Me.Rqrmnt_Ofm.TabIndex = 4
        Me.Rqrmnt_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.Rqrmnt_Ofm.TxtSearch = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(45, 407)
        Me.Label2.Name = Localization.StringTable.CachedString622()
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = Localization.StringTable.CaptionText4()
        '
        'Additvs_Ofm
        '
        Me.Additvs_Ofm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Additvs_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Additvs_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.Additvs_Ofm.AllowHelp = False
        Me.Additvs_Ofm.AllowsNegative = False
        Me.Additvs_Ofm.AllowsSpaces = True
        Me.Additvs_Ofm.AllowType = False
        Me.Additvs_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Additvs_Ofm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Additvs_Ofm.CharCase = False
        Me.Additvs_Ofm.conStr = Nothing
        Me.Additvs_Ofm.DecimalsPlaces = CType(2, Short)
        Me.Additvs_Ofm.EnableHelpButton = False
        Me.Additvs_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Additvs_Ofm.ForeColor = System.Drawing.Color.Black
        Me.Additvs_Ofm.HasParentCntrl = True
        Me.Additvs_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.Additvs_Ofm.HelpImage = Nothing
        Me.Additvs_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.Additvs_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.Additvs_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Additvs_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.Additvs_Ofm.Location = New System.Drawing.Point(155, 360)
        Me.Additvs_Ofm.MaxValue = 999999999999999.0R
        Me.Additvs_Ofm.MinValue = 0R
        Me.Additvs_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AzWSpc
        Me.Additvs_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Additvs_Ofm.Name = Localization.StringTable.GetString5916()
        Me.Additvs_Ofm.OpenHelpUp = False
        Me.Additvs_Ofm.PinCode = False
        Me.Additvs_Ofm.Size = New System.Drawing.Size(103, 22)
        Me.Additvs_Ofm.TabIndex = 14
        Me.Additvs_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.Additvs_Ofm.Text = Localization.StringTable.NumberDefaultText()
        Me.Additvs_Ofm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Rmrks_Ofm
        '
        Me.Rmrks_Ofm.ActiveBackColor = System.Drawing.Color.White
        Me.Rmrks_Ofm.ActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Rmrks_Ofm.ActiveForeColor = System.Drawing.Color.Black
        Me.Rmrks_Ofm.AllowHelp = False
        Me.Rmrks_Ofm.AllowsNegative = False
        Me.Rmrks_Ofm.AllowsSpaces = True
        Me.Rmrks_Ofm.AllowType = False
        Me.Rmrks_Ofm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Rmrks_Ofm.BackColor = System.Drawing.Color.White
        Me.Rmrks_Ofm.CharCase = True
        Me.Rmrks_Ofm.conStr = Nothing
        Me.Rmrks_Ofm.DecimalsPlaces = CType(0, Short)
        Me.Rmrks_Ofm.EnableHelpButton = False
        Me.Rmrks_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rmrks_Ofm.ForeColor = System.Drawing.Color.Black
        Me.Rmrks_Ofm.HasParentCntrl = True
        Me.Rmrks_Ofm.HelpFieldName = Localization.StringTable.DefaultText()
        Me.Rmrks_Ofm.HelpImage = Nothing
        Me.Rmrks_Ofm.HelpKeyField = Localization.StringTable.DefaultText()
        Me.Rmrks_Ofm.InActiveBackColor = System.Drawing.Color.White
        Me.Rmrks_Ofm.InActiveFont = New System.Drawing.Font(Localization.StringTable.EditFontName(), 9.0!)
        Me.Rmrks_Ofm.InActiveForeColor = System.Drawing.Color.Black
        Me.Rmrks_Ofm.Location = New System.Drawing.Point(155, 407)
        Me.Rmrks_Ofm.MaxValue = 999999999999999.0R
        Me.Rmrks_Ofm.MinValue = 0R
        Me.Rmrks_Ofm.Multiline = True
        Me.Rmrks_Ofm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.WithSpaces
        Me.Rmrks_Ofm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.Rmrks_Ofm.Name = Localization.StringTable.GetString5950()
        Me.Rmrks_Ofm.OpenHelpUp = False
        Me.Rmrks_Ofm.PinCode = False
        Me.Rmrks_Ofm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Rmrks_Ofm.Size = New System.Drawing.Size(483, 41)
        Me.Rmrks_Ofm.TabIndex = 17
        Me.Rmrks_Ofm.TableName = Localization.StringTable.DefaultText()
        Me.Rmrks_Ofm.TabStop = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(134, 364)
        Me.Label85.Name = Localization.StringTable.CachedString500()
        Me.Label85.Size = New System.Drawing.Size(18, 15)
        Me.Label85.TabIndex = 381
        Me.Label85.Text = Localization.StringTable.UnitText()
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(134, 340)
        Me.Label88.Name = Localization.StringTable.CachedString651()
        Me.Label88.Size = New System.Drawing.Size(18, 15)
        Me.Label88.TabIndex = 380
        Me.Label88.Text = Localization.StringTable.UnitText()
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(134, 316)
        Me.Label89.Name = Localization.StringTable.GetString909()
        Me.Label89.Size = New System.Drawing.Size(18, 15)
        Me.Label89.TabIndex = 379
        Me.Label89.Text = Localization.StringTable.UnitText()
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(134, 292)
        Me.Label90.Name = Localization.StringTable.GetString888()
        Me.Label90.Size = New System.Drawing.Size(18, 15)
        Me.Label90.TabIndex = 378
        Me.Label90.Text = Localization.StringTable.UnitText()
        '
        'DGrdLst
        '
        Me.DGrdLst.BackColor = System.Drawing.Color.Gainsboro
        Me.DGrdLst.BtnPrnt = Me.GoOds_BtnPrnt
        Me.DGrdLst.BtnQry = Me.GoOds_BtnQry
        Me.DGrdLst.Controls.Add(Me.Label40)
        Me.DGrdLst.Controls.Add(Me.Label39)
        Me.DGrdLst.Controls.Add(Me.ChkFlw_Ofm)
        Me.DGrdLst.Controls.Add(Me.GoOds_BtnHlp)
        Me.DGrdLst.Controls.Add(Me.Label49)
        Me.DGrdLst.Controls.Add(Me.Label21)
        Me.DGrdLst.Controls.Add(Me.Label20)
        Me.DGrdLst.Controls.Add(Me.Label22)
        Me.DGrdLst.Controls.Add(Me.Label24)
        Me.DGrdLst.Controls.Add(Me.Label26)
        Me.DGrdLst.Controls.Add(Me.Label27)
        Me.DGrdLst.Controls.Add(Me.Label84)
        Me.DGrdLst.Controls.Add(Me.Label29)
        Me.DGrdLst.Controls.Add(Me.Label42)
        Me.DGrdLst.Controls.Add(Me.Label43)
        Me.DGrdLst.Controls.Add(Me.Label45)
        Me.DGrdLst.Controls.Add(Me.GoOds_BtnSv)
        Me.DGrdLst.Controls.Add(Me.GoOdsPrty_Ofm)
        Me.DGrdLst.Controls.Add(Me.Label46)
        Me.DGrdLst.Controls.Add(Me.GoOds_BtnNwSlr)
        Me.DGrdLst.Controls.Add(Me.GoOds_BtnNwEnty)
        Me.DGrdLst.Controls.Add(Me.GoOds_BtnDel)
        Me.DGrdLst.Controls.Add(Me.GoOds_BtnQry)
        Me.DGrdLst.Controls.Add(Me.GoOds_BtnPrnt)
        Me.DGrdLst.Controls.Add(Me.myDGVwMain)
        Me.DGrdLst.Controls.Add(Me.ColFrst)
        Me.DGrdLst.DbFieldNames = Nothing
        Me.DGrdLst.DbPassword = Localization.StringTable.DefaultText()
        Me.DGrdLst.DbSourceFile = Localization.StringTable.GridSourceFile()
        Me.DGrdLst.DbSourceType = mySWTOOL.melraRel.DbSrcTy.TableSrc
        Me.DGrdLst.DbTableName = Localization.StringTable.ResourceString14291()
        Me.DGrdLst.DesignChngOn = False
        Me.DGrdLst.DGrdLst = Me.myDGVwMain
        Me.DGrdLst.Location = New System.Drawing.Point(0, 33)
        Me.DGrdLst.Name = Localization.StringTable.GetStringSlot2677()
        Me.DGrdLst.SetDbFldToQry = False
        Me.DGrdLst.Size = New System.Drawing.Size(800, 484)
        Me.DGrdLst.TabIndex = 105
        Me.DGrdLst.TxtSearch = Me.GoOdsPrty_Ofm
        '
        'GoOds_BtnPrnt
        '
        Me.GoOds_BtnPrnt.BackColor = System.Drawing.Color.White
        Me.GoOds_BtnPrnt.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnPrnt.Image = CType(resources.GetObject(Localization.StringTable.LazyString2061()), System.Drawing.Image)
        Me.GoOds_BtnPrnt.Location = New System.Drawing.Point(721, 399)
        Me.GoOds_BtnPrnt.Name = Localization.StringTable.CachedString690()
        Me.GoOds_BtnPrnt.Size = New System.Drawing.Size(75, 40)
        Me.GoOds_BtnPrnt.TabIndex = 7
        Me.GoOds_BtnPrnt.Text = Localization.StringTable.CachedString691()
        Me.GoOds_BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GoOds_BtnPrnt.UseVisualStyleBackColor = False
        '
        'GoOds_BtnQry
        '
        Me.GoOds_BtnQry.BackColor = System.Drawing.Color.White
        Me.GoOds_BtnQry.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnQry.Image = CType(resources.GetObject(Localization.StringTable.LazyString2062()), System.Drawing.Image)
        Me.GoOds_BtnQry.Location = New System.Drawing.Point(642, 399)
        Me.GoOds_BtnQry.Name = Localization.StringTable.CachedString692()
        Me.GoOds_BtnQry.Size = New System.Drawing.Size(75, 40)
        Me.GoOds_BtnQry.TabIndex = 6
        Me.GoOds_BtnQry.Text = Localization.StringTable.CachedString693()
        Me.GoOds_BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GoOds_BtnQry.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(152, 419)
        Me.Label40.Name = Localization.StringTable.StringAt6414()
        Me.Label40.Size = New System.Drawing.Size(43, 16)
        Me.Label40.TabIndex = 422
        Me.Label40.Text = Localization.StringTable.NumberDefaultText()
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Gainsboro
        Me.Label39.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(152, 402)
        Me.Label39.Name = Localization.StringTable.StringAt6415()
        Me.Label39.Size = New System.Drawing.Size(50, 15)
        Me.Label39.TabIndex = 421
        Me.Label39.Text = Localization.StringTable.GetString823()
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkFlw_Ofm
        '
        Me.ChkFlw_Ofm.AutoSize = True
        Me.ChkFlw_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFlw_Ofm.Location = New System.Drawing.Point(5, 422)
        Me.ChkFlw_Ofm.Name = Localization.StringTable.GetString833()
        Me.ChkFlw_Ofm.Size = New System.Drawing.Size(75, 19)
        Me.ChkFlw_Ofm.TabIndex = 278
        Me.ChkFlw_Ofm.Text = Localization.StringTable.GetString834()
        Me.ChkFlw_Ofm.UseVisualStyleBackColor = True
        '
        'GoOds_BtnHlp
        '
        Me.GoOds_BtnHlp.AutoSize = True
        Me.GoOds_BtnHlp.BackColor = System.Drawing.Color.White
        Me.GoOds_BtnHlp.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnHlp.Image = CType(resources.GetObject(Localization.StringTable.LazyString2086()), System.Drawing.Image)
        Me.GoOds_BtnHlp.Location = New System.Drawing.Point(315, 399)
        Me.GoOds_BtnHlp.Name = Localization.StringTable.GetString895()
        Me.GoOds_BtnHlp.Size = New System.Drawing.Size(80, 40)
        Me.GoOds_BtnHlp.TabIndex = 47
        Me.GoOds_BtnHlp.Text = Localization.StringTable.StringAt19995()
        Me.GoOds_BtnHlp.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GoOds_BtnHlp.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Gainsboro
        Me.Label49.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(654, 465)
        Me.Label49.Name = Localization.StringTable.StringAt19996()
        Me.Label49.Size = New System.Drawing.Size(108, 15)
        Me.Label49.TabIndex = 46
        Me.Label49.Text = Localization.StringTable.NumberDefaultText()
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(729, 448)
        Me.Label21.Name = Localization.StringTable.LabelName21()
        Me.Label21.Size = New System.Drawing.Size(33, 15)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = Localization.StringTable.CaptionText5()
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Gainsboro
        Me.Label20.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(530, 465)
        Me.Label20.Name = Localization.StringTable.StringAt6419()
        Me.Label20.Size = New System.Drawing.Size(108, 15)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = Localization.StringTable.NumberDefaultText()
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(601, 448)
        Me.Label22.Name = Localization.StringTable.LabelName22()
        Me.Label22.Size = New System.Drawing.Size(37, 15)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = Localization.StringTable.GetString5843()
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(406, 465)
        Me.Label24.Name = Localization.StringTable.StringAt6420()
        Me.Label24.Size = New System.Drawing.Size(108, 15)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = Localization.StringTable.NumberDefaultText()
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(480, 448)
        Me.Label26.Name = Localization.StringTable.LabelName26()
        Me.Label26.Size = New System.Drawing.Size(34, 15)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = Localization.StringTable.CaptionText1()
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(282, 465)
        Me.Label27.Name = Localization.StringTable.StringAt6421()
        Me.Label27.Size = New System.Drawing.Size(108, 15)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = Localization.StringTable.NumberDefaultText()
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label84.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(350, 448)
        Me.Label84.Name = Localization.StringTable.LabelName84()
        Me.Label84.Size = New System.Drawing.Size(40, 15)
        Me.Label84.TabIndex = 39
        Me.Label84.Text = Localization.StringTable.CaptionText3()
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Gainsboro
        Me.Label29.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(158, 465)
        Me.Label29.Name = Localization.StringTable.StringAt6422()
        Me.Label29.Size = New System.Drawing.Size(108, 15)
        Me.Label29.TabIndex = 38
        Me.Label29.Text = Localization.StringTable.NumberDefaultText()
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label42.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(227, 448)
        Me.Label42.Name = Localization.StringTable.CachedString497()
        Me.Label42.Size = New System.Drawing.Size(39, 15)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = Localization.StringTable.CaptionText2()
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Gainsboro
        Me.Label43.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(34, 465)
        Me.Label43.Name = Localization.StringTable.StringAt6423()
        Me.Label43.Size = New System.Drawing.Size(108, 15)
        Me.Label43.TabIndex = 36
        Me.Label43.Text = Localization.StringTable.NumberDefaultText()
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label45.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(89, 448)
        Me.Label45.Name = Localization.StringTable.CachedString401()
        Me.Label45.Size = New System.Drawing.Size(53, 15)
        Me.Label45.TabIndex = 35
        Me.Label45.Text = Localization.StringTable.ResourceString14154()
        '
        'GoOds_BtnSv
        '
        Me.GoOds_BtnSv.BackColor = System.Drawing.Color.White
        Me.GoOds_BtnSv.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.GoOds_BtnSv.FlatAppearance.BorderSize = 2
        Me.GoOds_BtnSv.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnSv.ForeColor = System.Drawing.Color.Black
        Me.GoOds_BtnSv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GoOds_BtnSv.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.GoOds_BtnSv.Location = New System.Drawing.Point(236, 399)
        Me.GoOds_BtnSv.Margin = New System.Windows.Forms.Padding(0)
        Me.GoOds_BtnSv.Name = Localization.StringTable.StringAt19997()
        Me.GoOds_BtnSv.Size = New System.Drawing.Size(75, 40)
        Me.GoOds_BtnSv.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.SaveImage
        Me.GoOds_BtnSv.TabIndex = 12
        Me.GoOds_BtnSv.Text = Localization.StringTable.StringAt19998()
        Me.GoOds_BtnSv.UseVisualStyleBackColor = False
        '
        'GoOdsPrty_Ofm
        '
        Me.GoOdsPrty_Ofm.Location = New System.Drawing.Point(49, 399)
        Me.GoOdsPrty_Ofm.Name = Localization.StringTable.GetString830()
        Me.GoOdsPrty_Ofm.Size = New System.Drawing.Size(69, 20)
        Me.GoOdsPrty_Ofm.TabIndex = 2
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(2, 403)
        Me.Label46.Name = Localization.StringTable.GetString831()
        Me.Label46.Size = New System.Drawing.Size(41, 13)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = Localization.StringTable.GetString832()
        '
        'GoOds_BtnNwSlr
        '
        Me.GoOds_BtnNwSlr.BackColor = System.Drawing.Color.White
        Me.GoOds_BtnNwSlr.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnNwSlr.Image = CType(resources.GetObject(Localization.StringTable.LazyString2089()), System.Drawing.Image)
        Me.GoOds_BtnNwSlr.Location = New System.Drawing.Point(399, 399)
        Me.GoOds_BtnNwSlr.Name = Localization.StringTable.GetString901()
        Me.GoOds_BtnNwSlr.Size = New System.Drawing.Size(75, 40)
        Me.GoOds_BtnNwSlr.TabIndex = 3
        Me.GoOds_BtnNwSlr.Text = Localization.StringTable.GetString902()
        Me.GoOds_BtnNwSlr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GoOds_BtnNwSlr.UseVisualStyleBackColor = False
        '
        'GoOds_BtnNwEnty
        '
        Me.GoOds_BtnNwEnty.BackColor = System.Drawing.Color.White
        Me.GoOds_BtnNwEnty.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnNwEnty.Image = CType(resources.GetObject(Localization.StringTable.LazyString2092()), System.Drawing.Image)
        Me.GoOds_BtnNwEnty.Location = New System.Drawing.Point(478, 399)
        Me.GoOds_BtnNwEnty.Name = Localization.StringTable.GetString905()
        Me.GoOds_BtnNwEnty.Size = New System.Drawing.Size(75, 40)
        Me.GoOds_BtnNwEnty.TabIndex = 4
        Me.GoOds_BtnNwEnty.Text = Localization.StringTable.GetString906()
        Me.GoOds_BtnNwEnty.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GoOds_BtnNwEnty.UseVisualStyleBackColor = False
        '
        'GoOds_BtnDel
        '
        Me.GoOds_BtnDel.BackColor = System.Drawing.Color.White
        Me.GoOds_BtnDel.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoOds_BtnDel.Image = CType(resources.GetObject(Localization.StringTable.LazyString2087()), System.Drawing.Image)
        Me.GoOds_BtnDel.Location = New System.Drawing.Point(557, 399)
        Me.GoOds_BtnDel.Name = Localization.StringTable.GetString899()
        Me.GoOds_BtnDel.Size = New System.Drawing.Size(81, 40)
        Me.GoOds_BtnDel.TabIndex = 5
        Me.GoOds_BtnDel.Text = Localization.StringTable.GetString900()
        Me.GoOds_BtnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GoOds_BtnDel.UseVisualStyleBackColor = False
        '
        'myDGVwMain
        '
        Me.myDGVwMain.AllowUserToAddRows = False
        Me.myDGVwMain.AllowUserToResizeRows = False
        Me.myDGVwMain.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.myDGVwMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Clmn1, Me.Clmn3, Me.Clmn4, Me.Clmn5, Me.Clmn6, Me.Clmn7, Me.Clmn9, Me.Clmn10, Me.Clmn11, Me.Clmn12, Me.Clmn13, Me.Clmn14, Me.Clmn15, Me.Clmn16, Me.Clmn17, Me.Clmn18, Me.Clmn19, Me.Clmn20, Me.Clmn21, Me.Clmn22, Me.Clmn23, Me.Clmn24, Me.Clmn25})
        Me.myDGVwMain.Location = New System.Drawing.Point(1, -1)
        Me.myDGVwMain.MultiSelect = False
        Me.myDGVwMain.Name = Localization.StringTable.CachedString698()
        Me.myDGVwMain.RowHeadersWidth = 10
        Me.myDGVwMain.Size = New System.Drawing.Size(796, 397)
        Me.myDGVwMain.TabIndex = 0
        '
        'Clmn1
        '
        Me.Clmn1.DataPropertyName = Localization.StringTable.LazyString2231()
        Me.Clmn1.HeaderText = Localization.StringTable.CachedText1437()
        Me.Clmn1.Name = Localization.StringTable.StringAt6430()
        Me.Clmn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Clmn1.Width = 30
        '
        'Clmn3
        '
        Me.Clmn3.DataPropertyName = Localization.StringTable.GetStringSlot2636()
        Me.Clmn3.HeaderText = Localization.StringTable.Text19280()
        Me.Clmn3.Name = Localization.StringTable.GetStringSlot2638()
        Me.Clmn3.ReadOnly = True
        Me.Clmn3.Width = 30
        '
        'Clmn4
        '
        Me.Clmn4.DataPropertyName = Localization.StringTable.ColumnField4()
        Me.Clmn4.HeaderText = Localization.StringTable.ColumnHeader4()
        Me.Clmn4.Name = Localization.StringTable.StringAt19999()
        Me.Clmn4.ReadOnly = True
        Me.Clmn4.Visible = False
        Me.Clmn4.Width = 75
        '
        'Clmn5
        '
        Me.Clmn5.DataPropertyName = Localization.StringTable.StringAt20000()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Format = Localization.StringTable.CachedString721()
        Me.Clmn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.Clmn5.HeaderText = Localization.StringTable.ColumnHeader4()
        Me.Clmn5.Name = Localization.StringTable.StringAt20001()
        Me.Clmn5.ReadOnly = True
        Me.Clmn5.Width = 75
        '
        'Clmn6
        '
        Me.Clmn6.DataPropertyName = Localization.StringTable.ColumnField6()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Clmn6.DefaultCellStyle = DataGridViewCellStyle2
        Me.Clmn6.HeaderText = Localization.StringTable.GetString8643()
        Me.Clmn6.Name = Localization.StringTable.StringAt20002()
        Me.Clmn6.ReadOnly = True
        '
        'Clmn7
        '
        Me.Clmn7.DataPropertyName = Localization.StringTable.FieldName1()
        Me.Clmn7.HeaderText = Localization.StringTable.GetString838()
        Me.Clmn7.Name = Localization.StringTable.CachedString729()
        Me.Clmn7.ReadOnly = True
        '
        'Clmn9
        '
        Me.Clmn9.DataPropertyName = Localization.StringTable.CachedString732()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.Clmn9.HeaderText = Localization.StringTable.GetString5886()
        Me.Clmn9.Name = Localization.StringTable.CachedString733()
        Me.Clmn9.ReadOnly = True
        '
        'Clmn10
        '
        Me.Clmn10.DataPropertyName = Localization.StringTable.GetStringSlot2502()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn10.DefaultCellStyle = DataGridViewCellStyle4
        Me.Clmn10.HeaderText = Localization.StringTable.GetString5942()
        Me.Clmn10.Name = Localization.StringTable.StringAt20003()
        Me.Clmn10.ReadOnly = True
        Me.Clmn10.Width = 50
        '
        'Clmn11
        '
        Me.Clmn11.DataPropertyName = Localization.StringTable.GetString3837()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.Clmn11.HeaderText = Localization.StringTable.CaptionText3()
        Me.Clmn11.Name = Localization.StringTable.CachedText6079()
        Me.Clmn11.ReadOnly = True
        Me.Clmn11.Width = 80
        '
        'Clmn12
        '
        Me.Clmn12.DataPropertyName = Localization.StringTable.CachedText1283()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn12.DefaultCellStyle = DataGridViewCellStyle6
        Me.Clmn12.HeaderText = Localization.StringTable.CaptionText2()
        Me.Clmn12.Name = Localization.StringTable.CachedText6080()
        Me.Clmn12.ReadOnly = True
        Me.Clmn12.Width = 80
        '
        'Clmn13
        '
        Me.Clmn13.DataPropertyName = Localization.StringTable.GetString3836()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn13.DefaultCellStyle = DataGridViewCellStyle7
        Me.Clmn13.HeaderText = Localization.StringTable.CaptionText1()
        Me.Clmn13.Name = Localization.StringTable.CachedText6081()
        Me.Clmn13.ReadOnly = True
        Me.Clmn13.Width = 80
        '
        'Clmn14
        '
        Me.Clmn14.DataPropertyName = Localization.StringTable.GetStringSlot2476()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn14.DefaultCellStyle = DataGridViewCellStyle8
        Me.Clmn14.HeaderText = Localization.StringTable.GetString5843()
        Me.Clmn14.Name = Localization.StringTable.StringAt20004()
        Me.Clmn14.ReadOnly = True
        Me.Clmn14.Width = 80
        '
        'Clmn15
        '
        Me.Clmn15.DataPropertyName = Localization.StringTable.GetString8640()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn15.DefaultCellStyle = DataGridViewCellStyle9
        Me.Clmn15.HeaderText = Localization.StringTable.CaptionText5()
        Me.Clmn15.Name = Localization.StringTable.StringAt20005()
        Me.Clmn15.ReadOnly = True
        Me.Clmn15.Width = 80
        '
        'Clmn16
        '
        Me.Clmn16.DataPropertyName = Localization.StringTable.CachedText6028()
        Me.Clmn16.HeaderText = Localization.StringTable.ColumnHeader16()
        Me.Clmn16.Name = Localization.StringTable.StringAt6453()
        Me.Clmn16.ReadOnly = True
        '
        'Clmn17
        '
        Me.Clmn17.DataPropertyName = Localization.StringTable.StringAt6454()
        Me.Clmn17.HeaderText = Localization.StringTable.ColumnHeader17()
        Me.Clmn17.Name = Localization.StringTable.StringAt6455()
        Me.Clmn17.ReadOnly = True
        '
        'Clmn18
        '
        Me.Clmn18.DataPropertyName = Localization.StringTable.ResourceString14228()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Clmn18.DefaultCellStyle = DataGridViewCellStyle10
        Me.Clmn18.HeaderText = Localization.StringTable.StringAt20006()
        Me.Clmn18.Name = Localization.StringTable.StringAt20007()
        Me.Clmn18.ReadOnly = True
        Me.Clmn18.Width = 30
        '
        'Clmn19
        '
        Me.Clmn19.DataPropertyName = Localization.StringTable.StringAt20008()
        Me.Clmn19.HeaderText = Localization.StringTable.StringAt20009()
        Me.Clmn19.Name = Localization.StringTable.StringAt20010()
        Me.Clmn19.ReadOnly = True
        '
        'Clmn20
        '
        Me.Clmn20.DataPropertyName = Localization.StringTable.CachedString767()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Clmn20.DefaultCellStyle = DataGridViewCellStyle11
        Me.Clmn20.HeaderText = Localization.StringTable.CaptionText4()
        Me.Clmn20.Name = Localization.StringTable.CachedString769()
        Me.Clmn20.ReadOnly = True
        '
        'Clmn21
        '
        Me.Clmn21.DataPropertyName = Localization.StringTable.CachedText1315()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn21.DefaultCellStyle = DataGridViewCellStyle12
        Me.Clmn21.HeaderText = Localization.StringTable.StringAt6487()
        Me.Clmn21.Name = Localization.StringTable.StringAt6488()
        Me.Clmn21.ReadOnly = True
        Me.Clmn21.Width = 5
        '
        'Clmn22
        '
        Me.Clmn22.DataPropertyName = Localization.StringTable.CachedString784()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn22.DefaultCellStyle = DataGridViewCellStyle13
        Me.Clmn22.HeaderText = Localization.StringTable.StringAt6492()
        Me.Clmn22.Name = Localization.StringTable.StringAt6493()
        Me.Clmn22.ReadOnly = True
        Me.Clmn22.Width = 5
        '
        'Clmn23
        '
        Me.Clmn23.DataPropertyName = Localization.StringTable.StringAt20011()
        Me.Clmn23.HeaderText = Localization.StringTable.StringAt20012()
        Me.Clmn23.Name = Localization.StringTable.StringAt20013()
        Me.Clmn23.ReadOnly = True
        Me.Clmn23.Width = 5
        '
        'Clmn24
        '
        Me.Clmn24.DataPropertyName = Localization.StringTable.GetString11834()
        Me.Clmn24.HeaderText = Localization.StringTable.GetString11834()
        Me.Clmn24.Name = Localization.StringTable.GetString19792()
        Me.Clmn24.ReadOnly = True
        Me.Clmn24.Width = 5
        '
        'Clmn25
        '
        Me.Clmn25.DataPropertyName = Localization.StringTable.FieldName5()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Clmn25.DefaultCellStyle = DataGridViewCellStyle14
        Me.Clmn25.HeaderText = Localization.StringTable.GetStringSlot2672()
        Me.Clmn25.Name = Localization.StringTable.CachedString773()
        Me.Clmn25.ReadOnly = True
        Me.Clmn25.Width = 5
        '
        'ColFrst
        '
        Me.ColFrst.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ColFrst.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColFrst.Location = New System.Drawing.Point(-2, 445)
        Me.ColFrst.Name = Localization.StringTable.FooterLabelName()
        Me.ColFrst.Size = New System.Drawing.Size(800, 38)
        Me.ColFrst.TabIndex = 50
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(544, 269)
        Me.Label86.Name = Localization.StringTable.GetString5892()
        Me.Label86.Size = New System.Drawing.Size(57, 13)
        Me.Label86.TabIndex = 542
        Me.Label86.Text = Localization.StringTable.GetString5893()
        Me.Label86.Visible = False
        '
        'OdrTyp_Ofm
        '
        Me.OdrTyp_Ofm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OdrTyp_Ofm.Font = New System.Drawing.Font(Localization.StringTable.MainFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OdrTyp_Ofm.FormattingEnabled = True
        Me.OdrTyp_Ofm.Items.AddRange(New Object() {Localization.StringTable.DefaultText(), Localization.StringTable.DecodedText3268()})
        Me.OdrTyp_Ofm.Location = New System.Drawing.Point(606, 264)
        Me.OdrTyp_Ofm.Name = Localization.StringTable.GetString5895()
        Me.OdrTyp_Ofm.Size = New System.Drawing.Size(58, 23)
        Me.OdrTyp_Ofm.TabIndex = 541
        Me.OdrTyp_Ofm.Visible = False
        '
        'BillEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblHdr)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DGrdLst)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.StringAt20014()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.StringAt20014()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.DGrdLst.ResumeLayout(False)
        Me.DGrdLst.PerformLayout()
        CType(Me.myDGVwMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
