Namespace Reports
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryForm))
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
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ResultsPanel = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.GetSecondaryButton = New System.Windows.Forms.Button()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.GetPrimaryButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.RegionComboBox = New System.Windows.Forms.ComboBox()
        Me.FilterComboBox = New System.Windows.Forms.ComboBox()
        Me.TertiaryHelpTextBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.SecondaryHelpTextBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.HelpTextBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.StatusComboBox = New System.Windows.Forms.ComboBox()
        Me.NinthTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TenthTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.FirstTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SecondTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ThirdTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FourthTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FifthTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SixthTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.SeventhTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.EighthTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.GetGridColumn01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetGridColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotesLabel = New System.Windows.Forms.Label()
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox()
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.ModeOneRadio = New System.Windows.Forms.RadioButton()
        Me.ModeTwoRadio = New System.Windows.Forms.RadioButton()
        Me.SortComboBox = New System.Windows.Forms.ComboBox()
        Me.FilterLabel = New System.Windows.Forms.Label()
        Me.LeftPanel = New System.Windows.Forms.Panel()
        Me.OptionThreeRadio = New System.Windows.Forms.RadioButton()
        Me.OptionFourRadio = New System.Windows.Forms.RadioButton()
        Me.CenterPanel = New System.Windows.Forms.Panel()
        Me.OptionOneRadio = New System.Windows.Forms.RadioButton()
        Me.OptionTwoRadio = New System.Windows.Forms.RadioButton()
        Me.QuantityLabel = New System.Windows.Forms.Label()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.SortLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.ValueLabelOne = New System.Windows.Forms.Label()
        Me.ValueLabelTwo = New System.Windows.Forms.Label()
        Me.ValueLabelThree = New System.Windows.Forms.Label()
        Me.ValueLabelFour = New System.Windows.Forms.Label()
        Me.ValueLabelFive = New System.Windows.Forms.Label()
        Me.ValueLabelSix = New System.Windows.Forms.Label()
        Me.ValueLabelSeven = New System.Windows.Forms.Label()
        Me.ValueLabelEight = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.GetProgress = New System.Windows.Forms.ProgressBar()
        Me.ResultsPanel.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightPanel.SuspendLayout()
        Me.LeftPanel.SuspendLayout()
        Me.CenterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ActionButton
        '
        Me.ActionButton.BackColor = System.Drawing.Color.White
        Me.ActionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ActionButton.FlatAppearance.BorderSize = 0
        Me.ActionButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ActionButton.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton.ForeColor = System.Drawing.Color.Red
        Me.ActionButton.Location = New System.Drawing.Point(769, 0)
        Me.ActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ActionButton.Name = Localization.StringTable.CloseButtonName()
        Me.ActionButton.Size = New System.Drawing.Size(26, 26)
        Me.ActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnClose
        Me.ActionButton.TabIndex = 103
        Me.ActionButton.TabStop = False
        Me.ActionButton.Text = Localization.StringTable.CloseButtonText()
        Me.ActionButton.UseVisualStyleBackColor = False
        '
        'ResultsPanel
        '
        Me.ResultsPanel.BackColor = System.Drawing.Color.White
        Me.ResultsPanel.Controls.Add(Me.GetSecondaryButton)
        Me.ResultsPanel.Controls.Add(Me.SubmitButton)
        Me.ResultsPanel.Controls.Add(Me.GetPrimaryButton)
        Me.ResultsPanel.Controls.Add(Me.CancelButton)
        Me.ResultsPanel.Controls.Add(Me.SearchTextBox)
        Me.ResultsPanel.Controls.Add(Me.RegionComboBox)
        Me.ResultsPanel.Controls.Add(Me.FilterComboBox)
        Me.ResultsPanel.Controls.Add(Me.TertiaryHelpTextBox)
        Me.ResultsPanel.Controls.Add(Me.SecondaryHelpTextBox)
        Me.ResultsPanel.Controls.Add(Me.HelpTextBox)
        Me.ResultsPanel.Controls.Add(Me.PriceLabel)
        Me.ResultsPanel.Controls.Add(Me.StatusComboBox)
        Me.ResultsPanel.Controls.Add(Me.NinthTextBox)
        Me.ResultsPanel.Controls.Add(Me.TenthTextBox)
        Me.ResultsPanel.Controls.Add(Me.SearchLabel)
        Me.ResultsPanel.Controls.Add(Me.FirstTextBox)
        Me.ResultsPanel.Controls.Add(Me.SecondTextBox)
        Me.ResultsPanel.Controls.Add(Me.ThirdTextBox)
        Me.ResultsPanel.Controls.Add(Me.FourthTextBox)
        Me.ResultsPanel.Controls.Add(Me.FifthTextBox)
        Me.ResultsPanel.Controls.Add(Me.SixthTextBox)
        Me.ResultsPanel.Controls.Add(Me.SeventhTextBox)
        Me.ResultsPanel.Controls.Add(Me.EighthTextBox)
        Me.ResultsPanel.Controls.Add(Me.DataGrid)
        Me.ResultsPanel.Controls.Add(Me.NotesLabel)
        Me.ResultsPanel.Controls.Add(Me.CategoryComboBox)
        Me.ResultsPanel.Controls.Add(Me.RightPanel)
        Me.ResultsPanel.Controls.Add(Me.SortComboBox)
        Me.ResultsPanel.Controls.Add(Me.FilterLabel)
        Me.ResultsPanel.Controls.Add(Me.LeftPanel)
        Me.ResultsPanel.Controls.Add(Me.CenterPanel)
        Me.ResultsPanel.Controls.Add(Me.QuantityLabel)
        Me.ResultsPanel.Controls.Add(Me.CategoryLabel)
        Me.ResultsPanel.Controls.Add(Me.SortLabel)
        Me.ResultsPanel.Controls.Add(Me.TotalLabel)
        Me.ResultsPanel.Controls.Add(Me.UnitLabel)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelOne)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelTwo)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelThree)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelFour)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelFive)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelSix)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelSeven)
        Me.ResultsPanel.Controls.Add(Me.ValueLabelEight)
        Me.ResultsPanel.DbFieldNames = Nothing
        Me.ResultsPanel.DbPassword = Localization.StringTable.EmptyText()
        Me.ResultsPanel.DbSourceFile = Localization.StringTable.CachedString18096()
        Me.ResultsPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Sgc
        Me.ResultsPanel.DbTableName = Localization.StringTable.CachedText1269()
        Me.ResultsPanel.DesignChngOn = False
        Me.ResultsPanel.DGrdLst = Me.DataGrid
        Me.ResultsPanel.Location = New System.Drawing.Point(0, 26)
        Me.ResultsPanel.Name = Localization.StringTable.CachedString689()
        Me.ResultsPanel.SetDbFldToQry = False
        Me.ResultsPanel.Size = New System.Drawing.Size(800, 485)
        Me.ResultsPanel.TabIndex = 1
        Me.ResultsPanel.TxtSearch = Me.SearchTextBox
        '
        'GetSecondaryButton
        '
        Me.GetSecondaryButton.BackColor = System.Drawing.Color.White
        Me.GetSecondaryButton.BackgroundImage = CType(resources.GetObject(Localization.StringTable.CachedString18097()), System.Drawing.Image)
        Me.GetSecondaryButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GetSecondaryButton.Location = New System.Drawing.Point(359, 462)
        Me.GetSecondaryButton.Name = Localization.StringTable.CachedString18098()
        Me.GetSecondaryButton.Size = New System.Drawing.Size(26, 21)
        Me.GetSecondaryButton.TabIndex = 1039
        Me.GetSecondaryButton.UseVisualStyleBackColor = False
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.White
        Me.SubmitButton.Location = New System.Drawing.Point(348, 461)
        Me.SubmitButton.Name = Localization.StringTable.CachedString690()
        Me.SubmitButton.Size = New System.Drawing.Size(41, 21)
        Me.SubmitButton.TabIndex = 417
        Me.SubmitButton.Text = Localization.StringTable.CachedString18099()
        Me.SubmitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SubmitButton.UseVisualStyleBackColor = False
        Me.SubmitButton.Visible = False
        '
        'GetPrimaryButton
        '
        Me.GetPrimaryButton.BackColor = System.Drawing.Color.Ivory
        Me.GetPrimaryButton.Location = New System.Drawing.Point(237, 461)
        Me.GetPrimaryButton.Name = Localization.StringTable.CachedString18100()
        Me.GetPrimaryButton.Size = New System.Drawing.Size(67, 21)
        Me.GetPrimaryButton.TabIndex = 419
        Me.GetPrimaryButton.Text = Localization.StringTable.CachedString18101()
        Me.GetPrimaryButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GetPrimaryButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.White
        Me.CancelButton.Location = New System.Drawing.Point(305, 461)
        Me.CancelButton.Name = Localization.StringTable.CachedString18102()
        Me.CancelButton.Size = New System.Drawing.Size(41, 21)
        Me.CancelButton.TabIndex = 418
        Me.CancelButton.Text = Localization.StringTable.TextEntry17350()
        Me.CancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTextBox.Location = New System.Drawing.Point(55, 463)
        Me.SearchTextBox.Name = Localization.StringTable.GetString830()
        Me.SearchTextBox.Size = New System.Drawing.Size(81, 18)
        Me.SearchTextBox.TabIndex = 409
        '
        'RegionComboBox
        '
        Me.RegionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RegionComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegionComboBox.FormattingEnabled = True
        Me.RegionComboBox.Items.AddRange(New Object() {Localization.StringTable.BlankItem(), Localization.StringTable.RegionItem1(), Localization.StringTable.RegionItem2(), Localization.StringTable.GetCachedString2705(), Localization.StringTable.GetStringSlot2373()})
        Me.RegionComboBox.Location = New System.Drawing.Point(55, 439)
        Me.RegionComboBox.Name = Localization.StringTable.GetCachedString2706()
        Me.RegionComboBox.Size = New System.Drawing.Size(63, 20)
        Me.RegionComboBox.TabIndex = 390
        '
        'FilterComboBox
        '
        Me.FilterComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FilterComboBox.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.FilterComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterComboBox.FormattingEnabled = True
        Me.FilterComboBox.Items.AddRange(New Object() {Localization.StringTable.BlankItem(), Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.FilterComboBox.Location = New System.Drawing.Point(55, 416)
        Me.FilterComboBox.Name = Localization.StringTable.StringAt6377()
        Me.FilterComboBox.Size = New System.Drawing.Size(81, 20)
        Me.FilterComboBox.TabIndex = 365
        Me.FilterComboBox.TabStop = False
        '
        'TertiaryHelpTextBox
        '
        Me.TertiaryHelpTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TertiaryHelpTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TertiaryHelpTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.TertiaryHelpTextBox.AllowHelp = False
        Me.TertiaryHelpTextBox.AllowsNegative = False
        Me.TertiaryHelpTextBox.AllowsSpaces = True
        Me.TertiaryHelpTextBox.AllowType = False
        Me.TertiaryHelpTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.TertiaryHelpTextBox.BackColor = System.Drawing.Color.White
        Me.TertiaryHelpTextBox.BlankRowAdd = False
        Me.TertiaryHelpTextBox.CharCase = True
        Me.TertiaryHelpTextBox.ChkAll = Nothing
        Me.TertiaryHelpTextBox.conStr = Nothing
        Me.TertiaryHelpTextBox.DbCondition = Localization.StringTable.EmptyText()
        Me.TertiaryHelpTextBox.DbFieldNames = New String() {Localization.StringTable.ProductField1(), Localization.StringTable.ProductField2(), Localization.StringTable.ProductField3(), Localization.StringTable.GetString4094(), Localization.StringTable.GetStringSlot2474(), Localization.StringTable.ProductField4(), Localization.StringTable.FourthField(), Localization.StringTable.ProductField5(), Localization.StringTable.FifthField()}
        Me.TertiaryHelpTextBox.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TertiaryHelpTextBox.DbGridHeadText = New String() {Localization.StringTable.GetStringSlot2440(), Localization.StringTable.LookupString17100(), Localization.StringTable.FourthHeader(), Localization.StringTable.StringAt7214(), Localization.StringTable.StringEntry11057(), Localization.StringTable.StringAt6590(), Localization.StringTable.FourthHeader(), Localization.StringTable.StringAt6593(), Localization.StringTable.FifthHeader()}
        Me.TertiaryHelpTextBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TertiaryHelpTextBox.DbSourceFile = Localization.StringTable.ProductSourceFile()
        Me.TertiaryHelpTextBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Pcom
        Me.TertiaryHelpTextBox.DbTableName = Localization.StringTable.ProductTableName()
        Me.TertiaryHelpTextBox.DecimalsPlaces = CType(0, Short)
        Me.TertiaryHelpTextBox.EnableHelpButton = False
        Me.TertiaryHelpTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TertiaryHelpTextBox.ForeColor = System.Drawing.Color.Black
        Me.TertiaryHelpTextBox.GrdHlp = Nothing
        Me.TertiaryHelpTextBox.GridAllowSorted = True
        Me.TertiaryHelpTextBox.HasParentCntrl = True
        Me.TertiaryHelpTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TertiaryHelpTextBox.HelpImage = Nothing
        Me.TertiaryHelpTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TertiaryHelpTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.TertiaryHelpTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TertiaryHelpTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.TertiaryHelpTextBox.Location = New System.Drawing.Point(513, 417)
        Me.TertiaryHelpTextBox.MaxValue = 999999999999999.0R
        Me.TertiaryHelpTextBox.MinValue = 0R
        Me.TertiaryHelpTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eText
        Me.TertiaryHelpTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.TertiaryHelpTextBox.Name = Localization.StringTable.CachedText6338()
        Me.TertiaryHelpTextBox.OpenHelpUp = True
        Me.TertiaryHelpTextBox.PinCode = False
        Me.TertiaryHelpTextBox.ReadOnly = True
        Me.TertiaryHelpTextBox.Size = New System.Drawing.Size(281, 18)
        Me.TertiaryHelpTextBox.TabIndex = 389
        Me.TertiaryHelpTextBox.TableName = Localization.StringTable.EmptyText()
        Me.TertiaryHelpTextBox.TxtSearch = Nothing
        '
        'SecondaryHelpTextBox
        '
        Me.SecondaryHelpTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SecondaryHelpTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SecondaryHelpTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SecondaryHelpTextBox.AllowHelp = False
        Me.SecondaryHelpTextBox.AllowsNegative = False
        Me.SecondaryHelpTextBox.AllowsSpaces = True
        Me.SecondaryHelpTextBox.AllowType = False
        Me.SecondaryHelpTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.SecondaryHelpTextBox.BackColor = System.Drawing.Color.White
        Me.SecondaryHelpTextBox.BlankRowAdd = False
        Me.SecondaryHelpTextBox.CharCase = True
        Me.SecondaryHelpTextBox.ChkAll = Nothing
        Me.SecondaryHelpTextBox.conStr = Nothing
        Me.SecondaryHelpTextBox.DbCondition = Localization.StringTable.GetString5904()
        Me.SecondaryHelpTextBox.DbFieldNames = New String() {Localization.StringTable.NameField(), Localization.StringTable.CodeField(), Localization.StringTable.ThirdField(), Localization.StringTable.FourthField(), Localization.StringTable.FifthField()}
        Me.SecondaryHelpTextBox.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.SecondaryHelpTextBox.DbGridHeadText = New String() {Localization.StringTable.GetString5905(), Localization.StringTable.CodeHeader(), Localization.StringTable.ThirdHeader(), Localization.StringTable.FourthHeader(), Localization.StringTable.FifthHeader()}
        Me.SecondaryHelpTextBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.SecondaryHelpTextBox.DbSourceFile = Localization.StringTable.LookupSourceFile()
        Me.SecondaryHelpTextBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Sgc
        Me.SecondaryHelpTextBox.DbTableName = Localization.StringTable.LookupTableName()
        Me.SecondaryHelpTextBox.DecimalsPlaces = CType(0, Short)
        Me.SecondaryHelpTextBox.Enabled = False
        Me.SecondaryHelpTextBox.EnableHelpButton = False
        Me.SecondaryHelpTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondaryHelpTextBox.ForeColor = System.Drawing.Color.Black
        Me.SecondaryHelpTextBox.GrdHlp = Nothing
        Me.SecondaryHelpTextBox.GridAllowSorted = True
        Me.SecondaryHelpTextBox.HasParentCntrl = True
        Me.SecondaryHelpTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SecondaryHelpTextBox.HelpImage = Nothing
        Me.SecondaryHelpTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SecondaryHelpTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SecondaryHelpTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SecondaryHelpTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SecondaryHelpTextBox.Location = New System.Drawing.Point(513, 463)
        Me.SecondaryHelpTextBox.MaxValue = 999999999999999.0R
        Me.SecondaryHelpTextBox.MinValue = 0R
        Me.SecondaryHelpTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eText
        Me.SecondaryHelpTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.SecondaryHelpTextBox.Name = Localization.StringTable.GetString5955()
        Me.SecondaryHelpTextBox.OpenHelpUp = True
        Me.SecondaryHelpTextBox.PinCode = False
        Me.SecondaryHelpTextBox.ReadOnly = True
        Me.SecondaryHelpTextBox.Size = New System.Drawing.Size(281, 18)
        Me.SecondaryHelpTextBox.TabIndex = 388
        Me.SecondaryHelpTextBox.TableName = Localization.StringTable.EmptyText()
        Me.SecondaryHelpTextBox.TxtSearch = Nothing
        '
        'HelpTextBox
        '
        Me.HelpTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.HelpTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.HelpTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.HelpTextBox.AllowHelp = False
        Me.HelpTextBox.AllowsNegative = False
        Me.HelpTextBox.AllowsSpaces = True
        Me.HelpTextBox.AllowType = False
        Me.HelpTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.HelpTextBox.BackColor = System.Drawing.Color.White
        Me.HelpTextBox.BlankRowAdd = False
        Me.HelpTextBox.CharCase = True
        Me.HelpTextBox.ChkAll = Nothing
        Me.HelpTextBox.conStr = Nothing
        Me.HelpTextBox.DbCondition = Localization.StringTable.EmptyText()
        Me.HelpTextBox.DbFieldNames = New String() {Localization.StringTable.NameField(), Localization.StringTable.CodeField(), Localization.StringTable.GetString972(), Localization.StringTable.ThirdField(), Localization.StringTable.FourthField(), Localization.StringTable.FifthField()}
        Me.HelpTextBox.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.HelpTextBox.DbGridHeadText = New String() {Localization.StringTable.NameHeader(), Localization.StringTable.CodeHeader(), Localization.StringTable.GetString973(), Localization.StringTable.ThirdHeader(), Localization.StringTable.FourthHeader(), Localization.StringTable.FifthHeader()}
        Me.HelpTextBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.HelpTextBox.DbSourceFile = Localization.StringTable.LookupSourceFile()
        Me.HelpTextBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Sgc
        Me.HelpTextBox.DbTableName = Localization.StringTable.LookupTableName()
        Me.HelpTextBox.DecimalsPlaces = CType(0, Short)
        Me.HelpTextBox.Enabled = False
        Me.HelpTextBox.EnableHelpButton = False
        Me.HelpTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTextBox.ForeColor = System.Drawing.Color.Black
        Me.HelpTextBox.GrdHlp = Nothing
        Me.HelpTextBox.GridAllowSorted = True
        Me.HelpTextBox.HasParentCntrl = True
        Me.HelpTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.HelpTextBox.HelpImage = Nothing
        Me.HelpTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.HelpTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.HelpTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.HelpTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.HelpTextBox.Location = New System.Drawing.Point(513, 440)
        Me.HelpTextBox.MaxValue = 999999999999999.0R
        Me.HelpTextBox.MinValue = 0R
        Me.HelpTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eText
        Me.HelpTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.HelpTextBox.Name = Localization.StringTable.GetString816()
        Me.HelpTextBox.OpenHelpUp = True
        Me.HelpTextBox.PinCode = False
        Me.HelpTextBox.ReadOnly = True
        Me.HelpTextBox.Size = New System.Drawing.Size(281, 18)
        Me.HelpTextBox.TabIndex = 367
        Me.HelpTextBox.TableName = Localization.StringTable.EmptyText()
        Me.HelpTextBox.TabStop = False
        Me.HelpTextBox.TxtSearch = Nothing
        '
        'PriceLabel
        '
        Me.PriceLabel.AutoSize = True
        Me.PriceLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceLabel.Location = New System.Drawing.Point(217, 465)
        Me.PriceLabel.Name = Localization.StringTable.CachedString400()
        Me.PriceLabel.Size = New System.Drawing.Size(18, 15)
        Me.PriceLabel.TabIndex = 416
        Me.PriceLabel.Text = Localization.StringTable.PriceLabelText()
        '
        'StatusComboBox
        '
        Me.StatusComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusComboBox.FormattingEnabled = True
        Me.StatusComboBox.Items.AddRange(New Object() {Localization.StringTable.BlankItem(), Localization.StringTable.DefaultValueText(), Localization.StringTable.GetString4041(), Localization.StringTable.GetString4042(), Localization.StringTable.GetString4043(), Localization.StringTable.GetString4044(), Localization.StringTable.GetString4045(), Localization.StringTable.GetString4046(), Localization.StringTable.GetString4047(), Localization.StringTable.CachedString18103()})
        Me.StatusComboBox.Location = New System.Drawing.Point(177, 462)
        Me.StatusComboBox.Name = Localization.StringTable.CachedString18104()
        Me.StatusComboBox.Size = New System.Drawing.Size(40, 20)
        Me.StatusComboBox.TabIndex = 414
        '
        'NinthTextBox
        '
        Me.NinthTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.NinthTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.NinthTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.NinthTextBox.AllowHelp = False
        Me.NinthTextBox.AllowsNegative = False
        Me.NinthTextBox.AllowsSpaces = True
        Me.NinthTextBox.AllowType = False
        Me.NinthTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.NinthTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NinthTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NinthTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NinthTextBox.CharCase = False
        Me.NinthTextBox.conStr = Nothing
        Me.NinthTextBox.DecimalsPlaces = CType(2, Short)
        Me.NinthTextBox.Enabled = False
        Me.NinthTextBox.EnableHelpButton = False
        Me.NinthTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthTextBox.ForeColor = System.Drawing.Color.Black
        Me.NinthTextBox.HasParentCntrl = True
        Me.NinthTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.NinthTextBox.HelpImage = Nothing
        Me.NinthTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.NinthTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.NinthTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.NinthTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.NinthTextBox.Location = New System.Drawing.Point(15, 398)
        Me.NinthTextBox.MaxValue = 999999999999999.0R
        Me.NinthTextBox.MinValue = 0R
        Me.NinthTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.NinthTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.NinthTextBox.Name = Localization.StringTable.CachedString18105()
        Me.NinthTextBox.OpenHelpUp = False
        Me.NinthTextBox.PinCode = False
        Me.NinthTextBox.Size = New System.Drawing.Size(37, 15)
        Me.NinthTextBox.TabIndex = 412
        Me.NinthTextBox.TableName = Localization.StringTable.EmptyText()
        Me.NinthTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.NinthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TenthTextBox
        '
        Me.TenthTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TenthTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TenthTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.TenthTextBox.AllowHelp = False
        Me.TenthTextBox.AllowsNegative = False
        Me.TenthTextBox.AllowsSpaces = True
        Me.TenthTextBox.AllowType = False
        Me.TenthTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.TenthTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TenthTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TenthTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TenthTextBox.CharCase = False
        Me.TenthTextBox.conStr = Nothing
        Me.TenthTextBox.DecimalsPlaces = CType(2, Short)
        Me.TenthTextBox.Enabled = False
        Me.TenthTextBox.EnableHelpButton = False
        Me.TenthTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthTextBox.ForeColor = System.Drawing.Color.Black
        Me.TenthTextBox.HasParentCntrl = True
        Me.TenthTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TenthTextBox.HelpImage = Nothing
        Me.TenthTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TenthTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.TenthTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.TenthTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.TenthTextBox.Location = New System.Drawing.Point(59, 398)
        Me.TenthTextBox.MaxValue = 999999999999999.0R
        Me.TenthTextBox.MinValue = 0R
        Me.TenthTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.TenthTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.TenthTextBox.Name = Localization.StringTable.CachedString18106()
        Me.TenthTextBox.OpenHelpUp = False
        Me.TenthTextBox.PinCode = False
        Me.TenthTextBox.Size = New System.Drawing.Size(68, 15)
        Me.TenthTextBox.TabIndex = 410
        Me.TenthTextBox.TableName = Localization.StringTable.EmptyText()
        Me.TenthTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.TenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(9, 465)
        Me.SearchLabel.Name = Localization.StringTable.SearchLabelName()
        Me.SearchLabel.Size = New System.Drawing.Size(42, 14)
        Me.SearchLabel.TabIndex = 408
        Me.SearchLabel.Text = Localization.StringTable.GetString832()
        '
        'FirstTextBox
        '
        Me.FirstTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FirstTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.FirstTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.FirstTextBox.AllowHelp = False
        Me.FirstTextBox.AllowsNegative = False
        Me.FirstTextBox.AllowsSpaces = True
        Me.FirstTextBox.AllowType = False
        Me.FirstTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.FirstTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FirstTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FirstTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FirstTextBox.CharCase = False
        Me.FirstTextBox.conStr = Nothing
        Me.FirstTextBox.DecimalsPlaces = CType(2, Short)
        Me.FirstTextBox.Enabled = False
        Me.FirstTextBox.EnableHelpButton = False
        Me.FirstTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstTextBox.ForeColor = System.Drawing.Color.Black
        Me.FirstTextBox.HasParentCntrl = True
        Me.FirstTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.FirstTextBox.HelpImage = Nothing
        Me.FirstTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.FirstTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.FirstTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.FirstTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FirstTextBox.Location = New System.Drawing.Point(133, 398)
        Me.FirstTextBox.MaxValue = 999999999999999.0R
        Me.FirstTextBox.MinValue = 0R
        Me.FirstTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.FirstTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.FirstTextBox.Name = Localization.StringTable.GetString5920()
        Me.FirstTextBox.OpenHelpUp = False
        Me.FirstTextBox.PinCode = False
        Me.FirstTextBox.Size = New System.Drawing.Size(81, 15)
        Me.FirstTextBox.TabIndex = 393
        Me.FirstTextBox.TableName = Localization.StringTable.EmptyText()
        Me.FirstTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.FirstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SecondTextBox
        '
        Me.SecondTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SecondTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SecondTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SecondTextBox.AllowHelp = False
        Me.SecondTextBox.AllowsNegative = True
        Me.SecondTextBox.AllowsSpaces = True
        Me.SecondTextBox.AllowType = False
        Me.SecondTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.SecondTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SecondTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SecondTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SecondTextBox.CharCase = False
        Me.SecondTextBox.conStr = Nothing
        Me.SecondTextBox.DecimalsPlaces = CType(2, Short)
        Me.SecondTextBox.Enabled = False
        Me.SecondTextBox.EnableHelpButton = False
        Me.SecondTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondTextBox.ForeColor = System.Drawing.Color.Black
        Me.SecondTextBox.HasParentCntrl = True
        Me.SecondTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SecondTextBox.HelpImage = Nothing
        Me.SecondTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SecondTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SecondTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SecondTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SecondTextBox.Location = New System.Drawing.Point(224, 398)
        Me.SecondTextBox.MaxValue = 999999999999999.0R
        Me.SecondTextBox.MinValue = 0R
        Me.SecondTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.SecondTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.SecondTextBox.Name = Localization.StringTable.GetString5933()
        Me.SecondTextBox.OpenHelpUp = False
        Me.SecondTextBox.PinCode = False
        Me.SecondTextBox.Size = New System.Drawing.Size(71, 15)
        Me.SecondTextBox.TabIndex = 394
        Me.SecondTextBox.TableName = Localization.StringTable.EmptyText()
        Me.SecondTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.SecondTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.ActiveBackColor = System.Drawing.Color.GhostWhite
        Me.ThirdTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.ThirdTextBox.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ThirdTextBox.AllowHelp = False
        Me.ThirdTextBox.AllowsNegative = False
        Me.ThirdTextBox.AllowsSpaces = True
        Me.ThirdTextBox.AllowType = False
        Me.ThirdTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.ThirdTextBox.BackColor = System.Drawing.Color.GhostWhite
        Me.ThirdTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ThirdTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ThirdTextBox.CharCase = False
        Me.ThirdTextBox.conStr = Nothing
        Me.ThirdTextBox.DecimalsPlaces = CType(2, Short)
        Me.ThirdTextBox.Enabled = False
        Me.ThirdTextBox.EnableHelpButton = False
        Me.ThirdTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdTextBox.ForeColor = System.Drawing.Color.Black
        Me.ThirdTextBox.HasParentCntrl = True
        Me.ThirdTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.ThirdTextBox.HelpImage = Nothing
        Me.ThirdTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.ThirdTextBox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ThirdTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.ThirdTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.ThirdTextBox.Location = New System.Drawing.Point(306, 398)
        Me.ThirdTextBox.MaxValue = 999999999999999.0R
        Me.ThirdTextBox.MinValue = 0R
        Me.ThirdTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.ThirdTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.ThirdTextBox.Name = Localization.StringTable.GetString5934()
        Me.ThirdTextBox.OpenHelpUp = False
        Me.ThirdTextBox.PinCode = False
        Me.ThirdTextBox.Size = New System.Drawing.Size(83, 15)
        Me.ThirdTextBox.TabIndex = 395
        Me.ThirdTextBox.TableName = Localization.StringTable.EmptyText()
        Me.ThirdTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.ThirdTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FourthTextBox
        '
        Me.FourthTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FourthTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.FourthTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.FourthTextBox.AllowHelp = False
        Me.FourthTextBox.AllowsNegative = False
        Me.FourthTextBox.AllowsSpaces = True
        Me.FourthTextBox.AllowType = False
        Me.FourthTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.FourthTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FourthTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FourthTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FourthTextBox.CharCase = False
        Me.FourthTextBox.conStr = Nothing
        Me.FourthTextBox.DecimalsPlaces = CType(2, Short)
        Me.FourthTextBox.Enabled = False
        Me.FourthTextBox.EnableHelpButton = False
        Me.FourthTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthTextBox.ForeColor = System.Drawing.Color.Black
        Me.FourthTextBox.HasParentCntrl = True
        Me.FourthTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.FourthTextBox.HelpImage = Nothing
        Me.FourthTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.FourthTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.FourthTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.FourthTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FourthTextBox.Location = New System.Drawing.Point(398, 398)
        Me.FourthTextBox.MaxValue = 999999999999999.0R
        Me.FourthTextBox.MinValue = 0R
        Me.FourthTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.FourthTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.FourthTextBox.Name = Localization.StringTable.GetString5935()
        Me.FourthTextBox.OpenHelpUp = False
        Me.FourthTextBox.PinCode = False
        Me.FourthTextBox.Size = New System.Drawing.Size(71, 15)
        Me.FourthTextBox.TabIndex = 396
        Me.FourthTextBox.TableName = Localization.StringTable.EmptyText()
        Me.FourthTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.FourthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FifthTextBox
        '
        Me.FifthTextBox.ActiveBackColor = System.Drawing.Color.GhostWhite
        Me.FifthTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.FifthTextBox.ActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FifthTextBox.AllowHelp = False
        Me.FifthTextBox.AllowsNegative = False
        Me.FifthTextBox.AllowsSpaces = True
        Me.FifthTextBox.AllowType = False
        Me.FifthTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.FifthTextBox.BackColor = System.Drawing.Color.GhostWhite
        Me.FifthTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FifthTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FifthTextBox.CharCase = False
        Me.FifthTextBox.conStr = Nothing
        Me.FifthTextBox.DecimalsPlaces = CType(2, Short)
        Me.FifthTextBox.Enabled = False
        Me.FifthTextBox.EnableHelpButton = False
        Me.FifthTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthTextBox.ForeColor = System.Drawing.Color.Black
        Me.FifthTextBox.HasParentCntrl = True
        Me.FifthTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.FifthTextBox.HelpImage = Nothing
        Me.FifthTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.FifthTextBox.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FifthTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.FifthTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FifthTextBox.Location = New System.Drawing.Point(708, 398)
        Me.FifthTextBox.MaxValue = 999999999999999.0R
        Me.FifthTextBox.MinValue = 0R
        Me.FifthTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.FifthTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.FifthTextBox.Name = Localization.StringTable.CachedString621()
        Me.FifthTextBox.OpenHelpUp = False
        Me.FifthTextBox.PinCode = False
        Me.FifthTextBox.Size = New System.Drawing.Size(75, 15)
        Me.FifthTextBox.TabIndex = 400
        Me.FifthTextBox.TableName = Localization.StringTable.EmptyText()
        Me.FifthTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.FifthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SixthTextBox
        '
        Me.SixthTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SixthTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SixthTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SixthTextBox.AllowHelp = False
        Me.SixthTextBox.AllowsNegative = False
        Me.SixthTextBox.AllowsSpaces = True
        Me.SixthTextBox.AllowType = False
        Me.SixthTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.SixthTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SixthTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SixthTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SixthTextBox.CharCase = False
        Me.SixthTextBox.conStr = Nothing
        Me.SixthTextBox.DecimalsPlaces = CType(2, Short)
        Me.SixthTextBox.Enabled = False
        Me.SixthTextBox.EnableHelpButton = False
        Me.SixthTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthTextBox.ForeColor = System.Drawing.Color.Black
        Me.SixthTextBox.HasParentCntrl = True
        Me.SixthTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SixthTextBox.HelpImage = Nothing
        Me.SixthTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SixthTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SixthTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SixthTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SixthTextBox.Location = New System.Drawing.Point(631, 398)
        Me.SixthTextBox.MaxValue = 999999999999999.0R
        Me.SixthTextBox.MinValue = 0R
        Me.SixthTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.SixthTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.SixthTextBox.Name = Localization.StringTable.GetString5916()
        Me.SixthTextBox.OpenHelpUp = False
        Me.SixthTextBox.PinCode = False
        Me.SixthTextBox.Size = New System.Drawing.Size(71, 15)
        Me.SixthTextBox.TabIndex = 399
        Me.SixthTextBox.TableName = Localization.StringTable.EmptyText()
        Me.SixthTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.SixthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SeventhTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SeventhTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SeventhTextBox.AllowHelp = False
        Me.SeventhTextBox.AllowsNegative = False
        Me.SeventhTextBox.AllowsSpaces = True
        Me.SeventhTextBox.AllowType = False
        Me.SeventhTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.SeventhTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SeventhTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SeventhTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SeventhTextBox.CharCase = False
        Me.SeventhTextBox.conStr = Nothing
        Me.SeventhTextBox.DecimalsPlaces = CType(2, Short)
        Me.SeventhTextBox.Enabled = False
        Me.SeventhTextBox.EnableHelpButton = False
        Me.SeventhTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhTextBox.ForeColor = System.Drawing.Color.Black
        Me.SeventhTextBox.HasParentCntrl = True
        Me.SeventhTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.SeventhTextBox.HelpImage = Nothing
        Me.SeventhTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.SeventhTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SeventhTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.SeventhTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SeventhTextBox.Location = New System.Drawing.Point(553, 398)
        Me.SeventhTextBox.MaxValue = 999999999999999.0R
        Me.SeventhTextBox.MinValue = 0R
        Me.SeventhTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.SeventhTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.SeventhTextBox.Name = Localization.StringTable.GetString5936()
        Me.SeventhTextBox.OpenHelpUp = False
        Me.SeventhTextBox.PinCode = False
        Me.SeventhTextBox.Size = New System.Drawing.Size(71, 15)
        Me.SeventhTextBox.TabIndex = 398
        Me.SeventhTextBox.TableName = Localization.StringTable.EmptyText()
        Me.SeventhTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.SeventhTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EighthTextBox
        '
        Me.EighthTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.EighthTextBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.EighthTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.EighthTextBox.AllowHelp = False
        Me.EighthTextBox.AllowsNegative = False
        Me.EighthTextBox.AllowsSpaces = True
        Me.EighthTextBox.AllowType = False
        Me.EighthTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.eDefault
        Me.EighthTextBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.EighthTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EighthTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EighthTextBox.CharCase = False
        Me.EighthTextBox.conStr = Nothing
        Me.EighthTextBox.DecimalsPlaces = CType(2, Short)
        Me.EighthTextBox.Enabled = False
        Me.EighthTextBox.EnableHelpButton = False
        Me.EighthTextBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthTextBox.ForeColor = System.Drawing.Color.Black
        Me.EighthTextBox.HasParentCntrl = True
        Me.EighthTextBox.HelpFieldName = Localization.StringTable.EmptyText()
        Me.EighthTextBox.HelpImage = Nothing
        Me.EighthTextBox.HelpKeyField = Localization.StringTable.EmptyText()
        Me.EighthTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.EighthTextBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.HelpFontName(), 9.0!)
        Me.EighthTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.EighthTextBox.Location = New System.Drawing.Point(475, 398)
        Me.EighthTextBox.MaxValue = 999999999999999.0R
        Me.EighthTextBox.MinValue = 0R
        Me.EighthTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.eMinus
        Me.EighthTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ePhone
        Me.EighthTextBox.Name = Localization.StringTable.GetString5937()
        Me.EighthTextBox.OpenHelpUp = False
        Me.EighthTextBox.PinCode = False
        Me.EighthTextBox.Size = New System.Drawing.Size(71, 15)
        Me.EighthTextBox.TabIndex = 397
        Me.EighthTextBox.TableName = Localization.StringTable.EmptyText()
        Me.EighthTextBox.Text = Localization.StringTable.DefaultValueText()
        Me.EighthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToResizeRows = False
        Me.DataGrid.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetGridColumn01, Me.GetGridColumn02, Me.GetGridColumn03, Me.GetGridColumn04, Me.GetGridColumn05, Me.GetGridColumn06, Me.GetGridColumn07, Me.GetGridColumn08, Me.GetGridColumn09, Me.GetGridColumn10, Me.GetGridColumn11, Me.GetGridColumn12, Me.GetGridColumn13, Me.GetGridColumn14, Me.GetGridColumn15, Me.GetGridColumn16, Me.GetGridColumn17, Me.GetGridColumn18, Me.GetGridColumn19, Me.GetGridColumn20, Me.GetGridColumn21, Me.GetGridColumn22, Me.GetGridColumn23, Me.GetGridColumn24, Me.GetGridColumn25, Me.GetGridColumn26, Me.GetGridColumn27, Me.GetGridColumn28, Me.GetGridColumn29, Me.GetGridColumn30, Me.GetGridColumn31, Me.GetGridColumn32, Me.GetGridColumn33, Me.GetGridColumn34, Me.GetGridColumn35, Me.GetGridColumn36, Me.GetGridColumn37, Me.GetGridColumn38, Me.GetGridColumn39, Me.GetGridColumn40, Me.GetGridColumn41, Me.GetGridColumn42, Me.GetGridColumn43, Me.GetGridColumn44, Me.GetGridColumn45, Me.GetGridColumn46, Me.GetGridColumn47, Me.GetGridColumn48, Me.GetGridColumn49})
        Me.DataGrid.Location = New System.Drawing.Point(3, -1)
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = Localization.StringTable.CachedString18107()
        Me.DataGrid.RowHeadersWidth = 5
        Me.DataGrid.RowTemplate.Height = 18
        Me.DataGrid.Size = New System.Drawing.Size(794, 380)
        Me.DataGrid.TabIndex = 1
        '
        'GetGridColumn01
        '
        Me.GetGridColumn01.DataPropertyName = Localization.StringTable.GetStringSlot2368()
        Me.GetGridColumn01.HeaderText = Localization.StringTable.CachedText1416()
        Me.GetGridColumn01.Name = Localization.StringTable.GetStringSlot2639()
        Me.GetGridColumn01.ReadOnly = True
        Me.GetGridColumn01.Width = 50
        '
        'GetGridColumn02
        '
        Me.GetGridColumn02.DataPropertyName = Localization.StringTable.CachedString723()
        Me.GetGridColumn02.HeaderText = Localization.StringTable.CodeColumnHeader()
        Me.GetGridColumn02.Name = Localization.StringTable.LazyString2068()
        Me.GetGridColumn02.ReadOnly = True
        Me.GetGridColumn02.Visible = False
        Me.GetGridColumn02.Width = 70
        '
        'GetGridColumn03
        '
        Me.GetGridColumn03.DataPropertyName = Localization.StringTable.CachedString720()
        Me.GetGridColumn03.HeaderText = Localization.StringTable.CodeColumnHeader()
        Me.GetGridColumn03.Name = Localization.StringTable.LazyString1949()
        Me.GetGridColumn03.ReadOnly = True
        Me.GetGridColumn03.Width = 75
        '
        'GetGridColumn04
        '
        Me.GetGridColumn04.DataPropertyName = Localization.StringTable.GetCachedString7866()
        Me.GetGridColumn04.HeaderText = Localization.StringTable.GetStringSlot2563()
        Me.GetGridColumn04.Name = Localization.StringTable.CachedString18108()
        Me.GetGridColumn04.ReadOnly = True
        Me.GetGridColumn04.Width = 70
        '
        'GetGridColumn05
        '
        Me.GetGridColumn05.DataPropertyName = Localization.StringTable.CachedText6064()
        Me.GetGridColumn05.HeaderText = Localization.StringTable.CachedText6065()
        Me.GetGridColumn05.Name = Localization.StringTable.CachedString18109()
        Me.GetGridColumn05.ReadOnly = True
        '
        'GetGridColumn06
        '
        Me.GetGridColumn06.DataPropertyName = Localization.StringTable.ProductField2()
        Me.GetGridColumn06.HeaderText = Localization.StringTable.Text15970()
        Me.GetGridColumn06.Name = Localization.StringTable.LookupString15285()
        Me.GetGridColumn06.ReadOnly = True
        Me.GetGridColumn06.Width = 80
        '
        'GetGridColumn07
        '
        Me.GetGridColumn07.DataPropertyName = Localization.StringTable.GetStringSlot2502()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn07.DefaultCellStyle = DataGridViewCellStyle1
        Me.GetGridColumn07.HeaderText = Localization.StringTable.CachedText6069()
        Me.GetGridColumn07.Name = Localization.StringTable.CachedString18110()
        Me.GetGridColumn07.ReadOnly = True
        Me.GetGridColumn07.Width = 60
        '
        'GetGridColumn08
        '
        Me.GetGridColumn08.DataPropertyName = Localization.StringTable.GetString3955()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn08.DefaultCellStyle = DataGridViewCellStyle2
        Me.GetGridColumn08.HeaderText = Localization.StringTable.CachedText6067()
        Me.GetGridColumn08.Name = Localization.StringTable.CachedText6068()
        Me.GetGridColumn08.ReadOnly = True
        Me.GetGridColumn08.Width = 40
        '
        'GetGridColumn09
        '
        Me.GetGridColumn09.DataPropertyName = Localization.StringTable.StringAt7291()
        Me.GetGridColumn09.HeaderText = Localization.StringTable.GetCachedString9498()
        Me.GetGridColumn09.Name = Localization.StringTable.CachedString18111()
        Me.GetGridColumn09.ReadOnly = True
        Me.GetGridColumn09.Width = 50
        '
        'GetGridColumn10
        '
        Me.GetGridColumn10.DataPropertyName = Localization.StringTable.StringAt7292()
        Me.GetGridColumn10.HeaderText = Localization.StringTable.GetCachedString9499()
        Me.GetGridColumn10.Name = Localization.StringTable.CachedString18112()
        Me.GetGridColumn10.ReadOnly = True
        Me.GetGridColumn10.Width = 50
        '
        'GetGridColumn11
        '
        Me.GetGridColumn11.DataPropertyName = Localization.StringTable.StringAt7293()
        Me.GetGridColumn11.HeaderText = Localization.StringTable.GetCachedString9500()
        Me.GetGridColumn11.Name = Localization.StringTable.CachedString18113()
        Me.GetGridColumn11.ReadOnly = True
        Me.GetGridColumn11.Width = 50
        '
        'GetGridColumn12
        '
        Me.GetGridColumn12.DataPropertyName = Localization.StringTable.StringAt7294()
        Me.GetGridColumn12.HeaderText = Localization.StringTable.GetCachedString9501()
        Me.GetGridColumn12.Name = Localization.StringTable.CachedString18114()
        Me.GetGridColumn12.ReadOnly = True
        Me.GetGridColumn12.Width = 50
        '
        'GetGridColumn13
        '
        Me.GetGridColumn13.DataPropertyName = Localization.StringTable.StringAt7295()
        Me.GetGridColumn13.HeaderText = Localization.StringTable.CachedString18115()
        Me.GetGridColumn13.Name = Localization.StringTable.CachedString18116()
        Me.GetGridColumn13.ReadOnly = True
        Me.GetGridColumn13.Width = 50
        '
        'GetGridColumn14
        '
        Me.GetGridColumn14.DataPropertyName = Localization.StringTable.StringAt7296()
        Me.GetGridColumn14.HeaderText = Localization.StringTable.CachedString18117()
        Me.GetGridColumn14.Name = Localization.StringTable.CachedString18118()
        Me.GetGridColumn14.ReadOnly = True
        Me.GetGridColumn14.Width = 50
        '
        'GetGridColumn15
        '
        Me.GetGridColumn15.DataPropertyName = Localization.StringTable.StringAt7297()
        Me.GetGridColumn15.HeaderText = Localization.StringTable.CachedString18119()
        Me.GetGridColumn15.Name = Localization.StringTable.CachedString18120()
        Me.GetGridColumn15.ReadOnly = True
        Me.GetGridColumn15.Width = 50
        '
        'GetGridColumn16
        '
        Me.GetGridColumn16.DataPropertyName = Localization.StringTable.StringAt7298()
        Me.GetGridColumn16.HeaderText = Localization.StringTable.CachedString18121()
        Me.GetGridColumn16.Name = Localization.StringTable.CachedString18122()
        Me.GetGridColumn16.ReadOnly = True
        Me.GetGridColumn16.Width = 50
        '
        'GetGridColumn17
        '
        Me.GetGridColumn17.DataPropertyName = Localization.StringTable.StringAt7299()
        Me.GetGridColumn17.HeaderText = Localization.StringTable.CachedString18123()
        Me.GetGridColumn17.Name = Localization.StringTable.CachedString18124()
        Me.GetGridColumn17.ReadOnly = True
        Me.GetGridColumn17.Width = 50
        '
        'GetGridColumn18
        '
        Me.GetGridColumn18.DataPropertyName = Localization.StringTable.StringAt7300()
        Me.GetGridColumn18.HeaderText = Localization.StringTable.CachedString18125()
        Me.GetGridColumn18.Name = Localization.StringTable.CachedString18126()
        Me.GetGridColumn18.ReadOnly = True
        Me.GetGridColumn18.Width = 50
        '
        'GetGridColumn19
        '
        Me.GetGridColumn19.DataPropertyName = Localization.StringTable.CachedText6071()
        Me.GetGridColumn19.HeaderText = Localization.StringTable.GetString4048()
        Me.GetGridColumn19.Name = Localization.StringTable.CachedString18127()
        Me.GetGridColumn19.ReadOnly = True
        Me.GetGridColumn19.Width = 40
        '
        'GetGridColumn20
        '
        Me.GetGridColumn20.DataPropertyName = Localization.StringTable.GetStringSlot2458()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn20.DefaultCellStyle = DataGridViewCellStyle3
        Me.GetGridColumn20.HeaderText = Localization.StringTable.CachedText6073()
        Me.GetGridColumn20.Name = Localization.StringTable.CachedText6098()
        Me.GetGridColumn20.ReadOnly = True
        Me.GetGridColumn20.Width = 50
        '
        'GetGridColumn21
        '
        Me.GetGridColumn21.DataPropertyName = Localization.StringTable.GetCachedString7829()
        Me.GetGridColumn21.HeaderText = Localization.StringTable.CachedString18128()
        Me.GetGridColumn21.Name = Localization.StringTable.CachedString18129()
        Me.GetGridColumn21.ReadOnly = True
        '
        'GetGridColumn22
        '
        Me.GetGridColumn22.DataPropertyName = Localization.StringTable.GetStringSlot2463()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn22.DefaultCellStyle = DataGridViewCellStyle4
        Me.GetGridColumn22.HeaderText = Localization.StringTable.CachedText6075()
        Me.GetGridColumn22.Name = Localization.StringTable.CachedText6100()
        Me.GetGridColumn22.ReadOnly = True
        Me.GetGridColumn22.Width = 80
        '
        'GetGridColumn23
        '
        Me.GetGridColumn23.DataPropertyName = Localization.StringTable.GetStringSlot2464()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn23.DefaultCellStyle = DataGridViewCellStyle5
        Me.GetGridColumn23.HeaderText = Localization.StringTable.GetString802()
        Me.GetGridColumn23.Name = Localization.StringTable.CachedText6077()
        Me.GetGridColumn23.ReadOnly = True
        Me.GetGridColumn23.Width = 50
        '
        'GetGridColumn24
        '
        Me.GetGridColumn24.DataPropertyName = Localization.StringTable.GetStringSlot2460()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn24.DefaultCellStyle = DataGridViewCellStyle6
        Me.GetGridColumn24.HeaderText = Localization.StringTable.GetText3525()
        Me.GetGridColumn24.Name = Localization.StringTable.CachedString18130()
        Me.GetGridColumn24.ReadOnly = True
        Me.GetGridColumn24.Width = 80
        '
        'GetGridColumn25
        '
        Me.GetGridColumn25.DataPropertyName = Localization.StringTable.SummaryColumn1()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn25.DefaultCellStyle = DataGridViewCellStyle7
        Me.GetGridColumn25.HeaderText = Localization.StringTable.SummaryColumn1()
        Me.GetGridColumn25.Name = Localization.StringTable.CachedText6079()
        Me.GetGridColumn25.ReadOnly = True
        Me.GetGridColumn25.Width = 60
        '
        'GetGridColumn26
        '
        Me.GetGridColumn26.DataPropertyName = Localization.StringTable.SummaryColumn2()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn26.DefaultCellStyle = DataGridViewCellStyle8
        Me.GetGridColumn26.HeaderText = Localization.StringTable.SummaryColumn2()
        Me.GetGridColumn26.Name = Localization.StringTable.CachedText6080()
        Me.GetGridColumn26.ReadOnly = True
        Me.GetGridColumn26.Width = 60
        '
        'GetGridColumn27
        '
        Me.GetGridColumn27.DataPropertyName = Localization.StringTable.SummaryColumn3()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn27.DefaultCellStyle = DataGridViewCellStyle9
        Me.GetGridColumn27.HeaderText = Localization.StringTable.SummaryColumn3()
        Me.GetGridColumn27.Name = Localization.StringTable.CachedText6081()
        Me.GetGridColumn27.ReadOnly = True
        Me.GetGridColumn27.Width = 60
        '
        'GetGridColumn28
        '
        Me.GetGridColumn28.DataPropertyName = Localization.StringTable.GetStringSlot2476()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn28.DefaultCellStyle = DataGridViewCellStyle10
        Me.GetGridColumn28.HeaderText = Localization.StringTable.GetString5843()
        Me.GetGridColumn28.Name = Localization.StringTable.CachedString18131()
        Me.GetGridColumn28.ReadOnly = True
        Me.GetGridColumn28.Width = 60
        '
        'GetGridColumn29
        '
        Me.GetGridColumn29.DataPropertyName = Localization.StringTable.GetStringSlot2478()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn29.DefaultCellStyle = DataGridViewCellStyle11
        Me.GetGridColumn29.HeaderText = Localization.StringTable.GetText3527()
        Me.GetGridColumn29.Name = Localization.StringTable.CachedString18132()
        Me.GetGridColumn29.ReadOnly = True
        Me.GetGridColumn29.Width = 80
        '
        'GetGridColumn30
        '
        Me.GetGridColumn30.DataPropertyName = Localization.StringTable.GetStringSlot2480()
        Me.GetGridColumn30.HeaderText = Localization.StringTable.CachedString18133()
        Me.GetGridColumn30.Name = Localization.StringTable.CachedString15120()
        Me.GetGridColumn30.ReadOnly = True
        '
        'GetGridColumn31
        '
        Me.GetGridColumn31.DataPropertyName = Localization.StringTable.StringAt7100()
        Me.GetGridColumn31.HeaderText = Localization.StringTable.Column31Header()
        Me.GetGridColumn31.Name = Localization.StringTable.CachedString15122()
        Me.GetGridColumn31.ReadOnly = True
        '
        'GetGridColumn32
        '
        Me.GetGridColumn32.DataPropertyName = Localization.StringTable.CachedString767()
        Me.GetGridColumn32.HeaderText = Localization.StringTable.Column32Header()
        Me.GetGridColumn32.Name = Localization.StringTable.CachedString18135()
        Me.GetGridColumn32.ReadOnly = True
        '
        'GetGridColumn33
        '
        Me.GetGridColumn33.DataPropertyName = Localization.StringTable.NameField()
        Me.GetGridColumn33.HeaderText = Localization.StringTable.LazyString2009()
        Me.GetGridColumn33.Name = Localization.StringTable.CachedString729()
        Me.GetGridColumn33.ReadOnly = True
        '
        'GetGridColumn34
        '
        Me.GetGridColumn34.DataPropertyName = Localization.StringTable.StringAt7202()
        Me.GetGridColumn34.HeaderText = Localization.StringTable.Column34Header()
        Me.GetGridColumn34.Name = Localization.StringTable.GetString974()
        Me.GetGridColumn34.ReadOnly = True
        '
        'GetGridColumn35
        '
        Me.GetGridColumn35.DataPropertyName = Localization.StringTable.GetStringSlot2417()
        Me.GetGridColumn35.HeaderText = Localization.StringTable.CachedString652()
        Me.GetGridColumn35.Name = Localization.StringTable.Column35Name()
        Me.GetGridColumn35.ReadOnly = True
        '
        'GetGridColumn36
        '
        Me.GetGridColumn36.DataPropertyName = Localization.StringTable.CachedText6028()
        Me.GetGridColumn36.HeaderText = Localization.StringTable.Column36Header()
        Me.GetGridColumn36.Name = Localization.StringTable.StringAt6453()
        Me.GetGridColumn36.ReadOnly = True
        '
        'GetGridColumn37
        '
        Me.GetGridColumn37.DataPropertyName = Localization.StringTable.StringAt6456()
        Me.GetGridColumn37.HeaderText = Localization.StringTable.StringAt6457()
        Me.GetGridColumn37.Name = Localization.StringTable.CachedString18136()
        Me.GetGridColumn37.ReadOnly = True
        '
        'GetGridColumn38
        '
        Me.GetGridColumn38.DataPropertyName = Localization.StringTable.StringAt6469()
        Me.GetGridColumn38.HeaderText = Localization.StringTable.GetString837()
        Me.GetGridColumn38.Name = Localization.StringTable.CachedString18137()
        Me.GetGridColumn38.ReadOnly = True
        '
        'GetGridColumn39
        '
        Me.GetGridColumn39.DataPropertyName = Localization.StringTable.CachedString732()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn39.DefaultCellStyle = DataGridViewCellStyle12
        Me.GetGridColumn39.HeaderText = Localization.StringTable.GetStringSlot2646()
        Me.GetGridColumn39.Name = Localization.StringTable.CachedString733()
        Me.GetGridColumn39.ReadOnly = True
        '
        'GetGridColumn40
        '
        Me.GetGridColumn40.DataPropertyName = Localization.StringTable.GetString801()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn40.DefaultCellStyle = DataGridViewCellStyle13
        Me.GetGridColumn40.HeaderText = Localization.StringTable.CachedText6085()
        Me.GetGridColumn40.Name = Localization.StringTable.CachedString18138()
        Me.GetGridColumn40.ReadOnly = True
        Me.GetGridColumn40.Width = 60
        '
        'GetGridColumn41
        '
        Me.GetGridColumn41.DataPropertyName = Localization.StringTable.CachedText6086()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn41.DefaultCellStyle = DataGridViewCellStyle14
        Me.GetGridColumn41.HeaderText = Localization.StringTable.CachedText6087()
        Me.GetGridColumn41.Name = Localization.StringTable.CachedText6088()
        Me.GetGridColumn41.ReadOnly = True
        Me.GetGridColumn41.Visible = False
        Me.GetGridColumn41.Width = 50
        '
        'GetGridColumn42
        '
        Me.GetGridColumn42.DataPropertyName = Localization.StringTable.CachedText6089()
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn42.DefaultCellStyle = DataGridViewCellStyle15
        Me.GetGridColumn42.HeaderText = Localization.StringTable.CachedText6090()
        Me.GetGridColumn42.Name = Localization.StringTable.CachedText6091()
        Me.GetGridColumn42.ReadOnly = True
        Me.GetGridColumn42.Visible = False
        Me.GetGridColumn42.Width = 50
        '
        'GetGridColumn43
        '
        Me.GetGridColumn43.DataPropertyName = Localization.StringTable.CachedText6092()
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn43.DefaultCellStyle = DataGridViewCellStyle16
        Me.GetGridColumn43.HeaderText = Localization.StringTable.CachedText6093()
        Me.GetGridColumn43.Name = Localization.StringTable.CachedText6094()
        Me.GetGridColumn43.ReadOnly = True
        Me.GetGridColumn43.Visible = False
        Me.GetGridColumn43.Width = 50
        '
        'GetGridColumn44
        '
        Me.GetGridColumn44.DataPropertyName = Localization.StringTable.GetStringSlot2474()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn44.DefaultCellStyle = DataGridViewCellStyle17
        Me.GetGridColumn44.HeaderText = Localization.StringTable.CachedText6095()
        Me.GetGridColumn44.Name = Localization.StringTable.CachedString18139()
        Me.GetGridColumn44.ReadOnly = True
        Me.GetGridColumn44.Visible = False
        Me.GetGridColumn44.Width = 50
        '
        'GetGridColumn45
        '
        Me.GetGridColumn45.DataPropertyName = Localization.StringTable.Column45Property()
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn45.DefaultCellStyle = DataGridViewCellStyle18
        Me.GetGridColumn45.HeaderText = Localization.StringTable.CachedText6106()
        Me.GetGridColumn45.Name = Localization.StringTable.Column45Name()
        Me.GetGridColumn45.ReadOnly = True
        Me.GetGridColumn45.Width = 5
        '
        'GetGridColumn46
        '
        Me.GetGridColumn46.DataPropertyName = Localization.StringTable.CachedString18140()
        Me.GetGridColumn46.HeaderText = Localization.StringTable.CachedString18141()
        Me.GetGridColumn46.Name = Localization.StringTable.CachedString18142()
        Me.GetGridColumn46.ReadOnly = True
        Me.GetGridColumn46.Width = 5
        '
        'GetGridColumn47
        '
        Me.GetGridColumn47.DataPropertyName = Localization.StringTable.CachedString784()
        Me.GetGridColumn47.HeaderText = Localization.StringTable.GetString957()
        Me.GetGridColumn47.Name = Localization.StringTable.StringAt6493()
        Me.GetGridColumn47.ReadOnly = True
        Me.GetGridColumn47.Width = 5
        '
        'GetGridColumn48
        '
        Me.GetGridColumn48.DataPropertyName = Localization.StringTable.StringAt6494()
        Me.GetGridColumn48.HeaderText = Localization.StringTable.CachedString18143()
        Me.GetGridColumn48.Name = Localization.StringTable.StringAt6496()
        Me.GetGridColumn48.ReadOnly = True
        Me.GetGridColumn48.Width = 5
        '
        'GetGridColumn49
        '
        Me.GetGridColumn49.DataPropertyName = Localization.StringTable.CachedString18144()
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GetGridColumn49.DefaultCellStyle = DataGridViewCellStyle19
        Me.GetGridColumn49.HeaderText = Localization.StringTable.FifthHeader()
        Me.GetGridColumn49.Name = Localization.StringTable.CachedString773()
        Me.GetGridColumn49.ReadOnly = True
        Me.GetGridColumn49.Width = 5
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSize = True
        Me.NotesLabel.BackColor = System.Drawing.Color.White
        Me.NotesLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesLabel.Location = New System.Drawing.Point(9, 442)
        Me.NotesLabel.Name = Localization.StringTable.GetCachedString2738()
        Me.NotesLabel.Size = New System.Drawing.Size(40, 14)
        Me.NotesLabel.TabIndex = 391
        Me.NotesLabel.Text = Localization.StringTable.GetCachedString2739()
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Location = New System.Drawing.Point(177, 439)
        Me.CategoryComboBox.Name = Localization.StringTable.CachedString18145()
        Me.CategoryComboBox.Size = New System.Drawing.Size(208, 20)
        Me.CategoryComboBox.TabIndex = 384
        '
        'RightPanel
        '
        Me.RightPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RightPanel.Controls.Add(Me.ModeOneRadio)
        Me.RightPanel.Controls.Add(Me.ModeTwoRadio)
        Me.RightPanel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightPanel.Location = New System.Drawing.Point(402, 416)
        Me.RightPanel.Name = Localization.StringTable.LazyString2032()
        Me.RightPanel.Size = New System.Drawing.Size(109, 20)
        Me.RightPanel.TabIndex = 387
        '
        'ModeOneRadio
        '
        Me.ModeOneRadio.AutoSize = True
        Me.ModeOneRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeOneRadio.Location = New System.Drawing.Point(48, 3)
        Me.ModeOneRadio.Name = Localization.StringTable.CachedString18146()
        Me.ModeOneRadio.Size = New System.Drawing.Size(50, 16)
        Me.ModeOneRadio.TabIndex = 373
        Me.ModeOneRadio.Text = Localization.StringTable.GetStringSlot2440()
        Me.ModeOneRadio.UseVisualStyleBackColor = True
        '
        'ModeTwoRadio
        '
        Me.ModeTwoRadio.AutoSize = True
        Me.ModeTwoRadio.Checked = True
        Me.ModeTwoRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeTwoRadio.Location = New System.Drawing.Point(7, 3)
        Me.ModeTwoRadio.Name = Localization.StringTable.CachedString18147()
        Me.ModeTwoRadio.Size = New System.Drawing.Size(33, 16)
        Me.ModeTwoRadio.TabIndex = 372
        Me.ModeTwoRadio.TabStop = True
        Me.ModeTwoRadio.Text = Localization.StringTable.BlankItem()
        Me.ModeTwoRadio.UseVisualStyleBackColor = True
        '
        'SortComboBox
        '
        Me.SortComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SortComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortComboBox.FormattingEnabled = True
        Me.SortComboBox.Location = New System.Drawing.Point(177, 416)
        Me.SortComboBox.Name = Localization.StringTable.GetCachedString2702()
        Me.SortComboBox.Size = New System.Drawing.Size(208, 20)
        Me.SortComboBox.TabIndex = 382
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSize = True
        Me.FilterLabel.BackColor = System.Drawing.Color.White
        Me.FilterLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterLabel.Location = New System.Drawing.Point(9, 419)
        Me.FilterLabel.Name = Localization.StringTable.GetString963()
        Me.FilterLabel.Size = New System.Drawing.Size(36, 14)
        Me.FilterLabel.TabIndex = 366
        Me.FilterLabel.Text = Localization.StringTable.LazyString2081()
        '
        'LeftPanel
        '
        Me.LeftPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LeftPanel.Controls.Add(Me.OptionThreeRadio)
        Me.LeftPanel.Controls.Add(Me.OptionFourRadio)
        Me.LeftPanel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftPanel.Location = New System.Drawing.Point(402, 462)
        Me.LeftPanel.Name = Localization.StringTable.LeftPanelName()
        Me.LeftPanel.Size = New System.Drawing.Size(109, 20)
        Me.LeftPanel.TabIndex = 375
        '
        'OptionThreeRadio
        '
        Me.OptionThreeRadio.AutoSize = True
        Me.OptionThreeRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionThreeRadio.Location = New System.Drawing.Point(48, 2)
        Me.OptionThreeRadio.Name = Localization.StringTable.CachedString18148()
        Me.OptionThreeRadio.Size = New System.Drawing.Size(47, 16)
        Me.OptionThreeRadio.TabIndex = 373
        Me.OptionThreeRadio.Text = Localization.StringTable.GetString837()
        Me.OptionThreeRadio.UseVisualStyleBackColor = True
        '
        'OptionFourRadio
        '
        Me.OptionFourRadio.AutoSize = True
        Me.OptionFourRadio.Checked = True
        Me.OptionFourRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionFourRadio.Location = New System.Drawing.Point(7, 2)
        Me.OptionFourRadio.Name = Localization.StringTable.CachedString18149()
        Me.OptionFourRadio.Size = New System.Drawing.Size(33, 16)
        Me.OptionFourRadio.TabIndex = 372
        Me.OptionFourRadio.TabStop = True
        Me.OptionFourRadio.Text = Localization.StringTable.BlankItem()
        Me.OptionFourRadio.UseVisualStyleBackColor = True
        '
        'CenterPanel
        '
        Me.CenterPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CenterPanel.Controls.Add(Me.OptionOneRadio)
        Me.CenterPanel.Controls.Add(Me.OptionTwoRadio)
        Me.CenterPanel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CenterPanel.Location = New System.Drawing.Point(402, 440)
        Me.CenterPanel.Name = Localization.StringTable.CenterPanelName()
        Me.CenterPanel.Size = New System.Drawing.Size(109, 19)
        Me.CenterPanel.TabIndex = 374
        '
        'OptionOneRadio
        '
        Me.OptionOneRadio.AutoSize = True
        Me.OptionOneRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionOneRadio.Location = New System.Drawing.Point(48, 2)
        Me.OptionOneRadio.Name = Localization.StringTable.GetString867()
        Me.OptionOneRadio.Size = New System.Drawing.Size(46, 16)
        Me.OptionOneRadio.TabIndex = 370
        Me.OptionOneRadio.Text = Localization.StringTable.LazyString2009()
        Me.OptionOneRadio.UseVisualStyleBackColor = True
        '
        'OptionTwoRadio
        '
        Me.OptionTwoRadio.AutoSize = True
        Me.OptionTwoRadio.Checked = True
        Me.OptionTwoRadio.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionTwoRadio.Location = New System.Drawing.Point(7, 2)
        Me.OptionTwoRadio.Name = Localization.StringTable.GetString890()
        Me.OptionTwoRadio.Size = New System.Drawing.Size(33, 16)
        Me.OptionTwoRadio.TabIndex = 369
        Me.OptionTwoRadio.TabStop = True
        Me.OptionTwoRadio.Text = Localization.StringTable.BlankItem()
        Me.OptionTwoRadio.UseVisualStyleBackColor = True
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityLabel.Location = New System.Drawing.Point(144, 465)
        Me.QuantityLabel.Name = Localization.StringTable.CachedString399()
        Me.QuantityLabel.Size = New System.Drawing.Size(34, 15)
        Me.QuantityLabel.TabIndex = 415
        Me.QuantityLabel.Text = Localization.StringTable.QuantityLabelText()
        '
        'CategoryLabel
        '
        Me.CategoryLabel.BackColor = System.Drawing.Color.White
        Me.CategoryLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLabel.Location = New System.Drawing.Point(144, 442)
        Me.CategoryLabel.Name = Localization.StringTable.GetString831()
        Me.CategoryLabel.Size = New System.Drawing.Size(34, 15)
        Me.CategoryLabel.TabIndex = 385
        Me.CategoryLabel.Text = Localization.StringTable.Column36Header()
        '
        'SortLabel
        '
        Me.SortLabel.BackColor = System.Drawing.Color.White
        Me.SortLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortLabel.Location = New System.Drawing.Point(144, 419)
        Me.SortLabel.Name = Localization.StringTable.CachedString18150()
        Me.SortLabel.Size = New System.Drawing.Size(34, 15)
        Me.SortLabel.TabIndex = 383
        Me.SortLabel.Text = Localization.StringTable.CachedString652()
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(14, 382)
        Me.TotalLabel.Name = Localization.StringTable.TotalLabelName()
        Me.TotalLabel.Size = New System.Drawing.Size(35, 14)
        Me.TotalLabel.TabIndex = 413
        Me.TotalLabel.Text = Localization.StringTable.GetString823()
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(76, 382)
        Me.UnitLabel.Name = Localization.StringTable.CachedString606()
        Me.UnitLabel.Size = New System.Drawing.Size(49, 14)
        Me.UnitLabel.TabIndex = 411
        Me.UnitLabel.Text = Localization.StringTable.CachedString18151()
        '
        'ValueLabelOne
        '
        Me.ValueLabelOne.AutoSize = True
        Me.ValueLabelOne.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelOne.Location = New System.Drawing.Point(665, 382)
        Me.ValueLabelOne.Name = Localization.StringTable.ValueLabelOneName()
        Me.ValueLabelOne.Size = New System.Drawing.Size(32, 14)
        Me.ValueLabelOne.TabIndex = 407
        Me.ValueLabelOne.Text = Localization.StringTable.GetString5843()
        '
        'ValueLabelTwo
        '
        Me.ValueLabelTwo.AutoSize = True
        Me.ValueLabelTwo.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelTwo.Location = New System.Drawing.Point(435, 382)
        Me.ValueLabelTwo.Name = Localization.StringTable.GetString835()
        Me.ValueLabelTwo.Size = New System.Drawing.Size(30, 14)
        Me.ValueLabelTwo.TabIndex = 406
        Me.ValueLabelTwo.Text = Localization.StringTable.SummaryColumn3()
        '
        'ValueLabelThree
        '
        Me.ValueLabelThree.AutoSize = True
        Me.ValueLabelThree.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelThree.Location = New System.Drawing.Point(507, 382)
        Me.ValueLabelThree.Name = Localization.StringTable.GetString860()
        Me.ValueLabelThree.Size = New System.Drawing.Size(35, 14)
        Me.ValueLabelThree.TabIndex = 405
        Me.ValueLabelThree.Text = Localization.StringTable.SummaryColumn2()
        '
        'ValueLabelFour
        '
        Me.ValueLabelFour.AutoSize = True
        Me.ValueLabelFour.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelFour.Location = New System.Drawing.Point(583, 382)
        Me.ValueLabelFour.Name = Localization.StringTable.GetString862()
        Me.ValueLabelFour.Size = New System.Drawing.Size(35, 14)
        Me.ValueLabelFour.TabIndex = 404
        Me.ValueLabelFour.Text = Localization.StringTable.SummaryColumn1()
        '
        'ValueLabelFive
        '
        Me.ValueLabelFive.AutoSize = True
        Me.ValueLabelFive.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelFive.Location = New System.Drawing.Point(307, 382)
        Me.ValueLabelFive.Name = Localization.StringTable.ValueLabelFiveName()
        Me.ValueLabelFive.Size = New System.Drawing.Size(74, 14)
        Me.ValueLabelFive.TabIndex = 403
        Me.ValueLabelFive.Text = Localization.StringTable.GetText3525()
        '
        'ValueLabelSix
        '
        Me.ValueLabelSix.AutoSize = True
        Me.ValueLabelSix.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelSix.Location = New System.Drawing.Point(716, 382)
        Me.ValueLabelSix.Name = Localization.StringTable.CachedString620()
        Me.ValueLabelSix.Size = New System.Drawing.Size(59, 14)
        Me.ValueLabelSix.TabIndex = 392
        Me.ValueLabelSix.Text = Localization.StringTable.GetText3527()
        '
        'ValueLabelSeven
        '
        Me.ValueLabelSeven.AutoSize = True
        Me.ValueLabelSeven.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelSeven.Location = New System.Drawing.Point(139, 382)
        Me.ValueLabelSeven.Name = Localization.StringTable.GetString5872()
        Me.ValueLabelSeven.Size = New System.Drawing.Size(67, 14)
        Me.ValueLabelSeven.TabIndex = 402
        Me.ValueLabelSeven.Text = Localization.StringTable.CachedText6075()
        '
        'ValueLabelEight
        '
        Me.ValueLabelEight.AutoSize = True
        Me.ValueLabelEight.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabelEight.Location = New System.Drawing.Point(239, 382)
        Me.ValueLabelEight.Name = Localization.StringTable.GetString5871()
        Me.ValueLabelEight.Size = New System.Drawing.Size(49, 14)
        Me.ValueLabelEight.TabIndex = 401
        Me.ValueLabelEight.Text = Localization.StringTable.GetString802()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 24)
        Me.TitleLabel.TabIndex = 105
        Me.TitleLabel.Text = Localization.StringTable.CachedString18152()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetProgress
        '
        Me.GetProgress.Location = New System.Drawing.Point(3, 3)
        Me.GetProgress.Name = Localization.StringTable.GetString911()
        Me.GetProgress.Size = New System.Drawing.Size(213, 16)
        Me.GetProgress.TabIndex = 1084
        Me.GetProgress.Visible = False
        '
        'EntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.GetProgress)
        Me.Controls.Add(Me.ActionButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ResultsPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.CachedString18153()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.CachedString18153()
        Me.ResultsPanel.ResumeLayout(False)
        Me.ResultsPanel.PerformLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightPanel.ResumeLayout(False)
        Me.RightPanel.PerformLayout()
        Me.LeftPanel.ResumeLayout(False)
        Me.LeftPanel.PerformLayout()
        Me.CenterPanel.ResumeLayout(False)
        Me.CenterPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
