Namespace DataEntry
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerForm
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
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.EntryPanel2 = New System.Windows.Forms.Panel()
        Me.GoodsCheckBox = New System.Windows.Forms.CheckBox()
        Me.PartyCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.StateComboBox = New System.Windows.Forms.ComboBox()
        Me.LblEMAIL = New System.Windows.Forms.Label()
        Me.PinTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Address2TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Address1TextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.AreaComboBox = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CityComboBox = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.PersonTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCd = New System.Windows.Forms.Label()
        Me.MobileTextBox = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.GroupNameTextBox2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SaveButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GridPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.SelectButton = New System.Windows.Forms.Button()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.ModifyButton2 = New System.Windows.Forms.Button()
        Me.RemoveButton = New System.Windows.Forms.Button()
        Me.SearchTextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CustomerGrid2 = New System.Windows.Forms.DataGridView()
        Me.NameColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PersonColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MobileColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryPanel2.SuspendLayout()
        Me.GridPanel.SuspendLayout()
        CType(Me.CustomerGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font("Kruti Dev 010", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(494, 0)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RedGlossy
        Me.ExitButton.TabIndex = 122
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "v"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font("Kruti Dev 010", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(523, 30)
        Me.TitleLabel.TabIndex = 121
        Me.TitleLabel.Text = "xzkgdh la;kstu dk uke,drk lwph"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EntryPanel2
        '
        Me.EntryPanel2.BackColor = System.Drawing.Color.White
        Me.EntryPanel2.Controls.Add(Me.GoodsCheckBox)
        Me.EntryPanel2.Controls.Add(Me.PartyCheckBox2)
        Me.EntryPanel2.Controls.Add(Me.Label42)
        Me.EntryPanel2.Controls.Add(Me.StateComboBox)
        Me.EntryPanel2.Controls.Add(Me.LblEMAIL)
        Me.EntryPanel2.Controls.Add(Me.PinTextBox)
        Me.EntryPanel2.Controls.Add(Me.TxtPin)
        Me.EntryPanel2.Controls.Add(Me.Address2TextBox)
        Me.EntryPanel2.Controls.Add(Me.Address1TextBox)
        Me.EntryPanel2.Controls.Add(Me.AreaComboBox)
        Me.EntryPanel2.Controls.Add(Me.Label30)
        Me.EntryPanel2.Controls.Add(Me.CityComboBox)
        Me.EntryPanel2.Controls.Add(Me.Label34)
        Me.EntryPanel2.Controls.Add(Me.Label40)
        Me.EntryPanel2.Controls.Add(Me.PersonTextBox)
        Me.EntryPanel2.Controls.Add(Me.LblCd)
        Me.EntryPanel2.Controls.Add(Me.MobileTextBox)
        Me.EntryPanel2.Controls.Add(Me.GroupNameTextBox2)
        Me.EntryPanel2.Controls.Add(Me.BackButton)
        Me.EntryPanel2.Controls.Add(Me.Label17)
        Me.EntryPanel2.Controls.Add(Me.Label2)
        Me.EntryPanel2.Controls.Add(Me.Label6)
        Me.EntryPanel2.Controls.Add(Me.SaveButton)
        Me.EntryPanel2.Location = New System.Drawing.Point(0, 34)
        Me.EntryPanel2.Name = "EntryPanel2"
        Me.EntryPanel2.Size = New System.Drawing.Size(520, 297)
        Me.EntryPanel2.TabIndex = 124
        Me.EntryPanel2.TabStop = True
        Me.EntryPanel2.Visible = False
        '
        'GoodsCheckBox
        '
        Me.GoodsCheckBox.AutoSize = True
        Me.GoodsCheckBox.Location = New System.Drawing.Point(127, 259)
        Me.GoodsCheckBox.Name = "GoodsCheckBox"
        Me.GoodsCheckBox.Size = New System.Drawing.Size(290, 17)
        Me.GoodsCheckBox.TabIndex = 411
        Me.GoodsCheckBox.Text = "bu ftyks dh links flQ vkilh vkink[s Mhyj gsrq ls vk jgh ;k cs vk j"
        Me.GoodsCheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GoodsCheckBox.UseVisualStyleBackColor = True
        Me.GoodsCheckBox.Visible = False
        '
        'PartyCheckBox2
        '
        Me.PartyCheckBox2.AutoSize = True
        Me.PartyCheckBox2.Location = New System.Drawing.Point(128, 236)
        Me.PartyCheckBox2.Name = "PartyCheckBox2"
        Me.PartyCheckBox2.Size = New System.Drawing.Size(283, 17)
        Me.PartyCheckBox2.TabIndex = 410
        Me.PartyCheckBox2.Text = "bu ftyks ls gekjs dher vkSj Hkqxrku ikVhZ dh Js.kh vyx gS A"
        Me.PartyCheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PartyCheckBox2.UseVisualStyleBackColor = True
        Me.PartyCheckBox2.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(14, 184)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(35, 15)
        Me.Label42.TabIndex = 409
        Me.Label42.Text = "jkT;%"
        '
        'StateComboBox
        '
        Me.StateComboBox.BackColor = System.Drawing.Color.White
        Me.StateComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StateComboBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateComboBox.FormattingEnabled = True
        Me.StateComboBox.Items.AddRange(New Object() {"HARYANA", "DELHI", "UTTAR PRADESH", "MAHARASHTRA", "VIDESH"})
        Me.StateComboBox.Location = New System.Drawing.Point(130, 180)
        Me.StateComboBox.Name = "StateComboBox"
        Me.StateComboBox.Size = New System.Drawing.Size(348, 23)
        Me.StateComboBox.TabIndex = 9
        '
        'LblEMAIL
        '
        Me.LblEMAIL.AutoSize = True
        Me.LblEMAIL.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEMAIL.Location = New System.Drawing.Point(14, 209)
        Me.LblEMAIL.Name = "LblEMAIL"
        Me.LblEMAIL.Size = New System.Drawing.Size(41, 15)
        Me.LblEMAIL.TabIndex = 407
        Me.LblEMAIL.Text = "doQh%"
        '
        'PinTextBox
        '
        Me.PinTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PinTextBox.ActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.PinTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PinTextBox.AllowHelp = False
        Me.PinTextBox.AllowsNegative = False
        Me.PinTextBox.AllowsSpaces = True
        Me.PinTextBox.AllowType = False
        Me.PinTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AlphaNumaric
        Me.PinTextBox.CharCase = True
        Me.PinTextBox.conStr = Nothing
        Me.PinTextBox.DecimalsPlaces = CType(0, Short)
        Me.PinTextBox.EnableHelpButton = False
        Me.PinTextBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PinTextBox.ForeColor = System.Drawing.Color.Black
        Me.PinTextBox.HasParentCntrl = True
        Me.PinTextBox.HelpFieldName = ""
        Me.PinTextBox.HelpImage = Nothing
        Me.PinTextBox.HelpKeyField = ""
        Me.PinTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.PinTextBox.InActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.PinTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PinTextBox.Location = New System.Drawing.Point(130, 206)
        Me.PinTextBox.MaxLength = 75
        Me.PinTextBox.MaxValue = 999999999999999.0R
        Me.PinTextBox.MinValue = 0
        Me.PinTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.xEMAIL
        Me.PinTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.xMOBILE
        Me.PinTextBox.Name = "PinTextBox"
        Me.PinTextBox.OpenHelpUp = False
        Me.PinTextBox.PinCode = False
        Me.PinTextBox.Size = New System.Drawing.Size(348, 21)
        Me.PinTextBox.TabIndex = 10
        Me.PinTextBox.TableName = ""
        '
        'TxtPin
        '
        Me.TxtPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPin.ActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.TxtPin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPin.AllowHelp = False
        Me.TxtPin.AllowsNegative = False
        Me.TxtPin.AllowsSpaces = True
        Me.TxtPin.AllowType = False
        Me.TxtPin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NumaricOnly
        Me.TxtPin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPin.CharCase = False
        Me.TxtPin.conStr = Nothing
        Me.TxtPin.DecimalsPlaces = CType(0, Short)
        Me.TxtPin.EnableHelpButton = False
        Me.TxtPin.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPin.ForeColor = System.Drawing.Color.Black
        Me.TxtPin.HasParentCntrl = True
        Me.TxtPin.HelpFieldName = ""
        Me.TxtPin.HelpImage = Nothing
        Me.TxtPin.HelpKeyField = ""
        Me.TxtPin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPin.InActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.TxtPin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPin.Location = New System.Drawing.Point(414, 155)
        Me.TxtPin.MaxLength = 6
        Me.TxtPin.MaxValue = 999999999999999.0R
        Me.TxtPin.MinValue = 0
        Me.TxtPin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NUM
        Me.TxtPin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.xMOBILE
        Me.TxtPin.Name = "TxtPin"
        Me.TxtPin.OpenHelpUp = False
        Me.TxtPin.PinCode = True
        Me.TxtPin.Size = New System.Drawing.Size(63, 21)
        Me.TxtPin.TabIndex = 8
        Me.TxtPin.TableName = ""
        '
        'Address2TextBox
        '
        Me.Address2TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Address2TextBox.ActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.Address2TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Address2TextBox.AllowHelp = False
        Me.Address2TextBox.AllowsNegative = False
        Me.Address2TextBox.AllowsSpaces = True
        Me.Address2TextBox.AllowType = False
        Me.Address2TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NumaricOnly
        Me.Address2TextBox.CharCase = True
        Me.Address2TextBox.conStr = Nothing
        Me.Address2TextBox.DecimalsPlaces = CType(0, Short)
        Me.Address2TextBox.EnableHelpButton = False
        Me.Address2TextBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address2TextBox.ForeColor = System.Drawing.Color.Black
        Me.Address2TextBox.HasParentCntrl = True
        Me.Address2TextBox.HelpFieldName = ""
        Me.Address2TextBox.HelpImage = Nothing
        Me.Address2TextBox.HelpKeyField = ""
        Me.Address2TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Address2TextBox.InActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.Address2TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Address2TextBox.Location = New System.Drawing.Point(130, 105)
        Me.Address2TextBox.MaxLength = 35
        Me.Address2TextBox.MaxValue = 999999999999999.0R
        Me.Address2TextBox.MinValue = 0
        Me.Address2TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.STRING
        Me.Address2TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.xMOBILE
        Me.Address2TextBox.Name = "Address2TextBox"
        Me.Address2TextBox.OpenHelpUp = False
        Me.Address2TextBox.PinCode = False
        Me.Address2TextBox.Size = New System.Drawing.Size(348, 21)
        Me.Address2TextBox.TabIndex = 5
        Me.Address2TextBox.TableName = ""
        '
        'Address1TextBox
        '
        Me.Address1TextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Address1TextBox.ActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.Address1TextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.Address1TextBox.AllowHelp = False
        Me.Address1TextBox.AllowsNegative = False
        Me.Address1TextBox.AllowsSpaces = True
        Me.Address1TextBox.AllowType = False
        Me.Address1TextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NumaricOnly
        Me.Address1TextBox.CharCase = True
        Me.Address1TextBox.conStr = Nothing
        Me.Address1TextBox.DecimalsPlaces = CType(0, Short)
        Me.Address1TextBox.EnableHelpButton = False
        Me.Address1TextBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address1TextBox.ForeColor = System.Drawing.Color.Black
        Me.Address1TextBox.HasParentCntrl = True
        Me.Address1TextBox.HelpFieldName = ""
        Me.Address1TextBox.HelpImage = Nothing
        Me.Address1TextBox.HelpKeyField = ""
        Me.Address1TextBox.InActiveBackColor = System.Drawing.Color.White
        Me.Address1TextBox.InActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.Address1TextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.Address1TextBox.Location = New System.Drawing.Point(130, 82)
        Me.Address1TextBox.MaxLength = 35
        Me.Address1TextBox.MaxValue = 999999999999999.0R
        Me.Address1TextBox.MinValue = 0
        Me.Address1TextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.STRING
        Me.Address1TextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.xMOBILE
        Me.Address1TextBox.Name = "Address1TextBox"
        Me.Address1TextBox.OpenHelpUp = False
        Me.Address1TextBox.PinCode = False
        Me.Address1TextBox.Size = New System.Drawing.Size(348, 21)
        Me.Address1TextBox.TabIndex = 4
        Me.Address1TextBox.TableName = ""
        '
        'AreaComboBox
        '
        Me.AreaComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.AreaComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.AreaComboBox.BackColor = System.Drawing.Color.White
        Me.AreaComboBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreaComboBox.FormattingEnabled = True
        Me.AreaComboBox.Location = New System.Drawing.Point(130, 128)
        Me.AreaComboBox.MaxLength = 25
        Me.AreaComboBox.Name = "AreaComboBox"
        Me.AreaComboBox.Size = New System.Drawing.Size(250, 23)
        Me.AreaComboBox.TabIndex = 6
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(382, 158)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 15)
        Me.Label30.TabIndex = 406
        Me.Label30.Text = "fiu%"
        '
        'CityComboBox
        '
        Me.CityComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CityComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CityComboBox.BackColor = System.Drawing.Color.White
        Me.CityComboBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityComboBox.FormattingEnabled = True
        Me.CityComboBox.Location = New System.Drawing.Point(130, 154)
        Me.CityComboBox.MaxLength = 20
        Me.CityComboBox.Name = "CityComboBox"
        Me.CityComboBox.Size = New System.Drawing.Size(250, 23)
        Me.CityComboBox.TabIndex = 7
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(14, 158)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 15)
        Me.Label34.TabIndex = 405
        Me.Label34.Text = "ty%"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(14, 132)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 15)
        Me.Label40.TabIndex = 403
        Me.Label40.Text = "'kgj%"
        '
        'PersonTextBox
        '
        Me.PersonTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.PersonTextBox.ActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.PersonTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.PersonTextBox.AllowHelp = False
        Me.PersonTextBox.AllowsNegative = False
        Me.PersonTextBox.AllowsSpaces = True
        Me.PersonTextBox.AllowType = False
        Me.PersonTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NumaricOnly
        Me.PersonTextBox.CharCase = True
        Me.PersonTextBox.conStr = Nothing
        Me.PersonTextBox.DecimalsPlaces = CType(0, Short)
        Me.PersonTextBox.EnableHelpButton = False
        Me.PersonTextBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PersonTextBox.ForeColor = System.Drawing.Color.Black
        Me.PersonTextBox.HasParentCntrl = True
        Me.PersonTextBox.HelpFieldName = ""
        Me.PersonTextBox.HelpImage = Nothing
        Me.PersonTextBox.HelpKeyField = ""
        Me.PersonTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.PersonTextBox.InActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.PersonTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.PersonTextBox.Location = New System.Drawing.Point(130, 34)
        Me.PersonTextBox.MaxValue = 999999999999999.0R
        Me.PersonTextBox.MinValue = 0
        Me.PersonTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.STRING
        Me.PersonTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.xMOBILE
        Me.PersonTextBox.Name = "PersonTextBox"
        Me.PersonTextBox.OpenHelpUp = False
        Me.PersonTextBox.PinCode = False
        Me.PersonTextBox.Size = New System.Drawing.Size(348, 21)
        Me.PersonTextBox.TabIndex = 2
        Me.PersonTextBox.TableName = ""
        '
        'LblCd
        '
        Me.LblCd.AutoSize = True
        Me.LblCd.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCd.Location = New System.Drawing.Point(14, 61)
        Me.LblCd.Name = "LblCd"
        Me.LblCd.Size = New System.Drawing.Size(65, 15)
        Me.LblCd.TabIndex = 367
        Me.LblCd.Text = "bZes'ky la[;k"
        '
        'MobileTextBox
        '
        Me.MobileTextBox.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MobileTextBox.ActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.MobileTextBox.ActiveForeColor = System.Drawing.Color.Black
        Me.MobileTextBox.AllowHelp = False
        Me.MobileTextBox.AllowsNegative = False
        Me.MobileTextBox.AllowsSpaces = True
        Me.MobileTextBox.AllowType = False
        Me.MobileTextBox.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NumaricOnly
        Me.MobileTextBox.CharCase = True
        Me.MobileTextBox.conStr = Nothing
        Me.MobileTextBox.DecimalsPlaces = CType(0, Short)
        Me.MobileTextBox.EnableHelpButton = False
        Me.MobileTextBox.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobileTextBox.ForeColor = System.Drawing.Color.Black
        Me.MobileTextBox.HasParentCntrl = True
        Me.MobileTextBox.HelpFieldName = ""
        Me.MobileTextBox.HelpImage = Nothing
        Me.MobileTextBox.HelpKeyField = ""
        Me.MobileTextBox.InActiveBackColor = System.Drawing.Color.White
        Me.MobileTextBox.InActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.MobileTextBox.InActiveForeColor = System.Drawing.Color.Black
        Me.MobileTextBox.Location = New System.Drawing.Point(130, 58)
        Me.MobileTextBox.MaxLength = 50
        Me.MobileTextBox.MaxValue = 999999999999999.0R
        Me.MobileTextBox.MinValue = 0
        Me.MobileTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.STRING
        Me.MobileTextBox.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.xMOBILE
        Me.MobileTextBox.Name = "MobileTextBox"
        Me.MobileTextBox.OpenHelpUp = False
        Me.MobileTextBox.PinCode = False
        Me.MobileTextBox.Size = New System.Drawing.Size(128, 21)
        Me.MobileTextBox.TabIndex = 3
        Me.MobileTextBox.TableName = ""
        '
        'GroupNameTextBox2
        '
        Me.GroupNameTextBox2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.GroupNameTextBox2.ActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.GroupNameTextBox2.ActiveForeColor = System.Drawing.Color.Black
        Me.GroupNameTextBox2.AllowHelp = False
        Me.GroupNameTextBox2.AllowsNegative = False
        Me.GroupNameTextBox2.AllowsSpaces = True
        Me.GroupNameTextBox2.AllowType = False
        Me.GroupNameTextBox2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NumaricOnly
        Me.GroupNameTextBox2.CharCase = True
        Me.GroupNameTextBox2.conStr = Nothing
        Me.GroupNameTextBox2.DecimalsPlaces = CType(0, Short)
        Me.GroupNameTextBox2.EnableHelpButton = False
        Me.GroupNameTextBox2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupNameTextBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupNameTextBox2.HasParentCntrl = True
        Me.GroupNameTextBox2.HelpFieldName = ""
        Me.GroupNameTextBox2.HelpImage = Nothing
        Me.GroupNameTextBox2.HelpKeyField = ""
        Me.GroupNameTextBox2.InActiveBackColor = System.Drawing.Color.White
        Me.GroupNameTextBox2.InActiveFont = New System.Drawing.Font("Calibri", 9.0!)
        Me.GroupNameTextBox2.InActiveForeColor = System.Drawing.Color.Black
        Me.GroupNameTextBox2.Location = New System.Drawing.Point(130, 10)
        Me.GroupNameTextBox2.MaxLength = 100
        Me.GroupNameTextBox2.MaxValue = 999999999999999.0R
        Me.GroupNameTextBox2.MinValue = 0
        Me.GroupNameTextBox2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.STRING
        Me.GroupNameTextBox2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.xMOBILE
        Me.GroupNameTextBox2.Name = "GroupNameTextBox2"
        Me.GroupNameTextBox2.OpenHelpUp = False
        Me.GroupNameTextBox2.PinCode = False
        Me.GroupNameTextBox2.Size = New System.Drawing.Size(348, 21)
        Me.GroupNameTextBox2.TabIndex = 1
        Me.GroupNameTextBox2.TableName = ""
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BackButton.FlatAppearance.BorderSize = 2
        Me.BackButton.Font = New System.Drawing.Font("Kruti Dev 010", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.ForeColor = System.Drawing.Color.Black
        Me.BackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.ImageKey = "save Icon.jpg"
        Me.BackButton.Location = New System.Drawing.Point(14, 248)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(0)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(52, 39)
        Me.BackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RedGlossy
        Me.BackButton.TabIndex = 26
        Me.BackButton.Text = "cpr"
        Me.BackButton.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 85)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 15)
        Me.Label17.TabIndex = 364
        Me.Label17.Text = "bZes'ky Qh'"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 15)
        Me.Label2.TabIndex = 361
        Me.Label2.Text = "ca/kqvkas dk uke"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 15)
        Me.Label6.TabIndex = 359
        Me.Label6.Text = "irk%"
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SaveButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.SaveButton.FlatAppearance.BorderSize = 2
        Me.SaveButton.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.ForeColor = System.Drawing.Color.Black
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.ImageKey = "save Icon.jpg"
        Me.SaveButton.Location = New System.Drawing.Point(432, 246)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(72, 41)
        Me.SaveButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.RedGlossy
        Me.SaveButton.TabIndex = 25
        Me.SaveButton.Text = "IldkSQh"
        Me.SaveButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.SaveButton.UseVisualStyleBackColor = False
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.Controls.Add(Me.SelectButton)
        Me.GridPanel.Controls.Add(Me.NewButton)
        Me.GridPanel.Controls.Add(Me.ModifyButton2)
        Me.GridPanel.Controls.Add(Me.RemoveButton)
        Me.GridPanel.Controls.Add(Me.SearchTextBox2)
        Me.GridPanel.Controls.Add(Me.Label1)
        Me.GridPanel.Controls.Add(Me.CustomerGrid2)
        Me.GridPanel.DbFieldNames = Nothing
        Me.GridPanel.DbPassword = ""
        Me.GridPanel.DbSourceFile = "GOODSLST"
        Me.GridPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDatabase
        Me.GridPanel.DbTableName = "GOODSLST"
        Me.GridPanel.DesignChngOn = False
        Me.GridPanel.DGrdLst = Me.CustomerGrid2
        Me.GridPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridPanel.Location = New System.Drawing.Point(0, 32)
        Me.GridPanel.Name = "GridPanel"
        Me.GridPanel.SetDbFldToQry = False
        Me.GridPanel.Size = New System.Drawing.Size(523, 304)
        Me.GridPanel.TabIndex = 123
        Me.GridPanel.TxtSearch = Me.SearchTextBox2
        '
        'SelectButton
        '
        Me.SelectButton.BackColor = System.Drawing.Color.Honeydew
        Me.SelectButton.Location = New System.Drawing.Point(453, 262)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(62, 37)
        Me.SelectButton.TabIndex = 9
        Me.SelectButton.Text = "bZ,p 1"
        Me.SelectButton.UseVisualStyleBackColor = False
        '
        'NewButton
        '
        Me.NewButton.Location = New System.Drawing.Point(267, 262)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(56, 37)
        Me.NewButton.TabIndex = 6
        Me.NewButton.Text = "ck;Ve 2"
        '
        'ModifyButton2
        '
        Me.ModifyButton2.Location = New System.Drawing.Point(327, 262)
        Me.ModifyButton2.Name = "ModifyButton2"
        Me.ModifyButton2.Size = New System.Drawing.Size(56, 37)
        Me.ModifyButton2.TabIndex = 7
        Me.ModifyButton2.Text = "kMsV 3"
        '
        'RemoveButton
        '
        Me.RemoveButton.Location = New System.Drawing.Point(387, 262)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(62, 37)
        Me.RemoveButton.TabIndex = 8
        Me.RemoveButton.Text = " 4"
        '
        'SearchTextBox2
        '
        Me.SearchTextBox2.Location = New System.Drawing.Point(60, 271)
        Me.SearchTextBox2.Name = "SearchTextBox2"
        Me.SearchTextBox2.Size = New System.Drawing.Size(141, 20)
        Me.SearchTextBox2.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Kruti Dev 010", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "IkpkZ%"
        '
        'CustomerGrid2
        '
        Me.CustomerGrid2.AllowUserToAddRows = False
        Me.CustomerGrid2.AllowUserToResizeRows = False
        Me.CustomerGrid2.BackgroundColor = System.Drawing.Color.White
        Me.CustomerGrid2.ColumnHeadersHeight = 25
        Me.CustomerGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NameColumn2, Me.PersonColumn, Me.MobileColumn2, Me.EmailColumn, Me.SerialColumn2})
        Me.CustomerGrid2.Location = New System.Drawing.Point(8, 12)
        Me.CustomerGrid2.MultiSelect = False
        Me.CustomerGrid2.Name = "CustomerGrid2"
        Me.CustomerGrid2.RowHeadersWidth = 10
        Me.CustomerGrid2.Size = New System.Drawing.Size(507, 247)
        Me.CustomerGrid2.TabIndex = 0
        '
        'NameColumn2
        '
        Me.NameColumn2.DataPropertyName = "CPERSON"
        Me.NameColumn2.HeaderText = "xzkgd dk uke"
        Me.NameColumn2.Name = "NameColumn2"
        Me.NameColumn2.ReadOnly = True
        Me.NameColumn2.Width = 200
        '
        'PersonColumn
        '
        Me.PersonColumn.DataPropertyName = "GNAME"
        Me.PersonColumn.HeaderText = "ca/kqvkas dk uke"
        Me.PersonColumn.Name = "PersonColumn"
        Me.PersonColumn.ReadOnly = True
        Me.PersonColumn.Width = 150
        '
        'MobileColumn2
        '
        Me.MobileColumn2.DataPropertyName = "CMOB"
        Me.MobileColumn2.HeaderText = "Qksu"
        Me.MobileColumn2.Name = "MobileColumn2"
        Me.MobileColumn2.ReadOnly = True
        '
        'EmailColumn
        '
        Me.EmailColumn.DataPropertyName = "CEMAIL"
        Me.EmailColumn.HeaderText = "bZes+y"
        Me.EmailColumn.Name = "EmailColumn"
        Me.EmailColumn.ReadOnly = True
        Me.EmailColumn.Width = 200
        '
        'SerialColumn2
        '
        Me.SerialColumn2.DataPropertyName = "SRNO"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.SerialColumn2.HeaderText = "Å0Ø0"
        Me.SerialColumn2.Name = "SerialColumn2"
        Me.SerialColumn2.ReadOnly = True
        Me.SerialColumn2.Width = 5
        '
        'CustomerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(523, 336)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.EntryPanel2)
        Me.KeyPreview = True
        Me.Name = "CustomerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.EntryPanel2.ResumeLayout(False)
        Me.EntryPanel2.PerformLayout()
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        CType(Me.CustomerGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents EntryPanel2 As System.Windows.Forms.Panel
    Friend WithEvents PersonTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblCd As System.Windows.Forms.Label
    Friend WithEvents MobileTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents GroupNameTextBox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BackButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SaveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GridPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents NewButton As System.Windows.Forms.Button
    Friend WithEvents ModifyButton2 As System.Windows.Forms.Button
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CustomerGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents StateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LblEMAIL As System.Windows.Forms.Label
    Friend WithEvents PinTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Address2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Address1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AreaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CityComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents NameColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PersonColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MobileColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GoodsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PartyCheckBox2 As System.Windows.Forms.CheckBox
End Class
End Namespace
