Imports Localization

Namespace Reports
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.SearchButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.CancelXButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.ApplyButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.OptionBox5 = New System.Windows.Forms.CheckBox()
        Me.OptionBox6 = New System.Windows.Forms.CheckBox()
        Me.OptionBox7 = New System.Windows.Forms.CheckBox()
        Me.OptionBox8 = New System.Windows.Forms.CheckBox()
        Me.OptionBox9 = New System.Windows.Forms.CheckBox()
        Me.OptionBox10 = New System.Windows.Forms.CheckBox()
        Me.OptionBox11 = New System.Windows.Forms.CheckBox()
        Me.OptionBox1 = New System.Windows.Forms.CheckBox()
        Me.OptionBox2 = New System.Windows.Forms.CheckBox()
        Me.OptionBox3 = New System.Windows.Forms.CheckBox()
        Me.OptionBox4 = New System.Windows.Forms.CheckBox()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.BrowseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.FilterNoteLabel = New System.Windows.Forms.Label()
        Me.LogPanel = New System.Windows.Forms.Panel()
        Me.OptionBox23 = New System.Windows.Forms.CheckBox()
        Me.SubmitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CheckBox01 = New System.Windows.Forms.CheckBox()
        Me.CheckBox02 = New System.Windows.Forms.CheckBox()
        Me.CheckBox03 = New System.Windows.Forms.CheckBox()
        Me.CheckBox04 = New System.Windows.Forms.CheckBox()
        Me.CheckBox05 = New System.Windows.Forms.CheckBox()
        Me.CheckBox06 = New System.Windows.Forms.CheckBox()
        Me.CheckBox07 = New System.Windows.Forms.CheckBox()
        Me.CheckBox08 = New System.Windows.Forms.CheckBox()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.Panel01 = New System.Windows.Forms.Panel()
        Me.StylishButton01 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CheckBox09 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.UploadGstReturnButton = New myGTOOL.Tools.MyButton()
        Me.QuickUploadButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ClearTokenFileButton = New System.Windows.Forms.Button()
        Me.Panel03 = New System.Windows.Forms.Panel()
        Me.StylishButton12 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label07 = New System.Windows.Forms.Label()
        Me.StylishButton11 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label06 = New System.Windows.Forms.Label()
        Me.StylishButton08 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.StylishButton09 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.StylishButton10 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Button03 = New System.Windows.Forms.Button()
        Me.Button02 = New System.Windows.Forms.Button()
        Me.Button01 = New System.Windows.Forms.Button()
        Me.StylishButton03 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.StylishButton02 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ModeRadioTwo = New System.Windows.Forms.RadioButton()
        Me.CloseButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ModeRadioOne = New System.Windows.Forms.RadioButton()
        Me.ResetButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.HelpInfoButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ExportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ImportButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.Label03 = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.StylishButton13 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ToolbarPanel = New System.Windows.Forms.Panel()
        Me.GotoFileLocationButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CopyJsonFileButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Button05 = New System.Windows.Forms.Button()
        Me.Button04 = New System.Windows.Forms.Button()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.GridColumn05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StylishButton04 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Textbox01 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.StylishButton05 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ComboBox01 = New System.Windows.Forms.ComboBox()
        Me.Panel02 = New System.Windows.Forms.Panel()
        Me.Grid01 = New System.Windows.Forms.DataGridView()
        Me.GridColumn01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridColumn04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label05 = New System.Windows.Forms.Label()
        Me.StylishButton06 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.StylishButton14 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.StylishButton07 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ImsJsonPanel = New System.Windows.Forms.Panel()
        Me.ImsSelectedRadio = New System.Windows.Forms.RadioButton()
        Me.ImsAllRadio = New System.Windows.Forms.RadioButton()
        Me.ImsEcomLabel = New System.Windows.Forms.Label()
        Me.ImsEcomAltLabel = New System.Windows.Forms.Label()
        Me.ImsB2bCnLabel = New System.Windows.Forms.Label()
        Me.ImsB2bALabel = New System.Windows.Forms.Label()
        Me.ImsB2bDnaLabel = New System.Windows.Forms.Label()
        Me.ImsB2bDnLabel = New System.Windows.Forms.Label()
        Me.ImsB2bLabel = New System.Windows.Forms.Label()
        Me.ImsB2bCnaLabel = New System.Windows.Forms.Label()
        Me.ImsEcomACheck = New System.Windows.Forms.CheckBox()
        Me.ImsEcomCheck = New System.Windows.Forms.CheckBox()
        Me.ImsCnaCheck = New System.Windows.Forms.CheckBox()
        Me.ImsDnaCheck = New System.Windows.Forms.CheckBox()
        Me.ImsB2baCheck = New System.Windows.Forms.CheckBox()
        Me.ImsJsonButton = New myGTOOL.Tools.MyButton()
        Me.ImsCnCheck = New System.Windows.Forms.CheckBox()
        Me.ImsDnCheck = New System.Windows.Forms.CheckBox()
        Me.ImsB2bCheck = New System.Windows.Forms.CheckBox()
        Me.ImsAllCheck = New System.Windows.Forms.CheckBox()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.SidebarPanel = New System.Windows.Forms.Panel()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.RefreshButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.OptionBox12 = New System.Windows.Forms.CheckBox()
        Me.OptionBox13 = New System.Windows.Forms.CheckBox()
        Me.OptionBox14 = New System.Windows.Forms.CheckBox()
        Me.OptionBox15 = New System.Windows.Forms.CheckBox()
        Me.OptionBox16 = New System.Windows.Forms.CheckBox()
        Me.OptionBox17 = New System.Windows.Forms.CheckBox()
        Me.OptionBox18 = New System.Windows.Forms.CheckBox()
        Me.OptionBox19 = New System.Windows.Forms.CheckBox()
        Me.OptionBox20 = New System.Windows.Forms.CheckBox()
        Me.OptionBox21 = New System.Windows.Forms.CheckBox()
        Me.OptionBox22 = New System.Windows.Forms.CheckBox()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.LogPanel.SuspendLayout()
        Me.Panel01.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.Panel03.SuspendLayout()
        Me.ToolbarPanel.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel02.SuspendLayout()
        CType(Me.Grid01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImsJsonPanel.SuspendLayout()
        Me.SidebarPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.White
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.SearchButton)
        Me.MainPanel.Controls.Add(Me.ErrorLabel)
        Me.MainPanel.Controls.Add(Me.CancelXButton)
        Me.MainPanel.Controls.Add(Me.SaveButton)
        Me.MainPanel.Controls.Add(Me.TitleLabel)
        Me.MainPanel.Controls.Add(Me.FooterPanel)
        Me.MainPanel.Controls.Add(Me.ToolbarPanel)
        Me.MainPanel.Controls.Add(Me.ImsJsonPanel)
        Me.MainPanel.Controls.Add(Me.SidebarPanel)
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.FilterPanel)
        Me.MainPanel.Controls.Add(Me.LogPanel)
        Me.MainPanel.Controls.Add(Me.Panel01)
        Me.MainPanel.Location = New System.Drawing.Point(11, 12)
        Me.MainPanel.Name = StringTable.LookupString16633()
        Me.MainPanel.Size = New System.Drawing.Size(772, 487)
        Me.MainPanel.TabIndex = 0
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SearchButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchButton.Location = New System.Drawing.Point(5, 43)
        Me.SearchButton.Name = StringTable.LookupString16634()
        Me.SearchButton.Size = New System.Drawing.Size(86, 22)
        Me.SearchButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.SearchButton.TabIndex = 4
        Me.SearchButton.Text = StringTable.LookupString16635()
        Me.SearchButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SearchButton.UseVisualStyleBackColor = False
        Me.SearchButton.Visible = False
        '
        'ErrorLabel
        '
        Me.ErrorLabel.BackColor = System.Drawing.Color.LightYellow
        Me.ErrorLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorLabel.ForeColor = System.Drawing.Color.Navy
        Me.ErrorLabel.Location = New System.Drawing.Point(-1, 39)
        Me.ErrorLabel.Name = StringTable.LookupString16636()
        Me.ErrorLabel.Size = New System.Drawing.Size(772, 31)
        Me.ErrorLabel.TabIndex = 564
        Me.ErrorLabel.Text = StringTable.GetSharedText01()
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CancelXButton
        '
        Me.CancelXButton.BackColor = System.Drawing.Color.White
        Me.CancelXButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelXButton.FlatAppearance.BorderSize = 0
        Me.CancelXButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CancelXButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelXButton.ForeColor = System.Drawing.Color.Red
        Me.CancelXButton.Location = New System.Drawing.Point(18, 9)
        Me.CancelXButton.Name = StringTable.GetString9184()
        Me.CancelXButton.Size = New System.Drawing.Size(25, 22)
        Me.CancelXButton.TabIndex = 563
        Me.CancelXButton.TabStop = False
        Me.CancelXButton.Text = StringTable.CachedText1480()
        Me.CancelXButton.UseVisualStyleBackColor = False
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.White
        Me.SaveButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SaveButton.FlatAppearance.BorderSize = 0
        Me.SaveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Red
        Me.SaveButton.Location = New System.Drawing.Point(733, 10)
        Me.SaveButton.Name = StringTable.DecodedText3049()
        Me.SaveButton.Size = New System.Drawing.Size(25, 22)
        Me.SaveButton.TabIndex = 542
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = StringTable.GetSharedText02()
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Thistle
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Maroon
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TitleLabel.Name = StringTable.GetString9185()
        Me.TitleLabel.Size = New System.Drawing.Size(770, 39)
        Me.TitleLabel.TabIndex = 540
        Me.TitleLabel.Text = StringTable.LookupString16637()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TitleLabel.UseMnemonic = False
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.Azure
        Me.ContentPanel.Controls.Add(Me.CheckBox13)
        Me.ContentPanel.Controls.Add(Me.ApplyButton)
        Me.ContentPanel.Controls.Add(Me.OptionBox5)
        Me.ContentPanel.Controls.Add(Me.OptionBox6)
        Me.ContentPanel.Controls.Add(Me.OptionBox7)
        Me.ContentPanel.Controls.Add(Me.OptionBox8)
        Me.ContentPanel.Controls.Add(Me.OptionBox9)
        Me.ContentPanel.Controls.Add(Me.OptionBox10)
        Me.ContentPanel.Controls.Add(Me.OptionBox11)
        Me.ContentPanel.Controls.Add(Me.OptionBox1)
        Me.ContentPanel.Controls.Add(Me.OptionBox2)
        Me.ContentPanel.Controls.Add(Me.OptionBox3)
        Me.ContentPanel.Controls.Add(Me.OptionBox4)
        Me.ContentPanel.Controls.Add(Me.HintLabel)
        Me.ContentPanel.Location = New System.Drawing.Point(-1, 69)
        Me.ContentPanel.Name = StringTable.LookupString16638()
        Me.ContentPanel.Size = New System.Drawing.Size(771, 418)
        Me.ContentPanel.TabIndex = 565
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(409, 156)
        Me.CheckBox13.Name = StringTable.LookupString16639()
        Me.CheckBox13.Size = New System.Drawing.Size(66, 21)
        Me.CheckBox13.TabIndex = 563
        Me.CheckBox13.Text = StringTable.LookupString16640()
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.Color.White
        Me.ApplyButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyButton.Image = CType(resources.GetObject(StringTable.LookupString16641()), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(580, 174)
        Me.ApplyButton.Name = StringTable.LookupString16642()
        Me.ApplyButton.Size = New System.Drawing.Size(93, 99)
        Me.ApplyButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.ApplyButton.TabIndex = 561
        Me.ApplyButton.Text = StringTable.LookupString16643()
        Me.ApplyButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'OptionBox5
        '
        Me.OptionBox5.AutoSize = True
        Me.OptionBox5.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox5.Location = New System.Drawing.Point(317, 252)
        Me.OptionBox5.Name = StringTable.LookupString16644()
        Me.OptionBox5.Size = New System.Drawing.Size(108, 21)
        Me.OptionBox5.TabIndex = 553
        Me.OptionBox5.Text = StringTable.LookupString16645()
        Me.OptionBox5.UseVisualStyleBackColor = True
        '
        'OptionBox6
        '
        Me.OptionBox6.AutoSize = True
        Me.OptionBox6.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox6.Location = New System.Drawing.Point(317, 220)
        Me.OptionBox6.Name = StringTable.LookupString16646()
        Me.OptionBox6.Size = New System.Drawing.Size(56, 21)
        Me.OptionBox6.TabIndex = 552
        Me.OptionBox6.Text = StringTable.DecodedText3106()
        Me.OptionBox6.UseVisualStyleBackColor = True
        '
        'OptionBox7
        '
        Me.OptionBox7.AutoSize = True
        Me.OptionBox7.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox7.Location = New System.Drawing.Point(317, 188)
        Me.OptionBox7.Name = StringTable.LookupString16647()
        Me.OptionBox7.Size = New System.Drawing.Size(57, 21)
        Me.OptionBox7.TabIndex = 551
        Me.OptionBox7.Text = StringTable.Text15970()
        Me.OptionBox7.UseVisualStyleBackColor = True
        '
        'OptionBox8
        '
        Me.OptionBox8.AutoSize = True
        Me.OptionBox8.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox8.Location = New System.Drawing.Point(317, 156)
        Me.OptionBox8.Name = StringTable.LookupString16648()
        Me.OptionBox8.Size = New System.Drawing.Size(44, 21)
        Me.OptionBox8.TabIndex = 550
        Me.OptionBox8.Text = StringTable.LookupString16649()
        Me.OptionBox8.UseVisualStyleBackColor = True
        '
        'OptionBox9
        '
        Me.OptionBox9.AutoSize = True
        Me.OptionBox9.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox9.Location = New System.Drawing.Point(317, 124)
        Me.OptionBox9.Name = StringTable.LookupString16650()
        Me.OptionBox9.Size = New System.Drawing.Size(80, 21)
        Me.OptionBox9.TabIndex = 549
        Me.OptionBox9.Text = StringTable.LookupString16651()
        Me.OptionBox9.UseVisualStyleBackColor = True
        '
        'OptionBox10
        '
        Me.OptionBox10.AutoSize = True
        Me.OptionBox10.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox10.Location = New System.Drawing.Point(168, 252)
        Me.OptionBox10.Name = StringTable.LookupString16652()
        Me.OptionBox10.Size = New System.Drawing.Size(70, 21)
        Me.OptionBox10.TabIndex = 548
        Me.OptionBox10.Text = StringTable.GetString4841()
        Me.OptionBox10.UseVisualStyleBackColor = True
        '
        'OptionBox11
        '
        Me.OptionBox11.AutoSize = True
        Me.OptionBox11.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox11.Location = New System.Drawing.Point(168, 220)
        Me.OptionBox11.Name = StringTable.LookupString16653()
        Me.OptionBox11.Size = New System.Drawing.Size(56, 21)
        Me.OptionBox11.TabIndex = 547
        Me.OptionBox11.Text = StringTable.LookupString16654()
        Me.OptionBox11.UseVisualStyleBackColor = True
        '
        'OptionBox1
        '
        Me.OptionBox1.AutoSize = True
        Me.OptionBox1.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox1.Location = New System.Drawing.Point(168, 188)
        Me.OptionBox1.Name = StringTable.LookupString16655()
        Me.OptionBox1.Size = New System.Drawing.Size(66, 21)
        Me.OptionBox1.TabIndex = 546
        Me.OptionBox1.Text = StringTable.DecodedText3104()
        Me.OptionBox1.UseVisualStyleBackColor = True
        '
        'OptionBox2
        '
        Me.OptionBox2.AutoSize = True
        Me.OptionBox2.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox2.Location = New System.Drawing.Point(168, 156)
        Me.OptionBox2.Name = StringTable.LookupString16656()
        Me.OptionBox2.Size = New System.Drawing.Size(64, 21)
        Me.OptionBox2.TabIndex = 545
        Me.OptionBox2.Text = StringTable.GetCachedString2703()
        Me.OptionBox2.UseVisualStyleBackColor = True
        '
        'OptionBox3
        '
        Me.OptionBox3.AutoSize = True
        Me.OptionBox3.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox3.Location = New System.Drawing.Point(168, 124)
        Me.OptionBox3.Name = StringTable.LookupString16657()
        Me.OptionBox3.Size = New System.Drawing.Size(55, 21)
        Me.OptionBox3.TabIndex = 544
        Me.OptionBox3.Text = StringTable.GetSharedText03()
        Me.OptionBox3.UseVisualStyleBackColor = True
        '
        'OptionBox4
        '
        Me.OptionBox4.AutoSize = True
        Me.OptionBox4.Checked = True
        Me.OptionBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptionBox4.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox4.Location = New System.Drawing.Point(168, 73)
        Me.OptionBox4.Name = StringTable.GetCachedString2730()
        Me.OptionBox4.Size = New System.Drawing.Size(77, 21)
        Me.OptionBox4.TabIndex = 543
        Me.OptionBox4.Text = StringTable.ResourceString14135()
        Me.OptionBox4.UseVisualStyleBackColor = True
        '
        'HintLabel
        '
        Me.HintLabel.BackColor = System.Drawing.Color.SeaShell
        Me.HintLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HintLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HintLabel.ForeColor = System.Drawing.Color.Maroon
        Me.HintLabel.Location = New System.Drawing.Point(0, 325)
        Me.HintLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.HintLabel.Name = StringTable.GetString831()
        Me.HintLabel.Size = New System.Drawing.Size(771, 93)
        Me.HintLabel.TabIndex = 562
        Me.HintLabel.Text = resources.GetString(StringTable.LookupString16658())
        Me.HintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HintLabel.UseMnemonic = False
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.Azure
        Me.FilterPanel.Controls.Add(Me.BrowseButton)
        Me.FilterPanel.Controls.Add(Me.FilterNoteLabel)
        Me.FilterPanel.Location = New System.Drawing.Point(-1, 69)
        Me.FilterPanel.Name = StringTable.LookupString16659()
        Me.FilterPanel.Size = New System.Drawing.Size(772, 417)
        Me.FilterPanel.TabIndex = 598
        Me.FilterPanel.Visible = False
        '
        'BrowseButton
        '
        Me.BrowseButton.BackColor = System.Drawing.Color.White
        Me.BrowseButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.Image = CType(resources.GetObject(StringTable.LookupString16660()), System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(340, 112)
        Me.BrowseButton.Name = StringTable.LookupString16661()
        Me.BrowseButton.Size = New System.Drawing.Size(104, 99)
        Me.BrowseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.BrowseButton.TabIndex = 561
        Me.BrowseButton.Text = StringTable.LookupString16662()
        Me.BrowseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BrowseButton.UseVisualStyleBackColor = False
        '
        'FilterNoteLabel
        '
        Me.FilterNoteLabel.BackColor = System.Drawing.Color.SeaShell
        Me.FilterNoteLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FilterNoteLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterNoteLabel.ForeColor = System.Drawing.Color.Maroon
        Me.FilterNoteLabel.Location = New System.Drawing.Point(0, 324)
        Me.FilterNoteLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FilterNoteLabel.Name = StringTable.CachedString606()
        Me.FilterNoteLabel.Size = New System.Drawing.Size(772, 93)
        Me.FilterNoteLabel.TabIndex = 562
        Me.FilterNoteLabel.Text = resources.GetString(StringTable.LookupString16663())
        Me.FilterNoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FilterNoteLabel.UseMnemonic = False
        '
        'LogPanel
        '
        Me.LogPanel.Controls.Add(Me.OptionBox23)
        Me.LogPanel.Controls.Add(Me.SubmitButton)
        Me.LogPanel.Controls.Add(Me.CheckBox01)
        Me.LogPanel.Controls.Add(Me.CheckBox02)
        Me.LogPanel.Controls.Add(Me.CheckBox03)
        Me.LogPanel.Controls.Add(Me.CheckBox04)
        Me.LogPanel.Controls.Add(Me.CheckBox05)
        Me.LogPanel.Controls.Add(Me.CheckBox06)
        Me.LogPanel.Controls.Add(Me.CheckBox07)
        Me.LogPanel.Controls.Add(Me.CheckBox08)
        Me.LogPanel.Controls.Add(Me.Label01)
        Me.LogPanel.Location = New System.Drawing.Point(-1, 69)
        Me.LogPanel.Name = StringTable.LookupString16664()
        Me.LogPanel.Size = New System.Drawing.Size(772, 417)
        Me.LogPanel.TabIndex = 822
        Me.LogPanel.Visible = False
        '
        'OptionBox23
        '
        Me.OptionBox23.AutoSize = True
        Me.OptionBox23.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox23.Location = New System.Drawing.Point(358, 214)
        Me.OptionBox23.Name = StringTable.LookupString16665()
        Me.OptionBox23.Size = New System.Drawing.Size(70, 21)
        Me.OptionBox23.TabIndex = 563
        Me.OptionBox23.Text = StringTable.LookupString16666()
        Me.OptionBox23.UseVisualStyleBackColor = True
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.White
        Me.SubmitButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubmitButton.Image = Global.App.ImageResources.LoadBitmap12()
        Me.SubmitButton.Location = New System.Drawing.Point(505, 144)
        Me.SubmitButton.Name = StringTable.LookupString16667()
        Me.SubmitButton.Size = New System.Drawing.Size(115, 134)
        Me.SubmitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.SubmitButton.TabIndex = 561
        Me.SubmitButton.Text = StringTable.LookupString16668()
        Me.SubmitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'CheckBox01
        '
        Me.CheckBox01.AutoSize = True
        Me.CheckBox01.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox01.Location = New System.Drawing.Point(358, 252)
        Me.CheckBox01.Name = StringTable.LookupString16669()
        Me.CheckBox01.Size = New System.Drawing.Size(67, 21)
        Me.CheckBox01.TabIndex = 553
        Me.CheckBox01.Text = StringTable.LookupString16670()
        Me.CheckBox01.UseVisualStyleBackColor = True
        '
        'CheckBox02
        '
        Me.CheckBox02.AutoSize = True
        Me.CheckBox02.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox02.Location = New System.Drawing.Point(358, 179)
        Me.CheckBox02.Name = StringTable.LookupString16671()
        Me.CheckBox02.Size = New System.Drawing.Size(44, 21)
        Me.CheckBox02.TabIndex = 550
        Me.CheckBox02.Text = StringTable.LookupString16649()
        Me.CheckBox02.UseVisualStyleBackColor = True
        '
        'CheckBox03
        '
        Me.CheckBox03.AutoSize = True
        Me.CheckBox03.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox03.Location = New System.Drawing.Point(196, 248)
        Me.CheckBox03.Name = StringTable.LookupString16672()
        Me.CheckBox03.Size = New System.Drawing.Size(80, 21)
        Me.CheckBox03.TabIndex = 549
        Me.CheckBox03.Text = StringTable.LookupString16651()
        Me.CheckBox03.UseVisualStyleBackColor = True
        '
        'CheckBox04
        '
        Me.CheckBox04.AutoSize = True
        Me.CheckBox04.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox04.Location = New System.Drawing.Point(196, 215)
        Me.CheckBox04.Name = StringTable.LookupString16673()
        Me.CheckBox04.Size = New System.Drawing.Size(70, 21)
        Me.CheckBox04.TabIndex = 548
        Me.CheckBox04.Text = StringTable.GetString4841()
        Me.CheckBox04.UseVisualStyleBackColor = True
        '
        'CheckBox05
        '
        Me.CheckBox05.AutoSize = True
        Me.CheckBox05.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox05.Location = New System.Drawing.Point(196, 151)
        Me.CheckBox05.Name = StringTable.LookupString16674()
        Me.CheckBox05.Size = New System.Drawing.Size(76, 21)
        Me.CheckBox05.TabIndex = 547
        Me.CheckBox05.Text = StringTable.DecodedText3103()
        Me.CheckBox05.UseVisualStyleBackColor = True
        '
        'CheckBox06
        '
        Me.CheckBox06.AutoSize = True
        Me.CheckBox06.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox06.Location = New System.Drawing.Point(196, 183)
        Me.CheckBox06.Name = StringTable.LookupString16675()
        Me.CheckBox06.Size = New System.Drawing.Size(69, 21)
        Me.CheckBox06.TabIndex = 546
        Me.CheckBox06.Text = StringTable.LookupString16676()
        Me.CheckBox06.UseVisualStyleBackColor = True
        '
        'CheckBox07
        '
        Me.CheckBox07.AutoSize = True
        Me.CheckBox07.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox07.Location = New System.Drawing.Point(196, 119)
        Me.CheckBox07.Name = StringTable.LookupString16677()
        Me.CheckBox07.Size = New System.Drawing.Size(55, 21)
        Me.CheckBox07.TabIndex = 544
        Me.CheckBox07.Text = StringTable.GetSharedText03()
        Me.CheckBox07.UseVisualStyleBackColor = True
        '
        'CheckBox08
        '
        Me.CheckBox08.AutoSize = True
        Me.CheckBox08.Checked = True
        Me.CheckBox08.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox08.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox08.Location = New System.Drawing.Point(196, 73)
        Me.CheckBox08.Name = StringTable.LookupString16678()
        Me.CheckBox08.Size = New System.Drawing.Size(77, 21)
        Me.CheckBox08.TabIndex = 543
        Me.CheckBox08.Text = StringTable.ResourceString14135()
        Me.CheckBox08.UseVisualStyleBackColor = True
        '
        'Label01
        '
        Me.Label01.BackColor = System.Drawing.Color.SeaShell
        Me.Label01.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label01.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label01.ForeColor = System.Drawing.Color.Maroon
        Me.Label01.Location = New System.Drawing.Point(0, 324)
        Me.Label01.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label01.Name = StringTable.GetSharedText04()
        Me.Label01.Size = New System.Drawing.Size(772, 93)
        Me.Label01.TabIndex = 562
        Me.Label01.Text = resources.GetString(StringTable.LookupString16679())
        Me.Label01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label01.UseMnemonic = False
        '
        'Panel01
        '
        Me.Panel01.Controls.Add(Me.StylishButton01)
        Me.Panel01.Controls.Add(Me.CheckBox09)
        Me.Panel01.Controls.Add(Me.CheckBox10)
        Me.Panel01.Controls.Add(Me.CheckBox11)
        Me.Panel01.Controls.Add(Me.Label02)
        Me.Panel01.Location = New System.Drawing.Point(-1, 69)
        Me.Panel01.Name = StringTable.LookupString16680()
        Me.Panel01.Size = New System.Drawing.Size(772, 417)
        Me.Panel01.TabIndex = 823
        Me.Panel01.Visible = False
        '
        'StylishButton01
        '
        Me.StylishButton01.BackColor = System.Drawing.Color.White
        Me.StylishButton01.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton01.Image = Global.App.ImageResources.LoadBitmap12()
        Me.StylishButton01.Location = New System.Drawing.Point(450, 98)
        Me.StylishButton01.Name = StringTable.LookupString16681()
        Me.StylishButton01.Size = New System.Drawing.Size(106, 128)
        Me.StylishButton01.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton01.TabIndex = 561
        Me.StylishButton01.Text = StringTable.LookupString16682()
        Me.StylishButton01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton01.UseVisualStyleBackColor = False
        '
        'CheckBox09
        '
        Me.CheckBox09.AutoSize = True
        Me.CheckBox09.Font = New System.Drawing.Font(StringTable.GetFontName(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox09.Location = New System.Drawing.Point(249, 194)
        Me.CheckBox09.Name = StringTable.LookupString16683()
        Me.CheckBox09.Size = New System.Drawing.Size(57, 22)
        Me.CheckBox09.TabIndex = 545
        Me.CheckBox09.Text = StringTable.LookupString16684()
        Me.CheckBox09.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font(StringTable.GetFontName(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(249, 160)
        Me.CheckBox10.Name = StringTable.LookupString16685()
        Me.CheckBox10.Size = New System.Drawing.Size(72, 22)
        Me.CheckBox10.TabIndex = 544
        Me.CheckBox10.Text = StringTable.LookupString16686()
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Font = New System.Drawing.Font(StringTable.GetFontName(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(249, 112)
        Me.CheckBox11.Name = StringTable.LookupString16687()
        Me.CheckBox11.Size = New System.Drawing.Size(82, 22)
        Me.CheckBox11.TabIndex = 543
        Me.CheckBox11.Text = StringTable.ResourceString14135()
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label02
        '
        Me.Label02.BackColor = System.Drawing.Color.SeaShell
        Me.Label02.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label02.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label02.ForeColor = System.Drawing.Color.Maroon
        Me.Label02.Location = New System.Drawing.Point(0, 324)
        Me.Label02.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label02.Name = StringTable.GetSharedText05()
        Me.Label02.Size = New System.Drawing.Size(772, 93)
        Me.Label02.TabIndex = 562
        Me.Label02.Text = resources.GetString(StringTable.LookupString16688())
        Me.Label02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label02.UseMnemonic = False
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.White
        Me.FooterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FooterPanel.Controls.Add(Me.UploadGstReturnButton)
        Me.FooterPanel.Controls.Add(Me.QuickUploadButton)
        Me.FooterPanel.Controls.Add(Me.ClearTokenFileButton)
        Me.FooterPanel.Controls.Add(Me.Panel03)
        Me.FooterPanel.Controls.Add(Me.Button03)
        Me.FooterPanel.Controls.Add(Me.Button02)
        Me.FooterPanel.Controls.Add(Me.Button01)
        Me.FooterPanel.Controls.Add(Me.StylishButton03)
        Me.FooterPanel.Controls.Add(Me.StylishButton02)
        Me.FooterPanel.Controls.Add(Me.ModeRadioTwo)
        Me.FooterPanel.Controls.Add(Me.CloseButton)
        Me.FooterPanel.Controls.Add(Me.ModeRadioOne)
        Me.FooterPanel.Controls.Add(Me.ResetButton)
        Me.FooterPanel.Controls.Add(Me.HelpInfoButton)
        Me.FooterPanel.Controls.Add(Me.ExportButton)
        Me.FooterPanel.Controls.Add(Me.ImportButton)
        Me.FooterPanel.Controls.Add(Me.CountLabel)
        Me.FooterPanel.Controls.Add(Me.Label04)
        Me.FooterPanel.Controls.Add(Me.Label03)
        Me.FooterPanel.Controls.Add(Me.UnitLabel)
        Me.FooterPanel.Controls.Add(Me.StylishButton13)
        Me.FooterPanel.Location = New System.Drawing.Point(-1, 69)
        Me.FooterPanel.Name = StringTable.LookupString16689()
        Me.FooterPanel.Size = New System.Drawing.Size(772, 417)
        Me.FooterPanel.TabIndex = 595
        Me.FooterPanel.Visible = False
        '
        'UploadGstReturnButton
        '
        Me.UploadGstReturnButton.BackColor = System.Drawing.Color.White
        Me.UploadGstReturnButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.UploadGstReturnButton.ForeColor = System.Drawing.Color.Green
        Me.UploadGstReturnButton.Image = Global.App.ImageResources.LoadBitmap15()
        Me.UploadGstReturnButton.Location = New System.Drawing.Point(420, 182)
        Me.UploadGstReturnButton.Name = StringTable.LookupString16690()
        Me.UploadGstReturnButton.Size = New System.Drawing.Size(67, 70)
        Me.UploadGstReturnButton.Style = myGTOOL.Tools.MyButton.myStyle.SGray
        Me.UploadGstReturnButton.TabIndex = 507
        Me.UploadGstReturnButton.Text = StringTable.LookupString16691()
        Me.UploadGstReturnButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.UploadGstReturnButton.UseVisualStyleBackColor = False
        Me.UploadGstReturnButton.Visible = False
        '
        'QuickUploadButton
        '
        Me.QuickUploadButton.BackColor = System.Drawing.Color.White
        Me.QuickUploadButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!, System.Drawing.FontStyle.Bold)
        Me.QuickUploadButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QuickUploadButton.Location = New System.Drawing.Point(420, 182)
        Me.QuickUploadButton.Name = StringTable.LookupString16692()
        Me.QuickUploadButton.Size = New System.Drawing.Size(68, 70)
        Me.QuickUploadButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.QuickUploadButton.TabIndex = 506
        Me.QuickUploadButton.Text = StringTable.LookupString16693()
        Me.QuickUploadButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.QuickUploadButton.UseVisualStyleBackColor = False
        '
        'ClearTokenFileButton
        '
        Me.ClearTokenFileButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 6.5!)
        Me.ClearTokenFileButton.Location = New System.Drawing.Point(434, 155)
        Me.ClearTokenFileButton.Name = StringTable.LookupString16694()
        Me.ClearTokenFileButton.Size = New System.Drawing.Size(66, 21)
        Me.ClearTokenFileButton.TabIndex = 505
        Me.ClearTokenFileButton.Text = StringTable.LookupString16695()
        Me.ClearTokenFileButton.UseVisualStyleBackColor = False
        '
        'Panel03
        '
        Me.Panel03.BackColor = System.Drawing.Color.White
        Me.Panel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel03.Controls.Add(Me.StylishButton12)
        Me.Panel03.Controls.Add(Me.Label07)
        Me.Panel03.Controls.Add(Me.StylishButton11)
        Me.Panel03.Controls.Add(Me.Label06)
        Me.Panel03.Controls.Add(Me.StylishButton08)
        Me.Panel03.Controls.Add(Me.StylishButton09)
        Me.Panel03.Controls.Add(Me.StylishButton10)
        Me.Panel03.Controls.Add(Me.ExitButton)
        Me.Panel03.Location = New System.Drawing.Point(18, 355)
        Me.Panel03.Name = StringTable.LookupString16696()
        Me.Panel03.Size = New System.Drawing.Size(740, 53)
        Me.Panel03.TabIndex = 501
        '
        'StylishButton12
        '
        Me.StylishButton12.BackColor = System.Drawing.Color.White
        Me.StylishButton12.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!, System.Drawing.FontStyle.Bold)
        Me.StylishButton12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton12.Location = New System.Drawing.Point(637, 5)
        Me.StylishButton12.Name = StringTable.LookupString16697()
        Me.StylishButton12.Size = New System.Drawing.Size(88, 41)
        Me.StylishButton12.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton12.TabIndex = 504
        Me.StylishButton12.Text = StringTable.LookupString16698()
        Me.StylishButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton12.UseVisualStyleBackColor = False
        '
        'Label07
        '
        Me.Label07.BackColor = System.Drawing.Color.Snow
        Me.Label07.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label07.Location = New System.Drawing.Point(86, 5)
        Me.Label07.Name = StringTable.CachedString523()
        Me.Label07.Size = New System.Drawing.Size(58, 41)
        Me.Label07.TabIndex = 502
        Me.Label07.Text = StringTable.LookupString16699()
        Me.Label07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton11
        '
        Me.StylishButton11.BackColor = System.Drawing.Color.White
        Me.StylishButton11.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!, System.Drawing.FontStyle.Bold)
        Me.StylishButton11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton11.Location = New System.Drawing.Point(540, 5)
        Me.StylishButton11.Name = StringTable.LookupString16700()
        Me.StylishButton11.Size = New System.Drawing.Size(88, 41)
        Me.StylishButton11.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton11.TabIndex = 503
        Me.StylishButton11.Text = StringTable.LookupString16701()
        Me.StylishButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton11.UseVisualStyleBackColor = False
        '
        'Label06
        '
        Me.Label06.BackColor = System.Drawing.Color.White
        Me.Label06.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label06.ForeColor = System.Drawing.Color.Maroon
        Me.Label06.Image = Global.App.ImageResources.LoadBitmap24()
        Me.Label06.Location = New System.Drawing.Point(19, 7)
        Me.Label06.Name = StringTable.CachedString411()
        Me.Label06.Size = New System.Drawing.Size(35, 34)
        Me.Label06.TabIndex = 502
        Me.Label06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton08
        '
        Me.StylishButton08.BackColor = System.Drawing.Color.White
        Me.StylishButton08.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!, System.Drawing.FontStyle.Bold)
        Me.StylishButton08.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton08.Location = New System.Drawing.Point(443, 5)
        Me.StylishButton08.Name = StringTable.LookupString16702()
        Me.StylishButton08.Size = New System.Drawing.Size(88, 41)
        Me.StylishButton08.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton08.TabIndex = 500
        Me.StylishButton08.Text = StringTable.LookupString16703()
        Me.StylishButton08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton08.UseVisualStyleBackColor = False
        '
        'StylishButton09
        '
        Me.StylishButton09.BackColor = System.Drawing.Color.White
        Me.StylishButton09.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!, System.Drawing.FontStyle.Bold)
        Me.StylishButton09.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton09.Location = New System.Drawing.Point(346, 5)
        Me.StylishButton09.Name = StringTable.LookupString16704()
        Me.StylishButton09.Size = New System.Drawing.Size(88, 41)
        Me.StylishButton09.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton09.TabIndex = 499
        Me.StylishButton09.Text = StringTable.LookupString16705()
        Me.StylishButton09.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton09.UseVisualStyleBackColor = False
        '
        'StylishButton10
        '
        Me.StylishButton10.BackColor = System.Drawing.Color.White
        Me.StylishButton10.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!, System.Drawing.FontStyle.Bold)
        Me.StylishButton10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton10.Location = New System.Drawing.Point(249, 5)
        Me.StylishButton10.Name = StringTable.LookupString16706()
        Me.StylishButton10.Size = New System.Drawing.Size(88, 41)
        Me.StylishButton10.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton10.TabIndex = 498
        Me.StylishButton10.Text = StringTable.LookupString16707()
        Me.StylishButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton10.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!, System.Drawing.FontStyle.Bold)
        Me.ExitButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Location = New System.Drawing.Point(152, 5)
        Me.ExitButton.Name = StringTable.LookupString16708()
        Me.ExitButton.Size = New System.Drawing.Size(88, 41)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.ExitButton.TabIndex = 108
        Me.ExitButton.Text = StringTable.LookupString16709()
        Me.ExitButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'Button03
        '
        Me.Button03.Font = New System.Drawing.Font(StringTable.GetFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button03.Location = New System.Drawing.Point(724, 97)
        Me.Button03.Name = StringTable.LookupString16710()
        Me.Button03.Size = New System.Drawing.Size(36, 45)
        Me.Button03.TabIndex = 504
        Me.Button03.Text = StringTable.LookupString16711()
        Me.Button03.UseVisualStyleBackColor = False
        '
        'Button02
        '
        Me.Button02.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button02.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!)
        Me.Button02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button02.Image = Global.App.ImageResources.LoadBitmap23()
        Me.Button02.Location = New System.Drawing.Point(651, 270)
        Me.Button02.Name = StringTable.LookupString16712()
        Me.Button02.Size = New System.Drawing.Size(95, 79)
        Me.Button02.TabIndex = 503
        Me.Button02.Text = StringTable.LookupString16713()
        Me.Button02.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button02.UseCompatibleTextRendering = True
        Me.Button02.UseMnemonic = False
        Me.Button02.UseVisualStyleBackColor = False
        '
        'Button01
        '
        Me.Button01.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button01.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!)
        Me.Button01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button01.Image = Global.App.ImageResources.LoadBitmap23()
        Me.Button01.Location = New System.Drawing.Point(436, 270)
        Me.Button01.Name = StringTable.GetCachedString2678()
        Me.Button01.Size = New System.Drawing.Size(95, 79)
        Me.Button01.TabIndex = 497
        Me.Button01.Text = StringTable.LookupString16714()
        Me.Button01.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button01.UseCompatibleTextRendering = True
        Me.Button01.UseMnemonic = False
        Me.Button01.UseVisualStyleBackColor = False
        '
        'StylishButton03
        '
        Me.StylishButton03.BackColor = System.Drawing.Color.White
        Me.StylishButton03.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton03.Location = New System.Drawing.Point(519, 195)
        Me.StylishButton03.Name = StringTable.LookupString16715()
        Me.StylishButton03.Size = New System.Drawing.Size(202, 25)
        Me.StylishButton03.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton03.TabIndex = 110
        Me.StylishButton03.Text = StringTable.LookupString16716()
        Me.StylishButton03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton03.UseVisualStyleBackColor = False
        Me.StylishButton03.Visible = False
        '
        'StylishButton02
        '
        Me.StylishButton02.BackColor = System.Drawing.Color.White
        Me.StylishButton02.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton02.Image = Global.App.ImageResources.LoadBitmap15()
        Me.StylishButton02.Location = New System.Drawing.Point(285, 182)
        Me.StylishButton02.Name = StringTable.LookupString16717()
        Me.StylishButton02.Size = New System.Drawing.Size(129, 70)
        Me.StylishButton02.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton02.TabIndex = 109
        Me.StylishButton02.Text = StringTable.LookupString16718()
        Me.StylishButton02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StylishButton02.UseVisualStyleBackColor = False
        '
        'ModeRadioTwo
        '
        Me.ModeRadioTwo.AutoSize = True
        Me.ModeRadioTwo.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeRadioTwo.Location = New System.Drawing.Point(41, 192)
        Me.ModeRadioTwo.Name = StringTable.LookupString16719()
        Me.ModeRadioTwo.Size = New System.Drawing.Size(111, 19)
        Me.ModeRadioTwo.TabIndex = 106
        Me.ModeRadioTwo.Text = StringTable.LookupString16720()
        Me.ModeRadioTwo.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseButton.Image = CType(resources.GetObject(StringTable.LookupString16721()), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(27, 270)
        Me.CloseButton.Name = StringTable.LookupString16722()
        Me.CloseButton.Size = New System.Drawing.Size(83, 79)
        Me.CloseButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.CloseButton.TabIndex = 107
        Me.CloseButton.Text = StringTable.LookupString16723()
        Me.CloseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'ModeRadioOne
        '
        Me.ModeRadioOne.AutoSize = True
        Me.ModeRadioOne.Checked = True
        Me.ModeRadioOne.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeRadioOne.Location = New System.Drawing.Point(41, 224)
        Me.ModeRadioOne.Name = StringTable.LookupString16724()
        Me.ModeRadioOne.Size = New System.Drawing.Size(106, 19)
        Me.ModeRadioOne.TabIndex = 106
        Me.ModeRadioOne.TabStop = True
        Me.ModeRadioOne.Text = StringTable.LookupString16725()
        Me.ModeRadioOne.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.White
        Me.ResetButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ResetButton.Image = CType(resources.GetObject(StringTable.LookupString16726()), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(156, 182)
        Me.ResetButton.Name = StringTable.Text16120()
        Me.ResetButton.Size = New System.Drawing.Size(116, 70)
        Me.ResetButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.ResetButton.TabIndex = 105
        Me.ResetButton.Text = StringTable.LookupString16727()
        Me.ResetButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ResetButton.UseMnemonic = False
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'HelpInfoButton
        '
        Me.HelpInfoButton.BackColor = System.Drawing.Color.White
        Me.HelpInfoButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpInfoButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HelpInfoButton.Image = CType(resources.GetObject(StringTable.LookupString16728()), System.Drawing.Image)
        Me.HelpInfoButton.Location = New System.Drawing.Point(327, 270)
        Me.HelpInfoButton.Name = StringTable.GetText16596()
        Me.HelpInfoButton.Size = New System.Drawing.Size(95, 79)
        Me.HelpInfoButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.HelpInfoButton.TabIndex = 32
        Me.HelpInfoButton.Text = StringTable.LookupString16729()
        Me.HelpInfoButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.HelpInfoButton.UseVisualStyleBackColor = False
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.White
        Me.ExportButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExportButton.Image = CType(resources.GetObject(StringTable.LookupString16730()), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(123, 270)
        Me.ExportButton.Name = StringTable.LookupString16731()
        Me.ExportButton.Size = New System.Drawing.Size(83, 79)
        Me.ExportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.ExportButton.TabIndex = 31
        Me.ExportButton.Text = StringTable.LookupString16732()
        Me.ExportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'ImportButton
        '
        Me.ImportButton.BackColor = System.Drawing.Color.White
        Me.ImportButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImportButton.Image = CType(resources.GetObject(StringTable.LookupString16733()), System.Drawing.Image)
        Me.ImportButton.Location = New System.Drawing.Point(219, 270)
        Me.ImportButton.Name = StringTable.LookupString16734()
        Me.ImportButton.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.ImportButton.Size = New System.Drawing.Size(95, 79)
        Me.ImportButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.ImportButton.TabIndex = 30
        Me.ImportButton.Text = StringTable.LookupString16735()
        Me.ImportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ImportButton.UseVisualStyleBackColor = False
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Honeydew
        Me.CountLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.ForeColor = System.Drawing.Color.Green
        Me.CountLabel.Location = New System.Drawing.Point(200, 27)
        Me.CountLabel.Name = StringTable.GetSharedText07()
        Me.CountLabel.Size = New System.Drawing.Size(371, 45)
        Me.CountLabel.TabIndex = 20
        Me.CountLabel.Text = StringTable.LookupString16736()
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label04
        '
        Me.Label04.BackColor = System.Drawing.Color.White
        Me.Label04.Font = New System.Drawing.Font(StringTable.GetFontName(), 6.0!)
        Me.Label04.ForeColor = System.Drawing.Color.Black
        Me.Label04.Location = New System.Drawing.Point(508, 180)
        Me.Label04.Name = StringTable.LookupString16737()
        Me.Label04.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Label04.Size = New System.Drawing.Size(223, 71)
        Me.Label04.TabIndex = 112
        Me.Label04.Text = StringTable.LookupString16738()
        Me.Label04.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label04.Visible = False
        '
        'Label03
        '
        Me.Label03.BackColor = System.Drawing.Color.Honeydew
        Me.Label03.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label03.ForeColor = System.Drawing.Color.Maroon
        Me.Label03.Location = New System.Drawing.Point(277, 170)
        Me.Label03.Name = StringTable.GetSharedText06()
        Me.Label03.Size = New System.Drawing.Size(465, 89)
        Me.Label03.TabIndex = 111
        Me.Label03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UnitLabel
        '
        Me.UnitLabel.BackColor = System.Drawing.Color.FloralWhite
        Me.UnitLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.ForeColor = System.Drawing.Color.Maroon
        Me.UnitLabel.Location = New System.Drawing.Point(-1, 92)
        Me.UnitLabel.Name = StringTable.LookupString16739()
        Me.UnitLabel.Size = New System.Drawing.Size(772, 53)
        Me.UnitLabel.TabIndex = 21
        Me.UnitLabel.Text = StringTable.GetText16603()
        Me.UnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton13
        '
        Me.StylishButton13.BackColor = System.Drawing.Color.White
        Me.StylishButton13.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton13.Image = CType(resources.GetObject(StringTable.LookupString16740()), System.Drawing.Image)
        Me.StylishButton13.Location = New System.Drawing.Point(543, 270)
        Me.StylishButton13.Name = StringTable.LookupString16741()
        Me.StylishButton13.Size = New System.Drawing.Size(95, 79)
        Me.StylishButton13.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton13.TabIndex = 502
        Me.StylishButton13.Text = StringTable.LookupString16742()
        Me.StylishButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton13.UseVisualStyleBackColor = False
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.BackColor = System.Drawing.Color.White
        Me.ToolbarPanel.Controls.Add(Me.GotoFileLocationButton)
        Me.ToolbarPanel.Controls.Add(Me.CopyJsonFileButton)
        Me.ToolbarPanel.Controls.Add(Me.Button05)
        Me.ToolbarPanel.Controls.Add(Me.Button04)
        Me.ToolbarPanel.Controls.Add(Me.ResultsGrid)
        Me.ToolbarPanel.Controls.Add(Me.StylishButton04)
        Me.ToolbarPanel.Controls.Add(Me.Textbox01)
        Me.ToolbarPanel.Controls.Add(Me.StylishButton05)
        Me.ToolbarPanel.Controls.Add(Me.ComboBox01)
        Me.ToolbarPanel.Controls.Add(Me.Panel02)
        Me.ToolbarPanel.Controls.Add(Me.StylishButton06)
        Me.ToolbarPanel.Controls.Add(Me.StylishButton14)
        Me.ToolbarPanel.Controls.Add(Me.StylishButton07)
        Me.ToolbarPanel.Location = New System.Drawing.Point(-1, 69)
        Me.ToolbarPanel.Name = StringTable.LookupString16743()
        Me.ToolbarPanel.Size = New System.Drawing.Size(772, 417)
        Me.ToolbarPanel.TabIndex = 596
        Me.ToolbarPanel.Visible = False
        '
        'GotoFileLocationButton
        '
        Me.GotoFileLocationButton.BackColor = System.Drawing.Color.White
        Me.GotoFileLocationButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!)
        Me.GotoFileLocationButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GotoFileLocationButton.Location = New System.Drawing.Point(198, 370)
        Me.GotoFileLocationButton.Name = StringTable.LookupString16744()
        Me.GotoFileLocationButton.Size = New System.Drawing.Size(58, 42)
        Me.GotoFileLocationButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.GotoFileLocationButton.TabIndex = 582
        Me.GotoFileLocationButton.Text = StringTable.LookupString16745()
        Me.GotoFileLocationButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.GotoFileLocationButton.UseVisualStyleBackColor = False
        '
        'CopyJsonFileButton
        '
        Me.CopyJsonFileButton.BackColor = System.Drawing.Color.White
        Me.CopyJsonFileButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!)
        Me.CopyJsonFileButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CopyJsonFileButton.Location = New System.Drawing.Point(131, 370)
        Me.CopyJsonFileButton.Name = StringTable.LookupString16746()
        Me.CopyJsonFileButton.Size = New System.Drawing.Size(62, 42)
        Me.CopyJsonFileButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.CopyJsonFileButton.TabIndex = 581
        Me.CopyJsonFileButton.Text = StringTable.LookupString16747()
        Me.CopyJsonFileButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CopyJsonFileButton.UseVisualStyleBackColor = False
        '
        'Button05
        '
        Me.Button05.BackColor = System.Drawing.Color.White
        Me.Button05.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button05.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button05.Location = New System.Drawing.Point(705, 369)
        Me.Button05.Name = StringTable.LookupString16748()
        Me.Button05.Size = New System.Drawing.Size(61, 42)
        Me.Button05.TabIndex = 578
        Me.Button05.Text = StringTable.LookupString16749()
        Me.Button05.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button05.UseCompatibleTextRendering = True
        Me.Button05.UseMnemonic = False
        Me.Button05.UseVisualStyleBackColor = False
        Me.Button05.Visible = False
        '
        'Button04
        '
        Me.Button04.BackColor = System.Drawing.Color.White
        Me.Button04.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.0!)
        Me.Button04.Location = New System.Drawing.Point(261, 370)
        Me.Button04.Name = StringTable.LookupString16750()
        Me.Button04.Size = New System.Drawing.Size(60, 42)
        Me.Button04.TabIndex = 576
        Me.Button04.Text = StringTable.LookupString16751()
        Me.Button04.UseVisualStyleBackColor = False
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        Me.ResultsGrid.AllowUserToResizeColumns = False
        Me.ResultsGrid.AllowUserToResizeRows = False
        Me.ResultsGrid.BackgroundColor = System.Drawing.Color.White
        Me.ResultsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.Format = StringTable.GetText3545()
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ResultsGrid.ColumnHeadersVisible = False
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridColumn05})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResultsGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.ResultsGrid.GridColor = System.Drawing.Color.WhiteSmoke
        Me.ResultsGrid.Location = New System.Drawing.Point(0, 0)
        Me.ResultsGrid.MultiSelect = False
        Me.ResultsGrid.Name = StringTable.LookupString16752()
        Me.ResultsGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.ResultsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ResultsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ResultsGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.ResultsGrid.Size = New System.Drawing.Size(403, 365)
        Me.ResultsGrid.TabIndex = 3
        '
        'GridColumn05
        '
        Me.GridColumn05.HeaderText = StringTable.GetCachedString2775()
        Me.GridColumn05.Name = StringTable.LookupString16753()
        Me.GridColumn05.ReadOnly = True
        Me.GridColumn05.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GridColumn05.Width = 325
        '
        'StylishButton04
        '
        Me.StylishButton04.BackColor = System.Drawing.Color.LightYellow
        Me.StylishButton04.Font = New System.Drawing.Font(StringTable.GetFontName(), 7.0!)
        Me.StylishButton04.Location = New System.Drawing.Point(80, 368)
        Me.StylishButton04.Name = StringTable.LookupString16754()
        Me.StylishButton04.Size = New System.Drawing.Size(43, 22)
        Me.StylishButton04.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton04.TabIndex = 574
        Me.StylishButton04.Text = StringTable.GetString832()
        Me.StylishButton04.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton04.UseCompatibleTextRendering = True
        Me.StylishButton04.UseVisualStyleBackColor = False
        '
        'Textbox01
        '
        Me.Textbox01.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Textbox01.ActiveFont = New System.Drawing.Font(StringTable.GetFontName(), 9.0!)
        Me.Textbox01.ActiveForeColor = System.Drawing.Color.Black
        Me.Textbox01.AllowHelp = False
        Me.Textbox01.AllowsNegative = False
        Me.Textbox01.AllowsSpaces = True
        Me.Textbox01.AllowType = False
        Me.Textbox01.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Farsi
        Me.Textbox01.BackColor = System.Drawing.Color.Ivory
        Me.Textbox01.CharCase = True
        Me.Textbox01.conStr = Nothing
        Me.Textbox01.DecimalsPlaces = CType(0, Short)
        Me.Textbox01.EnableHelpButton = False
        Me.Textbox01.ForeColor = System.Drawing.Color.Black
        Me.Textbox01.HasParentCntrl = True
        Me.Textbox01.HelpFieldName = StringTable.GetKeyFieldName()
        Me.Textbox01.HelpImage = Nothing
        Me.Textbox01.HelpKeyField = StringTable.GetKeyFieldName()
        Me.Textbox01.InActiveBackColor = System.Drawing.Color.White
        Me.Textbox01.InActiveFont = New System.Drawing.Font(StringTable.GetFontName(), 9.0!)
        Me.Textbox01.InActiveForeColor = System.Drawing.Color.Black
        Me.Textbox01.Location = New System.Drawing.Point(4, 369)
        Me.Textbox01.MaxValue = 999999999999999.0R
        Me.Textbox01.MinValue = 0R
        Me.Textbox01.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.Textbox01.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Tel
        Me.Textbox01.Name = StringTable.GetString830()
        Me.Textbox01.OpenHelpUp = False
        Me.Textbox01.PinCode = False
        Me.Textbox01.Size = New System.Drawing.Size(76, 20)
        Me.Textbox01.TabIndex = 572
        Me.Textbox01.TableName = StringTable.GetKeyFieldName()
        '
        'StylishButton05
        '
        Me.StylishButton05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StylishButton05.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton05.Location = New System.Drawing.Point(326, 370)
        Me.StylishButton05.Name = StringTable.LookupString16755()
        Me.StylishButton05.Size = New System.Drawing.Size(77, 42)
        Me.StylishButton05.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton05.TabIndex = 570
        Me.StylishButton05.Text = StringTable.LookupString16756()
        Me.StylishButton05.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton05.UseVisualStyleBackColor = False
        '
        'ComboBox01
        '
        Me.ComboBox01.BackColor = System.Drawing.Color.White
        Me.ComboBox01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox01.FormattingEnabled = True
        Me.ComboBox01.Location = New System.Drawing.Point(5, 392)
        Me.ComboBox01.Name = StringTable.LookupString16757()
        Me.ComboBox01.Size = New System.Drawing.Size(116, 22)
        Me.ComboBox01.TabIndex = 569
        '
        'Panel02
        '
        Me.Panel02.BackColor = System.Drawing.Color.Snow
        Me.Panel02.Controls.Add(Me.Grid01)
        Me.Panel02.Controls.Add(Me.Label05)
        Me.Panel02.Location = New System.Drawing.Point(402, 1)
        Me.Panel02.Name = StringTable.LookupString16758()
        Me.Panel02.Size = New System.Drawing.Size(370, 364)
        Me.Panel02.TabIndex = 571
        '
        'Grid01
        '
        Me.Grid01.AllowDrop = True
        Me.Grid01.AllowUserToAddRows = False
        Me.Grid01.AllowUserToDeleteRows = False
        Me.Grid01.AllowUserToResizeRows = False
        Me.Grid01.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Grid01.BackgroundColor = System.Drawing.Color.White
        Me.Grid01.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.Grid01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GridColumn01, Me.GridColumn02, Me.GridColumn03, Me.GridColumn04})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid01.DefaultCellStyle = DataGridViewCellStyle5
        Me.Grid01.Location = New System.Drawing.Point(6, 35)
        Me.Grid01.MultiSelect = False
        Me.Grid01.Name = StringTable.LookupString16759()
        Me.Grid01.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Grid01.RowHeadersWidth = 10
        Me.Grid01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid01.Size = New System.Drawing.Size(360, 321)
        Me.Grid01.TabIndex = 8
        '
        'GridColumn01
        '
        Me.GridColumn01.HeaderText = StringTable.LookupString16760()
        Me.GridColumn01.Name = StringTable.LookupString16761()
        Me.GridColumn01.ReadOnly = True
        Me.GridColumn01.Width = 30
        '
        'GridColumn02
        '
        Me.GridColumn02.HeaderText = StringTable.LookupString16762()
        Me.GridColumn02.Name = StringTable.LookupString16763()
        Me.GridColumn02.ReadOnly = True
        Me.GridColumn02.Width = 30
        '
        'GridColumn03
        '
        Me.GridColumn03.HeaderText = StringTable.GetString5886()
        Me.GridColumn03.Name = StringTable.LookupString16764()
        Me.GridColumn03.ReadOnly = True
        Me.GridColumn03.Width = 70
        '
        'GridColumn04
        '
        Me.GridColumn04.HeaderText = StringTable.StringAt6543()
        Me.GridColumn04.Name = StringTable.LookupString16765()
        Me.GridColumn04.ReadOnly = True
        Me.GridColumn04.Width = 210
        '
        'Label05
        '
        Me.Label05.BackColor = System.Drawing.Color.Snow
        Me.Label05.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label05.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label05.ForeColor = System.Drawing.Color.Navy
        Me.Label05.Location = New System.Drawing.Point(0, 0)
        Me.Label05.Name = StringTable.LookupString16766()
        Me.Label05.Size = New System.Drawing.Size(370, 28)
        Me.Label05.TabIndex = 565
        Me.Label05.Text = StringTable.LookupString16767()
        Me.Label05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton06
        '
        Me.StylishButton06.BackColor = System.Drawing.Color.White
        Me.StylishButton06.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton06.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.StylishButton06.Image = Global.App.ImageResources.LoadBitmap15()
        Me.StylishButton06.Location = New System.Drawing.Point(408, 369)
        Me.StylishButton06.Name = StringTable.LookupString16768()
        Me.StylishButton06.Size = New System.Drawing.Size(225, 42)
        Me.StylishButton06.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton06.TabIndex = 566
        Me.StylishButton06.Text = StringTable.LookupString16769()
        Me.StylishButton06.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton06.UseVisualStyleBackColor = False
        '
        'StylishButton14
        '
        Me.StylishButton14.BackColor = System.Drawing.Color.White
        Me.StylishButton14.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton14.Location = New System.Drawing.Point(643, 369)
        Me.StylishButton14.Name = StringTable.LookupString16770()
        Me.StylishButton14.Size = New System.Drawing.Size(58, 42)
        Me.StylishButton14.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton14.TabIndex = 577
        Me.StylishButton14.Text = StringTable.LookupString16771()
        Me.StylishButton14.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton14.UseVisualStyleBackColor = False
        Me.StylishButton14.Visible = False
        '
        'StylishButton07
        '
        Me.StylishButton07.BackColor = System.Drawing.Color.White
        Me.StylishButton07.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton07.ForeColor = System.Drawing.Color.Purple
        Me.StylishButton07.Image = CType(resources.GetObject(StringTable.LookupString16772()), System.Drawing.Image)
        Me.StylishButton07.Location = New System.Drawing.Point(643, 369)
        Me.StylishButton07.Name = StringTable.LookupString16773()
        Me.StylishButton07.Size = New System.Drawing.Size(123, 42)
        Me.StylishButton07.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.StylishButton07.TabIndex = 567
        Me.StylishButton07.Text = StringTable.LookupString16774()
        Me.StylishButton07.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.StylishButton07.UseVisualStyleBackColor = False
        '
        'ImsJsonPanel
        '
        Me.ImsJsonPanel.BackColor = System.Drawing.Color.White
        Me.ImsJsonPanel.Controls.Add(Me.ImsSelectedRadio)
        Me.ImsJsonPanel.Controls.Add(Me.ImsAllRadio)
        Me.ImsJsonPanel.Controls.Add(Me.ImsEcomLabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsEcomAltLabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2bCnLabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2bALabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2bDnaLabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2bDnLabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2bLabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2bCnaLabel)
        Me.ImsJsonPanel.Controls.Add(Me.ImsEcomACheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsEcomCheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsCnaCheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsDnaCheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2baCheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsJsonButton)
        Me.ImsJsonPanel.Controls.Add(Me.ImsCnCheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsDnCheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsB2bCheck)
        Me.ImsJsonPanel.Controls.Add(Me.ImsAllCheck)
        Me.ImsJsonPanel.Controls.Add(Me.NoteLabel)
        Me.ImsJsonPanel.Location = New System.Drawing.Point(-1, 66)
        Me.ImsJsonPanel.Name = StringTable.LookupString16775()
        Me.ImsJsonPanel.Size = New System.Drawing.Size(772, 417)
        Me.ImsJsonPanel.TabIndex = 921
        Me.ImsJsonPanel.Visible = False
        '
        'ImsSelectedRadio
        '
        Me.ImsSelectedRadio.AutoSize = True
        Me.ImsSelectedRadio.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsSelectedRadio.Location = New System.Drawing.Point(604, 127)
        Me.ImsSelectedRadio.Name = StringTable.LookupString16776()
        Me.ImsSelectedRadio.Size = New System.Drawing.Size(150, 19)
        Me.ImsSelectedRadio.TabIndex = 1222
        Me.ImsSelectedRadio.Text = StringTable.LookupString16777()
        Me.ImsSelectedRadio.UseVisualStyleBackColor = True
        '
        'ImsAllRadio
        '
        Me.ImsAllRadio.AutoSize = True
        Me.ImsAllRadio.Checked = True
        Me.ImsAllRadio.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsAllRadio.Location = New System.Drawing.Point(604, 101)
        Me.ImsAllRadio.Name = StringTable.LookupString16778()
        Me.ImsAllRadio.Size = New System.Drawing.Size(88, 19)
        Me.ImsAllRadio.TabIndex = 1221
        Me.ImsAllRadio.TabStop = True
        Me.ImsAllRadio.Text = StringTable.GetSharedText08()
        Me.ImsAllRadio.UseVisualStyleBackColor = True
        '
        'ImsEcomLabel
        '
        Me.ImsEcomLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsEcomLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsEcomLabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsEcomLabel.Location = New System.Drawing.Point(229, 224)
        Me.ImsEcomLabel.Name = StringTable.LookupString16779()
        Me.ImsEcomLabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsEcomLabel.TabIndex = 849
        Me.ImsEcomLabel.Text = StringTable.GetString4535()
        Me.ImsEcomLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsEcomAltLabel
        '
        Me.ImsEcomAltLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsEcomAltLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsEcomAltLabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsEcomAltLabel.Location = New System.Drawing.Point(372, 224)
        Me.ImsEcomAltLabel.Name = StringTable.LookupString16780()
        Me.ImsEcomAltLabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsEcomAltLabel.TabIndex = 848
        Me.ImsEcomAltLabel.Text = StringTable.GetString4535()
        Me.ImsEcomAltLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsB2bCnLabel
        '
        Me.ImsB2bCnLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsB2bCnLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2bCnLabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsB2bCnLabel.Location = New System.Drawing.Point(229, 192)
        Me.ImsB2bCnLabel.Name = StringTable.LookupString16781()
        Me.ImsB2bCnLabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsB2bCnLabel.TabIndex = 847
        Me.ImsB2bCnLabel.Text = StringTable.GetString4535()
        Me.ImsB2bCnLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsB2bALabel
        '
        Me.ImsB2bALabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsB2bALabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2bALabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsB2bALabel.Location = New System.Drawing.Point(375, 128)
        Me.ImsB2bALabel.Name = StringTable.LookupString16782()
        Me.ImsB2bALabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsB2bALabel.TabIndex = 846
        Me.ImsB2bALabel.Text = StringTable.GetString4535()
        Me.ImsB2bALabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsB2bDnaLabel
        '
        Me.ImsB2bDnaLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsB2bDnaLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2bDnaLabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsB2bDnaLabel.Location = New System.Drawing.Point(375, 160)
        Me.ImsB2bDnaLabel.Name = StringTable.LookupString16783()
        Me.ImsB2bDnaLabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsB2bDnaLabel.TabIndex = 844
        Me.ImsB2bDnaLabel.Text = StringTable.GetString4535()
        Me.ImsB2bDnaLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsB2bDnLabel
        '
        Me.ImsB2bDnLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsB2bDnLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2bDnLabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsB2bDnLabel.Location = New System.Drawing.Point(229, 160)
        Me.ImsB2bDnLabel.Name = StringTable.LookupString16784()
        Me.ImsB2bDnLabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsB2bDnLabel.TabIndex = 845
        Me.ImsB2bDnLabel.Text = StringTable.GetString4535()
        Me.ImsB2bDnLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsB2bLabel
        '
        Me.ImsB2bLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsB2bLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2bLabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsB2bLabel.Location = New System.Drawing.Point(230, 128)
        Me.ImsB2bLabel.Name = StringTable.LookupString16785()
        Me.ImsB2bLabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsB2bLabel.TabIndex = 842
        Me.ImsB2bLabel.Text = StringTable.GetString4535()
        Me.ImsB2bLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsB2bCnaLabel
        '
        Me.ImsB2bCnaLabel.BackColor = System.Drawing.Color.Honeydew
        Me.ImsB2bCnaLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2bCnaLabel.ForeColor = System.Drawing.Color.Blue
        Me.ImsB2bCnaLabel.Location = New System.Drawing.Point(372, 192)
        Me.ImsB2bCnaLabel.Name = StringTable.LookupString16786()
        Me.ImsB2bCnaLabel.Size = New System.Drawing.Size(39, 15)
        Me.ImsB2bCnaLabel.TabIndex = 843
        Me.ImsB2bCnaLabel.Text = StringTable.GetString4535()
        Me.ImsB2bCnaLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsEcomACheck
        '
        Me.ImsEcomACheck.AutoSize = True
        Me.ImsEcomACheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsEcomACheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImsEcomACheck.Location = New System.Drawing.Point(421, 222)
        Me.ImsEcomACheck.Name = StringTable.LookupString16787()
        Me.ImsEcomACheck.Size = New System.Drawing.Size(68, 19)
        Me.ImsEcomACheck.TabIndex = 568
        Me.ImsEcomACheck.Text = StringTable.LookupString16788()
        Me.ImsEcomACheck.UseVisualStyleBackColor = True
        '
        'ImsEcomCheck
        '
        Me.ImsEcomCheck.AutoSize = True
        Me.ImsEcomCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsEcomCheck.ForeColor = System.Drawing.Color.Black
        Me.ImsEcomCheck.Location = New System.Drawing.Point(276, 222)
        Me.ImsEcomCheck.Name = StringTable.LookupString16789()
        Me.ImsEcomCheck.Size = New System.Drawing.Size(61, 19)
        Me.ImsEcomCheck.TabIndex = 567
        Me.ImsEcomCheck.Text = StringTable.LookupString16790()
        Me.ImsEcomCheck.UseVisualStyleBackColor = True
        '
        'ImsCnaCheck
        '
        Me.ImsCnaCheck.AutoSize = True
        Me.ImsCnaCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsCnaCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImsCnaCheck.Location = New System.Drawing.Point(421, 190)
        Me.ImsCnaCheck.Name = StringTable.LookupString16791()
        Me.ImsCnaCheck.Size = New System.Drawing.Size(78, 19)
        Me.ImsCnaCheck.TabIndex = 566
        Me.ImsCnaCheck.Text = StringTable.LookupString16792()
        Me.ImsCnaCheck.UseVisualStyleBackColor = True
        '
        'ImsDnaCheck
        '
        Me.ImsDnaCheck.AutoSize = True
        Me.ImsDnaCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsDnaCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImsDnaCheck.Location = New System.Drawing.Point(421, 158)
        Me.ImsDnaCheck.Name = StringTable.LookupString16793()
        Me.ImsDnaCheck.Size = New System.Drawing.Size(78, 19)
        Me.ImsDnaCheck.TabIndex = 565
        Me.ImsDnaCheck.Text = StringTable.LookupString16794()
        Me.ImsDnaCheck.UseVisualStyleBackColor = True
        '
        'ImsB2baCheck
        '
        Me.ImsB2baCheck.AutoSize = True
        Me.ImsB2baCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2baCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImsB2baCheck.Location = New System.Drawing.Point(421, 126)
        Me.ImsB2baCheck.Name = StringTable.LookupString16795()
        Me.ImsB2baCheck.Size = New System.Drawing.Size(56, 19)
        Me.ImsB2baCheck.TabIndex = 564
        Me.ImsB2baCheck.Text = StringTable.GetString4804()
        Me.ImsB2baCheck.UseVisualStyleBackColor = True
        '
        'ImsJsonButton
        '
        Me.ImsJsonButton.BackColor = System.Drawing.Color.White
        Me.ImsJsonButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsJsonButton.Image = CType(resources.GetObject(StringTable.LookupString16796()), System.Drawing.Image)
        Me.ImsJsonButton.Location = New System.Drawing.Point(626, 183)
        Me.ImsJsonButton.Name = StringTable.LookupString16797()
        Me.ImsJsonButton.Size = New System.Drawing.Size(93, 99)
        Me.ImsJsonButton.Style = myGTOOL.Tools.MyButton.myStyle.SGray
        Me.ImsJsonButton.TabIndex = 562
        Me.ImsJsonButton.Text = StringTable.LookupString16798()
        Me.ImsJsonButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ImsJsonButton.UseVisualStyleBackColor = False
        '
        'ImsCnCheck
        '
        Me.ImsCnCheck.AutoSize = True
        Me.ImsCnCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsCnCheck.ForeColor = System.Drawing.Color.Black
        Me.ImsCnCheck.Location = New System.Drawing.Point(276, 190)
        Me.ImsCnCheck.Name = StringTable.LookupString16799()
        Me.ImsCnCheck.Size = New System.Drawing.Size(71, 19)
        Me.ImsCnCheck.TabIndex = 546
        Me.ImsCnCheck.Text = StringTable.GetString4555()
        Me.ImsCnCheck.UseVisualStyleBackColor = True
        '
        'ImsDnCheck
        '
        Me.ImsDnCheck.AutoSize = True
        Me.ImsDnCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsDnCheck.ForeColor = System.Drawing.Color.Black
        Me.ImsDnCheck.Location = New System.Drawing.Point(276, 158)
        Me.ImsDnCheck.Name = StringTable.LookupString16800()
        Me.ImsDnCheck.Size = New System.Drawing.Size(71, 19)
        Me.ImsDnCheck.TabIndex = 545
        Me.ImsDnCheck.Text = StringTable.GetString4541()
        Me.ImsDnCheck.UseVisualStyleBackColor = True
        '
        'ImsB2bCheck
        '
        Me.ImsB2bCheck.AutoSize = True
        Me.ImsB2bCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsB2bCheck.ForeColor = System.Drawing.Color.Black
        Me.ImsB2bCheck.Location = New System.Drawing.Point(276, 126)
        Me.ImsB2bCheck.Name = StringTable.LookupString16801()
        Me.ImsB2bCheck.Size = New System.Drawing.Size(49, 19)
        Me.ImsB2bCheck.TabIndex = 544
        Me.ImsB2bCheck.Text = StringTable.GetSharedText03()
        Me.ImsB2bCheck.UseVisualStyleBackColor = True
        '
        'ImsAllCheck
        '
        Me.ImsAllCheck.AutoSize = True
        Me.ImsAllCheck.Checked = True
        Me.ImsAllCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImsAllCheck.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsAllCheck.Location = New System.Drawing.Point(276, 82)
        Me.ImsAllCheck.Name = StringTable.LookupString16802()
        Me.ImsAllCheck.Size = New System.Drawing.Size(128, 19)
        Me.ImsAllCheck.TabIndex = 543
        Me.ImsAllCheck.Text = StringTable.LookupString16803()
        Me.ImsAllCheck.UseVisualStyleBackColor = True
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.Snow
        Me.NoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NoteLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NoteLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.Maroon
        Me.NoteLabel.Location = New System.Drawing.Point(0, 324)
        Me.NoteLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.NoteLabel.Name = StringTable.GetSharedText09()
        Me.NoteLabel.Size = New System.Drawing.Size(772, 93)
        Me.NoteLabel.TabIndex = 562
        Me.NoteLabel.Text = resources.GetString(StringTable.LookupString16804())
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NoteLabel.UseMnemonic = False
        '
        'SidebarPanel
        '
        Me.SidebarPanel.BackColor = System.Drawing.Color.Azure
        Me.SidebarPanel.Controls.Add(Me.CheckBox12)
        Me.SidebarPanel.Controls.Add(Me.RefreshButton)
        Me.SidebarPanel.Controls.Add(Me.OptionBox12)
        Me.SidebarPanel.Controls.Add(Me.OptionBox13)
        Me.SidebarPanel.Controls.Add(Me.OptionBox14)
        Me.SidebarPanel.Controls.Add(Me.OptionBox15)
        Me.SidebarPanel.Controls.Add(Me.OptionBox16)
        Me.SidebarPanel.Controls.Add(Me.OptionBox17)
        Me.SidebarPanel.Controls.Add(Me.OptionBox18)
        Me.SidebarPanel.Controls.Add(Me.OptionBox19)
        Me.SidebarPanel.Controls.Add(Me.OptionBox20)
        Me.SidebarPanel.Controls.Add(Me.OptionBox21)
        Me.SidebarPanel.Controls.Add(Me.OptionBox22)
        Me.SidebarPanel.Controls.Add(Me.DetailLabel)
        Me.SidebarPanel.Location = New System.Drawing.Point(-1, 69)
        Me.SidebarPanel.Name = StringTable.LookupString16805()
        Me.SidebarPanel.Size = New System.Drawing.Size(772, 417)
        Me.SidebarPanel.TabIndex = 597
        Me.SidebarPanel.Visible = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.Location = New System.Drawing.Point(484, 152)
        Me.CheckBox12.Name = StringTable.LookupString16806()
        Me.CheckBox12.Size = New System.Drawing.Size(66, 21)
        Me.CheckBox12.TabIndex = 564
        Me.CheckBox12.Text = StringTable.LookupString16640()
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.White
        Me.RefreshButton.Font = New System.Drawing.Font(StringTable.GetFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.Image = CType(resources.GetObject(StringTable.LookupString16807()), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(603, 170)
        Me.RefreshButton.Name = StringTable.LookupString16808()
        Me.RefreshButton.Size = New System.Drawing.Size(93, 99)
        Me.RefreshButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Gray
        Me.RefreshButton.TabIndex = 561
        Me.RefreshButton.Text = StringTable.LookupString16809()
        Me.RefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'OptionBox12
        '
        Me.OptionBox12.AutoSize = True
        Me.OptionBox12.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox12.Location = New System.Drawing.Point(373, 248)
        Me.OptionBox12.Name = StringTable.LookupString16810()
        Me.OptionBox12.Size = New System.Drawing.Size(96, 21)
        Me.OptionBox12.TabIndex = 553
        Me.OptionBox12.Text = StringTable.LookupString16811()
        Me.OptionBox12.UseVisualStyleBackColor = True
        '
        'OptionBox13
        '
        Me.OptionBox13.AutoSize = True
        Me.OptionBox13.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox13.Location = New System.Drawing.Point(373, 216)
        Me.OptionBox13.Name = StringTable.LookupString16812()
        Me.OptionBox13.Size = New System.Drawing.Size(56, 21)
        Me.OptionBox13.TabIndex = 552
        Me.OptionBox13.Text = StringTable.DecodedText3106()
        Me.OptionBox13.UseVisualStyleBackColor = True
        '
        'OptionBox14
        '
        Me.OptionBox14.AutoSize = True
        Me.OptionBox14.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox14.Location = New System.Drawing.Point(373, 184)
        Me.OptionBox14.Name = StringTable.LookupString16813()
        Me.OptionBox14.Size = New System.Drawing.Size(57, 21)
        Me.OptionBox14.TabIndex = 551
        Me.OptionBox14.Text = StringTable.Text15970()
        Me.OptionBox14.UseVisualStyleBackColor = True
        '
        'OptionBox15
        '
        Me.OptionBox15.AutoSize = True
        Me.OptionBox15.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox15.Location = New System.Drawing.Point(373, 152)
        Me.OptionBox15.Name = StringTable.LookupString16814()
        Me.OptionBox15.Size = New System.Drawing.Size(48, 21)
        Me.OptionBox15.TabIndex = 550
        Me.OptionBox15.Text = StringTable.LookupString16815()
        Me.OptionBox15.UseVisualStyleBackColor = True
        '
        'OptionBox16
        '
        Me.OptionBox16.AutoSize = True
        Me.OptionBox16.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox16.Location = New System.Drawing.Point(373, 120)
        Me.OptionBox16.Name = StringTable.LookupString16816()
        Me.OptionBox16.Size = New System.Drawing.Size(80, 21)
        Me.OptionBox16.TabIndex = 549
        Me.OptionBox16.Text = StringTable.LookupString16651()
        Me.OptionBox16.UseVisualStyleBackColor = True
        '
        'OptionBox17
        '
        Me.OptionBox17.AutoSize = True
        Me.OptionBox17.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox17.Location = New System.Drawing.Point(197, 248)
        Me.OptionBox17.Name = StringTable.LookupString16817()
        Me.OptionBox17.Size = New System.Drawing.Size(59, 21)
        Me.OptionBox17.TabIndex = 548
        Me.OptionBox17.Text = StringTable.GetStringSlot2561()
        Me.OptionBox17.UseVisualStyleBackColor = True
        '
        'OptionBox18
        '
        Me.OptionBox18.AutoSize = True
        Me.OptionBox18.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox18.Location = New System.Drawing.Point(197, 216)
        Me.OptionBox18.Name = StringTable.LookupString16818()
        Me.OptionBox18.Size = New System.Drawing.Size(76, 21)
        Me.OptionBox18.TabIndex = 547
        Me.OptionBox18.Text = StringTable.DecodedText3103()
        Me.OptionBox18.UseVisualStyleBackColor = True
        '
        'OptionBox19
        '
        Me.OptionBox19.AutoSize = True
        Me.OptionBox19.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox19.Location = New System.Drawing.Point(197, 184)
        Me.OptionBox19.Name = StringTable.LookupString16819()
        Me.OptionBox19.Size = New System.Drawing.Size(69, 21)
        Me.OptionBox19.TabIndex = 546
        Me.OptionBox19.Text = StringTable.LookupString16676()
        Me.OptionBox19.UseVisualStyleBackColor = True
        '
        'OptionBox20
        '
        Me.OptionBox20.AutoSize = True
        Me.OptionBox20.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox20.Location = New System.Drawing.Point(197, 152)
        Me.OptionBox20.Name = StringTable.LookupString16820()
        Me.OptionBox20.Size = New System.Drawing.Size(70, 21)
        Me.OptionBox20.TabIndex = 545
        Me.OptionBox20.Text = StringTable.LookupString16821()
        Me.OptionBox20.UseVisualStyleBackColor = True
        '
        'OptionBox21
        '
        Me.OptionBox21.AutoSize = True
        Me.OptionBox21.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox21.Location = New System.Drawing.Point(197, 120)
        Me.OptionBox21.Name = StringTable.LookupString16822()
        Me.OptionBox21.Size = New System.Drawing.Size(55, 21)
        Me.OptionBox21.TabIndex = 544
        Me.OptionBox21.Text = StringTable.GetSharedText03()
        Me.OptionBox21.UseVisualStyleBackColor = True
        '
        'OptionBox22
        '
        Me.OptionBox22.AutoSize = True
        Me.OptionBox22.Font = New System.Drawing.Font(StringTable.GetFontName(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionBox22.Location = New System.Drawing.Point(197, 70)
        Me.OptionBox22.Name = StringTable.LookupString16823()
        Me.OptionBox22.Size = New System.Drawing.Size(77, 21)
        Me.OptionBox22.TabIndex = 543
        Me.OptionBox22.Text = StringTable.ResourceString14135()
        Me.OptionBox22.UseVisualStyleBackColor = True
        '
        'DetailLabel
        '
        Me.DetailLabel.BackColor = System.Drawing.Color.SeaShell
        Me.DetailLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DetailLabel.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailLabel.ForeColor = System.Drawing.Color.Maroon
        Me.DetailLabel.Location = New System.Drawing.Point(0, 324)
        Me.DetailLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.DetailLabel.Name = StringTable.GetSharedText01()
        Me.DetailLabel.Size = New System.Drawing.Size(772, 93)
        Me.DetailLabel.TabIndex = 562
        Me.DetailLabel.Text = resources.GetString(StringTable.LookupString16824())
        Me.DetailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DetailLabel.UseMnemonic = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 511)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainPanel)
        Me.Font = New System.Drawing.Font(StringTable.GetFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = StringTable.LookupString16825()
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.FilterPanel.ResumeLayout(False)
        Me.LogPanel.ResumeLayout(False)
        Me.LogPanel.PerformLayout()
        Me.Panel01.ResumeLayout(False)
        Me.Panel01.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.Panel03.ResumeLayout(False)
        Me.ToolbarPanel.ResumeLayout(False)
        Me.ToolbarPanel.PerformLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel02.ResumeLayout(False)
        CType(Me.Grid01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImsJsonPanel.ResumeLayout(False)
        Me.ImsJsonPanel.PerformLayout()
        Me.SidebarPanel.ResumeLayout(False)
        Me.SidebarPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
