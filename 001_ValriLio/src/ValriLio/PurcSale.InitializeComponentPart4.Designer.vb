Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurcSale))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DgGRATE.Name = "DgGRATE"
        Me.DgGRATE.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGDISC.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgGDISC.HeaderText = "GDISC"
        Me.DgGDISC.Name = "DgGDISC"
        Me.DgGDISC.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSLINK.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgGSLINK.HeaderText = "SLINK"
        Me.DgGSLINK.Name = "DgGSLINK"
        Me.DgGSLINK.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'BtnGNew
        '
        Me.BtnGNew.Image = CType(resources.GetObject("BtnGNew.Image"), System.Drawing.Image)
        Me.BtnGNew.Location = New System.Drawing.Point(485, 148)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(65, 36)
        Me.BtnGNew.TabIndex = 1
        Me.BtnGNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnGNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnGMod
        '
        Me.BtnGMod.Image = CType(resources.GetObject("BtnGMod.Image"), System.Drawing.Image)
        Me.BtnGMod.Location = New System.Drawing.Point(557, 148)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(78, 36)
        Me.BtnGMod.TabIndex = 2
        Me.BtnGMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnGMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnGRem
        '
        Me.BtnGRem.Image = CType(resources.GetObject("BtnGRem.Image"), System.Drawing.Image)
        Me.BtnGRem.Location = New System.Drawing.Point(642, 148)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(80, 36)
        Me.BtnGRem.TabIndex = 3
        Me.BtnGRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnGRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ChkGoods
        '
        Me.ChkGoods.AutoSize = True
        Me.ChkGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGoods.ForeColor = System.Drawing.Color.Blue
        Me.ChkGoods.Location = New System.Drawing.Point(201, 157)
        Me.ChkGoods.Name = "ChkGoods"
        Me.ChkGoods.Size = New System.Drawing.Size(91, 19)
        Me.ChkGoods.TabIndex = 10
        Me.ChkGoods.TabStop = False
        Me.ChkGoods.Text = "F11. Switch "
        Me.ChkGoods.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkGoods.UseVisualStyleBackColor = True
        '
        'PnlLessChrg
        '
        Me.PnlLessChrg.BackColor = System.Drawing.Color.MistyRose
        Me.PnlLessChrg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlLessChrg.Controls.Add(Me.BtnBackLessChrg)
        Me.PnlLessChrg.Controls.Add(Me.LblA1)
        Me.PnlLessChrg.Controls.Add(Me.TxtE1)
        Me.PnlLessChrg.Controls.Add(Me.LblE1)
        Me.PnlLessChrg.Controls.Add(Me.TxtD1)
        Me.PnlLessChrg.Controls.Add(Me.LblD1)
        Me.PnlLessChrg.Controls.Add(Me.TxtC1)
        Me.PnlLessChrg.Controls.Add(Me.LblC1)
        Me.PnlLessChrg.Controls.Add(Me.TxtB1)
        Me.PnlLessChrg.Controls.Add(Me.LblB1)
        Me.PnlLessChrg.Controls.Add(Me.TxtA1)
        Me.PnlLessChrg.Location = New System.Drawing.Point(219, 292)
        Me.PnlLessChrg.Name = "PnlLessChrg"
        Me.PnlLessChrg.Size = New System.Drawing.Size(291, 141)
        Me.PnlLessChrg.TabIndex = 104
        Me.PnlLessChrg.Visible = False
        '
        'BtnBackLessChrg
        '
        Me.BtnBackLessChrg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackLessChrg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackLessChrg.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackLessChrg.FlatAppearance.BorderSize = 2
        Me.BtnBackLessChrg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackLessChrg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackLessChrg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackLessChrg.ImageKey = "(none)"
        Me.BtnBackLessChrg.Location = New System.Drawing.Point(229, 113)
        Me.BtnBackLessChrg.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackLessChrg.Name = "BtnBackLessChrg"
        Me.BtnBackLessChrg.Size = New System.Drawing.Size(52, 24)
        Me.BtnBackLessChrg.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftArrow_Click_F4
        Me.BtnBackLessChrg.TabIndex = 6
        Me.BtnBackLessChrg.Text = "Back"
        Me.BtnBackLessChrg.UseVisualStyleBackColor = False
        '
        'TxtE1
        '
        Me.TxtE1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtE1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtE1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtE1.AllowHelp = False
        Me.TxtE1.AllowsNegative = False
        Me.TxtE1.AllowsSpaces = True
        Me.TxtE1.AllowType = False
        Me.TxtE1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtE1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtE1.CharCase = False
        Me.TxtE1.conStr = Nothing
        Me.TxtE1.DecimalsPlaces = CType(0, Short)
        Me.TxtE1.EnableHelpButton = False
        Me.TxtE1.ForeColor = System.Drawing.Color.Black
        Me.TxtE1.HasParentCntrl = True
        Me.TxtE1.HelpFieldName = ""
        Me.TxtE1.HelpImage = Nothing
        Me.TxtE1.HelpKeyField = ""
        Me.TxtE1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtE1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtE1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtE1.Location = New System.Drawing.Point(181, 91)
        Me.TxtE1.MaxValue = 999999999999999.0R
        Me.TxtE1.MinValue = 0.0R
        Me.TxtE1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtE1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtE1.Name = "TxtE1"
        Me.TxtE1.OpenHelpUp = False
        Me.TxtE1.PinCode = False
        Me.TxtE1.Size = New System.Drawing.Size(100, 20)
        Me.TxtE1.TabIndex = 5
        Me.TxtE1.TableName = ""
        Me.TxtE1.Text = "0"
        Me.TxtE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD1
        '
        Me.TxtD1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtD1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtD1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtD1.AllowHelp = False
        Me.TxtD1.AllowsNegative = False
        Me.TxtD1.AllowsSpaces = True
        Me.TxtD1.AllowType = False
        Me.TxtD1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtD1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtD1.CharCase = False
        Me.TxtD1.conStr = Nothing
        Me.TxtD1.DecimalsPlaces = CType(0, Short)
        Me.TxtD1.EnableHelpButton = False
        Me.TxtD1.ForeColor = System.Drawing.Color.Black
        Me.TxtD1.HasParentCntrl = True
        Me.TxtD1.HelpFieldName = ""
        Me.TxtD1.HelpImage = Nothing
        Me.TxtD1.HelpKeyField = ""
        Me.TxtD1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtD1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtD1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtD1.Location = New System.Drawing.Point(181, 70)
        Me.TxtD1.MaxValue = 999999999999999.0R
        Me.TxtD1.MinValue = 0.0R
        Me.TxtD1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtD1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtD1.Name = "TxtD1"
        Me.TxtD1.OpenHelpUp = False
        Me.TxtD1.PinCode = False
        Me.TxtD1.Size = New System.Drawing.Size(100, 20)
        Me.TxtD1.TabIndex = 4
        Me.TxtD1.TableName = ""
        Me.TxtD1.Text = "0"
        Me.TxtD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC1
        '
        Me.TxtC1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtC1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtC1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtC1.AllowHelp = False
        Me.TxtC1.AllowsNegative = False
        Me.TxtC1.AllowsSpaces = True
        Me.TxtC1.AllowType = False
        Me.TxtC1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtC1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtC1.CharCase = False
        Me.TxtC1.conStr = Nothing
        Me.TxtC1.DecimalsPlaces = CType(0, Short)
        Me.TxtC1.EnableHelpButton = False
        Me.TxtC1.ForeColor = System.Drawing.Color.Black
        Me.TxtC1.HasParentCntrl = True
        Me.TxtC1.HelpFieldName = ""
        Me.TxtC1.HelpImage = Nothing
        Me.TxtC1.HelpKeyField = ""
        Me.TxtC1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtC1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtC1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtC1.Location = New System.Drawing.Point(181, 49)
        Me.TxtC1.MaxValue = 999999999999999.0R
        Me.TxtC1.MinValue = 0.0R
        Me.TxtC1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtC1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtC1.Name = "TxtC1"
        Me.TxtC1.OpenHelpUp = False
        Me.TxtC1.PinCode = False
        Me.TxtC1.Size = New System.Drawing.Size(100, 20)
        Me.TxtC1.TabIndex = 3
        Me.TxtC1.TableName = ""
        Me.TxtC1.Text = "0"
        Me.TxtC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtB1
        '
        Me.TxtB1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtB1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtB1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtB1.AllowHelp = False
        Me.TxtB1.AllowsNegative = False
        Me.TxtB1.AllowsSpaces = True
        Me.TxtB1.AllowType = False
        Me.TxtB1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtB1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtB1.CharCase = False
        Me.TxtB1.conStr = Nothing
        Me.TxtB1.DecimalsPlaces = CType(0, Short)
        Me.TxtB1.EnableHelpButton = False
        Me.TxtB1.ForeColor = System.Drawing.Color.Black
        Me.TxtB1.HasParentCntrl = True
        Me.TxtB1.HelpFieldName = ""
        Me.TxtB1.HelpImage = Nothing
        Me.TxtB1.HelpKeyField = ""
        Me.TxtB1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtB1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtB1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtB1.Location = New System.Drawing.Point(181, 28)
        Me.TxtB1.MaxValue = 999999999999999.0R
        Me.TxtB1.MinValue = 0.0R
        Me.TxtB1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtB1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtB1.Name = "TxtB1"
        Me.TxtB1.OpenHelpUp = False
        Me.TxtB1.PinCode = False
        Me.TxtB1.Size = New System.Drawing.Size(100, 20)
        Me.TxtB1.TabIndex = 2
        Me.TxtB1.TableName = ""
        Me.TxtB1.Text = "0"
        Me.TxtB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtA1
        '
        Me.TxtA1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtA1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtA1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtA1.AllowHelp = False
        Me.TxtA1.AllowsNegative = False
        Me.TxtA1.AllowsSpaces = True
        Me.TxtA1.AllowType = False
        Me.TxtA1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtA1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtA1.CharCase = False
        Me.TxtA1.conStr = Nothing
        Me.TxtA1.DecimalsPlaces = CType(0, Short)
        Me.TxtA1.EnableHelpButton = False
        Me.TxtA1.ForeColor = System.Drawing.Color.Black
        Me.TxtA1.HasParentCntrl = True
        Me.TxtA1.HelpFieldName = ""
        Me.TxtA1.HelpImage = Nothing
        Me.TxtA1.HelpKeyField = ""
        Me.TxtA1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtA1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtA1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtA1.Location = New System.Drawing.Point(181, 7)
        Me.TxtA1.MaxValue = 999999999999999.0R
        Me.TxtA1.MinValue = 0.0R
        Me.TxtA1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtA1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtA1.Name = "TxtA1"
        Me.TxtA1.OpenHelpUp = False
        Me.TxtA1.PinCode = False
        Me.TxtA1.Size = New System.Drawing.Size(100, 20)
        Me.TxtA1.TabIndex = 1
        Me.TxtA1.TableName = ""
        Me.TxtA1.Text = "0"
        Me.TxtA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlAddChrg
        '
        Me.PnlAddChrg.BackColor = System.Drawing.Color.Honeydew
        Me.PnlAddChrg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAddChrg.Controls.Add(Me.TxtEXPP)
        Me.PnlAddChrg.Controls.Add(Me.BtnBackAddChrg)
        Me.PnlAddChrg.Controls.Add(Me.Label5)
        Me.PnlAddChrg.Controls.Add(Me.TxtA)
        Me.PnlAddChrg.Controls.Add(Me.TxtD)
        Me.PnlAddChrg.Controls.Add(Me.LblD)
        Me.PnlAddChrg.Controls.Add(Me.TxtC)
        Me.PnlAddChrg.Controls.Add(Me.LblC)
        Me.PnlAddChrg.Controls.Add(Me.TxtB)
        Me.PnlAddChrg.Controls.Add(Me.LblB)
        Me.PnlAddChrg.Controls.Add(Me.LblA)
        Me.PnlAddChrg.Controls.Add(Me.TxtE)
        Me.PnlAddChrg.Controls.Add(Me.LblE)
        Me.PnlAddChrg.Controls.Add(Me.LblEXPP)
        Me.PnlAddChrg.Location = New System.Drawing.Point(236, 307)
        Me.PnlAddChrg.Name = "PnlAddChrg"
        Me.PnlAddChrg.Size = New System.Drawing.Size(267, 143)
        Me.PnlAddChrg.TabIndex = 105
        Me.PnlAddChrg.Visible = False
        '
        'TxtEXPP
        '
        Me.TxtEXPP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEXPP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXPP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXPP.AllowHelp = False
        Me.TxtEXPP.AllowsNegative = False
        Me.TxtEXPP.AllowsSpaces = True
        Me.TxtEXPP.AllowType = False
        Me.TxtEXPP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtEXPP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEXPP.CharCase = False
        Me.TxtEXPP.conStr = Nothing
        Me.TxtEXPP.DecimalsPlaces = CType(0, Short)
        Me.TxtEXPP.EnableHelpButton = False
        Me.TxtEXPP.ForeColor = System.Drawing.Color.Black
        Me.TxtEXPP.HasParentCntrl = True
        Me.TxtEXPP.HelpFieldName = ""
        Me.TxtEXPP.HelpImage = Nothing
        Me.TxtEXPP.HelpKeyField = ""
        Me.TxtEXPP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEXPP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXPP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXPP.Location = New System.Drawing.Point(96, 93)
        Me.TxtEXPP.MaxValue = 999999999999999.0R
        Me.TxtEXPP.MinValue = 0.0R
        Me.TxtEXPP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtEXPP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtEXPP.Name = "TxtEXPP"
        Me.TxtEXPP.OpenHelpUp = False
        Me.TxtEXPP.PinCode = False
        Me.TxtEXPP.Size = New System.Drawing.Size(34, 20)
        Me.TxtEXPP.TabIndex = 5
        Me.TxtEXPP.TableName = ""
        Me.TxtEXPP.Text = "0"
        Me.TxtEXPP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnBackAddChrg
        '
        Me.BtnBackAddChrg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackAddChrg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackAddChrg.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackAddChrg.FlatAppearance.BorderSize = 2
        Me.BtnBackAddChrg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackAddChrg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackAddChrg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackAddChrg.ImageKey = "(none)"
        Me.BtnBackAddChrg.Location = New System.Drawing.Point(203, 115)
        Me.BtnBackAddChrg.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackAddChrg.Name = "BtnBackAddChrg"
        Me.BtnBackAddChrg.Size = New System.Drawing.Size(52, 24)
        Me.BtnBackAddChrg.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftArrow_Click_F4
        Me.BtnBackAddChrg.TabIndex = 7
        Me.BtnBackAddChrg.Text = "Back"
        Me.BtnBackAddChrg.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(136, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 240
        Me.Label5.Text = "%"
        '
        'TxtA
        '
        Me.TxtA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtA.AllowHelp = False
        Me.TxtA.AllowsNegative = False
        Me.TxtA.AllowsSpaces = True
        Me.TxtA.AllowType = False
        Me.TxtA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtA.CharCase = False
        Me.TxtA.conStr = Nothing
        Me.TxtA.DecimalsPlaces = CType(0, Short)
        Me.TxtA.EnableHelpButton = False
        Me.TxtA.ForeColor = System.Drawing.Color.Black
        Me.TxtA.HasParentCntrl = True
        Me.TxtA.HelpFieldName = ""
        Me.TxtA.HelpImage = Nothing
        Me.TxtA.HelpKeyField = ""
        Me.TxtA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtA.Location = New System.Drawing.Point(155, 9)
        Me.TxtA.MaxValue = 999999999999999.0R
        Me.TxtA.MinValue = 0.0R
        Me.TxtA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtA.Name = "TxtA"
        Me.TxtA.OpenHelpUp = False
        Me.TxtA.PinCode = False
        Me.TxtA.Size = New System.Drawing.Size(100, 20)
        Me.TxtA.TabIndex = 1
        Me.TxtA.TableName = ""
        Me.TxtA.Text = "0"
        Me.TxtA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtD
        '
        Me.TxtD.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtD.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtD.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtD.AllowHelp = False
        Me.TxtD.AllowsNegative = False
        Me.TxtD.AllowsSpaces = True
        Me.TxtD.AllowType = False
        Me.TxtD.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtD.CharCase = False
        Me.TxtD.conStr = Nothing
        Me.TxtD.DecimalsPlaces = CType(0, Short)
        Me.TxtD.EnableHelpButton = False
        Me.TxtD.ForeColor = System.Drawing.Color.Black
        Me.TxtD.HasParentCntrl = True
        Me.TxtD.HelpFieldName = ""
        Me.TxtD.HelpImage = Nothing
        Me.TxtD.HelpKeyField = ""
        Me.TxtD.InActiveBackColor = System.Drawing.Color.White
        Me.TxtD.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtD.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtD.Location = New System.Drawing.Point(155, 72)
        Me.TxtD.MaxValue = 999999999999999.0R
        Me.TxtD.MinValue = 0.0R
        Me.TxtD.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtD.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtD.Name = "TxtD"
        Me.TxtD.OpenHelpUp = False
        Me.TxtD.PinCode = False
        Me.TxtD.Size = New System.Drawing.Size(100, 20)
        Me.TxtD.TabIndex = 4
        Me.TxtD.TableName = ""
        Me.TxtD.Text = "0"
        Me.TxtD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtC
        '
        Me.TxtC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtC.AllowHelp = False
        Me.TxtC.AllowsNegative = False
        Me.TxtC.AllowsSpaces = True
        Me.TxtC.AllowType = False
        Me.TxtC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtC.CharCase = False
        Me.TxtC.conStr = Nothing
        Me.TxtC.DecimalsPlaces = CType(0, Short)
        Me.TxtC.EnableHelpButton = False
        Me.TxtC.ForeColor = System.Drawing.Color.Black
        Me.TxtC.HasParentCntrl = True
        Me.TxtC.HelpFieldName = ""
        Me.TxtC.HelpImage = Nothing
        Me.TxtC.HelpKeyField = ""
        Me.TxtC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtC.Location = New System.Drawing.Point(155, 51)
        Me.TxtC.MaxValue = 999999999999999.0R
        Me.TxtC.MinValue = 0.0R
        Me.TxtC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtC.Name = "TxtC"
        Me.TxtC.OpenHelpUp = False
        Me.TxtC.PinCode = False
        Me.TxtC.Size = New System.Drawing.Size(100, 20)
        Me.TxtC.TabIndex = 3
        Me.TxtC.TableName = ""
        Me.TxtC.Text = "0"
        Me.TxtC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtB
        '
        Me.TxtB.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtB.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtB.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtB.AllowHelp = False
        Me.TxtB.AllowsNegative = False
        Me.TxtB.AllowsSpaces = True
        Me.TxtB.AllowType = False
        Me.TxtB.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtB.CharCase = False
        Me.TxtB.conStr = Nothing
        Me.TxtB.DecimalsPlaces = CType(0, Short)
        Me.TxtB.EnableHelpButton = False
        Me.TxtB.ForeColor = System.Drawing.Color.Black
        Me.TxtB.HasParentCntrl = True
        Me.TxtB.HelpFieldName = ""
        Me.TxtB.HelpImage = Nothing
        Me.TxtB.HelpKeyField = ""
        Me.TxtB.InActiveBackColor = System.Drawing.Color.White
        Me.TxtB.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtB.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtB.Location = New System.Drawing.Point(155, 30)
        Me.TxtB.MaxValue = 999999999999999.0R
        Me.TxtB.MinValue = 0.0R
        Me.TxtB.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtB.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtB.Name = "TxtB"
        Me.TxtB.OpenHelpUp = False
        Me.TxtB.PinCode = False
        Me.TxtB.Size = New System.Drawing.Size(100, 20)
        Me.TxtB.TabIndex = 2
        Me.TxtB.TableName = ""
        Me.TxtB.Text = "0"
        Me.TxtB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtE
        '
        Me.TxtE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtE.AllowHelp = False
        Me.TxtE.AllowsNegative = False
        Me.TxtE.AllowsSpaces = True
        Me.TxtE.AllowType = False
        Me.TxtE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtE.CharCase = False
        Me.TxtE.conStr = Nothing
        Me.TxtE.DecimalsPlaces = CType(0, Short)
        Me.TxtE.EnableHelpButton = False
        Me.TxtE.ForeColor = System.Drawing.Color.Black
        Me.TxtE.HasParentCntrl = True
        Me.TxtE.HelpFieldName = ""
        Me.TxtE.HelpImage = Nothing
        Me.TxtE.HelpKeyField = ""
        Me.TxtE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtE.Location = New System.Drawing.Point(155, 93)
        Me.TxtE.MaxValue = 999999999999999.0R
        Me.TxtE.MinValue = 0.0R
        Me.TxtE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtE.Name = "TxtE"
        Me.TxtE.OpenHelpUp = False
        Me.TxtE.PinCode = False
        Me.TxtE.Size = New System.Drawing.Size(100, 20)
        Me.TxtE.TabIndex = 6
        Me.TxtE.TableName = ""
        Me.TxtE.Text = "0"
        Me.TxtE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlBAgainstFrm
        '
        Me.PnlBAgainstFrm.BackColor = System.Drawing.Color.Ivory
        Me.PnlBAgainstFrm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlBAgainstFrm.Controls.Add(Me.BtnBackForm)
        Me.PnlBAgainstFrm.Controls.Add(Me.DtDFORM)
        Me.PnlBAgainstFrm.Controls.Add(Me.CboSFORM)
        Me.PnlBAgainstFrm.Controls.Add(Me.TxtAFORM)
        Me.PnlBAgainstFrm.Controls.Add(Me.LblAFORM)
        Me.PnlBAgainstFrm.Controls.Add(Me.LblNFORM)
        Me.PnlBAgainstFrm.Controls.Add(Me.TxtNFORM)
        Me.PnlBAgainstFrm.Controls.Add(Me.LblDFORM)
        Me.PnlBAgainstFrm.Controls.Add(Me.LblSFORM)
        Me.PnlBAgainstFrm.Location = New System.Drawing.Point(509, 35)
        Me.PnlBAgainstFrm.Name = "PnlBAgainstFrm"
        Me.PnlBAgainstFrm.Size = New System.Drawing.Size(291, 109)
        Me.PnlBAgainstFrm.TabIndex = 107
        Me.PnlBAgainstFrm.Visible = False
        '
        'BtnBackForm
        '
        Me.BtnBackForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackForm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackForm.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackForm.FlatAppearance.BorderSize = 2
        Me.BtnBackForm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackForm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackForm.ImageKey = "(none)"
        Me.BtnBackForm.Location = New System.Drawing.Point(232, 61)
        Me.BtnBackForm.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackForm.Name = "BtnBackForm"
        Me.BtnBackForm.Size = New System.Drawing.Size(49, 39)
        Me.BtnBackForm.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftArrow_Click_F4
        Me.BtnBackForm.TabIndex = 5
        Me.BtnBackForm.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBackForm.UseVisualStyleBackColor = False
        '
        'DtDFORM
        '
        Me.DtDFORM.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDFORM.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDFORM.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDFORM.AllowBlank = True
        Me.DtDFORM.CalOnUp = False
        Me.DtDFORM.calVisible = True
        Me.DtDFORM.ForeColor = System.Drawing.Color.Black
        Me.DtDFORM.InActiveBackColor = System.Drawing.Color.White
        Me.DtDFORM.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDFORM.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDFORM.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDFORM.Location = New System.Drawing.Point(89, 55)
        Me.DtDFORM.Mask = "00/00/0000"
        Me.DtDFORM.MaxDate = New Date(0L)
        Me.DtDFORM.MinDate = New Date(0L)
        Me.DtDFORM.Name = "DtDFORM"
        Me.DtDFORM.ShowCalButton = True
        Me.DtDFORM.Size = New System.Drawing.Size(69, 20)
        Me.DtDFORM.TabIndex = 3
        Me.DtDFORM.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDFORM.ToolTipText = "Invalid Date !!"
        Me.DtDFORM.ValidatingType = GetType(Date)
        '
        'CboSFORM
        '
        Me.CboSFORM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSFORM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSFORM.FormattingEnabled = True
        Me.CboSFORM.Items.AddRange(New Object() {"No", "Yes"})
        Me.CboSFORM.Location = New System.Drawing.Point(89, 79)
        Me.CboSFORM.Name = "CboSFORM"
        Me.CboSFORM.Size = New System.Drawing.Size(58, 23)
        Me.CboSFORM.TabIndex = 4
        '
        'TxtAFORM
        '
        Me.TxtAFORM.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAFORM.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAFORM.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAFORM.AllowHelp = False
        Me.TxtAFORM.AllowsNegative = False
        Me.TxtAFORM.AllowsSpaces = True
        Me.TxtAFORM.AllowType = False
        Me.TxtAFORM.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAFORM.CharCase = True
        Me.TxtAFORM.conStr = Nothing
        Me.TxtAFORM.DecimalsPlaces = CType(0, Short)
        Me.TxtAFORM.EnableHelpButton = False
        Me.TxtAFORM.ForeColor = System.Drawing.Color.Black
        Me.TxtAFORM.HasParentCntrl = True
        Me.TxtAFORM.HelpFieldName = ""
        Me.TxtAFORM.HelpImage = Nothing
        Me.TxtAFORM.HelpKeyField = ""
        Me.TxtAFORM.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAFORM.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAFORM.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAFORM.Location = New System.Drawing.Point(89, 7)
        Me.TxtAFORM.MaxValue = 999999999999999.0R
        Me.TxtAFORM.MinValue = 0.0R
        Me.TxtAFORM.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtAFORM.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtAFORM.Name = "TxtAFORM"
        Me.TxtAFORM.OpenHelpUp = False
        Me.TxtAFORM.PinCode = False
        Me.TxtAFORM.Size = New System.Drawing.Size(193, 20)
        Me.TxtAFORM.TabIndex = 1
        Me.TxtAFORM.TableName = ""
        '
        'TxtNFORM
        '
        Me.TxtNFORM.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNFORM.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNFORM.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNFORM.AllowHelp = False
        Me.TxtNFORM.AllowsNegative = False
        Me.TxtNFORM.AllowsSpaces = True
        Me.TxtNFORM.AllowType = False
        Me.TxtNFORM.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtNFORM.CharCase = True
        Me.TxtNFORM.conStr = Nothing
        Me.TxtNFORM.DecimalsPlaces = CType(0, Short)
        Me.TxtNFORM.EnableHelpButton = False
        Me.TxtNFORM.ForeColor = System.Drawing.Color.Black
        Me.TxtNFORM.HasParentCntrl = True
        Me.TxtNFORM.HelpFieldName = ""
        Me.TxtNFORM.HelpImage = Nothing
        Me.TxtNFORM.HelpKeyField = ""
        Me.TxtNFORM.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNFORM.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNFORM.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNFORM.Location = New System.Drawing.Point(89, 31)
        Me.TxtNFORM.MaxValue = 999999999999999.0R
        Me.TxtNFORM.MinValue = 0.0R
        Me.TxtNFORM.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtNFORM.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtNFORM.Name = "TxtNFORM"
        Me.TxtNFORM.OpenHelpUp = False
        Me.TxtNFORM.PinCode = False
        Me.TxtNFORM.Size = New System.Drawing.Size(192, 20)
        Me.TxtNFORM.TabIndex = 2
        Me.TxtNFORM.TableName = ""
        '
        'PnlOrder1
        '
        Me.PnlOrder1.BackColor = System.Drawing.Color.FloralWhite
        Me.PnlOrder1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlOrder1.Controls.Add(Me.Label32)
        Me.PnlOrder1.Controls.Add(Me.DtDue)
        Me.PnlOrder1.Controls.Add(Me.TxtNDays)
        Me.PnlOrder1.Controls.Add(Me.BtnBackOrder)
        Me.PnlOrder1.Controls.Add(Me.LblDueOn)
        Me.PnlOrder1.Controls.Add(Me.LblNDueDays)
        Me.PnlOrder1.Controls.Add(Me.Label25)
        Me.PnlOrder1.Controls.Add(Me.DtCHDATE)
        Me.PnlOrder1.Controls.Add(Me.DtORDDT)
        Me.PnlOrder1.Controls.Add(Me.LblORDDT)
        Me.PnlOrder1.Controls.Add(Me.TxtORDNO)
        Me.PnlOrder1.Controls.Add(Me.LblORDNO)
        Me.PnlOrder1.Controls.Add(Me.TxtCHNO)
        Me.PnlOrder1.Controls.Add(Me.LblCHNO)
        Me.PnlOrder1.Controls.Add(Me.LblCHDATE)
        Me.PnlOrder1.Controls.Add(Me.LblDELTHRU)
        Me.PnlOrder1.Controls.Add(Me.LblDELREF)
        Me.PnlOrder1.Controls.Add(Me.TxtDELREF)
        Me.PnlOrder1.Controls.Add(Me.TxtDELTHRU)
        Me.PnlOrder1.Location = New System.Drawing.Point(359, 35)
        Me.PnlOrder1.Name = "PnlOrder1"
        Me.PnlOrder1.Size = New System.Drawing.Size(440, 119)
        Me.PnlOrder1.TabIndex = 108
        Me.PnlOrder1.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(343, 86)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(10, 13)
        Me.Label32.TabIndex = 113
        Me.Label32.Text = ")"
        '
        'DtDue
        '
        Me.DtDue.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDue.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDue.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDue.AllowBlank = True
        Me.DtDue.CalOnUp = False
        Me.DtDue.calVisible = True
        Me.DtDue.ForeColor = System.Drawing.Color.Black
        Me.DtDue.InActiveBackColor = System.Drawing.Color.White
        Me.DtDue.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDue.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDue.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDue.Location = New System.Drawing.Point(266, 82)
        Me.DtDue.Mask = "00/00/0000"
        Me.DtDue.MaxDate = New Date(0L)
        Me.DtDue.MinDate = New Date(0L)
        Me.DtDue.Name = "DtDue"
        Me.DtDue.ShowCalButton = True
        Me.DtDue.Size = New System.Drawing.Size(69, 20)
        Me.DtDue.TabIndex = 8
        Me.DtDue.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDue.ToolTipText = "Invalid Date !!"
        Me.DtDue.ValidatingType = GetType(Date)
        '
        'TxtNDays
        '
        Me.TxtNDays.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNDays.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNDays.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNDays.AllowHelp = False
        Me.TxtNDays.AllowsNegative = False
        Me.TxtNDays.AllowsSpaces = True
        Me.TxtNDays.AllowType = False
        Me.TxtNDays.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtNDays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNDays.CharCase = False
        Me.TxtNDays.conStr = Nothing
        Me.TxtNDays.DecimalsPlaces = CType(0, Short)
        Me.TxtNDays.EnableHelpButton = False
        Me.TxtNDays.ForeColor = System.Drawing.Color.Black
        Me.TxtNDays.HasParentCntrl = True
        Me.TxtNDays.HelpFieldName = ""
        Me.TxtNDays.HelpImage = Nothing
        Me.TxtNDays.HelpKeyField = ""
        Me.TxtNDays.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNDays.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNDays.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNDays.Location = New System.Drawing.Point(122, 82)
        Me.TxtNDays.MaxValue = 999999999999999.0R
        Me.TxtNDays.MinValue = 0.0R
        Me.TxtNDays.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtNDays.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtNDays.Name = "TxtNDays"
        Me.TxtNDays.OpenHelpUp = False
        Me.TxtNDays.PinCode = False
        Me.TxtNDays.Size = New System.Drawing.Size(41, 20)
        Me.TxtNDays.TabIndex = 7
        Me.TxtNDays.TableName = ""
        Me.TxtNDays.Text = "0"
        Me.TxtNDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnBackOrder
        '
        Me.BtnBackOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackOrder.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackOrder.FlatAppearance.BorderSize = 2
        Me.BtnBackOrder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackOrder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackOrder.ImageKey = "(none)"
        Me.BtnBackOrder.Location = New System.Drawing.Point(376, 80)
        Me.BtnBackOrder.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackOrder.Name = "BtnBackOrder"
        Me.BtnBackOrder.Size = New System.Drawing.Size(52, 24)
        Me.BtnBackOrder.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LeftArrow_Click_F4
        Me.BtnBackOrder.TabIndex = 9
        Me.BtnBackOrder.Text = "Back"
        Me.BtnBackOrder.UseVisualStyleBackColor = False
        '
        'LblDueOn
        '
        Me.LblDueOn.AutoSize = True
        Me.LblDueOn.Location = New System.Drawing.Point(202, 86)
        Me.LblDueOn.Name = "LblDueOn"
        Me.LblDueOn.Size = New System.Drawing.Size(56, 13)
        Me.LblDueOn.TabIndex = 110
        Me.LblDueOn.Text = "( Due On :"
        '
        'LblNDueDays
        '
        Me.LblNDueDays.AutoSize = True
        Me.LblNDueDays.ForeColor = System.Drawing.Color.Red
        Me.LblNDueDays.Location = New System.Drawing.Point(164, 86)
        Me.LblNDueDays.Name = "LblNDueDays"
        Me.LblNDueDays.Size = New System.Drawing.Size(31, 13)
        Me.LblNDueDays.TabIndex = 109
        Me.LblNDueDays.Text = "Days"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(13, 86)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 13)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "Payment terms within"
        '
        'DtCHDATE
        '
        Me.DtCHDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCHDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCHDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCHDATE.AllowBlank = True
        Me.DtCHDATE.CalOnUp = False
        Me.DtCHDATE.calVisible = True
        Me.DtCHDATE.ForeColor = System.Drawing.Color.Black
        Me.DtCHDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtCHDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCHDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCHDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCHDATE.Location = New System.Drawing.Point(94, 32)
        Me.DtCHDATE.Mask = "00/00/0000"
        Me.DtCHDATE.MaxDate = New Date(0L)
        Me.DtCHDATE.MinDate = New Date(0L)
        Me.DtCHDATE.Name = "DtCHDATE"
        Me.DtCHDATE.ShowCalButton = True
        Me.DtCHDATE.Size = New System.Drawing.Size(69, 20)
        Me.DtCHDATE.TabIndex = 2
        Me.DtCHDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCHDATE.ToolTipText = "Invalid Date !!"
        Me.DtCHDATE.ValidatingType = GetType(Date)
        '
        'DtORDDT
        '
        Me.DtORDDT.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtORDDT.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDT.ActiveForeColor = System.Drawing.Color.Red
        Me.DtORDDT.AllowBlank = True
        Me.DtORDDT.CalOnUp = False
        Me.DtORDDT.calVisible = True
        Me.DtORDDT.ForeColor = System.Drawing.Color.Black
        Me.DtORDDT.InActiveBackColor = System.Drawing.Color.White
        Me.DtORDDT.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDT.InActiveForeColor = System.Drawing.Color.Black
        Me.DtORDDT.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtORDDT.Location = New System.Drawing.Point(94, 8)
        Me.DtORDDT.Mask = "00/00/0000"
        Me.DtORDDT.MaxDate = New Date(0L)
        Me.DtORDDT.MinDate = New Date(0L)
        Me.DtORDDT.Name = "DtORDDT"
        Me.DtORDDT.ShowCalButton = True
        Me.DtORDDT.Size = New System.Drawing.Size(69, 20)
        Me.DtORDDT.TabIndex = 1
        Me.DtORDDT.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtORDDT.ToolTipText = "Invalid Date !!"
        Me.DtORDDT.ValidatingType = GetType(Date)
        '
        'TxtORDNO
        '
        Me.TxtORDNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtORDNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtORDNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.AllowHelp = False
        Me.TxtORDNO.AllowsNegative = False
        Me.TxtORDNO.AllowsSpaces = True
        Me.TxtORDNO.AllowType = False
        Me.TxtORDNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtORDNO.CharCase = True
        Me.TxtORDNO.conStr = Nothing
        Me.TxtORDNO.DecimalsPlaces = CType(0, Short)
        Me.TxtORDNO.EnableHelpButton = False
        Me.TxtORDNO.ForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.HasParentCntrl = True
        Me.TxtORDNO.HelpFieldName = ""
        Me.TxtORDNO.HelpImage = Nothing
        Me.TxtORDNO.HelpKeyField = ""
        Me.TxtORDNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtORDNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtORDNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.Location = New System.Drawing.Point(266, 8)
        Me.TxtORDNO.MaxValue = 999999999999999.0R
        Me.TxtORDNO.MinValue = 0.0R
        Me.TxtORDNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtORDNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtORDNO.Name = "TxtORDNO"
        Me.TxtORDNO.OpenHelpUp = False
        Me.TxtORDNO.PinCode = False
        Me.TxtORDNO.Size = New System.Drawing.Size(162, 20)
        Me.TxtORDNO.TabIndex = 2
        Me.TxtORDNO.TableName = ""
        '
        'TxtCHNO
        '
        Me.TxtCHNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.AllowHelp = False
        Me.TxtCHNO.AllowsNegative = False
        Me.TxtCHNO.AllowsSpaces = True
        Me.TxtCHNO.AllowType = False
        Me.TxtCHNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtCHNO.CharCase = True
        Me.TxtCHNO.conStr = Nothing
        Me.TxtCHNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCHNO.EnableHelpButton = False
        Me.TxtCHNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.HasParentCntrl = True
        Me.TxtCHNO.HelpFieldName = ""
        Me.TxtCHNO.HelpImage = Nothing
        Me.TxtCHNO.HelpKeyField = ""
        Me.TxtCHNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.Location = New System.Drawing.Point(266, 32)
        Me.TxtCHNO.MaxValue = 999999999999999.0R
        Me.TxtCHNO.MinValue = 0.0R
        Me.TxtCHNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.TxtCHNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtCHNO.Name = "TxtCHNO"
        Me.TxtCHNO.OpenHelpUp = False
        Me.TxtCHNO.PinCode = False
        Me.TxtCHNO.Size = New System.Drawing.Size(162, 20)
        Me.TxtCHNO.TabIndex = 4
        Me.TxtCHNO.TableName = ""
        '
        'TxtDELREF
        '
        Me.TxtDELREF.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDELREF.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDELREF.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDELREF.AllowHelp = False
        Me.TxtDELREF.AllowsNegative = False
        Me.TxtDELREF.AllowsSpaces = True
        Me.TxtDELREF.AllowType = False
        Me.TxtDELREF.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtDELREF.CharCase = True
        Me.TxtDELREF.conStr = Nothing
    End Sub
End Class
End Namespace
