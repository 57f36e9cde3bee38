Namespace ValriLio
Partial Public Class Party
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.Location = New System.Drawing.Point(52, 52)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(74, 15)
        Label57.TabIndex = 271
        Label57.Text = "Building No."
        '
        'txtSbuildno
        '
        Me.txtSbuildno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSbuildno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSbuildno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSbuildno.AllowHelp = False
        Me.txtSbuildno.AllowsNegative = False
        Me.txtSbuildno.AllowsSpaces = True
        Me.txtSbuildno.AllowType = False
        Me.txtSbuildno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtSbuildno.CharCase = True
        Me.txtSbuildno.conStr = Nothing
        Me.txtSbuildno.DecimalsPlaces = CType(0, Short)
        Me.txtSbuildno.EnableHelpButton = False
        Me.txtSbuildno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSbuildno.ForeColor = System.Drawing.Color.Black
        Me.txtSbuildno.HasParentCntrl = True
        Me.txtSbuildno.HelpFieldName = ""
        Me.txtSbuildno.HelpImage = Nothing
        Me.txtSbuildno.HelpKeyField = ""
        Me.txtSbuildno.InActiveBackColor = System.Drawing.Color.White
        Me.txtSbuildno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtSbuildno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSbuildno.Location = New System.Drawing.Point(157, 48)
        Me.txtSbuildno.MaxLength = 35
        Me.txtSbuildno.MaxValue = 999999999999999.0R
        Me.txtSbuildno.MinValue = 0.0R
        Me.txtSbuildno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Default_Flag
        Me.txtSbuildno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.txtSbuildno.Name = "txtSbuildno"
        Me.txtSbuildno.OpenHelpUp = False
        Me.txtSbuildno.PinCode = False
        Me.txtSbuildno.Size = New System.Drawing.Size(349, 21)
        Me.txtSbuildno.TabIndex = 272
        Me.txtSbuildno.TableName = ""
        '
        'TxtSADD2
        '
        Me.TxtSADD2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSADD2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSADD2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSADD2.AllowHelp = False
        Me.TxtSADD2.AllowsNegative = False
        Me.TxtSADD2.AllowsSpaces = True
        Me.TxtSADD2.AllowType = False
        Me.TxtSADD2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSADD2.CharCase = True
        Me.TxtSADD2.conStr = Nothing
        Me.TxtSADD2.DecimalsPlaces = CType(0, Short)
        Me.TxtSADD2.EnableHelpButton = False
        Me.TxtSADD2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSADD2.ForeColor = System.Drawing.Color.Black
        Me.TxtSADD2.HasParentCntrl = True
        Me.TxtSADD2.HelpFieldName = ""
        Me.TxtSADD2.HelpImage = Nothing
        Me.TxtSADD2.HelpKeyField = ""
        Me.TxtSADD2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSADD2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSADD2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSADD2.Location = New System.Drawing.Point(157, 98)
        Me.TxtSADD2.MaxLength = 35
        Me.TxtSADD2.MaxValue = 999999999999999.0R
        Me.TxtSADD2.MinValue = 0.0R
        Me.TxtSADD2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Default_Flag
        Me.TxtSADD2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.TxtSADD2.Name = "TxtSADD2"
        Me.TxtSADD2.OpenHelpUp = False
        Me.TxtSADD2.PinCode = False
        Me.TxtSADD2.Size = New System.Drawing.Size(349, 21)
        Me.TxtSADD2.TabIndex = 274
        Me.TxtSADD2.TableName = ""
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(52, 128)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(32, 15)
        Me.Label58.TabIndex = 276
        Me.Label58.Text = "Area"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(52, 155)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(27, 15)
        Me.Label59.TabIndex = 278
        Me.Label59.Text = "City"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(0, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(559, 35)
        Me.Label60.TabIndex = 284
        Me.Label60.Text = "SHIPPING ADDRESS DETAIL"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEGDet
        '
        Me.PnlEGDet.BackColor = System.Drawing.Color.Ivory
        Me.PnlEGDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEGDet.Controls.Add(Me.Label73)
        Me.PnlEGDet.Controls.Add(Me.TxtEGRenewFrom)
        Me.PnlEGDet.Controls.Add(Me.BtnEGDetBack)
        Me.PnlEGDet.Controls.Add(Me.Label65)
        Me.PnlEGDet.Controls.Add(Me.CboEGIType)
        Me.PnlEGDet.Controls.Add(Me.Label66)
        Me.PnlEGDet.Controls.Add(Me.DtEGIdate)
        Me.PnlEGDet.Controls.Add(Me.TxtEGLanCount)
        Me.PnlEGDet.Controls.Add(Me.Label67)
        Me.PnlEGDet.Controls.Add(Me.Label68)
        Me.PnlEGDet.Controls.Add(Me.TxtEGIYear)
        Me.PnlEGDet.Controls.Add(Me.Label69)
        Me.PnlEGDet.Location = New System.Drawing.Point(529, 158)
        Me.PnlEGDet.Name = "PnlEGDet"
        Me.PnlEGDet.Size = New System.Drawing.Size(242, 167)
        Me.PnlEGDet.TabIndex = 1015
        Me.PnlEGDet.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label73.Location = New System.Drawing.Point(13, 8)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(61, 15)
        Me.Label73.TabIndex = 500
        Me.Label73.Text = "EASYGST"
        '
        'TxtEGRenewFrom
        '
        Me.TxtEGRenewFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEGRenewFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEGRenewFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEGRenewFrom.AllowHelp = False
        Me.TxtEGRenewFrom.AllowsNegative = False
        Me.TxtEGRenewFrom.AllowsSpaces = True
        Me.TxtEGRenewFrom.AllowType = False
        Me.TxtEGRenewFrom.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtEGRenewFrom.CharCase = True
        Me.TxtEGRenewFrom.conStr = Nothing
        Me.TxtEGRenewFrom.DecimalsPlaces = CType(0, Short)
        Me.TxtEGRenewFrom.EnableHelpButton = False
        Me.TxtEGRenewFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEGRenewFrom.ForeColor = System.Drawing.Color.Black
        Me.TxtEGRenewFrom.HasParentCntrl = True
        Me.TxtEGRenewFrom.HelpFieldName = ""
        Me.TxtEGRenewFrom.HelpImage = Nothing
        Me.TxtEGRenewFrom.HelpKeyField = ""
        Me.TxtEGRenewFrom.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEGRenewFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEGRenewFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEGRenewFrom.Location = New System.Drawing.Point(126, 133)
        Me.TxtEGRenewFrom.MaxLength = 4
        Me.TxtEGRenewFrom.MaxValue = 999999999999999.0R
        Me.TxtEGRenewFrom.MinValue = 0.0R
        Me.TxtEGRenewFrom.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.SideWiseValidation
        Me.TxtEGRenewFrom.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.TxtEGRenewFrom.Name = "TxtEGRenewFrom"
        Me.TxtEGRenewFrom.OpenHelpUp = False
        Me.TxtEGRenewFrom.PinCode = False
        Me.TxtEGRenewFrom.Size = New System.Drawing.Size(67, 21)
        Me.TxtEGRenewFrom.TabIndex = 499
        Me.TxtEGRenewFrom.TableName = ""
        Me.TxtEGRenewFrom.Text = "0"
        Me.TxtEGRenewFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnEGDetBack
        '
        Me.BtnEGDetBack.BackColor = System.Drawing.Color.White
        Me.BtnEGDetBack.Enabled = False
        Me.BtnEGDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnEGDetBack.FlatAppearance.BorderSize = 2
        Me.BtnEGDetBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEGDetBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnEGDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEGDetBack.ImageKey = "(none)"
        Me.BtnEGDetBack.Location = New System.Drawing.Point(201, 4)
        Me.BtnEGDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnEGDetBack.Name = "BtnEGDetBack"
        Me.BtnEGDetBack.Size = New System.Drawing.Size(26, 22)
        Me.BtnEGDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LightRedCircle
        Me.BtnEGDetBack.TabIndex = 498
        Me.BtnEGDetBack.TabStop = False
        Me.BtnEGDetBack.Text = "X"
        Me.BtnEGDetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnEGDetBack.UseVisualStyleBackColor = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(13, 137)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(105, 15)
        Me.Label65.TabIndex = 486
        Me.Label65.Text = "Re-new from Year"
        '
        'CboEGIType
        '
        Me.CboEGIType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEGIType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEGIType.FormattingEnabled = True
        Me.CboEGIType.Items.AddRange(New Object() {"", "a", "b", "c", "d", "e"})
        Me.CboEGIType.Location = New System.Drawing.Point(126, 83)
        Me.CboEGIType.Name = "CboEGIType"
        Me.CboEGIType.Size = New System.Drawing.Size(100, 23)
        Me.CboEGIType.TabIndex = 3
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label66.Location = New System.Drawing.Point(13, 64)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(36, 15)
        Me.Label66.TabIndex = 484
        Me.Label66.Text = "IDate"
        '
        'DtEGIdate
        '
        Me.DtEGIdate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtEGIdate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtEGIdate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtEGIdate.AllowBlank = True
        Me.DtEGIdate.CalOnUp = True
        Me.DtEGIdate.calVisible = True
        Me.DtEGIdate.ForeColor = System.Drawing.Color.Black
        Me.DtEGIdate.InActiveBackColor = System.Drawing.Color.White
        Me.DtEGIdate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtEGIdate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtEGIdate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtEGIdate.Location = New System.Drawing.Point(126, 60)
        Me.DtEGIdate.Mask = "00/00/0000"
        Me.DtEGIdate.MaxDate = New Date(0L)
        Me.DtEGIdate.MinDate = New Date(0L)
        Me.DtEGIdate.Name = "DtEGIdate"
        Me.DtEGIdate.ShowCalButton = True
        Me.DtEGIdate.Size = New System.Drawing.Size(65, 20)
        Me.DtEGIdate.TabIndex = 2
        Me.DtEGIdate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtEGIdate.ToolTipText = "Invalid Date !!"
        Me.DtEGIdate.ValidatingType = GetType(Date)
        '
        'TxtEGLanCount
        '
        Me.TxtEGLanCount.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEGLanCount.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEGLanCount.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEGLanCount.AllowHelp = False
        Me.TxtEGLanCount.AllowsNegative = True
        Me.TxtEGLanCount.AllowsSpaces = True
        Me.TxtEGLanCount.AllowType = False
        Me.TxtEGLanCount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtEGLanCount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEGLanCount.CharCase = False
        Me.TxtEGLanCount.conStr = Nothing
        Me.TxtEGLanCount.DecimalsPlaces = CType(2, Short)
        Me.TxtEGLanCount.EnableHelpButton = False
        Me.TxtEGLanCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEGLanCount.ForeColor = System.Drawing.Color.Black
        Me.TxtEGLanCount.HasParentCntrl = True
        Me.TxtEGLanCount.HelpFieldName = ""
        Me.TxtEGLanCount.HelpImage = Nothing
        Me.TxtEGLanCount.HelpKeyField = ""
        Me.TxtEGLanCount.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEGLanCount.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEGLanCount.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEGLanCount.Location = New System.Drawing.Point(126, 110)
        Me.TxtEGLanCount.MaxValue = 999999999999999.0R
        Me.TxtEGLanCount.MinValue = 0.0R
        Me.TxtEGLanCount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.SideWiseValidation
        Me.TxtEGLanCount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.TxtEGLanCount.Name = "TxtEGLanCount"
        Me.TxtEGLanCount.OpenHelpUp = False
        Me.TxtEGLanCount.PinCode = False
        Me.TxtEGLanCount.Size = New System.Drawing.Size(100, 21)
        Me.TxtEGLanCount.TabIndex = 4
        Me.TxtEGLanCount.TableName = ""
        Me.TxtEGLanCount.Text = "0"
        Me.TxtEGLanCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label67.Location = New System.Drawing.Point(13, 87)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(35, 15)
        Me.Label67.TabIndex = 481
        Me.Label67.Text = "IType"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label68.Location = New System.Drawing.Point(13, 39)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(34, 15)
        Me.Label68.TabIndex = 480
        Me.Label68.Text = "IYear"
        '
        'TxtEGIYear
        '
        Me.TxtEGIYear.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEGIYear.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEGIYear.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEGIYear.AllowHelp = False
        Me.TxtEGIYear.AllowsNegative = False
        Me.TxtEGIYear.AllowsSpaces = True
        Me.TxtEGIYear.AllowType = False
        Me.TxtEGIYear.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtEGIYear.CharCase = True
        Me.TxtEGIYear.conStr = Nothing
        Me.TxtEGIYear.DecimalsPlaces = CType(0, Short)
        Me.TxtEGIYear.EnableHelpButton = False
        Me.TxtEGIYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEGIYear.ForeColor = System.Drawing.Color.Black
        Me.TxtEGIYear.HasParentCntrl = True
        Me.TxtEGIYear.HelpFieldName = ""
        Me.TxtEGIYear.HelpImage = Nothing
        Me.TxtEGIYear.HelpKeyField = ""
        Me.TxtEGIYear.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEGIYear.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEGIYear.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEGIYear.Location = New System.Drawing.Point(126, 36)
        Me.TxtEGIYear.MaxLength = 4
        Me.TxtEGIYear.MaxValue = 999999999999999.0R
        Me.TxtEGIYear.MinValue = 0.0R
        Me.TxtEGIYear.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.SideWiseValidation
        Me.TxtEGIYear.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.TxtEGIYear.Name = "TxtEGIYear"
        Me.TxtEGIYear.OpenHelpUp = False
        Me.TxtEGIYear.PinCode = False
        Me.TxtEGIYear.Size = New System.Drawing.Size(67, 21)
        Me.TxtEGIYear.TabIndex = 1
        Me.TxtEGIYear.TableName = ""
        Me.TxtEGIYear.Text = "0"
        Me.TxtEGIYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label69.Location = New System.Drawing.Point(13, 113)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(66, 15)
        Me.Label69.TabIndex = 483
        Me.Label69.Text = "LAN Count"
        '
        'PnlEADet
        '
        Me.PnlEADet.BackColor = System.Drawing.Color.MintCream
        Me.PnlEADet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEADet.Controls.Add(Me.Label74)
        Me.PnlEADet.Controls.Add(Me.TxtEARenewFrom)
        Me.PnlEADet.Controls.Add(Me.BtnEADetBack)
        Me.PnlEADet.Controls.Add(Me.Label63)
        Me.PnlEADet.Controls.Add(Me.CboEAIType)
        Me.PnlEADet.Controls.Add(Me.Label64)
        Me.PnlEADet.Controls.Add(Me.DtEAIdate)
        Me.PnlEADet.Controls.Add(Me.TxtEALanCount)
        Me.PnlEADet.Controls.Add(Me.Label70)
        Me.PnlEADet.Controls.Add(Me.Label71)
        Me.PnlEADet.Controls.Add(Me.TxtEAIYear)
        Me.PnlEADet.Controls.Add(Me.Label72)
        Me.PnlEADet.Location = New System.Drawing.Point(529, 158)
        Me.PnlEADet.Name = "PnlEADet"
        Me.PnlEADet.Size = New System.Drawing.Size(242, 167)
        Me.PnlEADet.TabIndex = 1014
        Me.PnlEADet.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label74.Location = New System.Drawing.Point(14, 9)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(61, 15)
        Me.Label74.TabIndex = 501
        Me.Label74.Text = "VALRILIO"
        '
        'TxtEARenewFrom
        '
        Me.TxtEARenewFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEARenewFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEARenewFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEARenewFrom.AllowHelp = False
        Me.TxtEARenewFrom.AllowsNegative = False
        Me.TxtEARenewFrom.AllowsSpaces = True
        Me.TxtEARenewFrom.AllowType = False
        Me.TxtEARenewFrom.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtEARenewFrom.CharCase = True
        Me.TxtEARenewFrom.conStr = Nothing
        Me.TxtEARenewFrom.DecimalsPlaces = CType(0, Short)
        Me.TxtEARenewFrom.EnableHelpButton = False
        Me.TxtEARenewFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEARenewFrom.ForeColor = System.Drawing.Color.Black
        Me.TxtEARenewFrom.HasParentCntrl = True
        Me.TxtEARenewFrom.HelpFieldName = ""
        Me.TxtEARenewFrom.HelpImage = Nothing
        Me.TxtEARenewFrom.HelpKeyField = ""
        Me.TxtEARenewFrom.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEARenewFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEARenewFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEARenewFrom.Location = New System.Drawing.Point(127, 135)
        Me.TxtEARenewFrom.MaxLength = 4
        Me.TxtEARenewFrom.MaxValue = 999999999999999.0R
        Me.TxtEARenewFrom.MinValue = 0.0R
        Me.TxtEARenewFrom.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.SideWiseValidation
        Me.TxtEARenewFrom.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.TxtEARenewFrom.Name = "TxtEARenewFrom"
        Me.TxtEARenewFrom.OpenHelpUp = False
        Me.TxtEARenewFrom.PinCode = False
        Me.TxtEARenewFrom.Size = New System.Drawing.Size(67, 21)
        Me.TxtEARenewFrom.TabIndex = 499
        Me.TxtEARenewFrom.TableName = ""
        Me.TxtEARenewFrom.Text = "0"
        Me.TxtEARenewFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnEADetBack
        '
        Me.BtnEADetBack.BackColor = System.Drawing.Color.White
        Me.BtnEADetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnEADetBack.FlatAppearance.BorderSize = 2
        Me.BtnEADetBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEADetBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnEADetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEADetBack.ImageKey = "(none)"
        Me.BtnEADetBack.Location = New System.Drawing.Point(201, 6)
        Me.BtnEADetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnEADetBack.Name = "BtnEADetBack"
        Me.BtnEADetBack.Size = New System.Drawing.Size(26, 22)
        Me.BtnEADetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.LightRedCircle
        Me.BtnEADetBack.TabIndex = 498
        Me.BtnEADetBack.TabStop = False
        Me.BtnEADetBack.Text = "X"
        Me.BtnEADetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnEADetBack.UseVisualStyleBackColor = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(14, 139)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(105, 15)
        Me.Label63.TabIndex = 486
        Me.Label63.Text = "Re-new from Year"
        '
        'CboEAIType
        '
        Me.CboEAIType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEAIType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEAIType.FormattingEnabled = True
        Me.CboEAIType.Items.AddRange(New Object() {"", "a", "b", "c", "d", "e"})
        Me.CboEAIType.Location = New System.Drawing.Point(127, 85)
        Me.CboEAIType.Name = "CboEAIType"
        Me.CboEAIType.Size = New System.Drawing.Size(100, 23)
        Me.CboEAIType.TabIndex = 3
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label64.Location = New System.Drawing.Point(14, 66)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(36, 15)
        Me.Label64.TabIndex = 484
        Me.Label64.Text = "IDate"
        '
        'DtEAIdate
        '
        Me.DtEAIdate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtEAIdate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtEAIdate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtEAIdate.AllowBlank = True
        Me.DtEAIdate.CalOnUp = True
        Me.DtEAIdate.calVisible = True
        Me.DtEAIdate.ForeColor = System.Drawing.Color.Black
        Me.DtEAIdate.InActiveBackColor = System.Drawing.Color.White
        Me.DtEAIdate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtEAIdate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtEAIdate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtEAIdate.Location = New System.Drawing.Point(127, 62)
        Me.DtEAIdate.Mask = "00/00/0000"
        Me.DtEAIdate.MaxDate = New Date(0L)
        Me.DtEAIdate.MinDate = New Date(0L)
        Me.DtEAIdate.Name = "DtEAIdate"
        Me.DtEAIdate.ShowCalButton = True
        Me.DtEAIdate.Size = New System.Drawing.Size(65, 20)
        Me.DtEAIdate.TabIndex = 2
        Me.DtEAIdate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtEAIdate.ToolTipText = "Invalid Date !!"
        Me.DtEAIdate.ValidatingType = GetType(Date)
        '
        'TxtEALanCount
        '
        Me.TxtEALanCount.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEALanCount.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEALanCount.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEALanCount.AllowHelp = False
        Me.TxtEALanCount.AllowsNegative = True
        Me.TxtEALanCount.AllowsSpaces = True
        Me.TxtEALanCount.AllowType = False
        Me.TxtEALanCount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtEALanCount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEALanCount.CharCase = False
        Me.TxtEALanCount.conStr = Nothing
        Me.TxtEALanCount.DecimalsPlaces = CType(2, Short)
        Me.TxtEALanCount.EnableHelpButton = False
        Me.TxtEALanCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEALanCount.ForeColor = System.Drawing.Color.Black
        Me.TxtEALanCount.HasParentCntrl = True
        Me.TxtEALanCount.HelpFieldName = ""
        Me.TxtEALanCount.HelpImage = Nothing
        Me.TxtEALanCount.HelpKeyField = ""
        Me.TxtEALanCount.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEALanCount.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEALanCount.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEALanCount.Location = New System.Drawing.Point(127, 112)
        Me.TxtEALanCount.MaxValue = 999999999999999.0R
        Me.TxtEALanCount.MinValue = 0.0R
        Me.TxtEALanCount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.SideWiseValidation
        Me.TxtEALanCount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.TxtEALanCount.Name = "TxtEALanCount"
        Me.TxtEALanCount.OpenHelpUp = False
        Me.TxtEALanCount.PinCode = False
        Me.TxtEALanCount.Size = New System.Drawing.Size(100, 21)
        Me.TxtEALanCount.TabIndex = 4
        Me.TxtEALanCount.TableName = ""
        Me.TxtEALanCount.Text = "0"
        Me.TxtEALanCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label70.Location = New System.Drawing.Point(14, 89)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(35, 15)
        Me.Label70.TabIndex = 481
        Me.Label70.Text = "IType"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label71.Location = New System.Drawing.Point(14, 41)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(34, 15)
        Me.Label71.TabIndex = 480
        Me.Label71.Text = "IYear"
        '
        'TxtEAIYear
        '
        Me.TxtEAIYear.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEAIYear.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEAIYear.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEAIYear.AllowHelp = False
        Me.TxtEAIYear.AllowsNegative = False
        Me.TxtEAIYear.AllowsSpaces = True
        Me.TxtEAIYear.AllowType = False
        Me.TxtEAIYear.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtEAIYear.CharCase = True
        Me.TxtEAIYear.conStr = Nothing
        Me.TxtEAIYear.DecimalsPlaces = CType(0, Short)
        Me.TxtEAIYear.EnableHelpButton = False
        Me.TxtEAIYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAIYear.ForeColor = System.Drawing.Color.Black
        Me.TxtEAIYear.HasParentCntrl = True
        Me.TxtEAIYear.HelpFieldName = ""
        Me.TxtEAIYear.HelpImage = Nothing
        Me.TxtEAIYear.HelpKeyField = ""
        Me.TxtEAIYear.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEAIYear.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEAIYear.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEAIYear.Location = New System.Drawing.Point(127, 38)
        Me.TxtEAIYear.MaxLength = 4
        Me.TxtEAIYear.MaxValue = 999999999999999.0R
        Me.TxtEAIYear.MinValue = 0.0R
        Me.TxtEAIYear.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.SideWiseValidation
        Me.TxtEAIYear.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Default_Type
        Me.TxtEAIYear.Name = "TxtEAIYear"
        Me.TxtEAIYear.OpenHelpUp = False
        Me.TxtEAIYear.PinCode = False
        Me.TxtEAIYear.Size = New System.Drawing.Size(67, 21)
        Me.TxtEAIYear.TabIndex = 1
        Me.TxtEAIYear.TableName = ""
        Me.TxtEAIYear.Text = "0"
        Me.TxtEAIYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label72.Location = New System.Drawing.Point(14, 115)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(66, 15)
        Me.Label72.TabIndex = 483
        Me.Label72.Text = "LAN Count"
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "Mark"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 25
        '
        'DgNAME
        '
        Me.DgNAME.DataPropertyName = "NAME"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNAME.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgNAME.HeaderText = "Ledger A/c Name"
        Me.DgNAME.Name = "DgNAME"
        Me.DgNAME.ReadOnly = True
        Me.DgNAME.Width = 275
        '
        'DgPTYPE
        '
        Me.DgPTYPE.DataPropertyName = "PTYPE"
        Me.DgPTYPE.HeaderText = "A/c Type"
        Me.DgPTYPE.Name = "DgPTYPE"
        Me.DgPTYPE.ReadOnly = True
        '
        'DgCITY
        '
        Me.DgCITY.DataPropertyName = "CITY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCITY.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgCITY.HeaderText = "City"
        Me.DgCITY.Name = "DgCITY"
        Me.DgCITY.ReadOnly = True
        '
        'DgBranch
        '
        Me.DgBranch.DataPropertyName = "BRANCH"
        Me.DgBranch.HeaderText = "Branch"
        Me.DgBranch.Name = "DgBranch"
        Me.DgBranch.ReadOnly = True
        Me.DgBranch.Width = 125
        '
        'DgIFSC
        '
        Me.DgIFSC.DataPropertyName = "BIFSCD"
        Me.DgIFSC.HeaderText = "IFSC"
        Me.DgIFSC.Name = "DgIFSC"
        Me.DgIFSC.ReadOnly = True
        '
        'DgAcno
        '
        Me.DgAcno.DataPropertyName = "CUSTID"
        Me.DgAcno.HeaderText = "A/c No."
        Me.DgAcno.Name = "DgAcno"
        Me.DgAcno.ReadOnly = True
        Me.DgAcno.Width = 150
        '
        'DgGSTNO
        '
        Me.DgGSTNO.DataPropertyName = "GSTNO"
        Me.DgGSTNO.HeaderText = "GSTIN"
        Me.DgGSTNO.Name = "DgGSTNO"
        Me.DgGSTNO.ReadOnly = True
        Me.DgGSTNO.Width = 120
        '
        'DgGSTTYPE
        '
        Me.DgGSTTYPE.DataPropertyName = "GREGTYPE"
        Me.DgGSTTYPE.HeaderText = "Type"
        Me.DgGSTTYPE.Name = "DgGSTTYPE"
        Me.DgGSTTYPE.ReadOnly = True
        '
        'DgAREA
        '
        Me.DgAREA.DataPropertyName = "AREA"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgAREA.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgAREA.HeaderText = "Area"
        Me.DgAREA.Name = "DgAREA"
        Me.DgAREA.ReadOnly = True
        Me.DgAREA.Width = 75
        '
        'DgPHONE
        '
        Me.DgPHONE.DataPropertyName = "PHONE"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPHONE.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgPHONE.HeaderText = "Phone"
        Me.DgPHONE.Name = "DgPHONE"
        Me.DgPHONE.ReadOnly = True
        '
        'DgESrNo
        '
        Me.DgESrNo.DataPropertyName = "D1"
        Me.DgESrNo.HeaderText = "E-SrNo"
        Me.DgESrNo.Name = "DgESrNo"
        Me.DgESrNo.ReadOnly = True
        Me.DgESrNo.Width = 50
        '
        'DgGSrNo
        '
        Me.DgGSrNo.DataPropertyName = "D5"
        Me.DgGSrNo.HeaderText = "G-SrNo"
        Me.DgGSrNo.Name = "DgGSrNo"
        Me.DgGSrNo.ReadOnly = True
        Me.DgGSrNo.Width = 70
        '
        'DgASrNo
        '
        Me.DgASrNo.DataPropertyName = "D4"
        Me.DgASrNo.HeaderText = "A-SrNo"
        Me.DgASrNo.Name = "DgASrNo"
        Me.DgASrNo.ReadOnly = True
        Me.DgASrNo.Width = 70
        '
        'DgDBGROUP
        '
        Me.DgDBGROUP.DataPropertyName = "DBGROUP"
        Me.DgDBGROUP.HeaderText = "Db Group"
        Me.DgDBGROUP.Name = "DgDBGROUP"
        Me.DgDBGROUP.ReadOnly = True
        Me.DgDBGROUP.Width = 150
        '
        'DgCRGROUP
        '
        Me.DgCRGROUP.DataPropertyName = "CRGROUP"
        Me.DgCRGROUP.HeaderText = "Cr Group"
        Me.DgCRGROUP.Name = "DgCRGROUP"
        Me.DgCRGROUP.ReadOnly = True
        Me.DgCRGROUP.Width = 150
        '
        'DgPAGER
        '
        Me.DgPAGER.DataPropertyName = "PAGER"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPAGER.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgPAGER.HeaderText = "Mobile"
        Me.DgPAGER.Name = "DgPAGER"
        Me.DgPAGER.ReadOnly = True
        '
        'DgEMAIL
        '
        Me.DgEMAIL.DataPropertyName = "EMAIL"
        Me.DgEMAIL.HeaderText = "E-MAIL"
        Me.DgEMAIL.Name = "DgEMAIL"
        Me.DgEMAIL.ReadOnly = True
        Me.DgEMAIL.Width = 150
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgSRNO.HeaderText = "SrNo"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'DgTYPE
        '
        Me.DgTYPE.DataPropertyName = "TYPE"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTYPE.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgTYPE.HeaderText = "A/c Type"
        Me.DgTYPE.Name = "DgTYPE"
        Me.DgTYPE.ReadOnly = True
        Me.DgTYPE.Visible = False
        '
        'DgDBSIDE
        '
        Me.DgDBSIDE.DataPropertyName = "DBSIDE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDBSIDE.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgDBSIDE.HeaderText = "Db Group"
        Me.DgDBSIDE.Name = "DgDBSIDE"
        Me.DgDBSIDE.ReadOnly = True
        Me.DgDBSIDE.Visible = False
        '
        'DgCRSIDE
        '
        Me.DgCRSIDE.DataPropertyName = "CRSIDE"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCRSIDE.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCRSIDE.HeaderText = "Cr Group"
        Me.DgCRSIDE.Name = "DgCRSIDE"
        Me.DgCRSIDE.ReadOnly = True
        Me.DgCRSIDE.Visible = False
        '
        'DgTRANSDET
        '
        Me.DgTRANSDET.DataPropertyName = "TRANSDET"
        Me.DgTRANSDET.HeaderText = "Transporter Name"
        Me.DgTRANSDET.Name = "DgTRANSDET"
        Me.DgTRANSDET.ReadOnly = True
        Me.DgTRANSDET.Width = 150
        '
        'DgVSrNo
        '
        Me.DgVSrNo.DataPropertyName = "D2"
        Me.DgVSrNo.HeaderText = "V-SrNo"
        Me.DgVSrNo.Name = "DgVSrNo"
        Me.DgVSrNo.ReadOnly = True
        '
        'DgDosPartyID
        '
        Me.DgDosPartyID.DataPropertyName = "D3"
        Me.DgDosPartyID.HeaderText = "Dos Party ID"
        Me.DgDosPartyID.Name = "DgDosPartyID"
        Me.DgDosPartyID.ReadOnly = True
        Me.DgDosPartyID.Visible = False
        '
        'DgIsClose
        '
        Me.DgIsClose.DataPropertyName = "ISCLOSE"
        Me.DgIsClose.HeaderText = "Closed?"
        Me.DgIsClose.Name = "DgIsClose"
        Me.DgIsClose.ReadOnly = True
        '
        'DgUDYMREGNO
        '
        Me.DgUDYMREGNO.DataPropertyName = "UDYMREGNO"
        Me.DgUDYMREGNO.HeaderText = "Udyam Reg. No."
        Me.DgUDYMREGNO.Name = "DgUDYMREGNO"
        Me.DgUDYMREGNO.ReadOnly = True
        '
        'Party
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.pnlEntry)
        Me.Controls.Add(Me.btnActPnl)
        Me.Controls.Add(Me.pnlActButn)
        Me.Controls.Add(Me.btnULed1)
        Me.Controls.Add(Me.btnSetGroupCode)
        Me.Controls.Add(Me.btnVerifyGSTIN)
        Me.Controls.Add(Me.BtnMin)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.btnVerifyGroup)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlDBCr)
        Me.Controls.Add(Me.PnlCopyAcc)
        Me.Controls.Add(Me.PnlBankDet)
        Me.Controls.Add(Me.PnlShipDet)
        Me.Controls.Add(Me.PnlEADet)
        Me.Controls.Add(Me.PnlEGDet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Party"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ledger Accounts"
        Me.pnlEntry.ResumeLayout(False)
        Me.PnlUpdt.ResumeLayout(False)
        Me.PnlUpdt.PerformLayout()
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlDetail.PerformLayout()
        Me.pnlESPL1.ResumeLayout(False)
        Me.pnlESPL1.PerformLayout()
        Me.pnlRegNosDate.ResumeLayout(False)
        Me.pnlRegNosDate.PerformLayout()
        Me.PnlTDSEntOpt.ResumeLayout(False)
        Me.PnlTDSEntOpt.PerformLayout()
        Me.pnlESPL2.ResumeLayout(False)
        Me.pnlESPL2.PerformLayout()
        Me.PnlTDS.ResumeLayout(False)
        Me.PnlTDS.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlbankDetail.ResumeLayout(False)
        Me.pnlbankDetail.PerformLayout()
        Me.PnlFixAsset.ResumeLayout(False)
        Me.PnlFixAsset.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.PnlButtons.ResumeLayout(False)
        Me.PnlButtons.PerformLayout()
        CType(Me.DgLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCopyAcc.ResumeLayout(False)
        Me.PnlCopyBTN.ResumeLayout(False)
        Me.PnlCopyBTN.PerformLayout()
        Me.PnlCopyGrid.ResumeLayout(False)
        Me.PnlCopyGrid.PerformLayout()
        CType(Me.DgCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDBCr.ResumeLayout(False)
        Me.PnlDBCr.PerformLayout()
        Me.PnlBankDet.ResumeLayout(False)
        Me.PnlBankDetGrd.ResumeLayout(False)
        CType(Me.DgBankAcc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBankDetEnt.ResumeLayout(False)
        Me.PnlBankDetEnt.PerformLayout()
        Me.pnlActButn.ResumeLayout(False)
        Me.PnlShipDet.ResumeLayout(False)
        Me.PnlShipDet.PerformLayout()
        Me.PnlEGDet.ResumeLayout(False)
        Me.PnlEGDet.PerformLayout()
        Me.PnlEADet.ResumeLayout(False)
        Me.PnlEADet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
