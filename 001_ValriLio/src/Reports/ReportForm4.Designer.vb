Namespace Reports
Partial Class ReportForm4
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportForm4))
        Me.ButtonOne = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LabelOne = New System.Windows.Forms.Label()
        Me.PanelOne = New System.Windows.Forms.Panel()
        Me.ButtonTwo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LabelTwo = New System.Windows.Forms.Label()
        Me.LabelThree = New System.Windows.Forms.Label()
        Me.LabelFour = New System.Windows.Forms.Label()
        Me.ButtonThree = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CheckBoxOne = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTwo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThree = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFour = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSix = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSeven = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEight = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNine = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEleven = New System.Windows.Forms.CheckBox()
        Me.PanelTwo = New System.Windows.Forms.Panel()
        Me.RadioButtonOne = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTwo = New System.Windows.Forms.RadioButton()
        Me.LabelFive = New System.Windows.Forms.Label()
        Me.LabelSix = New System.Windows.Forms.Label()
        Me.LabelSeven = New System.Windows.Forms.Label()
        Me.PanelThree = New System.Windows.Forms.Panel()
        Me.CheckBoxTwentyThree = New System.Windows.Forms.CheckBox()
        Me.LabelEight = New System.Windows.Forms.Label()
        Me.CheckBoxTwelve = New System.Windows.Forms.CheckBox()
        Me.ButtonFive = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ButtonFour = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PanelFour = New System.Windows.Forms.Panel()
        Me.ButtonSix = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CheckBoxThirteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFourteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFifteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSixteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSeventeen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEighteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNineteen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTwenty = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTwentyOne = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTwentyTwo = New System.Windows.Forms.CheckBox()
        Me.PanelFive = New System.Windows.Forms.Panel()
        Me.LabelNine = New System.Windows.Forms.Label()
        Me.RadioButtonThree = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFour = New System.Windows.Forms.RadioButton()
        Me.ComboBoxOne = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTwo = New System.Windows.Forms.ComboBox()
        Me.RadioButtonFive = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSix = New System.Windows.Forms.RadioButton()
        Me.DateBoxOne = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DateBoxTwo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.CheckBoxTwentyFour = New System.Windows.Forms.CheckBox()
        Me.ButtonSeven = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PanelOne.SuspendLayout()
        Me.PanelTwo.SuspendLayout()
        Me.PanelThree.SuspendLayout()
        Me.PanelFour.SuspendLayout()
        Me.PanelFive.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonOne
        '
        Me.ButtonOne.BackColor = System.Drawing.Color.White
        Me.ButtonOne.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonOne.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ButtonOne.FlatAppearance.BorderSize = 0
        Me.ButtonOne.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonOne.Font = New System.Drawing.Font(Localization.StringTable.a(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOne.ForeColor = System.Drawing.Color.Red
        Me.ButtonOne.Location = New System.Drawing.Point(765, 5)
        Me.ButtonOne.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonOne.Name = Localization.StringTable.bL()
        Me.ButtonOne.Size = New System.Drawing.Size(26, 26)
        Me.ButtonOne.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.ButtonOne.TabIndex = 302
        Me.ButtonOne.TabStop = False
        Me.ButtonOne.Text = Localization.StringTable.bl()
        Me.ButtonOne.UseVisualStyleBackColor = False
        '
        'LabelOne
        '
        Me.LabelOne.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelOne.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelOne.Font = New System.Drawing.Font(Localization.StringTable.a(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelOne.Location = New System.Drawing.Point(0, 0)
        Me.LabelOne.Name = Localization.StringTable.B()
        Me.LabelOne.Size = New System.Drawing.Size(800, 36)
        Me.LabelOne.TabIndex = 301
        Me.LabelOne.Text = Localization.StringTable.TextEntry17596()
        Me.LabelOne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelOne
        '
        Me.PanelOne.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelOne.Controls.Add(Me.ButtonTwo)
        Me.PanelOne.Controls.Add(Me.LabelTwo)
        Me.PanelOne.Controls.Add(Me.LabelThree)
        Me.PanelOne.Controls.Add(Me.LabelFour)
        Me.PanelOne.Controls.Add(Me.ButtonThree)
        Me.PanelOne.Location = New System.Drawing.Point(42, 379)
        Me.PanelOne.Name = Localization.StringTable.TextEntry17345()
        Me.PanelOne.Size = New System.Drawing.Size(716, 65)
        Me.PanelOne.TabIndex = 300
        Me.PanelOne.Visible = False
        '
        'ButtonTwo
        '
        Me.ButtonTwo.BackColor = System.Drawing.Color.White
        Me.ButtonTwo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ButtonTwo.FlatAppearance.BorderSize = 2
        Me.ButtonTwo.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTwo.ForeColor = System.Drawing.Color.Black
        Me.ButtonTwo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTwo.ImageKey = Localization.StringTable.k()
        Me.ButtonTwo.Location = New System.Drawing.Point(621, 34)
        Me.ButtonTwo.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonTwo.Name = Localization.StringTable.TextEntry17346()
        Me.ButtonTwo.Size = New System.Drawing.Size(77, 25)
        Me.ButtonTwo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.ButtonTwo.TabIndex = 304
        Me.ButtonTwo.Text = Localization.StringTable.CachedString5348()
        Me.ButtonTwo.UseVisualStyleBackColor = False
        '
        'LabelTwo
        '
        Me.LabelTwo.AutoSize = True
        Me.LabelTwo.BackColor = System.Drawing.Color.Transparent
        Me.LabelTwo.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTwo.Location = New System.Drawing.Point(86, 37)
        Me.LabelTwo.Name = Localization.StringTable.TextEntry17347()
        Me.LabelTwo.Size = New System.Drawing.Size(33, 15)
        Me.LabelTwo.TabIndex = 303
        Me.LabelTwo.Text = Localization.StringTable.dR()
        '
        'LabelThree
        '
        Me.LabelThree.AutoSize = True
        Me.LabelThree.BackColor = System.Drawing.Color.Transparent
        Me.LabelThree.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelThree.Location = New System.Drawing.Point(20, 10)
        Me.LabelThree.Name = Localization.StringTable.GetString831()
        Me.LabelThree.Size = New System.Drawing.Size(55, 15)
        Me.LabelThree.TabIndex = 302
        Me.LabelThree.Text = Localization.StringTable.TextEntry17344()
        '
        'LabelFour
        '
        Me.LabelFour.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelFour.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFour.Location = New System.Drawing.Point(86, 8)
        Me.LabelFour.Name = Localization.StringTable.TextEntry17343()
        Me.LabelFour.Size = New System.Drawing.Size(522, 19)
        Me.LabelFour.TabIndex = 301
        Me.LabelFour.Text = Localization.StringTable.LookupString15451()
        Me.LabelFour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonThree
        '
        Me.ButtonThree.BackColor = System.Drawing.Color.White
        Me.ButtonThree.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ButtonThree.FlatAppearance.BorderSize = 2
        Me.ButtonThree.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonThree.ForeColor = System.Drawing.Color.Black
        Me.ButtonThree.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonThree.ImageKey = Localization.StringTable.k()
        Me.ButtonThree.Location = New System.Drawing.Point(621, 5)
        Me.ButtonThree.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonThree.Name = Localization.StringTable.TextEntry17341()
        Me.ButtonThree.Size = New System.Drawing.Size(77, 25)
        Me.ButtonThree.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.ButtonThree.TabIndex = 300
        Me.ButtonThree.Text = Localization.StringTable.TextEntry17342()
        Me.ButtonThree.UseVisualStyleBackColor = False
        '
        'CheckBoxOne
        '
        Me.CheckBoxOne.AutoSize = True
        Me.CheckBoxOne.Checked = True
        Me.CheckBoxOne.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxOne.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxOne.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxOne.Location = New System.Drawing.Point(17, 25)
        Me.CheckBoxOne.Name = Localization.StringTable.GetString833()
        Me.CheckBoxOne.Size = New System.Drawing.Size(47, 19)
        Me.CheckBoxOne.TabIndex = 1
        Me.CheckBoxOne.Text = Localization.StringTable.DecodedText3051()
        Me.CheckBoxOne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxOne.UseVisualStyleBackColor = True
        '
        'CheckBoxTwo
        '
        Me.CheckBoxTwo.AutoSize = True
        Me.CheckBoxTwo.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTwo.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxTwo.Location = New System.Drawing.Point(131, 74)
        Me.CheckBoxTwo.Name = Localization.StringTable.TextEntry17597()
        Me.CheckBoxTwo.Size = New System.Drawing.Size(60, 19)
        Me.CheckBoxTwo.TabIndex = 7
        Me.CheckBoxTwo.Text = Localization.StringTable.GetCachedString2709()
        Me.CheckBoxTwo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTwo.UseVisualStyleBackColor = True
        '
        'CheckBoxThree
        '
        Me.CheckBoxThree.AutoSize = True
        Me.CheckBoxThree.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThree.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxThree.Location = New System.Drawing.Point(17, 50)
        Me.CheckBoxThree.Name = Localization.StringTable.byW()
        Me.CheckBoxThree.Size = New System.Drawing.Size(49, 19)
        Me.CheckBoxThree.TabIndex = 2
        Me.CheckBoxThree.Text = Localization.StringTable.qa()
        Me.CheckBoxThree.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxThree.UseVisualStyleBackColor = True
        '
        'CheckBoxFour
        '
        Me.CheckBoxFour.AutoSize = True
        Me.CheckBoxFour.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFour.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFour.Location = New System.Drawing.Point(17, 75)
        Me.CheckBoxFour.Name = Localization.StringTable.TextEntry17598()
        Me.CheckBoxFour.Size = New System.Drawing.Size(93, 19)
        Me.CheckBoxFour.TabIndex = 3
        Me.CheckBoxFour.Text = Localization.StringTable.TextEntry17599()
        Me.CheckBoxFour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxFour.UseVisualStyleBackColor = True
        '
        'CheckBoxFive
        '
        Me.CheckBoxFive.AutoSize = True
        Me.CheckBoxFive.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFive.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFive.Location = New System.Drawing.Point(17, 100)
        Me.CheckBoxFive.Name = Localization.StringTable.TextEntry17600()
        Me.CheckBoxFive.Size = New System.Drawing.Size(93, 19)
        Me.CheckBoxFive.TabIndex = 4
        Me.CheckBoxFive.Text = Localization.StringTable.TextEntry17601()
        Me.CheckBoxFive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxFive.UseVisualStyleBackColor = True
        '
        'CheckBoxSix
        '
        Me.CheckBoxSix.AutoSize = True
        Me.CheckBoxSix.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSix.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSix.Location = New System.Drawing.Point(353, 25)
        Me.CheckBoxSix.Name = Localization.StringTable.TextEntry17602()
        Me.CheckBoxSix.Size = New System.Drawing.Size(184, 19)
        Me.CheckBoxSix.TabIndex = 9
        Me.CheckBoxSix.Text = Localization.StringTable.TextEntry17603()
        Me.CheckBoxSix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSix.UseVisualStyleBackColor = True
        '
        'CheckBoxSeven
        '
        Me.CheckBoxSeven.AutoSize = True
        Me.CheckBoxSeven.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSeven.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSeven.Location = New System.Drawing.Point(353, 50)
        Me.CheckBoxSeven.Name = Localization.StringTable.TextEntry17604()
        Me.CheckBoxSeven.Size = New System.Drawing.Size(52, 19)
        Me.CheckBoxSeven.TabIndex = 10
        Me.CheckBoxSeven.Text = Localization.StringTable.Text15970()
        Me.CheckBoxSeven.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSeven.UseVisualStyleBackColor = True
        '
        'CheckBoxEight
        '
        Me.CheckBoxEight.AutoSize = True
        Me.CheckBoxEight.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEight.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEight.Location = New System.Drawing.Point(131, 99)
        Me.CheckBoxEight.Name = Localization.StringTable.TextEntry17605()
        Me.CheckBoxEight.Size = New System.Drawing.Size(126, 19)
        Me.CheckBoxEight.TabIndex = 8
        Me.CheckBoxEight.Text = Localization.StringTable.TextEntry17606()
        Me.CheckBoxEight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxEight.UseVisualStyleBackColor = True
        '
        'CheckBoxNine
        '
        Me.CheckBoxNine.AutoSize = True
        Me.CheckBoxNine.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxNine.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxNine.Location = New System.Drawing.Point(353, 76)
        Me.CheckBoxNine.Name = Localization.StringTable.TextEntry17607()
        Me.CheckBoxNine.Size = New System.Drawing.Size(90, 19)
        Me.CheckBoxNine.TabIndex = 11
        Me.CheckBoxNine.Text = Localization.StringTable.TextEntry17608()
        Me.CheckBoxNine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxNine.UseVisualStyleBackColor = True
        '
        'CheckBoxTen
        '
        Me.CheckBoxTen.AutoSize = True
        Me.CheckBoxTen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxTen.Location = New System.Drawing.Point(132, 25)
        Me.CheckBoxTen.Name = Localization.StringTable.TextEntry17609()
        Me.CheckBoxTen.Size = New System.Drawing.Size(192, 19)
        Me.CheckBoxTen.TabIndex = 5
        Me.CheckBoxTen.Text = Localization.StringTable.TextEntry17461()
        Me.CheckBoxTen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTen.UseVisualStyleBackColor = True
        '
        'CheckBoxEleven
        '
        Me.CheckBoxEleven.AutoSize = True
        Me.CheckBoxEleven.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEleven.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEleven.Location = New System.Drawing.Point(132, 49)
        Me.CheckBoxEleven.Name = Localization.StringTable.DNR()
        Me.CheckBoxEleven.Size = New System.Drawing.Size(203, 19)
        Me.CheckBoxEleven.TabIndex = 6
        Me.CheckBoxEleven.Text = Localization.StringTable.TextEntry17463()
        Me.CheckBoxEleven.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxEleven.UseVisualStyleBackColor = True
        '
        'PanelTwo
        '
        Me.PanelTwo.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelTwo.Controls.Add(Me.RadioButtonOne)
        Me.PanelTwo.Controls.Add(Me.RadioButtonTwo)
        Me.PanelTwo.Location = New System.Drawing.Point(115, 45)
        Me.PanelTwo.Name = Localization.StringTable.dA()
        Me.PanelTwo.Size = New System.Drawing.Size(131, 56)
        Me.PanelTwo.TabIndex = 12
        '
        'RadioButtonOne
        '
        Me.RadioButtonOne.AutoSize = True
        Me.RadioButtonOne.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonOne.Location = New System.Drawing.Point(16, 32)
        Me.RadioButtonOne.Name = Localization.StringTable.TextEntry17348()
        Me.RadioButtonOne.Size = New System.Drawing.Size(87, 19)
        Me.RadioButtonOne.TabIndex = 10
        Me.RadioButtonOne.Text = Localization.StringTable.TextEntry17443()
        Me.RadioButtonOne.UseVisualStyleBackColor = True
        '
        'RadioButtonTwo
        '
        Me.RadioButtonTwo.AutoSize = True
        Me.RadioButtonTwo.Checked = True
        Me.RadioButtonTwo.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonTwo.Location = New System.Drawing.Point(16, 6)
        Me.RadioButtonTwo.Name = Localization.StringTable.LookupString16958()
        Me.RadioButtonTwo.Size = New System.Drawing.Size(92, 19)
        Me.RadioButtonTwo.TabIndex = 9
        Me.RadioButtonTwo.TabStop = True
        Me.RadioButtonTwo.Text = Localization.StringTable.TextEntry17444()
        Me.RadioButtonTwo.UseVisualStyleBackColor = True
        '
        'LabelFive
        '
        Me.LabelFive.AutoSize = True
        Me.LabelFive.BackColor = System.Drawing.Color.Transparent
        Me.LabelFive.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFive.Location = New System.Drawing.Point(48, 265)
        Me.LabelFive.Name = Localization.StringTable.N()
        Me.LabelFive.Size = New System.Drawing.Size(53, 15)
        Me.LabelFive.TabIndex = 304
        Me.LabelFive.Text = Localization.StringTable.GetString5200()
        '
        'LabelSix
        '
        Me.LabelSix.AutoSize = True
        Me.LabelSix.BackColor = System.Drawing.Color.Transparent
        Me.LabelSix.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSix.Location = New System.Drawing.Point(48, 112)
        Me.LabelSix.Name = Localization.StringTable.CachedString606()
        Me.LabelSix.Size = New System.Drawing.Size(35, 15)
        Me.LabelSix.TabIndex = 307
        Me.LabelSix.Text = Localization.StringTable.TextEntry17351()
        '
        'LabelSeven
        '
        Me.LabelSeven.AutoSize = True
        Me.LabelSeven.BackColor = System.Drawing.Color.Transparent
        Me.LabelSeven.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSeven.Location = New System.Drawing.Point(48, 48)
        Me.LabelSeven.Name = Localization.StringTable.Q()
        Me.LabelSeven.Size = New System.Drawing.Size(53, 15)
        Me.LabelSeven.TabIndex = 308
        Me.LabelSeven.Text = Localization.StringTable.GetString5200()
        '
        'PanelThree
        '
        Me.PanelThree.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelThree.Controls.Add(Me.CheckBoxTwentyThree)
        Me.PanelThree.Controls.Add(Me.CheckBoxTen)
        Me.PanelThree.Controls.Add(Me.CheckBoxEleven)
        Me.PanelThree.Controls.Add(Me.CheckBoxNine)
        Me.PanelThree.Controls.Add(Me.CheckBoxEight)
        Me.PanelThree.Controls.Add(Me.CheckBoxSix)
        Me.PanelThree.Controls.Add(Me.CheckBoxSeven)
        Me.PanelThree.Controls.Add(Me.CheckBoxOne)
        Me.PanelThree.Controls.Add(Me.CheckBoxTwo)
        Me.PanelThree.Controls.Add(Me.CheckBoxThree)
        Me.PanelThree.Controls.Add(Me.CheckBoxFour)
        Me.PanelThree.Controls.Add(Me.CheckBoxFive)
        Me.PanelThree.Location = New System.Drawing.Point(115, 110)
        Me.PanelThree.Name = Localization.StringTable.TextEntry17611()
        Me.PanelThree.Size = New System.Drawing.Size(554, 144)
        Me.PanelThree.TabIndex = 309
        '
        'CheckBoxTwentyThree
        '
        Me.CheckBoxTwentyThree.AutoSize = True
        Me.CheckBoxTwentyThree.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTwentyThree.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBoxTwentyThree.Location = New System.Drawing.Point(353, 118)
        Me.CheckBoxTwentyThree.Name = Localization.StringTable.DNS()
        Me.CheckBoxTwentyThree.Size = New System.Drawing.Size(177, 19)
        Me.CheckBoxTwentyThree.TabIndex = 502
        Me.CheckBoxTwentyThree.Text = Localization.StringTable.TextEntry17613()
        Me.CheckBoxTwentyThree.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTwentyThree.UseVisualStyleBackColor = True
        Me.CheckBoxTwentyThree.Visible = False
        '
        'LabelEight
        '
        Me.LabelEight.BackColor = System.Drawing.Color.Honeydew
        Me.LabelEight.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelEight.Font = New System.Drawing.Font(Localization.StringTable.a(), 8.0!)
        Me.LabelEight.Location = New System.Drawing.Point(0, 457)
        Me.LabelEight.Name = Localization.StringTable.R()
        Me.LabelEight.Size = New System.Drawing.Size(800, 60)
        Me.LabelEight.TabIndex = 311
        Me.LabelEight.Text = resources.GetString(Localization.StringTable.LookupString16679())
        Me.LabelEight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBoxTwelve
        '
        Me.CheckBoxTwelve.AutoSize = True
        Me.CheckBoxTwelve.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CheckBoxTwelve.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTwelve.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.CheckBoxTwelve.Location = New System.Drawing.Point(685, 42)
        Me.CheckBoxTwelve.Name = Localization.StringTable.TextEntry17352()
        Me.CheckBoxTwelve.Size = New System.Drawing.Size(103, 63)
        Me.CheckBoxTwelve.TabIndex = 312
        Me.CheckBoxTwelve.Text = Localization.StringTable.TextEntry17353()
        Me.CheckBoxTwelve.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTwelve.UseMnemonic = False
        Me.CheckBoxTwelve.UseVisualStyleBackColor = True
        '
        'ButtonFive
        '
        Me.ButtonFive.BackColor = System.Drawing.Color.Honeydew
        Me.ButtonFive.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ButtonFive.FlatAppearance.BorderSize = 2
        Me.ButtonFive.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFive.ForeColor = System.Drawing.Color.Black
        Me.ButtonFive.Image = Global.App.ImageResources.LoadBitmap11()
        Me.ButtonFive.Location = New System.Drawing.Point(417, 314)
        Me.ButtonFive.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonFive.Name = Localization.StringTable.GetText15656()
        Me.ButtonFive.Size = New System.Drawing.Size(101, 54)
        Me.ButtonFive.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.ButtonFive.TabIndex = 313
        Me.ButtonFive.Text = Localization.StringTable.TextEntry17614()
        Me.ButtonFive.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonFive.UseVisualStyleBackColor = False
        '
        'ButtonFour
        '
        Me.ButtonFour.BackColor = System.Drawing.Color.AliceBlue
        Me.ButtonFour.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ButtonFour.FlatAppearance.BorderSize = 2
        Me.ButtonFour.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFour.ForeColor = System.Drawing.Color.Maroon
        Me.ButtonFour.Image = Global.App.ImageResources.LoadBitmap10()
        Me.ButtonFour.Location = New System.Drawing.Point(628, 269)
        Me.ButtonFour.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonFour.Name = Localization.StringTable.GetCachedString2718()
        Me.ButtonFour.Size = New System.Drawing.Size(130, 99)
        Me.ButtonFour.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.ButtonFour.TabIndex = 14
        Me.ButtonFour.Text = Localization.StringTable.TextEntry17354()
        Me.ButtonFour.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonFour.UseVisualStyleBackColor = False
        '
        'PanelFour
        '
        Me.PanelFour.BackColor = System.Drawing.Color.White
        Me.PanelFour.Controls.Add(Me.ButtonSix)
        Me.PanelFour.Controls.Add(Me.CheckBoxThirteen)
        Me.PanelFour.Controls.Add(Me.CheckBoxFourteen)
        Me.PanelFour.Controls.Add(Me.CheckBoxFifteen)
        Me.PanelFour.Controls.Add(Me.CheckBoxSixteen)
        Me.PanelFour.Controls.Add(Me.CheckBoxSeventeen)
        Me.PanelFour.Controls.Add(Me.CheckBoxEighteen)
        Me.PanelFour.Controls.Add(Me.CheckBoxNineteen)
        Me.PanelFour.Controls.Add(Me.CheckBoxTwenty)
        Me.PanelFour.Controls.Add(Me.CheckBoxTwentyOne)
        Me.PanelFour.Controls.Add(Me.CheckBoxTwentyTwo)
        Me.PanelFour.Location = New System.Drawing.Point(115, 110)
        Me.PanelFour.Name = Localization.StringTable.TextEntry17615()
        Me.PanelFour.Size = New System.Drawing.Size(554, 144)
        Me.PanelFour.TabIndex = 499
        Me.PanelFour.Visible = False
        '
        'ButtonSix
        '
        Me.ButtonSix.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonSix.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ButtonSix.FlatAppearance.BorderSize = 2
        Me.ButtonSix.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSix.ForeColor = System.Drawing.Color.Maroon
        Me.ButtonSix.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSix.ImageKey = Localization.StringTable.k()
        Me.ButtonSix.Location = New System.Drawing.Point(394, 172)
        Me.ButtonSix.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSix.Name = Localization.StringTable.TextEntry17616()
        Me.ButtonSix.Size = New System.Drawing.Size(77, 44)
        Me.ButtonSix.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.ButtonSix.TabIndex = 301
        Me.ButtonSix.Text = Localization.StringTable.TextEntry17448()
        Me.ButtonSix.UseVisualStyleBackColor = False
        '
        'CheckBoxThirteen
        '
        Me.CheckBoxThirteen.AutoSize = True
        Me.CheckBoxThirteen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThirteen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxThirteen.Location = New System.Drawing.Point(258, 39)
        Me.CheckBoxThirteen.Name = Localization.StringTable.TextEntry17617()
        Me.CheckBoxThirteen.Size = New System.Drawing.Size(109, 19)
        Me.CheckBoxThirteen.TabIndex = 11
        Me.CheckBoxThirteen.Text = Localization.StringTable.TextEntry17618()
        Me.CheckBoxThirteen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxThirteen.UseVisualStyleBackColor = True
        '
        'CheckBoxFourteen
        '
        Me.CheckBoxFourteen.AutoSize = True
        Me.CheckBoxFourteen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFourteen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFourteen.Location = New System.Drawing.Point(17, 93)
        Me.CheckBoxFourteen.Name = Localization.StringTable.TextEntry17460()
        Me.CheckBoxFourteen.Size = New System.Drawing.Size(192, 19)
        Me.CheckBoxFourteen.TabIndex = 5
        Me.CheckBoxFourteen.Text = Localization.StringTable.TextEntry17461()
        Me.CheckBoxFourteen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxFourteen.UseVisualStyleBackColor = True
        '
        'CheckBoxFifteen
        '
        Me.CheckBoxFifteen.AutoSize = True
        Me.CheckBoxFifteen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFifteen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFifteen.Location = New System.Drawing.Point(17, 119)
        Me.CheckBoxFifteen.Name = Localization.StringTable.TextEntry17462()
        Me.CheckBoxFifteen.Size = New System.Drawing.Size(203, 19)
        Me.CheckBoxFifteen.TabIndex = 6
        Me.CheckBoxFifteen.Text = Localization.StringTable.TextEntry17463()
        Me.CheckBoxFifteen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxFifteen.UseVisualStyleBackColor = True
        '
        'CheckBoxSixteen
        '
        Me.CheckBoxSixteen.AutoSize = True
        Me.CheckBoxSixteen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSixteen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSixteen.Location = New System.Drawing.Point(258, 66)
        Me.CheckBoxSixteen.Name = Localization.StringTable.TextEntry17449()
        Me.CheckBoxSixteen.Size = New System.Drawing.Size(100, 19)
        Me.CheckBoxSixteen.TabIndex = 8
        Me.CheckBoxSixteen.Text = Localization.StringTable.TextEntry17450()
        Me.CheckBoxSixteen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSixteen.UseVisualStyleBackColor = True
        '
        'CheckBoxSeventeen
        '
        Me.CheckBoxSeventeen.AutoSize = True
        Me.CheckBoxSeventeen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSeventeen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSeventeen.Location = New System.Drawing.Point(258, 93)
        Me.CheckBoxSeventeen.Name = Localization.StringTable.TextEntry17619()
        Me.CheckBoxSeventeen.Size = New System.Drawing.Size(258, 19)
        Me.CheckBoxSeventeen.TabIndex = 9
        Me.CheckBoxSeventeen.Text = Localization.StringTable.TextEntry17620()
        Me.CheckBoxSeventeen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSeventeen.UseVisualStyleBackColor = True
        '
        'CheckBoxEighteen
        '
        Me.CheckBoxEighteen.AutoSize = True
        Me.CheckBoxEighteen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEighteen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEighteen.Location = New System.Drawing.Point(258, 119)
        Me.CheckBoxEighteen.Name = Localization.StringTable.TextEntry17621()
        Me.CheckBoxEighteen.Size = New System.Drawing.Size(52, 19)
        Me.CheckBoxEighteen.TabIndex = 10
        Me.CheckBoxEighteen.Text = Localization.StringTable.Text15970()
        Me.CheckBoxEighteen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxEighteen.UseVisualStyleBackColor = True
        '
        'CheckBoxNineteen
        '
        Me.CheckBoxNineteen.AutoSize = True
        Me.CheckBoxNineteen.Checked = True
        Me.CheckBoxNineteen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNineteen.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxNineteen.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxNineteen.Location = New System.Drawing.Point(17, 12)
        Me.CheckBoxNineteen.Name = Localization.StringTable.TextEntry17453()
        Me.CheckBoxNineteen.Size = New System.Drawing.Size(47, 19)
        Me.CheckBoxNineteen.TabIndex = 1
        Me.CheckBoxNineteen.Text = Localization.StringTable.DecodedText3051()
        Me.CheckBoxNineteen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxNineteen.UseVisualStyleBackColor = True
        '
        'CheckBoxTwenty
        '
        Me.CheckBoxTwenty.AutoSize = True
        Me.CheckBoxTwenty.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTwenty.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxTwenty.Location = New System.Drawing.Point(258, 12)
        Me.CheckBoxTwenty.Name = Localization.StringTable.TextEntry17454()
        Me.CheckBoxTwenty.Size = New System.Drawing.Size(112, 19)
        Me.CheckBoxTwenty.TabIndex = 7
        Me.CheckBoxTwenty.Text = Localization.StringTable.TextEntry17455()
        Me.CheckBoxTwenty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTwenty.UseVisualStyleBackColor = True
        '
        'CheckBoxTwentyOne
        '
        Me.CheckBoxTwentyOne.AutoSize = True
        Me.CheckBoxTwentyOne.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTwentyOne.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxTwentyOne.Location = New System.Drawing.Point(17, 39)
        Me.CheckBoxTwentyOne.Name = Localization.StringTable.TextEntry17456()
        Me.CheckBoxTwentyOne.Size = New System.Drawing.Size(121, 19)
        Me.CheckBoxTwentyOne.TabIndex = 2
        Me.CheckBoxTwentyOne.Text = Localization.StringTable.TextEntry17457()
        Me.CheckBoxTwentyOne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTwentyOne.UseVisualStyleBackColor = True
        '
        'CheckBoxTwentyTwo
        '
        Me.CheckBoxTwentyTwo.AutoSize = True
        Me.CheckBoxTwentyTwo.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTwentyTwo.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxTwentyTwo.Location = New System.Drawing.Point(17, 66)
        Me.CheckBoxTwentyTwo.Name = Localization.StringTable.TextEntry17458()
        Me.CheckBoxTwentyTwo.Size = New System.Drawing.Size(132, 19)
        Me.CheckBoxTwentyTwo.TabIndex = 3
        Me.CheckBoxTwentyTwo.Text = Localization.StringTable.TextEntry17459()
        Me.CheckBoxTwentyTwo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTwentyTwo.UseVisualStyleBackColor = True
        '
        'PanelFive
        '
        Me.PanelFive.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PanelFive.Controls.Add(Me.LabelNine)
        Me.PanelFive.Controls.Add(Me.RadioButtonThree)
        Me.PanelFive.Controls.Add(Me.RadioButtonFour)
        Me.PanelFive.Controls.Add(Me.ComboBoxOne)
        Me.PanelFive.Controls.Add(Me.ComboBoxTwo)
        Me.PanelFive.Controls.Add(Me.RadioButtonFive)
        Me.PanelFive.Controls.Add(Me.RadioButtonSix)
        Me.PanelFive.Controls.Add(Me.DateBoxOne)
        Me.PanelFive.Controls.Add(Me.DateBoxTwo)
        Me.PanelFive.Location = New System.Drawing.Point(115, 263)
        Me.PanelFive.Name = Localization.StringTable.LazyString2032()
        Me.PanelFive.Size = New System.Drawing.Size(274, 105)
        Me.PanelFive.TabIndex = 500
        '
        'LabelNine
        '
        Me.LabelNine.AutoSize = True
        Me.LabelNine.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNine.Location = New System.Drawing.Point(177, 82)
        Me.LabelNine.Name = Localization.StringTable.GetCachedString2684()
        Me.LabelNine.Size = New System.Drawing.Size(11, 15)
        Me.LabelNine.TabIndex = 301
        Me.LabelNine.Text = Localization.StringTable.CachedText1480()
        '
        'RadioButtonThree
        '
        Me.RadioButtonThree.AutoSize = True
        Me.RadioButtonThree.Checked = True
        Me.RadioButtonThree.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonThree.Location = New System.Drawing.Point(14, 81)
        Me.RadioButtonThree.Name = Localization.StringTable.LookupString17109()
        Me.RadioButtonThree.Size = New System.Drawing.Size(64, 19)
        Me.RadioButtonThree.TabIndex = 11
        Me.RadioButtonThree.TabStop = True
        Me.RadioButtonThree.Text = Localization.StringTable.LazyString1982()
        Me.RadioButtonThree.UseVisualStyleBackColor = True
        '
        'RadioButtonFour
        '
        Me.RadioButtonFour.AutoSize = True
        Me.RadioButtonFour.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonFour.Location = New System.Drawing.Point(15, 56)
        Me.RadioButtonFour.Name = Localization.StringTable.LookupString17110()
        Me.RadioButtonFour.Size = New System.Drawing.Size(63, 19)
        Me.RadioButtonFour.TabIndex = 10
        Me.RadioButtonFour.Text = Localization.StringTable.GetString4017()
        Me.RadioButtonFour.UseVisualStyleBackColor = True
        '
        'ComboBoxOne
        '
        Me.ComboBoxOne.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOne.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxOne.FormattingEnabled = True
        Me.ComboBoxOne.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
        Me.ComboBoxOne.Location = New System.Drawing.Point(105, 30)
        Me.ComboBoxOne.Name = Localization.StringTable.LookupString17115()
        Me.ComboBoxOne.Size = New System.Drawing.Size(112, 23)
        Me.ComboBoxOne.TabIndex = 9
        Me.ComboBoxOne.Visible = False
        '
        'ComboBoxTwo
        '
        Me.ComboBoxTwo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTwo.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTwo.FormattingEnabled = True
        Me.ComboBoxTwo.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.ComboBoxTwo.Location = New System.Drawing.Point(105, 5)
        Me.ComboBoxTwo.Name = Localization.StringTable.GetString908()
        Me.ComboBoxTwo.Size = New System.Drawing.Size(112, 23)
        Me.ComboBoxTwo.TabIndex = 7
        Me.ComboBoxTwo.Visible = False
        '
        'RadioButtonFive
        '
        Me.RadioButtonFive.AutoSize = True
        Me.RadioButtonFive.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonFive.Location = New System.Drawing.Point(15, 31)
        Me.RadioButtonFive.Name = Localization.StringTable.LookupString17116()
        Me.RadioButtonFive.Size = New System.Drawing.Size(74, 19)
        Me.RadioButtonFive.TabIndex = 8
        Me.RadioButtonFive.Text = Localization.StringTable.GetString9200()
        Me.RadioButtonFive.UseVisualStyleBackColor = True
        '
        'RadioButtonSix
        '
        Me.RadioButtonSix.AutoSize = True
        Me.RadioButtonSix.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSix.Location = New System.Drawing.Point(15, 6)
        Me.RadioButtonSix.Name = Localization.StringTable.GetString9197()
        Me.RadioButtonSix.Size = New System.Drawing.Size(66, 19)
        Me.RadioButtonSix.TabIndex = 6
        Me.RadioButtonSix.Text = Localization.StringTable.GetString9198()
        Me.RadioButtonSix.UseVisualStyleBackColor = True
        '
        'DateBoxOne
        '
        Me.DateBoxOne.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DateBoxOne.ActiveFont = New System.Drawing.Font(Localization.StringTable.O(), 9.0!)
        Me.DateBoxOne.ActiveForeColor = System.Drawing.Color.Red
        Me.DateBoxOne.AllowBlank = True
        Me.DateBoxOne.CalOnUp = False
        Me.DateBoxOne.calVisible = True
        Me.DateBoxOne.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateBoxOne.ForeColor = System.Drawing.Color.Black
        Me.DateBoxOne.InActiveBackColor = System.Drawing.Color.White
        Me.DateBoxOne.InActiveFont = New System.Drawing.Font(Localization.StringTable.O(), 9.0!)
        Me.DateBoxOne.InActiveForeColor = System.Drawing.Color.Black
        Me.DateBoxOne.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DateBoxOne.Location = New System.Drawing.Point(105, 79)
        Me.DateBoxOne.Mask = Localization.StringTable.o()
        Me.DateBoxOne.MaxDate = New Date(CType(0, Long))
        Me.DateBoxOne.MinDate = New Date(CType(0, Long))
        Me.DateBoxOne.Name = Localization.StringTable.GetCachedString2685()
        Me.DateBoxOne.ShowCalButton = True
        Me.DateBoxOne.Size = New System.Drawing.Size(65, 21)
        Me.DateBoxOne.TabIndex = 6
        Me.DateBoxOne.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DateBoxOne.ToolTipText = Localization.StringTable.p()
        Me.DateBoxOne.ValidatingType = GetType(Date)
        '
        'DateBoxTwo
        '
        Me.DateBoxTwo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DateBoxTwo.ActiveFont = New System.Drawing.Font(Localization.StringTable.O(), 9.0!)
        Me.DateBoxTwo.ActiveForeColor = System.Drawing.Color.Red
        Me.DateBoxTwo.AllowBlank = True
        Me.DateBoxTwo.CalOnUp = False
        Me.DateBoxTwo.calVisible = True
        Me.DateBoxTwo.Font = New System.Drawing.Font(Localization.StringTable.c(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateBoxTwo.ForeColor = System.Drawing.Color.Black
        Me.DateBoxTwo.InActiveBackColor = System.Drawing.Color.White
        Me.DateBoxTwo.InActiveFont = New System.Drawing.Font(Localization.StringTable.O(), 9.0!)
        Me.DateBoxTwo.InActiveForeColor = System.Drawing.Color.Black
        Me.DateBoxTwo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DateBoxTwo.Location = New System.Drawing.Point(194, 79)
        Me.DateBoxTwo.Mask = Localization.StringTable.o()
        Me.DateBoxTwo.MaxDate = New Date(CType(0, Long))
        Me.DateBoxTwo.MinDate = New Date(CType(0, Long))
        Me.DateBoxTwo.Name = Localization.StringTable.GetCachedString2686()
        Me.DateBoxTwo.ShowCalButton = True
        Me.DateBoxTwo.Size = New System.Drawing.Size(65, 21)
        Me.DateBoxTwo.TabIndex = 7
        Me.DateBoxTwo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DateBoxTwo.ToolTipText = Localization.StringTable.p()
        Me.DateBoxTwo.ValidatingType = GetType(Date)
        '
        'CheckBoxTwentyFour
        '
        Me.CheckBoxTwentyFour.AutoSize = True
        Me.CheckBoxTwentyFour.Checked = True
        Me.CheckBoxTwentyFour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTwentyFour.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTwentyFour.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxTwentyFour.Location = New System.Drawing.Point(396, 268)
        Me.CheckBoxTwentyFour.Name = Localization.StringTable.TextEntry17622()
        Me.CheckBoxTwentyFour.Size = New System.Drawing.Size(207, 19)
        Me.CheckBoxTwentyFour.TabIndex = 501
        Me.CheckBoxTwentyFour.Text = Localization.StringTable.TextEntry17623()
        Me.CheckBoxTwentyFour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxTwentyFour.UseVisualStyleBackColor = True
        Me.CheckBoxTwentyFour.Visible = False
        '
        'ButtonSeven
        '
        Me.ButtonSeven.BackColor = System.Drawing.Color.White
        Me.ButtonSeven.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ButtonSeven.FlatAppearance.BorderSize = 2
        Me.ButtonSeven.Font = New System.Drawing.Font(Localization.StringTable.a(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSeven.ForeColor = System.Drawing.Color.Black
        Me.ButtonSeven.Image = CType(resources.GetObject(Localization.StringTable.TextEntry17624()), System.Drawing.Image)
        Me.ButtonSeven.Location = New System.Drawing.Point(525, 314)
        Me.ButtonSeven.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonSeven.Name = Localization.StringTable.TextEntry17625()
        Me.ButtonSeven.Size = New System.Drawing.Size(96, 54)
        Me.ButtonSeven.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style3
        Me.ButtonSeven.TabIndex = 502
        Me.ButtonSeven.Text = Localization.StringTable.GetText15816()
        Me.ButtonSeven.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonSeven.UseVisualStyleBackColor = False
        '
        'ReportForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ButtonSeven)
        Me.Controls.Add(Me.CheckBoxTwentyFour)
        Me.Controls.Add(Me.PanelFive)
        Me.Controls.Add(Me.ButtonFive)
        Me.Controls.Add(Me.CheckBoxTwelve)
        Me.Controls.Add(Me.LabelEight)
        Me.Controls.Add(Me.LabelSeven)
        Me.Controls.Add(Me.LabelSix)
        Me.Controls.Add(Me.LabelFive)
        Me.Controls.Add(Me.ButtonFour)
        Me.Controls.Add(Me.PanelTwo)
        Me.Controls.Add(Me.PanelOne)
        Me.Controls.Add(Me.ButtonOne)
        Me.Controls.Add(Me.LabelOne)
        Me.Controls.Add(Me.PanelThree)
        Me.Controls.Add(Me.PanelFour)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.TextEntry17626()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PanelOne.ResumeLayout(False)
        Me.PanelOne.PerformLayout()
        Me.PanelTwo.ResumeLayout(False)
        Me.PanelTwo.PerformLayout()
        Me.PanelThree.ResumeLayout(False)
        Me.PanelThree.PerformLayout()
        Me.PanelFour.ResumeLayout(False)
        Me.PanelFour.PerformLayout()
        Me.PanelFive.ResumeLayout(False)
        Me.PanelFive.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonOne As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LabelOne As System.Windows.Forms.Label
    Friend WithEvents PanelOne As System.Windows.Forms.Panel
    Friend WithEvents ButtonTwo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LabelTwo As System.Windows.Forms.Label
    Friend WithEvents LabelThree As System.Windows.Forms.Label
    Friend WithEvents LabelFour As System.Windows.Forms.Label
    Friend WithEvents ButtonThree As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CheckBoxOne As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTwo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThree As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFour As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFive As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSix As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeven As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEight As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxNine As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEleven As System.Windows.Forms.CheckBox
    Friend WithEvents PanelTwo As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonOne As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTwo As System.Windows.Forms.RadioButton
    Friend WithEvents LabelFive As System.Windows.Forms.Label
    Friend WithEvents LabelSix As System.Windows.Forms.Label
    Friend WithEvents LabelSeven As System.Windows.Forms.Label
    Friend WithEvents PanelThree As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxTwentyThree As System.Windows.Forms.CheckBox
    Friend WithEvents LabelEight As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTwelve As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonFive As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ButtonFour As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PanelFour As System.Windows.Forms.Panel
    Friend WithEvents ButtonSix As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CheckBoxThirteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFourteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFifteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSixteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSeventeen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxEighteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxNineteen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTwenty As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTwentyOne As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTwentyTwo As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFive As System.Windows.Forms.Panel
    Friend WithEvents LabelNine As System.Windows.Forms.Label
    Friend WithEvents RadioButtonThree As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFour As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBoxOne As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTwo As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonFive As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSix As System.Windows.Forms.RadioButton
    Friend WithEvents DateBoxOne As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DateBoxTwo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents CheckBoxTwentyFour As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSeven As mySWTOOL.melraRel.MyButton.StylishButton

End Class
End Namespace
