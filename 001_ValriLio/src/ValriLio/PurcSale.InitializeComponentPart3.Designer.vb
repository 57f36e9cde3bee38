Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurcSale))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtAmtTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtTax.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax.HasParentCntrl = True
        Me.TxtAmtTax.HelpFieldName = ""
        Me.TxtAmtTax.HelpImage = Nothing
        Me.TxtAmtTax.HelpKeyField = ""
        Me.TxtAmtTax.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtTax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax.Location = New System.Drawing.Point(640, 360)
        Me.TxtAmtTax.MaxValue = 999999999999999.0R
        Me.TxtAmtTax.MinValue = 0R
        Me.TxtAmtTax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtAmtTax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtAmtTax.Name = "TxtAmtTax"
        Me.TxtAmtTax.OpenHelpUp = False
        Me.TxtAmtTax.PinCode = False
        Me.TxtAmtTax.ReadOnly = True
        Me.TxtAmtTax.Size = New System.Drawing.Size(94, 21)
        Me.TxtAmtTax.TabIndex = 25
        Me.TxtAmtTax.TableName = ""
        Me.TxtAmtTax.Text = "0"
        Me.TxtAmtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(9, 416)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(125, 15)
        Me.Label33.TabIndex = 249
        Me.Label33.Text = "Amount after discount"
        '
        'TxtAmtAftDisc
        '
        Me.TxtAmtAftDisc.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.AllowHelp = False
        Me.TxtAmtAftDisc.AllowsNegative = False
        Me.TxtAmtAftDisc.AllowsSpaces = True
        Me.TxtAmtAftDisc.AllowType = False
        Me.TxtAmtAftDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAmtAftDisc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtAftDisc.CharCase = False
        Me.TxtAmtAftDisc.conStr = Nothing
        Me.TxtAmtAftDisc.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtAftDisc.EnableHelpButton = False
        Me.TxtAmtAftDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtAftDisc.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.HasParentCntrl = True
        Me.TxtAmtAftDisc.HelpFieldName = ""
        Me.TxtAmtAftDisc.HelpImage = Nothing
        Me.TxtAmtAftDisc.HelpKeyField = ""
        Me.TxtAmtAftDisc.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtAftDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtAftDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtAftDisc.Location = New System.Drawing.Point(148, 412)
        Me.TxtAmtAftDisc.MaxValue = 999999999999999.0R
        Me.TxtAmtAftDisc.MinValue = 0R
        Me.TxtAmtAftDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtAmtAftDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtAmtAftDisc.Name = "TxtAmtAftDisc"
        Me.TxtAmtAftDisc.OpenHelpUp = False
        Me.TxtAmtAftDisc.PinCode = False
        Me.TxtAmtAftDisc.ReadOnly = True
        Me.TxtAmtAftDisc.Size = New System.Drawing.Size(94, 21)
        Me.TxtAmtAftDisc.TabIndex = 250
        Me.TxtAmtAftDisc.TableName = ""
        Me.TxtAmtAftDisc.Text = "0"
        Me.TxtAmtAftDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnAddDet
        '
        Me.BtnAddDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnAddDet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnAddDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddDet.FlatAppearance.BorderSize = 2
        Me.BtnAddDet.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAddDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddDet.ImageKey = "(none)"
        Me.BtnAddDet.Location = New System.Drawing.Point(587, 408)
        Me.BtnAddDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddDet.Name = "BtnAddDet"
        Me.BtnAddDet.Size = New System.Drawing.Size(46, 22)
        Me.BtnAddDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design5
        Me.BtnAddDet.TabIndex = 247
        Me.BtnAddDet.Text = "Detail"
        Me.BtnAddDet.UseVisualStyleBackColor = False
        '
        'BtnLessDet
        '
        Me.BtnLessDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnLessDet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnLessDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLessDet.FlatAppearance.BorderSize = 2
        Me.BtnLessDet.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLessDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLessDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLessDet.ImageKey = "(none)"
        Me.BtnLessDet.Location = New System.Drawing.Point(587, 383)
        Me.BtnLessDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLessDet.Name = "BtnLessDet"
        Me.BtnLessDet.Size = New System.Drawing.Size(46, 22)
        Me.BtnLessDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design5
        Me.BtnLessDet.TabIndex = 246
        Me.BtnLessDet.Text = "Detail"
        Me.BtnLessDet.UseVisualStyleBackColor = False
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(740, 412)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(53, 66)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design5
        Me.Btnsave.TabIndex = 30
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(10, 439)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(72, 39)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design5
        Me.BtnBack.TabIndex = 31
        Me.BtnBack.Text = "&Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'BtnBAgainstF
        '
        Me.BtnBAgainstF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnBAgainstF.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBAgainstF.FlatAppearance.BorderSize = 2
        Me.BtnBAgainstF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBAgainstF.ForeColor = System.Drawing.Color.Black
        Me.BtnBAgainstF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBAgainstF.ImageKey = "(none)"
        Me.BtnBAgainstF.Location = New System.Drawing.Point(693, 42)
        Me.BtnBAgainstF.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBAgainstF.Name = "BtnBAgainstF"
        Me.BtnBAgainstF.Size = New System.Drawing.Size(100, 22)
        Me.BtnBAgainstF.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design5
        Me.BtnBAgainstF.TabIndex = 5
        Me.BtnBAgainstF.Text = "Bill Against Form"
        Me.BtnBAgainstF.UseVisualStyleBackColor = False
        '
        'BtnOrdDet
        '
        Me.BtnOrdDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOrdDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOrdDet.FlatAppearance.BorderSize = 2
        Me.BtnOrdDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrdDet.ForeColor = System.Drawing.Color.Black
        Me.BtnOrdDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOrdDet.ImageKey = "(none)"
        Me.BtnOrdDet.Location = New System.Drawing.Point(577, 42)
        Me.BtnOrdDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOrdDet.Name = "BtnOrdDet"
        Me.BtnOrdDet.Size = New System.Drawing.Size(114, 22)
        Me.BtnOrdDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design5
        Me.BtnOrdDet.TabIndex = 4
        Me.BtnOrdDet.Text = "Order/Delivery Detail"
        Me.BtnOrdDet.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(499, 387)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 15)
        Me.Label7.TabIndex = 244
        Me.Label7.Text = "Less Charges"
        '
        'TxtLessChrg
        '
        Me.TxtLessChrg.ActiveBackColor = System.Drawing.Color.MistyRose
        Me.TxtLessChrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLessChrg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLessChrg.AllowHelp = False
        Me.TxtLessChrg.AllowsNegative = True
        Me.TxtLessChrg.AllowsSpaces = True
        Me.TxtLessChrg.AllowType = False
        Me.TxtLessChrg.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtLessChrg.BackColor = System.Drawing.Color.MistyRose
        Me.TxtLessChrg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLessChrg.CharCase = False
        Me.TxtLessChrg.conStr = Nothing
        Me.TxtLessChrg.DecimalsPlaces = CType(2, Short)
        Me.TxtLessChrg.EnableHelpButton = False
        Me.TxtLessChrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLessChrg.ForeColor = System.Drawing.Color.Black
        Me.TxtLessChrg.HasParentCntrl = True
        Me.TxtLessChrg.HelpFieldName = ""
        Me.TxtLessChrg.HelpImage = Nothing
        Me.TxtLessChrg.HelpKeyField = ""
        Me.TxtLessChrg.InActiveBackColor = System.Drawing.Color.MistyRose
        Me.TxtLessChrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLessChrg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLessChrg.Location = New System.Drawing.Point(640, 384)
        Me.TxtLessChrg.MaxValue = 999999999999999.0R
        Me.TxtLessChrg.MinValue = 0R
        Me.TxtLessChrg.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtLessChrg.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtLessChrg.Name = "TxtLessChrg"
        Me.TxtLessChrg.OpenHelpUp = False
        Me.TxtLessChrg.PinCode = False
        Me.TxtLessChrg.ReadOnly = True
        Me.TxtLessChrg.Size = New System.Drawing.Size(94, 21)
        Me.TxtLessChrg.TabIndex = 26
        Me.TxtLessChrg.TableName = ""
        Me.TxtLessChrg.Text = "0"
        Me.TxtLessChrg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(499, 412)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 15)
        Me.Label6.TabIndex = 242
        Me.Label6.Text = "Add Charges"
        '
        'TxtAddChrg
        '
        Me.TxtAddChrg.ActiveBackColor = System.Drawing.Color.MistyRose
        Me.TxtAddChrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddChrg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddChrg.AllowHelp = False
        Me.TxtAddChrg.AllowsNegative = True
        Me.TxtAddChrg.AllowsSpaces = True
        Me.TxtAddChrg.AllowType = False
        Me.TxtAddChrg.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAddChrg.BackColor = System.Drawing.Color.MistyRose
        Me.TxtAddChrg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAddChrg.CharCase = False
        Me.TxtAddChrg.conStr = Nothing
        Me.TxtAddChrg.DecimalsPlaces = CType(2, Short)
        Me.TxtAddChrg.EnableHelpButton = False
        Me.TxtAddChrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddChrg.ForeColor = System.Drawing.Color.Black
        Me.TxtAddChrg.HasParentCntrl = True
        Me.TxtAddChrg.HelpFieldName = ""
        Me.TxtAddChrg.HelpImage = Nothing
        Me.TxtAddChrg.HelpKeyField = ""
        Me.TxtAddChrg.InActiveBackColor = System.Drawing.Color.MistyRose
        Me.TxtAddChrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAddChrg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAddChrg.Location = New System.Drawing.Point(640, 409)
        Me.TxtAddChrg.MaxValue = 999999999999999.0R
        Me.TxtAddChrg.MinValue = 0R
        Me.TxtAddChrg.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtAddChrg.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtAddChrg.Name = "TxtAddChrg"
        Me.TxtAddChrg.OpenHelpUp = False
        Me.TxtAddChrg.PinCode = False
        Me.TxtAddChrg.ReadOnly = True
        Me.TxtAddChrg.Size = New System.Drawing.Size(94, 21)
        Me.TxtAddChrg.TabIndex = 27
        Me.TxtAddChrg.TableName = ""
        Me.TxtAddChrg.Text = "0"
        Me.TxtAddChrg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(129, 389)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 15)
        Me.Label2.TabIndex = 239
        Me.Label2.Text = "%"
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAMOUNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(640, 459)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.ReadOnly = True
        Me.TxtAMOUNT.Size = New System.Drawing.Size(94, 21)
        Me.TxtAMOUNT.TabIndex = 29
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtBILL
        '
        Me.TxtBILL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBILL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBILL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBILL.AllowHelp = False
        Me.TxtBILL.AllowsNegative = False
        Me.TxtBILL.AllowsSpaces = True
        Me.TxtBILL.AllowType = False
        Me.TxtBILL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtBILL.CharCase = True
        Me.TxtBILL.conStr = Nothing
        Me.TxtBILL.DecimalsPlaces = CType(0, Short)
        Me.TxtBILL.EnableHelpButton = False
        Me.TxtBILL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBILL.ForeColor = System.Drawing.Color.Black
        Me.TxtBILL.HasParentCntrl = True
        Me.TxtBILL.HelpFieldName = ""
        Me.TxtBILL.HelpImage = Nothing
        Me.TxtBILL.HelpKeyField = ""
        Me.TxtBILL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBILL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBILL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBILL.Location = New System.Drawing.Point(186, 32)
        Me.TxtBILL.MaxValue = 999999999999999.0R
        Me.TxtBILL.MinValue = 0R
        Me.TxtBILL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NormalNumber
        Me.TxtBILL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtBILL.Name = "TxtBILL"
        Me.TxtBILL.OpenHelpUp = False
        Me.TxtBILL.PinCode = False
        Me.TxtBILL.Size = New System.Drawing.Size(82, 21)
        Me.TxtBILL.TabIndex = 3
        Me.TxtBILL.TableName = ""
        '
        'DtDATE
        '
        Me.DtDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDATE.AllowBlank = True
        Me.DtDATE.CalOnUp = False
        Me.DtDATE.calVisible = True
        Me.DtDATE.ForeColor = System.Drawing.Color.Black
        Me.DtDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDATE.Location = New System.Drawing.Point(78, 32)
        Me.DtDATE.Mask = "00/00/0000"
        Me.DtDATE.MaxDate = New Date(CType(0, Long))
        Me.DtDATE.MinDate = New Date(CType(0, Long))
        Me.DtDATE.Name = "DtDATE"
        Me.DtDATE.ShowCalButton = True
        Me.DtDATE.Size = New System.Drawing.Size(69, 20)
        Me.DtDATE.TabIndex = 2
        Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATE.ToolTipText = "Invalid Date !!"
        Me.DtDATE.ValidatingType = GetType(Date)
        '
        'CboCH_BILL
        '
        Me.CboCH_BILL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCH_BILL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCH_BILL.FormattingEnabled = True
        Me.CboCH_BILL.Items.AddRange(New Object() {"No", "Yes"})
        Me.CboCH_BILL.Location = New System.Drawing.Point(619, 87)
        Me.CboCH_BILL.Name = "CboCH_BILL"
        Me.CboCH_BILL.Size = New System.Drawing.Size(58, 22)
        Me.CboCH_BILL.TabIndex = 9
        '
        'TxtGBTYPE
        '
        Me.TxtGBTYPE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGBTYPE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGBTYPE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGBTYPE.AllowHelp = False
        Me.TxtGBTYPE.AllowsNegative = False
        Me.TxtGBTYPE.AllowsSpaces = True
        Me.TxtGBTYPE.AllowType = False
        Me.TxtGBTYPE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGBTYPE.CharCase = True
        Me.TxtGBTYPE.conStr = Nothing
        Me.TxtGBTYPE.DecimalsPlaces = CType(0, Short)
        Me.TxtGBTYPE.EnableHelpButton = False
        Me.TxtGBTYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGBTYPE.ForeColor = System.Drawing.Color.Black
        Me.TxtGBTYPE.HasParentCntrl = True
        Me.TxtGBTYPE.HelpFieldName = ""
        Me.TxtGBTYPE.HelpImage = Nothing
        Me.TxtGBTYPE.HelpKeyField = ""
        Me.TxtGBTYPE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGBTYPE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGBTYPE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGBTYPE.Location = New System.Drawing.Point(675, 67)
        Me.TxtGBTYPE.MaxValue = 999999999999999.0R
        Me.TxtGBTYPE.MinValue = 0R
        Me.TxtGBTYPE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NormalNumber
        Me.TxtGBTYPE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtGBTYPE.Name = "TxtGBTYPE"
        Me.TxtGBTYPE.OpenHelpUp = False
        Me.TxtGBTYPE.PinCode = False
        Me.TxtGBTYPE.Size = New System.Drawing.Size(118, 21)
        Me.TxtGBTYPE.TabIndex = 8
        Me.TxtGBTYPE.TableName = ""
        '
        'TxtDISCV
        '
        Me.TxtDISCV.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCV.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCV.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.AllowHelp = False
        Me.TxtDISCV.AllowsNegative = False
        Me.TxtDISCV.AllowsSpaces = True
        Me.TxtDISCV.AllowType = False
        Me.TxtDISCV.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtDISCV.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCV.CharCase = False
        Me.TxtDISCV.conStr = Nothing
        Me.TxtDISCV.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCV.EnableHelpButton = False
        Me.TxtDISCV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCV.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.HasParentCntrl = True
        Me.TxtDISCV.HelpFieldName = ""
        Me.TxtDISCV.HelpImage = Nothing
        Me.TxtDISCV.HelpKeyField = ""
        Me.TxtDISCV.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCV.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCV.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCV.Location = New System.Drawing.Point(148, 360)
        Me.TxtDISCV.MaxValue = 999999999999999.0R
        Me.TxtDISCV.MinValue = 0R
        Me.TxtDISCV.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtDISCV.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtDISCV.Name = "TxtDISCV"
        Me.TxtDISCV.OpenHelpUp = False
        Me.TxtDISCV.PinCode = False
        Me.TxtDISCV.Size = New System.Drawing.Size(94, 21)
        Me.TxtDISCV.TabIndex = 16
        Me.TxtDISCV.TableName = ""
        Me.TxtDISCV.Text = "0"
        Me.TxtDISCV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDISCA
        '
        Me.TxtDISCA.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCA.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.AllowHelp = False
        Me.TxtDISCA.AllowsNegative = True
        Me.TxtDISCA.AllowsSpaces = True
        Me.TxtDISCA.AllowType = False
        Me.TxtDISCA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtDISCA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCA.CharCase = False
        Me.TxtDISCA.conStr = Nothing
        Me.TxtDISCA.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCA.EnableHelpButton = False
        Me.TxtDISCA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCA.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.HasParentCntrl = True
        Me.TxtDISCA.HelpFieldName = ""
        Me.TxtDISCA.HelpImage = Nothing
        Me.TxtDISCA.HelpKeyField = ""
        Me.TxtDISCA.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCA.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCA.Location = New System.Drawing.Point(148, 386)
        Me.TxtDISCA.MaxValue = 999999999999999.0R
        Me.TxtDISCA.MinValue = 0R
        Me.TxtDISCA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtDISCA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtDISCA.Name = "TxtDISCA"
        Me.TxtDISCA.OpenHelpUp = False
        Me.TxtDISCA.PinCode = False
        Me.TxtDISCA.Size = New System.Drawing.Size(94, 21)
        Me.TxtDISCA.TabIndex = 18
        Me.TxtDISCA.TableName = ""
        Me.TxtDISCA.Text = "0"
        Me.TxtDISCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRNDOFF
        '
        Me.TxtRNDOFF.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRNDOFF.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.AllowHelp = False
        Me.TxtRNDOFF.AllowsNegative = False
        Me.TxtRNDOFF.AllowsSpaces = True
        Me.TxtRNDOFF.AllowType = False
        Me.TxtRNDOFF.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtRNDOFF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRNDOFF.CharCase = False
        Me.TxtRNDOFF.conStr = Nothing
        Me.TxtRNDOFF.DecimalsPlaces = CType(2, Short)
        Me.TxtRNDOFF.EnableHelpButton = False
        Me.TxtRNDOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRNDOFF.ForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.HasParentCntrl = True
        Me.TxtRNDOFF.HelpFieldName = ""
        Me.TxtRNDOFF.HelpImage = Nothing
        Me.TxtRNDOFF.HelpKeyField = ""
        Me.TxtRNDOFF.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRNDOFF.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRNDOFF.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRNDOFF.Location = New System.Drawing.Point(640, 434)
        Me.TxtRNDOFF.MaxValue = 999999999999999.0R
        Me.TxtRNDOFF.MinValue = 0R
        Me.TxtRNDOFF.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.IgnoreCase
        Me.TxtRNDOFF.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtRNDOFF.Name = "TxtRNDOFF"
        Me.TxtRNDOFF.OpenHelpUp = False
        Me.TxtRNDOFF.PinCode = False
        Me.TxtRNDOFF.Size = New System.Drawing.Size(94, 21)
        Me.TxtRNDOFF.TabIndex = 28
        Me.TxtRNDOFF.TableName = ""
        Me.TxtRNDOFF.Text = "0"
        Me.TxtRNDOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPartyNm
        '
        Me.TxtPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.AllowHelp = False
        Me.TxtPartyNm.AllowsNegative = False
        Me.TxtPartyNm.AllowsSpaces = True
        Me.TxtPartyNm.AllowType = False
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.BlankRowAdd = False
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {350, 120, 120, 50, 50}
        Me.TxtPartyNm.DbGridHeadText = New String() {"PARTY A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessSrc
        Me.TxtPartyNm.DbTableName = "BALANCE"
        Me.TxtPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyNm.EnableHelpButton = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.GrdHlp = Nothing
        Me.TxtPartyNm.GridAllowSorted = True
        Me.TxtPartyNm.HasParentCntrl = True
        Me.TxtPartyNm.HelpFieldName = ""
        Me.TxtPartyNm.HelpImage = Nothing
        Me.TxtPartyNm.HelpKeyField = ""
        Me.TxtPartyNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.Location = New System.Drawing.Point(78, 58)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NormalNumber
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(492, 21)
        Me.TxtPartyNm.TabIndex = 6
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'TxtTradAcNm
        '
        Me.TxtTradAcNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTradAcNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.AllowHelp = False
        Me.TxtTradAcNm.AllowsNegative = False
        Me.TxtTradAcNm.AllowsSpaces = True
        Me.TxtTradAcNm.AllowType = False
        Me.TxtTradAcNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtTradAcNm.BackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.BlankRowAdd = False
        Me.TxtTradAcNm.CharCase = True
        Me.TxtTradAcNm.conStr = Nothing
        Me.TxtTradAcNm.DbCondition = "TYPE=1"
        Me.TxtTradAcNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbFieldWidth = New Integer() {350, 120, 120, 50, 50}
        Me.TxtTradAcNm.DbGridHeadText = New String() {"AGENT A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTradAcNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTradAcNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessSrc
        Me.TxtTradAcNm.DbTableName = "BALANCE"
        Me.TxtTradAcNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTradAcNm.EnableHelpButton = False
        Me.TxtTradAcNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTradAcNm.ForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.GrdHlp = Nothing
        Me.TxtTradAcNm.GridAllowSorted = True
        Me.TxtTradAcNm.HasParentCntrl = True
        Me.TxtTradAcNm.HelpFieldName = ""
        Me.TxtTradAcNm.HelpImage = Nothing
        Me.TxtTradAcNm.HelpKeyField = ""
        Me.TxtTradAcNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.Location = New System.Drawing.Point(78, 6)
        Me.TxtTradAcNm.MaxValue = 999999999999999.0R
        Me.TxtTradAcNm.MinValue = 0R
        Me.TxtTradAcNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NormalNumber
        Me.TxtTradAcNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtTradAcNm.Name = "TxtTradAcNm"
        Me.TxtTradAcNm.OpenHelpUp = False
        Me.TxtTradAcNm.PinCode = False
        Me.TxtTradAcNm.ReadOnly = True
        Me.TxtTradAcNm.Size = New System.Drawing.Size(492, 21)
        Me.TxtTradAcNm.TabIndex = 1
        Me.TxtTradAcNm.TableName = ""
        Me.TxtTradAcNm.TxtSearch = Nothing
        '
        'TxtAgentNm
        '
        Me.TxtAgentNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgentNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.AllowHelp = False
        Me.TxtAgentNm.AllowsNegative = False
        Me.TxtAgentNm.AllowsSpaces = True
        Me.TxtAgentNm.AllowType = False
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = False
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = "TYPE=1"
        Me.TxtAgentNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {350, 120, 120, 50, 50}
        Me.TxtAgentNm.DbGridHeadText = New String() {"AGENT A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessSrc
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = ""
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(78, 83)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NormalNumber
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Telephone
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = False
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(492, 21)
        Me.TxtAgentNm.TabIndex = 7
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.Snow
        Me.PnlGoodGrid.BtnPrnt = Me.BtnGPrnt
        Me.PnlGoodGrid.BtnQry = Me.BtnGQry
        Me.PnlGoodGrid.Controls.Add(Me.BtnPrice)
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGQry)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGPrnt)
        Me.PnlGoodGrid.Controls.Add(Me.ChkGoods)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessSrc
        Me.PnlGoodGrid.DbTableName = "gooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 111)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 188)
        Me.PnlGoodGrid.TabIndex = 11
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'BtnGPrnt
        '
        Me.BtnGPrnt.Location = New System.Drawing.Point(298, 148)
        Me.BtnGPrnt.Name = "BtnGPrnt"
        Me.BtnGPrnt.Size = New System.Drawing.Size(56, 36)
        Me.BtnGPrnt.TabIndex = 6
        Me.BtnGPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnGPrnt.Visible = False
        '
        'BtnGQry
        '
        Me.BtnGQry.Image = CType(resources.GetObject("BtnGQry.Image"), System.Drawing.Image)
        Me.BtnGQry.Location = New System.Drawing.Point(729, 148)
        Me.BtnGQry.Name = "BtnGQry"
        Me.BtnGQry.Size = New System.Drawing.Size(67, 36)
        Me.BtnGQry.TabIndex = 5
        Me.BtnGQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnGQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnPrice
        '
        Me.BtnPrice.Image = CType(resources.GetObject("BtnPrice.Image"), System.Drawing.Image)
        Me.BtnPrice.Location = New System.Drawing.Point(373, 148)
        Me.BtnPrice.Name = "BtnPrice"
        Me.BtnPrice.Size = New System.Drawing.Size(107, 36)
        Me.BtnPrice.TabIndex = 4
        Me.BtnPrice.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Price Update"
        Me.BtnPrice.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrice.Visible = False
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Location = New System.Drawing.Point(54, 155)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(120, 20)
        Me.TxtGSearch.TabIndex = 8
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgQTY, Me.DgRATE, Me.DgGTOTAL, Me.DgGREMARK, Me.DgCATEGORY, Me.DgGL, Me.DgGB, Me.DgGH, Me.DgGRATE, Me.DgGDISC, Me.DgGSRNO, Me.DgGGOODS, Me.DgGSLINK})
        Me.DgGoodsDet.Dock = System.Windows.Forms.DockStyle.Top
        Me.DgGoodsDet.Location = New System.Drawing.Point(0, 0)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 10
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(800, 145)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.HeaderText = "Goods/Item"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 300
        '
        'DgQTY
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 120
        '
        'DgRATE
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgRATE.HeaderText = "Rate"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Width = 120
        '
        'DgGTOTAL
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOTAL.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgGTOTAL.HeaderText = "Amount"
        Me.DgGTOTAL.Name = "DgGTOTAL"
        Me.DgGTOTAL.ReadOnly = True
        Me.DgGTOTAL.Width = 150
        '
        'DgGREMARK
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGREMARK.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgGREMARK.HeaderText = "Remark"
        Me.DgGREMARK.Name = "DgGREMARK"
        Me.DgGREMARK.ReadOnly = True
        '
        'DgCATEGORY
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCATEGORY.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgCATEGORY.HeaderText = "Category"
        Me.DgCATEGORY.Name = "DgCATEGORY"
        Me.DgCATEGORY.ReadOnly = True
        '
        'DgGL
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGL.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgGL.HeaderText = "GL"
        Me.DgGL.Name = "DgGL"
        Me.DgGL.ReadOnly = True
        '
        'DgGB
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGB.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgGB.HeaderText = "GB"
        Me.DgGB.Name = "DgGB"
        Me.DgGB.ReadOnly = True
        '
        'DgGH
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGH.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgGH.HeaderText = "GH"
        Me.DgGH.Name = "DgGH"
        Me.DgGH.ReadOnly = True
        '
        'DgGRATE
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGRATE.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgGRATE.HeaderText = "GRATE"
        End Sub
    End Class
End Namespace
