Imports Localization

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GoodsEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GoodsEntryForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnGPrnt = New System.Windows.Forms.Button()
        Me.BtnGQry = New System.Windows.Forms.Button()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnGNew = New System.Windows.Forms.Button()
        Me.BtnGMod = New System.Windows.Forms.Button()
        Me.BtnGRem = New System.Windows.Forms.Button()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGoodEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.DtGDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblRATE = New System.Windows.Forms.Label()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtGRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoods = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(StringTable.FontName, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = StringTable.TitleLabelName
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = StringTable.CachedString15110
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.Snow
        Me.PnlGoodGrid.BtnPrnt = Me.BtnGPrnt
        Me.PnlGoodGrid.BtnQry = Me.BtnGQry
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGQry)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGPrnt)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = StringTable.DefaultText
        Me.PnlGoodGrid.DbSourceFile = StringTable.SourceFileName
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQLServer
        Me.PnlGoodGrid.DbTableName = StringTable.CachedString15111
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(1, 34)
        Me.PnlGoodGrid.Name = StringTable.CachedText6043
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 480)
        Me.PnlGoodGrid.TabIndex = 10
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'BtnGPrnt
        '
        Me.BtnGPrnt.Image = CType(resources.GetObject(StringTable.CachedString15112), System.Drawing.Image)
        Me.BtnGPrnt.Location = New System.Drawing.Point(658, 434)
        Me.BtnGPrnt.Name = StringTable.CachedString15113
        Me.BtnGPrnt.Size = New System.Drawing.Size(62, 40)
        Me.BtnGPrnt.TabIndex = 6
        Me.BtnGPrnt.Text = StringTable.CachedString691
        Me.BtnGPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnGQry
        '
        Me.BtnGQry.Image = CType(resources.GetObject(StringTable.CachedString15114), System.Drawing.Image)
        Me.BtnGQry.Location = New System.Drawing.Point(726, 434)
        Me.BtnGQry.Name = StringTable.CachedString15115
        Me.BtnGQry.Size = New System.Drawing.Size(68, 40)
        Me.BtnGQry.TabIndex = 5
        Me.BtnGQry.Text = StringTable.CachedString693
        Me.BtnGQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Location = New System.Drawing.Point(5, 454)
        Me.TxtGSearch.Name = StringTable.CachedText6111
        Me.TxtGSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtGSearch.TabIndex = 8
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgGoodsDet.ColumnHeadersHeight = 40
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGDATE, Me.DgGNAME, Me.DgQTY, Me.DgRATE, Me.DgGTOTAL, Me.DgGREMARK, Me.DgGGOODS, Me.DgCol1, Me.DgCol2, Me.DgGSRNO, Me.DgGTYPE, Me.DgGSLINK})
        Me.DgGoodsDet.Location = New System.Drawing.Point(3, 0)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = StringTable.CachedText6063
        Me.DgGoodsDet.RowHeadersWidth = 10
        Me.DgGoodsDet.Size = New System.Drawing.Size(795, 430)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGDATE
        '
        Me.DgGDATE.DataPropertyName = StringTable.CachedString723
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGDATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgGDATE.HeaderText = StringTable.DateText
        Me.DgGDATE.Name = StringTable.CachedString15116
        Me.DgGDATE.ReadOnly = True
        Me.DgGDATE.Width = 75
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = StringTable.CachedText6064
        Me.DgGNAME.HeaderText = StringTable.StringAt6579
        Me.DgGNAME.Name = StringTable.CachedText6066
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 300
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = StringTable.GetString3955
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgQTY.HeaderText = StringTable.CachedText6067
        Me.DgQTY.Name = StringTable.CachedText6068
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 80
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = StringTable.GetStringSlot2462
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgRATE.HeaderText = StringTable.CachedText6073
        Me.DgRATE.Name = StringTable.CachedText6098
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Width = 80
        '
        'DgGTOTAL
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOTAL.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgGTOTAL.HeaderText = StringTable.TotalText
        Me.DgGTOTAL.Name = StringTable.CachedString15117
        Me.DgGTOTAL.ReadOnly = True
        '
        'DgGREMARK
        '
        Me.DgGREMARK.DataPropertyName = StringTable.CachedString767
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGREMARK.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgGREMARK.HeaderText = StringTable.RemarkText
        Me.DgGREMARK.Name = StringTable.CachedString15118
        Me.DgGREMARK.ReadOnly = True
        Me.DgGREMARK.Width = 250
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = StringTable.GoodsText
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgGGOODS.HeaderText = StringTable.CachedText6106
        Me.DgGGOODS.Name = StringTable.CachedText6107
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        '
        'DgCol1
        '
        Me.DgCol1.HeaderText = StringTable.CachedString15119
        Me.DgCol1.Name = StringTable.CachedString15120
        Me.DgCol1.ReadOnly = True
        '
        'DgCol2
        '
        Me.DgCol2.HeaderText = StringTable.CachedString15121
        Me.DgCol2.Name = StringTable.CachedString15122
        Me.DgCol2.ReadOnly = True
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = StringTable.SerialText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgGSRNO.HeaderText = StringTable.SerialHeader
        Me.DgGSRNO.Name = StringTable.CachedText6110
        Me.DgGSRNO.ReadOnly = True
        '
        'DgGTYPE
        '
        Me.DgGTYPE.DataPropertyName = StringTable.TypeText
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTYPE.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgGTYPE.HeaderText = StringTable.TypeHeader
        Me.DgGTYPE.Name = StringTable.CachedString15123
        Me.DgGTYPE.ReadOnly = True
        Me.DgGTYPE.Visible = False
        '
        'DgGSLINK
        '
        Me.DgGSLINK.DataPropertyName = StringTable.CachedText1273
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSLINK.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgGSLINK.HeaderText = StringTable.CachedText1273
        Me.DgGSLINK.Name = StringTable.CachedString15124
        Me.DgGSLINK.ReadOnly = True
        Me.DgGSLINK.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 437)
        Me.Label8.Name = StringTable.CachedString411
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = StringTable.GetString832
        '
        'BtnGNew
        '
        Me.BtnGNew.Image = CType(resources.GetObject(StringTable.CachedString15125), System.Drawing.Image)
        Me.BtnGNew.Location = New System.Drawing.Point(420, 434)
        Me.BtnGNew.Name = StringTable.CachedText6112
        Me.BtnGNew.Size = New System.Drawing.Size(66, 40)
        Me.BtnGNew.TabIndex = 1
        Me.BtnGNew.Text = StringTable.GetString902
        Me.BtnGNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnGMod
        '
        Me.BtnGMod.Image = CType(resources.GetObject(StringTable.CachedString15126), System.Drawing.Image)
        Me.BtnGMod.Location = New System.Drawing.Point(492, 434)
        Me.BtnGMod.Name = StringTable.CachedText6114
        Me.BtnGMod.Size = New System.Drawing.Size(74, 40)
        Me.BtnGMod.TabIndex = 2
        Me.BtnGMod.Text = StringTable.GetString906
        Me.BtnGMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnGRem
        '
        Me.BtnGRem.Image = CType(resources.GetObject(StringTable.CachedString15127), System.Drawing.Image)
        Me.BtnGRem.Location = New System.Drawing.Point(572, 434)
        Me.BtnGRem.Name = StringTable.CachedText6113
        Me.BtnGRem.Size = New System.Drawing.Size(80, 40)
        Me.BtnGRem.TabIndex = 3
        Me.BtnGRem.Text = StringTable.GetString900
        Me.BtnGRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font(StringTable.FontName, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(770, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = StringTable.ExitButtonName
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = StringTable.ExitButtonText
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlGoodEntry
        '
        Me.PnlGoodEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodEntry.Controls.Add(Me.LblNewMod)
        Me.PnlGoodEntry.Controls.Add(Me.DtGDate)
        Me.PnlGoodEntry.Controls.Add(Me.Label19)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGSave)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGBack)
        Me.PnlGoodEntry.Controls.Add(Me.Label12)
        Me.PnlGoodEntry.Controls.Add(Me.LblQTY)
        Me.PnlGoodEntry.Controls.Add(Me.TxtQTY)
        Me.PnlGoodEntry.Controls.Add(Me.LblRATE)
        Me.PnlGoodEntry.Controls.Add(Me.TxtRATE)
        Me.PnlGoodEntry.Controls.Add(Me.Label14)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGRemark)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGoods)
        Me.PnlGoodEntry.DataFromGrid = False
        Me.PnlGoodEntry.DbFieldNames = Nothing
        Me.PnlGoodEntry.DbSourceFile = StringTable.SourceFileName
        Me.PnlGoodEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQLServer
        Me.PnlGoodEntry.DbTableName = StringTable.CachedText6159
        Me.PnlGoodEntry.DesignChngOn = False
        Me.PnlGoodEntry.Location = New System.Drawing.Point(74, 143)
        Me.PnlGoodEntry.Name = StringTable.CachedText6160
        Me.PnlGoodEntry.Size = New System.Drawing.Size(651, 291)
        Me.PnlGoodEntry.TabIndex = 106
        Me.PnlGoodEntry.Visible = False
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.White
        Me.LblNewMod.Font = New System.Drawing.Font(StringTable.FontName, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(483, 13)
        Me.LblNewMod.Name = StringTable.CachedString597
        Me.LblNewMod.Size = New System.Drawing.Size(130, 23)
        Me.LblNewMod.TabIndex = 279
        Me.LblNewMod.Text = StringTable.CachedText1221
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtGDate
        '
        Me.DtGDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontName, 9.0!)
        Me.DtGDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate.AllowBlank = True
        Me.DtGDate.CalOnUp = True
        Me.DtGDate.calVisible = True
        Me.DtGDate.ForeColor = System.Drawing.Color.Black
        Me.DtGDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontName, 9.0!)
        Me.DtGDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate.Location = New System.Drawing.Point(136, 25)
        Me.DtGDate.Mask = StringTable.DateMask
        Me.DtGDate.MaxDate = New Date(CType(0, Long))
        Me.DtGDate.MinDate = New Date(CType(0, Long))
        Me.DtGDate.Name = StringTable.CachedString15128
        Me.DtGDate.ShowCalButton = True
        Me.DtGDate.Size = New System.Drawing.Size(69, 20)
        Me.DtGDate.TabIndex = 1
        Me.DtGDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate.ToolTipText = StringTable.DateToolTip
        Me.DtGDate.ValidatingType = GetType(Date)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(46, 56)
        Me.Label19.Name = StringTable.Label19Name
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = StringTable.StringAt6579
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = StringTable.ImageKeyText
        Me.BtnGSave.Location = New System.Drawing.Point(564, 233)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = StringTable.CachedText6273
        Me.BtnGSave.Size = New System.Drawing.Size(49, 39)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnGSave.TabIndex = 15
        Me.BtnGSave.Text = StringTable.LazyString2055
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'BtnGBack
        '
        Me.BtnGBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGBack.FlatAppearance.BorderSize = 2
        Me.BtnGBack.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnGBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGBack.ImageKey = StringTable.ImageKeyText
        Me.BtnGBack.Location = New System.Drawing.Point(27, 233)
        Me.BtnGBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGBack.Name = StringTable.CachedText6275
        Me.BtnGBack.Size = New System.Drawing.Size(49, 39)
        Me.BtnGBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnGBack.TabIndex = 16
        Me.BtnGBack.Text = StringTable.CachedString15129
        Me.BtnGBack.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(46, 28)
        Me.Label12.Name = StringTable.CachedString400
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = StringTable.DateText
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Location = New System.Drawing.Point(46, 84)
        Me.LblQTY.Name = StringTable.CachedText6276
        Me.LblQTY.Size = New System.Drawing.Size(46, 13)
        Me.LblQTY.TabIndex = 18
        Me.LblQTY.Text = StringTable.CachedText6067
        '
        'TxtQTY
        '
        Me.TxtQTY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQTY.ActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtQTY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.AllowHelp = False
        Me.TxtQTY.AllowsNegative = False
        Me.TxtQTY.AllowsSpaces = True
        Me.TxtQTY.AllowType = False
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallBoth
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQTY.CharCase = False
        Me.TxtQTY.conStr = Nothing
        Me.TxtQTY.DecimalsPlaces = CType(3, Short)
        Me.TxtQTY.EnableHelpButton = False
        Me.TxtQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtQTY.HasParentCntrl = True
        Me.TxtQTY.HelpFieldName = StringTable.DefaultText
        Me.TxtQTY.HelpImage = Nothing
        Me.TxtQTY.HelpKeyField = StringTable.DefaultText
        Me.TxtQTY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTY.InActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.Location = New System.Drawing.Point(136, 82)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.aNum
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.noPhoneFormat
        Me.TxtQTY.Name = StringTable.CachedText6277
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(67, 20)
        Me.TxtQTY.TabIndex = 3
        Me.TxtQTY.TableName = StringTable.DefaultText
        Me.TxtQTY.Text = StringTable.DefaultNumberText
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblRATE
        '
        Me.LblRATE.AutoSize = True
        Me.LblRATE.Location = New System.Drawing.Point(46, 112)
        Me.LblRATE.Name = StringTable.CachedString15130
        Me.LblRATE.Size = New System.Drawing.Size(54, 13)
        Me.LblRATE.TabIndex = 20
        Me.LblRATE.Text = StringTable.CachedString15131
        '
        'TxtRATE
        '
        Me.TxtRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRATE.ActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.AllowHelp = False
        Me.TxtRATE.AllowsNegative = False
        Me.TxtRATE.AllowsSpaces = True
        Me.TxtRATE.AllowType = False
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallBoth
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRATE.CharCase = False
        Me.TxtRATE.conStr = Nothing
        Me.TxtRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtRATE.EnableHelpButton = False
        Me.TxtRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtRATE.HasParentCntrl = True
        Me.TxtRATE.HelpFieldName = StringTable.DefaultText
        Me.TxtRATE.HelpImage = Nothing
        Me.TxtRATE.HelpKeyField = StringTable.DefaultText
        Me.TxtRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRATE.InActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.Location = New System.Drawing.Point(136, 109)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.aNum
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.noPhoneFormat
        Me.TxtRATE.Name = StringTable.RateBoxName
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(67, 20)
        Me.TxtRATE.TabIndex = 4
        Me.TxtRATE.TableName = StringTable.DefaultText
        Me.TxtRATE.Text = StringTable.DefaultNumberText
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(46, 140)
        Me.Label14.Name = StringTable.CachedString507
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = StringTable.RemarkText
        '
        'TxtGRemark
        '
        Me.TxtGRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGRemark.ActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtGRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.AllowHelp = False
        Me.TxtGRemark.AllowsNegative = False
        Me.TxtGRemark.AllowsSpaces = True
        Me.TxtGRemark.AllowType = False
        Me.TxtGRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallBoth
        Me.TxtGRemark.CharCase = True
        Me.TxtGRemark.conStr = Nothing
        Me.TxtGRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtGRemark.EnableHelpButton = False
        Me.TxtGRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.HasParentCntrl = True
        Me.TxtGRemark.HelpFieldName = StringTable.DefaultText
        Me.TxtGRemark.HelpImage = Nothing
        Me.TxtGRemark.HelpKeyField = StringTable.DefaultText
        Me.TxtGRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemark.InActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtGRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemark.Location = New System.Drawing.Point(136, 136)
        Me.TxtGRemark.MaxValue = 999999999999999.0R
        Me.TxtGRemark.MinValue = 0R
        Me.TxtGRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.alphaNumFlg
        Me.TxtGRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.noPhoneFormat
        Me.TxtGRemark.Name = StringTable.CachedString15132
        Me.TxtGRemark.OpenHelpUp = False
        Me.TxtGRemark.PinCode = False
        Me.TxtGRemark.Size = New System.Drawing.Size(477, 20)
        Me.TxtGRemark.TabIndex = 12
        Me.TxtGRemark.TableName = StringTable.DefaultText
        '
        'TxtGoods
        '
        Me.TxtGoods.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoods.ActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtGoods.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoods.AllowHelp = False
        Me.TxtGoods.AllowsNegative = False
        Me.TxtGoods.AllowsSpaces = True
        Me.TxtGoods.AllowType = False
        Me.TxtGoods.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.SmallBoth
        Me.TxtGoods.BackColor = System.Drawing.Color.White
        Me.TxtGoods.BlankRowAdd = False
        Me.TxtGoods.CharCase = True
        Me.TxtGoods.ChkAll = Nothing
        Me.TxtGoods.conStr = Nothing
        Me.TxtGoods.DbCondition = StringTable.DefaultText
        Me.TxtGoods.DbFieldNames = New String() {StringTable.HelpField1, StringTable.HelpField2, StringTable.HelpField3, StringTable.HelpField4, StringTable.TypeText, StringTable.HelpField5, StringTable.SerialText}
        Me.TxtGoods.DbFieldWidth = New Integer() {400, 100, 100, 150, 50, 50, 50}
        Me.TxtGoods.DbGridHeadText = New String() {StringTable.GoodsText, StringTable.HelpHeader2, StringTable.TypeText, StringTable.HelpField4, StringTable.TypeText, StringTable.HelpField5, StringTable.SerialText}
        Me.TxtGoods.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoods.DbSourceFile = StringTable.GoodsSourceFile
        Me.TxtGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.TxtGoods.DbTableName = StringTable.GoodsText
        Me.TxtGoods.DecimalsPlaces = CType(0, Short)
        Me.TxtGoods.EnableHelpButton = False
        Me.TxtGoods.Font = New System.Drawing.Font(StringTable.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoods.ForeColor = System.Drawing.Color.Black
        Me.TxtGoods.GrdHlp = Nothing
        Me.TxtGoods.GridAllowSorted = True
        Me.TxtGoods.HasParentCntrl = True
        Me.TxtGoods.HelpFieldName = StringTable.DefaultText
        Me.TxtGoods.HelpImage = Nothing
        Me.TxtGoods.HelpKeyField = StringTable.DefaultText
        Me.TxtGoods.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoods.InActiveFont = New System.Drawing.Font(StringTable.InputFontName, 9.0!)
        Me.TxtGoods.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoods.Location = New System.Drawing.Point(136, 52)
        Me.TxtGoods.MaxValue = 999999999999999.0R
        Me.TxtGoods.MinValue = 0R
        Me.TxtGoods.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.alphaNumFlg
        Me.TxtGoods.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.noPhoneFormat
        Me.TxtGoods.Name = StringTable.CachedString15133
        Me.TxtGoods.OpenHelpUp = False
        Me.TxtGoods.PinCode = False
        Me.TxtGoods.ReadOnly = True
        Me.TxtGoods.Size = New System.Drawing.Size(477, 21)
        Me.TxtGoods.TabIndex = 2
        Me.TxtGoods.TableName = StringTable.DefaultText
        Me.TxtGoods.TxtSearch = Nothing
        '
        'GoodsEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGoodEntry)
        Me.Controls.Add(Me.PnlGoodGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.CachedString15134
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodEntry.ResumeLayout(False)
        Me.PnlGoodEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlGoodGrid As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnGPrnt As System.Windows.Forms.Button
    Friend WithEvents TxtGSearch As System.Windows.Forms.TextBox
    Friend WithEvents DgGoodsDet As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnGNew As System.Windows.Forms.Button
    Friend WithEvents BtnGMod As System.Windows.Forms.Button
    Friend WithEvents BtnGRem As System.Windows.Forms.Button
    Friend WithEvents PnlGoodEntry As mySWTOOL.melraRel.MyPnlEntry
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblQTY As System.Windows.Forms.Label
    Friend WithEvents TxtQTY As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblRATE As System.Windows.Forms.Label
    Friend WithEvents TxtRATE As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtGRemark As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnGQry As System.Windows.Forms.Button
    Friend WithEvents DtGDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtGoods As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents LblNewMod As System.Windows.Forms.Label
    Friend WithEvents DgGDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGNAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTOTAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGGOODS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCol2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGSLINK As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
