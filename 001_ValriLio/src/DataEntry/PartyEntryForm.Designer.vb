Imports Localization

Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartyEntryForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BillLabel = New System.Windows.Forms.Label()
        Me.ParticularTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PartyLabel = New System.Windows.Forms.Label()
        Me.PartyNameBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.GstApplicableCheck = New System.Windows.Forms.CheckBox()
        Me.GstRateBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.NLineLabel = New System.Windows.Forms.Label()
        Me.EntryPanel = New System.Windows.Forms.Panel()
        Me.ModePanel = New System.Windows.Forms.Panel()
        Me.GoodsRadio = New System.Windows.Forms.RadioButton()
        Me.ServiceRadio = New System.Windows.Forms.RadioButton()
        Me.GroupCodeBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.BackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GridPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.ModifyButton = New System.Windows.Forms.Button()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.EntryGrid = New System.Windows.Forms.DataGridView()
        Me.ParticularColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartyTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GapColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GstRateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HelpIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.UnitCombo = New System.Windows.Forms.ComboBox()
        Me.RateLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.EntryPanel.SuspendLayout()
        Me.ModePanel.SuspendLayout()
        Me.GridPanel.SuspendLayout()
        CType(Me.EntryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BillLabel
        '
        Me.BillLabel.AutoSize = True
        Me.BillLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BillLabel.Location = New System.Drawing.Point(76, 19)
        Me.BillLabel.Name = StringTable.GetString5865()
        Me.BillLabel.Size = New System.Drawing.Size(66, 15)
        Me.BillLabel.TabIndex = 11
        Me.BillLabel.Text = StringTable.Text6752()
        '
        'ParticularTextBox
        '
        Me.ParticularTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ParticularTextBox.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.ParticularTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.ParticularTextBox.AllowHelp = False
        Me.ParticularTextBox.AllowsNegative = False
        Me.ParticularTextBox.AllowsSpaces = True
        Me.ParticularTextBox.AllowType = False
        Me.ParticularTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.ParticularTextBox.CharCase = True
        Me.ParticularTextBox.conStr = Nothing
        Me.ParticularTextBox.DecimalsPlaces = CType(0, Short)
        Me.ParticularTextBox.EnableHelpButton = False
        Me.ParticularTextBox.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ParticularTextBox.ForeColor = System.Drawing.Color.Black
        Me.ParticularTextBox.HasParentCntrl = True
        Me.ParticularTextBox.HelpFieldName = StringTable.BlankText()
        Me.ParticularTextBox.HelpImage = Nothing
        Me.ParticularTextBox.HelpKeyField = StringTable.BlankText()
        Me.ParticularTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.ParticularTextBox.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.ParticularTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ParticularTextBox.Location = New System.Drawing.Point(175, 16)
        Me.ParticularTextBox.MaxLength = 70
        Me.ParticularTextBox.MaxValue = 999999999999999.0R
        Me.ParticularTextBox.MinValue = 0R
        Me.ParticularTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Surname_Firstname
        Me.ParticularTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Surname_Firstname
        Me.ParticularTextBox.Name = StringTable.StringAt19941()
        Me.ParticularTextBox.OpenHelpUp = False
        Me.ParticularTextBox.PinCode = False
        Me.ParticularTextBox.Size = New System.Drawing.Size(441, 21)
        Me.ParticularTextBox.TabIndex = 1
        Me.ParticularTextBox.TableName = StringTable.BlankText()
        '
        'PartyLabel
        '
        Me.PartyLabel.AutoSize = True
        Me.PartyLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyLabel.Location = New System.Drawing.Point(76, 47)
        Me.PartyLabel.Name = StringTable.CachedString618()
        Me.PartyLabel.Size = New System.Drawing.Size(91, 15)
        Me.PartyLabel.TabIndex = 12
        Me.PartyLabel.Text = StringTable.StringAt19942()
        '
        'PartyNameBox
        '
        Me.PartyNameBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PartyNameBox.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.PartyNameBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PartyNameBox.AllowHelp = False
        Me.PartyNameBox.AllowsNegative = False
        Me.PartyNameBox.AllowsSpaces = True
        Me.PartyNameBox.AllowType = False
        Me.PartyNameBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.PartyNameBox.BackColor = System.Drawing.Color.White
        Me.PartyNameBox.BlankRowAdd = False
        Me.PartyNameBox.CharCase = True
        Me.PartyNameBox.ChkAll = Nothing
        Me.PartyNameBox.conStr = Nothing
        Me.PartyNameBox.DbCondition = StringTable.BlankText()
        Me.PartyNameBox.DbFieldNames = New String() {StringTable.PartyNameField(), StringTable.HelpField2(), StringTable.GetString972(), StringTable.HelpField4(), StringTable.HelpField5(), StringTable.SerialNoField()}
        Me.PartyNameBox.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.PartyNameBox.DbGridHeadText = New String() {StringTable.HelpHeader1(), StringTable.HelpHeader2(), StringTable.GetString973(), StringTable.HelpHeader4(), StringTable.PartyTypeHeader(), StringTable.HelpHeader6()}
        Me.PartyNameBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.PartyNameBox.DbSourceFile = StringTable.PartyHelpFile()
        Me.PartyNameBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_Access
        Me.PartyNameBox.DbTableName = StringTable.PartyHelpTable()
        Me.PartyNameBox.DecimalsPlaces = CType(0, Short)
        Me.PartyNameBox.EnableHelpButton = False
        Me.PartyNameBox.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyNameBox.ForeColor = System.Drawing.Color.Black
        Me.PartyNameBox.GrdHlp = Nothing
        Me.PartyNameBox.GridAllowSorted = True
        Me.PartyNameBox.HasParentCntrl = True
        Me.PartyNameBox.HelpFieldName = StringTable.BlankText()
        Me.PartyNameBox.HelpImage = Nothing
        Me.PartyNameBox.HelpKeyField = StringTable.BlankText()
        Me.PartyNameBox.InActiveBackColor = System.Drawing.Color.White
        Me.PartyNameBox.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.PartyNameBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PartyNameBox.Location = New System.Drawing.Point(175, 44)
        Me.PartyNameBox.MaxValue = 999999999999999.0R
        Me.PartyNameBox.MinValue = 0R
        Me.PartyNameBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Surname_Firstname
        Me.PartyNameBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Surname_Firstname
        Me.PartyNameBox.Name = StringTable.GetString5896()
        Me.PartyNameBox.OpenHelpUp = True
        Me.PartyNameBox.PinCode = False
        Me.PartyNameBox.ReadOnly = True
        Me.PartyNameBox.Size = New System.Drawing.Size(441, 21)
        Me.PartyNameBox.TabIndex = 2
        Me.PartyNameBox.TableName = StringTable.BlankText()
        Me.PartyNameBox.TxtSearch = Nothing
        '
        'GstApplicableCheck
        '
        Me.GstApplicableCheck.AutoSize = True
        Me.GstApplicableCheck.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstApplicableCheck.Location = New System.Drawing.Point(76, 78)
        Me.GstApplicableCheck.Margin = New System.Windows.Forms.Padding(0)
        Me.GstApplicableCheck.Name = StringTable.StringAt19943()
        Me.GstApplicableCheck.Size = New System.Drawing.Size(132, 19)
        Me.GstApplicableCheck.TabIndex = 3
        Me.GstApplicableCheck.Text = StringTable.StringAt19944()
        Me.GstApplicableCheck.UseVisualStyleBackColor = True
        '
        'GstRateBox
        '
        Me.GstRateBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GstRateBox.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.GstRateBox.ActiveForeColor = System.Drawing.Color.Black
        Me.GstRateBox.AllowHelp = False
        Me.GstRateBox.AllowsNegative = False
        Me.GstRateBox.AllowsSpaces = True
        Me.GstRateBox.AllowType = False
        Me.GstRateBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.GstRateBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GstRateBox.CharCase = False
        Me.GstRateBox.conStr = Nothing
        Me.GstRateBox.DecimalsPlaces = CType(0, Short)
        Me.GstRateBox.Enabled = False
        Me.GstRateBox.EnableHelpButton = False
        Me.GstRateBox.Font = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstRateBox.ForeColor = System.Drawing.Color.Black
        Me.GstRateBox.HasParentCntrl = True
        Me.GstRateBox.HelpFieldName = StringTable.BlankText()
        Me.GstRateBox.HelpImage = Nothing
        Me.GstRateBox.HelpKeyField = StringTable.BlankText()
        Me.GstRateBox.InActiveBackColor = System.Drawing.Color.White
        Me.GstRateBox.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.GstRateBox.InActiveForeColor = System.Drawing.Color.Black
        Me.GstRateBox.Location = New System.Drawing.Point(412, 77)
        Me.GstRateBox.MaxLength = 11
        Me.GstRateBox.MaxValue = 999999999999999.0R
        Me.GstRateBox.MinValue = 0R
        Me.GstRateBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.GstRateBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Surname_Firstname
        Me.GstRateBox.Name = StringTable.DecodedText3403()
        Me.GstRateBox.OpenHelpUp = False
        Me.GstRateBox.PinCode = False
        Me.GstRateBox.Size = New System.Drawing.Size(39, 21)
        Me.GstRateBox.TabIndex = 5
        Me.GstRateBox.TableName = StringTable.BlankText()
        Me.GstRateBox.Text = StringTable.GstRateInitialText()
        Me.GstRateBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GstRateBox.Visible = False
        '
        'NLineLabel
        '
        Me.NLineLabel.AutoSize = True
        Me.NLineLabel.BackColor = System.Drawing.Color.Transparent
        Me.NLineLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NLineLabel.Location = New System.Drawing.Point(452, 80)
        Me.NLineLabel.Name = StringTable.StringAt19945()
        Me.NLineLabel.Size = New System.Drawing.Size(18, 15)
        Me.NLineLabel.TabIndex = 363
        Me.NLineLabel.Text = StringTable.NLineText()
        Me.NLineLabel.Visible = False
        '
        'EntryPanel
        '
        Me.EntryPanel.BackColor = System.Drawing.Color.White
        Me.EntryPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EntryPanel.Controls.Add(Me.GstRateBox)
        Me.EntryPanel.Controls.Add(Me.UnitCombo)
        Me.EntryPanel.Controls.Add(Me.UnitLabel)
        Me.EntryPanel.Controls.Add(Me.RateLabel)
        Me.EntryPanel.Controls.Add(Me.PartyNameBox)
        Me.EntryPanel.Controls.Add(Me.ModePanel)
        Me.EntryPanel.Controls.Add(Me.GroupCodeBox)
        Me.EntryPanel.Controls.Add(Me.CodeLabel)
        Me.EntryPanel.Controls.Add(Me.StatusLabel)
        Me.EntryPanel.Controls.Add(Me.BackButton)
        Me.EntryPanel.Controls.Add(Me.SaveButton)
        Me.EntryPanel.Controls.Add(Me.GstApplicableCheck)
        Me.EntryPanel.Controls.Add(Me.BillLabel)
        Me.EntryPanel.Controls.Add(Me.NLineLabel)
        Me.EntryPanel.Controls.Add(Me.PartyLabel)
        Me.EntryPanel.Controls.Add(Me.ParticularTextBox)
        Me.EntryPanel.Enabled = False
        Me.EntryPanel.Location = New System.Drawing.Point(7, 390)
        Me.EntryPanel.Name = StringTable.DecodedText3237()
        Me.EntryPanel.Size = New System.Drawing.Size(787, 117)
        Me.EntryPanel.TabIndex = 365
        '
        'ModePanel
        '
        Me.ModePanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ModePanel.Controls.Add(Me.GoodsRadio)
        Me.ModePanel.Controls.Add(Me.ServiceRadio)
        Me.ModePanel.Location = New System.Drawing.Point(682, 10)
        Me.ModePanel.Name = StringTable.LazyString2032()
        Me.ModePanel.Size = New System.Drawing.Size(86, 52)
        Me.ModePanel.TabIndex = 15
        '
        'GoodsRadio
        '
        Me.GoodsRadio.AutoSize = True
        Me.GoodsRadio.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoodsRadio.Location = New System.Drawing.Point(6, 28)
        Me.GoodsRadio.Name = StringTable.StringAt6621()
        Me.GoodsRadio.Size = New System.Drawing.Size(62, 19)
        Me.GoodsRadio.TabIndex = 2
        Me.GoodsRadio.Text = StringTable.GetStringSlot2440()
        Me.GoodsRadio.UseVisualStyleBackColor = True
        '
        'ServiceRadio
        '
        Me.ServiceRadio.AutoSize = True
        Me.ServiceRadio.Checked = True
        Me.ServiceRadio.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceRadio.Location = New System.Drawing.Point(6, 4)
        Me.ServiceRadio.Name = StringTable.StringAt19946()
        Me.ServiceRadio.Size = New System.Drawing.Size(72, 19)
        Me.ServiceRadio.TabIndex = 1
        Me.ServiceRadio.TabStop = True
        Me.ServiceRadio.Text = StringTable.StringAt19947()
        Me.ServiceRadio.UseVisualStyleBackColor = True
        '
        'GroupCodeBox
        '
        Me.GroupCodeBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GroupCodeBox.ActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.GroupCodeBox.ActiveForeColor = System.Drawing.Color.Black
        Me.GroupCodeBox.AllowHelp = False
        Me.GroupCodeBox.AllowsNegative = False
        Me.GroupCodeBox.AllowsSpaces = True
        Me.GroupCodeBox.AllowType = False
        Me.GroupCodeBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.GroupCodeBox.CharCase = True
        Me.GroupCodeBox.conStr = Nothing
        Me.GroupCodeBox.DecimalsPlaces = CType(0, Short)
        Me.GroupCodeBox.EnableHelpButton = False
        Me.GroupCodeBox.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCodeBox.ForeColor = System.Drawing.Color.Black
        Me.GroupCodeBox.HasParentCntrl = True
        Me.GroupCodeBox.HelpFieldName = StringTable.BlankText()
        Me.GroupCodeBox.HelpImage = Nothing
        Me.GroupCodeBox.HelpKeyField = StringTable.BlankText()
        Me.GroupCodeBox.InActiveBackColor = System.Drawing.Color.White
        Me.GroupCodeBox.InActiveFont = New System.Drawing.Font(StringTable.TextBoxFontName(), 9.0!)
        Me.GroupCodeBox.InActiveForeColor = System.Drawing.Color.Black
        Me.GroupCodeBox.Location = New System.Drawing.Point(275, 77)
        Me.GroupCodeBox.MaxValue = 999999999999999.0R
        Me.GroupCodeBox.MinValue = 0R
        Me.GroupCodeBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Surname_Firstname
        Me.GroupCodeBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Surname_Firstname
        Me.GroupCodeBox.Name = StringTable.LookupString15344()
        Me.GroupCodeBox.OpenHelpUp = False
        Me.GroupCodeBox.PinCode = False
        Me.GroupCodeBox.Size = New System.Drawing.Size(92, 21)
        Me.GroupCodeBox.TabIndex = 4
        Me.GroupCodeBox.TableName = StringTable.BlankText()
        Me.GroupCodeBox.Visible = False
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.Location = New System.Drawing.Point(207, 80)
        Me.CodeLabel.Name = StringTable.StringAt19948()
        Me.CodeLabel.Size = New System.Drawing.Size(66, 15)
        Me.CodeLabel.TabIndex = 366
        Me.CodeLabel.Text = StringTable.GetString4093()
        Me.CodeLabel.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(616, 46)
        Me.StatusLabel.Name = StringTable.StatusLabelName()
        Me.StatusLabel.Size = New System.Drawing.Size(61, 15)
        Me.StatusLabel.TabIndex = 364
        Me.StatusLabel.Text = StringTable.StringAt19949()
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BackButton.FlatAppearance.BorderSize = 2
        Me.BackButton.Font = New System.Drawing.Font(StringTable.LabelFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.ForeColor = System.Drawing.Color.Black
        Me.BackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.ImageKey = StringTable.ButtonImageKey()
        Me.BackButton.Location = New System.Drawing.Point(8, 78)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(0)
        Me.BackButton.Name = StringTable.CachedString596()
        Me.BackButton.Size = New System.Drawing.Size(52, 29)
        Me.BackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Big_Button
        Me.BackButton.TabIndex = 14
        Me.BackButton.Text = StringTable.BackButtonText()
        Me.BackButton.UseVisualStyleBackColor = False
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton.FlatAppearance.BorderSize = 2
        Me.SaveButton.Font = New System.Drawing.Font(StringTable.LabelFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Maroon
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.ImageKey = StringTable.ButtonImageKey()
        Me.SaveButton.Location = New System.Drawing.Point(716, 68)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton.Name = StringTable.CachedString631()
        Me.SaveButton.Size = New System.Drawing.Size(52, 39)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Big_Button
        Me.SaveButton.TabIndex = 13
        Me.SaveButton.Text = StringTable.LazyString2055()
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 2
        Me.ExitButton.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.ImageKey = StringTable.ButtonImageKey()
        Me.ExitButton.Location = New System.Drawing.Point(769, 3)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = StringTable.StringAt6549()
        Me.ExitButton.Size = New System.Drawing.Size(26, 24)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Big_Button
        Me.ExitButton.TabIndex = 98
        Me.ExitButton.Text = StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GridPanel.Controls.Add(Me.SearchBox)
        Me.GridPanel.Controls.Add(Me.SearchLabel)
        Me.GridPanel.Controls.Add(Me.NewButton)
        Me.GridPanel.Controls.Add(Me.ModifyButton)
        Me.GridPanel.Controls.Add(Me.RemoveButton)
        Me.GridPanel.Controls.Add(Me.EntryGrid)
        Me.GridPanel.DbFieldNames = Nothing
        Me.GridPanel.DbPassword = StringTable.BlankText()
        Me.GridPanel.DbSourceFile = StringTable.StringAt19950()
        Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_None
        Me.GridPanel.DbTableName = StringTable.Text6759()
        Me.GridPanel.DesignChngOn = False
        Me.GridPanel.DGrdLst = Me.EntryGrid
        Me.GridPanel.Location = New System.Drawing.Point(7, 36)
        Me.GridPanel.Name = StringTable.CachedString689()
        Me.GridPanel.SetDbFldToQry = False
        Me.GridPanel.Size = New System.Drawing.Size(787, 346)
        Me.GridPanel.TabIndex = 366
        Me.GridPanel.TxtSearch = Me.SearchBox
        '
        'SearchBox
        '
        Me.SearchBox.Location = New System.Drawing.Point(138, 299)
        Me.SearchBox.Name = StringTable.GetString830()
        Me.SearchBox.Size = New System.Drawing.Size(131, 20)
        Me.SearchBox.TabIndex = 2
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Location = New System.Drawing.Point(91, 303)
        Me.SearchLabel.Name = StringTable.GetString831()
        Me.SearchLabel.Size = New System.Drawing.Size(41, 13)
        Me.SearchLabel.TabIndex = 1
        Me.SearchLabel.Text = StringTable.GetString832()
        '
        'NewButton
        '
        Me.NewButton.Location = New System.Drawing.Point(508, 291)
        Me.NewButton.Name = StringTable.GetString901()
        Me.NewButton.Size = New System.Drawing.Size(56, 37)
        Me.NewButton.TabIndex = 3
        Me.NewButton.Text = StringTable.GetString902()
        '
        'ModifyButton
        '
        Me.ModifyButton.Location = New System.Drawing.Point(566, 291)
        Me.ModifyButton.Name = StringTable.GetString905()
        Me.ModifyButton.Size = New System.Drawing.Size(56, 37)
        Me.ModifyButton.TabIndex = 4
        Me.ModifyButton.Text = StringTable.GetString906()
        '
        'RemoveButton
        '
        Me.RemoveButton.Location = New System.Drawing.Point(624, 291)
        Me.RemoveButton.Name = StringTable.GetString899()
        Me.RemoveButton.Size = New System.Drawing.Size(62, 37)
        Me.RemoveButton.TabIndex = 5
        Me.RemoveButton.Text = StringTable.GetString900()
        '
        'EntryGrid
        '
        Me.EntryGrid.AllowUserToAddRows = False
        Me.EntryGrid.AllowUserToResizeRows = False
        Me.EntryGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.EntryGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ParticularColumn, Me.PartyNameColumn, Me.PartyTypeColumn, Me.GapColumn, Me.GstRateColumn, Me.HelpIdColumn, Me.SerialNoColumn})
        Me.EntryGrid.Location = New System.Drawing.Point(93, 32)
        Me.EntryGrid.MultiSelect = False
        Me.EntryGrid.Name = StringTable.CachedString698()
        Me.EntryGrid.RowHeadersWidth = 10
        Me.EntryGrid.RowTemplate.Height = 18
        Me.EntryGrid.Size = New System.Drawing.Size(593, 253)
        Me.EntryGrid.TabIndex = 0
        '
        'ParticularColumn
        '
        Me.ParticularColumn.DataPropertyName = StringTable.StringAt19951()
        Me.ParticularColumn.HeaderText = StringTable.Text6752()
        Me.ParticularColumn.Name = StringTable.StringAt19952()
        Me.ParticularColumn.ReadOnly = True
        Me.ParticularColumn.Width = 225
        '
        'PartyNameColumn
        '
        Me.PartyNameColumn.DataPropertyName = StringTable.PartyNameField()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.PartyNameColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.PartyNameColumn.HeaderText = StringTable.GetString942()
        Me.PartyNameColumn.Name = StringTable.CachedString729()
        Me.PartyNameColumn.ReadOnly = True
        Me.PartyNameColumn.Width = 200
        '
        'PartyTypeColumn
        '
        Me.PartyTypeColumn.DataPropertyName = StringTable.Text6755()
        Me.PartyTypeColumn.HeaderText = StringTable.PartyTypeHeader()
        Me.PartyTypeColumn.Name = StringTable.StringAt19953()
        Me.PartyTypeColumn.ReadOnly = True
        '
        'GapColumn
        '
        Me.GapColumn.DataPropertyName = StringTable.Text6756()
        Me.GapColumn.HeaderText = StringTable.StringAt19954()
        Me.GapColumn.Name = StringTable.StringAt19955()
        Me.GapColumn.ReadOnly = True
        Me.GapColumn.Width = 50
        '
        'GstRateColumn
        '
        Me.GstRateColumn.DataPropertyName = StringTable.GetString4094()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GstRateColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.GstRateColumn.HeaderText = StringTable.StringAt19956()
        Me.GstRateColumn.Name = StringTable.LookupString17302()
        Me.GstRateColumn.ReadOnly = True
        Me.GstRateColumn.Visible = False
        Me.GstRateColumn.Width = 50
        '
        'HelpIdColumn
        '
        Me.HelpIdColumn.DataPropertyName = StringTable.CachedString784()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.HelpIdColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.HelpIdColumn.HeaderText = StringTable.StringAt6492()
        Me.HelpIdColumn.Name = StringTable.StringAt6493()
        Me.HelpIdColumn.ReadOnly = True
        Me.HelpIdColumn.Visible = False
        Me.HelpIdColumn.Width = 5
        '
        'SerialNoColumn
        '
        Me.SerialNoColumn.DataPropertyName = StringTable.SerialNoField()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialNoColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.SerialNoColumn.HeaderText = StringTable.SerialNoHeader()
        Me.SerialNoColumn.Name = StringTable.CachedString773()
        Me.SerialNoColumn.ReadOnly = True
        Me.SerialNoColumn.Width = 5
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 367
        Me.TitleLabel.Text = StringTable.StringAt19957()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UnitCombo
        '
        Me.UnitCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitCombo.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitCombo.FormattingEnabled = True
        Me.UnitCombo.Items.AddRange(New Object() {StringTable.DecodedText3415(), StringTable.DecodedText3416(), StringTable.DecodedText3417(), StringTable.GetText3418(), StringTable.GetText3419(), StringTable.GetText3420(), StringTable.GetText3421(), StringTable.GetText3422(), StringTable.GetText3423(), StringTable.GetText3424(), StringTable.GetText3425(), StringTable.GetText3426(), StringTable.GetText3427(), StringTable.GetText3428(), StringTable.GetText3429(), StringTable.GetText3430(), StringTable.GetText3431(), StringTable.GetText3432(), StringTable.GetText3433(), StringTable.GetText3434(), StringTable.GetText3435(), StringTable.GetText3436(), StringTable.GetText3438(), StringTable.GetText3439(), StringTable.GetText3440(), StringTable.GetText3441(), StringTable.GetText3442(), StringTable.GetText3443(), StringTable.GetText3444(), StringTable.GetText3445(), StringTable.GetText3446(), StringTable.GetText3447(), StringTable.GetText3448(), StringTable.GetText3449(), StringTable.GetText3450(), StringTable.GetText3451(), StringTable.GetText3452(), StringTable.GetText3453(), StringTable.GetText3454(), StringTable.GetText3455(), StringTable.GetText3456(), StringTable.GetText3457(), StringTable.GetText3458(), StringTable.GetText3459()})
        Me.UnitCombo.Location = New System.Drawing.Point(508, 76)
        Me.UnitCombo.Name = StringTable.StringAt19958()
        Me.UnitCombo.Size = New System.Drawing.Size(108, 23)
        Me.UnitCombo.TabIndex = 6
        '
        'RateLabel
        '
        Me.RateLabel.AutoSize = True
        Me.RateLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateLabel.Location = New System.Drawing.Point(380, 80)
        Me.RateLabel.Name = StringTable.DecodedText3404()
        Me.RateLabel.Size = New System.Drawing.Size(33, 15)
        Me.RateLabel.TabIndex = 367
        Me.RateLabel.Text = StringTable.CachedText6073()
        Me.RateLabel.Visible = False
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Font = New System.Drawing.Font(StringTable.LabelFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(475, 80)
        Me.UnitLabel.Name = StringTable.StringAt19959()
        Me.UnitLabel.Size = New System.Drawing.Size(34, 15)
        Me.UnitLabel.TabIndex = 368
        Me.UnitLabel.Text = StringTable.StringAt19960()
        Me.UnitLabel.Visible = False
        '
        'PartyEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.EntryPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.Text6759()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.Text6759()
        Me.EntryPanel.ResumeLayout(False)
        Me.EntryPanel.PerformLayout()
        Me.ModePanel.ResumeLayout(False)
        Me.ModePanel.PerformLayout()
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        CType(Me.EntryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BillLabel As System.Windows.Forms.Label
    Friend WithEvents ParticularTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PartyLabel As System.Windows.Forms.Label
    Friend WithEvents PartyNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents GstApplicableCheck As System.Windows.Forms.CheckBox
    Friend WithEvents GstRateBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents NLineLabel As System.Windows.Forms.Label
    Friend WithEvents EntryPanel As System.Windows.Forms.Panel
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents ModifyButton As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents EntryGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents BackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ParticularColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartyTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GapColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GstRateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelpIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents GroupCodeBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents ModePanel As System.Windows.Forms.Panel
    Friend WithEvents GoodsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ServiceRadio As System.Windows.Forms.RadioButton
    Friend WithEvents UnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents RateLabel As System.Windows.Forms.Label
End Class
End Namespace
