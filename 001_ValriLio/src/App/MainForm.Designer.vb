Imports Localization

Namespace App
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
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
        Me.SubmitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CancelButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ItemsGrid = New System.Windows.Forms.DataGridView()
        Me.CheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DetailPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.Button8 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SeventhDetailLabel = New System.Windows.Forms.Label()
        Me.LocationCombo = New System.Windows.Forms.ComboBox()
        Me.Button7 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Date1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Date2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.Button6 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Button5 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Button4 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ThirdEntryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.EleventhActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GroupCombo = New System.Windows.Forms.ComboBox()
        Me.TypeCombo = New System.Windows.Forms.ComboBox()
        Me.StatusCombo = New System.Windows.Forms.ComboBox()
        Me.SupplierCombo = New System.Windows.Forms.ComboBox()
        Me.FifthActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FirstActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.OptionRadioTwo = New System.Windows.Forms.RadioButton()
        Me.UnitCombo = New System.Windows.Forms.ComboBox()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.UndoButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CategoryCombo = New System.Windows.Forms.ComboBox()
        Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PrintButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.RefreshButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DeleteButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.EditButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.OptionRadioOne = New System.Windows.Forms.RadioButton()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.TotalValueLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.CodeValueLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.SixthDetailLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.LoadProgress = New System.Windows.Forms.ProgressBar()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.FourthEntryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.EighthDetailLabel = New System.Windows.Forms.Label()
        Me.FifthEntryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.NinthDetailLabel = New System.Windows.Forms.Label()
        Me.SixthEntryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TenthDetailLabel = New System.Windows.Forms.Label()
        Me.EnabledCheckBox = New System.Windows.Forms.CheckBox()
        Me.StartDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.SearchBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.ExportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ImportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.TextBox1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FilterCombo = New System.Windows.Forms.ComboBox()
        Me.QuantityBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FilterLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.ResetButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SearchButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.SecondActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FirstEntryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FirstDetailLabel = New System.Windows.Forms.Label()
        Me.ThirdActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FourthActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SecondDetailLabel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ItemGrid = New mySWTOOL.melraRel.PanelGridList()
        Me.TwelfthActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SixthActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.SeventhActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SearchTextBox = New System.Windows.Forms.TextBox()
        Me.ThirdDetailLabel = New System.Windows.Forms.Label()
        Me.ResultGrid = New System.Windows.Forms.DataGridView()
        Me.CheckColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FirstTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirdTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FourthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FifthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SixthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeventhTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EighthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultPanel = New System.Windows.Forms.Panel()
        Me.EighthActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.SecondEntryTextbox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.FourthDetailLabel = New System.Windows.Forms.Label()
        Me.NinthActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TenthActionButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FifthDetailLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.ItemGrid.SuspendLayout()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.Snow
        Me.SubmitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SubmitButton.FlatAppearance.BorderSize = 2
        Me.SubmitButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubmitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SubmitButton.ImageKey = StringTable.DefaultImageKey()
        Me.SubmitButton.Location = New System.Drawing.Point(697, 409)
        Me.SubmitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SubmitButton.Name = StringTable.GetStringSlot2628()
        Me.SubmitButton.Size = New System.Drawing.Size(38, 51)
        Me.SubmitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.SubmitButton.TabIndex = 1016
        Me.SubmitButton.TabStop = False
        Me.SubmitButton.Text = StringTable.GetStringSlot2629()
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CancelButton.FlatAppearance.BorderSize = 2
        Me.CancelButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancelButton.ImageKey = StringTable.DefaultImageKey()
        Me.CancelButton.Location = New System.Drawing.Point(737, 409)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CancelButton.Name = StringTable.GetStringSlot2630()
        Me.CancelButton.Size = New System.Drawing.Size(59, 51)
        Me.CancelButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.CancelButton.TabIndex = 1015
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = StringTable.GetStringSlot2631()
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'ItemsGrid
        '
        Me.ItemsGrid.AllowUserToAddRows = False
        Me.ItemsGrid.AllowUserToResizeRows = False
        Me.ItemsGrid.BackgroundColor = System.Drawing.Color.White
        Me.ItemsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ItemsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckBoxColumn1, Me.TextBoxColumn1, Me.TextBoxColumn2, Me.TextBoxColumn3, Me.TextBoxColumn4, Me.TextBoxColumn5, Me.TextBoxColumn6, Me.TextBoxColumn7, Me.TextBoxColumn8, Me.TextBoxColumn9, Me.TextBoxColumn10, Me.TextBoxColumn11, Me.TextBoxColumn12, Me.TextBoxColumn13, Me.TextBoxColumn14, Me.TextBoxColumn15, Me.TextBoxColumn16, Me.TextBoxColumn17, Me.TextBoxColumn18, Me.TextBoxColumn19, Me.TextBoxColumn20, Me.TextBoxColumn21, Me.TextBoxColumn22, Me.TextBoxColumn23})
        Me.ItemsGrid.Location = New System.Drawing.Point(3, 29)
        Me.ItemsGrid.MultiSelect = False
        Me.ItemsGrid.Name = StringTable.CachedString698()
        Me.ItemsGrid.RowHeadersWidth = 10
        Me.ItemsGrid.Size = New System.Drawing.Size(796, 360)
        Me.ItemsGrid.TabIndex = 1010
        '
        'CheckBoxColumn1
        '
        Me.CheckBoxColumn1.DataPropertyName = StringTable.GetStringSlot2632()
        Me.CheckBoxColumn1.HeaderText = StringTable.CachedText1437()
        Me.CheckBoxColumn1.Name = StringTable.GetStringSlot2633()
        Me.CheckBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CheckBoxColumn1.Width = 15
        '
        'TextBoxColumn1
        '
        Me.TextBoxColumn1.DataPropertyName = StringTable.GetStringSlot2634()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.TextBoxColumn1.HeaderText = StringTable.GetStringSlot2634()
        Me.TextBoxColumn1.Name = StringTable.GetStringSlot2635()
        Me.TextBoxColumn1.ReadOnly = True
        Me.TextBoxColumn1.Width = 60
        '
        'TextBoxColumn2
        '
        Me.TextBoxColumn2.DataPropertyName = StringTable.GetStringSlot2636()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.TextBoxColumn2.HeaderText = StringTable.GetStringSlot2637()
        Me.TextBoxColumn2.Name = StringTable.GetStringSlot2638()
        Me.TextBoxColumn2.ReadOnly = True
        Me.TextBoxColumn2.Width = 50
        '
        'TextBoxColumn3
        '
        Me.TextBoxColumn3.DataPropertyName = StringTable.GetStringSlot2368()
        Me.TextBoxColumn3.HeaderText = StringTable.CachedText1416()
        Me.TextBoxColumn3.Name = StringTable.GetStringSlot2639()
        Me.TextBoxColumn3.ReadOnly = True
        Me.TextBoxColumn3.Width = 30
        '
        'TextBoxColumn4
        '
        Me.TextBoxColumn4.DataPropertyName = StringTable.GetStringSlot2370()
        Me.TextBoxColumn4.HeaderText = StringTable.ColumnHeader2()
        Me.TextBoxColumn4.Name = StringTable.GetStringSlot2640()
        Me.TextBoxColumn4.ReadOnly = True
        Me.TextBoxColumn4.Width = 70
        '
        'TextBoxColumn5
        '
        Me.TextBoxColumn5.DataPropertyName = StringTable.CachedString723()
        Me.TextBoxColumn5.HeaderText = StringTable.ColumnHeader3()
        Me.TextBoxColumn5.Name = StringTable.CachedString724()
        Me.TextBoxColumn5.ReadOnly = True
        Me.TextBoxColumn5.Visible = False
        Me.TextBoxColumn5.Width = 70
        '
        'TextBoxColumn6
        '
        Me.TextBoxColumn6.DataPropertyName = StringTable.CachedString720()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Format = StringTable.CachedString721()
        Me.TextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.TextBoxColumn6.HeaderText = StringTable.ColumnHeader3()
        Me.TextBoxColumn6.Name = StringTable.LazyString1949()
        Me.TextBoxColumn6.ReadOnly = True
        Me.TextBoxColumn6.Width = 75
        '
        'TextBoxColumn7
        '
        Me.TextBoxColumn7.DataPropertyName = StringTable.GetStringSlot2395()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.TextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.TextBoxColumn7.HeaderText = StringTable.GetStringSlot2563()
        Me.TextBoxColumn7.Name = StringTable.GetStringSlot2641()
        Me.TextBoxColumn7.ReadOnly = True
        Me.TextBoxColumn7.Width = 60
        '
        'TextBoxColumn8
        '
        Me.TextBoxColumn8.DataPropertyName = StringTable.DataPropertyKey1()
        Me.TextBoxColumn8.HeaderText = StringTable.GetString847()
        Me.TextBoxColumn8.Name = StringTable.CachedString729()
        Me.TextBoxColumn8.ReadOnly = True
        Me.TextBoxColumn8.Width = 200
        '
        'TextBoxColumn9
        '
        Me.TextBoxColumn9.DataPropertyName = StringTable.GetStringSlot2642()
        Me.TextBoxColumn9.HeaderText = StringTable.ColumnHeader4()
        Me.TextBoxColumn9.Name = StringTable.GetStringSlot2643()
        Me.TextBoxColumn9.ReadOnly = True
        '
        'TextBoxColumn10
        '
        Me.TextBoxColumn10.DataPropertyName = StringTable.GetStringSlot2417()
        Me.TextBoxColumn10.HeaderText = StringTable.GetStringSlot2644()
        Me.TextBoxColumn10.Name = StringTable.GetStringSlot2645()
        Me.TextBoxColumn10.ReadOnly = True
        '
        'TextBoxColumn11
        '
        Me.TextBoxColumn11.DataPropertyName = StringTable.CachedString732()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.TextBoxColumn11.HeaderText = StringTable.GetStringSlot2646()
        Me.TextBoxColumn11.Name = StringTable.CachedString733()
        Me.TextBoxColumn11.ReadOnly = True
        Me.TextBoxColumn11.Width = 70
        '
        'TextBoxColumn12
        '
        Me.TextBoxColumn12.DataPropertyName = StringTable.CachedString767()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.TextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle6
        Me.TextBoxColumn12.HeaderText = StringTable.ColumnHeader5()
        Me.TextBoxColumn12.Name = StringTable.CachedString769()
        Me.TextBoxColumn12.ReadOnly = True
        Me.TextBoxColumn12.Width = 125
        '
        'TextBoxColumn13
        '
        Me.TextBoxColumn13.DataPropertyName = StringTable.GetStringSlot2647()
        Me.TextBoxColumn13.HeaderText = StringTable.GetStringSlot2647()
        Me.TextBoxColumn13.Name = StringTable.GetStringSlot2648()
        Me.TextBoxColumn13.ReadOnly = True
        '
        'TextBoxColumn14
        '
        Me.TextBoxColumn14.DataPropertyName = StringTable.GetStringSlot2649()
        Me.TextBoxColumn14.HeaderText = StringTable.GetStringSlot2650()
        Me.TextBoxColumn14.Name = StringTable.GetStringSlot2651()
        Me.TextBoxColumn14.ReadOnly = True
        Me.TextBoxColumn14.Width = 70
        '
        'TextBoxColumn15
        '
        Me.TextBoxColumn15.DataPropertyName = StringTable.GetStringSlot2652()
        Me.TextBoxColumn15.HeaderText = StringTable.GetStringSlot2653()
        Me.TextBoxColumn15.Name = StringTable.GetStringSlot2654()
        Me.TextBoxColumn15.ReadOnly = True
        '
        'TextBoxColumn16
        '
        Me.TextBoxColumn16.DataPropertyName = StringTable.GetStringSlot2655()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle7
        Me.TextBoxColumn16.HeaderText = StringTable.GetStringSlot2656()
        Me.TextBoxColumn16.Name = StringTable.GetStringSlot2657()
        Me.TextBoxColumn16.ReadOnly = True
        Me.TextBoxColumn16.Width = 50
        '
        'TextBoxColumn17
        '
        Me.TextBoxColumn17.DataPropertyName = StringTable.GetStringSlot2658()
        Me.TextBoxColumn17.HeaderText = StringTable.GetStringSlot2659()
        Me.TextBoxColumn17.Name = StringTable.GetStringSlot2660()
        Me.TextBoxColumn17.ReadOnly = True
        Me.TextBoxColumn17.Width = 70
        '
        'TextBoxColumn18
        '
        Me.TextBoxColumn18.DataPropertyName = StringTable.GetStringSlot2661()
        Me.TextBoxColumn18.HeaderText = StringTable.GetStringSlot2662()
        Me.TextBoxColumn18.Name = StringTable.GetStringSlot2663()
        Me.TextBoxColumn18.ReadOnly = True
        '
        'TextBoxColumn19
        '
        Me.TextBoxColumn19.DataPropertyName = StringTable.GetStringSlot2560()
        Me.TextBoxColumn19.HeaderText = StringTable.GetStringSlot2664()
        Me.TextBoxColumn19.Name = StringTable.GetStringSlot2665()
        Me.TextBoxColumn19.ReadOnly = True
        '
        'TextBoxColumn20
        '
        Me.TextBoxColumn20.DataPropertyName = StringTable.GetStringSlot2666()
        Me.TextBoxColumn20.HeaderText = StringTable.GetStringSlot2667()
        Me.TextBoxColumn20.Name = StringTable.GetStringSlot2668()
        Me.TextBoxColumn20.ReadOnly = True
        '
        'TextBoxColumn21
        '
        Me.TextBoxColumn21.DataPropertyName = StringTable.GetStringSlot2669()
        Me.TextBoxColumn21.HeaderText = StringTable.GetStringSlot2670()
        Me.TextBoxColumn21.Name = StringTable.GetStringSlot2671()
        Me.TextBoxColumn21.ReadOnly = True
        '
        'TextBoxColumn22
        '
        Me.TextBoxColumn22.DataPropertyName = StringTable.DataPropertyKey5()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle8
        Me.TextBoxColumn22.HeaderText = StringTable.GetStringSlot2672()
        Me.TextBoxColumn22.Name = StringTable.CachedString773()
        Me.TextBoxColumn22.ReadOnly = True
        Me.TextBoxColumn22.Width = 5
        '
        'TextBoxColumn23
        '
        Me.TextBoxColumn23.DataPropertyName = StringTable.GetStringSlot2366()
        Me.TextBoxColumn23.HeaderText = StringTable.GetStringSlot2673()
        Me.TextBoxColumn23.Name = StringTable.GetStringSlot2674()
        Me.TextBoxColumn23.ReadOnly = True
        Me.TextBoxColumn23.Visible = False
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AddButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.AddButton.FlatAppearance.BorderSize = 0
        Me.AddButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.0!, System.Drawing.FontStyle.Bold)
        Me.AddButton.ForeColor = System.Drawing.Color.Red
        Me.AddButton.Location = New System.Drawing.Point(774, 2)
        Me.AddButton.Margin = New System.Windows.Forms.Padding(0)
        Me.AddButton.Name = StringTable.AddButtonName()
        Me.AddButton.Size = New System.Drawing.Size(22, 23)
        Me.AddButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.AddButton.TabIndex = 1012
        Me.AddButton.TabStop = False
        Me.AddButton.Text = StringTable.CloseSymbol()
        Me.AddButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = StringTable.TitleLabelName()
        Me.TitleLabel.Padding = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.TitleLabel.Size = New System.Drawing.Size(800, 27)
        Me.TitleLabel.TabIndex = 1011
        Me.TitleLabel.Text = StringTable.GetStringSlot2675()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DetailPanel
        '
        Me.DetailPanel.BackColor = System.Drawing.Color.White
        Me.DetailPanel.Controls.Add(Me.Button8)
        Me.DetailPanel.Controls.Add(Me.SeventhDetailLabel)
        Me.DetailPanel.Controls.Add(Me.LocationCombo)
        Me.DetailPanel.Controls.Add(Me.Button7)
        Me.DetailPanel.Controls.Add(Me.Label7)
        Me.DetailPanel.Controls.Add(Me.Date1)
        Me.DetailPanel.Controls.Add(Me.Date2)
        Me.DetailPanel.Controls.Add(Me.NameTextBox)
        Me.DetailPanel.Controls.Add(Me.Button6)
        Me.DetailPanel.Controls.Add(Me.Button5)
        Me.DetailPanel.Controls.Add(Me.Button4)
        Me.DetailPanel.Controls.Add(Me.Label4)
        Me.DetailPanel.Controls.Add(Me.Label2)
        Me.DetailPanel.Controls.Add(Me.Button2)
        Me.DetailPanel.Controls.Add(Me.Label1)
        Me.DetailPanel.Controls.Add(Me.Button1)
        Me.DetailPanel.Controls.Add(Me.ThirdEntryTextbox)
        Me.DetailPanel.Controls.Add(Me.EleventhActionButton)
        Me.DetailPanel.Controls.Add(Me.GroupCombo)
        Me.DetailPanel.Controls.Add(Me.TypeCombo)
        Me.DetailPanel.Controls.Add(Me.StatusCombo)
        Me.DetailPanel.Controls.Add(Me.SupplierCombo)
        Me.DetailPanel.Controls.Add(Me.FifthActionButton)
        Me.DetailPanel.Controls.Add(Me.FirstActionButton)
        Me.DetailPanel.Controls.Add(Me.OptionRadioTwo)
        Me.DetailPanel.Controls.Add(Me.UnitCombo)
        Me.DetailPanel.Controls.Add(Me.SaveButton)
        Me.DetailPanel.Controls.Add(Me.UndoButton)
        Me.DetailPanel.Controls.Add(Me.CategoryCombo)
        Me.DetailPanel.Controls.Add(Me.CloseButton)
        Me.DetailPanel.Controls.Add(Me.PrintButton)
        Me.DetailPanel.Controls.Add(Me.ActiveCheckBox)
        Me.DetailPanel.Controls.Add(Me.RefreshButton)
        Me.DetailPanel.Controls.Add(Me.DeleteButton)
        Me.DetailPanel.Controls.Add(Me.EditButton)
        Me.DetailPanel.Controls.Add(Me.SubmitButton)
        Me.DetailPanel.Controls.Add(Me.CancelButton)
        Me.DetailPanel.Controls.Add(Me.OptionRadioOne)
        Me.DetailPanel.Controls.Add(Me.HintLabel)
        Me.DetailPanel.Controls.Add(Me.TotalValueLabel)
        Me.DetailPanel.Controls.Add(Me.FooterLabel)
        Me.DetailPanel.Controls.Add(Me.SubtitleLabel)
        Me.DetailPanel.Controls.Add(Me.CodeValueLabel)
        Me.DetailPanel.Controls.Add(Me.DescriptionLabel)
        Me.DetailPanel.Controls.Add(Me.NameLabel)
        Me.DetailPanel.Controls.Add(Me.CodeLabel)
        Me.DetailPanel.Controls.Add(Me.SixthDetailLabel)
        Me.DetailPanel.Controls.Add(Me.Label5)
        Me.DetailPanel.Controls.Add(Me.CheckBox1)
        Me.DetailPanel.Controls.Add(Me.LoadProgress)
        Me.DetailPanel.Controls.Add(Me.ItemsGrid)
        Me.DetailPanel.DbFieldNames = Nothing
        Me.DetailPanel.DbPassword = StringTable.DefaultValueText()
        Me.DetailPanel.DbSourceFile = StringTable.GetStringSlot2676()
        Me.DetailPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Access_Db
        Me.DetailPanel.DbTableName = StringTable.CachedText1269()
        Me.DetailPanel.DesignChngOn = False
        Me.DetailPanel.DGrdLst = Me.ItemsGrid
        Me.DetailPanel.Location = New System.Drawing.Point(1, 29)
        Me.DetailPanel.Name = StringTable.GetStringSlot2677()
        Me.DetailPanel.SetDbFldToQry = False
        Me.DetailPanel.Size = New System.Drawing.Size(799, 488)
        Me.DetailPanel.TabIndex = 1
        Me.DetailPanel.TxtSearch = Me.NameTextBox
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button8.FlatAppearance.BorderSize = 2
        Me.Button8.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.0!)
        Me.Button8.ForeColor = System.Drawing.Color.Blue
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.ImageKey = StringTable.DefaultImageKey()
        Me.Button8.Location = New System.Drawing.Point(753, 3)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = StringTable.GetCachedString2678()
        Me.Button8.Size = New System.Drawing.Size(43, 23)
        Me.Button8.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button8.TabIndex = 1141
        Me.Button8.TabStop = False
        Me.Button8.Text = StringTable.GetCachedString2679()
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'SeventhDetailLabel
        '
        Me.SeventhDetailLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SeventhDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.SeventhDetailLabel.Location = New System.Drawing.Point(296, 4)
        Me.SeventhDetailLabel.Name = StringTable.GetString822()
        Me.SeventhDetailLabel.Size = New System.Drawing.Size(35, 20)
        Me.SeventhDetailLabel.TabIndex = 1125
        Me.SeventhDetailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LocationCombo
        '
        Me.LocationCombo.DropDownHeight = 450
        Me.LocationCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LocationCombo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LocationCombo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationCombo.FormattingEnabled = True
        Me.LocationCombo.IntegralHeight = False
        Me.LocationCombo.ItemHeight = 14
        Me.LocationCombo.Items.AddRange(New Object() {StringTable.FirstItemText(), StringTable.GetString871(), StringTable.GetString872(), StringTable.GetString873(), StringTable.GetString874(), StringTable.GetString875(), StringTable.GetString876(), StringTable.GetString877(), StringTable.GetString878(), StringTable.GetString879(), StringTable.GetString880(), StringTable.GetString881(), StringTable.GetString882(), StringTable.GetString883(), StringTable.GetString884(), StringTable.GetString885(), StringTable.GetString886(), StringTable.GetCachedString2680(), StringTable.GetCachedString2681()})
        Me.LocationCombo.Location = New System.Drawing.Point(369, 4)
        Me.LocationCombo.MaxDropDownItems = 18
        Me.LocationCombo.Name = StringTable.GetString908()
        Me.LocationCombo.Size = New System.Drawing.Size(76, 22)
        Me.LocationCombo.TabIndex = 1106
        Me.LocationCombo.TabStop = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button7.FlatAppearance.BorderSize = 2
        Me.Button7.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.ImageKey = StringTable.DefaultImageKey()
        Me.Button7.Location = New System.Drawing.Point(592, 3)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = StringTable.GetCachedString2682()
        Me.Button7.Size = New System.Drawing.Size(26, 22)
        Me.Button7.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button7.TabIndex = 1140
        Me.Button7.TabStop = False
        Me.Button7.Text = StringTable.GetCachedString2683()
        Me.Button7.UseCompatibleTextRendering = True
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(515, 7)
        Me.Label7.Name = StringTable.GetCachedString2684()
        Me.Label7.Size = New System.Drawing.Size(11, 15)
        Me.Label7.TabIndex = 1139
        Me.Label7.Text = StringTable.CachedText1480()
        Me.Label7.Visible = False
        '
        'Date1
        '
        Me.Date1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Date1.ActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyName(), 9.0!)
        Me.Date1.ActiveForeColor = System.Drawing.Color.Red
        Me.Date1.AllowBlank = True
        Me.Date1.CalOnUp = False
        Me.Date1.calVisible = True
        Me.Date1.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Date1.ForeColor = System.Drawing.Color.Black
        Me.Date1.InActiveBackColor = System.Drawing.Color.White
        Me.Date1.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyName(), 9.0!)
        Me.Date1.InActiveForeColor = System.Drawing.Color.Black
        Me.Date1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Date1.Location = New System.Drawing.Point(450, 4)
        Me.Date1.Mask = StringTable.DateMask()
        Me.Date1.MaxDate = New Date(CType(0, Long))
        Me.Date1.MinDate = New Date(CType(0, Long))
        Me.Date1.Name = StringTable.GetCachedString2685()
        Me.Date1.ShowCalButton = True
        Me.Date1.Size = New System.Drawing.Size(65, 21)
        Me.Date1.TabIndex = 1137
        Me.Date1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Date1.ToolTipText = StringTable.DateToolTip()
        Me.Date1.ValidatingType = GetType(Date)
        Me.Date1.Visible = False
        '
        'Date2
        '
        Me.Date2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Date2.ActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyName(), 9.0!)
        Me.Date2.ActiveForeColor = System.Drawing.Color.Red
        Me.Date2.AllowBlank = True
        Me.Date2.CalOnUp = False
        Me.Date2.calVisible = True
        Me.Date2.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Date2.ForeColor = System.Drawing.Color.Black
        Me.Date2.InActiveBackColor = System.Drawing.Color.White
        Me.Date2.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyName(), 9.0!)
        Me.Date2.InActiveForeColor = System.Drawing.Color.Black
        Me.Date2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Date2.Location = New System.Drawing.Point(526, 4)
        Me.Date2.Mask = StringTable.DateMask()
        Me.Date2.MaxDate = New Date(CType(0, Long))
        Me.Date2.MinDate = New Date(CType(0, Long))
        Me.Date2.Name = StringTable.GetCachedString2686()
        Me.Date2.ShowCalButton = True
        Me.Date2.Size = New System.Drawing.Size(65, 21)
        Me.Date2.TabIndex = 1138
        Me.Date2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Date2.ToolTipText = StringTable.DateToolTip()
        Me.Date2.ValidatingType = GetType(Date)
        Me.Date2.Visible = False
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(107, 423)
        Me.NameTextBox.Name = StringTable.GetString830()
        Me.NameTextBox.Size = New System.Drawing.Size(60, 20)
        Me.NameTextBox.TabIndex = 1029
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button6.FlatAppearance.BorderSize = 2
        Me.Button6.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.ImageKey = StringTable.DefaultImageKey()
        Me.Button6.Location = New System.Drawing.Point(459, 409)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = StringTable.GetCachedString2687()
        Me.Button6.Size = New System.Drawing.Size(50, 36)
        Me.Button6.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button6.TabIndex = 1135
        Me.Button6.TabStop = False
        Me.Button6.Text = StringTable.GetCachedString2688()
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Snow
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button5.FlatAppearance.BorderSize = 2
        Me.Button5.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.ImageKey = StringTable.DefaultImageKey()
        Me.Button5.Location = New System.Drawing.Point(511, 409)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = StringTable.GetCachedString2689()
        Me.Button5.Size = New System.Drawing.Size(42, 36)
        Me.Button5.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button5.TabIndex = 1134
        Me.Button5.TabStop = False
        Me.Button5.Text = StringTable.GetCachedString2690()
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.MintCream
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button4.FlatAppearance.BorderSize = 2
        Me.Button4.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.ImageKey = StringTable.DefaultImageKey()
        Me.Button4.Location = New System.Drawing.Point(555, 409)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = StringTable.GetCachedString2691()
        Me.Button4.Size = New System.Drawing.Size(54, 36)
        Me.Button4.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button4.TabIndex = 1132
        Me.Button4.TabStop = False
        Me.Button4.Text = StringTable.GetCachedString2692()
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightYellow
        Me.Label4.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(390, 393)
        Me.Label4.Name = StringTable.GetCachedString2693()
        Me.Label4.Size = New System.Drawing.Size(49, 12)
        Me.Label4.TabIndex = 1131
        Me.Label4.Text = StringTable.GetCachedString2694()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightYellow
        Me.Label2.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(339, 393)
        Me.Label2.Name = StringTable.GetCachedString2695()
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 1130
        Me.Label2.Text = StringTable.GetCachedString2696()
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FloralWhite
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button2.FlatAppearance.BorderSize = 2
        Me.Button2.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageKey = StringTable.DefaultImageKey()
        Me.Button2.Location = New System.Drawing.Point(693, 3)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = StringTable.GetCachedString2697()
        Me.Button2.Size = New System.Drawing.Size(58, 23)
        Me.Button2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button2.TabIndex = 1129
        Me.Button2.TabStop = False
        Me.Button2.Text = StringTable.GetCachedString2698()
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(462, 448)
        Me.Label1.Name = StringTable.CachedString400()
        Me.Label1.Size = New System.Drawing.Size(32, 14)
        Me.Label1.TabIndex = 1128
        Me.Label1.Text = StringTable.LazyString2009()
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImageKey = StringTable.DefaultImageKey()
        Me.Button1.Location = New System.Drawing.Point(395, 409)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = StringTable.GetCachedString2699()
        Me.Button1.Size = New System.Drawing.Size(44, 36)
        Me.Button1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button1.TabIndex = 1127
        Me.Button1.TabStop = False
        Me.Button1.Text = StringTable.GetCachedString2700()
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'ThirdEntryTextbox
        '
        Me.ThirdEntryTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.ThirdEntryTextbox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.ThirdEntryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.ThirdEntryTextbox.AllowHelp = False
        Me.ThirdEntryTextbox.AllowsNegative = False
        Me.ThirdEntryTextbox.AllowsSpaces = True
        Me.ThirdEntryTextbox.AllowType = False
        Me.ThirdEntryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.ThirdEntryTextbox.BackColor = System.Drawing.Color.White
        Me.ThirdEntryTextbox.CharCase = True
        Me.ThirdEntryTextbox.conStr = Nothing
        Me.ThirdEntryTextbox.DecimalsPlaces = CType(0, Short)
        Me.ThirdEntryTextbox.Enabled = False
        Me.ThirdEntryTextbox.EnableHelpButton = False
        Me.ThirdEntryTextbox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdEntryTextbox.ForeColor = System.Drawing.Color.Black
        Me.ThirdEntryTextbox.HasParentCntrl = True
        Me.ThirdEntryTextbox.HelpFieldName = StringTable.DefaultValueText()
        Me.ThirdEntryTextbox.HelpImage = Nothing
        Me.ThirdEntryTextbox.HelpKeyField = StringTable.DefaultValueText()
        Me.ThirdEntryTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.ThirdEntryTextbox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.ThirdEntryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.ThirdEntryTextbox.Location = New System.Drawing.Point(460, 464)
        Me.ThirdEntryTextbox.MaxValue = 999999999999999.0R
        Me.ThirdEntryTextbox.MinValue = 0R
        Me.ThirdEntryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.ThirdEntryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.ThirdEntryTextbox.Name = StringTable.GetString816()
        Me.ThirdEntryTextbox.OpenHelpUp = False
        Me.ThirdEntryTextbox.PinCode = False
        Me.ThirdEntryTextbox.ReadOnly = True
        Me.ThirdEntryTextbox.Size = New System.Drawing.Size(296, 20)
        Me.ThirdEntryTextbox.TabIndex = 1123
        Me.ThirdEntryTextbox.TableName = StringTable.DefaultValueText()
        '
        'EleventhActionButton
        '
        Me.EleventhActionButton.BackColor = System.Drawing.Color.White
        Me.EleventhActionButton.Enabled = False
        Me.EleventhActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.EleventhActionButton.FlatAppearance.BorderSize = 2
        Me.EleventhActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EleventhActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EleventhActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.EleventhActionButton.Location = New System.Drawing.Point(759, 463)
        Me.EleventhActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.EleventhActionButton.Name = StringTable.GetCachedString2701()
        Me.EleventhActionButton.Size = New System.Drawing.Size(36, 21)
        Me.EleventhActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.EleventhActionButton.TabIndex = 1124
        Me.EleventhActionButton.TabStop = False
        Me.EleventhActionButton.Text = StringTable.CachedString534()
        Me.EleventhActionButton.UseVisualStyleBackColor = False
        '
        'GroupCombo
        '
        Me.GroupCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupCombo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCombo.FormattingEnabled = True
        Me.GroupCombo.Location = New System.Drawing.Point(327, 462)
        Me.GroupCombo.Name = StringTable.GetCachedString2702()
        Me.GroupCombo.Size = New System.Drawing.Size(84, 22)
        Me.GroupCombo.TabIndex = 1114
        Me.GroupCombo.TabStop = False
        '
        'TypeCombo
        '
        Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCombo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeCombo.FormattingEnabled = True
        Me.TypeCombo.Items.AddRange(New Object() {StringTable.FirstItemText(), StringTable.ComboItem3(), StringTable.ComboItem4(), StringTable.GetCachedString2703(), StringTable.GetCachedString2704(), StringTable.GetCachedString2705(), StringTable.GetStringSlot2373()})
        Me.TypeCombo.Location = New System.Drawing.Point(248, 462)
        Me.TypeCombo.Name = StringTable.GetCachedString2706()
        Me.TypeCombo.Size = New System.Drawing.Size(73, 22)
        Me.TypeCombo.TabIndex = 1112
        Me.TypeCombo.TabStop = False
        '
        'StatusCombo
        '
        Me.StatusCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusCombo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.StatusCombo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusCombo.FormattingEnabled = True
        Me.StatusCombo.Items.AddRange(New Object() {StringTable.FirstItemText(), StringTable.GetCachedString2707(), StringTable.GetCachedString2708(), StringTable.GetCachedString2709(), StringTable.GetCachedString2710(), StringTable.GetCachedString2711(), StringTable.CachedString559(), StringTable.GetCachedString2712(), StringTable.GetCachedString2713(), StringTable.ComboItem1()})
        Me.StatusCombo.Location = New System.Drawing.Point(147, 462)
        Me.StatusCombo.Name = StringTable.GetCachedString2714()
        Me.StatusCombo.Size = New System.Drawing.Size(96, 22)
        Me.StatusCombo.TabIndex = 1110
        Me.StatusCombo.TabStop = False
        '
        'SupplierCombo
        '
        Me.SupplierCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SupplierCombo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierCombo.FormattingEnabled = True
        Me.SupplierCombo.Items.AddRange(New Object() {StringTable.FirstItemText(), StringTable.GetString869(), StringTable.ComboItem2()})
        Me.SupplierCombo.Location = New System.Drawing.Point(6, 462)
        Me.SupplierCombo.Name = StringTable.GetCachedString2715()
        Me.SupplierCombo.Size = New System.Drawing.Size(50, 22)
        Me.SupplierCombo.TabIndex = 1100
        '
        'FifthActionButton
        '
        Me.FifthActionButton.BackColor = System.Drawing.Color.Azure
        Me.FifthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FifthActionButton.FlatAppearance.BorderSize = 2
        Me.FifthActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FifthActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.FifthActionButton.Location = New System.Drawing.Point(340, 409)
        Me.FifthActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FifthActionButton.Name = StringTable.GetCachedString2716()
        Me.FifthActionButton.Size = New System.Drawing.Size(53, 36)
        Me.FifthActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.FifthActionButton.TabIndex = 1120
        Me.FifthActionButton.TabStop = False
        Me.FifthActionButton.Text = StringTable.GetCachedString2717()
        Me.FifthActionButton.UseVisualStyleBackColor = False
        Me.FifthActionButton.Visible = False
        '
        'FirstActionButton
        '
        Me.FirstActionButton.BackColor = System.Drawing.Color.White
        Me.FirstActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FirstActionButton.FlatAppearance.BorderSize = 2
        Me.FirstActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FirstActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.FirstActionButton.Location = New System.Drawing.Point(611, 409)
        Me.FirstActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FirstActionButton.Name = StringTable.GetCachedString2718()
        Me.FirstActionButton.Size = New System.Drawing.Size(40, 36)
        Me.FirstActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.FirstActionButton.TabIndex = 1119
        Me.FirstActionButton.TabStop = False
        Me.FirstActionButton.Text = StringTable.GetCachedString2719()
        Me.FirstActionButton.UseVisualStyleBackColor = False
        '
        'OptionRadioTwo
        '
        Me.OptionRadioTwo.AutoSize = True
        Me.OptionRadioTwo.Checked = True
        Me.OptionRadioTwo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionRadioTwo.Location = New System.Drawing.Point(498, 446)
        Me.OptionRadioTwo.Name = StringTable.GetString890()
        Me.OptionRadioTwo.Size = New System.Drawing.Size(37, 18)
        Me.OptionRadioTwo.TabIndex = 1117
        Me.OptionRadioTwo.TabStop = True
        Me.OptionRadioTwo.Text = StringTable.FirstItemText()
        Me.OptionRadioTwo.UseVisualStyleBackColor = True
        '
        'UnitCombo
        '
        Me.UnitCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitCombo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.UnitCombo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitCombo.FormattingEnabled = True
        Me.UnitCombo.Items.AddRange(New Object() {StringTable.FirstItemText(), StringTable.CachedString552(), StringTable.CachedString553()})
        Me.UnitCombo.Location = New System.Drawing.Point(61, 462)
        Me.UnitCombo.Name = StringTable.GetCachedString2720()
        Me.UnitCombo.Size = New System.Drawing.Size(81, 22)
        Me.UnitCombo.TabIndex = 1108
        Me.UnitCombo.TabStop = False
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.White
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton.FlatAppearance.BorderSize = 2
        Me.SaveButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.ImageKey = StringTable.DefaultImageKey()
        Me.SaveButton.Location = New System.Drawing.Point(234, 409)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton.Name = StringTable.GetCachedString2721()
        Me.SaveButton.Size = New System.Drawing.Size(49, 36)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.SaveButton.TabIndex = 1105
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = StringTable.GetCachedString2722()
        Me.SaveButton.UseVisualStyleBackColor = False
        Me.SaveButton.Visible = False
        '
        'UndoButton
        '
        Me.UndoButton.BackColor = System.Drawing.Color.White
        Me.UndoButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.UndoButton.FlatAppearance.BorderSize = 2
        Me.UndoButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UndoButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UndoButton.ImageKey = StringTable.DefaultImageKey()
        Me.UndoButton.Location = New System.Drawing.Point(285, 409)
        Me.UndoButton.Margin = New System.Windows.Forms.Padding(0)
        Me.UndoButton.Name = StringTable.GetCachedString2723()
        Me.UndoButton.Size = New System.Drawing.Size(53, 36)
        Me.UndoButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.UndoButton.TabIndex = 1104
        Me.UndoButton.TabStop = False
        Me.UndoButton.Text = StringTable.GetCachedString2724()
        Me.UndoButton.UseVisualStyleBackColor = False
        Me.UndoButton.Visible = False
        '
        'CategoryCombo
        '
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryCombo.FormattingEnabled = True
        Me.CategoryCombo.Items.AddRange(New Object() {StringTable.FirstItemText(), StringTable.GetString869(), StringTable.ComboItem2()})
        Me.CategoryCombo.Location = New System.Drawing.Point(416, 462)
        Me.CategoryCombo.Name = StringTable.GetCachedString2725()
        Me.CategoryCombo.Size = New System.Drawing.Size(40, 22)
        Me.CategoryCombo.TabIndex = 1101
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Snow
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.CloseButton.FlatAppearance.BorderSize = 2
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CloseButton.ImageKey = StringTable.DefaultImageKey()
        Me.CloseButton.Location = New System.Drawing.Point(653, 409)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.CloseButton.Name = StringTable.GetCachedString2726()
        Me.CloseButton.Size = New System.Drawing.Size(42, 36)
        Me.CloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.CloseButton.TabIndex = 1030
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = StringTable.GetCachedString2727()
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.BackColor = System.Drawing.Color.Ivory
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.PrintButton.FlatAppearance.BorderSize = 2
        Me.PrintButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintButton.ImageKey = StringTable.DefaultImageKey()
        Me.PrintButton.Location = New System.Drawing.Point(194, 409)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(0)
        Me.PrintButton.Name = StringTable.GetCachedString2728()
        Me.PrintButton.Size = New System.Drawing.Size(38, 36)
        Me.PrintButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.PrintButton.TabIndex = 1027
        Me.PrintButton.TabStop = False
        Me.PrintButton.Text = StringTable.GetCachedString2729()
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'ActiveCheckBox
        '
        Me.ActiveCheckBox.AutoSize = True
        Me.ActiveCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ActiveCheckBox.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ActiveCheckBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActiveCheckBox.ForeColor = System.Drawing.Color.Black
        Me.ActiveCheckBox.Location = New System.Drawing.Point(0, 413)
        Me.ActiveCheckBox.Name = StringTable.GetCachedString2730()
        Me.ActiveCheckBox.Size = New System.Drawing.Size(55, 32)
        Me.ActiveCheckBox.TabIndex = 1026
        Me.ActiveCheckBox.Text = StringTable.GetString834()
        Me.ActiveCheckBox.UseVisualStyleBackColor = False
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.MintCream
        Me.RefreshButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RefreshButton.FlatAppearance.BorderSize = 2
        Me.RefreshButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RefreshButton.ImageKey = StringTable.DefaultImageKey()
        Me.RefreshButton.Location = New System.Drawing.Point(176, 3)
        Me.RefreshButton.Margin = New System.Windows.Forms.Padding(0)
        Me.RefreshButton.Name = StringTable.GetCachedString2731()
        Me.RefreshButton.Size = New System.Drawing.Size(81, 23)
        Me.RefreshButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.RefreshButton.TabIndex = 1024
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = StringTable.GetCachedString2732()
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.MintCream
        Me.DeleteButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.DeleteButton.FlatAppearance.BorderSize = 2
        Me.DeleteButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DeleteButton.ImageKey = StringTable.DefaultImageKey()
        Me.DeleteButton.Location = New System.Drawing.Point(93, 3)
        Me.DeleteButton.Margin = New System.Windows.Forms.Padding(0)
        Me.DeleteButton.Name = StringTable.GetCachedString2733()
        Me.DeleteButton.Size = New System.Drawing.Size(79, 23)
        Me.DeleteButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.DeleteButton.TabIndex = 1023
        Me.DeleteButton.TabStop = False
        Me.DeleteButton.Text = StringTable.GetCachedString2734()
        Me.DeleteButton.UseVisualStyleBackColor = False
        '
        'EditButton
        '
        Me.EditButton.BackColor = System.Drawing.Color.MintCream
        Me.EditButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.EditButton.FlatAppearance.BorderSize = 2
        Me.EditButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EditButton.ImageKey = StringTable.DefaultImageKey()
        Me.EditButton.Location = New System.Drawing.Point(10, 3)
        Me.EditButton.Margin = New System.Windows.Forms.Padding(0)
        Me.EditButton.Name = StringTable.GetCachedString2735()
        Me.EditButton.Size = New System.Drawing.Size(79, 23)
        Me.EditButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.EditButton.TabIndex = 1022
        Me.EditButton.TabStop = False
        Me.EditButton.Text = StringTable.GetCachedString2736()
        Me.EditButton.UseVisualStyleBackColor = False
        '
        'OptionRadioOne
        '
        Me.OptionRadioOne.AutoSize = True
        Me.OptionRadioOne.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionRadioOne.Location = New System.Drawing.Point(537, 446)
        Me.OptionRadioOne.Name = StringTable.GetString867()
        Me.OptionRadioOne.Size = New System.Drawing.Size(67, 18)
        Me.OptionRadioOne.TabIndex = 1118
        Me.OptionRadioOne.Text = StringTable.LazyString2080()
        Me.OptionRadioOne.UseVisualStyleBackColor = True
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.BackColor = System.Drawing.Color.Transparent
        Me.HintLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.Location = New System.Drawing.Point(327, 448)
        Me.HintLabel.Name = StringTable.GetCachedString2737()
        Me.HintLabel.Size = New System.Drawing.Size(28, 14)
        Me.HintLabel.TabIndex = 1115
        Me.HintLabel.Text = StringTable.GetStringSlot2644()
        '
        'TotalValueLabel
        '
        Me.TotalValueLabel.AutoSize = True
        Me.TotalValueLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalValueLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalValueLabel.Location = New System.Drawing.Point(246, 448)
        Me.TotalValueLabel.Name = StringTable.GetCachedString2738()
        Me.TotalValueLabel.Size = New System.Drawing.Size(40, 14)
        Me.TotalValueLabel.TabIndex = 1113
        Me.TotalValueLabel.Text = StringTable.GetCachedString2739()
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.BackColor = System.Drawing.Color.Transparent
        Me.FooterLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.Location = New System.Drawing.Point(61, 448)
        Me.FooterLabel.Name = StringTable.FooterLabelName()
        Me.FooterLabel.Size = New System.Drawing.Size(30, 14)
        Me.FooterLabel.TabIndex = 1109
        Me.FooterLabel.Text = StringTable.ColumnHeader2()
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.SubtitleLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(332, 7)
        Me.SubtitleLabel.Name = StringTable.CachedString507()
        Me.SubtitleLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.SubtitleLabel.Size = New System.Drawing.Size(39, 14)
        Me.SubtitleLabel.TabIndex = 1107
        Me.SubtitleLabel.Text = StringTable.GetString892()
        Me.SubtitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CodeValueLabel
        '
        Me.CodeValueLabel.AutoSize = True
        Me.CodeValueLabel.BackColor = System.Drawing.Color.White
        Me.CodeValueLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeValueLabel.Location = New System.Drawing.Point(407, 448)
        Me.CodeValueLabel.Name = StringTable.CachedString579()
        Me.CodeValueLabel.Size = New System.Drawing.Size(52, 14)
        Me.CodeValueLabel.TabIndex = 1103
        Me.CodeValueLabel.Text = StringTable.GetStringSlot2634()
        Me.CodeValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.DescriptionLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(147, 448)
        Me.DescriptionLabel.Name = StringTable.GetCachedString2740()
        Me.DescriptionLabel.Size = New System.Drawing.Size(67, 14)
        Me.DescriptionLabel.TabIndex = 1111
        Me.DescriptionLabel.Text = StringTable.GetCachedString2741()
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.BackColor = System.Drawing.Color.Transparent
        Me.NameLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.0!)
        Me.NameLabel.Location = New System.Drawing.Point(113, 409)
        Me.NameLabel.Name = StringTable.GetCachedString2742()
        Me.NameLabel.Size = New System.Drawing.Size(42, 14)
        Me.NameLabel.TabIndex = 1028
        Me.NameLabel.Text = StringTable.GetString832()
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.BackColor = System.Drawing.Color.White
        Me.CodeLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.Location = New System.Drawing.Point(6, 448)
        Me.CodeLabel.Name = StringTable.CachedString659()
        Me.CodeLabel.Size = New System.Drawing.Size(49, 14)
        Me.CodeLabel.TabIndex = 1102
        Me.CodeLabel.Text = StringTable.LazyString2080()
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SixthDetailLabel
        '
        Me.SixthDetailLabel.BackColor = System.Drawing.Color.Transparent
        Me.SixthDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.0!)
        Me.SixthDetailLabel.Location = New System.Drawing.Point(262, 7)
        Me.SixthDetailLabel.Name = StringTable.CachedString411()
        Me.SixthDetailLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.SixthDetailLabel.Size = New System.Drawing.Size(37, 14)
        Me.SixthDetailLabel.TabIndex = 1126
        Me.SixthDetailLabel.Text = StringTable.GetString823()
        Me.SixthDetailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.GhostWhite
        Me.Label5.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 393)
        Me.Label5.Name = StringTable.GetCachedString2743()
        Me.Label5.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Label5.Size = New System.Drawing.Size(220, 14)
        Me.Label5.TabIndex = 1133
        Me.Label5.Text = StringTable.GetCachedString2744()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(460, 391)
        Me.CheckBox1.Name = StringTable.GetCachedString2745()
        Me.CheckBox1.Size = New System.Drawing.Size(341, 16)
        Me.CheckBox1.TabIndex = 1136
        Me.CheckBox1.Text = StringTable.GetCachedString2746()
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'LoadProgress
        '
        Me.LoadProgress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LoadProgress.Location = New System.Drawing.Point(7, 394)
        Me.LoadProgress.Name = StringTable.GetString911()
        Me.LoadProgress.Size = New System.Drawing.Size(328, 12)
        Me.LoadProgress.Step = 1
        Me.LoadProgress.TabIndex = 1025
        Me.LoadProgress.Visible = False
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.GhostWhite
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.FourthEntryTextbox)
        Me.MainPanel.Controls.Add(Me.EighthDetailLabel)
        Me.MainPanel.Controls.Add(Me.FifthEntryTextbox)
        Me.MainPanel.Controls.Add(Me.NinthDetailLabel)
        Me.MainPanel.Controls.Add(Me.SixthEntryTextbox)
        Me.MainPanel.Controls.Add(Me.TenthDetailLabel)
        Me.MainPanel.Controls.Add(Me.EnabledCheckBox)
        Me.MainPanel.Controls.Add(Me.StartDate)
        Me.MainPanel.Controls.Add(Me.StartDateLabel)
        Me.MainPanel.Controls.Add(Me.SearchBox)
        Me.MainPanel.Controls.Add(Me.StatusLabel)
        Me.MainPanel.Controls.Add(Me.ExportButton)
        Me.MainPanel.Controls.Add(Me.ImportButton)
        Me.MainPanel.Controls.Add(Me.NoteLabel)
        Me.MainPanel.Location = New System.Drawing.Point(0, 231)
        Me.MainPanel.Name = StringTable.GetCachedString2747()
        Me.MainPanel.Size = New System.Drawing.Size(800, 286)
        Me.MainPanel.TabIndex = 1019
        Me.MainPanel.Visible = False
        '
        'FourthEntryTextbox
        '
        Me.FourthEntryTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FourthEntryTextbox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.FourthEntryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.FourthEntryTextbox.AllowHelp = False
        Me.FourthEntryTextbox.AllowsNegative = False
        Me.FourthEntryTextbox.AllowsSpaces = True
        Me.FourthEntryTextbox.AllowType = False
        Me.FourthEntryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.FourthEntryTextbox.CharCase = True
        Me.FourthEntryTextbox.conStr = Nothing
        Me.FourthEntryTextbox.DecimalsPlaces = CType(0, Short)
        Me.FourthEntryTextbox.EnableHelpButton = False
        Me.FourthEntryTextbox.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthEntryTextbox.ForeColor = System.Drawing.Color.Black
        Me.FourthEntryTextbox.HasParentCntrl = True
        Me.FourthEntryTextbox.HelpFieldName = StringTable.DefaultValueText()
        Me.FourthEntryTextbox.HelpImage = Nothing
        Me.FourthEntryTextbox.HelpKeyField = StringTable.DefaultValueText()
        Me.FourthEntryTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.FourthEntryTextbox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.FourthEntryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.FourthEntryTextbox.Location = New System.Drawing.Point(78, 117)
        Me.FourthEntryTextbox.MaxValue = 999999999999999.0R
        Me.FourthEntryTextbox.MinValue = 0R
        Me.FourthEntryTextbox.Multiline = True
        Me.FourthEntryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.FourthEntryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.FourthEntryTextbox.Name = StringTable.GetCachedString2748()
        Me.FourthEntryTextbox.OpenHelpUp = False
        Me.FourthEntryTextbox.PinCode = False
        Me.FourthEntryTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FourthEntryTextbox.Size = New System.Drawing.Size(709, 160)
        Me.FourthEntryTextbox.TabIndex = 4
        Me.FourthEntryTextbox.TableName = StringTable.DefaultValueText()
        '
        'EighthDetailLabel
        '
        Me.EighthDetailLabel.AutoSize = True
        Me.EighthDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthDetailLabel.Location = New System.Drawing.Point(8, 118)
        Me.EighthDetailLabel.Name = StringTable.CachedString523()
        Me.EighthDetailLabel.Size = New System.Drawing.Size(67, 15)
        Me.EighthDetailLabel.TabIndex = 861
        Me.EighthDetailLabel.Text = StringTable.GetCachedString2749()
        '
        'FifthEntryTextbox
        '
        Me.FifthEntryTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FifthEntryTextbox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.FifthEntryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.FifthEntryTextbox.AllowHelp = False
        Me.FifthEntryTextbox.AllowsNegative = False
        Me.FifthEntryTextbox.AllowsSpaces = True
        Me.FifthEntryTextbox.AllowType = False
        Me.FifthEntryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.FifthEntryTextbox.CharCase = True
        Me.FifthEntryTextbox.conStr = Nothing
        Me.FifthEntryTextbox.DecimalsPlaces = CType(0, Short)
        Me.FifthEntryTextbox.EnableHelpButton = False
        Me.FifthEntryTextbox.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthEntryTextbox.ForeColor = System.Drawing.Color.Black
        Me.FifthEntryTextbox.HasParentCntrl = True
        Me.FifthEntryTextbox.HelpFieldName = StringTable.DefaultValueText()
        Me.FifthEntryTextbox.HelpImage = Nothing
        Me.FifthEntryTextbox.HelpKeyField = StringTable.DefaultValueText()
        Me.FifthEntryTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.FifthEntryTextbox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.FifthEntryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.FifthEntryTextbox.Location = New System.Drawing.Point(78, 88)
        Me.FifthEntryTextbox.MaxLength = 64
        Me.FifthEntryTextbox.MaxValue = 999999999999999.0R
        Me.FifthEntryTextbox.MinValue = 0R
        Me.FifthEntryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.FifthEntryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.FifthEntryTextbox.Name = StringTable.GetCachedString2750()
        Me.FifthEntryTextbox.OpenHelpUp = False
        Me.FifthEntryTextbox.PinCode = False
        Me.FifthEntryTextbox.Size = New System.Drawing.Size(193, 21)
        Me.FifthEntryTextbox.TabIndex = 3
        Me.FifthEntryTextbox.TableName = StringTable.DefaultValueText()
        '
        'NinthDetailLabel
        '
        Me.NinthDetailLabel.AutoSize = True
        Me.NinthDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthDetailLabel.Location = New System.Drawing.Point(8, 91)
        Me.NinthDetailLabel.Name = StringTable.NinthDetailLabelName()
        Me.NinthDetailLabel.Size = New System.Drawing.Size(51, 15)
        Me.NinthDetailLabel.TabIndex = 860
        Me.NinthDetailLabel.Text = StringTable.GetCachedString2751()
        '
        'SixthEntryTextbox
        '
        Me.SixthEntryTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SixthEntryTextbox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.SixthEntryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.SixthEntryTextbox.AllowHelp = False
        Me.SixthEntryTextbox.AllowsNegative = False
        Me.SixthEntryTextbox.AllowsSpaces = True
        Me.SixthEntryTextbox.AllowType = False
        Me.SixthEntryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SixthEntryTextbox.CharCase = True
        Me.SixthEntryTextbox.conStr = Nothing
        Me.SixthEntryTextbox.DecimalsPlaces = CType(0, Short)
        Me.SixthEntryTextbox.EnableHelpButton = False
        Me.SixthEntryTextbox.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthEntryTextbox.ForeColor = System.Drawing.Color.Black
        Me.SixthEntryTextbox.HasParentCntrl = True
        Me.SixthEntryTextbox.HelpFieldName = StringTable.DefaultValueText()
        Me.SixthEntryTextbox.HelpImage = Nothing
        Me.SixthEntryTextbox.HelpKeyField = StringTable.DefaultValueText()
        Me.SixthEntryTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.SixthEntryTextbox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.SixthEntryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.SixthEntryTextbox.Location = New System.Drawing.Point(78, 60)
        Me.SixthEntryTextbox.MaxLength = 64
        Me.SixthEntryTextbox.MaxValue = 999999999999999.0R
        Me.SixthEntryTextbox.MinValue = 0R
        Me.SixthEntryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.SixthEntryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.SixthEntryTextbox.Name = StringTable.GetCachedString2752()
        Me.SixthEntryTextbox.OpenHelpUp = False
        Me.SixthEntryTextbox.PinCode = False
        Me.SixthEntryTextbox.Size = New System.Drawing.Size(121, 21)
        Me.SixthEntryTextbox.TabIndex = 2
        Me.SixthEntryTextbox.TableName = StringTable.DefaultValueText()
        '
        'TenthDetailLabel
        '
        Me.TenthDetailLabel.AutoSize = True
        Me.TenthDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthDetailLabel.Location = New System.Drawing.Point(8, 63)
        Me.TenthDetailLabel.Name = StringTable.CachedString401()
        Me.TenthDetailLabel.Size = New System.Drawing.Size(33, 15)
        Me.TenthDetailLabel.TabIndex = 859
        Me.TenthDetailLabel.Text = StringTable.ColumnHeader3()
        '
        'EnabledCheckBox
        '
        Me.EnabledCheckBox.AutoSize = True
        Me.EnabledCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.EnabledCheckBox.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.EnabledCheckBox.Location = New System.Drawing.Point(660, 31)
        Me.EnabledCheckBox.Name = StringTable.GetCachedString2753()
        Me.EnabledCheckBox.Size = New System.Drawing.Size(130, 19)
        Me.EnabledCheckBox.TabIndex = 851
        Me.EnabledCheckBox.TabStop = False
        Me.EnabledCheckBox.Text = StringTable.GetCachedString2754()
        Me.EnabledCheckBox.UseVisualStyleBackColor = False
        '
        'StartDate
        '
        Me.StartDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.StartDate.ActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyName(), 9.0!)
        Me.StartDate.ActiveForeColor = System.Drawing.Color.Red
        Me.StartDate.AllowBlank = True
        Me.StartDate.CalOnUp = False
        Me.StartDate.calVisible = True
        Me.StartDate.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDate.ForeColor = System.Drawing.Color.Black
        Me.StartDate.InActiveBackColor = System.Drawing.Color.White
        Me.StartDate.InActiveFont = New System.Drawing.Font(StringTable.DateFontFamilyName(), 9.0!)
        Me.StartDate.InActiveForeColor = System.Drawing.Color.Black
        Me.StartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.StartDate.Location = New System.Drawing.Point(575, 32)
        Me.StartDate.Mask = StringTable.DateMask()
        Me.StartDate.MaxDate = New Date(CType(0, Long))
        Me.StartDate.MinDate = New Date(CType(0, Long))
        Me.StartDate.Name = StringTable.GetCachedString2755()
        Me.StartDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartDate.ShowCalButton = True
        Me.StartDate.Size = New System.Drawing.Size(69, 21)
        Me.StartDate.TabIndex = 20
        Me.StartDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.StartDate.ToolTipText = StringTable.DateToolTip()
        Me.StartDate.ValidatingType = GetType(Date)
        Me.StartDate.Visible = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateLabel.Location = New System.Drawing.Point(539, 35)
        Me.StartDateLabel.Name = StringTable.GetCachedString2756()
        Me.StartDateLabel.Size = New System.Drawing.Size(33, 15)
        Me.StartDateLabel.TabIndex = 160
        Me.StartDateLabel.Text = StringTable.ColumnHeader3()
        Me.StartDateLabel.Visible = False
        '
        'SearchBox
        '
        Me.SearchBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SearchBox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.SearchBox.ActiveForeColor = System.Drawing.Color.Black
        Me.SearchBox.AllowHelp = False
        Me.SearchBox.AllowsNegative = False
        Me.SearchBox.AllowsSpaces = True
        Me.SearchBox.AllowType = False
        Me.SearchBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SearchBox.CharCase = True
        Me.SearchBox.conStr = Nothing
        Me.SearchBox.DecimalsPlaces = CType(0, Short)
        Me.SearchBox.EnableHelpButton = False
        Me.SearchBox.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchBox.ForeColor = System.Drawing.Color.Black
        Me.SearchBox.HasParentCntrl = True
        Me.SearchBox.HelpFieldName = StringTable.DefaultValueText()
        Me.SearchBox.HelpImage = Nothing
        Me.SearchBox.HelpKeyField = StringTable.DefaultValueText()
        Me.SearchBox.InActiveBackColor = System.Drawing.Color.White
        Me.SearchBox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.SearchBox.InActiveForeColor = System.Drawing.Color.Black
        Me.SearchBox.Location = New System.Drawing.Point(78, 32)
        Me.SearchBox.MaxLength = 64
        Me.SearchBox.MaxValue = 999999999999999.0R
        Me.SearchBox.MinValue = 0R
        Me.SearchBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.SearchBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.SearchBox.Name = StringTable.GetCachedString2757()
        Me.SearchBox.OpenHelpUp = False
        Me.SearchBox.PinCode = False
        Me.SearchBox.Size = New System.Drawing.Size(458, 21)
        Me.SearchBox.TabIndex = 1
        Me.SearchBox.TableName = StringTable.DefaultValueText()
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(8, 35)
        Me.StatusLabel.Name = StringTable.GetCachedString2758()
        Me.StatusLabel.Size = New System.Drawing.Size(28, 15)
        Me.StatusLabel.TabIndex = 157
        Me.StatusLabel.Text = StringTable.GetStringSlot2647()
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.Honeydew
        Me.ExportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExportButton.FlatAppearance.BorderSize = 2
        Me.ExportButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.Maroon
        Me.ExportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportButton.ImageKey = StringTable.DefaultImageKey()
        Me.ExportButton.Location = New System.Drawing.Point(728, 64)
        Me.ExportButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExportButton.Name = StringTable.GetCachedString2759()
        Me.ExportButton.Size = New System.Drawing.Size(59, 45)
        Me.ExportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.ExportButton.TabIndex = 5
        Me.ExportButton.Text = StringTable.LazyString2055()
        Me.ExportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'ImportButton
        '
        Me.ImportButton.BackColor = System.Drawing.Color.White
        Me.ImportButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ImportButton.FlatAppearance.BorderSize = 2
        Me.ImportButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImportButton.ImageKey = StringTable.DefaultImageKey()
        Me.ImportButton.Location = New System.Drawing.Point(750, 0)
        Me.ImportButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ImportButton.Name = StringTable.GetCachedString2760()
        Me.ImportButton.Size = New System.Drawing.Size(49, 23)
        Me.ImportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.ImportButton.TabIndex = 7
        Me.ImportButton.Text = StringTable.CloseText()
        Me.ImportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ImportButton.UseVisualStyleBackColor = False
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NoteLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NoteLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.Black
        Me.NoteLabel.Location = New System.Drawing.Point(0, 0)
        Me.NoteLabel.Name = StringTable.GetCachedString2761()
        Me.NoteLabel.Size = New System.Drawing.Size(798, 23)
        Me.NoteLabel.TabIndex = 97
        Me.NoteLabel.Text = StringTable.GetCachedString2762()
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.White
        Me.FilterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FilterPanel.Controls.Add(Me.TextBox1)
        Me.FilterPanel.Controls.Add(Me.Label6)
        Me.FilterPanel.Controls.Add(Me.FilterCombo)
        Me.FilterPanel.Controls.Add(Me.QuantityBox)
        Me.FilterPanel.Controls.Add(Me.FilterLabel)
        Me.FilterPanel.Controls.Add(Me.TotalLabel)
        Me.FilterPanel.Controls.Add(Me.ResetButton)
        Me.FilterPanel.Controls.Add(Me.SearchButton)
        Me.FilterPanel.Controls.Add(Me.CountLabel)
        Me.FilterPanel.Location = New System.Drawing.Point(0, 402)
        Me.FilterPanel.Name = StringTable.GetCachedString2763()
        Me.FilterPanel.Size = New System.Drawing.Size(800, 115)
        Me.FilterPanel.TabIndex = 1020
        Me.FilterPanel.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox1.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.TextBox1.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox1.AllowHelp = False
        Me.TextBox1.AllowsNegative = False
        Me.TextBox1.AllowsSpaces = True
        Me.TextBox1.AllowType = False
        Me.TextBox1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TextBox1.CharCase = True
        Me.TextBox1.conStr = Nothing
        Me.TextBox1.DecimalsPlaces = CType(0, Short)
        Me.TextBox1.EnableHelpButton = False
        Me.TextBox1.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.HasParentCntrl = True
        Me.TextBox1.HelpFieldName = StringTable.DefaultValueText()
        Me.TextBox1.HelpImage = Nothing
        Me.TextBox1.HelpKeyField = StringTable.DefaultValueText()
        Me.TextBox1.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox1.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.TextBox1.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(146, 86)
        Me.TextBox1.MaxLength = 64
        Me.TextBox1.MaxValue = 999999999999999.0R
        Me.TextBox1.MinValue = 0R
        Me.TextBox1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.TextBox1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.TextBox1.Name = StringTable.GetCachedString2764()
        Me.TextBox1.OpenHelpUp = False
        Me.TextBox1.PinCode = False
        Me.TextBox1.Size = New System.Drawing.Size(121, 21)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.TableName = StringTable.DefaultValueText()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(41, 89)
        Me.Label6.Name = StringTable.Label6Name()
        Me.Label6.Size = New System.Drawing.Size(88, 15)
        Me.Label6.TabIndex = 861
        Me.Label6.Text = StringTable.GetCachedString2765()
        '
        'FilterCombo
        '
        Me.FilterCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FilterCombo.FormattingEnabled = True
        Me.FilterCombo.Items.AddRange(New Object() {StringTable.GetStringSlot2558(), StringTable.GetCachedString2766()})
        Me.FilterCombo.Location = New System.Drawing.Point(146, 32)
        Me.FilterCombo.Name = StringTable.GetCachedString2767()
        Me.FilterCombo.Size = New System.Drawing.Size(263, 21)
        Me.FilterCombo.TabIndex = 1
        '
        'QuantityBox
        '
        Me.QuantityBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.QuantityBox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.QuantityBox.ActiveForeColor = System.Drawing.Color.Black
        Me.QuantityBox.AllowHelp = False
        Me.QuantityBox.AllowsNegative = False
        Me.QuantityBox.AllowsSpaces = True
        Me.QuantityBox.AllowType = False
        Me.QuantityBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.QuantityBox.CharCase = True
        Me.QuantityBox.conStr = Nothing
        Me.QuantityBox.DecimalsPlaces = CType(0, Short)
        Me.QuantityBox.EnableHelpButton = False
        Me.QuantityBox.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityBox.ForeColor = System.Drawing.Color.Black
        Me.QuantityBox.HasParentCntrl = True
        Me.QuantityBox.HelpFieldName = StringTable.DefaultValueText()
        Me.QuantityBox.HelpImage = Nothing
        Me.QuantityBox.HelpKeyField = StringTable.DefaultValueText()
        Me.QuantityBox.InActiveBackColor = System.Drawing.Color.White
        Me.QuantityBox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.QuantityBox.InActiveForeColor = System.Drawing.Color.Black
        Me.QuantityBox.Location = New System.Drawing.Point(146, 59)
        Me.QuantityBox.MaxLength = 100
        Me.QuantityBox.MaxValue = 999999999999999.0R
        Me.QuantityBox.MinValue = 0R
        Me.QuantityBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.QuantityBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.QuantityBox.Name = StringTable.GetCachedString2768()
        Me.QuantityBox.OpenHelpUp = False
        Me.QuantityBox.PinCode = False
        Me.QuantityBox.Size = New System.Drawing.Size(554, 21)
        Me.QuantityBox.TabIndex = 2
        Me.QuantityBox.TableName = StringTable.DefaultValueText()
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSize = True
        Me.FilterLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterLabel.ForeColor = System.Drawing.Color.Maroon
        Me.FilterLabel.Location = New System.Drawing.Point(41, 62)
        Me.FilterLabel.Name = StringTable.GetString831()
        Me.FilterLabel.Size = New System.Drawing.Size(93, 15)
        Me.FilterLabel.TabIndex = 160
        Me.FilterLabel.Text = StringTable.GetStringSlot2664()
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSize = True
        Me.TotalLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.TotalLabel.ForeColor = System.Drawing.Color.Maroon
        Me.TotalLabel.Location = New System.Drawing.Point(41, 34)
        Me.TotalLabel.Name = StringTable.TotalLabelName()
        Me.TotalLabel.Size = New System.Drawing.Size(93, 15)
        Me.TotalLabel.TabIndex = 157
        Me.TotalLabel.Text = StringTable.GetCachedString2769()
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.Snow
        Me.ResetButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ResetButton.FlatAppearance.BorderSize = 2
        Me.ResetButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.ForeColor = System.Drawing.Color.Maroon
        Me.ResetButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ResetButton.ImageKey = StringTable.DefaultImageKey()
        Me.ResetButton.Location = New System.Drawing.Point(721, 34)
        Me.ResetButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ResetButton.Name = StringTable.GetCachedString2770()
        Me.ResetButton.Size = New System.Drawing.Size(61, 65)
        Me.ResetButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.ResetButton.TabIndex = 5
        Me.ResetButton.Text = StringTable.LazyString2055()
        Me.ResetButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.White
        Me.SearchButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SearchButton.FlatAppearance.BorderSize = 2
        Me.SearchButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchButton.ImageKey = StringTable.DefaultImageKey()
        Me.SearchButton.Location = New System.Drawing.Point(750, 0)
        Me.SearchButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchButton.Name = StringTable.GetCachedString2771()
        Me.SearchButton.Size = New System.Drawing.Size(49, 23)
        Me.SearchButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.SearchButton.TabIndex = 6
        Me.SearchButton.Text = StringTable.CloseText()
        Me.SearchButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Snow
        Me.CountLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.CountLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.ForeColor = System.Drawing.Color.Maroon
        Me.CountLabel.Location = New System.Drawing.Point(0, 0)
        Me.CountLabel.Name = StringTable.CachedString606()
        Me.CountLabel.Size = New System.Drawing.Size(798, 24)
        Me.CountLabel.TabIndex = 97
        Me.CountLabel.Text = StringTable.GetCachedString2772()
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.GhostWhite
        Me.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ContentPanel.Controls.Add(Me.RadioButton1)
        Me.ContentPanel.Controls.Add(Me.RadioButton2)
        Me.ContentPanel.Controls.Add(Me.SecondActionButton)
        Me.ContentPanel.Controls.Add(Me.FirstEntryTextbox)
        Me.ContentPanel.Controls.Add(Me.FirstDetailLabel)
        Me.ContentPanel.Controls.Add(Me.ThirdActionButton)
        Me.ContentPanel.Controls.Add(Me.FourthActionButton)
        Me.ContentPanel.Controls.Add(Me.SecondDetailLabel)
        Me.ContentPanel.Controls.Add(Me.Label8)
        Me.ContentPanel.Location = New System.Drawing.Point(0, 421)
        Me.ContentPanel.Name = StringTable.GetCachedString2773()
        Me.ContentPanel.Size = New System.Drawing.Size(800, 96)
        Me.ContentPanel.TabIndex = 1021
        Me.ContentPanel.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.White
        Me.RadioButton1.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(93, 59)
        Me.RadioButton1.Name = StringTable.GetCachedString2774()
        Me.RadioButton1.Size = New System.Drawing.Size(52, 19)
        Me.RadioButton1.TabIndex = 29
        Me.RadioButton1.Text = StringTable.GetCachedString2775()
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.White
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(93, 34)
        Me.RadioButton2.Name = StringTable.GetCachedString2776()
        Me.RadioButton2.Size = New System.Drawing.Size(81, 19)
        Me.RadioButton2.TabIndex = 28
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = StringTable.GetCachedString2777()
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'SecondActionButton
        '
        Me.SecondActionButton.BackColor = System.Drawing.Color.White
        Me.SecondActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SecondActionButton.FlatAppearance.BorderSize = 2
        Me.SecondActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 7.0!)
        Me.SecondActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SecondActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.SecondActionButton.Location = New System.Drawing.Point(639, 52)
        Me.SecondActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SecondActionButton.Name = StringTable.GetCachedString2778()
        Me.SecondActionButton.Size = New System.Drawing.Size(49, 23)
        Me.SecondActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.SecondActionButton.TabIndex = 2
        Me.SecondActionButton.Text = StringTable.GetCachedString2779()
        Me.SecondActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SecondActionButton.UseVisualStyleBackColor = False
        '
        'FirstEntryTextbox
        '
        Me.FirstEntryTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.FirstEntryTextbox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.FirstEntryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.FirstEntryTextbox.AllowHelp = False
        Me.FirstEntryTextbox.AllowsNegative = False
        Me.FirstEntryTextbox.AllowsSpaces = True
        Me.FirstEntryTextbox.AllowType = False
        Me.FirstEntryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.FirstEntryTextbox.CharCase = True
        Me.FirstEntryTextbox.conStr = Nothing
        Me.FirstEntryTextbox.DecimalsPlaces = CType(0, Short)
        Me.FirstEntryTextbox.EnableHelpButton = False
        Me.FirstEntryTextbox.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstEntryTextbox.ForeColor = System.Drawing.Color.Black
        Me.FirstEntryTextbox.HasParentCntrl = True
        Me.FirstEntryTextbox.HelpFieldName = StringTable.DefaultValueText()
        Me.FirstEntryTextbox.HelpImage = Nothing
        Me.FirstEntryTextbox.HelpKeyField = StringTable.DefaultValueText()
        Me.FirstEntryTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.FirstEntryTextbox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.FirstEntryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.FirstEntryTextbox.Location = New System.Drawing.Point(210, 54)
        Me.FirstEntryTextbox.MaxLength = 100
        Me.FirstEntryTextbox.MaxValue = 999999999999999.0R
        Me.FirstEntryTextbox.MinValue = 0R
        Me.FirstEntryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.FirstEntryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.FirstEntryTextbox.Name = StringTable.GetCachedString2780()
        Me.FirstEntryTextbox.OpenHelpUp = False
        Me.FirstEntryTextbox.PinCode = False
        Me.FirstEntryTextbox.Size = New System.Drawing.Size(426, 21)
        Me.FirstEntryTextbox.TabIndex = 1
        Me.FirstEntryTextbox.TableName = StringTable.DefaultValueText()
        '
        'FirstDetailLabel
        '
        Me.FirstDetailLabel.AutoSize = True
        Me.FirstDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.FirstDetailLabel.Location = New System.Drawing.Point(210, 34)
        Me.FirstDetailLabel.Name = StringTable.FirstDetailLabelName()
        Me.FirstDetailLabel.Size = New System.Drawing.Size(70, 15)
        Me.FirstDetailLabel.TabIndex = 157
        Me.FirstDetailLabel.Text = StringTable.GetCachedString2781()
        '
        'ThirdActionButton
        '
        Me.ThirdActionButton.BackColor = System.Drawing.Color.Honeydew
        Me.ThirdActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ThirdActionButton.FlatAppearance.BorderSize = 2
        Me.ThirdActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdActionButton.ForeColor = System.Drawing.Color.Maroon
        Me.ThirdActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ThirdActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.ThirdActionButton.Location = New System.Drawing.Point(723, 39)
        Me.ThirdActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ThirdActionButton.Name = StringTable.GetCachedString2782()
        Me.ThirdActionButton.Size = New System.Drawing.Size(59, 45)
        Me.ThirdActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.ThirdActionButton.TabIndex = 4
        Me.ThirdActionButton.Text = StringTable.GetCachedString2783()
        Me.ThirdActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ThirdActionButton.UseVisualStyleBackColor = False
        '
        'FourthActionButton
        '
        Me.FourthActionButton.BackColor = System.Drawing.Color.White
        Me.FourthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.FourthActionButton.FlatAppearance.BorderSize = 2
        Me.FourthActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 7.0!)
        Me.FourthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FourthActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.FourthActionButton.Location = New System.Drawing.Point(757, 1)
        Me.FourthActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FourthActionButton.Name = StringTable.GetCachedString2784()
        Me.FourthActionButton.Size = New System.Drawing.Size(37, 21)
        Me.FourthActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.FourthActionButton.TabIndex = 5
        Me.FourthActionButton.Text = StringTable.CloseText()
        Me.FourthActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.FourthActionButton.UseVisualStyleBackColor = False
        '
        'SecondDetailLabel
        '
        Me.SecondDetailLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SecondDetailLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecondDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondDetailLabel.ForeColor = System.Drawing.Color.Black
        Me.SecondDetailLabel.Location = New System.Drawing.Point(0, 0)
        Me.SecondDetailLabel.Name = StringTable.SecondDetailLabelName()
        Me.SecondDetailLabel.Size = New System.Drawing.Size(798, 23)
        Me.SecondDetailLabel.TabIndex = 97
        Me.SecondDetailLabel.Text = StringTable.GetCachedString2785()
        Me.SecondDetailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(29, 28)
        Me.Label8.Name = StringTable.CachedString500()
        Me.Label8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(162, 57)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = StringTable.GetCachedString2739()
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ItemGrid
        '
        Me.ItemGrid.BackColor = System.Drawing.Color.White
        Me.ItemGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ItemGrid.Controls.Add(Me.TwelfthActionButton)
        Me.ItemGrid.Controls.Add(Me.SixthActionButton)
        Me.ItemGrid.Controls.Add(Me.ConfirmButton)
        Me.ItemGrid.Controls.Add(Me.SeventhActionButton)
        Me.ItemGrid.Controls.Add(Me.SearchTextBox)
        Me.ItemGrid.Controls.Add(Me.ThirdDetailLabel)
        Me.ItemGrid.Controls.Add(Me.ResultGrid)
        Me.ItemGrid.DbFieldNames = Nothing
        Me.ItemGrid.DbPassword = StringTable.DefaultValueText()
        Me.ItemGrid.DbSourceFile = StringTable.DefaultValueText()
        Me.ItemGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Access_Db
        Me.ItemGrid.DbTableName = StringTable.TableNameText()
        Me.ItemGrid.DesignChngOn = False
        Me.ItemGrid.DGrdLst = Me.ResultGrid
        Me.ItemGrid.Location = New System.Drawing.Point(391, 33)
        Me.ItemGrid.Name = StringTable.GetString960()
        Me.ItemGrid.SetDbFldToQry = False
        Me.ItemGrid.Size = New System.Drawing.Size(409, 484)
        Me.ItemGrid.TabIndex = 1024
        Me.ItemGrid.TxtSearch = Me.SearchTextBox
        Me.ItemGrid.Visible = False
        '
        'TwelfthActionButton
        '
        Me.TwelfthActionButton.BackColor = System.Drawing.Color.MintCream
        Me.TwelfthActionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TwelfthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.TwelfthActionButton.FlatAppearance.BorderSize = 2
        Me.TwelfthActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwelfthActionButton.ForeColor = System.Drawing.Color.Black
        Me.TwelfthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TwelfthActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.TwelfthActionButton.Location = New System.Drawing.Point(343, 452)
        Me.TwelfthActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.TwelfthActionButton.Name = StringTable.GetCachedString2786()
        Me.TwelfthActionButton.Size = New System.Drawing.Size(60, 24)
        Me.TwelfthActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.TwelfthActionButton.TabIndex = 553
        Me.TwelfthActionButton.Text = StringTable.LazyString2117()
        Me.TwelfthActionButton.UseVisualStyleBackColor = False
        '
        'SixthActionButton
        '
        Me.SixthActionButton.BackColor = System.Drawing.Color.White
        Me.SixthActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthActionButton.Location = New System.Drawing.Point(284, 452)
        Me.SixthActionButton.Name = StringTable.GetString964()
        Me.SixthActionButton.Size = New System.Drawing.Size(33, 24)
        Me.SixthActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.SixthActionButton.TabIndex = 552
        Me.SixthActionButton.Text = StringTable.FirstItemText()
        Me.SixthActionButton.UseVisualStyleBackColor = False
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.White
        Me.ConfirmButton.Location = New System.Drawing.Point(238, 452)
        Me.ConfirmButton.Name = StringTable.GetCachedString2787()
        Me.ConfirmButton.Size = New System.Drawing.Size(44, 24)
        Me.ConfirmButton.TabIndex = 551
        Me.ConfirmButton.Text = StringTable.GetString966()
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'SeventhActionButton
        '
        Me.SeventhActionButton.BackColor = System.Drawing.Color.Snow
        Me.SeventhActionButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SeventhActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SeventhActionButton.FlatAppearance.BorderSize = 2
        Me.SeventhActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeventhActionButton.ForeColor = System.Drawing.Color.Black
        Me.SeventhActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SeventhActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.SeventhActionButton.Location = New System.Drawing.Point(4, 452)
        Me.SeventhActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SeventhActionButton.Name = StringTable.GetString981()
        Me.SeventhActionButton.Size = New System.Drawing.Size(41, 24)
        Me.SeventhActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.SeventhActionButton.TabIndex = 114
        Me.SeventhActionButton.Text = StringTable.CloseText()
        Me.SeventhActionButton.UseVisualStyleBackColor = False
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(89, 454)
        Me.SearchTextBox.Name = StringTable.GetString982()
        Me.SearchTextBox.Size = New System.Drawing.Size(143, 20)
        Me.SearchTextBox.TabIndex = 113
        '
        'ThirdDetailLabel
        '
        Me.ThirdDetailLabel.AutoSize = True
        Me.ThirdDetailLabel.Location = New System.Drawing.Point(48, 458)
        Me.ThirdDetailLabel.Name = StringTable.ThirdDetailLabelName()
        Me.ThirdDetailLabel.Size = New System.Drawing.Size(41, 13)
        Me.ThirdDetailLabel.TabIndex = 112
        Me.ThirdDetailLabel.Text = StringTable.GetString832()
        '
        'ResultGrid
        '
        Me.ResultGrid.AllowUserToAddRows = False
        Me.ResultGrid.AllowUserToResizeRows = False
        Me.ResultGrid.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.ResultGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckColumn, Me.FirstTextColumn, Me.SecondTextColumn, Me.ThirdTextColumn, Me.FourthTextColumn, Me.FifthTextColumn, Me.SixthTextColumn, Me.SeventhTextColumn, Me.EighthTextColumn})
        Me.ResultGrid.Location = New System.Drawing.Point(-1, -1)
        Me.ResultGrid.MultiSelect = False
        Me.ResultGrid.Name = StringTable.GetCachedString2788()
        Me.ResultGrid.RowHeadersVisible = False
        Me.ResultGrid.RowHeadersWidth = 10
        DataGridViewCellStyle10.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultGrid.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.ResultGrid.Size = New System.Drawing.Size(409, 447)
        Me.ResultGrid.TabIndex = 6
        '
        'CheckColumn
        '
        Me.CheckColumn.HeaderText = StringTable.CachedText1437()
        Me.CheckColumn.Name = StringTable.GetCachedString2789()
        Me.CheckColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CheckColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CheckColumn.Width = 17
        '
        'FirstTextColumn
        '
        Me.FirstTextColumn.DataPropertyName = StringTable.DataPropertyKey1()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.FirstTextColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.FirstTextColumn.HeaderText = StringTable.GetString942()
        Me.FirstTextColumn.Name = StringTable.GetString969()
        Me.FirstTextColumn.ReadOnly = True
        Me.FirstTextColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FirstTextColumn.Width = 120
        '
        'SecondTextColumn
        '
        Me.SecondTextColumn.DataPropertyName = StringTable.GetString972()
        Me.SecondTextColumn.HeaderText = StringTable.GetString973()
        Me.SecondTextColumn.Name = StringTable.GetCachedString2790()
        Me.SecondTextColumn.ReadOnly = True
        Me.SecondTextColumn.Width = 80
        '
        'ThirdTextColumn
        '
        Me.ThirdTextColumn.DataPropertyName = StringTable.DataPropertyKey2()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ThirdTextColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.ThirdTextColumn.HeaderText = StringTable.TableNameText()
        Me.ThirdTextColumn.Name = StringTable.GetString975()
        Me.ThirdTextColumn.ReadOnly = True
        Me.ThirdTextColumn.Width = 70
        '
        'FourthTextColumn
        '
        Me.FourthTextColumn.DataPropertyName = StringTable.GetString976()
        Me.FourthTextColumn.HeaderText = StringTable.ColumnHeader1()
        Me.FourthTextColumn.Name = StringTable.GetString977()
        Me.FourthTextColumn.ReadOnly = True
        Me.FourthTextColumn.Width = 70
        '
        'FifthTextColumn
        '
        Me.FifthTextColumn.DataPropertyName = StringTable.DataPropertyKey4()
        Me.FifthTextColumn.HeaderText = StringTable.ColumnHeader2()
        Me.FifthTextColumn.Name = StringTable.GetString971()
        Me.FifthTextColumn.ReadOnly = True
        Me.FifthTextColumn.Width = 50
        '
        'SixthTextColumn
        '
        Me.SixthTextColumn.DataPropertyName = StringTable.DataPropertyKey3()
        Me.SixthTextColumn.HeaderText = StringTable.GetString953()
        Me.SixthTextColumn.Name = StringTable.GetString970()
        Me.SixthTextColumn.ReadOnly = True
        Me.SixthTextColumn.Visible = False
        Me.SixthTextColumn.Width = 50
        '
        'SeventhTextColumn
        '
        Me.SeventhTextColumn.DataPropertyName = StringTable.GetString978()
        Me.SeventhTextColumn.HeaderText = StringTable.ColumnHeader6()
        Me.SeventhTextColumn.Name = StringTable.GetString979()
        Me.SeventhTextColumn.ReadOnly = True
        Me.SeventhTextColumn.Width = 50
        '
        'EighthTextColumn
        '
        Me.EighthTextColumn.DataPropertyName = StringTable.DataPropertyKey5()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EighthTextColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.EighthTextColumn.HeaderText = StringTable.ColumnHeader7()
        Me.EighthTextColumn.Name = StringTable.GetString980()
        Me.EighthTextColumn.ReadOnly = True
        Me.EighthTextColumn.Visible = False
        Me.EighthTextColumn.Width = 56
        '
        'ResultPanel
        '
        Me.ResultPanel.BackColor = System.Drawing.Color.White
        Me.ResultPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ResultPanel.Controls.Add(Me.EighthActionButton)
        Me.ResultPanel.Controls.Add(Me.SecondEntryTextbox)
        Me.ResultPanel.Controls.Add(Me.FourthDetailLabel)
        Me.ResultPanel.Controls.Add(Me.NinthActionButton)
        Me.ResultPanel.Controls.Add(Me.TenthActionButton)
        Me.ResultPanel.Controls.Add(Me.FifthDetailLabel)
        Me.ResultPanel.Location = New System.Drawing.Point(0, 421)
        Me.ResultPanel.Name = StringTable.GetCachedString2791()
        Me.ResultPanel.Size = New System.Drawing.Size(800, 96)
        Me.ResultPanel.TabIndex = 1025
        Me.ResultPanel.Visible = False
        '
        'EighthActionButton
        '
        Me.EighthActionButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.EighthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.EighthActionButton.FlatAppearance.BorderSize = 2
        Me.EighthActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EighthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EighthActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.EighthActionButton.Location = New System.Drawing.Point(506, 46)
        Me.EighthActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.EighthActionButton.Name = StringTable.GetCachedString2792()
        Me.EighthActionButton.Size = New System.Drawing.Size(63, 23)
        Me.EighthActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.EighthActionButton.TabIndex = 2
        Me.EighthActionButton.Text = StringTable.GetCachedString2779()
        Me.EighthActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.EighthActionButton.UseVisualStyleBackColor = False
        '
        'SecondEntryTextbox
        '
        Me.SecondEntryTextbox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.SecondEntryTextbox.ActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.SecondEntryTextbox.ActiveForeColor = System.Drawing.Color.Black
        Me.SecondEntryTextbox.AllowHelp = False
        Me.SecondEntryTextbox.AllowsNegative = False
        Me.SecondEntryTextbox.AllowsSpaces = True
        Me.SecondEntryTextbox.AllowType = False
        Me.SecondEntryTextbox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.SecondEntryTextbox.CharCase = True
        Me.SecondEntryTextbox.conStr = Nothing
        Me.SecondEntryTextbox.DecimalsPlaces = CType(0, Short)
        Me.SecondEntryTextbox.EnableHelpButton = False
        Me.SecondEntryTextbox.Font = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondEntryTextbox.ForeColor = System.Drawing.Color.Black
        Me.SecondEntryTextbox.HasParentCntrl = True
        Me.SecondEntryTextbox.HelpFieldName = StringTable.DefaultValueText()
        Me.SecondEntryTextbox.HelpImage = Nothing
        Me.SecondEntryTextbox.HelpKeyField = StringTable.DefaultValueText()
        Me.SecondEntryTextbox.InActiveBackColor = System.Drawing.Color.White
        Me.SecondEntryTextbox.InActiveFont = New System.Drawing.Font(StringTable.AltFontFamilyName(), 9.0!)
        Me.SecondEntryTextbox.InActiveForeColor = System.Drawing.Color.Black
        Me.SecondEntryTextbox.Location = New System.Drawing.Point(146, 47)
        Me.SecondEntryTextbox.MaxLength = 100
        Me.SecondEntryTextbox.MaxValue = 999999999999999.0R
        Me.SecondEntryTextbox.MinValue = 0R
        Me.SecondEntryTextbox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GenTextBox
        Me.SecondEntryTextbox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.GenTextBox
        Me.SecondEntryTextbox.Name = StringTable.GetCachedString2793()
        Me.SecondEntryTextbox.OpenHelpUp = False
        Me.SecondEntryTextbox.PinCode = False
        Me.SecondEntryTextbox.Size = New System.Drawing.Size(357, 21)
        Me.SecondEntryTextbox.TabIndex = 1
        Me.SecondEntryTextbox.TableName = StringTable.DefaultValueText()
        '
        'FourthDetailLabel
        '
        Me.FourthDetailLabel.AutoSize = True
        Me.FourthDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.FourthDetailLabel.Location = New System.Drawing.Point(41, 50)
        Me.FourthDetailLabel.Name = StringTable.FourthDetailLabelName()
        Me.FourthDetailLabel.Size = New System.Drawing.Size(60, 15)
        Me.FourthDetailLabel.TabIndex = 157
        Me.FourthDetailLabel.Text = StringTable.GetCachedString2794()
        '
        'NinthActionButton
        '
        Me.NinthActionButton.BackColor = System.Drawing.Color.Honeydew
        Me.NinthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.NinthActionButton.FlatAppearance.BorderSize = 2
        Me.NinthActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NinthActionButton.ForeColor = System.Drawing.Color.Maroon
        Me.NinthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NinthActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.NinthActionButton.Location = New System.Drawing.Point(679, 35)
        Me.NinthActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.NinthActionButton.Name = StringTable.GetCachedString2795()
        Me.NinthActionButton.Size = New System.Drawing.Size(59, 45)
        Me.NinthActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.NinthActionButton.TabIndex = 4
        Me.NinthActionButton.Text = StringTable.GetCachedString2796()
        Me.NinthActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.NinthActionButton.UseVisualStyleBackColor = False
        '
        'TenthActionButton
        '
        Me.TenthActionButton.BackColor = System.Drawing.Color.White
        Me.TenthActionButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.TenthActionButton.FlatAppearance.BorderSize = 2
        Me.TenthActionButton.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TenthActionButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TenthActionButton.ImageKey = StringTable.DefaultImageKey()
        Me.TenthActionButton.Location = New System.Drawing.Point(748, 2)
        Me.TenthActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.TenthActionButton.Name = StringTable.GetCachedString2797()
        Me.TenthActionButton.Size = New System.Drawing.Size(43, 22)
        Me.TenthActionButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.TenthActionButton.TabIndex = 5
        Me.TenthActionButton.Text = StringTable.CloseText()
        Me.TenthActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.TenthActionButton.UseVisualStyleBackColor = False
        '
        'FifthDetailLabel
        '
        Me.FifthDetailLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FifthDetailLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FifthDetailLabel.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthDetailLabel.ForeColor = System.Drawing.Color.Black
        Me.FifthDetailLabel.Location = New System.Drawing.Point(0, 0)
        Me.FifthDetailLabel.Name = StringTable.FifthDetailLabelName()
        Me.FifthDetailLabel.Size = New System.Drawing.Size(798, 30)
        Me.FifthDetailLabel.TabIndex = 97
        Me.FifthDetailLabel.Text = StringTable.GetCachedString2798()
        Me.FifthDetailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(250, 108)
        Me.Panel1.Name = StringTable.GetCachedString2799()
        Me.Panel1.Size = New System.Drawing.Size(218, 283)
        Me.Panel1.TabIndex = 1026
        Me.Panel1.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Label9.Location = New System.Drawing.Point(9, 260)
        Me.Label9.Name = StringTable.GetCachedString2800()
        Me.Label9.Size = New System.Drawing.Size(200, 15)
        Me.Label9.TabIndex = 1110
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.0!)
        Me.Label10.Location = New System.Drawing.Point(9, 239)
        Me.Label10.Name = StringTable.GetCachedString2801()
        Me.Label10.Size = New System.Drawing.Size(200, 15)
        Me.Label10.TabIndex = 158
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(9, 81)
        Me.PictureBox2.Name = StringTable.GetCachedString2802()
        Me.PictureBox2.Size = New System.Drawing.Size(200, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 1109
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 11.0!, System.Drawing.FontStyle.Bold)
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Location = New System.Drawing.Point(191, 3)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = StringTable.GetCachedString2803()
        Me.Button3.Size = New System.Drawing.Size(22, 23)
        Me.Button3.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Radio
        Me.Button3.TabIndex = 1013
        Me.Button3.TabStop = False
        Me.Button3.Text = StringTable.CloseSymbol()
        Me.Button3.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(9, 33)
        Me.PictureBox1.Name = StringTable.GetCachedString2804()
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font(StringTable.FontFamilyName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = StringTable.CachedString399()
        Me.Label3.Size = New System.Drawing.Size(216, 30)
        Me.Label3.TabIndex = 1108
        Me.Label3.Text = StringTable.GetCachedString2805()
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DetailPanel)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.ResultPanel)
        Me.Controls.Add(Me.ItemGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FilterPanel)
        Me.Controls.Add(Me.ContentPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.GetCachedString2806()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.GetCachedString2806()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailPanel.ResumeLayout(False)
        Me.DetailPanel.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.ItemGrid.ResumeLayout(False)
        Me.ItemGrid.PerformLayout()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultPanel.ResumeLayout(False)
        Me.ResultPanel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
