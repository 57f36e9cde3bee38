Imports Localization

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanManagerForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LanManagerForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGrdClntLst = New System.Windows.Forms.DataGridView()
        Me.BtnUpdt = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.PgrBar = New System.Windows.Forms.ProgressBar()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.PnlMod = New System.Windows.Forms.Panel()
        Me.chkYrBought = New System.Windows.Forms.CheckBox()
        Me.chkCrFolder = New System.Windows.Forms.CheckBox()
        Me.TxtPCName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboOsName = New System.Windows.Forms.ComboBox()
        Me.LblAREA = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtInstDt = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtInstBy = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtLanPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnSBack = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnBrws = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PnlGrd = New System.Windows.Forms.Panel()
        Me.pnlLANOption = New System.Windows.Forms.Panel()
        Me.rdTotalLANActivated = New System.Windows.Forms.RadioButton()
        Me.rdUpdatedLAN = New System.Windows.Forms.RadioButton()
        Me.pnlUpdatedLanCount = New System.Windows.Forms.Panel()
        Me.btnLANRenewal = New System.Windows.Forms.Button()
        Me.lblDue2026Cnt = New System.Windows.Forms.Label()
        Me.lblUpdtedLANCount = New System.Windows.Forms.Label()
        Me.lblDuePurch = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlTotLAN = New System.Windows.Forms.Panel()
        Me.btnExitTotLAN = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblActiveLAN = New System.Windows.Forms.Label()
        Me.lblTotalActLANCount = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblPending2026Cnt = New System.Windows.Forms.Label()
        Me.lblPending2026 = New System.Windows.Forms.Label()
        Me.btnMove2Updated = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnLANSetup = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.pnlhelp = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblHelpTitle = New System.Windows.Forms.Label()
        Me.btnLANPurchase = New System.Windows.Forms.Button()
        Me.btnVideo = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblPleaseWait = New System.Windows.Forms.Label()
        CType(Me.DGrdClntLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMod.SuspendLayout()
        Me.PnlGrd.SuspendLayout()
        Me.pnlLANOption.SuspendLayout()
        Me.pnlUpdatedLanCount.SuspendLayout()
        Me.pnlTotLAN.SuspendLayout()
        Me.pnlhelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.GhostWhite
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = StringTable.GetString831()
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(589, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = StringTable.StringAt33339()
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGrdClntLst
        '
        Me.DGrdClntLst.AllowUserToAddRows = False
        Me.DGrdClntLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdClntLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdClntLst.Location = New System.Drawing.Point(-1, -1)
        Me.DGrdClntLst.Name = StringTable.StringAt33340()
        Me.DGrdClntLst.RowHeadersVisible = False
        Me.DGrdClntLst.Size = New System.Drawing.Size(571, 202)
        Me.DGrdClntLst.TabIndex = 1
        '
        'BtnUpdt
        '
        Me.BtnUpdt.BackColor = System.Drawing.Color.Honeydew
        Me.BtnUpdt.Location = New System.Drawing.Point(497, 205)
        Me.BtnUpdt.Name = StringTable.CachedString28054()
        Me.BtnUpdt.Size = New System.Drawing.Size(68, 50)
        Me.BtnUpdt.TabIndex = 2
        Me.BtnUpdt.Text = StringTable.StringAt33341()
        Me.BtnUpdt.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.GhostWhite
        Me.BtnBack.FlatAppearance.BorderSize = 0
        Me.BtnBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBack.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBack.Location = New System.Drawing.Point(557, 0)
        Me.BtnBack.Name = StringTable.CachedString596()
        Me.BtnBack.Size = New System.Drawing.Size(24, 30)
        Me.BtnBack.TabIndex = 3
        Me.BtnBack.Text = StringTable.CloseButtonText()
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.BackColor = System.Drawing.Color.White
        Me.ChkAll.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkAll.Location = New System.Drawing.Point(136, 219)
        Me.ChkAll.Name = StringTable.GetString833()
        Me.ChkAll.Size = New System.Drawing.Size(44, 32)
        Me.ChkAll.TabIndex = 4
        Me.ChkAll.Text = StringTable.GetString4604()
        Me.ChkAll.UseVisualStyleBackColor = False
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.Color.White
        Me.BtnAdd.Location = New System.Drawing.Point(302, 233)
        Me.BtnAdd.Name = StringTable.StringAt33342()
        Me.BtnAdd.Size = New System.Drawing.Size(39, 22)
        Me.BtnAdd.TabIndex = 6
        Me.BtnAdd.Text = StringTable.GetString930()
        Me.BtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnAdd.UseVisualStyleBackColor = False
        '
        'PgrBar
        '
        Me.PgrBar.Location = New System.Drawing.Point(12, 327)
        Me.PgrBar.Name = StringTable.StringAt33343()
        Me.PgrBar.Size = New System.Drawing.Size(569, 10)
        Me.PgrBar.TabIndex = 15
        Me.PgrBar.Visible = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Location = New System.Drawing.Point(343, 233)
        Me.BtnMod.Name = StringTable.GetString905()
        Me.BtnMod.Size = New System.Drawing.Size(49, 22)
        Me.BtnMod.TabIndex = 16
        Me.BtnMod.Text = StringTable.GetString928()
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'PnlMod
        '
        Me.PnlMod.BackColor = System.Drawing.Color.White
        Me.PnlMod.Controls.Add(Me.chkYrBought)
        Me.PnlMod.Controls.Add(Me.chkCrFolder)
        Me.PnlMod.Controls.Add(Me.TxtPCName)
        Me.PnlMod.Controls.Add(Me.Label2)
        Me.PnlMod.Controls.Add(Me.CboOsName)
        Me.PnlMod.Controls.Add(Me.LblAREA)
        Me.PnlMod.Controls.Add(Me.Label9)
        Me.PnlMod.Controls.Add(Me.TxtInstDt)
        Me.PnlMod.Controls.Add(Me.TxtInstBy)
        Me.PnlMod.Controls.Add(Me.Label10)
        Me.PnlMod.Controls.Add(Me.TxtLanPath)
        Me.PnlMod.Controls.Add(Me.BtnSBack)
        Me.PnlMod.Controls.Add(Me.BtnSave)
        Me.PnlMod.Controls.Add(Me.BtnBrws)
        Me.PnlMod.Controls.Add(Me.Label8)
        Me.PnlMod.Location = New System.Drawing.Point(10, 63)
        Me.PnlMod.Name = StringTable.StringAt33344()
        Me.PnlMod.Size = New System.Drawing.Size(571, 255)
        Me.PnlMod.TabIndex = 17
        Me.PnlMod.Visible = False
        '
        'chkYrBought
        '
        Me.chkYrBought.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkYrBought.Location = New System.Drawing.Point(471, 136)
        Me.chkYrBought.Name = StringTable.StringAt33345()
        Me.chkYrBought.Size = New System.Drawing.Size(70, 32)
        Me.chkYrBought.TabIndex = 451
        Me.chkYrBought.Text = StringTable.StringAt33346()
        Me.chkYrBought.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkYrBought.UseVisualStyleBackColor = True
        '
        'chkCrFolder
        '
        Me.chkCrFolder.AutoSize = True
        Me.chkCrFolder.Checked = True
        Me.chkCrFolder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCrFolder.Location = New System.Drawing.Point(92, 75)
        Me.chkCrFolder.Name = StringTable.StringAt33347()
        Me.chkCrFolder.Size = New System.Drawing.Size(219, 18)
        Me.chkCrFolder.TabIndex = 439
        Me.chkCrFolder.Text = StringTable.StringAt33348()
        Me.chkCrFolder.UseVisualStyleBackColor = True
        '
        'TxtPCName
        '
        Me.TxtPCName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPCName.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPCName.ActiveForeColor = System.Drawing.Color.Navy
        Me.TxtPCName.AllowHelp = False
        Me.TxtPCName.AllowsNegative = False
        Me.TxtPCName.AllowsSpaces = True
        Me.TxtPCName.AllowType = False
        Me.TxtPCName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
        Me.TxtPCName.BackColor = System.Drawing.Color.White
        Me.TxtPCName.CharCase = True
        Me.TxtPCName.conStr = Nothing
        Me.TxtPCName.DecimalsPlaces = CType(0, Short)
        Me.TxtPCName.EnableHelpButton = False
        Me.TxtPCName.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPCName.ForeColor = System.Drawing.Color.Navy
        Me.TxtPCName.HasParentCntrl = True
        Me.TxtPCName.HelpFieldName = StringTable.BlankText()
        Me.TxtPCName.HelpImage = Nothing
        Me.TxtPCName.HelpKeyField = StringTable.BlankText()
        Me.TxtPCName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPCName.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!)
        Me.TxtPCName.InActiveForeColor = System.Drawing.Color.Navy
        Me.TxtPCName.Location = New System.Drawing.Point(168, 163)
        Me.TxtPCName.MaxLength = 100
        Me.TxtPCName.MaxValue = 999999999999999.0R
        Me.TxtPCName.MinValue = 0.0R
        Me.TxtPCName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPCName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph_none
        Me.TxtPCName.Name = StringTable.StringAt33349()
        Me.TxtPCName.OpenHelpUp = False
        Me.TxtPCName.PinCode = False
        Me.TxtPCName.Size = New System.Drawing.Size(230, 21)
        Me.TxtPCName.TabIndex = 4
        Me.TxtPCName.TableName = StringTable.BlankText()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(88, 166)
        Me.Label2.Name = StringTable.Label2Name()
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 438
        Me.Label2.Text = StringTable.StringAt33350()
        '
        'CboOsName
        '
        Me.CboOsName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboOsName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboOsName.BackColor = System.Drawing.Color.White
        Me.CboOsName.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboOsName.FormattingEnabled = True
        Me.CboOsName.Items.AddRange(New Object() {StringTable.StringAt33351(), StringTable.StringAt33352(), StringTable.StringAt33353(), StringTable.StringAt33354(), StringTable.StringAt33355(), StringTable.StringAt33356(), StringTable.StringAt33357(), StringTable.BlankText()})
        Me.CboOsName.Location = New System.Drawing.Point(168, 194)
        Me.CboOsName.MaxLength = 35
        Me.CboOsName.Name = StringTable.StringAt33358()
        Me.CboOsName.Size = New System.Drawing.Size(230, 23)
        Me.CboOsName.TabIndex = 5
        '
        'LblAREA
        '
        Me.LblAREA.AutoSize = True
        Me.LblAREA.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAREA.Location = New System.Drawing.Point(88, 197)
        Me.LblAREA.Name = StringTable.CachedString678()
        Me.LblAREA.Size = New System.Drawing.Size(71, 15)
        Me.LblAREA.TabIndex = 435
        Me.LblAREA.Text = StringTable.StringAt33359()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(88, 136)
        Me.Label9.Name = StringTable.CachedString523()
        Me.Label9.Size = New System.Drawing.Size(33, 15)
        Me.Label9.TabIndex = 434
        Me.Label9.Text = StringTable.DateCaption()
        '
        'TxtInstDt
        '
        Me.TxtInstDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtInstDt.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtInstDt.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtInstDt.AllowBlank = True
        Me.TxtInstDt.BackColor = System.Drawing.Color.White
        Me.TxtInstDt.CalOnUp = True
        Me.TxtInstDt.calVisible = True
        Me.TxtInstDt.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInstDt.ForeColor = System.Drawing.Color.Black
        Me.TxtInstDt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtInstDt.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtInstDt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtInstDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtInstDt.Location = New System.Drawing.Point(168, 133)
        Me.TxtInstDt.Mask = StringTable.DateMask()
        Me.TxtInstDt.MaxDate = New Date(CType(0, Long))
        Me.TxtInstDt.MinDate = New Date(CType(0, Long))
        Me.TxtInstDt.Name = StringTable.StringAt33360()
        Me.TxtInstDt.ShowCalButton = True
        Me.TxtInstDt.Size = New System.Drawing.Size(84, 21)
        Me.TxtInstDt.TabIndex = 3
        Me.TxtInstDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtInstDt.ToolTipText = StringTable.DateToolTip()
        Me.TxtInstDt.ValidatingType = GetType(Date)
        '
        'TxtInstBy
        '
        Me.TxtInstBy.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtInstBy.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInstBy.ActiveForeColor = System.Drawing.Color.Navy
        Me.TxtInstBy.AllowHelp = False
        Me.TxtInstBy.AllowsNegative = False
        Me.TxtInstBy.AllowsSpaces = True
        Me.TxtInstBy.AllowType = False
        Me.TxtInstBy.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
        Me.TxtInstBy.BackColor = System.Drawing.Color.White
        Me.TxtInstBy.CharCase = True
        Me.TxtInstBy.conStr = Nothing
        Me.TxtInstBy.DecimalsPlaces = CType(0, Short)
        Me.TxtInstBy.EnableHelpButton = False
        Me.TxtInstBy.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInstBy.ForeColor = System.Drawing.Color.Navy
        Me.TxtInstBy.HasParentCntrl = True
        Me.TxtInstBy.HelpFieldName = StringTable.BlankText()
        Me.TxtInstBy.HelpImage = Nothing
        Me.TxtInstBy.HelpKeyField = StringTable.BlankText()
        Me.TxtInstBy.InActiveBackColor = System.Drawing.Color.White
        Me.TxtInstBy.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!)
        Me.TxtInstBy.InActiveForeColor = System.Drawing.Color.Navy
        Me.TxtInstBy.Location = New System.Drawing.Point(168, 105)
        Me.TxtInstBy.MaxLength = 100
        Me.TxtInstBy.MaxValue = 999999999999999.0R
        Me.TxtInstBy.MinValue = 0.0R
        Me.TxtInstBy.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtInstBy.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph_none
        Me.TxtInstBy.Name = StringTable.StringAt33361()
        Me.TxtInstBy.OpenHelpUp = False
        Me.TxtInstBy.PinCode = False
        Me.TxtInstBy.Size = New System.Drawing.Size(230, 21)
        Me.TxtInstBy.TabIndex = 2
        Me.TxtInstBy.TableName = StringTable.BlankText()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(88, 105)
        Me.Label10.Name = StringTable.Label10Name()
        Me.Label10.Size = New System.Drawing.Size(55, 15)
        Me.Label10.TabIndex = 433
        Me.Label10.Text = StringTable.GetString5995()
        '
        'TxtLanPath
        '
        Me.TxtLanPath.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLanPath.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 8.25!)
        Me.TxtLanPath.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLanPath.AllowHelp = False
        Me.TxtLanPath.AllowsNegative = False
        Me.TxtLanPath.AllowsSpaces = True
        Me.TxtLanPath.AllowType = False
        Me.TxtLanPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AllCaps
        Me.TxtLanPath.CharCase = True
        Me.TxtLanPath.conStr = Nothing
        Me.TxtLanPath.DecimalsPlaces = CType(0, Short)
        Me.TxtLanPath.EnableHelpButton = False
        Me.TxtLanPath.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLanPath.ForeColor = System.Drawing.Color.Black
        Me.TxtLanPath.HasParentCntrl = True
        Me.TxtLanPath.HelpFieldName = StringTable.BlankText()
        Me.TxtLanPath.HelpImage = Nothing
        Me.TxtLanPath.HelpKeyField = StringTable.BlankText()
        Me.TxtLanPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLanPath.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 8.25!)
        Me.TxtLanPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLanPath.Location = New System.Drawing.Point(91, 49)
        Me.TxtLanPath.MaxLength = 100
        Me.TxtLanPath.MaxValue = 999999999999999.0R
        Me.TxtLanPath.MinValue = 0.0R
        Me.TxtLanPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtLanPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph_none
        Me.TxtLanPath.Name = StringTable.StringAt33362()
        Me.TxtLanPath.OpenHelpUp = False
        Me.TxtLanPath.PinCode = False
        Me.TxtLanPath.Size = New System.Drawing.Size(368, 21)
        Me.TxtLanPath.TabIndex = 1
        Me.TxtLanPath.TableName = StringTable.BlankText()
        '
        'BtnSBack
        '
        Me.BtnSBack.BackColor = System.Drawing.Color.Snow
        Me.BtnSBack.Location = New System.Drawing.Point(16, 196)
        Me.BtnSBack.Name = StringTable.StringAt33363()
        Me.BtnSBack.Size = New System.Drawing.Size(59, 45)
        Me.BtnSBack.TabIndex = 8
        Me.BtnSBack.Text = StringTable.GetText3590()
        Me.BtnSBack.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSave.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(465, 185)
        Me.BtnSave.Name = StringTable.GetText3601()
        Me.BtnSave.Size = New System.Drawing.Size(83, 56)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = StringTable.GetString13183()
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnBrws
        '
        Me.BtnBrws.BackColor = System.Drawing.Color.White
        Me.BtnBrws.Location = New System.Drawing.Point(465, 49)
        Me.BtnBrws.Name = StringTable.LookupString15387()
        Me.BtnBrws.Size = New System.Drawing.Size(56, 22)
        Me.BtnBrws.TabIndex = 10
        Me.BtnBrws.Text = StringTable.StringAt33364()
        Me.BtnBrws.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(90, 31)
        Me.Label8.Name = StringTable.CachedString411()
        Me.Label8.Size = New System.Drawing.Size(306, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = StringTable.StringAt33365()
        '
        'PnlGrd
        '
        Me.PnlGrd.BackColor = System.Drawing.Color.White
        Me.PnlGrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGrd.Controls.Add(Me.pnlLANOption)
        Me.PnlGrd.Controls.Add(Me.pnlUpdatedLanCount)
        Me.PnlGrd.Controls.Add(Me.pnlTotLAN)
        Me.PnlGrd.Controls.Add(Me.lblPending2026Cnt)
        Me.PnlGrd.Controls.Add(Me.lblPending2026)
        Me.PnlGrd.Controls.Add(Me.btnMove2Updated)
        Me.PnlGrd.Controls.Add(Me.Label6)
        Me.PnlGrd.Controls.Add(Me.btnLANSetup)
        Me.PnlGrd.Controls.Add(Me.ChkAll)
        Me.PnlGrd.Controls.Add(Me.BtnAdd)
        Me.PnlGrd.Controls.Add(Me.BtnMod)
        Me.PnlGrd.Controls.Add(Me.BtnRem)
        Me.PnlGrd.Controls.Add(Me.BtnUpdt)
        Me.PnlGrd.Controls.Add(Me.DGrdClntLst)
        Me.PnlGrd.Location = New System.Drawing.Point(10, 63)
        Me.PnlGrd.Name = StringTable.GetString23594()
        Me.PnlGrd.Size = New System.Drawing.Size(571, 261)
        Me.PnlGrd.TabIndex = 18
        '
        'pnlLANOption
        '
        Me.pnlLANOption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLANOption.Controls.Add(Me.rdTotalLANActivated)
        Me.pnlLANOption.Controls.Add(Me.rdUpdatedLAN)
        Me.pnlLANOption.Location = New System.Drawing.Point(6, 210)
        Me.pnlLANOption.Name = StringTable.StringAt33366()
        Me.pnlLANOption.Size = New System.Drawing.Size(128, 44)
        Me.pnlLANOption.TabIndex = 43
        Me.pnlLANOption.Visible = False
        '
        'rdTotalLANActivated
        '
        Me.rdTotalLANActivated.AutoSize = True
        Me.rdTotalLANActivated.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.0!)
        Me.rdTotalLANActivated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdTotalLANActivated.Location = New System.Drawing.Point(4, 3)
        Me.rdTotalLANActivated.Margin = New System.Windows.Forms.Padding(0)
        Me.rdTotalLANActivated.Name = StringTable.StringAt33367()
        Me.rdTotalLANActivated.Size = New System.Drawing.Size(109, 18)
        Me.rdTotalLANActivated.TabIndex = 0
        Me.rdTotalLANActivated.Text = StringTable.StringAt33368()
        Me.rdTotalLANActivated.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rdTotalLANActivated.UseVisualStyleBackColor = True
        '
        'rdUpdatedLAN
        '
        Me.rdUpdatedLAN.AutoSize = True
        Me.rdUpdatedLAN.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.0!)
        Me.rdUpdatedLAN.ForeColor = System.Drawing.Color.DarkGreen
        Me.rdUpdatedLAN.Location = New System.Drawing.Point(4, 24)
        Me.rdUpdatedLAN.Margin = New System.Windows.Forms.Padding(0)
        Me.rdUpdatedLAN.Name = StringTable.StringAt33369()
        Me.rdUpdatedLAN.Size = New System.Drawing.Size(122, 18)
        Me.rdUpdatedLAN.TabIndex = 1
        Me.rdUpdatedLAN.Text = StringTable.StringAt33370()
        Me.rdUpdatedLAN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rdUpdatedLAN.UseVisualStyleBackColor = True
        '
        'pnlUpdatedLanCount
        '
        Me.pnlUpdatedLanCount.BackColor = System.Drawing.Color.Ivory
        Me.pnlUpdatedLanCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUpdatedLanCount.Controls.Add(Me.btnLANRenewal)
        Me.pnlUpdatedLanCount.Controls.Add(Me.lblDue2026Cnt)
        Me.pnlUpdatedLanCount.Controls.Add(Me.lblUpdtedLANCount)
        Me.pnlUpdatedLanCount.Controls.Add(Me.lblDuePurch)
        Me.pnlUpdatedLanCount.Controls.Add(Me.Label12)
        Me.pnlUpdatedLanCount.Location = New System.Drawing.Point(351, 5)
        Me.pnlUpdatedLanCount.Name = StringTable.StringAt33371()
        Me.pnlUpdatedLanCount.Size = New System.Drawing.Size(213, 107)
        Me.pnlUpdatedLanCount.TabIndex = 48
        Me.pnlUpdatedLanCount.Visible = False
        '
        'btnLANRenewal
        '
        Me.btnLANRenewal.BackColor = System.Drawing.Color.White
        Me.btnLANRenewal.FlatAppearance.BorderSize = 0
        Me.btnLANRenewal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLANRenewal.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLANRenewal.ForeColor = System.Drawing.Color.Red
        Me.btnLANRenewal.Location = New System.Drawing.Point(182, 3)
        Me.btnLANRenewal.Name = StringTable.StringAt33372()
        Me.btnLANRenewal.Size = New System.Drawing.Size(24, 22)
        Me.btnLANRenewal.TabIndex = 28
        Me.btnLANRenewal.Text = StringTable.CloseButtonText()
        Me.btnLANRenewal.UseVisualStyleBackColor = False
        '
        'lblDue2026Cnt
        '
        Me.lblDue2026Cnt.BackColor = System.Drawing.Color.MistyRose
        Me.lblDue2026Cnt.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDue2026Cnt.ForeColor = System.Drawing.Color.Black
        Me.lblDue2026Cnt.Location = New System.Drawing.Point(148, 69)
        Me.lblDue2026Cnt.Name = StringTable.StringAt33373()
        Me.lblDue2026Cnt.Size = New System.Drawing.Size(37, 25)
        Me.lblDue2026Cnt.TabIndex = 25
        Me.lblDue2026Cnt.Text = StringTable.CountText()
        Me.lblDue2026Cnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUpdtedLANCount
        '
        Me.lblUpdtedLANCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblUpdtedLANCount.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdtedLANCount.ForeColor = System.Drawing.Color.Black
        Me.lblUpdtedLANCount.Location = New System.Drawing.Point(148, 33)
        Me.lblUpdtedLANCount.Name = StringTable.StringAt33374()
        Me.lblUpdtedLANCount.Size = New System.Drawing.Size(37, 25)
        Me.lblUpdtedLANCount.TabIndex = 23
        Me.lblUpdtedLANCount.Text = StringTable.CountText()
        Me.lblUpdtedLANCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDuePurch
        '
        Me.lblDuePurch.BackColor = System.Drawing.Color.Ivory
        Me.lblDuePurch.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuePurch.ForeColor = System.Drawing.Color.Black
        Me.lblDuePurch.Location = New System.Drawing.Point(8, 69)
        Me.lblDuePurch.Name = StringTable.StringAt33375()
        Me.lblDuePurch.Size = New System.Drawing.Size(137, 25)
        Me.lblDuePurch.TabIndex = 24
        Me.lblDuePurch.Text = StringTable.StringAt33376()
        Me.lblDuePurch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Ivory
        Me.Label12.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = StringTable.CachedString400()
        Me.Label12.Size = New System.Drawing.Size(137, 42)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = StringTable.StringAt33377()
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTotLAN
        '
        Me.pnlTotLAN.BackColor = System.Drawing.Color.White
        Me.pnlTotLAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTotLAN.Controls.Add(Me.btnExitTotLAN)
        Me.pnlTotLAN.Controls.Add(Me.Label11)
        Me.pnlTotLAN.Controls.Add(Me.Label25)
        Me.pnlTotLAN.Controls.Add(Me.lblActiveLAN)
        Me.pnlTotLAN.Controls.Add(Me.lblTotalActLANCount)
        Me.pnlTotLAN.Controls.Add(Me.Label24)
        Me.pnlTotLAN.Controls.Add(Me.Label26)
        Me.pnlTotLAN.Location = New System.Drawing.Point(85, 5)
        Me.pnlTotLAN.Name = StringTable.StringAt33378()
        Me.pnlTotLAN.Size = New System.Drawing.Size(236, 150)
        Me.pnlTotLAN.TabIndex = 47
        Me.pnlTotLAN.Visible = False
        '
        'btnExitTotLAN
        '
        Me.btnExitTotLAN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnExitTotLAN.FlatAppearance.BorderSize = 0
        Me.btnExitTotLAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitTotLAN.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitTotLAN.ForeColor = System.Drawing.Color.Red
        Me.btnExitTotLAN.Location = New System.Drawing.Point(207, 1)
        Me.btnExitTotLAN.Name = StringTable.StringAt33379()
        Me.btnExitTotLAN.Size = New System.Drawing.Size(24, 22)
        Me.btnExitTotLAN.TabIndex = 27
        Me.btnExitTotLAN.Text = StringTable.CloseButtonText()
        Me.btnExitTotLAN.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Snow
        Me.Label11.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(7, 96)
        Me.Label11.Name = StringTable.CachedString401()
        Me.Label11.Size = New System.Drawing.Size(224, 48)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = StringTable.StringAt33380()
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(40, 68)
        Me.Label25.Name = StringTable.CachedString483()
        Me.Label25.Size = New System.Drawing.Size(98, 17)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = StringTable.StringAt33381()
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblActiveLAN
        '
        Me.lblActiveLAN.BackColor = System.Drawing.Color.Honeydew
        Me.lblActiveLAN.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActiveLAN.ForeColor = System.Drawing.Color.Black
        Me.lblActiveLAN.Location = New System.Drawing.Point(143, 66)
        Me.lblActiveLAN.Name = StringTable.StringAt33382()
        Me.lblActiveLAN.Size = New System.Drawing.Size(44, 18)
        Me.lblActiveLAN.TabIndex = 23
        Me.lblActiveLAN.Text = StringTable.CountText()
        Me.lblActiveLAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalActLANCount
        '
        Me.lblTotalActLANCount.BackColor = System.Drawing.Color.White
        Me.lblTotalActLANCount.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalActLANCount.ForeColor = System.Drawing.Color.Black
        Me.lblTotalActLANCount.Location = New System.Drawing.Point(143, 40)
        Me.lblTotalActLANCount.Name = StringTable.StringAt33383()
        Me.lblTotalActLANCount.Size = New System.Drawing.Size(44, 18)
        Me.lblTotalActLANCount.TabIndex = 16
        Me.lblTotalActLANCount.Text = StringTable.CountText()
        Me.lblTotalActLANCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(40, 42)
        Me.Label24.Name = StringTable.Label24Name()
        Me.Label24.Size = New System.Drawing.Size(98, 17)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = StringTable.StringAt33384()
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label26.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(29, 7)
        Me.Label26.Name = StringTable.Label26Name()
        Me.Label26.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label26.Size = New System.Drawing.Size(176, 84)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = StringTable.StringAt33385()
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPending2026Cnt
        '
        Me.lblPending2026Cnt.BackColor = System.Drawing.Color.MistyRose
        Me.lblPending2026Cnt.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPending2026Cnt.ForeColor = System.Drawing.Color.Black
        Me.lblPending2026Cnt.Location = New System.Drawing.Point(263, 237)
        Me.lblPending2026Cnt.Name = StringTable.StringAt33386()
        Me.lblPending2026Cnt.Size = New System.Drawing.Size(31, 17)
        Me.lblPending2026Cnt.TabIndex = 46
        Me.lblPending2026Cnt.Text = StringTable.CountText()
        Me.lblPending2026Cnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPending2026Cnt.Visible = False
        '
        'lblPending2026
        '
        Me.lblPending2026.BackColor = System.Drawing.Color.White
        Me.lblPending2026.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.0!)
        Me.lblPending2026.ForeColor = System.Drawing.Color.Black
        Me.lblPending2026.Location = New System.Drawing.Point(182, 235)
        Me.lblPending2026.Name = StringTable.StringAt33387()
        Me.lblPending2026.Size = New System.Drawing.Size(80, 22)
        Me.lblPending2026.TabIndex = 45
        Me.lblPending2026.Text = StringTable.StringAt33388()
        Me.lblPending2026.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPending2026.Visible = False
        '
        'btnMove2Updated
        '
        Me.btnMove2Updated.BackColor = System.Drawing.Color.Ivory
        Me.btnMove2Updated.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove2Updated.Location = New System.Drawing.Point(182, 210)
        Me.btnMove2Updated.Name = StringTable.StringAt33389()
        Me.btnMove2Updated.Size = New System.Drawing.Size(113, 22)
        Me.btnMove2Updated.TabIndex = 44
        Me.btnMove2Updated.Text = StringTable.StringAt33390()
        Me.btnMove2Updated.UseVisualStyleBackColor = False
        Me.btnMove2Updated.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(302, 208)
        Me.Label6.Name = StringTable.Label6Name()
        Me.Label6.Size = New System.Drawing.Size(146, 24)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = StringTable.StringAt33391()
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLANSetup
        '
        Me.btnLANSetup.BackColor = System.Drawing.Color.GhostWhite
        Me.btnLANSetup.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.0!)
        Me.btnLANSetup.Location = New System.Drawing.Point(451, 205)
        Me.btnLANSetup.Name = StringTable.StringAt24015()
        Me.btnLANSetup.Size = New System.Drawing.Size(44, 50)
        Me.btnLANSetup.TabIndex = 39
        Me.btnLANSetup.Text = StringTable.StringAt24016()
        Me.btnLANSetup.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Location = New System.Drawing.Point(394, 233)
        Me.BtnRem.Name = StringTable.GetString899()
        Me.BtnRem.Size = New System.Drawing.Size(55, 22)
        Me.BtnRem.TabIndex = 19
        Me.BtnRem.Text = StringTable.RemoveText()
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCount.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.Black
        Me.lblCount.Location = New System.Drawing.Point(437, 40)
        Me.lblCount.Name = StringTable.CachedString26324()
        Me.lblCount.Size = New System.Drawing.Size(37, 17)
        Me.lblCount.TabIndex = 38
        Me.lblCount.Text = StringTable.CountText()
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(402, 41)
        Me.Label28.Name = StringTable.Label28Name()
        Me.Label28.Size = New System.Drawing.Size(36, 17)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = StringTable.GetString823()
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlhelp
        '
        Me.pnlhelp.BackColor = System.Drawing.Color.White
        Me.pnlhelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlhelp.Controls.Add(Me.Label21)
        Me.pnlhelp.Controls.Add(Me.Label3)
        Me.pnlhelp.Controls.Add(Me.Label20)
        Me.pnlhelp.Controls.Add(Me.Label19)
        Me.pnlhelp.Controls.Add(Me.Label18)
        Me.pnlhelp.Controls.Add(Me.Label17)
        Me.pnlhelp.Controls.Add(Me.Label16)
        Me.pnlhelp.Controls.Add(Me.Label22)
        Me.pnlhelp.Controls.Add(Me.lblHelpTitle)
        Me.pnlhelp.Location = New System.Drawing.Point(10, 339)
        Me.pnlhelp.Name = StringTable.StringAt33392()
        Me.pnlhelp.Size = New System.Drawing.Size(571, 226)
        Me.pnlhelp.TabIndex = 23
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label21.Location = New System.Drawing.Point(29, 172)
        Me.Label21.Name = StringTable.Label21Name()
        Me.Label21.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label21.Size = New System.Drawing.Size(512, 45)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = StringTable.StringAt33393()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.MintCream
        Me.Label3.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 149)
        Me.Label3.Name = StringTable.CachedString606()
        Me.Label3.Size = New System.Drawing.Size(512, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = StringTable.StringAt33394()
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(29, 58)
        Me.Label20.Name = StringTable.Label20Name()
        Me.Label20.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label20.Size = New System.Drawing.Size(512, 16)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = StringTable.StringAt33395()
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.MintCream
        Me.Label19.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(27, 36)
        Me.Label19.Name = StringTable.Label19Name()
        Me.Label19.Size = New System.Drawing.Size(512, 17)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = StringTable.StringAt33396()
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(29, 128)
        Me.Label18.Name = StringTable.Label18Name()
        Me.Label18.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label18.Size = New System.Drawing.Size(512, 16)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = StringTable.StringAt33397()
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Green
        Me.Label17.Location = New System.Drawing.Point(29, 76)
        Me.Label17.Name = StringTable.CachedString497()
        Me.Label17.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(512, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = StringTable.StringAt33398()
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(29, 95)
        Me.Label16.Name = StringTable.CachedString500()
        Me.Label16.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label16.Size = New System.Drawing.Size(512, 32)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = StringTable.StringAt33399()
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(3, 7)
        Me.Label22.Name = StringTable.Label22Name()
        Me.Label22.Size = New System.Drawing.Size(53, 19)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = StringTable.Label22Text()
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.Visible = False
        '
        'lblHelpTitle
        '
        Me.lblHelpTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHelpTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHelpTitle.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblHelpTitle.Name = StringTable.StringAt33400()
        Me.lblHelpTitle.Size = New System.Drawing.Size(569, 31)
        Me.lblHelpTitle.TabIndex = 0
        Me.lblHelpTitle.Text = StringTable.StringAt33401()
        Me.lblHelpTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLANPurchase
        '
        Me.btnLANPurchase.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnLANPurchase.BackgroundImage = CType(resources.GetObject(StringTable.StringAt33402()), System.Drawing.Image)
        Me.btnLANPurchase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLANPurchase.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLANPurchase.ForeColor = System.Drawing.Color.Black
        Me.btnLANPurchase.Location = New System.Drawing.Point(330, 39)
        Me.btnLANPurchase.Name = StringTable.StringAt33403()
        Me.btnLANPurchase.Size = New System.Drawing.Size(22, 20)
        Me.btnLANPurchase.TabIndex = 610
        Me.btnLANPurchase.TabStop = False
        Me.btnLANPurchase.UseVisualStyleBackColor = False
        '
        'btnVideo
        '
        Me.btnVideo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnVideo.BackgroundImage = CType(resources.GetObject(StringTable.GetString4599()), System.Drawing.Image)
        Me.btnVideo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVideo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideo.ForeColor = System.Drawing.Color.Black
        Me.btnVideo.Location = New System.Drawing.Point(559, 39)
        Me.btnVideo.Name = StringTable.GetString4600()
        Me.btnVideo.Size = New System.Drawing.Size(22, 20)
        Me.btnVideo.TabIndex = 609
        Me.btnVideo.TabStop = False
        Me.btnVideo.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(354, 39)
        Me.Button3.Name = StringTable.Button3Name()
        Me.Button3.Size = New System.Drawing.Size(34, 20)
        Me.Button3.TabIndex = 608
        Me.Button3.Text = StringTable.StringAt33404()
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.MintCream
        Me.Button2.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.0!)
        Me.Button2.Location = New System.Drawing.Point(490, 39)
        Me.Button2.Name = StringTable.Button2Name()
        Me.Button2.Size = New System.Drawing.Size(66, 20)
        Me.Button2.TabIndex = 607
        Me.Button2.Text = StringTable.StringAt33346()
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(18, 37)
        Me.Label7.Name = StringTable.Label7Name()
        Me.Label7.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(563, 23)
        Me.Label7.TabIndex = 611
        Me.Label7.Text = StringTable.StringAt33405()
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.BackColor = System.Drawing.Color.LightYellow
        Me.lblPleaseWait.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait.Location = New System.Drawing.Point(10, 37)
        Me.lblPleaseWait.Name = StringTable.GetString4612()
        Me.lblPleaseWait.Size = New System.Drawing.Size(570, 22)
        Me.lblPleaseWait.TabIndex = 612
        Me.lblPleaseWait.Text = StringTable.LazyString26094()
        Me.lblPleaseWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPleaseWait.Visible = False
        '
        'LanManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(589, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.btnLANPurchase)
        Me.Controls.Add(Me.btnVideo)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.PgrBar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlhelp)
        Me.Controls.Add(Me.PnlMod)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblPleaseWait)
        Me.Controls.Add(Me.PnlGrd)
        Me.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = StringTable.StringAt33406()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DGrdClntLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMod.ResumeLayout(False)
        Me.PnlMod.PerformLayout()
        Me.PnlGrd.ResumeLayout(False)
        Me.PnlGrd.PerformLayout()
        Me.pnlLANOption.ResumeLayout(False)
        Me.pnlLANOption.PerformLayout()
        Me.pnlUpdatedLanCount.ResumeLayout(False)
        Me.pnlTotLAN.ResumeLayout(False)
        Me.pnlhelp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DGrdClntLst As System.Windows.Forms.DataGridView
    Friend WithEvents BtnUpdt As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents PgrBar As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents PnlMod As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnBrws As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtLanPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnSBack As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtInstDt As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents TxtInstBy As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PnlGrd As System.Windows.Forms.Panel
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents CboOsName As System.Windows.Forms.ComboBox
    Friend WithEvents LblAREA As System.Windows.Forms.Label
    Friend WithEvents TxtPCName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkCrFolder As System.Windows.Forms.CheckBox
    Friend WithEvents pnlhelp As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblHelpTitle As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnLANPurchase As System.Windows.Forms.Button
    Friend WithEvents btnVideo As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents chkYrBought As System.Windows.Forms.CheckBox
    Friend WithEvents pnlUpdatedLanCount As System.Windows.Forms.Panel
    Friend WithEvents btnLANRenewal As System.Windows.Forms.Button
    Friend WithEvents lblDue2026Cnt As System.Windows.Forms.Label
    Friend WithEvents lblUpdtedLANCount As System.Windows.Forms.Label
    Friend WithEvents lblDuePurch As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pnlTotLAN As System.Windows.Forms.Panel
    Friend WithEvents btnExitTotLAN As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblActiveLAN As System.Windows.Forms.Label
    Friend WithEvents lblTotalActLANCount As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblPending2026Cnt As System.Windows.Forms.Label
    Friend WithEvents lblPending2026 As System.Windows.Forms.Label
    Friend WithEvents btnMove2Updated As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnLANSetup As System.Windows.Forms.Button
    Friend WithEvents pnlLANOption As System.Windows.Forms.Panel
    Friend WithEvents rdTotalLANActivated As System.Windows.Forms.RadioButton
    Friend WithEvents rdUpdatedLAN As System.Windows.Forms.RadioButton
End Class
End Namespace
