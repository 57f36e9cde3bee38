Imports Localization

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemMasterForm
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemMasterForm))
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.ChkRateDec = New System.Windows.Forms.CheckBox()
        Me.TxtRateDec = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel22 = New System.Windows.Forms.Label()
        Me.ChkQtyDec = New System.Windows.Forms.CheckBox()
        Me.TxtQtyDec = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboUqc = New System.Windows.Forms.ComboBox()
        Me.PnlGarm = New System.Windows.Forms.Panel()
        Me.CaptionLabel9 = New System.Windows.Forms.Label()
        Me.QuantityField10 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel10 = New System.Windows.Forms.Label()
        Me.QuantityField9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel11 = New System.Windows.Forms.Label()
        Me.QuantityField8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel5 = New System.Windows.Forms.Label()
        Me.QuantityField7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel13 = New System.Windows.Forms.Label()
        Me.QuantityField6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel8 = New System.Windows.Forms.Label()
        Me.QuantityField5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel7 = New System.Windows.Forms.Label()
        Me.QuantityField4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel14 = New System.Windows.Forms.Label()
        Me.QuantityField3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel15 = New System.Windows.Forms.Label()
        Me.QuantityField2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CaptionLabel16 = New System.Windows.Forms.Label()
        Me.QuantityField1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboUnit = New System.Windows.Forms.ComboBox()
        Me.CaptionLabel4 = New System.Windows.Forms.Label()
        Me.CaptionLabel12 = New System.Windows.Forms.Label()
        Me.CboGstRate = New System.Windows.Forms.ComboBox()
        Me.ChkTaxCredNA = New System.Windows.Forms.CheckBox()
        Me.TxtICode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.TxtGCode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CaptionLabel17 = New System.Windows.Forms.Label()
        Me.CaptionLabel2 = New System.Windows.Forms.Label()
        Me.CaptionLabel6 = New System.Windows.Forms.Label()
        Me.BtnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CaptionLabel3 = New System.Windows.Forms.Label()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgGName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGHsn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGStRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgUnitType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTaxCrApli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaptionLabel1 = New System.Windows.Forms.Label()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.PnlGrid = New mySWTOOL.melraRel.PanelGridList()
        Me.BtnCopy = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.PnlEntry.SuspendLayout()
        Me.PnlGarm.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.Location = New System.Drawing.Point(770, 2)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = StringTable.BtnExitName()
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnExit.TabIndex = 118
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = StringTable.BtnExitText()
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = StringTable.LblTitleName()
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 117
        Me.LblTitle.Text = StringTable.FormTitleText()
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.White
        Me.PnlEntry.Controls.Add(Me.ChkRateDec)
        Me.PnlEntry.Controls.Add(Me.TxtRateDec)
        Me.PnlEntry.Controls.Add(Me.CaptionLabel22)
        Me.PnlEntry.Controls.Add(Me.ChkQtyDec)
        Me.PnlEntry.Controls.Add(Me.TxtQtyDec)
        Me.PnlEntry.Controls.Add(Me.CboUqc)
        Me.PnlEntry.Controls.Add(Me.PnlGarm)
        Me.PnlEntry.Controls.Add(Me.CboUnit)
        Me.PnlEntry.Controls.Add(Me.CaptionLabel4)
        Me.PnlEntry.Controls.Add(Me.CaptionLabel12)
        Me.PnlEntry.Controls.Add(Me.CboGstRate)
        Me.PnlEntry.Controls.Add(Me.ChkTaxCredNA)
        Me.PnlEntry.Controls.Add(Me.TxtICode)
        Me.PnlEntry.Controls.Add(Me.LblCode)
        Me.PnlEntry.Controls.Add(Me.TxtGCode)
        Me.PnlEntry.Controls.Add(Me.TxtGName)
        Me.PnlEntry.Controls.Add(Me.BtnBack)
        Me.PnlEntry.Controls.Add(Me.CaptionLabel17)
        Me.PnlEntry.Controls.Add(Me.CaptionLabel2)
        Me.PnlEntry.Controls.Add(Me.CaptionLabel6)
        Me.PnlEntry.Controls.Add(Me.BtnSave)
        Me.PnlEntry.Controls.Add(Me.CaptionLabel3)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 32)
        Me.PnlEntry.Name = StringTable.DecodedText3237()
        Me.PnlEntry.Size = New System.Drawing.Size(800, 485)
        Me.PnlEntry.TabIndex = 120
        Me.PnlEntry.TabStop = True
        Me.PnlEntry.Visible = False
        '
        'ChkRateDec
        '
        Me.ChkRateDec.AutoSize = True
        Me.ChkRateDec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChkRateDec.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRateDec.Location = New System.Drawing.Point(272, 266)
        Me.ChkRateDec.Name = StringTable.ChkRateDecName()
        Me.ChkRateDec.Size = New System.Drawing.Size(112, 19)
        Me.ChkRateDec.TabIndex = 9
        Me.ChkRateDec.Text = StringTable.ChkRateDecText()
        Me.ChkRateDec.UseVisualStyleBackColor = False
        '
        'TxtRateDec
        '
        Me.TxtRateDec.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRateDec.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtRateDec.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRateDec.AllowHelp = False
        Me.TxtRateDec.AllowsNegative = False
        Me.TxtRateDec.AllowsSpaces = True
        Me.TxtRateDec.AllowType = False
        Me.TxtRateDec.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtRateDec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRateDec.CharCase = False
        Me.TxtRateDec.conStr = Nothing
        Me.TxtRateDec.DecimalsPlaces = CType(0, Short)
        Me.TxtRateDec.Enabled = False
        Me.TxtRateDec.EnableHelpButton = False
        Me.TxtRateDec.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRateDec.ForeColor = System.Drawing.Color.Black
        Me.TxtRateDec.HasParentCntrl = True
        Me.TxtRateDec.HelpFieldName = StringTable.EmptyText()
        Me.TxtRateDec.HelpImage = Nothing
        Me.TxtRateDec.HelpKeyField = StringTable.EmptyText()
        Me.TxtRateDec.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRateDec.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtRateDec.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRateDec.Location = New System.Drawing.Point(408, 265)
        Me.TxtRateDec.MaxLength = 1
        Me.TxtRateDec.MaxValue = 999999999999999.0R
        Me.TxtRateDec.MinValue = 0.0R
        Me.TxtRateDec.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Integer
        Me.TxtRateDec.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.TxtRateDec.Name = StringTable.TxtRateDecName()
        Me.TxtRateDec.OpenHelpUp = False
        Me.TxtRateDec.PinCode = False
        Me.TxtRateDec.Size = New System.Drawing.Size(35, 21)
        Me.TxtRateDec.TabIndex = 10
        Me.TxtRateDec.TableName = StringTable.EmptyText()
        Me.TxtRateDec.Text = StringTable.SizeCaption2()
        Me.TxtRateDec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CaptionLabel22
        '
        Me.CaptionLabel22.AutoSize = True
        Me.CaptionLabel22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel22.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel22.Location = New System.Drawing.Point(358, 215)
        Me.CaptionLabel22.Name = StringTable.CaptionLabel22Name()
        Me.CaptionLabel22.Size = New System.Drawing.Size(91, 15)
        Me.CaptionLabel22.TabIndex = 481
        Me.CaptionLabel22.Text = StringTable.CaptionLabel22Text()
        '
        'ChkQtyDec
        '
        Me.ChkQtyDec.AutoSize = True
        Me.ChkQtyDec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChkQtyDec.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkQtyDec.Location = New System.Drawing.Point(272, 242)
        Me.ChkQtyDec.Name = StringTable.ChkQtyDecName()
        Me.ChkQtyDec.Size = New System.Drawing.Size(130, 19)
        Me.ChkQtyDec.TabIndex = 7
        Me.ChkQtyDec.Text = StringTable.ChkQtyDecText()
        Me.ChkQtyDec.UseVisualStyleBackColor = False
        '
        'TxtQtyDec
        '
        Me.TxtQtyDec.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQtyDec.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtQtyDec.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQtyDec.AllowHelp = False
        Me.TxtQtyDec.AllowsNegative = False
        Me.TxtQtyDec.AllowsSpaces = True
        Me.TxtQtyDec.AllowType = False
        Me.TxtQtyDec.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtQtyDec.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQtyDec.CharCase = False
        Me.TxtQtyDec.conStr = Nothing
        Me.TxtQtyDec.DecimalsPlaces = CType(0, Short)
        Me.TxtQtyDec.Enabled = False
        Me.TxtQtyDec.EnableHelpButton = False
        Me.TxtQtyDec.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQtyDec.ForeColor = System.Drawing.Color.Black
        Me.TxtQtyDec.HasParentCntrl = True
        Me.TxtQtyDec.HelpFieldName = StringTable.EmptyText()
        Me.TxtQtyDec.HelpImage = Nothing
        Me.TxtQtyDec.HelpKeyField = StringTable.EmptyText()
        Me.TxtQtyDec.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQtyDec.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtQtyDec.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQtyDec.Location = New System.Drawing.Point(408, 240)
        Me.TxtQtyDec.MaxLength = 1
        Me.TxtQtyDec.MaxValue = 999999999999999.0R
        Me.TxtQtyDec.MinValue = 0.0R
        Me.TxtQtyDec.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Integer
        Me.TxtQtyDec.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.TxtQtyDec.Name = StringTable.TxtQtyDecName()
        Me.TxtQtyDec.OpenHelpUp = False
        Me.TxtQtyDec.PinCode = False
        Me.TxtQtyDec.Size = New System.Drawing.Size(35, 21)
        Me.TxtQtyDec.TabIndex = 8
        Me.TxtQtyDec.TableName = StringTable.EmptyText()
        Me.TxtQtyDec.Text = StringTable.DecimalsDefaultText()
        Me.TxtQtyDec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CboUqc
        '
        Me.CboUqc.BackColor = System.Drawing.Color.White
        Me.CboUqc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUqc.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboUqc.FormattingEnabled = True
        Me.CboUqc.Items.AddRange(New Object() {StringTable.GetString4049(), StringTable.GetString4050(), StringTable.GetString4051(), StringTable.GetString4052(), StringTable.GetString4053(), StringTable.GetString4054(), StringTable.GetString4055(), StringTable.GetString4056(), StringTable.GetString4057(), StringTable.GetString4058(), StringTable.GetString4059(), StringTable.GetString4060(), StringTable.GetString4061(), StringTable.GetString4062(), StringTable.GetString4063(), StringTable.GetString4064(), StringTable.GetString4065(), StringTable.GetString4066(), StringTable.GetString4067(), StringTable.GetString4068(), StringTable.GetString4069(), StringTable.GetString4070(), StringTable.GetString4071(), StringTable.GetString4072(), StringTable.GetString4073(), StringTable.GetString4074(), StringTable.GetString4075(), StringTable.GetString4076(), StringTable.GetString4077(), StringTable.GetString4078(), StringTable.GetString4079(), StringTable.GetString4080(), StringTable.GetString4081(), StringTable.GetString4082(), StringTable.GetString4083(), StringTable.GetString4084(), StringTable.GetString4085(), StringTable.GetString4086(), StringTable.GetString4087(), StringTable.GetString4088(), StringTable.GetString4089(), StringTable.GetString4090(), StringTable.GetString4091(), StringTable.GetString4092()})
        Me.CboUqc.Location = New System.Drawing.Point(464, 212)
        Me.CboUqc.Name = StringTable.StringAt19958()
        Me.CboUqc.Size = New System.Drawing.Size(108, 23)
        Me.CboUqc.TabIndex = 6
        '
        'PnlGarm
        '
        Me.PnlGarm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGarm.Controls.Add(Me.CaptionLabel9)
        Me.PnlGarm.Controls.Add(Me.QuantityField10)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel10)
        Me.PnlGarm.Controls.Add(Me.QuantityField9)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel11)
        Me.PnlGarm.Controls.Add(Me.QuantityField8)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel5)
        Me.PnlGarm.Controls.Add(Me.QuantityField7)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel13)
        Me.PnlGarm.Controls.Add(Me.QuantityField6)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel8)
        Me.PnlGarm.Controls.Add(Me.QuantityField5)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel7)
        Me.PnlGarm.Controls.Add(Me.QuantityField4)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel14)
        Me.PnlGarm.Controls.Add(Me.QuantityField3)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel15)
        Me.PnlGarm.Controls.Add(Me.QuantityField2)
        Me.PnlGarm.Controls.Add(Me.CaptionLabel16)
        Me.PnlGarm.Controls.Add(Me.QuantityField1)
        Me.PnlGarm.Location = New System.Drawing.Point(151, 297)
        Me.PnlGarm.Name = StringTable.CachedText6298()
        Me.PnlGarm.Size = New System.Drawing.Size(536, 49)
        Me.PnlGarm.TabIndex = 11
        '
        'CaptionLabel9
        '
        Me.CaptionLabel9.AutoSize = True
        Me.CaptionLabel9.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel9.Location = New System.Drawing.Point(497, 6)
        Me.CaptionLabel9.Name = StringTable.CachedString523()
        Me.CaptionLabel9.Size = New System.Drawing.Size(21, 15)
        Me.CaptionLabel9.TabIndex = 387
        Me.CaptionLabel9.Text = StringTable.SizeCaption10()
        '
        'QuantityField10
        '
        Me.QuantityField10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField10.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField10.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField10.AllowHelp = False
        Me.QuantityField10.AllowsNegative = False
        Me.QuantityField10.AllowsSpaces = True
        Me.QuantityField10.AllowType = False
        Me.QuantityField10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField10.CharCase = True
        Me.QuantityField10.conStr = Nothing
        Me.QuantityField10.DecimalsPlaces = CType(0, Short)
        Me.QuantityField10.EnableHelpButton = False
        Me.QuantityField10.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField10.ForeColor = System.Drawing.Color.Black
        Me.QuantityField10.HasParentCntrl = True
        Me.QuantityField10.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField10.HelpImage = Nothing
        Me.QuantityField10.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField10.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField10.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField10.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField10.Location = New System.Drawing.Point(485, 22)
        Me.QuantityField10.MaxLength = 5
        Me.QuantityField10.MaxValue = 999999999999999.0R
        Me.QuantityField10.MinValue = 0.0R
        Me.QuantityField10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField10.Name = StringTable.CachedText6300()
        Me.QuantityField10.OpenHelpUp = False
        Me.QuantityField10.PinCode = False
        Me.QuantityField10.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField10.TabIndex = 15
        Me.QuantityField10.TableName = StringTable.EmptyText()
        '
        'CaptionLabel10
        '
        Me.CaptionLabel10.AutoSize = True
        Me.CaptionLabel10.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel10.Location = New System.Drawing.Point(444, 6)
        Me.CaptionLabel10.Name = StringTable.CaptionLabel10Name()
        Me.CaptionLabel10.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel10.TabIndex = 385
        Me.CaptionLabel10.Text = StringTable.CachedText1466()
        '
        'QuantityField9
        '
        Me.QuantityField9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField9.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField9.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField9.AllowHelp = False
        Me.QuantityField9.AllowsNegative = False
        Me.QuantityField9.AllowsSpaces = True
        Me.QuantityField9.AllowType = False
        Me.QuantityField9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField9.CharCase = True
        Me.QuantityField9.conStr = Nothing
        Me.QuantityField9.DecimalsPlaces = CType(0, Short)
        Me.QuantityField9.EnableHelpButton = False
        Me.QuantityField9.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField9.ForeColor = System.Drawing.Color.Black
        Me.QuantityField9.HasParentCntrl = True
        Me.QuantityField9.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField9.HelpImage = Nothing
        Me.QuantityField9.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField9.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField9.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField9.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField9.Location = New System.Drawing.Point(432, 22)
        Me.QuantityField9.MaxLength = 5
        Me.QuantityField9.MaxValue = 999999999999999.0R
        Me.QuantityField9.MinValue = 0.0R
        Me.QuantityField9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField9.Name = StringTable.CachedText6301()
        Me.QuantityField9.OpenHelpUp = False
        Me.QuantityField9.PinCode = False
        Me.QuantityField9.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField9.TabIndex = 14
        Me.QuantityField9.TableName = StringTable.EmptyText()
        '
        'CaptionLabel11
        '
        Me.CaptionLabel11.AutoSize = True
        Me.CaptionLabel11.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel11.Location = New System.Drawing.Point(391, 6)
        Me.CaptionLabel11.Name = StringTable.CachedString401()
        Me.CaptionLabel11.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel11.TabIndex = 383
        Me.CaptionLabel11.Text = StringTable.SizeCaption8()
        '
        'QuantityField8
        '
        Me.QuantityField8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField8.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField8.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField8.AllowHelp = False
        Me.QuantityField8.AllowsNegative = False
        Me.QuantityField8.AllowsSpaces = True
        Me.QuantityField8.AllowType = False
        Me.QuantityField8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField8.CharCase = True
        Me.QuantityField8.conStr = Nothing
        Me.QuantityField8.DecimalsPlaces = CType(0, Short)
        Me.QuantityField8.EnableHelpButton = False
        Me.QuantityField8.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField8.ForeColor = System.Drawing.Color.Black
        Me.QuantityField8.HasParentCntrl = True
        Me.QuantityField8.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField8.HelpImage = Nothing
        Me.QuantityField8.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField8.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField8.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField8.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField8.Location = New System.Drawing.Point(379, 22)
        Me.QuantityField8.MaxLength = 5
        Me.QuantityField8.MaxValue = 999999999999999.0R
        Me.QuantityField8.MinValue = 0.0R
        Me.QuantityField8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField8.Name = StringTable.CachedText6302()
        Me.QuantityField8.OpenHelpUp = False
        Me.QuantityField8.PinCode = False
        Me.QuantityField8.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField8.TabIndex = 13
        Me.QuantityField8.TableName = StringTable.EmptyText()
        '
        'CaptionLabel5
        '
        Me.CaptionLabel5.AutoSize = True
        Me.CaptionLabel5.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel5.Location = New System.Drawing.Point(338, 6)
        Me.CaptionLabel5.Name = StringTable.CaptionLabel5Name()
        Me.CaptionLabel5.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel5.TabIndex = 381
        Me.CaptionLabel5.Text = StringTable.SizeCaption7()
        '
        'QuantityField7
        '
        Me.QuantityField7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField7.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField7.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField7.AllowHelp = False
        Me.QuantityField7.AllowsNegative = False
        Me.QuantityField7.AllowsSpaces = True
        Me.QuantityField7.AllowType = False
        Me.QuantityField7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField7.CharCase = True
        Me.QuantityField7.conStr = Nothing
        Me.QuantityField7.DecimalsPlaces = CType(0, Short)
        Me.QuantityField7.EnableHelpButton = False
        Me.QuantityField7.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField7.ForeColor = System.Drawing.Color.Black
        Me.QuantityField7.HasParentCntrl = True
        Me.QuantityField7.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField7.HelpImage = Nothing
        Me.QuantityField7.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField7.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField7.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField7.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField7.Location = New System.Drawing.Point(326, 22)
        Me.QuantityField7.MaxLength = 5
        Me.QuantityField7.MaxValue = 999999999999999.0R
        Me.QuantityField7.MinValue = 0.0R
        Me.QuantityField7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField7.Name = StringTable.CachedText6303()
        Me.QuantityField7.OpenHelpUp = False
        Me.QuantityField7.PinCode = False
        Me.QuantityField7.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField7.TabIndex = 12
        Me.QuantityField7.TableName = StringTable.EmptyText()
        '
        'CaptionLabel13
        '
        Me.CaptionLabel13.AutoSize = True
        Me.CaptionLabel13.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel13.Location = New System.Drawing.Point(285, 6)
        Me.CaptionLabel13.Name = StringTable.CachedString399()
        Me.CaptionLabel13.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel13.TabIndex = 379
        Me.CaptionLabel13.Text = StringTable.GetString5642()
        '
        'QuantityField6
        '
        Me.QuantityField6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField6.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField6.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField6.AllowHelp = False
        Me.QuantityField6.AllowsNegative = False
        Me.QuantityField6.AllowsSpaces = True
        Me.QuantityField6.AllowType = False
        Me.QuantityField6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField6.CharCase = True
        Me.QuantityField6.conStr = Nothing
        Me.QuantityField6.DecimalsPlaces = CType(0, Short)
        Me.QuantityField6.EnableHelpButton = False
        Me.QuantityField6.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField6.ForeColor = System.Drawing.Color.Black
        Me.QuantityField6.HasParentCntrl = True
        Me.QuantityField6.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField6.HelpImage = Nothing
        Me.QuantityField6.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField6.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField6.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField6.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField6.Location = New System.Drawing.Point(273, 22)
        Me.QuantityField6.MaxLength = 5
        Me.QuantityField6.MaxValue = 999999999999999.0R
        Me.QuantityField6.MinValue = 0.0R
        Me.QuantityField6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField6.Name = StringTable.CachedText6304()
        Me.QuantityField6.OpenHelpUp = False
        Me.QuantityField6.PinCode = False
        Me.QuantityField6.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField6.TabIndex = 11
        Me.QuantityField6.TableName = StringTable.EmptyText()
        '
        'CaptionLabel8
        '
        Me.CaptionLabel8.AutoSize = True
        Me.CaptionLabel8.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel8.Location = New System.Drawing.Point(232, 6)
        Me.CaptionLabel8.Name = StringTable.CachedString411()
        Me.CaptionLabel8.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel8.TabIndex = 377
        Me.CaptionLabel8.Text = StringTable.GetString4044()
        '
        'QuantityField5
        '
        Me.QuantityField5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField5.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField5.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField5.AllowHelp = False
        Me.QuantityField5.AllowsNegative = False
        Me.QuantityField5.AllowsSpaces = True
        Me.QuantityField5.AllowType = False
        Me.QuantityField5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField5.CharCase = True
        Me.QuantityField5.conStr = Nothing
        Me.QuantityField5.DecimalsPlaces = CType(0, Short)
        Me.QuantityField5.EnableHelpButton = False
        Me.QuantityField5.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField5.ForeColor = System.Drawing.Color.Black
        Me.QuantityField5.HasParentCntrl = True
        Me.QuantityField5.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField5.HelpImage = Nothing
        Me.QuantityField5.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField5.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField5.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField5.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField5.Location = New System.Drawing.Point(220, 22)
        Me.QuantityField5.MaxLength = 5
        Me.QuantityField5.MaxValue = 999999999999999.0R
        Me.QuantityField5.MinValue = 0.0R
        Me.QuantityField5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField5.Name = StringTable.CachedText6305()
        Me.QuantityField5.OpenHelpUp = False
        Me.QuantityField5.PinCode = False
        Me.QuantityField5.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField5.TabIndex = 10
        Me.QuantityField5.TableName = StringTable.EmptyText()
        '
        'CaptionLabel7
        '
        Me.CaptionLabel7.AutoSize = True
        Me.CaptionLabel7.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel7.Location = New System.Drawing.Point(179, 6)
        Me.CaptionLabel7.Name = StringTable.CaptionLabel7Name()
        Me.CaptionLabel7.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel7.TabIndex = 375
        Me.CaptionLabel7.Text = StringTable.GetString5641()
        '
        'QuantityField4
        '
        Me.QuantityField4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField4.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField4.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField4.AllowHelp = False
        Me.QuantityField4.AllowsNegative = False
        Me.QuantityField4.AllowsSpaces = True
        Me.QuantityField4.AllowType = False
        Me.QuantityField4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField4.CharCase = True
        Me.QuantityField4.conStr = Nothing
        Me.QuantityField4.DecimalsPlaces = CType(0, Short)
        Me.QuantityField4.EnableHelpButton = False
        Me.QuantityField4.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField4.ForeColor = System.Drawing.Color.Black
        Me.QuantityField4.HasParentCntrl = True
        Me.QuantityField4.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField4.HelpImage = Nothing
        Me.QuantityField4.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField4.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField4.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField4.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField4.Location = New System.Drawing.Point(167, 22)
        Me.QuantityField4.MaxLength = 5
        Me.QuantityField4.MaxValue = 999999999999999.0R
        Me.QuantityField4.MinValue = 0.0R
        Me.QuantityField4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField4.Name = StringTable.CachedText6306()
        Me.QuantityField4.OpenHelpUp = False
        Me.QuantityField4.PinCode = False
        Me.QuantityField4.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField4.TabIndex = 9
        Me.QuantityField4.TableName = StringTable.EmptyText()
        '
        'CaptionLabel14
        '
        Me.CaptionLabel14.AutoSize = True
        Me.CaptionLabel14.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel14.Location = New System.Drawing.Point(126, 6)
        Me.CaptionLabel14.Name = StringTable.CachedString507()
        Me.CaptionLabel14.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel14.TabIndex = 373
        Me.CaptionLabel14.Text = StringTable.GetString4043()
        '
        'QuantityField3
        '
        Me.QuantityField3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField3.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField3.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField3.AllowHelp = False
        Me.QuantityField3.AllowsNegative = False
        Me.QuantityField3.AllowsSpaces = True
        Me.QuantityField3.AllowType = False
        Me.QuantityField3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField3.CharCase = True
        Me.QuantityField3.conStr = Nothing
        Me.QuantityField3.DecimalsPlaces = CType(0, Short)
        Me.QuantityField3.EnableHelpButton = False
        Me.QuantityField3.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField3.ForeColor = System.Drawing.Color.Black
        Me.QuantityField3.HasParentCntrl = True
        Me.QuantityField3.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField3.HelpImage = Nothing
        Me.QuantityField3.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField3.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField3.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField3.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField3.Location = New System.Drawing.Point(114, 22)
        Me.QuantityField3.MaxLength = 5
        Me.QuantityField3.MaxValue = 999999999999999.0R
        Me.QuantityField3.MinValue = 0.0R
        Me.QuantityField3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField3.Name = StringTable.CachedText6307()
        Me.QuantityField3.OpenHelpUp = False
        Me.QuantityField3.PinCode = False
        Me.QuantityField3.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField3.TabIndex = 8
        Me.QuantityField3.TableName = StringTable.EmptyText()
        '
        'CaptionLabel15
        '
        Me.CaptionLabel15.AutoSize = True
        Me.CaptionLabel15.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel15.Location = New System.Drawing.Point(73, 6)
        Me.CaptionLabel15.Name = StringTable.CaptionLabel15Name()
        Me.CaptionLabel15.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel15.TabIndex = 371
        Me.CaptionLabel15.Text = StringTable.SizeCaption2()
        '
        'QuantityField2
        '
        Me.QuantityField2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField2.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField2.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField2.AllowHelp = False
        Me.QuantityField2.AllowsNegative = False
        Me.QuantityField2.AllowsSpaces = True
        Me.QuantityField2.AllowType = False
        Me.QuantityField2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField2.CharCase = True
        Me.QuantityField2.conStr = Nothing
        Me.QuantityField2.DecimalsPlaces = CType(0, Short)
        Me.QuantityField2.EnableHelpButton = False
        Me.QuantityField2.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField2.ForeColor = System.Drawing.Color.Black
        Me.QuantityField2.HasParentCntrl = True
        Me.QuantityField2.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField2.HelpImage = Nothing
        Me.QuantityField2.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField2.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField2.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField2.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField2.Location = New System.Drawing.Point(61, 22)
        Me.QuantityField2.MaxLength = 5
        Me.QuantityField2.MaxValue = 999999999999999.0R
        Me.QuantityField2.MinValue = 0.0R
        Me.QuantityField2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField2.Name = StringTable.CachedText6308()
        Me.QuantityField2.OpenHelpUp = False
        Me.QuantityField2.PinCode = False
        Me.QuantityField2.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField2.TabIndex = 7
        Me.QuantityField2.TableName = StringTable.EmptyText()
        '
        'CaptionLabel16
        '
        Me.CaptionLabel16.AutoSize = True
        Me.CaptionLabel16.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel16.Location = New System.Drawing.Point(20, 6)
        Me.CaptionLabel16.Name = StringTable.CachedString500()
        Me.CaptionLabel16.Size = New System.Drawing.Size(14, 15)
        Me.CaptionLabel16.TabIndex = 369
        Me.CaptionLabel16.Text = StringTable.SizeCaption1()
        '
        'QuantityField1
        '
        Me.QuantityField1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityField1.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField1.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField1.AllowHelp = False
        Me.QuantityField1.AllowsNegative = False
        Me.QuantityField1.AllowsSpaces = True
        Me.QuantityField1.AllowType = False
        Me.QuantityField1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.QuantityField1.CharCase = True
        Me.QuantityField1.conStr = Nothing
        Me.QuantityField1.DecimalsPlaces = CType(0, Short)
        Me.QuantityField1.EnableHelpButton = False
        Me.QuantityField1.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityField1.ForeColor = System.Drawing.Color.Black
        Me.QuantityField1.HasParentCntrl = True
        Me.QuantityField1.HelpFieldName = StringTable.EmptyText()
        Me.QuantityField1.HelpImage = Nothing
        Me.QuantityField1.HelpKeyField = StringTable.EmptyText()
        Me.QuantityField1.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityField1.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.QuantityField1.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityField1.Location = New System.Drawing.Point(8, 22)
        Me.QuantityField1.MaxLength = 5
        Me.QuantityField1.MaxValue = 999999999999999.0R
        Me.QuantityField1.MinValue = 0.0R
        Me.QuantityField1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.QuantityField1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.QuantityField1.Name = StringTable.CachedText6309()
        Me.QuantityField1.OpenHelpUp = False
        Me.QuantityField1.PinCode = False
        Me.QuantityField1.Size = New System.Drawing.Size(42, 21)
        Me.QuantityField1.TabIndex = 6
        Me.QuantityField1.TableName = StringTable.EmptyText()
        '
        'CboUnit
        '
        Me.CboUnit.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboUnit.FormattingEnabled = True
        Me.CboUnit.Items.AddRange(New Object() {StringTable.LookupString17316(), StringTable.LookupString17317(), StringTable.LookupString17318(), StringTable.GetCachedString11468()})
        Me.CboUnit.Location = New System.Drawing.Point(272, 211)
        Me.CboUnit.MaxLength = 10
        Me.CboUnit.Name = StringTable.CboUnitName()
        Me.CboUnit.Size = New System.Drawing.Size(78, 23)
        Me.CboUnit.TabIndex = 5
        '
        'CaptionLabel4
        '
        Me.CaptionLabel4.AutoSize = True
        Me.CaptionLabel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel4.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel4.Location = New System.Drawing.Point(150, 215)
        Me.CaptionLabel4.Name = StringTable.CaptionLabel4Name()
        Me.CaptionLabel4.Size = New System.Drawing.Size(57, 15)
        Me.CaptionLabel4.TabIndex = 372
        Me.CaptionLabel4.Text = StringTable.CaptionLabel4Text()
        '
        'CaptionLabel12
        '
        Me.CaptionLabel12.AutoSize = True
        Me.CaptionLabel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel12.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel12.Location = New System.Drawing.Point(333, 155)
        Me.CaptionLabel12.Name = StringTable.CachedString400()
        Me.CaptionLabel12.Size = New System.Drawing.Size(18, 15)
        Me.CaptionLabel12.TabIndex = 369
        Me.CaptionLabel12.Text = StringTable.CaptionLabel12Text()
        '
        'CboGstRate
        '
        Me.CboGstRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGstRate.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGstRate.FormattingEnabled = True
        Me.CboGstRate.Items.AddRange(New Object() {StringTable.DecimalsDefaultText(), StringTable.GetString4042(), StringTable.GetString4043(), StringTable.GetString4044(), StringTable.GetString4045(), StringTable.GetString4046(), StringTable.GetString4047(), StringTable.CachedString18103()})
        Me.CboGstRate.Location = New System.Drawing.Point(272, 150)
        Me.CboGstRate.Name = StringTable.DecodedText3403()
        Me.CboGstRate.Size = New System.Drawing.Size(59, 23)
        Me.CboGstRate.TabIndex = 3
        '
        'ChkTaxCredNA
        '
        Me.ChkTaxCredNA.AutoSize = True
        Me.ChkTaxCredNA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChkTaxCredNA.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTaxCredNA.Location = New System.Drawing.Point(272, 388)
        Me.ChkTaxCredNA.Name = StringTable.ChkTaxCredNAName()
        Me.ChkTaxCredNA.Size = New System.Drawing.Size(197, 19)
        Me.ChkTaxCredNA.TabIndex = 15
        Me.ChkTaxCredNA.Text = StringTable.ChkTaxCredNAText()
        Me.ChkTaxCredNA.UseVisualStyleBackColor = False
        '
        'TxtICode
        '
        Me.TxtICode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtICode.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtICode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtICode.AllowHelp = False
        Me.TxtICode.AllowsNegative = False
        Me.TxtICode.AllowsSpaces = True
        Me.TxtICode.AllowType = False
        Me.TxtICode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtICode.CharCase = True
        Me.TxtICode.conStr = Nothing
        Me.TxtICode.DecimalsPlaces = CType(0, Short)
        Me.TxtICode.EnableHelpButton = False
        Me.TxtICode.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtICode.ForeColor = System.Drawing.Color.Black
        Me.TxtICode.HasParentCntrl = True
        Me.TxtICode.HelpFieldName = StringTable.EmptyText()
        Me.TxtICode.HelpImage = Nothing
        Me.TxtICode.HelpKeyField = StringTable.EmptyText()
        Me.TxtICode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtICode.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtICode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtICode.Location = New System.Drawing.Point(272, 184)
        Me.TxtICode.MaxValue = 999999999999999.0R
        Me.TxtICode.MinValue = 0.0R
        Me.TxtICode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtICode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.TxtICode.Name = StringTable.TxtICodeName()
        Me.TxtICode.OpenHelpUp = False
        Me.TxtICode.PinCode = False
        Me.TxtICode.Size = New System.Drawing.Size(110, 21)
        Me.TxtICode.TabIndex = 4
        Me.TxtICode.TableName = StringTable.EmptyText()
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblCode.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCode.Location = New System.Drawing.Point(150, 121)
        Me.LblCode.Name = StringTable.StringAt19948()
        Me.LblCode.Size = New System.Drawing.Size(66, 15)
        Me.LblCode.TabIndex = 367
        Me.LblCode.Text = StringTable.GetString4093()
        '
        'TxtGCode
        '
        Me.TxtGCode.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGCode.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtGCode.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGCode.AllowHelp = False
        Me.TxtGCode.AllowsNegative = False
        Me.TxtGCode.AllowsSpaces = True
        Me.TxtGCode.AllowType = False
        Me.TxtGCode.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtGCode.CharCase = True
        Me.TxtGCode.conStr = Nothing
        Me.TxtGCode.DecimalsPlaces = CType(0, Short)
        Me.TxtGCode.EnableHelpButton = False
        Me.TxtGCode.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGCode.ForeColor = System.Drawing.Color.Black
        Me.TxtGCode.HasParentCntrl = True
        Me.TxtGCode.HelpFieldName = StringTable.EmptyText()
        Me.TxtGCode.HelpImage = Nothing
        Me.TxtGCode.HelpKeyField = StringTable.EmptyText()
        Me.TxtGCode.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGCode.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtGCode.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGCode.Location = New System.Drawing.Point(272, 118)
        Me.TxtGCode.MaxLength = 50
        Me.TxtGCode.MaxValue = 999999999999999.0R
        Me.TxtGCode.MinValue = 0.0R
        Me.TxtGCode.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtGCode.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.TxtGCode.Name = StringTable.TxtGCodeName()
        Me.TxtGCode.OpenHelpUp = False
        Me.TxtGCode.PinCode = False
        Me.TxtGCode.Size = New System.Drawing.Size(108, 21)
        Me.TxtGCode.TabIndex = 2
        Me.TxtGCode.TableName = StringTable.EmptyText()
        '
        'TxtGName
        '
        Me.TxtGName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGName.ActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtGName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.AllowHelp = False
        Me.TxtGName.AllowsNegative = False
        Me.TxtGName.AllowsSpaces = True
        Me.TxtGName.AllowType = False
        Me.TxtGName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtGName.CharCase = True
        Me.TxtGName.conStr = Nothing
        Me.TxtGName.DecimalsPlaces = CType(0, Short)
        Me.TxtGName.EnableHelpButton = False
        Me.TxtGName.Font = New System.Drawing.Font(StringTable.InputFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGName.ForeColor = System.Drawing.Color.Black
        Me.TxtGName.HasParentCntrl = True
        Me.TxtGName.HelpFieldName = StringTable.EmptyText()
        Me.TxtGName.HelpImage = Nothing
        Me.TxtGName.HelpKeyField = StringTable.EmptyText()
        Me.TxtGName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGName.InActiveFont = New System.Drawing.Font(StringTable.InputFontName(), 9.0!)
        Me.TxtGName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGName.Location = New System.Drawing.Point(272, 85)
        Me.TxtGName.MaxLength = 100
        Me.TxtGName.MaxValue = 999999999999999.0R
        Me.TxtGName.MinValue = 0.0R
        Me.TxtGName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String
        Me.TxtGName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Integer
        Me.TxtGName.Name = StringTable.GetCachedString11149()
        Me.TxtGName.OpenHelpUp = False
        Me.TxtGName.PinCode = False
        Me.TxtGName.Size = New System.Drawing.Size(400, 21)
        Me.TxtGName.TabIndex = 1
        Me.TxtGName.TableName = StringTable.EmptyText()
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.Snow
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Black
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = StringTable.ButtonImageKey()
        Me.BtnBack.Location = New System.Drawing.Point(150, 377)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = StringTable.CachedString596()
        Me.BtnBack.Size = New System.Drawing.Size(72, 41)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnBack.TabIndex = 17
        Me.BtnBack.Text = StringTable.BtnBackText()
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'CaptionLabel17
        '
        Me.CaptionLabel17.AutoSize = True
        Me.CaptionLabel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel17.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel17.Location = New System.Drawing.Point(150, 155)
        Me.CaptionLabel17.Name = StringTable.CachedString497()
        Me.CaptionLabel17.Size = New System.Drawing.Size(60, 15)
        Me.CaptionLabel17.TabIndex = 364
        Me.CaptionLabel17.Text = StringTable.GetText3566()
        '
        'CaptionLabel2
        '
        Me.CaptionLabel2.AutoSize = True
        Me.CaptionLabel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel2.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel2.Location = New System.Drawing.Point(150, 187)
        Me.CaptionLabel2.Name = StringTable.CaptionLabel2Name()
        Me.CaptionLabel2.Size = New System.Drawing.Size(115, 15)
        Me.CaptionLabel2.TabIndex = 361
        Me.CaptionLabel2.Text = StringTable.CaptionLabel2Text()
        '
        'CaptionLabel6
        '
        Me.CaptionLabel6.AutoSize = True
        Me.CaptionLabel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel6.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel6.Location = New System.Drawing.Point(150, 88)
        Me.CaptionLabel6.Name = StringTable.CaptionLabel6Name()
        Me.CaptionLabel6.Size = New System.Drawing.Size(78, 15)
        Me.CaptionLabel6.TabIndex = 359
        Me.CaptionLabel6.Text = StringTable.CachedText6224()
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSave.FlatAppearance.BorderSize = 2
        Me.BtnSave.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.Black
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.ImageKey = StringTable.ButtonImageKey()
        Me.BtnSave.Location = New System.Drawing.Point(569, 368)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSave.Name = StringTable.GetText3601()
        Me.BtnSave.Size = New System.Drawing.Size(89, 50)
        Me.BtnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnSave.TabIndex = 16
        Me.BtnSave.Text = StringTable.StringAt20068()
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'CaptionLabel3
        '
        Me.CaptionLabel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CaptionLabel3.Location = New System.Drawing.Point(85, 36)
        Me.CaptionLabel3.Name = StringTable.CachedString606()
        Me.CaptionLabel3.Size = New System.Drawing.Size(637, 415)
        Me.CaptionLabel3.TabIndex = 370
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.ColumnHeadersHeight = 25
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGName, Me.DgGHsn, Me.DgGStRate, Me.DgIcode, Me.DgUnitType, Me.DgTaxCrApli, Me.DgSrNo})
        Me.DGrdLst.Location = New System.Drawing.Point(63, 51)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = StringTable.CachedString698()
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(674, 335)
        Me.DGrdLst.TabIndex = 0
        '
        'DgGName
        '
        Me.DgGName.DataPropertyName = StringTable.CachedText6064()
        Me.DgGName.HeaderText = StringTable.CachedText6229()
        Me.DgGName.Name = StringTable.CachedText6066()
        Me.DgGName.ReadOnly = True
        Me.DgGName.Width = 250
        '
        'DgGHsn
        '
        Me.DgGHsn.DataPropertyName = StringTable.HsnFieldName()
        Me.DgGHsn.HeaderText = StringTable.GetString4093()
        Me.DgGHsn.Name = StringTable.LookupString17301()
        Me.DgGHsn.ReadOnly = True
        Me.DgGHsn.Width = 70
        '
        'DgGStRate
        '
        Me.DgGStRate.DataPropertyName = StringTable.GetStringSlot2502()
        Me.DgGStRate.HeaderText = StringTable.GetText3566()
        Me.DgGStRate.Name = StringTable.StringAt20003()
        Me.DgGStRate.ReadOnly = True
        Me.DgGStRate.Width = 70
        '
        'DgIcode
        '
        Me.DgIcode.DataPropertyName = StringTable.StringAt7210()
        Me.DgIcode.HeaderText = StringTable.StringEntry11070()
        Me.DgIcode.Name = StringTable.DgIcodeName()
        Me.DgIcode.ReadOnly = True
        Me.DgIcode.Width = 80
        '
        'DgUnitType
        '
        Me.DgUnitType.DataPropertyName = StringTable.StringAt7211()
        Me.DgUnitType.HeaderText = StringTable.GetString4048()
        Me.DgUnitType.Name = StringTable.DgUnitTypeName()
        Me.DgUnitType.ReadOnly = True
        Me.DgUnitType.Width = 80
        '
        'DgTaxCrApli
        '
        Me.DgTaxCrApli.DataPropertyName = StringTable.GetString9064()
        Me.DgTaxCrApli.HeaderText = StringTable.DgTaxCrApliHeader()
        Me.DgTaxCrApli.Name = StringTable.DgTaxCrApliName()
        Me.DgTaxCrApli.ReadOnly = True
        '
        'DgSrNo
        '
        Me.DgSrNo.DataPropertyName = StringTable.SrNoFieldName()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSrNo.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgSrNo.HeaderText = StringTable.GetStringSlot2672()
        Me.DgSrNo.Name = StringTable.CachedString773()
        Me.DgSrNo.ReadOnly = True
        Me.DgSrNo.Width = 5
        '
        'CaptionLabel1
        '
        Me.CaptionLabel1.AutoSize = True
        Me.CaptionLabel1.Font = New System.Drawing.Font(StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel1.Location = New System.Drawing.Point(63, 397)
        Me.CaptionLabel1.Name = StringTable.GetString831()
        Me.CaptionLabel1.Size = New System.Drawing.Size(46, 15)
        Me.CaptionLabel1.TabIndex = 1
        Me.CaptionLabel1.Text = StringTable.GetString832()
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(63, 414)
        Me.TxtSearch.Name = StringTable.GetString830()
        Me.TxtSearch.Size = New System.Drawing.Size(141, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.Controls.Add(Me.BtnCopy)
        Me.PnlGrid.Controls.Add(Me.BtnNew)
        Me.PnlGrid.Controls.Add(Me.BtnMod)
        Me.PnlGrid.Controls.Add(Me.BtnRem)
        Me.PnlGrid.Controls.Add(Me.TxtSearch)
        Me.PnlGrid.Controls.Add(Me.CaptionLabel1)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = StringTable.EmptyText()
        Me.PnlGrid.DbSourceFile = StringTable.GridSourceFile()
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Macess
        Me.PnlGrid.DbTableName = StringTable.Text6814()
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(0, 32)
        Me.PnlGrid.Name = StringTable.GetStringSlot2677()
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(800, 485)
        Me.PnlGrid.TabIndex = 119
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnCopy
        '
        Me.BtnCopy.BackColor = System.Drawing.Color.White
        Me.BtnCopy.Font = New System.Drawing.Font(StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopy.Image = CType(resources.GetObject(StringTable.BtnCopyImageKey()), System.Drawing.Image)
        Me.BtnCopy.Location = New System.Drawing.Point(361, 397)
        Me.BtnCopy.Name = StringTable.StringAt6553()
        Me.BtnCopy.Size = New System.Drawing.Size(89, 40)
        Me.BtnCopy.TabIndex = 291
        Me.BtnCopy.Text = StringTable.BtnCopyText()
        Me.BtnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCopy.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Image = CType(resources.GetObject(StringTable.LazyString2089()), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(472, 397)
        Me.BtnNew.Name = StringTable.GetString901()
        Me.BtnNew.Size = New System.Drawing.Size(81, 40)
        Me.BtnNew.TabIndex = 6
        Me.BtnNew.Text = StringTable.GetString902()
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Image = CType(resources.GetObject(StringTable.LazyString2092()), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(561, 397)
        Me.BtnMod.Name = StringTable.GetString905()
        Me.BtnMod.Size = New System.Drawing.Size(81, 40)
        Me.BtnMod.TabIndex = 7
        Me.BtnMod.Text = StringTable.GetString906()
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Image = CType(resources.GetObject(StringTable.LazyString2087()), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(650, 397)
        Me.BtnRem.Name = StringTable.GetString899()
        Me.BtnRem.Size = New System.Drawing.Size(87, 40)
        Me.BtnRem.TabIndex = 8
        Me.BtnRem.Text = StringTable.GetString900()
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'ItemMasterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.CachedText6226()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.CachedText6226()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlGarm.ResumeLayout(False)
        Me.PnlGarm.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlEntry As System.Windows.Forms.Panel
    Friend WithEvents CaptionLabel6 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CaptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel17 As System.Windows.Forms.Label
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DGrdLst As System.Windows.Forms.DataGridView
    Friend WithEvents CaptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents TxtSearch As System.Windows.Forms.TextBox
    Friend WithEvents PnlGrid As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnMod As System.Windows.Forms.Button
    Friend WithEvents BtnRem As System.Windows.Forms.Button
    Friend WithEvents TxtGCode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkTaxCredNA As System.Windows.Forms.CheckBox
    Friend WithEvents TxtICode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel12 As System.Windows.Forms.Label
    Friend WithEvents CboGstRate As System.Windows.Forms.ComboBox
    Friend WithEvents CaptionLabel3 As System.Windows.Forms.Label
    Friend WithEvents CboUnit As System.Windows.Forms.ComboBox
    Friend WithEvents CaptionLabel4 As System.Windows.Forms.Label
    Friend WithEvents DgGName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGHsn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgGStRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgUnitType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgTaxCrApli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlGarm As System.Windows.Forms.Panel
    Friend WithEvents CaptionLabel9 As System.Windows.Forms.Label
    Friend WithEvents QuantityField10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel10 As System.Windows.Forms.Label
    Friend WithEvents QuantityField9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel11 As System.Windows.Forms.Label
    Friend WithEvents QuantityField8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel5 As System.Windows.Forms.Label
    Friend WithEvents QuantityField7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel13 As System.Windows.Forms.Label
    Friend WithEvents QuantityField6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel8 As System.Windows.Forms.Label
    Friend WithEvents QuantityField5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel7 As System.Windows.Forms.Label
    Friend WithEvents QuantityField4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel14 As System.Windows.Forms.Label
    Friend WithEvents QuantityField3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel15 As System.Windows.Forms.Label
    Friend WithEvents QuantityField2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel16 As System.Windows.Forms.Label
    Friend WithEvents QuantityField1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnCopy As System.Windows.Forms.Button
    Friend WithEvents ChkRateDec As System.Windows.Forms.CheckBox
    Friend WithEvents TxtRateDec As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CaptionLabel22 As System.Windows.Forms.Label
    Friend WithEvents ChkQtyDec As System.Windows.Forms.CheckBox
    Friend WithEvents TxtQtyDec As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboUqc As System.Windows.Forms.ComboBox
End Class
End Namespace
