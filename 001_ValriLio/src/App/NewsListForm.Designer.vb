Imports Localization

Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewsListForm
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewsListForm))
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.OutHeaderLabel = New System.Windows.Forms.Label()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.NewsGrid = New System.Windows.Forms.DataGridView()
        Me.CountTextBox = New myGTOOL.Tools.MyTextbox()
        Me.YearLabel = New System.Windows.Forms.Label()
        Me.YearComboBox = New System.Windows.Forms.ComboBox()
        Me.QuarterMonthLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New myGTOOL.Tools.MyTextbox()
        Me.SearchLabel = New System.Windows.Forms.Label()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.DescUidLabel = New System.Windows.Forms.Label()
        Me.AscUidLabel = New System.Windows.Forms.Label()
        Me.SortDescLabel = New System.Windows.Forms.Label()
        Me.SortAscLabel = New System.Windows.Forms.Label()
        Me.OpenInChromeButton = New myGTOOL.Tools.MyButton()
        Me.SeparatorPanel = New System.Windows.Forms.Panel()
        Me.CollectNewsButton = New myGTOOL.Tools.MyButton()
        Me.SelectAllButton = New myGTOOL.Tools.MyButton()
        Me.FilterButton = New myGTOOL.Tools.MyButton()
        Me.ModuleComboBox = New System.Windows.Forms.ComboBox()
        Me.ModuleLabel = New System.Windows.Forms.Label()
        Me.DateRadioButton = New System.Windows.Forms.RadioButton()
        Me.UidRadioButton = New System.Windows.Forms.RadioButton()
        Me.DeleteAllButton = New myGTOOL.Tools.MyButton()
        CType(Me.NewsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.GhostWhite
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.FontName, 12.0!, System.Drawing.FontStyle.Bold)
        Me.CloseButton.ForeColor = System.Drawing.Color.Maroon
        Me.CloseButton.Location = New System.Drawing.Point(697, 4)
        Me.CloseButton.Name = StringTable.CloseButtonName
        Me.CloseButton.Size = New System.Drawing.Size(29, 25)
        Me.CloseButton.TabIndex = 448
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = StringTable.CloseButtonText
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'OutHeaderLabel
        '
        Me.OutHeaderLabel.BackColor = System.Drawing.Color.GhostWhite
        Me.OutHeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutHeaderLabel.Font = New System.Drawing.Font(StringTable.FontName, 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutHeaderLabel.ForeColor = System.Drawing.Color.Black
        Me.OutHeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.OutHeaderLabel.Name = StringTable.HeaderLabelName
        Me.OutHeaderLabel.Size = New System.Drawing.Size(731, 33)
        Me.OutHeaderLabel.TabIndex = 447
        Me.OutHeaderLabel.Text = StringTable.GetCachedString11437
        Me.OutHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreviewBrowser
        '
        Me.PreviewBrowser.Location = New System.Drawing.Point(406, 0)
        Me.PreviewBrowser.MinimumSize = New System.Drawing.Size(24, 23)
        Me.PreviewBrowser.Name = StringTable.CachedString5356
        Me.PreviewBrowser.Size = New System.Drawing.Size(319, 398)
        Me.PreviewBrowser.TabIndex = 539
        '
        'NewsGrid
        '
        Me.NewsGrid.AllowUserToAddRows = False
        Me.NewsGrid.AllowUserToResizeColumns = False
        Me.NewsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.NewsGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.NewsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.NewsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle8.Font = New System.Drawing.Font(StringTable.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NewsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.NewsGrid.ColumnHeadersHeight = 30
        Me.NewsGrid.EnableHeadersVisualStyles = False
        Me.NewsGrid.Location = New System.Drawing.Point(-1, -1)
        Me.NewsGrid.MultiSelect = False
        Me.NewsGrid.Name = StringTable.GetCachedString11438
        Me.NewsGrid.ReadOnly = True
        Me.NewsGrid.RowHeadersWidth = 10
        Me.NewsGrid.Size = New System.Drawing.Size(405, 400)
        Me.NewsGrid.TabIndex = 540
        '
        'CountTextBox
        '
        Me.CountTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CountTextBox.ActiveFont = New System.Drawing.Font(StringTable.FontName, 9.0!)
        Me.CountTextBox.ActiveForeColor = System.Drawing.Color.DarkBlue
        Me.CountTextBox.AllowHelp = False
        Me.CountTextBox.AllowsNegative = False
        Me.CountTextBox.AllowsSpaces = True
        Me.CountTextBox.AllowType = False
        Me.CountTextBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Upper
        Me.CountTextBox.BackColor = System.Drawing.Color.MintCream
        Me.CountTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CountTextBox.CharCase = False
        Me.CountTextBox.conStr = Nothing
        Me.CountTextBox.DecimalsPlaces = CType(0, Short)
        Me.CountTextBox.EnableHelpButton = False
        Me.CountTextBox.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountTextBox.ForeColor = System.Drawing.Color.Black
        Me.CountTextBox.HasParentCntrl = True
        Me.CountTextBox.HelpFieldName = StringTable.EmptyText
        Me.CountTextBox.HelpImage = Nothing
        Me.CountTextBox.HelpKeyField = StringTable.EmptyText
        Me.CountTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.CountTextBox.InActiveFont = New System.Drawing.Font(StringTable.FontName, 9.0!)
        Me.CountTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.CountTextBox.Location = New System.Drawing.Point(255, 425)
        Me.CountTextBox.MaxValue = 999999999999999.0R
        Me.CountTextBox.MinValue = 0.0R
        Me.CountTextBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.BackColorHints
        Me.CountTextBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.SetByCode
        Me.CountTextBox.Name = StringTable.DecodedText3319
        Me.CountTextBox.OpenHelpUp = False
        Me.CountTextBox.PinCode = False
        Me.CountTextBox.ReadOnly = True
        Me.CountTextBox.Size = New System.Drawing.Size(31, 18)
        Me.CountTextBox.TabIndex = 824
        Me.CountTextBox.TableName = StringTable.EmptyText
        Me.CountTextBox.TabStop = False
        Me.CountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'YearLabel
        '
        Me.YearLabel.AutoSize = True
        Me.YearLabel.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearLabel.Location = New System.Drawing.Point(255, 408)
        Me.YearLabel.Name = StringTable.YearLabelName
        Me.YearLabel.Size = New System.Drawing.Size(30, 12)
        Me.YearLabel.TabIndex = 823
        Me.YearLabel.Text = StringTable.GetString823
        '
        'YearComboBox
        '
        Me.YearComboBox.BackColor = System.Drawing.Color.SeaShell
        Me.YearComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.YearComboBox.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearComboBox.ForeColor = System.Drawing.Color.Maroon
        Me.YearComboBox.FormattingEnabled = True
        Me.YearComboBox.Location = New System.Drawing.Point(329, 403)
        Me.YearComboBox.Name = StringTable.GetCachedString11439
        Me.YearComboBox.Size = New System.Drawing.Size(53, 20)
        Me.YearComboBox.TabIndex = 821
        '
        'QuarterMonthLabel
        '
        Me.QuarterMonthLabel.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuarterMonthLabel.Location = New System.Drawing.Point(289, 406)
        Me.QuarterMonthLabel.Name = StringTable.DecodedText3132
        Me.QuarterMonthLabel.Size = New System.Drawing.Size(41, 14)
        Me.QuarterMonthLabel.TabIndex = 822
        Me.QuarterMonthLabel.Text = StringTable.StringAt6369
        '
        'SearchTextBox
        '
        Me.SearchTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SearchTextBox.ActiveFont = New System.Drawing.Font(StringTable.FontName, 9.0!)
        Me.SearchTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.AllowHelp = False
        Me.SearchTextBox.AllowsNegative = False
        Me.SearchTextBox.AllowsSpaces = True
        Me.SearchTextBox.AllowType = False
        Me.SearchTextBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Upper
        Me.SearchTextBox.BackColor = System.Drawing.Color.AliceBlue
        Me.SearchTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SearchTextBox.CharCase = False
        Me.SearchTextBox.conStr = Nothing
        Me.SearchTextBox.DecimalsPlaces = CType(0, Short)
        Me.SearchTextBox.EnableHelpButton = False
        Me.SearchTextBox.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchTextBox.ForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.HasParentCntrl = True
        Me.SearchTextBox.HelpFieldName = StringTable.EmptyText
        Me.SearchTextBox.HelpImage = Nothing
        Me.SearchTextBox.HelpKeyField = StringTable.EmptyText
        Me.SearchTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.SearchTextBox.InActiveFont = New System.Drawing.Font(StringTable.FontName, 9.0!)
        Me.SearchTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchTextBox.Location = New System.Drawing.Point(7, 425)
        Me.SearchTextBox.MaxValue = 999999999999999.0R
        Me.SearchTextBox.MinValue = 0.0R
        Me.SearchTextBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.BackColorHints
        Me.SearchTextBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.SetByCode
        Me.SearchTextBox.Name = StringTable.GetString830
        Me.SearchTextBox.OpenHelpUp = False
        Me.SearchTextBox.PinCode = False
        Me.SearchTextBox.Size = New System.Drawing.Size(98, 20)
        Me.SearchTextBox.TabIndex = 817
        Me.SearchTextBox.TableName = StringTable.EmptyText
        Me.SearchTextBox.TabStop = False
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSize = True
        Me.SearchLabel.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLabel.Location = New System.Drawing.Point(4, 408)
        Me.SearchLabel.Name = StringTable.DecodedText3096
        Me.SearchLabel.Size = New System.Drawing.Size(42, 14)
        Me.SearchLabel.TabIndex = 818
        Me.SearchLabel.Text = StringTable.GetString832
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.GhostWhite
        Me.FilterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FilterPanel.Controls.Add(Me.DescUidLabel)
        Me.FilterPanel.Controls.Add(Me.AscUidLabel)
        Me.FilterPanel.Controls.Add(Me.SortDescLabel)
        Me.FilterPanel.Controls.Add(Me.SortAscLabel)
        Me.FilterPanel.Controls.Add(Me.OpenInChromeButton)
        Me.FilterPanel.Controls.Add(Me.SeparatorPanel)
        Me.FilterPanel.Controls.Add(Me.CollectNewsButton)
        Me.FilterPanel.Controls.Add(Me.SelectAllButton)
        Me.FilterPanel.Controls.Add(Me.FilterButton)
        Me.FilterPanel.Controls.Add(Me.ModuleComboBox)
        Me.FilterPanel.Controls.Add(Me.ModuleLabel)
        Me.FilterPanel.Controls.Add(Me.CountTextBox)
        Me.FilterPanel.Controls.Add(Me.YearLabel)
        Me.FilterPanel.Controls.Add(Me.YearComboBox)
        Me.FilterPanel.Controls.Add(Me.QuarterMonthLabel)
        Me.FilterPanel.Controls.Add(Me.SearchTextBox)
        Me.FilterPanel.Controls.Add(Me.SearchLabel)
        Me.FilterPanel.Controls.Add(Me.NewsGrid)
        Me.FilterPanel.Controls.Add(Me.PreviewBrowser)
        Me.FilterPanel.Controls.Add(Me.DateRadioButton)
        Me.FilterPanel.Controls.Add(Me.UidRadioButton)
        Me.FilterPanel.Location = New System.Drawing.Point(0, 34)
        Me.FilterPanel.Name = StringTable.FilterPanelName
        Me.FilterPanel.Size = New System.Drawing.Size(730, 451)
        Me.FilterPanel.TabIndex = 825
        '
        'DescUidLabel
        '
        Me.DescUidLabel.BackColor = System.Drawing.Color.White
        Me.DescUidLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DescUidLabel.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescUidLabel.Location = New System.Drawing.Point(210, 429)
        Me.DescUidLabel.Name = StringTable.GetCachedString11440
        Me.DescUidLabel.Size = New System.Drawing.Size(14, 14)
        Me.DescUidLabel.TabIndex = 1238
        Me.DescUidLabel.Text = StringTable.DescendingMark
        Me.DescUidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DescUidLabel.Visible = False
        '
        'AscUidLabel
        '
        Me.AscUidLabel.BackColor = System.Drawing.Color.White
        Me.AscUidLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AscUidLabel.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AscUidLabel.Location = New System.Drawing.Point(192, 429)
        Me.AscUidLabel.Name = StringTable.GetCachedString11441
        Me.AscUidLabel.Size = New System.Drawing.Size(14, 14)
        Me.AscUidLabel.TabIndex = 1236
        Me.AscUidLabel.Text = StringTable.AscendingMark
        Me.AscUidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AscUidLabel.Visible = False
        '
        'SortDescLabel
        '
        Me.SortDescLabel.BackColor = System.Drawing.Color.White
        Me.SortDescLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SortDescLabel.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortDescLabel.Location = New System.Drawing.Point(210, 405)
        Me.SortDescLabel.Name = StringTable.SortDescLabelName
        Me.SortDescLabel.Size = New System.Drawing.Size(12, 14)
        Me.SortDescLabel.TabIndex = 1235
        Me.SortDescLabel.Text = StringTable.DescendingMark
        Me.SortDescLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SortDescLabel.Visible = False
        '
        'SortAscLabel
        '
        Me.SortAscLabel.BackColor = System.Drawing.Color.White
        Me.SortAscLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SortAscLabel.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortAscLabel.Location = New System.Drawing.Point(192, 405)
        Me.SortAscLabel.Name = StringTable.SortAscLabelName
        Me.SortAscLabel.Size = New System.Drawing.Size(12, 14)
        Me.SortAscLabel.TabIndex = 1233
        Me.SortAscLabel.Text = StringTable.AscendingMark
        Me.SortAscLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SortAscLabel.Visible = False
        '
        'OpenInChromeButton
        '
        Me.OpenInChromeButton.BackColor = System.Drawing.Color.White
        Me.OpenInChromeButton.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenInChromeButton.ForeColor = System.Drawing.Color.Black
        Me.OpenInChromeButton.Location = New System.Drawing.Point(631, 411)
        Me.OpenInChromeButton.Name = StringTable.GetCachedString11442
        Me.OpenInChromeButton.Size = New System.Drawing.Size(87, 29)
        Me.OpenInChromeButton.Style = myGTOOL.Tools.MyButton.myStyle.[New]
        Me.OpenInChromeButton.TabIndex = 1216
        Me.OpenInChromeButton.Text = StringTable.GetCachedString11443
        Me.OpenInChromeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.OpenInChromeButton.UseVisualStyleBackColor = False
        '
        'SeparatorPanel
        '
        Me.SeparatorPanel.BackColor = System.Drawing.Color.Black
        Me.SeparatorPanel.Location = New System.Drawing.Point(358, 398)
        Me.SeparatorPanel.Name = StringTable.LazyString2032
        Me.SeparatorPanel.Size = New System.Drawing.Size(402, 1)
        Me.SeparatorPanel.TabIndex = 1215
        '
        'CollectNewsButton
        '
        Me.CollectNewsButton.BackColor = System.Drawing.Color.White
        Me.CollectNewsButton.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CollectNewsButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CollectNewsButton.Location = New System.Drawing.Point(418, 411)
        Me.CollectNewsButton.Name = StringTable.GetCachedString11444
        Me.CollectNewsButton.Size = New System.Drawing.Size(170, 29)
        Me.CollectNewsButton.Style = myGTOOL.Tools.MyButton.myStyle.[New]
        Me.CollectNewsButton.TabIndex = 1214
        Me.CollectNewsButton.Text = StringTable.GetCachedString11445
        Me.CollectNewsButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CollectNewsButton.UseVisualStyleBackColor = False
        '
        'SelectAllButton
        '
        Me.SelectAllButton.BackColor = System.Drawing.Color.White
        Me.SelectAllButton.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAllButton.ForeColor = System.Drawing.Color.Black
        Me.SelectAllButton.Location = New System.Drawing.Point(71, 402)
        Me.SelectAllButton.Name = StringTable.SelectAllButtonName
        Me.SelectAllButton.Size = New System.Drawing.Size(34, 21)
        Me.SelectAllButton.Style = myGTOOL.Tools.MyButton.myStyle.[New]
        Me.SelectAllButton.TabIndex = 1213
        Me.SelectAllButton.Text = StringTable.AllItemsText
        Me.SelectAllButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SelectAllButton.UseVisualStyleBackColor = False
        '
        'FilterButton
        '
        Me.FilterButton.BackColor = System.Drawing.Color.White
        Me.FilterButton.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterButton.ForeColor = System.Drawing.Color.Purple
        Me.FilterButton.Location = New System.Drawing.Point(44, 402)
        Me.FilterButton.Name = StringTable.GetCachedString2787
        Me.FilterButton.Size = New System.Drawing.Size(27, 21)
        Me.FilterButton.Style = myGTOOL.Tools.MyButton.myStyle.[New]
        Me.FilterButton.TabIndex = 1212
        Me.FilterButton.Text = StringTable.GetText3649
        Me.FilterButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.FilterButton.UseVisualStyleBackColor = False
        '
        'ModuleComboBox
        '
        Me.ModuleComboBox.BackColor = System.Drawing.Color.SeaShell
        Me.ModuleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModuleComboBox.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleComboBox.ForeColor = System.Drawing.Color.Maroon
        Me.ModuleComboBox.FormattingEnabled = True
        Me.ModuleComboBox.Location = New System.Drawing.Point(329, 426)
        Me.ModuleComboBox.Name = StringTable.GetCachedString11446
        Me.ModuleComboBox.Size = New System.Drawing.Size(70, 20)
        Me.ModuleComboBox.TabIndex = 825
        '
        'ModuleLabel
        '
        Me.ModuleLabel.Font = New System.Drawing.Font(StringTable.FontName, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModuleLabel.Location = New System.Drawing.Point(289, 429)
        Me.ModuleLabel.Name = StringTable.GetString831
        Me.ModuleLabel.Size = New System.Drawing.Size(41, 14)
        Me.ModuleLabel.TabIndex = 826
        Me.ModuleLabel.Text = StringTable.GetCachedString11447
        '
        'DateRadioButton
        '
        Me.DateRadioButton.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateRadioButton.Location = New System.Drawing.Point(117, 404)
        Me.DateRadioButton.Name = StringTable.GetCachedString11448
        Me.DateRadioButton.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.DateRadioButton.Size = New System.Drawing.Size(111, 17)
        Me.DateRadioButton.TabIndex = 1241
        Me.DateRadioButton.TabStop = True
        Me.DateRadioButton.Text = StringTable.GetCachedString11449
        Me.DateRadioButton.UseVisualStyleBackColor = True
        '
        'UidRadioButton
        '
        Me.UidRadioButton.Font = New System.Drawing.Font(StringTable.FontName, 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UidRadioButton.Location = New System.Drawing.Point(117, 428)
        Me.UidRadioButton.Name = StringTable.GetCachedString11450
        Me.UidRadioButton.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.UidRadioButton.Size = New System.Drawing.Size(111, 17)
        Me.UidRadioButton.TabIndex = 1242
        Me.UidRadioButton.TabStop = True
        Me.UidRadioButton.Text = StringTable.GetCachedString11451
        Me.UidRadioButton.UseVisualStyleBackColor = True
        '
        'DeleteAllButton
        '
        Me.DeleteAllButton.BackColor = System.Drawing.Color.White
        Me.DeleteAllButton.Font = New System.Drawing.Font(StringTable.FontName, 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteAllButton.ForeColor = System.Drawing.Color.Black
        Me.DeleteAllButton.Location = New System.Drawing.Point(4, 6)
        Me.DeleteAllButton.Name = StringTable.DeleteAllButtonName
        Me.DeleteAllButton.Size = New System.Drawing.Size(46, 21)
        Me.DeleteAllButton.Style = myGTOOL.Tools.MyButton.myStyle.[New]
        Me.DeleteAllButton.TabIndex = 1243
        Me.DeleteAllButton.Text = StringTable.GetCachedString11452
        Me.DeleteAllButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.DeleteAllButton.UseVisualStyleBackColor = False
        '
        'NewsListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(731, 486)
        Me.Controls.Add(Me.DeleteAllButton)
        Me.Controls.Add(Me.FilterPanel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OutHeaderLabel)
        Me.Font = New System.Drawing.Font(StringTable.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject(StringTable.GetCachedString11291), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = StringTable.GetCachedString11453
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.GetCachedString11454
        CType(Me.NewsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents OutHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents NewsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CountTextBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents YearLabel As System.Windows.Forms.Label
    Friend WithEvents YearComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents QuarterMonthLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As myGTOOL.Tools.MyTextbox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents FilterPanel As System.Windows.Forms.Panel
    Friend WithEvents ModuleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModuleLabel As System.Windows.Forms.Label
    Friend WithEvents SelectAllButton As myGTOOL.Tools.MyButton
    Friend WithEvents FilterButton As myGTOOL.Tools.MyButton
    Friend WithEvents CollectNewsButton As myGTOOL.Tools.MyButton
    Friend WithEvents SeparatorPanel As System.Windows.Forms.Panel
    Friend WithEvents OpenInChromeButton As myGTOOL.Tools.MyButton
    Friend WithEvents SortDescLabel As System.Windows.Forms.Label
    Friend WithEvents SortAscLabel As System.Windows.Forms.Label
    Friend WithEvents DescUidLabel As System.Windows.Forms.Label
    Friend WithEvents AscUidLabel As System.Windows.Forms.Label
    Friend WithEvents DateRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents UidRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DeleteAllButton As myGTOOL.Tools.MyButton
End Class
End Namespace
