Imports Localization

Namespace App
    Partial Class ReportForm
        Inherits System.Windows.Forms.Form

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportForm))
            Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Me.ExitButton = New System.Windows.Forms.Button()
            Me.FormHeaderLabel = New System.Windows.Forms.Label()
            Me.MainGrid = New System.Windows.Forms.DataGridView()
            Me.MainPanel = New System.Windows.Forms.Panel()
            Me.ActionButton = New System.Windows.Forms.Button()
            Me.GetComboBox02 = New System.Windows.Forms.ComboBox()
            Me.GetButton10 = New System.Windows.Forms.Button()
            Me.GetMyButton03 = New myGTOOL.Tools.MyButton()
            Me.GetMyButton01 = New myGTOOL.Tools.MyButton()
            Me.GetLabel02 = New System.Windows.Forms.Label()
            Me.GetLabel03 = New System.Windows.Forms.Label()
            Me.GetLabel04 = New System.Windows.Forms.Label()
            Me.GetLabel01 = New System.Windows.Forms.Label()
            Me.OptionComboBox = New System.Windows.Forms.ComboBox()
            Me.CaptionLabel1 = New System.Windows.Forms.Label()
            Me.CaptionLabel2 = New System.Windows.Forms.Label()
            Me.CaptionLabel3 = New System.Windows.Forms.Label()
            Me.CaptionLabel4 = New System.Windows.Forms.Label()
            Me.CaptionLabel5 = New System.Windows.Forms.Label()
            Me.CaptionLabel6 = New System.Windows.Forms.Label()
            Me.CaptionLabel7 = New System.Windows.Forms.Label()
            Me.HeaderToggleButton1 = New myGTOOL.Tools.MyButton()
            Me.HeaderToggleButton2 = New myGTOOL.Tools.MyButton()
            Me.HeaderToggleButton3 = New myGTOOL.Tools.MyButton()
            Me.SideActionButton = New System.Windows.Forms.Button()
            Me.ToolbarButton1 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton2 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton3 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton4 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton5 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton6 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton7 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton8 = New myGTOOL.Tools.MyButton()
            Me.ToolbarButton9 = New myGTOOL.Tools.MyButton()
            Me.CaptionLabel8 = New System.Windows.Forms.Label()
            Me.GetLabel07 = New System.Windows.Forms.Label()
            Me.ToolPanel = New System.Windows.Forms.Panel()
            Me.ArrowLabel1 = New System.Windows.Forms.Label()
            Me.ArrowLabel2 = New System.Windows.Forms.Label()
            Me.ArrowLabel3 = New System.Windows.Forms.Label()
            Me.ArrowLabel4 = New System.Windows.Forms.Label()
            Me.ArrowLabel5 = New System.Windows.Forms.Label()
            Me.NotesTextBox = New myGTOOL.Tools.MyTextbox()
            Me.RefreshButton = New myGTOOL.Tools.MyButton()
            Me.FooterLabel = New System.Windows.Forms.Label()
            Me.GetComboBox01 = New System.Windows.Forms.ComboBox()
            Me.GetMyButton04 = New myGTOOL.Tools.MyButton()
            Me.GetRadioButton01 = New System.Windows.Forms.RadioButton()
            Me.GetRadioButton02 = New System.Windows.Forms.RadioButton()
            Me.GetButton05 = New System.Windows.Forms.Button()
            Me.FilterComboBox1 = New System.Windows.Forms.ComboBox()
            Me.FilterComboBox2 = New System.Windows.Forms.ComboBox()
            Me.ToolLabel01 = New System.Windows.Forms.Label()
            Me.GetButton01 = New System.Windows.Forms.Button()
            Me.GetButton02 = New System.Windows.Forms.Button()
            Me.GetButton03 = New System.Windows.Forms.Button()
            Me.ToolButton = New System.Windows.Forms.Button()
            Me.ToolLabel02 = New System.Windows.Forms.Label()
            Me.ToolLabel03 = New System.Windows.Forms.Label()
            Me.ToolLabel04 = New System.Windows.Forms.Label()
            Me.ToolMyButton1 = New myGTOOL.Tools.MyButton()
            Me.ToolMyButton2 = New myGTOOL.Tools.MyButton()
            Me.ToolMyButton3 = New myGTOOL.Tools.MyButton()
            Me.FilterComboBox3 = New System.Windows.Forms.ComboBox()
            Me.FilterComboBox4 = New System.Windows.Forms.ComboBox()
            Me.FilterComboBox5 = New System.Windows.Forms.ComboBox()
            Me.FilterComboBox6 = New System.Windows.Forms.ComboBox()
            Me.ToolTextBox = New myGTOOL.Tools.MyTextbox()
            Me.ToolLabel05 = New System.Windows.Forms.Label()
            Me.ToolLabel06 = New System.Windows.Forms.Label()
            Me.ToolLabel07 = New System.Windows.Forms.Label()
            Me.ToolLabel08 = New System.Windows.Forms.Label()
            Me.GetCheckBox01 = New System.Windows.Forms.CheckBox()
            Me.GetButton04 = New System.Windows.Forms.Button()
            Me.GetMyButton02 = New myGTOOL.Tools.MyButton()
            Me.ToolLabel09 = New System.Windows.Forms.Label()
            Me.ToolLabel10 = New System.Windows.Forms.Label()
            Me.OptionCheckBox1 = New System.Windows.Forms.CheckBox()
            Me.OptionCheckBox2 = New System.Windows.Forms.CheckBox()
            Me.OptionCheckBox3 = New System.Windows.Forms.CheckBox()
            Me.OptionCheckBox4 = New System.Windows.Forms.CheckBox()
            Me.FilterComboBox7 = New System.Windows.Forms.ComboBox()
            Me.ToolLabel11 = New System.Windows.Forms.Label()
            Me.ToolLabel12 = New System.Windows.Forms.Label()
            Me.ToolLabel13 = New System.Windows.Forms.Label()
            Me.ToolLabel14 = New System.Windows.Forms.Label()
            Me.GetLabel06 = New System.Windows.Forms.Label()
            Me.ToolLabel15 = New System.Windows.Forms.Label()
            Me.ToolLabel16 = New System.Windows.Forms.Label()
            Me.ToolLabel17 = New System.Windows.Forms.Label()
            Me.ToolLabel18 = New System.Windows.Forms.Label()
            Me.GetLabel11 = New System.Windows.Forms.Label()
            Me.GetLabel05 = New System.Windows.Forms.Label()
            Me.SettingsPanel = New System.Windows.Forms.Panel()
            Me.GetPanel03 = New System.Windows.Forms.Panel()
            Me.TitleLabel = New System.Windows.Forms.Label()
            Me.ConfirmButton = New System.Windows.Forms.Button()
            Me.SearchTextBox = New myGTOOL.Tools.MyTextbox()
            Me.CloseButton = New System.Windows.Forms.Button()
            Me.ThirdFilterCheckBox = New System.Windows.Forms.CheckBox()
            Me.GetLabel12 = New System.Windows.Forms.Label()
            Me.GetLabel13 = New System.Windows.Forms.Label()
            Me.GetButton11 = New System.Windows.Forms.Button()
            Me.GetButton12 = New System.Windows.Forms.Button()
            Me.GetMyTextbox01 = New myGTOOL.Tools.MyTextbox()
            Me.GetMyTextbox02 = New myGTOOL.Tools.MyTextbox()
            Me.GetButton13 = New System.Windows.Forms.Button()
            Me.GetButton14 = New System.Windows.Forms.Button()
            Me.GetLabel14 = New System.Windows.Forms.Label()
            Me.PrimaryCheckBox = New System.Windows.Forms.CheckBox()
            Me.FirstFilterCheckBox = New System.Windows.Forms.CheckBox()
            Me.SecondFilterCheckBox = New System.Windows.Forms.CheckBox()
            Me.PathTextBox = New System.Windows.Forms.TextBox()
            Me.ImportProgressBar = New System.Windows.Forms.ProgressBar()
            Me.SettingsExitButton = New System.Windows.Forms.Button()
            Me.SettingsTitleLabel = New System.Windows.Forms.Label()
            Me.ExecuteButton = New System.Windows.Forms.Button()
            Me.PathCaptionLabel = New System.Windows.Forms.Label()
            Me.PathBrowseButton = New System.Windows.Forms.Button()
            Me.DetailPanel = New System.Windows.Forms.Panel()
            Me.DetailExitButton = New System.Windows.Forms.Button()
            Me.DetailTitleLabel = New System.Windows.Forms.Label()
            Me.DetailLabel01 = New System.Windows.Forms.Label()
            Me.DetailLabel02 = New System.Windows.Forms.Label()
            Me.DetailLabel03 = New System.Windows.Forms.Label()
            Me.DetailLabel04 = New System.Windows.Forms.Label()
            Me.DetailLabel05 = New System.Windows.Forms.Label()
            Me.DetailLabel06 = New System.Windows.Forms.Label()
            Me.DetailLabel07 = New System.Windows.Forms.Label()
            Me.DetailLabel08 = New System.Windows.Forms.Label()
            Me.DetailLabel09 = New System.Windows.Forms.Label()
            Me.DetailLabel10 = New System.Windows.Forms.Label()
            Me.DetailLabel11 = New System.Windows.Forms.Label()
            Me.DetailLabel12 = New System.Windows.Forms.Label()
            Me.DetailLabel13 = New System.Windows.Forms.Label()
            Me.DetailLabel14 = New System.Windows.Forms.Label()
            Me.DetailLabel15 = New System.Windows.Forms.Label()
            Me.DetailLabel16 = New System.Windows.Forms.Label()
            Me.DetailLabel17 = New System.Windows.Forms.Label()
            Me.DetailLabel18 = New System.Windows.Forms.Label()
            Me.DetailLabel19 = New System.Windows.Forms.Label()
            Me.DetailLabel20 = New System.Windows.Forms.Label()
            Me.DetailLabel21 = New System.Windows.Forms.Label()
            Me.DetailLabel22 = New System.Windows.Forms.Label()
            Me.DetailProgressBar = New System.Windows.Forms.ProgressBar()
            Me.StatusInfoLabel = New System.Windows.Forms.Label()
            Me.GetPanel01 = New System.Windows.Forms.Panel()
            Me.GetRadioButton03 = New System.Windows.Forms.RadioButton()
            Me.GetRadioButton04 = New System.Windows.Forms.RadioButton()
            Me.GetRadioButton05 = New System.Windows.Forms.RadioButton()
            Me.GetRadioButton06 = New System.Windows.Forms.RadioButton()
            Me.GetLabel08 = New System.Windows.Forms.Label()
            Me.GetButton06 = New System.Windows.Forms.Button()
            Me.GetLabel09 = New System.Windows.Forms.Label()
            Me.GetButton07 = New System.Windows.Forms.Button()
            Me.GetPanel02 = New System.Windows.Forms.Panel()
            Me.GetRadioButton07 = New System.Windows.Forms.RadioButton()
            Me.GetRadioButton08 = New System.Windows.Forms.RadioButton()
            Me.GetButton08 = New System.Windows.Forms.Button()
            Me.GetLabel10 = New System.Windows.Forms.Label()
            Me.GetButton09 = New System.Windows.Forms.Button()
            Me.GetMyButton05 = New myGTOOL.Tools.MyButton()
            Me.FilterPanel = New System.Windows.Forms.Panel()
            Me.ResetButton = New myGTOOL.Tools.MyButton()
            Me.ActiveCheckBox = New System.Windows.Forms.CheckBox()
            Me.ExportButton = New myGTOOL.Tools.MyButton()
            Me.PrintButton = New System.Windows.Forms.Button()
            Me.CriteriaTextBox = New myGTOOL.Tools.MyTextbox()
            Me.StatusLabel = New System.Windows.Forms.Label()
            Me.CountLabel = New System.Windows.Forms.Label()
            Me.TotalLabel = New System.Windows.Forms.Label()
            Me.ResultsGrid = New System.Windows.Forms.DataGridView()
            Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
            Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.BackButton = New System.Windows.Forms.Button()
            Me.HeaderLabel = New System.Windows.Forms.Label()
            CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MainPanel.SuspendLayout()
            Me.ToolPanel.SuspendLayout()
            Me.SettingsPanel.SuspendLayout()
            Me.GetPanel03.SuspendLayout()
            Me.DetailPanel.SuspendLayout()
            Me.GetPanel01.SuspendLayout()
            Me.GetPanel02.SuspendLayout()
            Me.FilterPanel.SuspendLayout()
            CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'ExitButton
            '
            Me.ExitButton.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.ExitButton.FlatAppearance.BorderSize = 0
            Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.ExitButton.Font = New System.Drawing.Font(StringTable.a(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExitButton.ForeColor = System.Drawing.Color.Red
            Me.ExitButton.Location = New System.Drawing.Point(767, 2)
            Me.ExitButton.Name = StringTable.aQX()
            Me.ExitButton.Size = New System.Drawing.Size(25, 24)
            Me.ExitButton.TabIndex = 445
            Me.ExitButton.TabStop = False
            Me.ExitButton.Text = StringTable.bl()
            Me.ExitButton.UseVisualStyleBackColor = False
            '
            'FormHeaderLabel
            '
            Me.FormHeaderLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.FormHeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.FormHeaderLabel.Font = New System.Drawing.Font(StringTable.a(), 11.0!, System.Drawing.FontStyle.Bold)
            Me.FormHeaderLabel.ForeColor = System.Drawing.Color.Maroon
            Me.FormHeaderLabel.Location = New System.Drawing.Point(0, 0)
            Me.FormHeaderLabel.Name = StringTable.aQx()
            Me.FormHeaderLabel.Size = New System.Drawing.Size(796, 25)
            Me.FormHeaderLabel.TabIndex = 444
            Me.FormHeaderLabel.Text = StringTable.aQY()
            Me.FormHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'MainGrid
            '
            Me.MainGrid.AllowUserToAddRows = False
            Me.MainGrid.AllowUserToDeleteRows = False
            Me.MainGrid.AllowUserToOrderColumns = True
            Me.MainGrid.BackgroundColor = System.Drawing.Color.White
            Me.MainGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
            Me.MainGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
            Me.MainGrid.ColumnHeadersHeight = 30
            DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle13.Font = New System.Drawing.Font(StringTable.a(), 8.25!)
            DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.MainGrid.DefaultCellStyle = DataGridViewCellStyle13
            Me.MainGrid.EnableHeadersVisualStyles = False
            Me.MainGrid.Location = New System.Drawing.Point(0, 64)
            Me.MainGrid.MultiSelect = False
            Me.MainGrid.Name = StringTable.aQy()
            Me.MainGrid.RowHeadersWidth = 20
            Me.MainGrid.Size = New System.Drawing.Size(796, 349)
            Me.MainGrid.TabIndex = 6
            '
            'MainPanel
            '
            Me.MainPanel.BackColor = System.Drawing.Color.White
            Me.MainPanel.Controls.Add(Me.ActionButton)
            Me.MainPanel.Controls.Add(Me.GetComboBox02)
            Me.MainPanel.Controls.Add(Me.GetButton10)
            Me.MainPanel.Controls.Add(Me.GetMyButton03)
            Me.MainPanel.Controls.Add(Me.GetMyButton01)
            Me.MainPanel.Controls.Add(Me.GetLabel02)
            Me.MainPanel.Controls.Add(Me.GetLabel03)
            Me.MainPanel.Controls.Add(Me.GetLabel04)
            Me.MainPanel.Controls.Add(Me.GetLabel01)
            Me.MainPanel.Controls.Add(Me.OptionComboBox)
            Me.MainPanel.Controls.Add(Me.CaptionLabel1)
            Me.MainPanel.Controls.Add(Me.CaptionLabel2)
            Me.MainPanel.Controls.Add(Me.CaptionLabel3)
            Me.MainPanel.Controls.Add(Me.CaptionLabel4)
            Me.MainPanel.Controls.Add(Me.CaptionLabel5)
            Me.MainPanel.Controls.Add(Me.CaptionLabel6)
            Me.MainPanel.Controls.Add(Me.CaptionLabel7)
            Me.MainPanel.Controls.Add(Me.HeaderToggleButton1)
            Me.MainPanel.Controls.Add(Me.HeaderToggleButton2)
            Me.MainPanel.Controls.Add(Me.HeaderToggleButton3)
            Me.MainPanel.Controls.Add(Me.SideActionButton)
            Me.MainPanel.Controls.Add(Me.ToolbarButton1)
            Me.MainPanel.Controls.Add(Me.ToolbarButton2)
            Me.MainPanel.Controls.Add(Me.ToolbarButton3)
            Me.MainPanel.Controls.Add(Me.ToolbarButton4)
            Me.MainPanel.Controls.Add(Me.ToolbarButton5)
            Me.MainPanel.Controls.Add(Me.ToolbarButton6)
            Me.MainPanel.Controls.Add(Me.ToolbarButton7)
            Me.MainPanel.Controls.Add(Me.ToolbarButton8)
            Me.MainPanel.Controls.Add(Me.ToolbarButton9)
            Me.MainPanel.Controls.Add(Me.CaptionLabel8)
            Me.MainPanel.Controls.Add(Me.GetLabel07)
            Me.MainPanel.Controls.Add(Me.ToolPanel)
            Me.MainPanel.Controls.Add(Me.MainGrid)
            Me.MainPanel.Location = New System.Drawing.Point(0, 27)
            Me.MainPanel.Name = StringTable.aQZ()
            Me.MainPanel.Size = New System.Drawing.Size(796, 486)
            Me.MainPanel.TabIndex = 447
            '
            'ActionButton
            '
            Me.ActionButton.BackColor = System.Drawing.Color.LightYellow
            Me.ActionButton.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ActionButton.Location = New System.Drawing.Point(736, 10)
            Me.ActionButton.Name = StringTable.aQz()
            Me.ActionButton.Size = New System.Drawing.Size(57, 52)
            Me.ActionButton.TabIndex = 778
            Me.ActionButton.TabStop = False
            Me.ActionButton.Text = StringTable.aqA()
            Me.ActionButton.UseVisualStyleBackColor = False
            '
            'GetComboBox02
            '
            Me.GetComboBox02.BackColor = System.Drawing.Color.SeaShell
            Me.GetComboBox02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.GetComboBox02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.GetComboBox02.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetComboBox02.ForeColor = System.Drawing.Color.Maroon
            Me.GetComboBox02.FormattingEnabled = True
            Me.GetComboBox02.Items.AddRange(New Object() {StringTable.CachedString539(), StringTable.GetString871(), StringTable.GetString872(), StringTable.GetString873(), StringTable.GetString874(), StringTable.GetString875(), StringTable.GetString876(), StringTable.GetString877(), StringTable.GetString878(), StringTable.GetString879(), StringTable.GetString880(), StringTable.GetString881(), StringTable.GetString882()})
            Me.GetComboBox02.Location = New System.Drawing.Point(533, 43)
            Me.GetComboBox02.Name = StringTable.aqa()
            Me.GetComboBox02.Size = New System.Drawing.Size(55, 19)
            Me.GetComboBox02.TabIndex = 1230
            '
            'GetButton10
            '
            Me.GetButton10.BackColor = System.Drawing.Color.White
            Me.GetButton10.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton10.Location = New System.Drawing.Point(533, 10)
            Me.GetButton10.Name = StringTable.aqB()
            Me.GetButton10.Size = New System.Drawing.Size(55, 32)
            Me.GetButton10.TabIndex = 1229
            Me.GetButton10.TabStop = False
            Me.GetButton10.Text = StringTable.aqb()
            Me.GetButton10.UseVisualStyleBackColor = False
            '
            'GetMyButton03
            '
            Me.GetMyButton03.BackColor = System.Drawing.Color.White
            Me.GetMyButton03.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetMyButton03.ForeColor = System.Drawing.Color.Black
            Me.GetMyButton03.Location = New System.Drawing.Point(736, 10)
            Me.GetMyButton03.Name = StringTable.aqC()
            Me.GetMyButton03.Size = New System.Drawing.Size(44, 52)
            Me.GetMyButton03.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.GetMyButton03.TabIndex = 1227
            Me.GetMyButton03.Text = StringTable.aqc()
            Me.GetMyButton03.UseCompatibleTextRendering = True
            Me.GetMyButton03.UseVisualStyleBackColor = False
            '
            'GetMyButton01
            '
            Me.GetMyButton01.BackColor = System.Drawing.Color.White
            Me.GetMyButton01.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetMyButton01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetMyButton01.Location = New System.Drawing.Point(736, 10)
            Me.GetMyButton01.Name = StringTable.aqD()
            Me.GetMyButton01.Size = New System.Drawing.Size(50, 52)
            Me.GetMyButton01.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.GetMyButton01.TabIndex = 1225
            Me.GetMyButton01.Text = StringTable.aqd()
            Me.GetMyButton01.UseCompatibleTextRendering = True
            Me.GetMyButton01.UseVisualStyleBackColor = False
            '
            'GetLabel02
            '
            Me.GetLabel02.BackColor = System.Drawing.Color.GhostWhite
            Me.GetLabel02.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetLabel02.Location = New System.Drawing.Point(493, 46)
            Me.GetLabel02.Name = StringTable.aqE()
            Me.GetLabel02.Size = New System.Drawing.Size(33, 13)
            Me.GetLabel02.TabIndex = 1223
            Me.GetLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetLabel03
            '
            Me.GetLabel03.BackColor = System.Drawing.Color.GhostWhite
            Me.GetLabel03.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetLabel03.Location = New System.Drawing.Point(461, 46)
            Me.GetLabel03.Name = StringTable.aqe()
            Me.GetLabel03.Size = New System.Drawing.Size(30, 13)
            Me.GetLabel03.TabIndex = 1222
            Me.GetLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetLabel04
            '
            Me.GetLabel04.BackColor = System.Drawing.Color.GhostWhite
            Me.GetLabel04.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetLabel04.Location = New System.Drawing.Point(429, 46)
            Me.GetLabel04.Name = StringTable.aqF()
            Me.GetLabel04.Size = New System.Drawing.Size(30, 13)
            Me.GetLabel04.TabIndex = 1221
            Me.GetLabel04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetLabel04.Visible = False
            '
            'GetLabel01
            '
            Me.GetLabel01.BackColor = System.Drawing.Color.WhiteSmoke
            Me.GetLabel01.Font = New System.Drawing.Font(StringTable.a(), 6.0!)
            Me.GetLabel01.Location = New System.Drawing.Point(429, 5)
            Me.GetLabel01.Name = StringTable.dj()
            Me.GetLabel01.Size = New System.Drawing.Size(97, 16)
            Me.GetLabel01.TabIndex = 1220
            Me.GetLabel01.Text = StringTable.aqf()
            Me.GetLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'OptionComboBox
            '
            Me.OptionComboBox.BackColor = System.Drawing.Color.WhiteSmoke
            Me.OptionComboBox.DropDownHeight = 200
            Me.OptionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.OptionComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.OptionComboBox.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionComboBox.FormattingEnabled = True
            Me.OptionComboBox.IntegralHeight = False
            Me.OptionComboBox.Items.AddRange(New Object() {StringTable.aqG(), StringTable.aqg(), StringTable.aqH()})
            Me.OptionComboBox.Location = New System.Drawing.Point(3, 43)
            Me.OptionComboBox.Name = StringTable.aqh()
            Me.OptionComboBox.Size = New System.Drawing.Size(66, 20)
            Me.OptionComboBox.TabIndex = 1219
            '
            'CaptionLabel1
            '
            Me.CaptionLabel1.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel1.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel1.Location = New System.Drawing.Point(331, 46)
            Me.CaptionLabel1.Name = StringTable.aqI()
            Me.CaptionLabel1.Size = New System.Drawing.Size(46, 13)
            Me.CaptionLabel1.TabIndex = 1218
            Me.CaptionLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'CaptionLabel2
            '
            Me.CaptionLabel2.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel2.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel2.Location = New System.Drawing.Point(383, 46)
            Me.CaptionLabel2.Name = StringTable.aqi()
            Me.CaptionLabel2.Size = New System.Drawing.Size(40, 13)
            Me.CaptionLabel2.TabIndex = 1217
            Me.CaptionLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'CaptionLabel3
            '
            Me.CaptionLabel3.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel3.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel3.Location = New System.Drawing.Point(286, 46)
            Me.CaptionLabel3.Name = StringTable.aqJ()
            Me.CaptionLabel3.Size = New System.Drawing.Size(38, 13)
            Me.CaptionLabel3.TabIndex = 1216
            Me.CaptionLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'CaptionLabel4
            '
            Me.CaptionLabel4.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel4.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel4.Location = New System.Drawing.Point(243, 46)
            Me.CaptionLabel4.Name = StringTable.aqj()
            Me.CaptionLabel4.Size = New System.Drawing.Size(38, 13)
            Me.CaptionLabel4.TabIndex = 1215
            Me.CaptionLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'CaptionLabel5
            '
            Me.CaptionLabel5.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel5.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel5.Location = New System.Drawing.Point(200, 46)
            Me.CaptionLabel5.Name = StringTable.aqK()
            Me.CaptionLabel5.Size = New System.Drawing.Size(38, 13)
            Me.CaptionLabel5.TabIndex = 1214
            Me.CaptionLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'CaptionLabel6
            '
            Me.CaptionLabel6.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel6.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel6.Location = New System.Drawing.Point(150, 46)
            Me.CaptionLabel6.Name = StringTable.aqk()
            Me.CaptionLabel6.Size = New System.Drawing.Size(45, 13)
            Me.CaptionLabel6.TabIndex = 1213
            Me.CaptionLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'CaptionLabel7
            '
            Me.CaptionLabel7.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel7.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel7.Location = New System.Drawing.Point(107, 46)
            Me.CaptionLabel7.Name = StringTable.aqL()
            Me.CaptionLabel7.Size = New System.Drawing.Size(38, 13)
            Me.CaptionLabel7.TabIndex = 1212
            Me.CaptionLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'HeaderToggleButton1
            '
            Me.HeaderToggleButton1.BackColor = System.Drawing.Color.White
            Me.HeaderToggleButton1.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HeaderToggleButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderToggleButton1.Location = New System.Drawing.Point(461, 24)
            Me.HeaderToggleButton1.Name = StringTable.aql()
            Me.HeaderToggleButton1.Size = New System.Drawing.Size(30, 19)
            Me.HeaderToggleButton1.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.HeaderToggleButton1.TabIndex = 1210
            Me.HeaderToggleButton1.Text = StringTable.aqM()
            Me.HeaderToggleButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.HeaderToggleButton1.UseCompatibleTextRendering = True
            Me.HeaderToggleButton1.UseVisualStyleBackColor = False
            '
            'HeaderToggleButton2
            '
            Me.HeaderToggleButton2.BackColor = System.Drawing.Color.White
            Me.HeaderToggleButton2.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HeaderToggleButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderToggleButton2.Location = New System.Drawing.Point(493, 24)
            Me.HeaderToggleButton2.Name = StringTable.aqm()
            Me.HeaderToggleButton2.Size = New System.Drawing.Size(33, 19)
            Me.HeaderToggleButton2.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.HeaderToggleButton2.TabIndex = 1209
            Me.HeaderToggleButton2.Text = StringTable.aqN()
            Me.HeaderToggleButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.HeaderToggleButton2.UseCompatibleTextRendering = True
            Me.HeaderToggleButton2.UseVisualStyleBackColor = False
            '
            'HeaderToggleButton3
            '
            Me.HeaderToggleButton3.BackColor = System.Drawing.Color.White
            Me.HeaderToggleButton3.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HeaderToggleButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderToggleButton3.Location = New System.Drawing.Point(429, 24)
            Me.HeaderToggleButton3.Name = StringTable.aqn()
            Me.HeaderToggleButton3.Size = New System.Drawing.Size(30, 19)
            Me.HeaderToggleButton3.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.HeaderToggleButton3.TabIndex = 1208
            Me.HeaderToggleButton3.Text = StringTable.aqO()
            Me.HeaderToggleButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.HeaderToggleButton3.UseCompatibleTextRendering = True
            Me.HeaderToggleButton3.UseVisualStyleBackColor = False
            Me.HeaderToggleButton3.Visible = False
            '
            'SideActionButton
            '
            Me.SideActionButton.BackColor = System.Drawing.Color.Ivory
            Me.SideActionButton.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SideActionButton.Location = New System.Drawing.Point(589, 10)
            Me.SideActionButton.Name = StringTable.aqo()
            Me.SideActionButton.Size = New System.Drawing.Size(48, 52)
            Me.SideActionButton.TabIndex = 1207
            Me.SideActionButton.TabStop = False
            Me.SideActionButton.Text = StringTable.aqP()
            Me.SideActionButton.UseCompatibleTextRendering = True
            Me.SideActionButton.UseVisualStyleBackColor = False
            '
            'ToolbarButton1
            '
            Me.ToolbarButton1.BackColor = System.Drawing.Color.White
            Me.ToolbarButton1.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton1.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton1.Location = New System.Drawing.Point(381, 4)
            Me.ToolbarButton1.Name = StringTable.aqp()
            Me.ToolbarButton1.Size = New System.Drawing.Size(44, 38)
            Me.ToolbarButton1.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton1.TabIndex = 24
            Me.ToolbarButton1.Text = StringTable.aqQ()
            Me.ToolbarButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton1.UseVisualStyleBackColor = False
            '
            'ToolbarButton2
            '
            Me.ToolbarButton2.BackColor = System.Drawing.Color.White
            Me.ToolbarButton2.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton2.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton2.Location = New System.Drawing.Point(329, 4)
            Me.ToolbarButton2.Name = StringTable.aqq()
            Me.ToolbarButton2.Size = New System.Drawing.Size(50, 38)
            Me.ToolbarButton2.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton2.TabIndex = 23
            Me.ToolbarButton2.Text = StringTable.aqR()
            Me.ToolbarButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton2.UseVisualStyleBackColor = False
            '
            'ToolbarButton3
            '
            Me.ToolbarButton3.BackColor = System.Drawing.Color.White
            Me.ToolbarButton3.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton3.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton3.Location = New System.Drawing.Point(284, 4)
            Me.ToolbarButton3.Name = StringTable.aqr()
            Me.ToolbarButton3.Size = New System.Drawing.Size(42, 38)
            Me.ToolbarButton3.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton3.TabIndex = 21
            Me.ToolbarButton3.Text = StringTable.aqS()
            Me.ToolbarButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton3.UseVisualStyleBackColor = False
            '
            'ToolbarButton4
            '
            Me.ToolbarButton4.BackColor = System.Drawing.Color.White
            Me.ToolbarButton4.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton4.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton4.Location = New System.Drawing.Point(148, 4)
            Me.ToolbarButton4.Name = StringTable.aqs()
            Me.ToolbarButton4.Size = New System.Drawing.Size(49, 38)
            Me.ToolbarButton4.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton4.TabIndex = 20
            Me.ToolbarButton4.Text = StringTable.aqT()
            Me.ToolbarButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton4.UseVisualStyleBackColor = False
            '
            'ToolbarButton5
            '
            Me.ToolbarButton5.BackColor = System.Drawing.Color.White
            Me.ToolbarButton5.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton5.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton5.Location = New System.Drawing.Point(241, 4)
            Me.ToolbarButton5.Name = StringTable.aqt()
            Me.ToolbarButton5.Size = New System.Drawing.Size(42, 38)
            Me.ToolbarButton5.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton5.TabIndex = 19
            Me.ToolbarButton5.Text = StringTable.aqU()
            Me.ToolbarButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton5.UseVisualStyleBackColor = False
            '
            'ToolbarButton6
            '
            Me.ToolbarButton6.BackColor = System.Drawing.Color.White
            Me.ToolbarButton6.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton6.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton6.Location = New System.Drawing.Point(105, 4)
            Me.ToolbarButton6.Name = StringTable.aqu()
            Me.ToolbarButton6.Size = New System.Drawing.Size(42, 38)
            Me.ToolbarButton6.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton6.TabIndex = 18
            Me.ToolbarButton6.Text = StringTable.aqV()
            Me.ToolbarButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton6.UseVisualStyleBackColor = False
            '
            'ToolbarButton7
            '
            Me.ToolbarButton7.BackColor = System.Drawing.Color.White
            Me.ToolbarButton7.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton7.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton7.Location = New System.Drawing.Point(198, 4)
            Me.ToolbarButton7.Name = StringTable.aqv()
            Me.ToolbarButton7.Size = New System.Drawing.Size(42, 38)
            Me.ToolbarButton7.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton7.TabIndex = 17
            Me.ToolbarButton7.Text = StringTable.aqW()
            Me.ToolbarButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton7.UseVisualStyleBackColor = False
            '
            'ToolbarButton8
            '
            Me.ToolbarButton8.BackColor = System.Drawing.Color.White
            Me.ToolbarButton8.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton8.ForeColor = System.Drawing.Color.Black
            Me.ToolbarButton8.Location = New System.Drawing.Point(70, 4)
            Me.ToolbarButton8.Name = StringTable.aqw()
            Me.ToolbarButton8.Size = New System.Drawing.Size(34, 38)
            Me.ToolbarButton8.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton8.TabIndex = 16
            Me.ToolbarButton8.Text = StringTable.qa()
            Me.ToolbarButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton8.UseVisualStyleBackColor = False
            '
            'ToolbarButton9
            '
            Me.ToolbarButton9.BackColor = System.Drawing.Color.GhostWhite
            Me.ToolbarButton9.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolbarButton9.ForeColor = System.Drawing.Color.Purple
            Me.ToolbarButton9.Location = New System.Drawing.Point(3, 4)
            Me.ToolbarButton9.Name = StringTable.DecodedText3089()
            Me.ToolbarButton9.Size = New System.Drawing.Size(66, 39)
            Me.ToolbarButton9.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolbarButton9.TabIndex = 22
            Me.ToolbarButton9.Text = StringTable.aqX()
            Me.ToolbarButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolbarButton9.UseVisualStyleBackColor = False
            '
            'CaptionLabel8
            '
            Me.CaptionLabel8.BackColor = System.Drawing.Color.WhiteSmoke
            Me.CaptionLabel8.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CaptionLabel8.Location = New System.Drawing.Point(70, 46)
            Me.CaptionLabel8.Name = StringTable.aqx()
            Me.CaptionLabel8.Size = New System.Drawing.Size(34, 13)
            Me.CaptionLabel8.TabIndex = 1211
            Me.CaptionLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetLabel07
            '
            Me.GetLabel07.BackColor = System.Drawing.Color.White
            Me.GetLabel07.Font = New System.Drawing.Font(StringTable.a(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel07.ForeColor = System.Drawing.Color.Navy
            Me.GetLabel07.Location = New System.Drawing.Point(589, 1)
            Me.GetLabel07.Name = StringTable.cM()
            Me.GetLabel07.Size = New System.Drawing.Size(203, 10)
            Me.GetLabel07.TabIndex = 1228
            Me.GetLabel07.Text = StringTable.aqY()
            Me.GetLabel07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetLabel07.Visible = False
            '
            'ToolPanel
            '
            Me.ToolPanel.Controls.Add(Me.ArrowLabel1)
            Me.ToolPanel.Controls.Add(Me.ArrowLabel2)
            Me.ToolPanel.Controls.Add(Me.ArrowLabel3)
            Me.ToolPanel.Controls.Add(Me.ArrowLabel4)
            Me.ToolPanel.Controls.Add(Me.ArrowLabel5)
            Me.ToolPanel.Controls.Add(Me.NotesTextBox)
            Me.ToolPanel.Controls.Add(Me.RefreshButton)
            Me.ToolPanel.Controls.Add(Me.FooterLabel)
            Me.ToolPanel.Controls.Add(Me.GetComboBox01)
            Me.ToolPanel.Controls.Add(Me.GetMyButton04)
            Me.ToolPanel.Controls.Add(Me.GetRadioButton01)
            Me.ToolPanel.Controls.Add(Me.GetRadioButton02)
            Me.ToolPanel.Controls.Add(Me.GetButton05)
            Me.ToolPanel.Controls.Add(Me.FilterComboBox1)
            Me.ToolPanel.Controls.Add(Me.FilterComboBox2)
            Me.ToolPanel.Controls.Add(Me.ToolLabel01)
            Me.ToolPanel.Controls.Add(Me.GetButton01)
            Me.ToolPanel.Controls.Add(Me.GetButton02)
            Me.ToolPanel.Controls.Add(Me.GetButton03)
            Me.ToolPanel.Controls.Add(Me.ToolButton)
            Me.ToolPanel.Controls.Add(Me.ToolLabel02)
            Me.ToolPanel.Controls.Add(Me.ToolLabel03)
            Me.ToolPanel.Controls.Add(Me.ToolLabel04)
            Me.ToolPanel.Controls.Add(Me.ToolMyButton1)
            Me.ToolPanel.Controls.Add(Me.ToolMyButton2)
            Me.ToolPanel.Controls.Add(Me.ToolMyButton3)
            Me.ToolPanel.Controls.Add(Me.FilterComboBox3)
            Me.ToolPanel.Controls.Add(Me.FilterComboBox4)
            Me.ToolPanel.Controls.Add(Me.FilterComboBox5)
            Me.ToolPanel.Controls.Add(Me.FilterComboBox6)
            Me.ToolPanel.Controls.Add(Me.ToolTextBox)
            Me.ToolPanel.Controls.Add(Me.ToolLabel05)
            Me.ToolPanel.Controls.Add(Me.ToolLabel06)
            Me.ToolPanel.Controls.Add(Me.ToolLabel07)
            Me.ToolPanel.Controls.Add(Me.ToolLabel08)
            Me.ToolPanel.Controls.Add(Me.GetCheckBox01)
            Me.ToolPanel.Controls.Add(Me.GetButton04)
            Me.ToolPanel.Controls.Add(Me.GetMyButton02)
            Me.ToolPanel.Controls.Add(Me.ToolLabel09)
            Me.ToolPanel.Controls.Add(Me.ToolLabel10)
            Me.ToolPanel.Controls.Add(Me.OptionCheckBox1)
            Me.ToolPanel.Controls.Add(Me.OptionCheckBox2)
            Me.ToolPanel.Controls.Add(Me.OptionCheckBox3)
            Me.ToolPanel.Controls.Add(Me.OptionCheckBox4)
            Me.ToolPanel.Controls.Add(Me.FilterComboBox7)
            Me.ToolPanel.Controls.Add(Me.ToolLabel11)
            Me.ToolPanel.Controls.Add(Me.ToolLabel12)
            Me.ToolPanel.Controls.Add(Me.ToolLabel13)
            Me.ToolPanel.Controls.Add(Me.ToolLabel14)
            Me.ToolPanel.Controls.Add(Me.GetLabel06)
            Me.ToolPanel.Controls.Add(Me.ToolLabel15)
            Me.ToolPanel.Controls.Add(Me.ToolLabel16)
            Me.ToolPanel.Controls.Add(Me.ToolLabel17)
            Me.ToolPanel.Controls.Add(Me.ToolLabel18)
            Me.ToolPanel.Controls.Add(Me.GetLabel11)
            Me.ToolPanel.Location = New System.Drawing.Point(0, 414)
            Me.ToolPanel.Name = StringTable.aqy()
            Me.ToolPanel.Size = New System.Drawing.Size(796, 73)
            Me.ToolPanel.TabIndex = 1113
            Me.ToolPanel.Visible = False
            '
            'ArrowLabel1
            '
            Me.ArrowLabel1.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ArrowLabel1.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ArrowLabel1.ForeColor = System.Drawing.Color.Purple
            Me.ArrowLabel1.Location = New System.Drawing.Point(163, 14)
            Me.ArrowLabel1.Name = StringTable.aqZ()
            Me.ArrowLabel1.Size = New System.Drawing.Size(73, 13)
            Me.ArrowLabel1.TabIndex = 1109
            Me.ArrowLabel1.Text = StringTable.DecodedText3070()
            Me.ArrowLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ArrowLabel2
            '
            Me.ArrowLabel2.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ArrowLabel2.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ArrowLabel2.ForeColor = System.Drawing.Color.Purple
            Me.ArrowLabel2.Location = New System.Drawing.Point(461, 14)
            Me.ArrowLabel2.Name = StringTable.aqz()
            Me.ArrowLabel2.Size = New System.Drawing.Size(58, 13)
            Me.ArrowLabel2.TabIndex = 1101
            Me.ArrowLabel2.Text = StringTable.DecodedText3070()
            Me.ArrowLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ArrowLabel3
            '
            Me.ArrowLabel3.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ArrowLabel3.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ArrowLabel3.ForeColor = System.Drawing.Color.Purple
            Me.ArrowLabel3.Location = New System.Drawing.Point(386, 14)
            Me.ArrowLabel3.Name = StringTable.aRA()
            Me.ArrowLabel3.Size = New System.Drawing.Size(68, 13)
            Me.ArrowLabel3.TabIndex = 1102
            Me.ArrowLabel3.Text = StringTable.DecodedText3070()
            Me.ArrowLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ArrowLabel4
            '
            Me.ArrowLabel4.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ArrowLabel4.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ArrowLabel4.ForeColor = System.Drawing.Color.Purple
            Me.ArrowLabel4.Location = New System.Drawing.Point(314, 14)
            Me.ArrowLabel4.Name = StringTable.aRa()
            Me.ArrowLabel4.Size = New System.Drawing.Size(68, 13)
            Me.ArrowLabel4.TabIndex = 1104
            Me.ArrowLabel4.Text = StringTable.DecodedText3070()
            Me.ArrowLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ArrowLabel5
            '
            Me.ArrowLabel5.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ArrowLabel5.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ArrowLabel5.ForeColor = System.Drawing.Color.Purple
            Me.ArrowLabel5.Location = New System.Drawing.Point(240, 14)
            Me.ArrowLabel5.Name = StringTable.aRB()
            Me.ArrowLabel5.Size = New System.Drawing.Size(68, 13)
            Me.ArrowLabel5.TabIndex = 1103
            Me.ArrowLabel5.Text = StringTable.DecodedText3070()
            Me.ArrowLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'NotesTextBox
            '
            Me.NotesTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.NotesTextBox.ActiveFont = New System.Drawing.Font(StringTable.a(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NotesTextBox.ActiveForeColor = System.Drawing.Color.Black
            Me.NotesTextBox.AllowHelp = False
            Me.NotesTextBox.AllowsNegative = False
            Me.NotesTextBox.AllowsSpaces = True
            Me.NotesTextBox.AllowType = False
            Me.NotesTextBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
            Me.NotesTextBox.BackColor = System.Drawing.Color.White
            Me.NotesTextBox.CharCase = True
            Me.NotesTextBox.conStr = Nothing
            Me.NotesTextBox.DecimalsPlaces = CType(0, Short)
            Me.NotesTextBox.EnableHelpButton = False
            Me.NotesTextBox.Font = New System.Drawing.Font(StringTable.a(), 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NotesTextBox.ForeColor = System.Drawing.Color.Black
            Me.NotesTextBox.HasParentCntrl = True
            Me.NotesTextBox.HelpFieldName = StringTable.A()
            Me.NotesTextBox.HelpImage = Nothing
            Me.NotesTextBox.HelpKeyField = StringTable.A()
            Me.NotesTextBox.InActiveBackColor = System.Drawing.Color.White
            Me.NotesTextBox.InActiveFont = New System.Drawing.Font(StringTable.a(), 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NotesTextBox.InActiveForeColor = System.Drawing.Color.Black
            Me.NotesTextBox.Location = New System.Drawing.Point(551, 4)
            Me.NotesTextBox.MaxValue = 999999999999999.0R
            Me.NotesTextBox.MinValue = 0.0R
            Me.NotesTextBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.Active
            Me.NotesTextBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.Numeric
            Me.NotesTextBox.Name = StringTable.aRb()
            Me.NotesTextBox.OpenHelpUp = False
            Me.NotesTextBox.PinCode = False
            Me.NotesTextBox.ReadOnly = True
            Me.NotesTextBox.Size = New System.Drawing.Size(43, 16)
            Me.NotesTextBox.TabIndex = 1247
            Me.NotesTextBox.TableName = StringTable.A()
            Me.NotesTextBox.TabStop = False
            '
            'RefreshButton
            '
            Me.RefreshButton.BackColor = System.Drawing.Color.White
            Me.RefreshButton.Font = New System.Drawing.Font(StringTable.a(), 6.0!)
            Me.RefreshButton.ForeColor = System.Drawing.Color.Black
            Me.RefreshButton.Location = New System.Drawing.Point(595, 2)
            Me.RefreshButton.Name = StringTable.CachedString533()
            Me.RefreshButton.Size = New System.Drawing.Size(28, 18)
            Me.RefreshButton.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.RefreshButton.TabIndex = 1249
            Me.RefreshButton.Text = StringTable.CachedString534()
            Me.RefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.RefreshButton.UseCompatibleTextRendering = True
            Me.RefreshButton.UseVisualStyleBackColor = False
            '
            'FooterLabel
            '
            Me.FooterLabel.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FooterLabel.Location = New System.Drawing.Point(524, 3)
            Me.FooterLabel.Name = StringTable.Cu()
            Me.FooterLabel.Size = New System.Drawing.Size(28, 16)
            Me.FooterLabel.TabIndex = 1248
            Me.FooterLabel.Text = StringTable.LazyString2009()
            Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'GetComboBox01
            '
            Me.GetComboBox01.DropDownHeight = 200
            Me.GetComboBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.GetComboBox01.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.GetComboBox01.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetComboBox01.FormattingEnabled = True
            Me.GetComboBox01.IntegralHeight = False
            Me.GetComboBox01.Items.AddRange(New Object() {StringTable.g()})
            Me.GetComboBox01.Location = New System.Drawing.Point(669, 4)
            Me.GetComboBox01.Name = StringTable.aRC()
            Me.GetComboBox01.Size = New System.Drawing.Size(39, 20)
            Me.GetComboBox01.TabIndex = 1245
            '
            'GetMyButton04
            '
            Me.GetMyButton04.BackColor = System.Drawing.Color.White
            Me.GetMyButton04.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetMyButton04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetMyButton04.Location = New System.Drawing.Point(169, 30)
            Me.GetMyButton04.Name = StringTable.aRc()
            Me.GetMyButton04.Size = New System.Drawing.Size(38, 40)
            Me.GetMyButton04.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.GetMyButton04.TabIndex = 1244
            Me.GetMyButton04.Text = StringTable.aRD()
            Me.GetMyButton04.UseCompatibleTextRendering = True
            Me.GetMyButton04.UseVisualStyleBackColor = False
            '
            'GetRadioButton01
            '
            Me.GetRadioButton01.AutoSize = True
            Me.GetRadioButton01.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton01.Location = New System.Drawing.Point(572, 37)
            Me.GetRadioButton01.Name = StringTable.aRd()
            Me.GetRadioButton01.Size = New System.Drawing.Size(47, 16)
            Me.GetRadioButton01.TabIndex = 1226
            Me.GetRadioButton01.TabStop = True
            Me.GetRadioButton01.Text = StringTable.aRE()
            Me.GetRadioButton01.UseVisualStyleBackColor = True
            '
            'GetRadioButton02
            '
            Me.GetRadioButton02.AutoSize = True
            Me.GetRadioButton02.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton02.Location = New System.Drawing.Point(572, 54)
            Me.GetRadioButton02.Name = StringTable.aRe()
            Me.GetRadioButton02.Size = New System.Drawing.Size(39, 16)
            Me.GetRadioButton02.TabIndex = 1227
            Me.GetRadioButton02.TabStop = True
            Me.GetRadioButton02.Text = StringTable.aQW()
            Me.GetRadioButton02.UseVisualStyleBackColor = True
            '
            'GetButton05
            '
            Me.GetButton05.BackColor = System.Drawing.Color.White
            Me.GetButton05.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton05.ForeColor = System.Drawing.Color.Navy
            Me.GetButton05.Location = New System.Drawing.Point(129, 30)
            Me.GetButton05.Name = StringTable.aRF()
            Me.GetButton05.Size = New System.Drawing.Size(39, 40)
            Me.GetButton05.TabIndex = 1226
            Me.GetButton05.TabStop = False
            Me.GetButton05.Text = StringTable.aRf()
            Me.GetButton05.UseCompatibleTextRendering = True
            Me.GetButton05.UseVisualStyleBackColor = False
            '
            'FilterComboBox1
            '
            Me.FilterComboBox1.DropDownHeight = 200
            Me.FilterComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FilterComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.FilterComboBox1.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterComboBox1.FormattingEnabled = True
            Me.FilterComboBox1.IntegralHeight = False
            Me.FilterComboBox1.Location = New System.Drawing.Point(365, 28)
            Me.FilterComboBox1.Name = StringTable.aRG()
            Me.FilterComboBox1.Size = New System.Drawing.Size(62, 20)
            Me.FilterComboBox1.TabIndex = 1214
            '
            'FilterComboBox2
            '
            Me.FilterComboBox2.DropDownHeight = 200
            Me.FilterComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FilterComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.FilterComboBox2.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterComboBox2.FormattingEnabled = True
            Me.FilterComboBox2.IntegralHeight = False
            Me.FilterComboBox2.Location = New System.Drawing.Point(365, 50)
            Me.FilterComboBox2.Name = StringTable.aRg()
            Me.FilterComboBox2.Size = New System.Drawing.Size(62, 20)
            Me.FilterComboBox2.TabIndex = 1222
            '
            'ToolLabel01
            '
            Me.ToolLabel01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.ToolLabel01.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel01.Location = New System.Drawing.Point(5, 30)
            Me.ToolLabel01.Name = StringTable.aRH()
            Me.ToolLabel01.Size = New System.Drawing.Size(31, 14)
            Me.ToolLabel01.TabIndex = 1099
            Me.ToolLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetButton01
            '
            Me.GetButton01.BackColor = System.Drawing.Color.White
            Me.GetButton01.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton01.Location = New System.Drawing.Point(281, 30)
            Me.GetButton01.Name = StringTable.aRh()
            Me.GetButton01.Size = New System.Drawing.Size(50, 19)
            Me.GetButton01.TabIndex = 1240
            Me.GetButton01.TabStop = False
            Me.GetButton01.Text = StringTable.DecodedText3058()
            Me.GetButton01.UseVisualStyleBackColor = False
            '
            'GetButton02
            '
            Me.GetButton02.BackColor = System.Drawing.Color.White
            Me.GetButton02.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton02.Location = New System.Drawing.Point(238, 52)
            Me.GetButton02.Name = StringTable.aRI()
            Me.GetButton02.Size = New System.Drawing.Size(42, 19)
            Me.GetButton02.TabIndex = 1239
            Me.GetButton02.TabStop = False
            Me.GetButton02.Text = StringTable.aRi()
            Me.GetButton02.UseVisualStyleBackColor = False
            '
            'GetButton03
            '
            Me.GetButton03.BackColor = System.Drawing.Color.White
            Me.GetButton03.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton03.Location = New System.Drawing.Point(238, 30)
            Me.GetButton03.Name = StringTable.aRJ()
            Me.GetButton03.Size = New System.Drawing.Size(42, 19)
            Me.GetButton03.TabIndex = 1238
            Me.GetButton03.TabStop = False
            Me.GetButton03.Text = StringTable.aRj()
            Me.GetButton03.UseVisualStyleBackColor = False
            '
            'ToolButton
            '
            Me.ToolButton.BackColor = System.Drawing.Color.White
            Me.ToolButton.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolButton.ForeColor = System.Drawing.Color.Navy
            Me.ToolButton.Location = New System.Drawing.Point(88, 30)
            Me.ToolButton.Name = StringTable.aRK()
            Me.ToolButton.Size = New System.Drawing.Size(40, 40)
            Me.ToolButton.TabIndex = 1220
            Me.ToolButton.TabStop = False
            Me.ToolButton.Text = StringTable.aRk()
            Me.ToolButton.UseCompatibleTextRendering = True
            Me.ToolButton.UseVisualStyleBackColor = False
            '
            'ToolLabel02
            '
            Me.ToolLabel02.BackColor = System.Drawing.Color.White
            Me.ToolLabel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.ToolLabel02.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel02.Location = New System.Drawing.Point(71, 51)
            Me.ToolLabel02.Name = StringTable.aRL()
            Me.ToolLabel02.Size = New System.Drawing.Size(14, 14)
            Me.ToolLabel02.TabIndex = 1232
            Me.ToolLabel02.Text = StringTable.aRl()
            Me.ToolLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ToolLabel03
            '
            Me.ToolLabel03.BackColor = System.Drawing.Color.White
            Me.ToolLabel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.ToolLabel03.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel03.Location = New System.Drawing.Point(71, 33)
            Me.ToolLabel03.Name = StringTable.aRM()
            Me.ToolLabel03.Size = New System.Drawing.Size(14, 14)
            Me.ToolLabel03.TabIndex = 1230
            Me.ToolLabel03.Text = StringTable.aRm()
            Me.ToolLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ToolLabel04
            '
            Me.ToolLabel04.AutoSize = True
            Me.ToolLabel04.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel04.Location = New System.Drawing.Point(37, 31)
            Me.ToolLabel04.Name = StringTable.de()
            Me.ToolLabel04.Size = New System.Drawing.Size(36, 36)
            Me.ToolLabel04.TabIndex = 1231
            Me.ToolLabel04.Text = StringTable.aRN()
            '
            'ToolMyButton1
            '
            Me.ToolMyButton1.BackColor = System.Drawing.Color.White
            Me.ToolMyButton1.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolMyButton1.ForeColor = System.Drawing.Color.Black
            Me.ToolMyButton1.Location = New System.Drawing.Point(131, 4)
            Me.ToolMyButton1.Name = StringTable.aRn()
            Me.ToolMyButton1.Size = New System.Drawing.Size(29, 21)
            Me.ToolMyButton1.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolMyButton1.TabIndex = 1229
            Me.ToolMyButton1.Text = StringTable.g()
            Me.ToolMyButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolMyButton1.UseVisualStyleBackColor = False
            '
            'ToolMyButton2
            '
            Me.ToolMyButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.ToolMyButton2.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolMyButton2.ForeColor = System.Drawing.Color.Black
            Me.ToolMyButton2.Location = New System.Drawing.Point(108, 4)
            Me.ToolMyButton2.Name = StringTable.GetCachedString2787()
            Me.ToolMyButton2.Size = New System.Drawing.Size(23, 21)
            Me.ToolMyButton2.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolMyButton2.TabIndex = 1228
            Me.ToolMyButton2.Text = StringTable.GetText3649()
            Me.ToolMyButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolMyButton2.UseVisualStyleBackColor = False
            '
            'ToolMyButton3
            '
            Me.ToolMyButton3.BackColor = System.Drawing.Color.White
            Me.ToolMyButton3.BackgroundImage = CType(resources.GetObject(StringTable.GetText3613()), System.Drawing.Image)
            Me.ToolMyButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.ToolMyButton3.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolMyButton3.ForeColor = System.Drawing.Color.DarkOrchid
            Me.ToolMyButton3.Location = New System.Drawing.Point(771, 4)
            Me.ToolMyButton3.Name = StringTable.GetText3614()
            Me.ToolMyButton3.Size = New System.Drawing.Size(22, 21)
            Me.ToolMyButton3.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ToolMyButton3.TabIndex = 1206
            Me.ToolMyButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.ToolMyButton3.UseVisualStyleBackColor = False
            '
            'FilterComboBox3
            '
            Me.FilterComboBox3.DropDownHeight = 200
            Me.FilterComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FilterComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.FilterComboBox3.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterComboBox3.FormattingEnabled = True
            Me.FilterComboBox3.IntegralHeight = False
            Me.FilterComboBox3.Items.AddRange(New Object() {StringTable.g(), StringTable.aQW(), StringTable.aRO()})
            Me.FilterComboBox3.Location = New System.Drawing.Point(728, 4)
            Me.FilterComboBox3.Name = StringTable.aRo()
            Me.FilterComboBox3.Size = New System.Drawing.Size(39, 20)
            Me.FilterComboBox3.TabIndex = 1226
            '
            'FilterComboBox4
            '
            Me.FilterComboBox4.DropDownHeight = 200
            Me.FilterComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FilterComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.FilterComboBox4.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterComboBox4.FormattingEnabled = True
            Me.FilterComboBox4.IntegralHeight = False
            Me.FilterComboBox4.Location = New System.Drawing.Point(528, 50)
            Me.FilterComboBox4.Name = StringTable.aRP()
            Me.FilterComboBox4.Size = New System.Drawing.Size(38, 20)
            Me.FilterComboBox4.TabIndex = 1224
            '
            'FilterComboBox5
            '
            Me.FilterComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FilterComboBox5.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterComboBox5.FormattingEnabled = True
            Me.FilterComboBox5.Items.AddRange(New Object() {StringTable.g(), StringTable.aRp(), StringTable.aRQ(), StringTable.aRq(), StringTable.aRR()})
            Me.FilterComboBox5.Location = New System.Drawing.Point(456, 50)
            Me.FilterComboBox5.Name = StringTable.aRr()
            Me.FilterComboBox5.Size = New System.Drawing.Size(36, 20)
            Me.FilterComboBox5.TabIndex = 1220
            '
            'FilterComboBox6
            '
            Me.FilterComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FilterComboBox6.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterComboBox6.FormattingEnabled = True
            Me.FilterComboBox6.Items.AddRange(New Object() {StringTable.g(), StringTable.aRp(), StringTable.aRQ(), StringTable.aRq(), StringTable.aRR()})
            Me.FilterComboBox6.Location = New System.Drawing.Point(528, 28)
            Me.FilterComboBox6.Name = StringTable.aRS()
            Me.FilterComboBox6.Size = New System.Drawing.Size(38, 20)
            Me.FilterComboBox6.TabIndex = 1218
            '
            'ToolTextBox
            '
            Me.ToolTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.ToolTextBox.ActiveFont = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolTextBox.ActiveForeColor = System.Drawing.Color.Black
            Me.ToolTextBox.AllowHelp = False
            Me.ToolTextBox.AllowsNegative = False
            Me.ToolTextBox.AllowsSpaces = True
            Me.ToolTextBox.AllowType = False
            Me.ToolTextBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
            Me.ToolTextBox.CharCase = True
            Me.ToolTextBox.conStr = Nothing
            Me.ToolTextBox.DecimalsPlaces = CType(0, Short)
            Me.ToolTextBox.EnableHelpButton = False
            Me.ToolTextBox.ForeColor = System.Drawing.Color.Black
            Me.ToolTextBox.HasParentCntrl = True
            Me.ToolTextBox.HelpFieldName = StringTable.A()
            Me.ToolTextBox.HelpImage = Nothing
            Me.ToolTextBox.HelpKeyField = StringTable.A()
            Me.ToolTextBox.InActiveBackColor = System.Drawing.Color.White
            Me.ToolTextBox.InActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.ToolTextBox.InActiveForeColor = System.Drawing.Color.Black
            Me.ToolTextBox.Location = New System.Drawing.Point(39, 5)
            Me.ToolTextBox.MaxValue = 999999999999999.0R
            Me.ToolTextBox.MinValue = 0.0R
            Me.ToolTextBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.Active
            Me.ToolTextBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.Numeric
            Me.ToolTextBox.Name = StringTable.aRs()
            Me.ToolTextBox.OpenHelpUp = False
            Me.ToolTextBox.PinCode = False
            Me.ToolTextBox.Size = New System.Drawing.Size(66, 20)
            Me.ToolTextBox.TabIndex = 1097
            Me.ToolTextBox.TableName = StringTable.A()
            Me.ToolTextBox.TabStop = False
            '
            'ToolLabel05
            '
            Me.ToolLabel05.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel05.Location = New System.Drawing.Point(4, 8)
            Me.ToolLabel05.Name = StringTable.CachedString500()
            Me.ToolLabel05.Size = New System.Drawing.Size(36, 14)
            Me.ToolLabel05.TabIndex = 1098
            Me.ToolLabel05.Text = StringTable.GetString832()
            '
            'ToolLabel06
            '
            Me.ToolLabel06.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel06.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel06.Location = New System.Drawing.Point(279, 1)
            Me.ToolLabel06.Name = StringTable.CachedString497()
            Me.ToolLabel06.Size = New System.Drawing.Size(29, 12)
            Me.ToolLabel06.TabIndex = 1108
            Me.ToolLabel06.Text = StringTable.CS()
            Me.ToolLabel06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ToolLabel07
            '
            Me.ToolLabel07.Font = New System.Drawing.Font(StringTable.c(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel07.Location = New System.Drawing.Point(8, 18)
            Me.ToolLabel07.Name = StringTable.dP()
            Me.ToolLabel07.Size = New System.Drawing.Size(26, 15)
            Me.ToolLabel07.TabIndex = 1100
            Me.ToolLabel07.Text = StringTable.GetString823()
            Me.ToolLabel07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ToolLabel08
            '
            Me.ToolLabel08.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel08.Font = New System.Drawing.Font(StringTable.c(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel08.Location = New System.Drawing.Point(705, 3)
            Me.ToolLabel08.Name = StringTable.CachedString400()
            Me.ToolLabel08.Size = New System.Drawing.Size(23, 24)
            Me.ToolLabel08.TabIndex = 1227
            Me.ToolLabel08.Text = StringTable.aRT()
            Me.ToolLabel08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'GetCheckBox01
            '
            Me.GetCheckBox01.AutoSize = True
            Me.GetCheckBox01.CheckAlign = System.Drawing.ContentAlignment.TopCenter
            Me.GetCheckBox01.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetCheckBox01.Location = New System.Drawing.Point(206, 30)
            Me.GetCheckBox01.Name = StringTable.aRt()
            Me.GetCheckBox01.Size = New System.Drawing.Size(35, 42)
            Me.GetCheckBox01.TabIndex = 1237
            Me.GetCheckBox01.Text = StringTable.aRU()
            Me.GetCheckBox01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.GetCheckBox01.UseVisualStyleBackColor = True
            '
            'GetButton04
            '
            Me.GetButton04.BackColor = System.Drawing.Color.White
            Me.GetButton04.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton04.Location = New System.Drawing.Point(281, 52)
            Me.GetButton04.Name = StringTable.aRu()
            Me.GetButton04.Size = New System.Drawing.Size(50, 19)
            Me.GetButton04.TabIndex = 1241
            Me.GetButton04.TabStop = False
            Me.GetButton04.Text = StringTable.aRV()
            Me.GetButton04.UseVisualStyleBackColor = False
            '
            'GetMyButton02
            '
            Me.GetMyButton02.BackColor = System.Drawing.Color.White
            Me.GetMyButton02.FlatAppearance.BorderSize = 0
            Me.GetMyButton02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.GetMyButton02.Font = New System.Drawing.Font(StringTable.a(), 6.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetMyButton02.ForeColor = System.Drawing.Color.DarkRed
            Me.GetMyButton02.Location = New System.Drawing.Point(1, 40)
            Me.GetMyButton02.Name = StringTable.aRv()
            Me.GetMyButton02.Size = New System.Drawing.Size(40, 28)
            Me.GetMyButton02.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.GetMyButton02.TabIndex = 1242
            Me.GetMyButton02.Text = StringTable.aRW()
            Me.GetMyButton02.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.GetMyButton02.UseVisualStyleBackColor = False
            '
            'ToolLabel09
            '
            Me.ToolLabel09.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel09.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel09.Location = New System.Drawing.Point(333, 32)
            Me.ToolLabel09.Name = StringTable.aRw()
            Me.ToolLabel09.Size = New System.Drawing.Size(31, 12)
            Me.ToolLabel09.TabIndex = 1215
            Me.ToolLabel09.Text = StringTable.GetString892()
            Me.ToolLabel09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ToolLabel10
            '
            Me.ToolLabel10.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel10.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel10.Location = New System.Drawing.Point(333, 46)
            Me.ToolLabel10.Name = StringTable.Q()
            Me.ToolLabel10.Size = New System.Drawing.Size(31, 25)
            Me.ToolLabel10.TabIndex = 1223
            Me.ToolLabel10.Text = StringTable.aRX()
            Me.ToolLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'OptionCheckBox1
            '
            Me.OptionCheckBox1.AutoSize = True
            Me.OptionCheckBox1.CheckAlign = System.Drawing.ContentAlignment.TopCenter
            Me.OptionCheckBox1.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox1.Location = New System.Drawing.Point(752, 29)
            Me.OptionCheckBox1.Name = StringTable.aRx()
            Me.OptionCheckBox1.Size = New System.Drawing.Size(42, 30)
            Me.OptionCheckBox1.TabIndex = 1236
            Me.OptionCheckBox1.Text = StringTable.DecodedText3058()
            Me.OptionCheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.OptionCheckBox1.UseVisualStyleBackColor = True
            '
            'OptionCheckBox2
            '
            Me.OptionCheckBox2.AutoSize = True
            Me.OptionCheckBox2.CheckAlign = System.Drawing.ContentAlignment.TopCenter
            Me.OptionCheckBox2.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox2.Location = New System.Drawing.Point(714, 29)
            Me.OptionCheckBox2.Name = StringTable.aRY()
            Me.OptionCheckBox2.Size = New System.Drawing.Size(36, 30)
            Me.OptionCheckBox2.TabIndex = 1235
            Me.OptionCheckBox2.Text = StringTable.aRi()
            Me.OptionCheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.OptionCheckBox2.UseVisualStyleBackColor = True
            '
            'OptionCheckBox3
            '
            Me.OptionCheckBox3.AutoSize = True
            Me.OptionCheckBox3.CheckAlign = System.Drawing.ContentAlignment.TopCenter
            Me.OptionCheckBox3.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox3.Location = New System.Drawing.Point(673, 29)
            Me.OptionCheckBox3.Name = StringTable.aRy()
            Me.OptionCheckBox3.Size = New System.Drawing.Size(38, 30)
            Me.OptionCheckBox3.TabIndex = 1234
            Me.OptionCheckBox3.Text = StringTable.aRj()
            Me.OptionCheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.OptionCheckBox3.UseVisualStyleBackColor = True
            '
            'OptionCheckBox4
            '
            Me.OptionCheckBox4.AutoSize = True
            Me.OptionCheckBox4.CheckAlign = System.Drawing.ContentAlignment.TopCenter
            Me.OptionCheckBox4.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.OptionCheckBox4.Location = New System.Drawing.Point(626, 29)
            Me.OptionCheckBox4.Name = StringTable.aRZ()
            Me.OptionCheckBox4.Size = New System.Drawing.Size(50, 30)
            Me.OptionCheckBox4.TabIndex = 1233
            Me.OptionCheckBox4.Text = StringTable.aRz()
            Me.OptionCheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.OptionCheckBox4.UseVisualStyleBackColor = True
            '
            'FilterComboBox7
            '
            Me.FilterComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FilterComboBox7.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FilterComboBox7.FormattingEnabled = True
            Me.FilterComboBox7.Items.AddRange(New Object() {StringTable.g(), StringTable.aRp(), StringTable.aRQ(), StringTable.aRq(), StringTable.aRR()})
            Me.FilterComboBox7.Location = New System.Drawing.Point(456, 28)
            Me.FilterComboBox7.Name = StringTable.arA()
            Me.FilterComboBox7.Size = New System.Drawing.Size(36, 20)
            Me.FilterComboBox7.TabIndex = 1216
            Me.FilterComboBox7.Visible = False
            '
            'ToolLabel11
            '
            Me.ToolLabel11.BackColor = System.Drawing.Color.White
            Me.ToolLabel11.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel11.Location = New System.Drawing.Point(423, 54)
            Me.ToolLabel11.Name = StringTable.GetString831()
            Me.ToolLabel11.Size = New System.Drawing.Size(34, 12)
            Me.ToolLabel11.TabIndex = 1221
            Me.ToolLabel11.Text = StringTable.GetString4525()
            Me.ToolLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ToolLabel12
            '
            Me.ToolLabel12.BackColor = System.Drawing.Color.White
            Me.ToolLabel12.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel12.Location = New System.Drawing.Point(423, 32)
            Me.ToolLabel12.Name = StringTable.DecodedText3063()
            Me.ToolLabel12.Size = New System.Drawing.Size(34, 12)
            Me.ToolLabel12.TabIndex = 1217
            Me.ToolLabel12.Text = StringTable.GetString4526()
            Me.ToolLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.ToolLabel12.Visible = False
            '
            'ToolLabel13
            '
            Me.ToolLabel13.BackColor = System.Drawing.Color.White
            Me.ToolLabel13.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.ToolLabel13.Location = New System.Drawing.Point(490, 32)
            Me.ToolLabel13.Name = StringTable.GetString4527()
            Me.ToolLabel13.Size = New System.Drawing.Size(38, 12)
            Me.ToolLabel13.TabIndex = 1219
            Me.ToolLabel13.Text = StringTable.GetString4528()
            Me.ToolLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ToolLabel14
            '
            Me.ToolLabel14.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel14.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.ToolLabel14.Location = New System.Drawing.Point(490, 54)
            Me.ToolLabel14.Name = StringTable.CachedString411()
            Me.ToolLabel14.Size = New System.Drawing.Size(38, 12)
            Me.ToolLabel14.TabIndex = 1225
            Me.ToolLabel14.Text = StringTable.GetString4529()
            Me.ToolLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'GetLabel06
            '
            Me.GetLabel06.BackColor = System.Drawing.Color.Transparent
            Me.GetLabel06.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel06.Location = New System.Drawing.Point(570, 23)
            Me.GetLabel06.Name = StringTable.CachedString483()
            Me.GetLabel06.Size = New System.Drawing.Size(36, 12)
            Me.GetLabel06.TabIndex = 1243
            Me.GetLabel06.Text = StringTable.GetString3868()
            Me.GetLabel06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ToolLabel15
            '
            Me.ToolLabel15.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel15.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel15.Location = New System.Drawing.Point(165, 1)
            Me.ToolLabel15.Name = StringTable.dL()
            Me.ToolLabel15.Size = New System.Drawing.Size(71, 12)
            Me.ToolLabel15.TabIndex = 1110
            Me.ToolLabel15.Text = StringTable.GetText3525()
            Me.ToolLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ToolLabel16
            '
            Me.ToolLabel16.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel16.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel16.Location = New System.Drawing.Point(352, 1)
            Me.ToolLabel16.Name = StringTable.dn()
            Me.ToolLabel16.Size = New System.Drawing.Size(30, 12)
            Me.ToolLabel16.TabIndex = 1107
            Me.ToolLabel16.Text = StringTable.CU()
            Me.ToolLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ToolLabel17
            '
            Me.ToolLabel17.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel17.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel17.Location = New System.Drawing.Point(488, 1)
            Me.ToolLabel17.Name = StringTable.dJ()
            Me.ToolLabel17.Size = New System.Drawing.Size(31, 12)
            Me.ToolLabel17.TabIndex = 1105
            Me.ToolLabel17.Text = StringTable.GetStringSlot2476()
            Me.ToolLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'ToolLabel18
            '
            Me.ToolLabel18.BackColor = System.Drawing.Color.Transparent
            Me.ToolLabel18.Font = New System.Drawing.Font(StringTable.c(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ToolLabel18.Location = New System.Drawing.Point(425, 1)
            Me.ToolLabel18.Name = StringTable.dm()
            Me.ToolLabel18.Size = New System.Drawing.Size(29, 12)
            Me.ToolLabel18.TabIndex = 1106
            Me.ToolLabel18.Text = StringTable.CT()
            Me.ToolLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'GetLabel11
            '
            Me.GetLabel11.BackColor = System.Drawing.Color.Transparent
            Me.GetLabel11.Font = New System.Drawing.Font(StringTable.c(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel11.Location = New System.Drawing.Point(647, 3)
            Me.GetLabel11.Name = StringTable.ca()
            Me.GetLabel11.Size = New System.Drawing.Size(23, 18)
            Me.GetLabel11.TabIndex = 1246
            Me.GetLabel11.Text = StringTable.DecodedText3140()
            Me.GetLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'GetLabel05
            '
            Me.GetLabel05.BackColor = System.Drawing.Color.White
            Me.GetLabel05.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel05.Location = New System.Drawing.Point(664, 8)
            Me.GetLabel05.Name = StringTable.GetString4530()
            Me.GetLabel05.Size = New System.Drawing.Size(97, 13)
            Me.GetLabel05.TabIndex = 1224
            Me.GetLabel05.Text = StringTable.GetString4531()
            Me.GetLabel05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'SettingsPanel
            '
            Me.SettingsPanel.BackColor = System.Drawing.Color.White
            Me.SettingsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.SettingsPanel.Controls.Add(Me.GetPanel03)
            Me.SettingsPanel.Controls.Add(Me.PathTextBox)
            Me.SettingsPanel.Controls.Add(Me.ImportProgressBar)
            Me.SettingsPanel.Controls.Add(Me.SettingsExitButton)
            Me.SettingsPanel.Controls.Add(Me.SettingsTitleLabel)
            Me.SettingsPanel.Controls.Add(Me.ExecuteButton)
            Me.SettingsPanel.Controls.Add(Me.PathCaptionLabel)
            Me.SettingsPanel.Controls.Add(Me.PathBrowseButton)
            Me.SettingsPanel.Location = New System.Drawing.Point(135, 125)
            Me.SettingsPanel.Name = StringTable.GetString4532()
            Me.SettingsPanel.Size = New System.Drawing.Size(513, 276)
            Me.SettingsPanel.TabIndex = 1114
            Me.SettingsPanel.Visible = False
            '
            'GetPanel03
            '
            Me.GetPanel03.Controls.Add(Me.TitleLabel)
            Me.GetPanel03.Controls.Add(Me.ConfirmButton)
            Me.GetPanel03.Controls.Add(Me.SearchTextBox)
            Me.GetPanel03.Controls.Add(Me.CloseButton)
            Me.GetPanel03.Controls.Add(Me.ThirdFilterCheckBox)
            Me.GetPanel03.Controls.Add(Me.GetLabel12)
            Me.GetPanel03.Controls.Add(Me.GetLabel13)
            Me.GetPanel03.Controls.Add(Me.GetButton11)
            Me.GetPanel03.Controls.Add(Me.GetButton12)
            Me.GetPanel03.Controls.Add(Me.GetMyTextbox01)
            Me.GetPanel03.Controls.Add(Me.GetMyTextbox02)
            Me.GetPanel03.Controls.Add(Me.GetButton13)
            Me.GetPanel03.Controls.Add(Me.GetButton14)
            Me.GetPanel03.Controls.Add(Me.GetLabel14)
            Me.GetPanel03.Controls.Add(Me.PrimaryCheckBox)
            Me.GetPanel03.Controls.Add(Me.FirstFilterCheckBox)
            Me.GetPanel03.Controls.Add(Me.SecondFilterCheckBox)
            Me.GetPanel03.Location = New System.Drawing.Point(-1, 86)
            Me.GetPanel03.Name = StringTable.GetString4533()
            Me.GetPanel03.Size = New System.Drawing.Size(513, 127)
            Me.GetPanel03.TabIndex = 834
            '
            'TitleLabel
            '
            Me.TitleLabel.BackColor = System.Drawing.Color.Honeydew
            Me.TitleLabel.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TitleLabel.ForeColor = System.Drawing.Color.Blue
            Me.TitleLabel.Location = New System.Drawing.Point(33, 93)
            Me.TitleLabel.Name = StringTable.GetString4534()
            Me.TitleLabel.Size = New System.Drawing.Size(39, 15)
            Me.TitleLabel.TabIndex = 832
            Me.TitleLabel.Text = StringTable.GetString4535()
            Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ConfirmButton
            '
            Me.ConfirmButton.BackColor = System.Drawing.Color.White
            Me.ConfirmButton.Image = CType(resources.GetObject(StringTable.GetString4536()), System.Drawing.Image)
            Me.ConfirmButton.Location = New System.Drawing.Point(424, 89)
            Me.ConfirmButton.Name = StringTable.GetString4537()
            Me.ConfirmButton.Size = New System.Drawing.Size(26, 27)
            Me.ConfirmButton.TabIndex = 831
            Me.ConfirmButton.UseVisualStyleBackColor = False
            '
            'SearchTextBox
            '
            Me.SearchTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.SearchTextBox.ActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.SearchTextBox.ActiveForeColor = System.Drawing.Color.Black
            Me.SearchTextBox.AllowHelp = False
            Me.SearchTextBox.AllowsNegative = False
            Me.SearchTextBox.AllowsSpaces = True
            Me.SearchTextBox.AllowType = False
            Me.SearchTextBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Sentence
            Me.SearchTextBox.CharCase = True
            Me.SearchTextBox.conStr = Nothing
            Me.SearchTextBox.DecimalsPlaces = CType(0, Short)
            Me.SearchTextBox.Enabled = False
            Me.SearchTextBox.EnableHelpButton = False
            Me.SearchTextBox.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SearchTextBox.ForeColor = System.Drawing.Color.Black
            Me.SearchTextBox.HasParentCntrl = True
            Me.SearchTextBox.HelpFieldName = StringTable.A()
            Me.SearchTextBox.HelpImage = Nothing
            Me.SearchTextBox.HelpKeyField = StringTable.A()
            Me.SearchTextBox.InActiveBackColor = System.Drawing.Color.White
            Me.SearchTextBox.InActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.SearchTextBox.InActiveForeColor = System.Drawing.Color.Black
            Me.SearchTextBox.Location = New System.Drawing.Point(155, 92)
            Me.SearchTextBox.MaxValue = 999999999999999.0R
            Me.SearchTextBox.MinValue = 0.0R
            Me.SearchTextBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.Active
            Me.SearchTextBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.Numeric
            Me.SearchTextBox.Name = StringTable.GetString4538()
            Me.SearchTextBox.OpenHelpUp = False
            Me.SearchTextBox.PinCode = False
            Me.SearchTextBox.Size = New System.Drawing.Size(231, 21)
            Me.SearchTextBox.TabIndex = 829
            Me.SearchTextBox.TableName = StringTable.A()
            '
            'CloseButton
            '
            Me.CloseButton.Enabled = False
            Me.CloseButton.Location = New System.Drawing.Point(392, 91)
            Me.CloseButton.Name = StringTable.GetString4539()
            Me.CloseButton.Size = New System.Drawing.Size(27, 23)
            Me.CloseButton.TabIndex = 830
            Me.CloseButton.Text = StringTable.GetString4535()
            Me.CloseButton.UseVisualStyleBackColor = False
            '
            'ThirdFilterCheckBox
            '
            Me.ThirdFilterCheckBox.AutoSize = True
            Me.ThirdFilterCheckBox.BackColor = System.Drawing.Color.White
            Me.ThirdFilterCheckBox.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ThirdFilterCheckBox.Location = New System.Drawing.Point(79, 93)
            Me.ThirdFilterCheckBox.Name = StringTable.GetString4540()
            Me.ThirdFilterCheckBox.Size = New System.Drawing.Size(71, 19)
            Me.ThirdFilterCheckBox.TabIndex = 828
            Me.ThirdFilterCheckBox.Text = StringTable.GetString4541()
            Me.ThirdFilterCheckBox.UseVisualStyleBackColor = False
            '
            'GetLabel12
            '
            Me.GetLabel12.BackColor = System.Drawing.Color.Honeydew
            Me.GetLabel12.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel12.ForeColor = System.Drawing.Color.Blue
            Me.GetLabel12.Location = New System.Drawing.Point(33, 63)
            Me.GetLabel12.Name = StringTable.GetString4542()
            Me.GetLabel12.Size = New System.Drawing.Size(39, 15)
            Me.GetLabel12.TabIndex = 826
            Me.GetLabel12.Text = StringTable.GetString4535()
            Me.GetLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetLabel13
            '
            Me.GetLabel13.BackColor = System.Drawing.Color.Honeydew
            Me.GetLabel13.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel13.ForeColor = System.Drawing.Color.Blue
            Me.GetLabel13.Location = New System.Drawing.Point(33, 37)
            Me.GetLabel13.Name = StringTable.GetString4543()
            Me.GetLabel13.Size = New System.Drawing.Size(39, 15)
            Me.GetLabel13.TabIndex = 827
            Me.GetLabel13.Text = StringTable.GetString4535()
            Me.GetLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetButton11
            '
            Me.GetButton11.BackColor = System.Drawing.Color.White
            Me.GetButton11.Image = CType(resources.GetObject(StringTable.GetString4544()), System.Drawing.Image)
            Me.GetButton11.Location = New System.Drawing.Point(424, 59)
            Me.GetButton11.Name = StringTable.GetString4545()
            Me.GetButton11.Size = New System.Drawing.Size(26, 27)
            Me.GetButton11.TabIndex = 575
            Me.GetButton11.UseVisualStyleBackColor = False
            '
            'GetButton12
            '
            Me.GetButton12.BackColor = System.Drawing.Color.White
            Me.GetButton12.Image = CType(resources.GetObject(StringTable.GetString4546()), System.Drawing.Image)
            Me.GetButton12.Location = New System.Drawing.Point(424, 31)
            Me.GetButton12.Name = StringTable.GetString4547()
            Me.GetButton12.Size = New System.Drawing.Size(26, 27)
            Me.GetButton12.TabIndex = 574
            Me.GetButton12.UseVisualStyleBackColor = False
            '
            'GetMyTextbox01
            '
            Me.GetMyTextbox01.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetMyTextbox01.ActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.GetMyTextbox01.ActiveForeColor = System.Drawing.Color.Black
            Me.GetMyTextbox01.AllowHelp = False
            Me.GetMyTextbox01.AllowsNegative = False
            Me.GetMyTextbox01.AllowsSpaces = True
            Me.GetMyTextbox01.AllowType = False
            Me.GetMyTextbox01.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Sentence
            Me.GetMyTextbox01.CharCase = True
            Me.GetMyTextbox01.conStr = Nothing
            Me.GetMyTextbox01.DecimalsPlaces = CType(0, Short)
            Me.GetMyTextbox01.Enabled = False
            Me.GetMyTextbox01.EnableHelpButton = False
            Me.GetMyTextbox01.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetMyTextbox01.ForeColor = System.Drawing.Color.Black
            Me.GetMyTextbox01.HasParentCntrl = True
            Me.GetMyTextbox01.HelpFieldName = StringTable.A()
            Me.GetMyTextbox01.HelpImage = Nothing
            Me.GetMyTextbox01.HelpKeyField = StringTable.A()
            Me.GetMyTextbox01.InActiveBackColor = System.Drawing.Color.White
            Me.GetMyTextbox01.InActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.GetMyTextbox01.InActiveForeColor = System.Drawing.Color.Black
            Me.GetMyTextbox01.Location = New System.Drawing.Point(155, 62)
            Me.GetMyTextbox01.MaxValue = 999999999999999.0R
            Me.GetMyTextbox01.MinValue = 0.0R
            Me.GetMyTextbox01.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.Active
            Me.GetMyTextbox01.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.Numeric
            Me.GetMyTextbox01.Name = StringTable.GetString4548()
            Me.GetMyTextbox01.OpenHelpUp = False
            Me.GetMyTextbox01.PinCode = False
            Me.GetMyTextbox01.Size = New System.Drawing.Size(231, 21)
            Me.GetMyTextbox01.TabIndex = 6
            Me.GetMyTextbox01.TableName = StringTable.A()
            '
            'GetMyTextbox02
            '
            Me.GetMyTextbox02.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.GetMyTextbox02.ActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.GetMyTextbox02.ActiveForeColor = System.Drawing.Color.Black
            Me.GetMyTextbox02.AllowHelp = False
            Me.GetMyTextbox02.AllowsNegative = False
            Me.GetMyTextbox02.AllowsSpaces = True
            Me.GetMyTextbox02.AllowType = False
            Me.GetMyTextbox02.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Sentence
            Me.GetMyTextbox02.CharCase = True
            Me.GetMyTextbox02.conStr = Nothing
            Me.GetMyTextbox02.DecimalsPlaces = CType(0, Short)
            Me.GetMyTextbox02.Enabled = False
            Me.GetMyTextbox02.EnableHelpButton = False
            Me.GetMyTextbox02.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetMyTextbox02.ForeColor = System.Drawing.Color.Black
            Me.GetMyTextbox02.HasParentCntrl = True
            Me.GetMyTextbox02.HelpFieldName = StringTable.A()
            Me.GetMyTextbox02.HelpImage = Nothing
            Me.GetMyTextbox02.HelpKeyField = StringTable.A()
            Me.GetMyTextbox02.InActiveBackColor = System.Drawing.Color.White
            Me.GetMyTextbox02.InActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.GetMyTextbox02.InActiveForeColor = System.Drawing.Color.Black
            Me.GetMyTextbox02.Location = New System.Drawing.Point(155, 34)
            Me.GetMyTextbox02.MaxValue = 999999999999999.0R
            Me.GetMyTextbox02.MinValue = 0.0R
            Me.GetMyTextbox02.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.Active
            Me.GetMyTextbox02.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.Numeric
            Me.GetMyTextbox02.Name = StringTable.GetString4549()
            Me.GetMyTextbox02.OpenHelpUp = False
            Me.GetMyTextbox02.PinCode = False
            Me.GetMyTextbox02.Size = New System.Drawing.Size(231, 21)
            Me.GetMyTextbox02.TabIndex = 3
            Me.GetMyTextbox02.TableName = StringTable.A()
            '
            'GetButton13
            '
            Me.GetButton13.Enabled = False
            Me.GetButton13.Location = New System.Drawing.Point(392, 61)
            Me.GetButton13.Name = StringTable.GetString4550()
            Me.GetButton13.Size = New System.Drawing.Size(27, 23)
            Me.GetButton13.TabIndex = 7
            Me.GetButton13.Text = StringTable.GetString4535()
            Me.GetButton13.UseVisualStyleBackColor = False
            '
            'GetButton14
            '
            Me.GetButton14.Enabled = False
            Me.GetButton14.Location = New System.Drawing.Point(392, 33)
            Me.GetButton14.Name = StringTable.GetString4551()
            Me.GetButton14.Size = New System.Drawing.Size(27, 23)
            Me.GetButton14.TabIndex = 4
            Me.GetButton14.Text = StringTable.GetString4535()
            Me.GetButton14.UseVisualStyleBackColor = False
            '
            'GetLabel14
            '
            Me.GetLabel14.AutoSize = True
            Me.GetLabel14.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel14.Location = New System.Drawing.Point(7, 13)
            Me.GetLabel14.Name = StringTable.Cw()
            Me.GetLabel14.Size = New System.Drawing.Size(43, 15)
            Me.GetLabel14.TabIndex = 573
            Me.GetLabel14.Text = StringTable.GetString4552()
            '
            'PrimaryCheckBox
            '
            Me.PrimaryCheckBox.AutoSize = True
            Me.PrimaryCheckBox.BackColor = System.Drawing.Color.White
            Me.PrimaryCheckBox.Checked = True
            Me.PrimaryCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
            Me.PrimaryCheckBox.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PrimaryCheckBox.Location = New System.Drawing.Point(79, 10)
            Me.PrimaryCheckBox.Name = StringTable.GetString4553()
            Me.PrimaryCheckBox.Size = New System.Drawing.Size(39, 19)
            Me.PrimaryCheckBox.TabIndex = 1
            Me.PrimaryCheckBox.Text = StringTable.g()
            Me.PrimaryCheckBox.UseVisualStyleBackColor = False
            '
            'FirstFilterCheckBox
            '
            Me.FirstFilterCheckBox.AutoSize = True
            Me.FirstFilterCheckBox.BackColor = System.Drawing.Color.White
            Me.FirstFilterCheckBox.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FirstFilterCheckBox.Location = New System.Drawing.Point(79, 63)
            Me.FirstFilterCheckBox.Name = StringTable.GetString4554()
            Me.FirstFilterCheckBox.Size = New System.Drawing.Size(71, 19)
            Me.FirstFilterCheckBox.TabIndex = 5
            Me.FirstFilterCheckBox.Text = StringTable.GetString4555()
            Me.FirstFilterCheckBox.UseVisualStyleBackColor = False
            '
            'SecondFilterCheckBox
            '
            Me.SecondFilterCheckBox.AutoSize = True
            Me.SecondFilterCheckBox.BackColor = System.Drawing.Color.White
            Me.SecondFilterCheckBox.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SecondFilterCheckBox.Location = New System.Drawing.Point(79, 35)
            Me.SecondFilterCheckBox.Name = StringTable.GetString4556()
            Me.SecondFilterCheckBox.Size = New System.Drawing.Size(49, 19)
            Me.SecondFilterCheckBox.TabIndex = 2
            Me.SecondFilterCheckBox.Text = StringTable.qa()
            Me.SecondFilterCheckBox.UseVisualStyleBackColor = False
            '
            'PathTextBox
            '
            Me.PathTextBox.Enabled = False
            Me.PathTextBox.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PathTextBox.Location = New System.Drawing.Point(25, 56)
            Me.PathTextBox.Name = StringTable.GetString4557()
            Me.PathTextBox.Size = New System.Drawing.Size(428, 21)
            Me.PathTextBox.TabIndex = 166
            '
            'ImportProgressBar
            '
            Me.ImportProgressBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.ImportProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.ImportProgressBar.Location = New System.Drawing.Point(0, 257)
            Me.ImportProgressBar.Name = StringTable.GetString4558()
            Me.ImportProgressBar.Size = New System.Drawing.Size(511, 17)
            Me.ImportProgressBar.Step = 1
            Me.ImportProgressBar.TabIndex = 165
            Me.ImportProgressBar.Visible = False
            '
            'SettingsExitButton
            '
            Me.SettingsExitButton.BackColor = System.Drawing.Color.WhiteSmoke
            Me.SettingsExitButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.SettingsExitButton.FlatAppearance.BorderSize = 0
            Me.SettingsExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.SettingsExitButton.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SettingsExitButton.ForeColor = System.Drawing.Color.Black
            Me.SettingsExitButton.Location = New System.Drawing.Point(463, 2)
            Me.SettingsExitButton.Name = StringTable.GetString4559()
            Me.SettingsExitButton.Size = New System.Drawing.Size(43, 23)
            Me.SettingsExitButton.TabIndex = 164
            Me.SettingsExitButton.TabStop = False
            Me.SettingsExitButton.Text = StringTable.y()
            Me.SettingsExitButton.UseVisualStyleBackColor = False
            '
            'SettingsTitleLabel
            '
            Me.SettingsTitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.SettingsTitleLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.SettingsTitleLabel.Font = New System.Drawing.Font(StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SettingsTitleLabel.ForeColor = System.Drawing.Color.Black
            Me.SettingsTitleLabel.Location = New System.Drawing.Point(0, 0)
            Me.SettingsTitleLabel.Name = StringTable.GetString4560()
            Me.SettingsTitleLabel.Size = New System.Drawing.Size(511, 30)
            Me.SettingsTitleLabel.TabIndex = 163
            Me.SettingsTitleLabel.Text = StringTable.GetString4561()
            Me.SettingsTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'ExecuteButton
            '
            Me.ExecuteButton.BackColor = System.Drawing.Color.MintCream
            Me.ExecuteButton.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExecuteButton.Location = New System.Drawing.Point(424, 218)
            Me.ExecuteButton.Name = StringTable.GetString4562()
            Me.ExecuteButton.Size = New System.Drawing.Size(59, 31)
            Me.ExecuteButton.TabIndex = 137
            Me.ExecuteButton.TabStop = False
            Me.ExecuteButton.Text = StringTable.DecodedText3105()
            Me.ExecuteButton.UseVisualStyleBackColor = False
            '
            'PathCaptionLabel
            '
            Me.PathCaptionLabel.AutoSize = True
            Me.PathCaptionLabel.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PathCaptionLabel.Location = New System.Drawing.Point(22, 39)
            Me.PathCaptionLabel.Name = StringTable.GetString4563()
            Me.PathCaptionLabel.Size = New System.Drawing.Size(73, 14)
            Me.PathCaptionLabel.TabIndex = 134
            Me.PathCaptionLabel.Text = StringTable.GetString4564()
            '
            'PathBrowseButton
            '
            Me.PathBrowseButton.BackColor = System.Drawing.Color.White
            Me.PathBrowseButton.Font = New System.Drawing.Font(StringTable.a(), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PathBrowseButton.Location = New System.Drawing.Point(457, 56)
            Me.PathBrowseButton.Name = StringTable.GetCachedString2778()
            Me.PathBrowseButton.Size = New System.Drawing.Size(24, 21)
            Me.PathBrowseButton.TabIndex = 133
            Me.PathBrowseButton.TabStop = False
            Me.PathBrowseButton.Text = StringTable.GetString4535()
            Me.PathBrowseButton.UseVisualStyleBackColor = False
            '
            'DetailPanel
            '
            Me.DetailPanel.BackColor = System.Drawing.Color.Lavender
            Me.DetailPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.DetailPanel.Controls.Add(Me.DetailExitButton)
            Me.DetailPanel.Controls.Add(Me.DetailTitleLabel)
            Me.DetailPanel.Controls.Add(Me.DetailLabel01)
            Me.DetailPanel.Controls.Add(Me.DetailLabel02)
            Me.DetailPanel.Controls.Add(Me.DetailLabel03)
            Me.DetailPanel.Controls.Add(Me.DetailLabel04)
            Me.DetailPanel.Controls.Add(Me.DetailLabel05)
            Me.DetailPanel.Controls.Add(Me.DetailLabel06)
            Me.DetailPanel.Controls.Add(Me.DetailLabel07)
            Me.DetailPanel.Controls.Add(Me.DetailLabel08)
            Me.DetailPanel.Controls.Add(Me.DetailLabel09)
            Me.DetailPanel.Controls.Add(Me.DetailLabel10)
            Me.DetailPanel.Controls.Add(Me.DetailLabel11)
            Me.DetailPanel.Controls.Add(Me.DetailLabel12)
            Me.DetailPanel.Controls.Add(Me.DetailLabel13)
            Me.DetailPanel.Controls.Add(Me.DetailLabel14)
            Me.DetailPanel.Controls.Add(Me.DetailLabel15)
            Me.DetailPanel.Controls.Add(Me.DetailLabel16)
            Me.DetailPanel.Controls.Add(Me.DetailLabel17)
            Me.DetailPanel.Controls.Add(Me.DetailLabel18)
            Me.DetailPanel.Controls.Add(Me.DetailLabel19)
            Me.DetailPanel.Controls.Add(Me.DetailLabel20)
            Me.DetailPanel.Controls.Add(Me.DetailLabel21)
            Me.DetailPanel.Controls.Add(Me.DetailLabel22)
            Me.DetailPanel.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailPanel.Location = New System.Drawing.Point(0, 406)
            Me.DetailPanel.Name = StringTable.GetString4565()
            Me.DetailPanel.Size = New System.Drawing.Size(796, 107)
            Me.DetailPanel.TabIndex = 1191
            Me.DetailPanel.Visible = False
            '
            'DetailExitButton
            '
            Me.DetailExitButton.BackColor = System.Drawing.Color.White
            Me.DetailExitButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.DetailExitButton.FlatAppearance.BorderSize = 0
            Me.DetailExitButton.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailExitButton.ForeColor = System.Drawing.Color.Maroon
            Me.DetailExitButton.Location = New System.Drawing.Point(745, 3)
            Me.DetailExitButton.Name = StringTable.GetString4566()
            Me.DetailExitButton.Size = New System.Drawing.Size(40, 22)
            Me.DetailExitButton.TabIndex = 1167
            Me.DetailExitButton.TabStop = False
            Me.DetailExitButton.Text = StringTable.y()
            Me.DetailExitButton.UseVisualStyleBackColor = False
            '
            'DetailTitleLabel
            '
            Me.DetailTitleLabel.BackColor = System.Drawing.Color.Lavender
            Me.DetailTitleLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.DetailTitleLabel.Font = New System.Drawing.Font(StringTable.a(), 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailTitleLabel.ForeColor = System.Drawing.Color.Black
            Me.DetailTitleLabel.Location = New System.Drawing.Point(0, 0)
            Me.DetailTitleLabel.Name = StringTable.GetString4567()
            Me.DetailTitleLabel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
            Me.DetailTitleLabel.Size = New System.Drawing.Size(794, 24)
            Me.DetailTitleLabel.TabIndex = 1166
            Me.DetailTitleLabel.Text = StringTable.GetString4568()
            Me.DetailTitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'DetailLabel01
            '
            Me.DetailLabel01.BackColor = System.Drawing.Color.White
            Me.DetailLabel01.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel01.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel01.Location = New System.Drawing.Point(15, 80)
            Me.DetailLabel01.Name = StringTable.GetString4569()
            Me.DetailLabel01.Size = New System.Drawing.Size(103, 17)
            Me.DetailLabel01.TabIndex = 1121
            Me.DetailLabel01.Text = StringTable.DecodedText3070()
            Me.DetailLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel02
            '
            Me.DetailLabel02.AutoSize = True
            Me.DetailLabel02.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel02.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel02.Location = New System.Drawing.Point(22, 65)
            Me.DetailLabel02.Name = StringTable.df()
            Me.DetailLabel02.Size = New System.Drawing.Size(96, 14)
            Me.DetailLabel02.TabIndex = 1122
            Me.DetailLabel02.Text = StringTable.GetString4570()
            Me.DetailLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel03
            '
            Me.DetailLabel03.BackColor = System.Drawing.Color.White
            Me.DetailLabel03.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel03.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel03.Location = New System.Drawing.Point(665, 44)
            Me.DetailLabel03.Name = StringTable.GetString4571()
            Me.DetailLabel03.Size = New System.Drawing.Size(120, 17)
            Me.DetailLabel03.TabIndex = 1119
            Me.DetailLabel03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DetailLabel04
            '
            Me.DetailLabel04.AutoSize = True
            Me.DetailLabel04.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel04.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel04.Location = New System.Drawing.Point(665, 29)
            Me.DetailLabel04.Name = StringTable.CachedString507()
            Me.DetailLabel04.Size = New System.Drawing.Size(28, 14)
            Me.DetailLabel04.TabIndex = 1120
            Me.DetailLabel04.Text = StringTable.GetStringSlot2644()
            Me.DetailLabel04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel05
            '
            Me.DetailLabel05.BackColor = System.Drawing.Color.White
            Me.DetailLabel05.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel05.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel05.Location = New System.Drawing.Point(554, 44)
            Me.DetailLabel05.Name = StringTable.GetString4572()
            Me.DetailLabel05.Size = New System.Drawing.Size(100, 17)
            Me.DetailLabel05.TabIndex = 1117
            Me.DetailLabel05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DetailLabel06
            '
            Me.DetailLabel06.AutoSize = True
            Me.DetailLabel06.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel06.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel06.Location = New System.Drawing.Point(554, 29)
            Me.DetailLabel06.Name = StringTable.CachedString399()
            Me.DetailLabel06.Size = New System.Drawing.Size(37, 14)
            Me.DetailLabel06.TabIndex = 1118
            Me.DetailLabel06.Text = StringTable.Dl()
            Me.DetailLabel06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel07
            '
            Me.DetailLabel07.BackColor = System.Drawing.Color.White
            Me.DetailLabel07.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel07.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel07.Location = New System.Drawing.Point(15, 44)
            Me.DetailLabel07.Name = StringTable.GetString4573()
            Me.DetailLabel07.Size = New System.Drawing.Size(103, 17)
            Me.DetailLabel07.TabIndex = 1115
            Me.DetailLabel07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DetailLabel08
            '
            Me.DetailLabel08.AutoSize = True
            Me.DetailLabel08.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel08.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel08.Location = New System.Drawing.Point(220, 29)
            Me.DetailLabel08.Name = StringTable.N()
            Me.DetailLabel08.Size = New System.Drawing.Size(62, 14)
            Me.DetailLabel08.TabIndex = 1113
            Me.DetailLabel08.Text = StringTable.aPW()
            Me.DetailLabel08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel09
            '
            Me.DetailLabel09.BackColor = System.Drawing.Color.White
            Me.DetailLabel09.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel09.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel09.Location = New System.Drawing.Point(217, 44)
            Me.DetailLabel09.Name = StringTable.GetString4574()
            Me.DetailLabel09.Size = New System.Drawing.Size(331, 17)
            Me.DetailLabel09.TabIndex = 1112
            Me.DetailLabel09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DetailLabel10
            '
            Me.DetailLabel10.AutoSize = True
            Me.DetailLabel10.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel10.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel10.Location = New System.Drawing.Point(15, 29)
            Me.DetailLabel10.Name = StringTable.j()
            Me.DetailLabel10.Size = New System.Drawing.Size(60, 14)
            Me.DetailLabel10.TabIndex = 1116
            Me.DetailLabel10.Text = StringTable.GetStringSlot2563()
            Me.DetailLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel11
            '
            Me.DetailLabel11.BackColor = System.Drawing.Color.White
            Me.DetailLabel11.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel11.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel11.Location = New System.Drawing.Point(130, 44)
            Me.DetailLabel11.Name = StringTable.GetString4575()
            Me.DetailLabel11.Size = New System.Drawing.Size(81, 17)
            Me.DetailLabel11.TabIndex = 1111
            Me.DetailLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DetailLabel12
            '
            Me.DetailLabel12.AutoSize = True
            Me.DetailLabel12.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel12.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel12.Location = New System.Drawing.Point(130, 29)
            Me.DetailLabel12.Name = StringTable.D()
            Me.DetailLabel12.Size = New System.Drawing.Size(66, 14)
            Me.DetailLabel12.TabIndex = 1114
            Me.DetailLabel12.Text = StringTable.GetString3874()
            Me.DetailLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel13
            '
            Me.DetailLabel13.BackColor = System.Drawing.Color.White
            Me.DetailLabel13.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel13.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel13.Location = New System.Drawing.Point(130, 80)
            Me.DetailLabel13.Name = StringTable.GetString4576()
            Me.DetailLabel13.Size = New System.Drawing.Size(81, 17)
            Me.DetailLabel13.TabIndex = 1109
            Me.DetailLabel13.Text = StringTable.DecodedText3070()
            Me.DetailLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel14
            '
            Me.DetailLabel14.AutoSize = True
            Me.DetailLabel14.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel14.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel14.Location = New System.Drawing.Point(614, 65)
            Me.DetailLabel14.Name = StringTable.CachedString606()
            Me.DetailLabel14.Size = New System.Drawing.Size(34, 14)
            Me.DetailLabel14.TabIndex = 1105
            Me.DetailLabel14.Text = StringTable.GetStringSlot2476()
            Me.DetailLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel15
            '
            Me.DetailLabel15.BackColor = System.Drawing.Color.White
            Me.DetailLabel15.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel15.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel15.Location = New System.Drawing.Point(568, 80)
            Me.DetailLabel15.Name = StringTable.GetString4577()
            Me.DetailLabel15.Size = New System.Drawing.Size(80, 17)
            Me.DetailLabel15.TabIndex = 1101
            Me.DetailLabel15.Text = StringTable.DecodedText3070()
            Me.DetailLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel16
            '
            Me.DetailLabel16.AutoSize = True
            Me.DetailLabel16.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel16.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel16.Location = New System.Drawing.Point(513, 65)
            Me.DetailLabel16.Name = StringTable.R()
            Me.DetailLabel16.Size = New System.Drawing.Size(35, 14)
            Me.DetailLabel16.TabIndex = 1106
            Me.DetailLabel16.Text = StringTable.CT()
            Me.DetailLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel17
            '
            Me.DetailLabel17.BackColor = System.Drawing.Color.White
            Me.DetailLabel17.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel17.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel17.Location = New System.Drawing.Point(467, 80)
            Me.DetailLabel17.Name = StringTable.GetString4578()
            Me.DetailLabel17.Size = New System.Drawing.Size(81, 17)
            Me.DetailLabel17.TabIndex = 1102
            Me.DetailLabel17.Text = StringTable.DecodedText3070()
            Me.DetailLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel18
            '
            Me.DetailLabel18.AutoSize = True
            Me.DetailLabel18.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel18.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel18.Location = New System.Drawing.Point(413, 65)
            Me.DetailLabel18.Name = StringTable.f()
            Me.DetailLabel18.Size = New System.Drawing.Size(35, 14)
            Me.DetailLabel18.TabIndex = 1107
            Me.DetailLabel18.Text = StringTable.CU()
            Me.DetailLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel19
            '
            Me.DetailLabel19.BackColor = System.Drawing.Color.White
            Me.DetailLabel19.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel19.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel19.Location = New System.Drawing.Point(367, 80)
            Me.DetailLabel19.Name = StringTable.GetString4579()
            Me.DetailLabel19.Size = New System.Drawing.Size(81, 17)
            Me.DetailLabel19.TabIndex = 1104
            Me.DetailLabel19.Text = StringTable.DecodedText3070()
            Me.DetailLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel20
            '
            Me.DetailLabel20.AutoSize = True
            Me.DetailLabel20.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel20.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel20.Location = New System.Drawing.Point(139, 65)
            Me.DetailLabel20.Name = StringTable.CachedString523()
            Me.DetailLabel20.Size = New System.Drawing.Size(74, 14)
            Me.DetailLabel20.TabIndex = 1110
            Me.DetailLabel20.Text = StringTable.GetText3525()
            Me.DetailLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel21
            '
            Me.DetailLabel21.BackColor = System.Drawing.Color.White
            Me.DetailLabel21.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel21.ForeColor = System.Drawing.Color.Purple
            Me.DetailLabel21.Location = New System.Drawing.Point(263, 80)
            Me.DetailLabel21.Name = StringTable.GetString4580()
            Me.DetailLabel21.Size = New System.Drawing.Size(81, 17)
            Me.DetailLabel21.TabIndex = 1103
            Me.DetailLabel21.Text = StringTable.DecodedText3070()
            Me.DetailLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailLabel22
            '
            Me.DetailLabel22.AutoSize = True
            Me.DetailLabel22.BackColor = System.Drawing.Color.Transparent
            Me.DetailLabel22.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DetailLabel22.Location = New System.Drawing.Point(314, 65)
            Me.DetailLabel22.Name = StringTable.CachedString401()
            Me.DetailLabel22.Size = New System.Drawing.Size(30, 14)
            Me.DetailLabel22.TabIndex = 1108
            Me.DetailLabel22.Text = StringTable.CS()
            Me.DetailLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'DetailProgressBar
            '
            Me.DetailProgressBar.Location = New System.Drawing.Point(3, 4)
            Me.DetailProgressBar.Name = StringTable.GetString4581()
            Me.DetailProgressBar.Size = New System.Drawing.Size(477, 19)
            Me.DetailProgressBar.TabIndex = 1207
            Me.DetailProgressBar.Visible = False
            '
            'StatusInfoLabel
            '
            Me.StatusInfoLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.StatusInfoLabel.Font = New System.Drawing.Font(StringTable.a(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StatusInfoLabel.Location = New System.Drawing.Point(135, 8)
            Me.StatusInfoLabel.Name = StringTable.GetString4582()
            Me.StatusInfoLabel.Size = New System.Drawing.Size(207, 11)
            Me.StatusInfoLabel.TabIndex = 1219
            Me.StatusInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.StatusInfoLabel.Visible = False
            '
            'GetPanel01
            '
            Me.GetPanel01.BackColor = System.Drawing.Color.White
            Me.GetPanel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.GetPanel01.Controls.Add(Me.GetRadioButton03)
            Me.GetPanel01.Controls.Add(Me.GetRadioButton04)
            Me.GetPanel01.Controls.Add(Me.GetRadioButton05)
            Me.GetPanel01.Controls.Add(Me.GetRadioButton06)
            Me.GetPanel01.Controls.Add(Me.GetLabel08)
            Me.GetPanel01.Controls.Add(Me.GetButton06)
            Me.GetPanel01.Controls.Add(Me.GetLabel09)
            Me.GetPanel01.Controls.Add(Me.GetButton07)
            Me.GetPanel01.Location = New System.Drawing.Point(100, 165)
            Me.GetPanel01.Name = StringTable.GetString4583()
            Me.GetPanel01.Size = New System.Drawing.Size(152, 197)
            Me.GetPanel01.TabIndex = 1226
            Me.GetPanel01.Visible = False
            '
            'GetRadioButton03
            '
            Me.GetRadioButton03.AutoSize = True
            Me.GetRadioButton03.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton03.Location = New System.Drawing.Point(14, 63)
            Me.GetRadioButton03.Name = StringTable.GetString4584()
            Me.GetRadioButton03.Size = New System.Drawing.Size(61, 19)
            Me.GetRadioButton03.TabIndex = 1
            Me.GetRadioButton03.TabStop = True
            Me.GetRadioButton03.Text = StringTable.aRj()
            Me.GetRadioButton03.UseVisualStyleBackColor = True
            '
            'GetRadioButton04
            '
            Me.GetRadioButton04.AutoSize = True
            Me.GetRadioButton04.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton04.Location = New System.Drawing.Point(14, 88)
            Me.GetRadioButton04.Name = StringTable.GetString4585()
            Me.GetRadioButton04.Size = New System.Drawing.Size(60, 19)
            Me.GetRadioButton04.TabIndex = 2
            Me.GetRadioButton04.TabStop = True
            Me.GetRadioButton04.Text = StringTable.aRi()
            Me.GetRadioButton04.UseVisualStyleBackColor = True
            '
            'GetRadioButton05
            '
            Me.GetRadioButton05.AutoSize = True
            Me.GetRadioButton05.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton05.Location = New System.Drawing.Point(14, 113)
            Me.GetRadioButton05.Name = StringTable.GetString4586()
            Me.GetRadioButton05.Size = New System.Drawing.Size(71, 19)
            Me.GetRadioButton05.TabIndex = 3
            Me.GetRadioButton05.TabStop = True
            Me.GetRadioButton05.Text = StringTable.DecodedText3058()
            Me.GetRadioButton05.UseVisualStyleBackColor = True
            '
            'GetRadioButton06
            '
            Me.GetRadioButton06.AutoSize = True
            Me.GetRadioButton06.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton06.Location = New System.Drawing.Point(14, 138)
            Me.GetRadioButton06.Name = StringTable.GetString4587()
            Me.GetRadioButton06.Size = New System.Drawing.Size(76, 19)
            Me.GetRadioButton06.TabIndex = 4
            Me.GetRadioButton06.TabStop = True
            Me.GetRadioButton06.Text = StringTable.aRz()
            Me.GetRadioButton06.UseVisualStyleBackColor = True
            '
            'GetLabel08
            '
            Me.GetLabel08.AutoSize = True
            Me.GetLabel08.BackColor = System.Drawing.Color.Transparent
            Me.GetLabel08.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel08.Location = New System.Drawing.Point(13, 44)
            Me.GetLabel08.Name = StringTable.cL()
            Me.GetLabel08.Size = New System.Drawing.Size(38, 14)
            Me.GetLabel08.TabIndex = 1209
            Me.GetLabel08.Text = StringTable.GetString3868()
            Me.GetLabel08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetButton06
            '
            Me.GetButton06.BackColor = System.Drawing.Color.White
            Me.GetButton06.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetButton06.FlatAppearance.BorderSize = 0
            Me.GetButton06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.GetButton06.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton06.ForeColor = System.Drawing.Color.Black
            Me.GetButton06.Location = New System.Drawing.Point(9, 168)
            Me.GetButton06.Name = StringTable.GetString4588()
            Me.GetButton06.Size = New System.Drawing.Size(34, 19)
            Me.GetButton06.TabIndex = 6
            Me.GetButton06.TabStop = False
            Me.GetButton06.Text = StringTable.y()
            Me.GetButton06.UseVisualStyleBackColor = False
            '
            'GetLabel09
            '
            Me.GetLabel09.BackColor = System.Drawing.Color.WhiteSmoke
            Me.GetLabel09.Dock = System.Windows.Forms.DockStyle.Top
            Me.GetLabel09.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel09.ForeColor = System.Drawing.Color.Black
            Me.GetLabel09.Location = New System.Drawing.Point(0, 0)
            Me.GetLabel09.Name = StringTable.cK()
            Me.GetLabel09.Size = New System.Drawing.Size(150, 41)
            Me.GetLabel09.TabIndex = 163
            Me.GetLabel09.Text = StringTable.GetString4589()
            Me.GetLabel09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetButton07
            '
            Me.GetButton07.BackColor = System.Drawing.Color.Honeydew
            Me.GetButton07.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton07.Location = New System.Drawing.Point(80, 165)
            Me.GetButton07.Name = StringTable.GetString4590()
            Me.GetButton07.Size = New System.Drawing.Size(57, 22)
            Me.GetButton07.TabIndex = 5
            Me.GetButton07.TabStop = False
            Me.GetButton07.Text = StringTable.CachedString451()
            Me.GetButton07.UseVisualStyleBackColor = False
            '
            'GetPanel02
            '
            Me.GetPanel02.BackColor = System.Drawing.Color.White
            Me.GetPanel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.GetPanel02.Controls.Add(Me.GetRadioButton07)
            Me.GetPanel02.Controls.Add(Me.GetRadioButton08)
            Me.GetPanel02.Controls.Add(Me.GetButton08)
            Me.GetPanel02.Controls.Add(Me.GetLabel10)
            Me.GetPanel02.Controls.Add(Me.GetButton09)
            Me.GetPanel02.Location = New System.Drawing.Point(4, 316)
            Me.GetPanel02.Name = StringTable.GetString4591()
            Me.GetPanel02.Size = New System.Drawing.Size(203, 152)
            Me.GetPanel02.TabIndex = 1225
            Me.GetPanel02.Visible = False
            '
            'GetRadioButton07
            '
            Me.GetRadioButton07.AutoSize = True
            Me.GetRadioButton07.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton07.ForeColor = System.Drawing.Color.Navy
            Me.GetRadioButton07.Location = New System.Drawing.Point(18, 72)
            Me.GetRadioButton07.Name = StringTable.GetString4592()
            Me.GetRadioButton07.Size = New System.Drawing.Size(135, 19)
            Me.GetRadioButton07.TabIndex = 1220
            Me.GetRadioButton07.Text = StringTable.GetString4593()
            Me.GetRadioButton07.UseVisualStyleBackColor = True
            '
            'GetRadioButton08
            '
            Me.GetRadioButton08.AutoSize = True
            Me.GetRadioButton08.Checked = True
            Me.GetRadioButton08.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetRadioButton08.ForeColor = System.Drawing.Color.Navy
            Me.GetRadioButton08.Location = New System.Drawing.Point(18, 41)
            Me.GetRadioButton08.Name = StringTable.GetString4594()
            Me.GetRadioButton08.Size = New System.Drawing.Size(117, 19)
            Me.GetRadioButton08.TabIndex = 1219
            Me.GetRadioButton08.TabStop = True
            Me.GetRadioButton08.Text = StringTable.GetString4595()
            Me.GetRadioButton08.UseVisualStyleBackColor = True
            '
            'GetButton08
            '
            Me.GetButton08.BackColor = System.Drawing.Color.White
            Me.GetButton08.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GetButton08.FlatAppearance.BorderSize = 0
            Me.GetButton08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.GetButton08.Font = New System.Drawing.Font(StringTable.a(), 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton08.ForeColor = System.Drawing.Color.DarkRed
            Me.GetButton08.Location = New System.Drawing.Point(18, 117)
            Me.GetButton08.Name = StringTable.GetString4596()
            Me.GetButton08.Size = New System.Drawing.Size(43, 21)
            Me.GetButton08.TabIndex = 164
            Me.GetButton08.TabStop = False
            Me.GetButton08.Text = StringTable.y()
            Me.GetButton08.UseVisualStyleBackColor = False
            '
            'GetLabel10
            '
            Me.GetLabel10.BackColor = System.Drawing.Color.WhiteSmoke
            Me.GetLabel10.Dock = System.Windows.Forms.DockStyle.Top
            Me.GetLabel10.Font = New System.Drawing.Font(StringTable.a(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetLabel10.ForeColor = System.Drawing.Color.Black
            Me.GetLabel10.Location = New System.Drawing.Point(0, 0)
            Me.GetLabel10.Name = StringTable.cJ()
            Me.GetLabel10.Size = New System.Drawing.Size(201, 30)
            Me.GetLabel10.TabIndex = 163
            Me.GetLabel10.Text = StringTable.GetString4597()
            Me.GetLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'GetButton09
            '
            Me.GetButton09.BackColor = System.Drawing.Color.Honeydew
            Me.GetButton09.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetButton09.Location = New System.Drawing.Point(121, 107)
            Me.GetButton09.Name = StringTable.GetString4598()
            Me.GetButton09.Size = New System.Drawing.Size(59, 31)
            Me.GetButton09.TabIndex = 137
            Me.GetButton09.TabStop = False
            Me.GetButton09.Text = StringTable.GetString3809()
            Me.GetButton09.UseVisualStyleBackColor = False
            '
            'GetMyButton05
            '
            Me.GetMyButton05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.GetMyButton05.BackgroundImage = CType(resources.GetObject(StringTable.GetString4599()), System.Drawing.Image)
            Me.GetMyButton05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.GetMyButton05.FlatAppearance.BorderSize = 0
            Me.GetMyButton05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.GetMyButton05.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GetMyButton05.Location = New System.Drawing.Point(637, 3)
            Me.GetMyButton05.Name = StringTable.GetString4600()
            Me.GetMyButton05.Size = New System.Drawing.Size(19, 20)
            Me.GetMyButton05.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.GetMyButton05.TabIndex = 1227
            Me.GetMyButton05.UseVisualStyleBackColor = False
            '
            'FilterPanel
            '
            Me.FilterPanel.BackColor = System.Drawing.Color.White
            Me.FilterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.FilterPanel.Controls.Add(Me.ResetButton)
            Me.FilterPanel.Controls.Add(Me.ActiveCheckBox)
            Me.FilterPanel.Controls.Add(Me.ExportButton)
            Me.FilterPanel.Controls.Add(Me.PrintButton)
            Me.FilterPanel.Controls.Add(Me.CriteriaTextBox)
            Me.FilterPanel.Controls.Add(Me.StatusLabel)
            Me.FilterPanel.Controls.Add(Me.CountLabel)
            Me.FilterPanel.Controls.Add(Me.TotalLabel)
            Me.FilterPanel.Controls.Add(Me.ResultsGrid)
            Me.FilterPanel.Location = New System.Drawing.Point(432, 27)
            Me.FilterPanel.Name = StringTable.GetText3495()
            Me.FilterPanel.Size = New System.Drawing.Size(364, 485)
            Me.FilterPanel.TabIndex = 1228
            Me.FilterPanel.Visible = False
            '
            'ResetButton
            '
            Me.ResetButton.BackColor = System.Drawing.Color.Snow
            Me.ResetButton.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ResetButton.Location = New System.Drawing.Point(3, 455)
            Me.ResetButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
            Me.ResetButton.Name = StringTable.GetString4601()
            Me.ResetButton.Size = New System.Drawing.Size(68, 23)
            Me.ResetButton.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ResetButton.TabIndex = 1222
            Me.ResetButton.TabStop = False
            Me.ResetButton.Text = StringTable.GetString4602()
            Me.ResetButton.UseVisualStyleBackColor = False
            '
            'ActiveCheckBox
            '
            Me.ActiveCheckBox.AutoSize = True
            Me.ActiveCheckBox.CheckAlign = System.Drawing.ContentAlignment.TopCenter
            Me.ActiveCheckBox.Location = New System.Drawing.Point(241, 453)
            Me.ActiveCheckBox.Name = StringTable.GetString4603()
            Me.ActiveCheckBox.Size = New System.Drawing.Size(44, 32)
            Me.ActiveCheckBox.TabIndex = 1221
            Me.ActiveCheckBox.Text = StringTable.GetString4604()
            Me.ActiveCheckBox.UseVisualStyleBackColor = True
            '
            'ExportButton
            '
            Me.ExportButton.BackColor = System.Drawing.Color.AliceBlue
            Me.ExportButton.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExportButton.Location = New System.Drawing.Point(300, 454)
            Me.ExportButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
            Me.ExportButton.Name = StringTable.GetText3496()
            Me.ExportButton.Size = New System.Drawing.Size(57, 24)
            Me.ExportButton.Style = myGTOOL.Tools.MyButton.myStyle.FlatBlack
            Me.ExportButton.TabIndex = 779
            Me.ExportButton.TabStop = False
            Me.ExportButton.Text = StringTable.GetString4605()
            Me.ExportButton.UseVisualStyleBackColor = False
            '
            'PrintButton
            '
            Me.PrintButton.BackColor = System.Drawing.Color.WhiteSmoke
            Me.PrintButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.PrintButton.FlatAppearance.BorderSize = 0
            Me.PrintButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.PrintButton.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PrintButton.ForeColor = System.Drawing.Color.Black
            Me.PrintButton.Location = New System.Drawing.Point(316, 1)
            Me.PrintButton.Name = StringTable.GetText3504()
            Me.PrintButton.Size = New System.Drawing.Size(39, 23)
            Me.PrintButton.TabIndex = 774
            Me.PrintButton.TabStop = False
            Me.PrintButton.Text = StringTable.y()
            Me.PrintButton.UseVisualStyleBackColor = False
            '
            'CriteriaTextBox
            '
            Me.CriteriaTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.CriteriaTextBox.ActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.CriteriaTextBox.ActiveForeColor = System.Drawing.Color.Black
            Me.CriteriaTextBox.AllowHelp = False
            Me.CriteriaTextBox.AllowsNegative = False
            Me.CriteriaTextBox.AllowsSpaces = True
            Me.CriteriaTextBox.AllowType = False
            Me.CriteriaTextBox.AlphaCase = myGTOOL.Tools.MyTextbox.AlphabetCase.Lower
            Me.CriteriaTextBox.CharCase = True
            Me.CriteriaTextBox.conStr = Nothing
            Me.CriteriaTextBox.DecimalsPlaces = CType(0, Short)
            Me.CriteriaTextBox.EnableHelpButton = False
            Me.CriteriaTextBox.ForeColor = System.Drawing.Color.Black
            Me.CriteriaTextBox.HasParentCntrl = True
            Me.CriteriaTextBox.HelpFieldName = StringTable.A()
            Me.CriteriaTextBox.HelpImage = Nothing
            Me.CriteriaTextBox.HelpKeyField = StringTable.A()
            Me.CriteriaTextBox.InActiveBackColor = System.Drawing.Color.White
            Me.CriteriaTextBox.InActiveFont = New System.Drawing.Font(StringTable.a(), 9.0!)
            Me.CriteriaTextBox.InActiveForeColor = System.Drawing.Color.Black
            Me.CriteriaTextBox.Location = New System.Drawing.Point(117, 457)
            Me.CriteriaTextBox.MaxValue = 999999999999999.0R
            Me.CriteriaTextBox.MinValue = 0.0R
            Me.CriteriaTextBox.myFlag = myGTOOL.Tools.MyTextbox.myFlag1.Active
            Me.CriteriaTextBox.myPhone = myGTOOL.Tools.MyTextbox.myPhone1.Numeric
            Me.CriteriaTextBox.Name = StringTable.GetText3505()
            Me.CriteriaTextBox.OpenHelpUp = False
            Me.CriteriaTextBox.PinCode = False
            Me.CriteriaTextBox.Size = New System.Drawing.Size(85, 20)
            Me.CriteriaTextBox.TabIndex = 4
            Me.CriteriaTextBox.TableName = StringTable.A()
            Me.CriteriaTextBox.TabStop = False
            '
            'StatusLabel
            '
            Me.StatusLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.StatusLabel.Enabled = False
            Me.StatusLabel.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StatusLabel.Location = New System.Drawing.Point(207, 457)
            Me.StatusLabel.Name = StringTable.GetText3506()
            Me.StatusLabel.Size = New System.Drawing.Size(35, 20)
            Me.StatusLabel.TabIndex = 772
            Me.StatusLabel.Text = StringTable.W()
            Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'CountLabel
            '
            Me.CountLabel.AutoSize = True
            Me.CountLabel.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CountLabel.Location = New System.Drawing.Point(74, 460)
            Me.CountLabel.Name = StringTable.Cv()
            Me.CountLabel.Size = New System.Drawing.Size(42, 14)
            Me.CountLabel.TabIndex = 772
            Me.CountLabel.Text = StringTable.GetString832()
            '
            'TotalLabel
            '
            Me.TotalLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.TotalLabel.Dock = System.Windows.Forms.DockStyle.Top
            Me.TotalLabel.Font = New System.Drawing.Font(StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TotalLabel.ForeColor = System.Drawing.Color.Black
            Me.TotalLabel.Location = New System.Drawing.Point(0, 0)
            Me.TotalLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.TotalLabel.Name = StringTable.B()
            Me.TotalLabel.Size = New System.Drawing.Size(362, 26)
            Me.TotalLabel.TabIndex = 463
            Me.TotalLabel.Text = StringTable.GetString4606()
            Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.TotalLabel.UseMnemonic = False
            '
            'ResultsGrid
            '
            Me.ResultsGrid.AllowUserToAddRows = False
            Me.ResultsGrid.AllowUserToDeleteRows = False
            Me.ResultsGrid.AllowUserToOrderColumns = True
            Me.ResultsGrid.AllowUserToResizeRows = False
            Me.ResultsGrid.BackgroundColor = System.Drawing.Color.White
            Me.ResultsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
            Me.ResultsGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
            Me.ResultsGrid.ColumnHeadersHeight = 25
            Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.NameColumn, Me.CodeColumn})
            DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle14.Font = New System.Drawing.Font(StringTable.a(), 8.25!)
            DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.ResultsGrid.DefaultCellStyle = DataGridViewCellStyle14
            Me.ResultsGrid.EnableHeadersVisualStyles = False
            Me.ResultsGrid.Location = New System.Drawing.Point(5, 27)
            Me.ResultsGrid.MultiSelect = False
            Me.ResultsGrid.Name = StringTable.GetText3510()
            Me.ResultsGrid.RowHeadersVisible = False
            Me.ResultsGrid.RowHeadersWidth = 30
            Me.ResultsGrid.Size = New System.Drawing.Size(353, 424)
            Me.ResultsGrid.TabIndex = 1
            '
            'SelectColumn
            '
            Me.SelectColumn.HeaderText = StringTable.CachedText1437()
            Me.SelectColumn.Name = StringTable.GetString4607()
            Me.SelectColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
            Me.SelectColumn.Width = 30
            '
            'NameColumn
            '
            Me.NameColumn.HeaderText = StringTable.[do]()
            Me.NameColumn.Name = StringTable.GetString4608()
            Me.NameColumn.ReadOnly = True
            Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
            Me.NameColumn.Width = 225
            '
            'CodeColumn
            '
            Me.CodeColumn.HeaderText = StringTable.Dl()
            Me.CodeColumn.Name = StringTable.GetString4609()
            Me.CodeColumn.ReadOnly = True
            Me.CodeColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
            Me.CodeColumn.Width = 85
            '
            'BackButton
            '
            Me.BackButton.BackColor = System.Drawing.Color.White
            Me.BackButton.Font = New System.Drawing.Font(StringTable.a(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BackButton.Location = New System.Drawing.Point(560, 5)
            Me.BackButton.Name = StringTable.GetString4610()
            Me.BackButton.Size = New System.Drawing.Size(71, 18)
            Me.BackButton.TabIndex = 1231
            Me.BackButton.TabStop = False
            Me.BackButton.Text = StringTable.GetString4611()
            Me.BackButton.UseVisualStyleBackColor = False
            Me.BackButton.Visible = False
            '
            'HeaderLabel
            '
            Me.HeaderLabel.BackColor = System.Drawing.Color.WhiteSmoke
            Me.HeaderLabel.Font = New System.Drawing.Font(StringTable.a(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HeaderLabel.ForeColor = System.Drawing.Color.Navy
            Me.HeaderLabel.Location = New System.Drawing.Point(486, 4)
            Me.HeaderLabel.Name = StringTable.GetString4612()
            Me.HeaderLabel.Size = New System.Drawing.Size(71, 19)
            Me.HeaderLabel.TabIndex = 1231
            Me.HeaderLabel.Text = StringTable.GetString4613()
            Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.HeaderLabel.Visible = False
            '
            'ReportForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ClientSize = New System.Drawing.Size(796, 513)
            Me.ControlBox = False
            Me.Controls.Add(Me.HeaderLabel)
            Me.Controls.Add(Me.BackButton)
            Me.Controls.Add(Me.GetMyButton05)
            Me.Controls.Add(Me.StatusInfoLabel)
            Me.Controls.Add(Me.DetailProgressBar)
            Me.Controls.Add(Me.ExitButton)
            Me.Controls.Add(Me.GetLabel05)
            Me.Controls.Add(Me.FormHeaderLabel)
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.GetPanel01)
            Me.Controls.Add(Me.DetailPanel)
            Me.Controls.Add(Me.GetPanel02)
            Me.Controls.Add(Me.SettingsPanel)
            Me.Controls.Add(Me.FilterPanel)
            Me.Font = New System.Drawing.Font(StringTable.a(), 8.25!)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            Me.KeyPreview = True
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = StringTable.aQW()
            Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            Me.Text = StringTable.aQW()
            CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainPanel.ResumeLayout(False)
            Me.ToolPanel.ResumeLayout(False)
            Me.ToolPanel.PerformLayout()
            Me.SettingsPanel.ResumeLayout(False)
            Me.SettingsPanel.PerformLayout()
            Me.GetPanel03.ResumeLayout(False)
            Me.GetPanel03.PerformLayout()
            Me.DetailPanel.ResumeLayout(False)
            Me.DetailPanel.PerformLayout()
            Me.GetPanel01.ResumeLayout(False)
            Me.GetPanel01.PerformLayout()
            Me.GetPanel02.ResumeLayout(False)
            Me.GetPanel02.PerformLayout()
            Me.FilterPanel.ResumeLayout(False)
            Me.FilterPanel.PerformLayout()
            CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents ExitButton As System.Windows.Forms.Button
        Friend WithEvents FormHeaderLabel As System.Windows.Forms.Label
        Friend WithEvents MainGrid As System.Windows.Forms.DataGridView
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents ActionButton As System.Windows.Forms.Button
        Friend WithEvents GetComboBox02 As System.Windows.Forms.ComboBox
        Friend WithEvents GetButton10 As System.Windows.Forms.Button
        Friend WithEvents GetMyButton03 As myGTOOL.Tools.MyButton
        Friend WithEvents GetMyButton01 As myGTOOL.Tools.MyButton
        Friend WithEvents GetLabel02 As System.Windows.Forms.Label
        Friend WithEvents GetLabel03 As System.Windows.Forms.Label
        Friend WithEvents GetLabel04 As System.Windows.Forms.Label
        Friend WithEvents GetLabel01 As System.Windows.Forms.Label
        Friend WithEvents OptionComboBox As System.Windows.Forms.ComboBox
        Friend WithEvents CaptionLabel1 As System.Windows.Forms.Label
        Friend WithEvents CaptionLabel2 As System.Windows.Forms.Label
        Friend WithEvents CaptionLabel3 As System.Windows.Forms.Label
        Friend WithEvents CaptionLabel4 As System.Windows.Forms.Label
        Friend WithEvents CaptionLabel5 As System.Windows.Forms.Label
        Friend WithEvents CaptionLabel6 As System.Windows.Forms.Label
        Friend WithEvents CaptionLabel7 As System.Windows.Forms.Label
        Friend WithEvents HeaderToggleButton1 As myGTOOL.Tools.MyButton
        Friend WithEvents HeaderToggleButton2 As myGTOOL.Tools.MyButton
        Friend WithEvents HeaderToggleButton3 As myGTOOL.Tools.MyButton
        Friend WithEvents SideActionButton As System.Windows.Forms.Button
        Friend WithEvents ToolbarButton1 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton2 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton3 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton4 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton5 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton6 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton7 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton8 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolbarButton9 As myGTOOL.Tools.MyButton
        Friend WithEvents CaptionLabel8 As System.Windows.Forms.Label
        Friend WithEvents GetLabel07 As System.Windows.Forms.Label
        Friend WithEvents ToolPanel As System.Windows.Forms.Panel
        Friend WithEvents ArrowLabel1 As System.Windows.Forms.Label
        Friend WithEvents ArrowLabel2 As System.Windows.Forms.Label
        Friend WithEvents ArrowLabel3 As System.Windows.Forms.Label
        Friend WithEvents ArrowLabel4 As System.Windows.Forms.Label
        Friend WithEvents ArrowLabel5 As System.Windows.Forms.Label
        Friend WithEvents NotesTextBox As myGTOOL.Tools.MyTextbox
        Friend WithEvents RefreshButton As myGTOOL.Tools.MyButton
        Friend WithEvents FooterLabel As System.Windows.Forms.Label
        Friend WithEvents GetComboBox01 As System.Windows.Forms.ComboBox
        Friend WithEvents GetMyButton04 As myGTOOL.Tools.MyButton
        Friend WithEvents GetRadioButton01 As System.Windows.Forms.RadioButton
        Friend WithEvents GetRadioButton02 As System.Windows.Forms.RadioButton
        Friend WithEvents GetButton05 As System.Windows.Forms.Button
        Friend WithEvents FilterComboBox1 As System.Windows.Forms.ComboBox
        Friend WithEvents FilterComboBox2 As System.Windows.Forms.ComboBox
        Friend WithEvents ToolLabel01 As System.Windows.Forms.Label
        Friend WithEvents GetButton01 As System.Windows.Forms.Button
        Friend WithEvents GetButton02 As System.Windows.Forms.Button
        Friend WithEvents GetButton03 As System.Windows.Forms.Button
        Friend WithEvents ToolButton As System.Windows.Forms.Button
        Friend WithEvents ToolLabel02 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel03 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel04 As System.Windows.Forms.Label
        Friend WithEvents ToolMyButton1 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolMyButton2 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolMyButton3 As myGTOOL.Tools.MyButton
        Friend WithEvents FilterComboBox3 As System.Windows.Forms.ComboBox
        Friend WithEvents FilterComboBox4 As System.Windows.Forms.ComboBox
        Friend WithEvents FilterComboBox5 As System.Windows.Forms.ComboBox
        Friend WithEvents FilterComboBox6 As System.Windows.Forms.ComboBox
        Friend WithEvents ToolTextBox As myGTOOL.Tools.MyTextbox
        Friend WithEvents ToolLabel05 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel06 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel07 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel08 As System.Windows.Forms.Label
        Friend WithEvents GetCheckBox01 As System.Windows.Forms.CheckBox
        Friend WithEvents GetButton04 As System.Windows.Forms.Button
        Friend WithEvents GetMyButton02 As myGTOOL.Tools.MyButton
        Friend WithEvents ToolLabel09 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel10 As System.Windows.Forms.Label
        Friend WithEvents OptionCheckBox1 As System.Windows.Forms.CheckBox
        Friend WithEvents OptionCheckBox2 As System.Windows.Forms.CheckBox
        Friend WithEvents OptionCheckBox3 As System.Windows.Forms.CheckBox
        Friend WithEvents OptionCheckBox4 As System.Windows.Forms.CheckBox
        Friend WithEvents FilterComboBox7 As System.Windows.Forms.ComboBox
        Friend WithEvents ToolLabel11 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel12 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel13 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel14 As System.Windows.Forms.Label
        Friend WithEvents GetLabel06 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel15 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel16 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel17 As System.Windows.Forms.Label
        Friend WithEvents ToolLabel18 As System.Windows.Forms.Label
        Friend WithEvents GetLabel11 As System.Windows.Forms.Label
        Friend WithEvents GetLabel05 As System.Windows.Forms.Label
        Friend WithEvents SettingsPanel As System.Windows.Forms.Panel
        Friend WithEvents GetPanel03 As System.Windows.Forms.Panel
        Friend WithEvents TitleLabel As System.Windows.Forms.Label
        Friend WithEvents ConfirmButton As System.Windows.Forms.Button
        Friend WithEvents SearchTextBox As myGTOOL.Tools.MyTextbox
        Friend WithEvents CloseButton As System.Windows.Forms.Button
        Friend WithEvents ThirdFilterCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents GetLabel12 As System.Windows.Forms.Label
        Friend WithEvents GetLabel13 As System.Windows.Forms.Label
        Friend WithEvents GetButton11 As System.Windows.Forms.Button
        Friend WithEvents GetButton12 As System.Windows.Forms.Button
        Friend WithEvents GetMyTextbox01 As myGTOOL.Tools.MyTextbox
        Friend WithEvents GetMyTextbox02 As myGTOOL.Tools.MyTextbox
        Friend WithEvents GetButton13 As System.Windows.Forms.Button
        Friend WithEvents GetButton14 As System.Windows.Forms.Button
        Friend WithEvents GetLabel14 As System.Windows.Forms.Label
        Friend WithEvents PrimaryCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents FirstFilterCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents SecondFilterCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
        Friend WithEvents SettingsExitButton As System.Windows.Forms.Button
        Friend WithEvents SettingsTitleLabel As System.Windows.Forms.Label
        Friend WithEvents ExecuteButton As System.Windows.Forms.Button
        Friend WithEvents PathCaptionLabel As System.Windows.Forms.Label
        Friend WithEvents PathBrowseButton As System.Windows.Forms.Button
        Friend WithEvents DetailPanel As System.Windows.Forms.Panel
        Friend WithEvents DetailExitButton As System.Windows.Forms.Button
        Friend WithEvents DetailTitleLabel As System.Windows.Forms.Label
        Friend WithEvents DetailLabel01 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel02 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel03 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel04 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel05 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel06 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel07 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel08 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel09 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel10 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel11 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel12 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel13 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel14 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel15 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel16 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel17 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel18 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel19 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel20 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel21 As System.Windows.Forms.Label
        Friend WithEvents DetailLabel22 As System.Windows.Forms.Label
        Friend WithEvents DetailProgressBar As System.Windows.Forms.ProgressBar
        Friend WithEvents StatusInfoLabel As System.Windows.Forms.Label
        Friend WithEvents GetPanel01 As System.Windows.Forms.Panel
        Friend WithEvents GetRadioButton03 As System.Windows.Forms.RadioButton
        Friend WithEvents GetRadioButton04 As System.Windows.Forms.RadioButton
        Friend WithEvents GetRadioButton05 As System.Windows.Forms.RadioButton
        Friend WithEvents GetRadioButton06 As System.Windows.Forms.RadioButton
        Friend WithEvents GetLabel08 As System.Windows.Forms.Label
        Friend WithEvents GetButton06 As System.Windows.Forms.Button
        Friend WithEvents GetLabel09 As System.Windows.Forms.Label
        Friend WithEvents GetButton07 As System.Windows.Forms.Button
        Friend WithEvents GetPanel02 As System.Windows.Forms.Panel
        Friend WithEvents GetRadioButton07 As System.Windows.Forms.RadioButton
        Friend WithEvents GetRadioButton08 As System.Windows.Forms.RadioButton
        Friend WithEvents GetButton08 As System.Windows.Forms.Button
        Friend WithEvents GetLabel10 As System.Windows.Forms.Label
        Friend WithEvents GetButton09 As System.Windows.Forms.Button
        Friend WithEvents GetMyButton05 As myGTOOL.Tools.MyButton
        Friend WithEvents FilterPanel As System.Windows.Forms.Panel
        Friend WithEvents ResetButton As myGTOOL.Tools.MyButton
        Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents ExportButton As myGTOOL.Tools.MyButton
        Friend WithEvents PrintButton As System.Windows.Forms.Button
        Friend WithEvents CriteriaTextBox As myGTOOL.Tools.MyTextbox
        Friend WithEvents StatusLabel As System.Windows.Forms.Label
        Friend WithEvents CountLabel As System.Windows.Forms.Label
        Friend WithEvents TotalLabel As System.Windows.Forms.Label
        Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
        Friend WithEvents SelectColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents CodeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents BackButton As System.Windows.Forms.Button
        Friend WithEvents HeaderLabel As System.Windows.Forms.Label

    End Class
End Namespace
