Namespace App.Forms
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.ActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ItemsPanel = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.InterestJvButton = New System.Windows.Forms.Button()
        Me.CumulativeCheck = New System.Windows.Forms.CheckBox()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.ThirteenthHintLabel = New System.Windows.Forms.Label()
        Me.CategoryCombo = New System.Windows.Forms.ComboBox()
        Me.ReportDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.NinthHintLabel = New System.Windows.Forms.Label()
        Me.TenthHintLabel = New System.Windows.Forms.Label()
        Me.FourthInputTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ExportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RefreshButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.ResetButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PrintButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrowseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.EleventhHintLabel = New System.Windows.Forms.Label()
        Me.SidePanel = New System.Windows.Forms.Panel()
        Me.TwelfthHintLabel = New System.Windows.Forms.Label()
        Me.FourthOptionRadio = New System.Windows.Forms.RadioButton()
        Me.FifthOptionRadio = New System.Windows.Forms.RadioButton()
        Me.ThirdHintLabel = New System.Windows.Forms.Label()
        Me.SecondInputTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FourthHintLabel = New System.Windows.Forms.Label()
        Me.ThirdInputTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.InputTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FirstHintLabel = New System.Windows.Forms.Label()
        Me.FifthHintLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.OtherRadio = New System.Windows.Forms.RadioButton()
        Me.PartyBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.EighthHintLabel = New System.Windows.Forms.Label()
        Me.SearchButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SixthHintLabel = New System.Windows.Forms.Label()
        Me.SeventhHintLabel = New System.Windows.Forms.Label()
        Me.SixthOptionRadio = New System.Windows.Forms.RadioButton()
        Me.StartDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.FirstOptionRadio = New System.Windows.Forms.RadioButton()
        Me.EndDatePicker = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.SecondOptionRadio = New System.Windows.Forms.RadioButton()
        Me.SecondHintLabel = New System.Windows.Forms.Label()
        Me.ThirdOptionRadio = New System.Windows.Forms.RadioButton()
        Me.JvGridPanel = New System.Windows.Forms.Panel()
        Me.InterestTotalLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.IpAccountBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ClearJvButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ViewJvButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.IrAmountLabel = New System.Windows.Forms.Label()
        Me.IrAccountBox = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.AutoJvButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.JvDataGrid = New System.Windows.Forms.DataGridView()
        Me.PartyNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IrAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IpAmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JvIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccountTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemsPanel.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.JvGridPanel.SuspendLayout()
        CType(Me.JvDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CaptionLabel
        '
        Me.CaptionLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CaptionLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.Navy
        Me.CaptionLabel.Location = New System.Drawing.Point(0, 0)
        Me.CaptionLabel.Name = Localization.StringTable.StringAt2()
        Me.CaptionLabel.Size = New System.Drawing.Size(800, 30)
        Me.CaptionLabel.TabIndex = 96
        Me.CaptionLabel.Text = Localization.StringTable.StringAt32462()
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActionButton
        '
        Me.ActionButton.BackColor = System.Drawing.Color.White
        Me.ActionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ActionButton.FlatAppearance.BorderSize = 0
        Me.ActionButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ActionButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionButton.ForeColor = System.Drawing.Color.Red
        Me.ActionButton.Location = New System.Drawing.Point(768, 3)
        Me.ActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ActionButton.Name = Localization.StringTable.StringAt178()
        Me.ActionButton.Size = New System.Drawing.Size(26, 26)
        Me.ActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.ActionButton.TabIndex = 100
        Me.ActionButton.TabStop = False
        Me.ActionButton.Text = Localization.StringTable.StringAt179()
        Me.ActionButton.UseVisualStyleBackColor = False
        '
        'ItemsPanel
        '
        Me.ItemsPanel.BackColor = System.Drawing.Color.Beige
        Me.ItemsPanel.Controls.Add(Me.InterestJvButton)
        Me.ItemsPanel.Controls.Add(Me.CumulativeCheck)
        Me.ItemsPanel.Controls.Add(Me.HeaderPanel)
        Me.ItemsPanel.Controls.Add(Me.SidePanel)
        Me.ItemsPanel.Controls.Add(Me.ThirdHintLabel)
        Me.ItemsPanel.Controls.Add(Me.SecondInputTextbox)
        Me.ItemsPanel.Controls.Add(Me.FourthHintLabel)
        Me.ItemsPanel.Controls.Add(Me.ThirdInputTextbox)
        Me.ItemsPanel.Controls.Add(Me.InputTextbox)
        Me.ItemsPanel.Controls.Add(Me.FirstHintLabel)
        Me.ItemsPanel.Controls.Add(Me.FifthHintLabel)
        Me.ItemsPanel.Controls.Add(Me.ConfirmButton)
        Me.ItemsPanel.Controls.Add(Me.ContentPanel)
        Me.ItemsPanel.DbFieldNames = Nothing
        Me.ItemsPanel.DbPassword = Localization.StringTable.StringAt0()
        Me.ItemsPanel.DbSourceFile = Localization.StringTable.GetStringSlot2676()
        Me.ItemsPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.CustomExcelSheet2007XMLFormat
        Me.ItemsPanel.DbTableName = Localization.StringTable.StringAt0()
        Me.ItemsPanel.DesignChngOn = False
        Me.ItemsPanel.Location = New System.Drawing.Point(3, 34)
        Me.ItemsPanel.Name = Localization.StringTable.CachedString18390()
        Me.ItemsPanel.SetDbFldToQry = False
        Me.ItemsPanel.Size = New System.Drawing.Size(797, 483)
        Me.ItemsPanel.TabIndex = 101
        '
        'InterestJvButton
        '
        Me.InterestJvButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.InterestJvButton.Location = New System.Drawing.Point(678, 412)
        Me.InterestJvButton.Name = Localization.StringTable.StringAt32463()
        Me.InterestJvButton.Size = New System.Drawing.Size(91, 52)
        Me.InterestJvButton.TabIndex = 299
        Me.InterestJvButton.Text = Localization.StringTable.StringAt32464()
        Me.InterestJvButton.UseVisualStyleBackColor = False
        '
        'CumulativeCheck
        '
        Me.CumulativeCheck.AutoSize = True
        Me.CumulativeCheck.Location = New System.Drawing.Point(383, 315)
        Me.CumulativeCheck.Name = Localization.StringTable.StringAt32465()
        Me.CumulativeCheck.Size = New System.Drawing.Size(277, 17)
        Me.CumulativeCheck.TabIndex = 341
        Me.CumulativeCheck.Text = Localization.StringTable.StringAt32466()
        Me.CumulativeCheck.UseVisualStyleBackColor = True
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.Honeydew
        Me.HeaderPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderPanel.Controls.Add(Me.FilterPanel)
        Me.HeaderPanel.Controls.Add(Me.FooterPanel)
        Me.HeaderPanel.Controls.Add(Me.BrowseButton)
        Me.HeaderPanel.Controls.Add(Me.EleventhHintLabel)
        Me.HeaderPanel.Location = New System.Drawing.Point(32, 8)
        Me.HeaderPanel.Name = Localization.StringTable.StringAt29449()
        Me.HeaderPanel.Size = New System.Drawing.Size(298, 467)
        Me.HeaderPanel.TabIndex = 340
        Me.HeaderPanel.Visible = False
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.White
        Me.FilterPanel.Controls.Add(Me.ThirteenthHintLabel)
        Me.FilterPanel.Controls.Add(Me.CategoryCombo)
        Me.FilterPanel.Controls.Add(Me.ReportDatePicker)
        Me.FilterPanel.Controls.Add(Me.NinthHintLabel)
        Me.FilterPanel.Controls.Add(Me.TenthHintLabel)
        Me.FilterPanel.Controls.Add(Me.FourthInputTextbox)
        Me.FilterPanel.Controls.Add(Me.ExportButton)
        Me.FilterPanel.Controls.Add(Me.RefreshButton)
        Me.FilterPanel.Enabled = False
        Me.FilterPanel.Location = New System.Drawing.Point(15, 373)
        Me.FilterPanel.Name = Localization.StringTable.CachedString18293()
        Me.FilterPanel.Size = New System.Drawing.Size(269, 89)
        Me.FilterPanel.TabIndex = 286
        '
        'ThirteenthHintLabel
        '
        Me.ThirteenthHintLabel.AutoSize = True
        Me.ThirteenthHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirteenthHintLabel.Location = New System.Drawing.Point(19, 63)
        Me.ThirteenthHintLabel.Name = Localization.StringTable.StringAt6()
        Me.ThirteenthHintLabel.Size = New System.Drawing.Size(33, 15)
        Me.ThirteenthHintLabel.TabIndex = 321
        Me.ThirteenthHintLabel.Text = Localization.StringTable.StringAt89()
        '
        'CategoryCombo
        '
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Items.AddRange(New Object() {Localization.StringTable.StringAt20385(), Localization.StringTable.StringAt20383()})
        Me.CategoryCombo.Location = New System.Drawing.Point(76, 59)
        Me.CategoryCombo.Name = Localization.StringTable.CachedString28071()
        Me.CategoryCombo.Size = New System.Drawing.Size(43, 23)
        Me.CategoryCombo.TabIndex = 3
        '
        'ReportDatePicker
        '
        Me.ReportDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.ReportDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt28(), 9.0!)
        Me.ReportDatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.ReportDatePicker.AllowBlank = True
        Me.ReportDatePicker.CalOnUp = False
        Me.ReportDatePicker.calVisible = True
        Me.ReportDatePicker.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportDatePicker.ForeColor = System.Drawing.Color.Black
        Me.ReportDatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.ReportDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt28(), 9.0!)
        Me.ReportDatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.ReportDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.ReportDatePicker.Location = New System.Drawing.Point(76, 8)
        Me.ReportDatePicker.Mask = Localization.StringTable.StringAt29()
        Me.ReportDatePicker.MaxDate = New Date(CType(0, Long))
        Me.ReportDatePicker.MinDate = New Date(CType(0, Long))
        Me.ReportDatePicker.Name = Localization.StringTable.GetCachedText12655()
        Me.ReportDatePicker.ShowCalButton = True
        Me.ReportDatePicker.Size = New System.Drawing.Size(65, 21)
        Me.ReportDatePicker.TabIndex = 1
        Me.ReportDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.ReportDatePicker.ToolTipText = Localization.StringTable.StringAt31()
        Me.ReportDatePicker.ValidatingType = GetType(Date)
        '
        'NinthHintLabel
        '
        Me.NinthHintLabel.AutoSize = True
        Me.NinthHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthHintLabel.Location = New System.Drawing.Point(19, 11)
        Me.NinthHintLabel.Name = Localization.StringTable.CachedString411()
        Me.NinthHintLabel.Size = New System.Drawing.Size(33, 15)
        Me.NinthHintLabel.TabIndex = 319
        Me.NinthHintLabel.Text = Localization.StringTable.StringAt398()
        '
        'TenthHintLabel
        '
        Me.TenthHintLabel.AutoSize = True
        Me.TenthHintLabel.BackColor = System.Drawing.Color.Transparent
        Me.TenthHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthHintLabel.Location = New System.Drawing.Point(19, 36)
        Me.TenthHintLabel.Name = Localization.StringTable.CachedString523()
        Me.TenthHintLabel.Size = New System.Drawing.Size(49, 15)
        Me.TenthHintLabel.TabIndex = 317
        Me.TenthHintLabel.Text = Localization.StringTable.StringAt174()
        '
        'FourthInputTextbox
        '
        Me.FourthInputTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FourthInputTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.FourthInputTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.FourthInputTextbox.AllowHelp = False
        Me.FourthInputTextbox.AllowsNegative = True
        Me.FourthInputTextbox.AllowsSpaces = True
        Me.FourthInputTextbox.AllowType = False
        Me.FourthInputTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpCase
        Me.FourthInputTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FourthInputTextbox.CharCase = False
        Me.FourthInputTextbox.conStr = Nothing
        Me.FourthInputTextbox.DecimalsPlaces = CType(0, Short)
        Me.FourthInputTextbox.EnableHelpButton = False
        Me.FourthInputTextbox.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthInputTextbox.ForeColor = System.Drawing.Color.Black
        Me.FourthInputTextbox.HasParentCntrl = True
        Me.FourthInputTextbox.HelpFieldName = Localization.StringTable.StringAt0()
        Me.FourthInputTextbox.HelpImage = Nothing
        Me.FourthInputTextbox.HelpKeyField = Localization.StringTable.StringAt0()
        Me.FourthInputTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.FourthInputTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.FourthInputTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.FourthInputTextbox.Location = New System.Drawing.Point(76, 33)
        Me.FourthInputTextbox.MaxLength = 15
        Me.FourthInputTextbox.MaxValue = 999999999999999.0R
        Me.FourthInputTextbox.MinValue = 0.0R
        Me.FourthInputTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaWithNoSpecialSymbol
        Me.FourthInputTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.FourthInputTextbox.Name = Localization.StringTable.GetString23620()
        Me.FourthInputTextbox.OpenHelpUp = False
        Me.FourthInputTextbox.PinCode = False
        Me.FourthInputTextbox.Size = New System.Drawing.Size(102, 21)
        Me.FourthInputTextbox.TabIndex = 2
        Me.FourthInputTextbox.TableName = Localization.StringTable.StringAt0()
        Me.FourthInputTextbox.Text = Localization.StringTable.StringAt44()
        Me.FourthInputTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExportButton.FlatAppearance.BorderSize = 2
        Me.ExportButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.ImageKey = Localization.StringTable.StringAt21()
        Me.ExportButton.Location = New System.Drawing.Point(222, 5)
        Me.ExportButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExportButton.Name = Localization.StringTable.CachedString18299()
        Me.ExportButton.Size = New System.Drawing.Size(43, 21)
        Me.ExportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.ExportButton.TabIndex = 5
        Me.ExportButton.Text = Localization.StringTable.StringAt49()
        Me.ExportButton.UseVisualStyleBackColor = True
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RefreshButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RefreshButton.FlatAppearance.BorderSize = 2
        Me.RefreshButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RefreshButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RefreshButton.ImageKey = Localization.StringTable.StringAt21()
        Me.RefreshButton.Location = New System.Drawing.Point(163, 57)
        Me.RefreshButton.Margin = New System.Windows.Forms.Padding(0)
        Me.RefreshButton.Name = Localization.StringTable.CachedString18301()
        Me.RefreshButton.Size = New System.Drawing.Size(102, 27)
        Me.RefreshButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.RefreshButton.TabIndex = 4
        Me.RefreshButton.Text = Localization.StringTable.LazyString21623()
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.White
        Me.FooterPanel.Controls.Add(Me.ResetButton)
        Me.FooterPanel.Controls.Add(Me.CloseButton)
        Me.FooterPanel.Controls.Add(Me.PrintButton)
        Me.FooterPanel.Controls.Add(Me.ResultsGrid)
        Me.FooterPanel.Location = New System.Drawing.Point(15, 28)
        Me.FooterPanel.Name = Localization.StringTable.CachedString18303()
        Me.FooterPanel.Size = New System.Drawing.Size(269, 342)
        Me.FooterPanel.TabIndex = 287
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.White
        Me.ResetButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ResetButton.FlatAppearance.BorderSize = 2
        Me.ResetButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ResetButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ResetButton.ImageKey = Localization.StringTable.StringAt21()
        Me.ResetButton.Location = New System.Drawing.Point(89, 311)
        Me.ResetButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ResetButton.Name = Localization.StringTable.CachedString18306()
        Me.ResetButton.Size = New System.Drawing.Size(65, 27)
        Me.ResetButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.ResetButton.TabIndex = 288
        Me.ResetButton.Text = Localization.StringTable.GetString928()
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CloseButton.FlatAppearance.BorderSize = 2
        Me.CloseButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.ImageKey = Localization.StringTable.StringAt21()
        Me.CloseButton.Location = New System.Drawing.Point(15, 311)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CloseButton.Name = Localization.StringTable.CachedString18307()
        Me.CloseButton.Size = New System.Drawing.Size(65, 27)
        Me.CloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.CloseButton.TabIndex = 287
        Me.CloseButton.Text = Localization.StringTable.GetString930()
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.White
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintButton.FlatAppearance.BorderSize = 2
        Me.PrintButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.ForeColor = System.Drawing.Color.Red
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.ImageKey = Localization.StringTable.StringAt21()
        Me.PrintButton.Location = New System.Drawing.Point(163, 311)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintButton.Name = Localization.StringTable.CachedString18308()
        Me.PrintButton.Size = New System.Drawing.Size(84, 27)
        Me.PrintButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.PrintButton.TabIndex = 286
        Me.PrintButton.Text = Localization.StringTable.StringAt10651()
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToResizeRows = False
        Me.ResultsGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ResultsGrid.BackgroundColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ResultsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn, Me.CodeColumn, Me.QuantityColumn})
        Me.ResultsGrid.Location = New System.Drawing.Point(3, 5)
        Me.ResultsGrid.MultiSelect = False
        Me.ResultsGrid.Name = Localization.StringTable.CachedString18311()
        Me.ResultsGrid.ReadOnly = True
        Me.ResultsGrid.RowHeadersWidth = 10
        Me.ResultsGrid.RowTemplate.Height = 18
        Me.ResultsGrid.Size = New System.Drawing.Size(262, 302)
        Me.ResultsGrid.TabIndex = 103
        '
        'NameColumn
        '
        Me.NameColumn.HeaderText = Localization.StringTable.StringAt398()
        Me.NameColumn.Name = Localization.StringTable.LazyString2068()
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Width = 80
        '
        'CodeColumn
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CodeColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.CodeColumn.HeaderText = Localization.StringTable.StringAt174()
        Me.CodeColumn.Name = Localization.StringTable.LookupString23354()
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CodeColumn.Width = 120
        '
        'QuantityColumn
        '
        Me.QuantityColumn.HeaderText = Localization.StringTable.StringAt89()
        Me.QuantityColumn.Name = Localization.StringTable.StringAt32467()
        Me.QuantityColumn.ReadOnly = True
        Me.QuantityColumn.Width = 40
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.White
        Me.BrowseButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BrowseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BrowseButton.FlatAppearance.BorderSize = 0
        Me.BrowseButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowseButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowseButton.Location = New System.Drawing.Point(247, 2)
        Me.BrowseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.BrowseButton.Name = Localization.StringTable.CachedString18317()
        Me.BrowseButton.Size = New System.Drawing.Size(45, 22)
        Me.BrowseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.BrowseButton.TabIndex = 105
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = Localization.StringTable.StringAt49()
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'EleventhHintLabel
        '
        Me.EleventhHintLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EleventhHintLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.EleventhHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhHintLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EleventhHintLabel.Location = New System.Drawing.Point(0, 0)
        Me.EleventhHintLabel.Name = Localization.StringTable.CachedString18318()
        Me.EleventhHintLabel.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.EleventhHintLabel.Size = New System.Drawing.Size(296, 27)
        Me.EleventhHintLabel.TabIndex = 104
        Me.EleventhHintLabel.Text = Localization.StringTable.StringAt32468()
        Me.EleventhHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SidePanel
        '
        Me.SidePanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SidePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SidePanel.Controls.Add(Me.TwelfthHintLabel)
        Me.SidePanel.Controls.Add(Me.FourthOptionRadio)
        Me.SidePanel.Controls.Add(Me.FifthOptionRadio)
        Me.SidePanel.Location = New System.Drawing.Point(365, 337)
        Me.SidePanel.Name = Localization.StringTable.StringAt32469()
        Me.SidePanel.Size = New System.Drawing.Size(404, 62)
        Me.SidePanel.TabIndex = 3
        '
        'TwelfthHintLabel
        '
        Me.TwelfthHintLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TwelfthHintLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TwelfthHintLabel.Location = New System.Drawing.Point(0, 0)
        Me.TwelfthHintLabel.Name = Localization.StringTable.StringAt19()
        Me.TwelfthHintLabel.Size = New System.Drawing.Size(402, 24)
        Me.TwelfthHintLabel.TabIndex = 283
        Me.TwelfthHintLabel.Text = Localization.StringTable.LookupString16976()
        Me.TwelfthHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FourthOptionRadio
        '
        Me.FourthOptionRadio.AutoSize = True
        Me.FourthOptionRadio.Location = New System.Drawing.Point(213, 34)
        Me.FourthOptionRadio.Name = Localization.StringTable.StringAt32470()
        Me.FourthOptionRadio.Size = New System.Drawing.Size(150, 17)
        Me.FourthOptionRadio.TabIndex = 10
        Me.FourthOptionRadio.Text = Localization.StringTable.StringAt32471()
        Me.FourthOptionRadio.UseVisualStyleBackColor = True
        '
        'FifthOptionRadio
        '
        Me.FifthOptionRadio.AutoSize = True
        Me.FifthOptionRadio.Checked = True
        Me.FifthOptionRadio.Location = New System.Drawing.Point(15, 33)
        Me.FifthOptionRadio.Name = Localization.StringTable.StringAt32472()
        Me.FifthOptionRadio.Size = New System.Drawing.Size(68, 17)
        Me.FifthOptionRadio.TabIndex = 9
        Me.FifthOptionRadio.TabStop = True
        Me.FifthOptionRadio.Text = Localization.StringTable.CachedString18203()
        Me.FifthOptionRadio.UseVisualStyleBackColor = True
        '
        'ThirdHintLabel
        '
        Me.ThirdHintLabel.AutoSize = True
        Me.ThirdHintLabel.BackColor = System.Drawing.Color.Transparent
        Me.ThirdHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdHintLabel.Location = New System.Drawing.Point(555, 261)
        Me.ThirdHintLabel.Name = Localization.StringTable.StringAt32()
        Me.ThirdHintLabel.Size = New System.Drawing.Size(49, 15)
        Me.ThirdHintLabel.TabIndex = 288
        Me.ThirdHintLabel.Text = Localization.StringTable.StringAt6562()
        '
        'SecondInputTextbox
        '
        Me.SecondInputTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SecondInputTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.SecondInputTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.SecondInputTextbox.AllowHelp = False
        Me.SecondInputTextbox.AllowsNegative = False
        Me.SecondInputTextbox.AllowsSpaces = True
        Me.SecondInputTextbox.AllowType = False
        Me.SecondInputTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpCase
        Me.SecondInputTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SecondInputTextbox.CharCase = False
        Me.SecondInputTextbox.conStr = Nothing
        Me.SecondInputTextbox.DecimalsPlaces = CType(0, Short)
        Me.SecondInputTextbox.EnableHelpButton = False
        Me.SecondInputTextbox.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondInputTextbox.ForeColor = System.Drawing.Color.Black
        Me.SecondInputTextbox.HasParentCntrl = True
        Me.SecondInputTextbox.HelpFieldName = Localization.StringTable.StringAt0()
        Me.SecondInputTextbox.HelpImage = Nothing
        Me.SecondInputTextbox.HelpKeyField = Localization.StringTable.StringAt0()
        Me.SecondInputTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.SecondInputTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.SecondInputTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.SecondInputTextbox.Location = New System.Drawing.Point(614, 258)
        Me.SecondInputTextbox.MaxLength = 3
        Me.SecondInputTextbox.MaxValue = 999999999999999.0R
        Me.SecondInputTextbox.MinValue = 0.0R
        Me.SecondInputTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaWithNoSpecialSymbol
        Me.SecondInputTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.SecondInputTextbox.Name = Localization.StringTable.StringAt6564()
        Me.SecondInputTextbox.OpenHelpUp = False
        Me.SecondInputTextbox.PinCode = False
        Me.SecondInputTextbox.Size = New System.Drawing.Size(39, 21)
        Me.SecondInputTextbox.TabIndex = 6
        Me.SecondInputTextbox.TableName = Localization.StringTable.StringAt0()
        Me.SecondInputTextbox.Text = Localization.StringTable.StringAt44()
        Me.SecondInputTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FourthHintLabel
        '
        Me.FourthHintLabel.AutoSize = True
        Me.FourthHintLabel.BackColor = System.Drawing.Color.Transparent
        Me.FourthHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthHintLabel.Location = New System.Drawing.Point(521, 261)
        Me.FourthHintLabel.Name = Localization.StringTable.GetString831()
        Me.FourthHintLabel.Size = New System.Drawing.Size(18, 15)
        Me.FourthHintLabel.TabIndex = 286
        Me.FourthHintLabel.Text = Localization.StringTable.StringAt4254()
        '
        'ThirdInputTextbox
        '
        Me.ThirdInputTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ThirdInputTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.ThirdInputTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.ThirdInputTextbox.AllowHelp = False
        Me.ThirdInputTextbox.AllowsNegative = False
        Me.ThirdInputTextbox.AllowsSpaces = True
        Me.ThirdInputTextbox.AllowType = False
        Me.ThirdInputTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpCase
        Me.ThirdInputTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ThirdInputTextbox.CharCase = False
        Me.ThirdInputTextbox.conStr = Nothing
        Me.ThirdInputTextbox.DecimalsPlaces = CType(2, Short)
        Me.ThirdInputTextbox.EnableHelpButton = False
        Me.ThirdInputTextbox.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdInputTextbox.ForeColor = System.Drawing.Color.Black
        Me.ThirdInputTextbox.HasParentCntrl = True
        Me.ThirdInputTextbox.HelpFieldName = Localization.StringTable.StringAt0()
        Me.ThirdInputTextbox.HelpImage = Nothing
        Me.ThirdInputTextbox.HelpKeyField = Localization.StringTable.StringAt0()
        Me.ThirdInputTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.ThirdInputTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.ThirdInputTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.ThirdInputTextbox.Location = New System.Drawing.Point(462, 258)
        Me.ThirdInputTextbox.MaxLength = 5
        Me.ThirdInputTextbox.MaxValue = 999999999999999.0R
        Me.ThirdInputTextbox.MinValue = 0.0R
        Me.ThirdInputTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaWithNoSpecialSymbol
        Me.ThirdInputTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.ThirdInputTextbox.Name = Localization.StringTable.StringAt6560()
        Me.ThirdInputTextbox.OpenHelpUp = False
        Me.ThirdInputTextbox.PinCode = False
        Me.ThirdInputTextbox.Size = New System.Drawing.Size(51, 21)
        Me.ThirdInputTextbox.TabIndex = 5
        Me.ThirdInputTextbox.TableName = Localization.StringTable.StringAt0()
        Me.ThirdInputTextbox.Text = Localization.StringTable.StringAt44()
        Me.ThirdInputTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InputTextbox
        '
        Me.InputTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.InputTextbox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.InputTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.InputTextbox.AllowHelp = False
        Me.InputTextbox.AllowsNegative = False
        Me.InputTextbox.AllowsSpaces = True
        Me.InputTextbox.AllowType = False
        Me.InputTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpCase
        Me.InputTextbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InputTextbox.CharCase = False
        Me.InputTextbox.conStr = Nothing
        Me.InputTextbox.DecimalsPlaces = CType(0, Short)
        Me.InputTextbox.EnableHelpButton = False
        Me.InputTextbox.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputTextbox.ForeColor = System.Drawing.Color.Black
        Me.InputTextbox.HasParentCntrl = True
        Me.InputTextbox.HelpFieldName = Localization.StringTable.StringAt0()
        Me.InputTextbox.HelpImage = Nothing
        Me.InputTextbox.HelpKeyField = Localization.StringTable.StringAt0()
        Me.InputTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.InputTextbox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.InputTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.InputTextbox.Location = New System.Drawing.Point(614, 288)
        Me.InputTextbox.MaxLength = 3
        Me.InputTextbox.MaxValue = 999999999999999.0R
        Me.InputTextbox.MinValue = 0.0R
        Me.InputTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaWithNoSpecialSymbol
        Me.InputTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.InputTextbox.Name = Localization.StringTable.StringAt32473()
        Me.InputTextbox.OpenHelpUp = False
        Me.InputTextbox.PinCode = False
        Me.InputTextbox.Size = New System.Drawing.Size(39, 21)
        Me.InputTextbox.TabIndex = 7
        Me.InputTextbox.TableName = Localization.StringTable.StringAt0()
        Me.InputTextbox.Text = Localization.StringTable.StringAt44()
        Me.InputTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FirstHintLabel
        '
        Me.FirstHintLabel.AutoSize = True
        Me.FirstHintLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirstHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstHintLabel.Location = New System.Drawing.Point(512, 291)
        Me.FirstHintLabel.Name = Localization.StringTable.StringAt32474()
        Me.FirstHintLabel.Size = New System.Drawing.Size(85, 15)
        Me.FirstHintLabel.TabIndex = 273
        Me.FirstHintLabel.Text = Localization.StringTable.StringAt32475()
        '
        'FifthHintLabel
        '
        Me.FifthHintLabel.AutoSize = True
        Me.FifthHintLabel.BackColor = System.Drawing.Color.Transparent
        Me.FifthHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthHintLabel.Location = New System.Drawing.Point(380, 261)
        Me.FifthHintLabel.Name = Localization.StringTable.StringAt26()
        Me.FifthHintLabel.Size = New System.Drawing.Size(76, 15)
        Me.FifthHintLabel.TabIndex = 285
        Me.FifthHintLabel.Text = Localization.StringTable.StringAt6557()
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfirmButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfirmButton.Location = New System.Drawing.Point(365, 412)
        Me.ConfirmButton.Name = Localization.StringTable.CachedString695()
        Me.ConfirmButton.Size = New System.Drawing.Size(91, 52)
        Me.ConfirmButton.TabIndex = 8
        Me.ConfirmButton.Text = Localization.StringTable.StringAt32476()
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.Snow
        Me.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ContentPanel.Controls.Add(Me.OtherRadio)
        Me.ContentPanel.Controls.Add(Me.PartyBox)
        Me.ContentPanel.Controls.Add(Me.EighthHintLabel)
        Me.ContentPanel.Controls.Add(Me.SearchButton)
        Me.ContentPanel.Controls.Add(Me.SixthHintLabel)
        Me.ContentPanel.Controls.Add(Me.SeventhHintLabel)
        Me.ContentPanel.Controls.Add(Me.SixthOptionRadio)
        Me.ContentPanel.Controls.Add(Me.StartDatePicker)
        Me.ContentPanel.Controls.Add(Me.FirstOptionRadio)
        Me.ContentPanel.Controls.Add(Me.EndDatePicker)
        Me.ContentPanel.Controls.Add(Me.SecondOptionRadio)
        Me.ContentPanel.Controls.Add(Me.SecondHintLabel)
        Me.ContentPanel.Controls.Add(Me.ThirdOptionRadio)
        Me.ContentPanel.Location = New System.Drawing.Point(351, 8)
        Me.ContentPanel.Name = Localization.StringTable.StringAt378()
        Me.ContentPanel.Size = New System.Drawing.Size(428, 235)
        Me.ContentPanel.TabIndex = 1
        '
        'OtherRadio
        '
        Me.OtherRadio.AutoSize = True
        Me.OtherRadio.Location = New System.Drawing.Point(39, 113)
        Me.OtherRadio.Name = Localization.StringTable.CachedString18424()
        Me.OtherRadio.Size = New System.Drawing.Size(51, 17)
        Me.OtherRadio.TabIndex = 300
        Me.OtherRadio.Text = Localization.StringTable.StringAt113()
        Me.OtherRadio.UseVisualStyleBackColor = True
        '
        'PartyBox
        '
        Me.PartyBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PartyBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.PartyBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PartyBox.AllowHelp = False
        Me.PartyBox.AllowsNegative = False
        Me.PartyBox.AllowsSpaces = True
        Me.PartyBox.AllowType = False
        Me.PartyBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpCase
        Me.PartyBox.BackColor = System.Drawing.Color.White
        Me.PartyBox.BlankRowAdd = False
        Me.PartyBox.CharCase = True
        Me.PartyBox.ChkAll = Nothing
        Me.PartyBox.conStr = Nothing
        Me.PartyBox.DbCondition = Localization.StringTable.StringAt0()
        Me.PartyBox.DbFieldNames = New String() {Localization.StringTable.StringAt79(), Localization.StringTable.StringAt80(), Localization.StringTable.StringAt81(), Localization.StringTable.StringAt82(), Localization.StringTable.CachedText1351(), Localization.StringTable.CachedText1352(), Localization.StringTable.StringAt83(), Localization.StringTable.StringAt84()}
        Me.PartyBox.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.PartyBox.DbGridHeadText = New String() {Localization.StringTable.GetString4895(), Localization.StringTable.CachedString528(), Localization.StringTable.StringAt92(), Localization.StringTable.StringAt1574(), Localization.StringTable.LookupString17293(), Localization.StringTable.LookupString17294(), Localization.StringTable.StringAt83(), Localization.StringTable.StringAt84()}
        Me.PartyBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.PartyBox.DbSourceFile = Localization.StringTable.StringAt91()
        Me.PartyBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.dBase_III
        Me.PartyBox.DbTableName = Localization.StringTable.StringAt92()
        Me.PartyBox.DecimalsPlaces = CType(0, Short)
        Me.PartyBox.EnableHelpButton = False
        Me.PartyBox.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartyBox.ForeColor = System.Drawing.Color.Black
        Me.PartyBox.GrdHlp = Nothing
        Me.PartyBox.GridAllowSorted = True
        Me.PartyBox.HasParentCntrl = True
        Me.PartyBox.HelpFieldName = Localization.StringTable.StringAt0()
        Me.PartyBox.HelpImage = Nothing
        Me.PartyBox.HelpKeyField = Localization.StringTable.StringAt0()
        Me.PartyBox.InActiveBackColor = System.Drawing.Color.White
        Me.PartyBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.PartyBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PartyBox.Location = New System.Drawing.Point(39, 204)
        Me.PartyBox.MaxValue = 999999999999999.0R
        Me.PartyBox.MinValue = 0.0R
        Me.PartyBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaWithNumOneSpaceCommaBracket
        Me.PartyBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.PartyBox.Name = Localization.StringTable.LazyString2037()
        Me.PartyBox.OpenHelpUp = True
        Me.PartyBox.PinCode = False
        Me.PartyBox.ReadOnly = True
        Me.PartyBox.Size = New System.Drawing.Size(350, 21)
        Me.PartyBox.TabIndex = 8
        Me.PartyBox.TableName = Localization.StringTable.StringAt0()
        Me.PartyBox.TxtSearch = Nothing
        '
        'EighthHintLabel
        '
        Me.EighthHintLabel.AutoSize = True
        Me.EighthHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthHintLabel.Location = New System.Drawing.Point(39, 171)
        Me.EighthHintLabel.Name = Localization.StringTable.CachedString615()
        Me.EighthHintLabel.Size = New System.Drawing.Size(84, 15)
        Me.EighthHintLabel.TabIndex = 299
        Me.EighthHintLabel.Text = Localization.StringTable.StringAt32477()
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.Lavender
        Me.SearchButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SearchButton.FlatAppearance.BorderSize = 2
        Me.SearchButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchButton.ImageKey = Localization.StringTable.StringAt21()
        Me.SearchButton.Location = New System.Drawing.Point(125, 137)
        Me.SearchButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchButton.Name = Localization.StringTable.StringAt32478()
        Me.SearchButton.Size = New System.Drawing.Size(137, 26)
        Me.SearchButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.SearchButton.TabIndex = 7
        Me.SearchButton.Text = Localization.StringTable.Text30285()
        Me.SearchButton.UseVisualStyleBackColor = False
        Me.SearchButton.Visible = False
        '
        'SixthHintLabel
        '
        Me.SixthHintLabel.AutoSize = True
        Me.SixthHintLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthHintLabel.Location = New System.Drawing.Point(195, 172)
        Me.SixthHintLabel.Name = Localization.StringTable.StringAt34()
        Me.SixthHintLabel.Size = New System.Drawing.Size(11, 15)
        Me.SixthHintLabel.TabIndex = 296
        Me.SixthHintLabel.Text = Localization.StringTable.CachedText1480()
        '
        'SeventhHintLabel
        '
        Me.SeventhHintLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.SeventhHintLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeventhHintLabel.Location = New System.Drawing.Point(0, 0)
        Me.SeventhHintLabel.Name = Localization.StringTable.CachedString606()
        Me.SeventhHintLabel.Size = New System.Drawing.Size(426, 24)
        Me.SeventhHintLabel.TabIndex = 282
        Me.SeventhHintLabel.Text = Localization.StringTable.GetStringSlot2388()
        Me.SeventhHintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SixthOptionRadio
        '
        Me.SixthOptionRadio.AutoSize = True
        Me.SixthOptionRadio.Location = New System.Drawing.Point(39, 142)
        Me.SixthOptionRadio.Name = Localization.StringTable.StringAt32479()
        Me.SixthOptionRadio.Size = New System.Drawing.Size(60, 17)
        Me.SixthOptionRadio.TabIndex = 4
        Me.SixthOptionRadio.Text = Localization.StringTable.StringAt222()
        Me.SixthOptionRadio.UseVisualStyleBackColor = True
        '
        'StartDatePicker
        '
        Me.StartDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.StartDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt28(), 9.0!)
        Me.StartDatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.StartDatePicker.AllowBlank = True
        Me.StartDatePicker.CalOnUp = False
        Me.StartDatePicker.calVisible = True
        Me.StartDatePicker.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDatePicker.ForeColor = System.Drawing.Color.Black
        Me.StartDatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.StartDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt28(), 9.0!)
        Me.StartDatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.StartDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.StartDatePicker.Location = New System.Drawing.Point(213, 169)
        Me.StartDatePicker.Mask = Localization.StringTable.StringAt29()
        Me.StartDatePicker.MaxDate = New Date(CType(0, Long))
        Me.StartDatePicker.MinDate = New Date(CType(0, Long))
        Me.StartDatePicker.Name = Localization.StringTable.GetCachedString2686()
        Me.StartDatePicker.ShowCalButton = True
        Me.StartDatePicker.Size = New System.Drawing.Size(65, 21)
        Me.StartDatePicker.TabIndex = 6
        Me.StartDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.StartDatePicker.ToolTipText = Localization.StringTable.StringAt31()
        Me.StartDatePicker.ValidatingType = GetType(Date)
        '
        'FirstOptionRadio
        '
        Me.FirstOptionRadio.AutoSize = True
        Me.FirstOptionRadio.Location = New System.Drawing.Point(39, 84)
        Me.FirstOptionRadio.Name = Localization.StringTable.StringAt32480()
        Me.FirstOptionRadio.Size = New System.Drawing.Size(63, 17)
        Me.FirstOptionRadio.TabIndex = 3
        Me.FirstOptionRadio.Text = Localization.StringTable.GetString847()
        Me.FirstOptionRadio.UseVisualStyleBackColor = True
        '
        'EndDatePicker
        '
        Me.EndDatePicker.ActiveBackColor = System.Drawing.Color.Yellow
        Me.EndDatePicker.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt28(), 9.0!)
        Me.EndDatePicker.ActiveForeColor = System.Drawing.Color.Red
        Me.EndDatePicker.AllowBlank = True
        Me.EndDatePicker.CalOnUp = False
        Me.EndDatePicker.calVisible = True
        Me.EndDatePicker.Font = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDatePicker.ForeColor = System.Drawing.Color.Black
        Me.EndDatePicker.InActiveBackColor = System.Drawing.Color.White
        Me.EndDatePicker.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt28(), 9.0!)
        Me.EndDatePicker.InActiveForeColor = System.Drawing.Color.Black
        Me.EndDatePicker.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.EndDatePicker.Location = New System.Drawing.Point(124, 169)
        Me.EndDatePicker.Mask = Localization.StringTable.StringAt29()
        Me.EndDatePicker.MaxDate = New Date(CType(0, Long))
        Me.EndDatePicker.MinDate = New Date(CType(0, Long))
        Me.EndDatePicker.Name = Localization.StringTable.GetCachedString2685()
        Me.EndDatePicker.ShowCalButton = True
        Me.EndDatePicker.Size = New System.Drawing.Size(65, 21)
        Me.EndDatePicker.TabIndex = 5
        Me.EndDatePicker.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.EndDatePicker.ToolTipText = Localization.StringTable.StringAt31()
        Me.EndDatePicker.ValidatingType = GetType(Date)
        '
        'SecondOptionRadio
        '
        Me.SecondOptionRadio.AutoSize = True
        Me.SecondOptionRadio.Location = New System.Drawing.Point(39, 57)
        Me.SecondOptionRadio.Name = Localization.StringTable.StringAt32481()
        Me.SecondOptionRadio.Size = New System.Drawing.Size(69, 17)
        Me.SecondOptionRadio.TabIndex = 2
        Me.SecondOptionRadio.Text = Localization.StringTable.GetString838()
        Me.SecondOptionRadio.UseVisualStyleBackColor = True
        '
        'SecondHintLabel
        '
        Me.SecondHintLabel.AutoSize = True
        Me.SecondHintLabel.Location = New System.Drawing.Point(3, 208)
        Me.SecondHintLabel.Name = Localization.StringTable.CachedString618()
        Me.SecondHintLabel.Size = New System.Drawing.Size(31, 13)
        Me.SecondHintLabel.TabIndex = 281
        Me.SecondHintLabel.Text = Localization.StringTable.LazyString2009()
        '
        'ThirdOptionRadio
        '
        Me.ThirdOptionRadio.AutoSize = True
        Me.ThirdOptionRadio.Checked = True
        Me.ThirdOptionRadio.Location = New System.Drawing.Point(39, 30)
        Me.ThirdOptionRadio.Name = Localization.StringTable.StringAt32482()
        Me.ThirdOptionRadio.Size = New System.Drawing.Size(53, 17)
        Me.ThirdOptionRadio.TabIndex = 1
        Me.ThirdOptionRadio.TabStop = True
        Me.ThirdOptionRadio.Text = Localization.StringTable.GetString846()
        Me.ThirdOptionRadio.UseVisualStyleBackColor = True
        '
        'JvGridPanel
        '
        Me.JvGridPanel.BackColor = System.Drawing.Color.White
        Me.JvGridPanel.Controls.Add(Me.InterestTotalLabel)
        Me.JvGridPanel.Controls.Add(Me.TotalLabel)
        Me.JvGridPanel.Controls.Add(Me.HeaderLabel)
        Me.JvGridPanel.Controls.Add(Me.IpAccountBox)
        Me.JvGridPanel.Controls.Add(Me.ClearJvButton)
        Me.JvGridPanel.Controls.Add(Me.ViewJvButton)
        Me.JvGridPanel.Controls.Add(Me.IrAmountLabel)
        Me.JvGridPanel.Controls.Add(Me.IrAccountBox)
        Me.JvGridPanel.Controls.Add(Me.AutoJvButton)
        Me.JvGridPanel.Controls.Add(Me.JvDataGrid)
        Me.JvGridPanel.Location = New System.Drawing.Point(0, 33)
        Me.JvGridPanel.Name = Localization.StringTable.StringAt32483()
        Me.JvGridPanel.Size = New System.Drawing.Size(800, 483)
        Me.JvGridPanel.TabIndex = 616
        Me.JvGridPanel.Visible = False
        '
        'InterestTotalLabel
        '
        Me.InterestTotalLabel.AutoSize = True
        Me.InterestTotalLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InterestTotalLabel.ForeColor = System.Drawing.Color.Black
        Me.InterestTotalLabel.Location = New System.Drawing.Point(42, 434)
        Me.InterestTotalLabel.Name = Localization.StringTable.StringAt32484()
        Me.InterestTotalLabel.Size = New System.Drawing.Size(92, 15)
        Me.InterestTotalLabel.TabIndex = 119
        Me.InterestTotalLabel.Text = Localization.StringTable.GetString13695()
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TotalLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.ForeColor = System.Drawing.Color.Blue
        Me.TotalLabel.Location = New System.Drawing.Point(137, 430)
        Me.TotalLabel.Name = Localization.StringTable.GetString936()
        Me.TotalLabel.Size = New System.Drawing.Size(93, 24)
        Me.TotalLabel.TabIndex = 118
        Me.TotalLabel.Text = Localization.StringTable.StringAt44()
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(42, 41)
        Me.HeaderLabel.Name = Localization.StringTable.CachedString401()
        Me.HeaderLabel.Size = New System.Drawing.Size(132, 15)
        Me.HeaderLabel.TabIndex = 117
        Me.HeaderLabel.Text = Localization.StringTable.StringAt32485()
        '
        'IpAccountBox
        '
        Me.IpAccountBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.IpAccountBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.IpAccountBox.ActiveForeColor = System.Drawing.Color.Black
        Me.IpAccountBox.AllowHelp = False
        Me.IpAccountBox.AllowsNegative = False
        Me.IpAccountBox.AllowsSpaces = True
        Me.IpAccountBox.AllowType = False
        Me.IpAccountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpCase
        Me.IpAccountBox.BackColor = System.Drawing.Color.White
        Me.IpAccountBox.BlankRowAdd = False
        Me.IpAccountBox.CharCase = True
        Me.IpAccountBox.ChkAll = Nothing
        Me.IpAccountBox.conStr = Nothing
        Me.IpAccountBox.DbCondition = Localization.StringTable.StringAt0()
        Me.IpAccountBox.DbFieldNames = New String() {Localization.StringTable.StringAt79(), Localization.StringTable.StringAt80(), Localization.StringTable.GetString972(), Localization.StringTable.StringAt81(), Localization.StringTable.StringAt83(), Localization.StringTable.StringAt84()}
        Me.IpAccountBox.DbFieldWidth = New Integer() {200, 80, 120, 100, 1, 1}
        Me.IpAccountBox.DbGridHeadText = New String() {Localization.StringTable.StringAt85(), Localization.StringTable.StringAt86(), Localization.StringTable.GetString973(), Localization.StringTable.StringAt87(), Localization.StringTable.StringAt89(), Localization.StringTable.StringAt90()}
        Me.IpAccountBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.IpAccountBox.DbSourceFile = Localization.StringTable.StringAt91()
        Me.IpAccountBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.dBase_III
        Me.IpAccountBox.DbTableName = Localization.StringTable.StringAt92()
        Me.IpAccountBox.DecimalsPlaces = CType(0, Short)
        Me.IpAccountBox.EnableHelpButton = False
        Me.IpAccountBox.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IpAccountBox.ForeColor = System.Drawing.Color.Black
        Me.IpAccountBox.GrdHlp = Nothing
        Me.IpAccountBox.GridAllowSorted = True
        Me.IpAccountBox.HasParentCntrl = True
        Me.IpAccountBox.HelpFieldName = Localization.StringTable.StringAt0()
        Me.IpAccountBox.HelpImage = Nothing
        Me.IpAccountBox.HelpKeyField = Localization.StringTable.StringAt0()
        Me.IpAccountBox.InActiveBackColor = System.Drawing.Color.White
        Me.IpAccountBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.IpAccountBox.InActiveForeColor = System.Drawing.Color.Black
        Me.IpAccountBox.Location = New System.Drawing.Point(214, 38)
        Me.IpAccountBox.MaxValue = 999999999999999.0R
        Me.IpAccountBox.MinValue = 0.0R
        Me.IpAccountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaWithNumOneSpaceCommaBracket
        Me.IpAccountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.IpAccountBox.Name = Localization.StringTable.StringAt32486()
        Me.IpAccountBox.OpenHelpUp = False
        Me.IpAccountBox.PinCode = False
        Me.IpAccountBox.ReadOnly = True
        Me.IpAccountBox.Size = New System.Drawing.Size(534, 21)
        Me.IpAccountBox.TabIndex = 2
        Me.IpAccountBox.TableName = Localization.StringTable.StringAt0()
        Me.IpAccountBox.TxtSearch = Nothing
        '
        'ClearJvButton
        '
        Me.ClearJvButton.BackColor = System.Drawing.Color.White
        Me.ClearJvButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClearJvButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ClearJvButton.FlatAppearance.BorderSize = 2
        Me.ClearJvButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearJvButton.ForeColor = System.Drawing.Color.Maroon
        Me.ClearJvButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ClearJvButton.ImageKey = Localization.StringTable.StringAt21()
        Me.ClearJvButton.Location = New System.Drawing.Point(575, 425)
        Me.ClearJvButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearJvButton.Name = Localization.StringTable.LookupString23402()
        Me.ClearJvButton.Size = New System.Drawing.Size(60, 35)
        Me.ClearJvButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.ClearJvButton.TabIndex = 113
        Me.ClearJvButton.Text = Localization.StringTable.LookupString23403()
        Me.ClearJvButton.UseVisualStyleBackColor = False
        '
        'ViewJvButton
        '
        Me.ViewJvButton.BackColor = System.Drawing.Color.White
        Me.ViewJvButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ViewJvButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ViewJvButton.FlatAppearance.BorderSize = 2
        Me.ViewJvButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewJvButton.ForeColor = System.Drawing.Color.Maroon
        Me.ViewJvButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ViewJvButton.ImageKey = Localization.StringTable.StringAt21()
        Me.ViewJvButton.Location = New System.Drawing.Point(635, 425)
        Me.ViewJvButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ViewJvButton.Name = Localization.StringTable.LookupString23404()
        Me.ViewJvButton.Size = New System.Drawing.Size(60, 35)
        Me.ViewJvButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.ViewJvButton.TabIndex = 4
        Me.ViewJvButton.Text = Localization.StringTable.LookupString23405()
        Me.ViewJvButton.UseVisualStyleBackColor = False
        '
        'IrAmountLabel
        '
        Me.IrAmountLabel.AutoSize = True
        Me.IrAmountLabel.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IrAmountLabel.Location = New System.Drawing.Point(42, 14)
        Me.IrAmountLabel.Name = Localization.StringTable.CachedString400()
        Me.IrAmountLabel.Size = New System.Drawing.Size(158, 15)
        Me.IrAmountLabel.TabIndex = 111
        Me.IrAmountLabel.Text = Localization.StringTable.StringAt32487()
        '
        'IrAccountBox
        '
        Me.IrAccountBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.IrAccountBox.ActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.IrAccountBox.ActiveForeColor = System.Drawing.Color.Black
        Me.IrAccountBox.AllowHelp = False
        Me.IrAccountBox.AllowsNegative = False
        Me.IrAccountBox.AllowsSpaces = True
        Me.IrAccountBox.AllowType = False
        Me.IrAccountBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpCase
        Me.IrAccountBox.BackColor = System.Drawing.Color.White
        Me.IrAccountBox.BlankRowAdd = False
        Me.IrAccountBox.CharCase = True
        Me.IrAccountBox.ChkAll = Nothing
        Me.IrAccountBox.conStr = Nothing
        Me.IrAccountBox.DbCondition = Localization.StringTable.StringAt0()
        Me.IrAccountBox.DbFieldNames = New String() {Localization.StringTable.StringAt79(), Localization.StringTable.StringAt80(), Localization.StringTable.GetString972(), Localization.StringTable.StringAt81(), Localization.StringTable.StringAt83(), Localization.StringTable.StringAt84()}
        Me.IrAccountBox.DbFieldWidth = New Integer() {200, 80, 120, 100, 1, 1}
        Me.IrAccountBox.DbGridHeadText = New String() {Localization.StringTable.StringAt85(), Localization.StringTable.StringAt86(), Localization.StringTable.GetString973(), Localization.StringTable.StringAt87(), Localization.StringTable.StringAt89(), Localization.StringTable.StringAt90()}
        Me.IrAccountBox.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.IrAccountBox.DbSourceFile = Localization.StringTable.StringAt91()
        Me.IrAccountBox.DbSourceType = mySWTOOL.melraRel.DbSrcTy.dBase_III
        Me.IrAccountBox.DbTableName = Localization.StringTable.StringAt92()
        Me.IrAccountBox.DecimalsPlaces = CType(0, Short)
        Me.IrAccountBox.EnableHelpButton = False
        Me.IrAccountBox.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IrAccountBox.ForeColor = System.Drawing.Color.Black
        Me.IrAccountBox.GrdHlp = Nothing
        Me.IrAccountBox.GridAllowSorted = True
        Me.IrAccountBox.HasParentCntrl = True
        Me.IrAccountBox.HelpFieldName = Localization.StringTable.StringAt0()
        Me.IrAccountBox.HelpImage = Nothing
        Me.IrAccountBox.HelpKeyField = Localization.StringTable.StringAt0()
        Me.IrAccountBox.InActiveBackColor = System.Drawing.Color.White
        Me.IrAccountBox.InActiveFont = New System.Drawing.Font(Localization.StringTable.StringAt5(), 9.0!)
        Me.IrAccountBox.InActiveForeColor = System.Drawing.Color.Black
        Me.IrAccountBox.Location = New System.Drawing.Point(214, 11)
        Me.IrAccountBox.MaxValue = 999999999999999.0R
        Me.IrAccountBox.MinValue = 0.0R
        Me.IrAccountBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaWithNumOneSpaceCommaBracket
        Me.IrAccountBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.IrAccountBox.Name = Localization.StringTable.StringAt32488()
        Me.IrAccountBox.OpenHelpUp = False
        Me.IrAccountBox.PinCode = False
        Me.IrAccountBox.ReadOnly = True
        Me.IrAccountBox.Size = New System.Drawing.Size(534, 21)
        Me.IrAccountBox.TabIndex = 1
        Me.IrAccountBox.TableName = Localization.StringTable.StringAt0()
        Me.IrAccountBox.TxtSearch = Nothing
        '
        'AutoJvButton
        '
        Me.AutoJvButton.BackColor = System.Drawing.Color.White
        Me.AutoJvButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.AutoJvButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.AutoJvButton.FlatAppearance.BorderSize = 2
        Me.AutoJvButton.Font = New System.Drawing.Font(Localization.StringTable.StringAt1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoJvButton.ForeColor = System.Drawing.Color.Maroon
        Me.AutoJvButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AutoJvButton.ImageKey = Localization.StringTable.StringAt21()
        Me.AutoJvButton.Location = New System.Drawing.Point(695, 425)
        Me.AutoJvButton.Margin = New System.Windows.Forms.Padding(0)
        Me.AutoJvButton.Name = Localization.StringTable.LookupString23412()
        Me.AutoJvButton.Size = New System.Drawing.Size(54, 35)
        Me.AutoJvButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MouseClickStyle_High
        Me.AutoJvButton.TabIndex = 3
        Me.AutoJvButton.Text = Localization.StringTable.LookupString23413()
        Me.AutoJvButton.UseVisualStyleBackColor = False
        '
        'JvDataGrid
        '
        Me.JvDataGrid.AllowUserToAddRows = False
        Me.JvDataGrid.AllowUserToResizeRows = False
        Me.JvDataGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.JvDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.JvDataGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PartyNameColumn, Me.IrAmountColumn, Me.IpAmountColumn, Me.JvIdColumn, Me.AccountTypeColumn, Me.SerialNoColumn})
        Me.JvDataGrid.Location = New System.Drawing.Point(42, 73)
        Me.JvDataGrid.MultiSelect = False
        Me.JvDataGrid.Name = Localization.StringTable.CachedString698()
        Me.JvDataGrid.RowHeadersWidth = 10
        Me.JvDataGrid.Size = New System.Drawing.Size(706, 348)
        Me.JvDataGrid.TabIndex = 5
        '
        'PartyNameColumn
        '
        Me.PartyNameColumn.DataPropertyName = Localization.StringTable.StringAt79()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.PartyNameColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.PartyNameColumn.HeaderText = Localization.StringTable.LookupString23388()
        Me.PartyNameColumn.Name = Localization.StringTable.CachedString729()
        Me.PartyNameColumn.ReadOnly = True
        Me.PartyNameColumn.Width = 450
        '
        'IrAmountColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IrAmountColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.IrAmountColumn.HeaderText = Localization.StringTable.StringAt32489()
        Me.IrAmountColumn.Name = Localization.StringTable.StringAt32490()
        Me.IrAmountColumn.ReadOnly = True
        Me.IrAmountColumn.Width = 110
        '
        'IpAmountColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IpAmountColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.IpAmountColumn.HeaderText = Localization.StringTable.StringAt32491()
        Me.IpAmountColumn.Name = Localization.StringTable.StringAt32492()
        Me.IpAmountColumn.ReadOnly = True
        Me.IpAmountColumn.Width = 110
        '
        'JvIdColumn
        '
        Me.JvIdColumn.DataPropertyName = Localization.StringTable.LookupString23394()
        Me.JvIdColumn.HeaderText = Localization.StringTable.LookupString23395()
        Me.JvIdColumn.Name = Localization.StringTable.LookupString23396()
        Me.JvIdColumn.ReadOnly = True
        Me.JvIdColumn.Visible = False
        '
        'AccountTypeColumn
        '
        Me.AccountTypeColumn.DataPropertyName = Localization.StringTable.StringAt83()
        Me.AccountTypeColumn.HeaderText = Localization.StringTable.LookupString23397()
        Me.AccountTypeColumn.Name = Localization.StringTable.LookupString23398()
        Me.AccountTypeColumn.ReadOnly = True
        Me.AccountTypeColumn.Visible = False
        '
        'SerialNoColumn
        '
        Me.SerialNoColumn.DataPropertyName = Localization.StringTable.StringAt84()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialNoColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.SerialNoColumn.HeaderText = Localization.StringTable.StringAt90()
        Me.SerialNoColumn.Name = Localization.StringTable.CachedString773()
        Me.SerialNoColumn.ReadOnly = True
        Me.SerialNoColumn.Visible = False
        Me.SerialNoColumn.Width = 5
        '
        'ReportForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ActionButton)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.JvGridPanel)
        Me.Controls.Add(Me.ItemsPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.StringAt32493()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ItemsPanel.ResumeLayout(False)
        Me.ItemsPanel.PerformLayout()
        Me.HeaderPanel.ResumeLayout(False)
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel.ResumeLayout(False)
        Me.SidePanel.PerformLayout()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.JvGridPanel.ResumeLayout(False)
        Me.JvGridPanel.PerformLayout()
        CType(Me.JvDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ActionButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ItemsPanel As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents InterestJvButton As System.Windows.Forms.Button
    Friend WithEvents CumulativeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents ThirteenthHintLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ReportDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents NinthHintLabel As System.Windows.Forms.Label
    Friend WithEvents TenthHintLabel As System.Windows.Forms.Label
    Friend WithEvents FourthInputTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ExportButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RefreshButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents ResetButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CloseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrowseButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents EleventhHintLabel As System.Windows.Forms.Label
    Friend WithEvents SidePanel As System.Windows.Forms.Panel
    Friend WithEvents TwelfthHintLabel As System.Windows.Forms.Label
    Friend WithEvents FourthOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FifthOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdHintLabel As System.Windows.Forms.Label
    Friend WithEvents SecondInputTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FourthHintLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdInputTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InputTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FirstHintLabel As System.Windows.Forms.Label
    Friend WithEvents FifthHintLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents OtherRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PartyBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents EighthHintLabel As System.Windows.Forms.Label
    Friend WithEvents SearchButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents SixthHintLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhHintLabel As System.Windows.Forms.Label
    Friend WithEvents SixthOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents StartDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents FirstOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents EndDatePicker As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents SecondOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondHintLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents JvGridPanel As System.Windows.Forms.Panel
    Friend WithEvents InterestTotalLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents IpAccountBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents ClearJvButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ViewJvButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents IrAmountLabel As System.Windows.Forms.Label
    Friend WithEvents IrAccountBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents AutoJvButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents JvDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents PartyNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IrAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IpAmountColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JvIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccountTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
