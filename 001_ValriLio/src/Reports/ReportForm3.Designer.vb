Imports Localization

Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PrintPanel = New System.Windows.Forms.Panel()
        Me.WordButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ReportPanel = New System.Windows.Forms.Panel()
        Me.HtmlRadio = New System.Windows.Forms.RadioButton()
        Me.ExcelRadio = New System.Windows.Forms.RadioButton()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.WordRadio = New System.Windows.Forms.RadioButton()
        Me.SequenceCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FileNameTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FileNameLabel = New System.Windows.Forms.Label()
        Me.PrintButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TableOptionsPanel = New System.Windows.Forms.Panel()
        Me.TabSizeTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TableSizeLabel = New System.Windows.Forms.Label()
        Me.TabSizeLabel = New System.Windows.Forms.Label()
        Me.AllSelectCheckBox = New System.Windows.Forms.CheckBox()
        Me.FormatLabel = New System.Windows.Forms.Label()
        Me.FormatComboBox = New System.Windows.Forms.ComboBox()
        Me.FormatPanel = New System.Windows.Forms.Panel()
        Me.Title3TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Title2TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Title1TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LastPageCheckBox = New System.Windows.Forms.CheckBox()
        Me.MiniButton = New System.Windows.Forms.Button()
        Me.ReportGrid = New System.Windows.Forms.DataGridView()
        Me.TickColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnWidthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintSequenceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnHeaderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExportCheckBox = New System.Windows.Forms.CheckBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.PageHeaderLabel = New System.Windows.Forms.Label()
        Me.PrintPanel.SuspendLayout()
        Me.ReportPanel.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.TableOptionsPanel.SuspendLayout()
        Me.FormatPanel.SuspendLayout()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintPanel
        '
        Me.PrintPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PrintPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrintPanel.Controls.Add(Me.WordButton)
        Me.PrintPanel.Controls.Add(Me.ReportPanel)
        Me.PrintPanel.Controls.Add(Me.SequenceCheckBox)
        Me.PrintPanel.Controls.Add(Me.OptionsPanel)
        Me.PrintPanel.Controls.Add(Me.PrintButton)
        Me.PrintPanel.Controls.Add(Me.TableOptionsPanel)
        Me.PrintPanel.Controls.Add(Me.FormatLabel)
        Me.PrintPanel.Controls.Add(Me.FormatComboBox)
        Me.PrintPanel.Controls.Add(Me.FormatPanel)
        Me.PrintPanel.Controls.Add(Me.LastPageCheckBox)
        Me.PrintPanel.Controls.Add(Me.MiniButton)
        Me.PrintPanel.Controls.Add(Me.ReportGrid)
        Me.PrintPanel.Controls.Add(Me.ExportCheckBox)
        Me.PrintPanel.Controls.Add(Me.CloseButton)
        Me.PrintPanel.Controls.Add(Me.PageHeaderLabel)
        Me.PrintPanel.Location = New System.Drawing.Point(0, 1)
        Me.PrintPanel.Name = StringTable.LookupString16952()
        Me.PrintPanel.Size = New System.Drawing.Size(798, 598)
        Me.PrintPanel.TabIndex = 0
        '
        'WordButton
        '
        Me.WordButton.BackColor = System.Drawing.Color.Beige
        Me.WordButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WordButton.ForeColor = System.Drawing.Color.Black
        Me.WordButton.Location = New System.Drawing.Point(635, 50)
        Me.WordButton.Name = StringTable.LookupString16953()
        Me.WordButton.Size = New System.Drawing.Size(58, 32)
        Me.WordButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Text
        Me.WordButton.TabIndex = 472
        Me.WordButton.Text = StringTable.LookupString16954()
        Me.WordButton.UseVisualStyleBackColor = False
        Me.WordButton.Visible = False
        '
        'ReportPanel
        '
        Me.ReportPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReportPanel.Controls.Add(Me.HtmlRadio)
        Me.ReportPanel.Controls.Add(Me.ExcelRadio)
        Me.ReportPanel.Controls.Add(Me.HeaderLabel)
        Me.ReportPanel.Controls.Add(Me.WordRadio)
        Me.ReportPanel.Location = New System.Drawing.Point(636, 92)
        Me.ReportPanel.Name = StringTable.LookupString16955()
        Me.ReportPanel.Size = New System.Drawing.Size(118, 122)
        Me.ReportPanel.TabIndex = 471
        '
        'HtmlRadio
        '
        Me.HtmlRadio.AutoSize = True
        Me.HtmlRadio.Checked = True
        Me.HtmlRadio.Location = New System.Drawing.Point(16, 85)
        Me.HtmlRadio.Name = StringTable.LookupString16956()
        Me.HtmlRadio.Size = New System.Drawing.Size(87, 18)
        Me.HtmlRadio.TabIndex = 470
        Me.HtmlRadio.TabStop = True
        Me.HtmlRadio.Text = StringTable.LookupString16957()
        Me.HtmlRadio.UseVisualStyleBackColor = True
        '
        'ExcelRadio
        '
        Me.ExcelRadio.AutoSize = True
        Me.ExcelRadio.Location = New System.Drawing.Point(17, 61)
        Me.ExcelRadio.Name = StringTable.LookupString16958()
        Me.ExcelRadio.Size = New System.Drawing.Size(86, 18)
        Me.ExcelRadio.TabIndex = 470
        Me.ExcelRadio.Text = StringTable.LookupString16959()
        Me.ExcelRadio.UseVisualStyleBackColor = True
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.HeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderLabel.Name = StringTable.LookupString16960()
        Me.HeaderLabel.Size = New System.Drawing.Size(116, 26)
        Me.HeaderLabel.TabIndex = 3
        Me.HeaderLabel.Text = StringTable.LookupString16961()
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WordRadio
        '
        Me.WordRadio.AutoSize = True
        Me.WordRadio.Location = New System.Drawing.Point(17, 37)
        Me.WordRadio.Name = StringTable.LookupString16962()
        Me.WordRadio.Size = New System.Drawing.Size(86, 18)
        Me.WordRadio.TabIndex = 470
        Me.WordRadio.Text = StringTable.LookupString16963()
        Me.WordRadio.UseVisualStyleBackColor = True
        '
        'SequenceCheckBox
        '
        Me.SequenceCheckBox.AutoSize = True
        Me.SequenceCheckBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SequenceCheckBox.Location = New System.Drawing.Point(635, 411)
        Me.SequenceCheckBox.Name = StringTable.LookupString16964()
        Me.SequenceCheckBox.Size = New System.Drawing.Size(111, 19)
        Me.SequenceCheckBox.TabIndex = 467
        Me.SequenceCheckBox.Text = StringTable.LookupString16965()
        Me.SequenceCheckBox.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.SequenceCheckBox.UseVisualStyleBackColor = True
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.Color.Snow
        Me.OptionsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OptionsPanel.Controls.Add(Me.SaveButton)
        Me.OptionsPanel.Controls.Add(Me.FileNameTextBox)
        Me.OptionsPanel.Controls.Add(Me.FileNameLabel)
        Me.OptionsPanel.Location = New System.Drawing.Point(424, 382)
        Me.OptionsPanel.Name = StringTable.OptionsPanelName()
        Me.OptionsPanel.Size = New System.Drawing.Size(203, 166)
        Me.OptionsPanel.TabIndex = 464
        Me.OptionsPanel.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SaveButton.Enabled = False
        Me.SaveButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SaveButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.Location = New System.Drawing.Point(51, 89)
        Me.SaveButton.Name = StringTable.GetText3601()
        Me.SaveButton.Size = New System.Drawing.Size(101, 37)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Text
        Me.SaveButton.TabIndex = 445
        Me.SaveButton.Text = StringTable.LookupString16966()
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'FileNameTextBox
        '
        Me.FileNameTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FileNameTextBox.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.FileNameTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.FileNameTextBox.AllowHelp = False
        Me.FileNameTextBox.AllowsNegative = False
        Me.FileNameTextBox.AllowsSpaces = True
        Me.FileNameTextBox.AllowType = False
        Me.FileNameTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.FileNameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FileNameTextBox.CharCase = False
        Me.FileNameTextBox.conStr = Nothing
        Me.FileNameTextBox.DecimalsPlaces = CType(0, Short)
        Me.FileNameTextBox.EnableHelpButton = False
        Me.FileNameTextBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNameTextBox.ForeColor = System.Drawing.Color.Black
        Me.FileNameTextBox.HasParentCntrl = True
        Me.FileNameTextBox.HelpFieldName = StringTable.DefaultText()
        Me.FileNameTextBox.HelpImage = Nothing
        Me.FileNameTextBox.HelpKeyField = StringTable.DefaultText()
        Me.FileNameTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.FileNameTextBox.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.FileNameTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.FileNameTextBox.Location = New System.Drawing.Point(19, 56)
        Me.FileNameTextBox.MaxValue = 999999999999999.0R
        Me.FileNameTextBox.MinValue = 0.0R
        Me.FileNameTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllTypes
        Me.FileNameTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.FileNameTextBox.Name = StringTable.LookupString16967()
        Me.FileNameTextBox.OpenHelpUp = False
        Me.FileNameTextBox.PinCode = False
        Me.FileNameTextBox.Size = New System.Drawing.Size(163, 21)
        Me.FileNameTextBox.TabIndex = 2
        Me.FileNameTextBox.TableName = StringTable.DefaultText()
        '
        'FileNameLabel
        '
        Me.FileNameLabel.BackColor = System.Drawing.Color.DarkKhaki
        Me.FileNameLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNameLabel.ForeColor = System.Drawing.Color.White
        Me.FileNameLabel.Location = New System.Drawing.Point(0, 0)
        Me.FileNameLabel.Name = StringTable.FileNameLabelName()
        Me.FileNameLabel.Size = New System.Drawing.Size(203, 37)
        Me.FileNameLabel.TabIndex = 1
        Me.FileNameLabel.Text = StringTable.LookupString16968()
        Me.FileNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrintButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.ForeColor = System.Drawing.Color.Black
        Me.PrintButton.Location = New System.Drawing.Point(653, 486)
        Me.PrintButton.Name = StringTable.GetCachedString2716()
        Me.PrintButton.Size = New System.Drawing.Size(93, 62)
        Me.PrintButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Text
        Me.PrintButton.TabIndex = 459
        Me.PrintButton.Text = StringTable.LookupString16969()
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'TableOptionsPanel
        '
        Me.TableOptionsPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.TableOptionsPanel.Controls.Add(Me.TabSizeTextBox)
        Me.TableOptionsPanel.Controls.Add(Me.TableSizeLabel)
        Me.TableOptionsPanel.Controls.Add(Me.TabSizeLabel)
        Me.TableOptionsPanel.Controls.Add(Me.AllSelectCheckBox)
        Me.TableOptionsPanel.Location = New System.Drawing.Point(636, 235)
        Me.TableOptionsPanel.Name = StringTable.LazyString2032()
        Me.TableOptionsPanel.Size = New System.Drawing.Size(117, 139)
        Me.TableOptionsPanel.TabIndex = 465
        '
        'TabSizeTextBox
        '
        Me.TabSizeTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TabSizeTextBox.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.TabSizeTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.TabSizeTextBox.AllowHelp = False
        Me.TabSizeTextBox.AllowsNegative = False
        Me.TabSizeTextBox.AllowsSpaces = True
        Me.TabSizeTextBox.AllowType = False
        Me.TabSizeTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TabSizeTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TabSizeTextBox.CharCase = False
        Me.TabSizeTextBox.conStr = Nothing
        Me.TabSizeTextBox.DecimalsPlaces = CType(0, Short)
        Me.TabSizeTextBox.EnableHelpButton = False
        Me.TabSizeTextBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSizeTextBox.ForeColor = System.Drawing.Color.Black
        Me.TabSizeTextBox.HasParentCntrl = True
        Me.TabSizeTextBox.HelpFieldName = StringTable.DefaultText()
        Me.TabSizeTextBox.HelpImage = Nothing
        Me.TabSizeTextBox.HelpKeyField = StringTable.DefaultText()
        Me.TabSizeTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.TabSizeTextBox.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.TabSizeTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.TabSizeTextBox.Location = New System.Drawing.Point(17, 104)
        Me.TabSizeTextBox.MaxValue = 999999999999999.0R
        Me.TabSizeTextBox.MinValue = 0.0R
        Me.TabSizeTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllTypes
        Me.TabSizeTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.TabSizeTextBox.Name = StringTable.LookupString16970()
        Me.TabSizeTextBox.OpenHelpUp = False
        Me.TabSizeTextBox.PinCode = False
        Me.TabSizeTextBox.Size = New System.Drawing.Size(83, 21)
        Me.TabSizeTextBox.TabIndex = 4
        Me.TabSizeTextBox.TableName = StringTable.DefaultText()
        Me.TabSizeTextBox.Text = StringTable.DefaultTabSize()
        Me.TabSizeTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableSizeLabel
        '
        Me.TableSizeLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TableSizeLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableSizeLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.TableSizeLabel.Location = New System.Drawing.Point(17, 84)
        Me.TableSizeLabel.Name = StringTable.LookupString16971()
        Me.TableSizeLabel.Size = New System.Drawing.Size(83, 18)
        Me.TableSizeLabel.TabIndex = 3
        Me.TableSizeLabel.Text = StringTable.LookupString16972()
        Me.TableSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabSizeLabel
        '
        Me.TabSizeLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TabSizeLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSizeLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.TabSizeLabel.Location = New System.Drawing.Point(14, 24)
        Me.TabSizeLabel.Name = StringTable.CachedString606()
        Me.TabSizeLabel.Size = New System.Drawing.Size(97, 45)
        Me.TabSizeLabel.TabIndex = 2
        Me.TabSizeLabel.Text = StringTable.LookupString16973()
        Me.TabSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AllSelectCheckBox
        '
        Me.AllSelectCheckBox.AutoSize = True
        Me.AllSelectCheckBox.Location = New System.Drawing.Point(53, 8)
        Me.AllSelectCheckBox.Name = StringTable.LookupString16974()
        Me.AllSelectCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AllSelectCheckBox.TabIndex = 0
        Me.AllSelectCheckBox.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.AllSelectCheckBox.UseVisualStyleBackColor = True
        '
        'FormatLabel
        '
        Me.FormatLabel.AutoSize = True
        Me.FormatLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormatLabel.ForeColor = System.Drawing.Color.Black
        Me.FormatLabel.Location = New System.Drawing.Point(36, 67)
        Me.FormatLabel.Name = StringTable.LookupString16975()
        Me.FormatLabel.Size = New System.Drawing.Size(91, 15)
        Me.FormatLabel.TabIndex = 461
        Me.FormatLabel.Text = StringTable.LookupString16976()
        Me.FormatLabel.Visible = False
        '
        'FormatComboBox
        '
        Me.FormatComboBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormatComboBox.FormattingEnabled = True
        Me.FormatComboBox.Location = New System.Drawing.Point(133, 63)
        Me.FormatComboBox.Name = StringTable.LookupString16977()
        Me.FormatComboBox.Size = New System.Drawing.Size(494, 23)
        Me.FormatComboBox.TabIndex = 462
        Me.FormatComboBox.Visible = False
        '
        'FormatPanel
        '
        Me.FormatPanel.BackColor = System.Drawing.Color.White
        Me.FormatPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FormatPanel.Controls.Add(Me.Title3TextBox)
        Me.FormatPanel.Controls.Add(Me.Title2TextBox)
        Me.FormatPanel.Controls.Add(Me.Title1TextBox)
        Me.FormatPanel.Controls.Add(Me.TitleLabel)
        Me.FormatPanel.Location = New System.Drawing.Point(36, 382)
        Me.FormatPanel.Name = StringTable.LookupString16978()
        Me.FormatPanel.Size = New System.Drawing.Size(381, 166)
        Me.FormatPanel.TabIndex = 463
        '
        'Title3TextBox
        '
        Me.Title3TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Title3TextBox.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Title3TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Title3TextBox.AllowHelp = False
        Me.Title3TextBox.AllowsNegative = False
        Me.Title3TextBox.AllowsSpaces = True
        Me.Title3TextBox.AllowType = False
        Me.Title3TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.Title3TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Title3TextBox.CharCase = False
        Me.Title3TextBox.conStr = Nothing
        Me.Title3TextBox.DecimalsPlaces = CType(0, Short)
        Me.Title3TextBox.EnableHelpButton = False
        Me.Title3TextBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title3TextBox.ForeColor = System.Drawing.Color.Black
        Me.Title3TextBox.HasParentCntrl = True
        Me.Title3TextBox.HelpFieldName = StringTable.DefaultText()
        Me.Title3TextBox.HelpImage = Nothing
        Me.Title3TextBox.HelpKeyField = StringTable.DefaultText()
        Me.Title3TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Title3TextBox.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Title3TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Title3TextBox.Location = New System.Drawing.Point(19, 116)
        Me.Title3TextBox.MaxValue = 999999999999999.0R
        Me.Title3TextBox.MinValue = 0.0R
        Me.Title3TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllTypes
        Me.Title3TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.Title3TextBox.Name = StringTable.LookupString16979()
        Me.Title3TextBox.OpenHelpUp = False
        Me.Title3TextBox.PinCode = False
        Me.Title3TextBox.Size = New System.Drawing.Size(345, 21)
        Me.Title3TextBox.TabIndex = 3
        Me.Title3TextBox.TableName = StringTable.DefaultText()
        '
        'Title2TextBox
        '
        Me.Title2TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Title2TextBox.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Title2TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Title2TextBox.AllowHelp = False
        Me.Title2TextBox.AllowsNegative = False
        Me.Title2TextBox.AllowsSpaces = True
        Me.Title2TextBox.AllowType = False
        Me.Title2TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.Title2TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Title2TextBox.CharCase = False
        Me.Title2TextBox.conStr = Nothing
        Me.Title2TextBox.DecimalsPlaces = CType(0, Short)
        Me.Title2TextBox.EnableHelpButton = False
        Me.Title2TextBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title2TextBox.ForeColor = System.Drawing.Color.Black
        Me.Title2TextBox.HasParentCntrl = True
        Me.Title2TextBox.HelpFieldName = StringTable.DefaultText()
        Me.Title2TextBox.HelpImage = Nothing
        Me.Title2TextBox.HelpKeyField = StringTable.DefaultText()
        Me.Title2TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Title2TextBox.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Title2TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Title2TextBox.Location = New System.Drawing.Point(19, 86)
        Me.Title2TextBox.MaxValue = 999999999999999.0R
        Me.Title2TextBox.MinValue = 0.0R
        Me.Title2TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllTypes
        Me.Title2TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.Title2TextBox.Name = StringTable.LookupString16980()
        Me.Title2TextBox.OpenHelpUp = False
        Me.Title2TextBox.PinCode = False
        Me.Title2TextBox.Size = New System.Drawing.Size(345, 21)
        Me.Title2TextBox.TabIndex = 2
        Me.Title2TextBox.TableName = StringTable.DefaultText()
        '
        'Title1TextBox
        '
        Me.Title1TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Title1TextBox.ActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Title1TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Title1TextBox.AllowHelp = False
        Me.Title1TextBox.AllowsNegative = False
        Me.Title1TextBox.AllowsSpaces = True
        Me.Title1TextBox.AllowType = False
        Me.Title1TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.Title1TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Title1TextBox.CharCase = False
        Me.Title1TextBox.conStr = Nothing
        Me.Title1TextBox.DecimalsPlaces = CType(0, Short)
        Me.Title1TextBox.EnableHelpButton = False
        Me.Title1TextBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title1TextBox.ForeColor = System.Drawing.Color.Black
        Me.Title1TextBox.HasParentCntrl = True
        Me.Title1TextBox.HelpFieldName = StringTable.DefaultText()
        Me.Title1TextBox.HelpImage = Nothing
        Me.Title1TextBox.HelpKeyField = StringTable.DefaultText()
        Me.Title1TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Title1TextBox.InActiveFont = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Title1TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Title1TextBox.Location = New System.Drawing.Point(18, 56)
        Me.Title1TextBox.MaxValue = 999999999999999.0R
        Me.Title1TextBox.MinValue = 0.0R
        Me.Title1TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllTypes
        Me.Title1TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.Title1TextBox.Name = StringTable.LookupString16981()
        Me.Title1TextBox.OpenHelpUp = False
        Me.Title1TextBox.PinCode = False
        Me.Title1TextBox.Size = New System.Drawing.Size(345, 21)
        Me.Title1TextBox.TabIndex = 1
        Me.Title1TextBox.TableName = StringTable.DefaultText()
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.SandyBrown
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.GetString831()
        Me.TitleLabel.Size = New System.Drawing.Size(379, 37)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = StringTable.LookupString16982()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LastPageCheckBox
        '
        Me.LastPageCheckBox.AutoSize = True
        Me.LastPageCheckBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastPageCheckBox.Location = New System.Drawing.Point(635, 384)
        Me.LastPageCheckBox.Name = StringTable.LookupString16983()
        Me.LastPageCheckBox.Size = New System.Drawing.Size(81, 19)
        Me.LastPageCheckBox.TabIndex = 466
        Me.LastPageCheckBox.Text = StringTable.LookupString16984()
        Me.LastPageCheckBox.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.LastPageCheckBox.UseVisualStyleBackColor = True
        '
        'MiniButton
        '
        Me.MiniButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MiniButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.MiniButton.FlatAppearance.BorderSize = 0
        Me.MiniButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MiniButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MiniButton.ForeColor = System.Drawing.Color.Red
        Me.MiniButton.Location = New System.Drawing.Point(3, 3)
        Me.MiniButton.Name = StringTable.DecodedText3050()
        Me.MiniButton.Size = New System.Drawing.Size(25, 22)
        Me.MiniButton.TabIndex = 457
        Me.MiniButton.TabStop = False
        Me.MiniButton.Text = StringTable.CachedText1480()
        Me.MiniButton.UseVisualStyleBackColor = False
        '
        'ReportGrid
        '
        Me.ReportGrid.AllowUserToAddRows = False
        Me.ReportGrid.AllowUserToOrderColumns = True
        Me.ReportGrid.AllowUserToResizeColumns = False
        Me.ReportGrid.AllowUserToResizeRows = False
        Me.ReportGrid.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.ReportGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ReportGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TickColumn, Me.ColumnNameColumn, Me.ColumnWidthColumn, Me.PrintSequenceColumn, Me.ColumnHeaderColumn})
        Me.ReportGrid.Location = New System.Drawing.Point(36, 92)
        Me.ReportGrid.Name = StringTable.LookupString16985()
        Me.ReportGrid.RowHeadersVisible = False
        Me.ReportGrid.Size = New System.Drawing.Size(591, 283)
        Me.ReportGrid.TabIndex = 458
        '
        'TickColumn
        '
        Me.TickColumn.HeaderText = StringTable.LazyString2080()
        Me.TickColumn.Name = StringTable.GetString3865()
        Me.TickColumn.Width = 50
        '
        'ColumnNameColumn
        '
        Me.ColumnNameColumn.HeaderText = StringTable.LookupString16986()
        Me.ColumnNameColumn.Name = StringTable.LookupString16987()
        Me.ColumnNameColumn.Width = 200
        '
        'ColumnWidthColumn
        '
        Me.ColumnWidthColumn.HeaderText = StringTable.LookupString16988()
        Me.ColumnWidthColumn.Name = StringTable.LookupString16989()
        Me.ColumnWidthColumn.Width = 40
        '
        'PrintSequenceColumn
        '
        Me.PrintSequenceColumn.HeaderText = StringTable.LookupString16990()
        Me.PrintSequenceColumn.Name = StringTable.LookupString16991()
        Me.PrintSequenceColumn.Width = 65
        '
        'ColumnHeaderColumn
        '
        Me.ColumnHeaderColumn.HeaderText = StringTable.LookupString16992()
        Me.ColumnHeaderColumn.Name = StringTable.LookupString16993()
        Me.ColumnHeaderColumn.Width = 225
        '
        'ExportCheckBox
        '
        Me.ExportCheckBox.AutoSize = True
        Me.ExportCheckBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportCheckBox.Location = New System.Drawing.Point(635, 437)
        Me.ExportCheckBox.Name = StringTable.LookupString16994()
        Me.ExportCheckBox.Size = New System.Drawing.Size(126, 19)
        Me.ExportCheckBox.TabIndex = 468
        Me.ExportCheckBox.Text = StringTable.LookupString16995()
        Me.ExportCheckBox.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ExportCheckBox.UseVisualStyleBackColor = True
        Me.ExportCheckBox.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.Red
        Me.CloseButton.Location = New System.Drawing.Point(767, 3)
        Me.CloseButton.Name = StringTable.DecodedText3049()
        Me.CloseButton.Size = New System.Drawing.Size(25, 22)
        Me.CloseButton.TabIndex = 456
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = StringTable.CloseButtonText()
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'PageHeaderLabel
        '
        Me.PageHeaderLabel.BackColor = System.Drawing.Color.Salmon
        Me.PageHeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.PageHeaderLabel.Font = New System.Drawing.Font(StringTable.GetCachedString3046(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageHeaderLabel.ForeColor = System.Drawing.Color.White
        Me.PageHeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.PageHeaderLabel.Name = StringTable.PageHeaderLabelName()
        Me.PageHeaderLabel.Size = New System.Drawing.Size(796, 30)
        Me.PageHeaderLabel.TabIndex = 455
        Me.PageHeaderLabel.Text = StringTable.LookupString16996()
        Me.PageHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReportForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PrintPanel)
        Me.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.LookupString16997()
        Me.Text = StringTable.LookupString16997()
        Me.PrintPanel.ResumeLayout(False)
        Me.PrintPanel.PerformLayout()
        Me.ReportPanel.ResumeLayout(False)
        Me.ReportPanel.PerformLayout()
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.TableOptionsPanel.ResumeLayout(False)
        Me.TableOptionsPanel.PerformLayout()
        Me.FormatPanel.ResumeLayout(False)
        Me.FormatPanel.PerformLayout()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PrintPanel As Panel
    Friend WithEvents SequenceCheckBox As CheckBox
    Friend WithEvents OptionsPanel As Panel
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents FileNameTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents FileNameLabel As Label
    Friend WithEvents PrintButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TableOptionsPanel As Panel
    Friend WithEvents TabSizeTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TableSizeLabel As Label
    Friend WithEvents TabSizeLabel As Label
    Friend WithEvents AllSelectCheckBox As CheckBox
    Friend WithEvents FormatLabel As Label
    Friend WithEvents CloseButton As Button
    Friend WithEvents FormatComboBox As ComboBox
    Friend WithEvents PageHeaderLabel As Label
    Friend WithEvents FormatPanel As Panel
    Friend WithEvents Title3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Title2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Title1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TitleLabel As Label
    Friend WithEvents LastPageCheckBox As CheckBox
    Friend WithEvents MiniButton As Button
    Friend WithEvents ReportGrid As DataGridView
    Friend WithEvents ExportCheckBox As CheckBox
    Friend WithEvents WordRadio As RadioButton
    Friend WithEvents ExcelRadio As RadioButton
    Friend WithEvents ReportPanel As Panel
    Friend WithEvents HeaderLabel As Label
    Friend WithEvents HtmlRadio As RadioButton
    Friend WithEvents WordButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TickColumn As DataGridViewCheckBoxColumn
    Friend WithEvents ColumnNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents ColumnWidthColumn As DataGridViewTextBoxColumn
    Friend WithEvents PrintSequenceColumn As DataGridViewTextBoxColumn
    Friend WithEvents ColumnHeaderColumn As DataGridViewTextBoxColumn
End Class
End Namespace
