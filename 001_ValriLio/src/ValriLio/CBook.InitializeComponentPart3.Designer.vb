Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.txtTotAmt6.conStr = Nothing
        Me.txtTotAmt6.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt6.EnableHelpButton = False
        Me.txtTotAmt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt6.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt6.HasParentCntrl = True
        Me.txtTotAmt6.HelpFieldName = ""
        Me.txtTotAmt6.HelpImage = Nothing
        Me.txtTotAmt6.HelpKeyField = ""
        Me.txtTotAmt6.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt6.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt6.Location = New System.Drawing.Point(731, 123)
        Me.txtTotAmt6.MaxValue = 999999999999999.0R
        Me.txtTotAmt6.MinValue = 0R
        Me.txtTotAmt6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtTotAmt6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtTotAmt6.Name = "txtTotAmt6"
        Me.txtTotAmt6.OpenHelpUp = False
        Me.txtTotAmt6.PinCode = False
        Me.txtTotAmt6.ReadOnly = True
        Me.txtTotAmt6.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt6.TabIndex = 266
        Me.txtTotAmt6.TableName = ""
        Me.txtTotAmt6.Text = "0"
        Me.txtTotAmt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(332, 125)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 15)
        Me.Label30.TabIndex = 263
        Me.Label30.Text = "Add"
        '
        'txtGAdd
        '
        Me.txtGAdd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGAdd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGAdd.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGAdd.AllowHelp = False
        Me.txtGAdd.AllowsNegative = False
        Me.txtGAdd.AllowsSpaces = True
        Me.txtGAdd.AllowType = False
        Me.txtGAdd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtGAdd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGAdd.CharCase = False
        Me.txtGAdd.conStr = Nothing
        Me.txtGAdd.DecimalsPlaces = CType(2, Short)
        Me.txtGAdd.EnableHelpButton = False
        Me.txtGAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGAdd.ForeColor = System.Drawing.Color.Black
        Me.txtGAdd.HasParentCntrl = True
        Me.txtGAdd.HelpFieldName = ""
        Me.txtGAdd.HelpImage = Nothing
        Me.txtGAdd.HelpKeyField = ""
        Me.txtGAdd.InActiveBackColor = System.Drawing.Color.White
        Me.txtGAdd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGAdd.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGAdd.Location = New System.Drawing.Point(378, 122)
        Me.txtGAdd.MaxValue = 999999999999999.0R
        Me.txtGAdd.MinValue = 0R
        Me.txtGAdd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtGAdd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtGAdd.Name = "txtGAdd"
        Me.txtGAdd.OpenHelpUp = False
        Me.txtGAdd.PinCode = False
        Me.txtGAdd.Size = New System.Drawing.Size(66, 21)
        Me.txtGAdd.TabIndex = 29
        Me.txtGAdd.TableName = ""
        Me.txtGAdd.Text = "0"
        Me.txtGAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnExitInvoice
        '
        Me.btnExitInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExitInvoice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExitInvoice.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnExitInvoice.FlatAppearance.BorderSize = 0
        Me.btnExitInvoice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExitInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitInvoice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitInvoice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExitInvoice.Location = New System.Drawing.Point(665, 6)
        Me.btnExitInvoice.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExitInvoice.Name = "btnExitInvoice"
        Me.btnExitInvoice.Size = New System.Drawing.Size(19, 23)
        Me.btnExitInvoice.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.TxtDeleteStyle
        Me.btnExitInvoice.TabIndex = 50
        Me.btnExitInvoice.TabStop = False
        Me.btnExitInvoice.Text = "X"
        Me.btnExitInvoice.UseVisualStyleBackColor = False
        '
        'btnSaveInvData
        '
        Me.btnSaveInvData.BackColor = System.Drawing.Color.White
        Me.btnSaveInvData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveInvData.ForeColor = System.Drawing.Color.Green
        Me.btnSaveInvData.Location = New System.Drawing.Point(561, 100)
        Me.btnSaveInvData.Name = "btnSaveInvData"
        Me.btnSaveInvData.Size = New System.Drawing.Size(49, 47)
        Me.btnSaveInvData.TabIndex = 40
        Me.btnSaveInvData.Text = "SAVE"
        Me.btnSaveInvData.UseCompatibleTextRendering = True
        Me.btnSaveInvData.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Teal
        Me.Button6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(288, 99)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(39, 23)
        Me.Button6.TabIndex = 259
        Me.Button6.Text = "ELAN"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Teal
        Me.Button5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(288, 76)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(39, 23)
        Me.Button5.TabIndex = 257
        Me.Button5.Text = "AINS"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Teal
        Me.Button4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(288, 53)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 23)
        Me.Button4.TabIndex = 256
        Me.Button4.Text = "GINS"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Teal
        Me.Button3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(288, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 23)
        Me.Button3.TabIndex = 255
        Me.Button3.Text = "EINS"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Teal
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(288, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(39, 23)
        Me.Button2.TabIndex = 254
        Me.Button2.Text = "EUPD"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnPrepareInvoice
        '
        Me.btnPrepareInvoice.BackColor = System.Drawing.Color.Olive
        Me.btnPrepareInvoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrepareInvoice.ForeColor = System.Drawing.Color.White
        Me.btnPrepareInvoice.Location = New System.Drawing.Point(616, 97)
        Me.btnPrepareInvoice.Name = "btnPrepareInvoice"
        Me.btnPrepareInvoice.Size = New System.Drawing.Size(66, 50)
        Me.btnPrepareInvoice.TabIndex = 45
        Me.btnPrepareInvoice.Text = "Prepare" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.btnPrepareInvoice.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(560, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 15)
        Me.Label29.TabIndex = 252
        Me.Label29.Text = "Net"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(331, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 15)
        Me.Label27.TabIndex = 250
        Me.Label27.Text = "Disc"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(331, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 15)
        Me.Label26.TabIndex = 226
        Me.Label26.Text = "Gross"
        '
        'txtNet
        '
        Me.txtNet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtNet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNet.ActiveForeColor = System.Drawing.Color.Black
        Me.txtNet.AllowHelp = False
        Me.txtNet.AllowsNegative = False
        Me.txtNet.AllowsSpaces = True
        Me.txtNet.AllowType = False
        Me.txtNet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtNet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNet.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNet.CharCase = False
        Me.txtNet.conStr = Nothing
        Me.txtNet.DecimalsPlaces = CType(2, Short)
        Me.txtNet.EnableHelpButton = False
        Me.txtNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNet.ForeColor = System.Drawing.Color.Black
        Me.txtNet.HasParentCntrl = True
        Me.txtNet.HelpFieldName = ""
        Me.txtNet.HelpImage = Nothing
        Me.txtNet.HelpKeyField = ""
        Me.txtNet.InActiveBackColor = System.Drawing.Color.White
        Me.txtNet.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtNet.InActiveForeColor = System.Drawing.Color.Black
        Me.txtNet.Location = New System.Drawing.Point(595, 32)
        Me.txtNet.MaxValue = 999999999999999.0R
        Me.txtNet.MinValue = 0R
        Me.txtNet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtNet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtNet.Name = "txtNet"
        Me.txtNet.OpenHelpUp = False
        Me.txtNet.PinCode = False
        Me.txtNet.ReadOnly = True
        Me.txtNet.Size = New System.Drawing.Size(66, 21)
        Me.txtNet.TabIndex = 249
        Me.txtNet.TableName = ""
        Me.txtNet.Text = "0"
        Me.txtNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRndOff
        '
        Me.txtRndOff.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRndOff.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtRndOff.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRndOff.AllowHelp = False
        Me.txtRndOff.AllowsNegative = True
        Me.txtRndOff.AllowsSpaces = True
        Me.txtRndOff.AllowType = False
        Me.txtRndOff.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtRndOff.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRndOff.CharCase = False
        Me.txtRndOff.conStr = Nothing
        Me.txtRndOff.DecimalsPlaces = CType(2, Short)
        Me.txtRndOff.EnableHelpButton = False
        Me.txtRndOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRndOff.ForeColor = System.Drawing.Color.Black
        Me.txtRndOff.HasParentCntrl = True
        Me.txtRndOff.HelpFieldName = ""
        Me.txtRndOff.HelpImage = Nothing
        Me.txtRndOff.HelpKeyField = ""
        Me.txtRndOff.InActiveBackColor = System.Drawing.Color.White
        Me.txtRndOff.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtRndOff.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRndOff.Location = New System.Drawing.Point(619, 7)
        Me.txtRndOff.MaxValue = 999999999999999.0R
        Me.txtRndOff.MinValue = 0R
        Me.txtRndOff.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtRndOff.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtRndOff.Name = "txtRndOff"
        Me.txtRndOff.OpenHelpUp = False
        Me.txtRndOff.PinCode = False
        Me.txtRndOff.Size = New System.Drawing.Size(42, 21)
        Me.txtRndOff.TabIndex = 31
        Me.txtRndOff.TableName = ""
        Me.txtRndOff.Text = "0"
        Me.txtRndOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDiscount
        '
        Me.txtDiscount.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDiscount.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiscount.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.AllowHelp = False
        Me.txtDiscount.AllowsNegative = False
        Me.txtDiscount.AllowsSpaces = True
        Me.txtDiscount.AllowType = False
        Me.txtDiscount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtDiscount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiscount.CharCase = False
        Me.txtDiscount.conStr = Nothing
        Me.txtDiscount.DecimalsPlaces = CType(2, Short)
        Me.txtDiscount.EnableHelpButton = False
        Me.txtDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount.HasParentCntrl = True
        Me.txtDiscount.HelpFieldName = ""
        Me.txtDiscount.HelpImage = Nothing
        Me.txtDiscount.HelpKeyField = ""
        Me.txtDiscount.InActiveBackColor = System.Drawing.Color.White
        Me.txtDiscount.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiscount.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.Location = New System.Drawing.Point(378, 29)
        Me.txtDiscount.MaxValue = 999999999999999.0R
        Me.txtDiscount.MinValue = 0R
        Me.txtDiscount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtDiscount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.OpenHelpUp = False
        Me.txtDiscount.PinCode = False
        Me.txtDiscount.Size = New System.Drawing.Size(66, 21)
        Me.txtDiscount.TabIndex = 25
        Me.txtDiscount.TableName = ""
        Me.txtDiscount.Text = "0"
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGross
        '
        Me.txtGross.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGross.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGross.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGross.AllowHelp = False
        Me.txtGross.AllowsNegative = False
        Me.txtGross.AllowsSpaces = True
        Me.txtGross.AllowType = False
        Me.txtGross.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtGross.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGross.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGross.CharCase = False
        Me.txtGross.conStr = Nothing
        Me.txtGross.DecimalsPlaces = CType(2, Short)
        Me.txtGross.EnableHelpButton = False
        Me.txtGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGross.ForeColor = System.Drawing.Color.Black
        Me.txtGross.HasParentCntrl = True
        Me.txtGross.HelpFieldName = ""
        Me.txtGross.HelpImage = Nothing
        Me.txtGross.HelpKeyField = ""
        Me.txtGross.InActiveBackColor = System.Drawing.Color.White
        Me.txtGross.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGross.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGross.Location = New System.Drawing.Point(378, 7)
        Me.txtGross.MaxValue = 999999999999999.0R
        Me.txtGross.MinValue = 0R
        Me.txtGross.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtGross.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtGross.Name = "txtGross"
        Me.txtGross.OpenHelpUp = False
        Me.txtGross.PinCode = False
        Me.txtGross.ReadOnly = True
        Me.txtGross.Size = New System.Drawing.Size(66, 21)
        Me.txtGross.TabIndex = 246
        Me.txtGross.TableName = ""
        Me.txtGross.Text = "0"
        Me.txtGross.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxAmt5
        '
        Me.txtTaxAmt5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt5.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt5.AllowHelp = False
        Me.txtTaxAmt5.AllowsNegative = False
        Me.txtTaxAmt5.AllowsSpaces = True
        Me.txtTaxAmt5.AllowType = False
        Me.txtTaxAmt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtTaxAmt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaxAmt5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt5.CharCase = False
        Me.txtTaxAmt5.conStr = Nothing
        Me.txtTaxAmt5.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt5.EnableHelpButton = False
        Me.txtTaxAmt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt5.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt5.HasParentCntrl = True
        Me.txtTaxAmt5.HelpFieldName = ""
        Me.txtTaxAmt5.HelpImage = Nothing
        Me.txtTaxAmt5.HelpKeyField = ""
        Me.txtTaxAmt5.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt5.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt5.Location = New System.Drawing.Point(686, 99)
        Me.txtTaxAmt5.MaxValue = 999999999999999.0R
        Me.txtTaxAmt5.MinValue = 0R
        Me.txtTaxAmt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtTaxAmt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtTaxAmt5.Name = "txtTaxAmt5"
        Me.txtTaxAmt5.OpenHelpUp = False
        Me.txtTaxAmt5.PinCode = False
        Me.txtTaxAmt5.ReadOnly = True
        Me.txtTaxAmt5.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt5.TabIndex = 245
        Me.txtTaxAmt5.TableName = ""
        Me.txtTaxAmt5.Text = "0"
        Me.txtTaxAmt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm5
        '
        Me.TxtGoodsNm5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm5.AllowHelp = False
        Me.TxtGoodsNm5.AllowsNegative = False
        Me.TxtGoodsNm5.AllowsSpaces = True
        Me.TxtGoodsNm5.AllowType = False
        Me.TxtGoodsNm5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.TxtGoodsNm5.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm5.BlankRowAdd = True
        Me.TxtGoodsNm5.CharCase = True
        Me.TxtGoodsNm5.ChkAll = Nothing
        Me.TxtGoodsNm5.conStr = Nothing
        Me.TxtGoodsNm5.DbCondition = ""
        Me.TxtGoodsNm5.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm5.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm5.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm5.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm5.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm5.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess_
        Me.TxtGoodsNm5.DbTableName = "GGOODS"
        Me.TxtGoodsNm5.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm5.EnableHelpButton = False
        Me.TxtGoodsNm5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm5.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm5.GrdHlp = Nothing
        Me.TxtGoodsNm5.GridAllowSorted = True
        Me.TxtGoodsNm5.HasParentCntrl = True
        Me.TxtGoodsNm5.HelpFieldName = ""
        Me.TxtGoodsNm5.HelpImage = Nothing
        Me.TxtGoodsNm5.HelpKeyField = ""
        Me.TxtGoodsNm5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm5.Location = New System.Drawing.Point(7, 99)
        Me.TxtGoodsNm5.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm5.MinValue = 0R
        Me.TxtGoodsNm5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Char_only
        Me.TxtGoodsNm5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.TxtGoodsNm5.Name = "TxtGoodsNm5"
        Me.TxtGoodsNm5.OpenHelpUp = False
        Me.TxtGoodsNm5.PinCode = False
        Me.TxtGoodsNm5.ReadOnly = True
        Me.TxtGoodsNm5.Size = New System.Drawing.Size(149, 21)
        Me.TxtGoodsNm5.TabIndex = 13
        Me.TxtGoodsNm5.TableName = ""
        Me.TxtGoodsNm5.TxtSearch = Nothing
        '
        'txtAmt5
        '
        Me.txtAmt5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt5.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt5.AllowHelp = False
        Me.txtAmt5.AllowsNegative = False
        Me.txtAmt5.AllowsSpaces = True
        Me.txtAmt5.AllowType = False
        Me.txtAmt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtAmt5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt5.CharCase = False
        Me.txtAmt5.conStr = Nothing
        Me.txtAmt5.DecimalsPlaces = CType(2, Short)
        Me.txtAmt5.EnableHelpButton = False
        Me.txtAmt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt5.ForeColor = System.Drawing.Color.Black
        Me.txtAmt5.HasParentCntrl = True
        Me.txtAmt5.HelpFieldName = ""
        Me.txtAmt5.HelpImage = Nothing
        Me.txtAmt5.HelpKeyField = ""
        Me.txtAmt5.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt5.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt5.Location = New System.Drawing.Point(239, 99)
        Me.txtAmt5.MaxValue = 999999999999999.0R
        Me.txtAmt5.MinValue = 0R
        Me.txtAmt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtAmt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtAmt5.Name = "txtAmt5"
        Me.txtAmt5.OpenHelpUp = False
        Me.txtAmt5.PinCode = False
        Me.txtAmt5.Size = New System.Drawing.Size(47, 21)
        Me.txtAmt5.TabIndex = 15
        Me.txtAmt5.TableName = ""
        Me.txtAmt5.Text = "0"
        Me.txtAmt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt5
        '
        Me.txtTotAmt5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt5.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt5.AllowHelp = False
        Me.txtTotAmt5.AllowsNegative = False
        Me.txtTotAmt5.AllowsSpaces = True
        Me.txtTotAmt5.AllowType = False
        Me.txtTotAmt5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtTotAmt5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotAmt5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt5.CharCase = False
        Me.txtTotAmt5.conStr = Nothing
        Me.txtTotAmt5.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt5.EnableHelpButton = False
        Me.txtTotAmt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt5.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt5.HasParentCntrl = True
        Me.txtTotAmt5.HelpFieldName = ""
        Me.txtTotAmt5.HelpImage = Nothing
        Me.txtTotAmt5.HelpKeyField = ""
        Me.txtTotAmt5.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt5.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt5.Location = New System.Drawing.Point(730, 99)
        Me.txtTotAmt5.MaxValue = 999999999999999.0R
        Me.txtTotAmt5.MinValue = 0R
        Me.txtTotAmt5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtTotAmt5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtTotAmt5.Name = "txtTotAmt5"
        Me.txtTotAmt5.OpenHelpUp = False
        Me.txtTotAmt5.PinCode = False
        Me.txtTotAmt5.ReadOnly = True
        Me.txtTotAmt5.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt5.TabIndex = 244
        Me.txtTotAmt5.TableName = ""
        Me.txtTotAmt5.Text = "0"
        Me.txtTotAmt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxAmt4
        '
        Me.txtTaxAmt4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt4.AllowHelp = False
        Me.txtTaxAmt4.AllowsNegative = False
        Me.txtTaxAmt4.AllowsSpaces = True
        Me.txtTaxAmt4.AllowType = False
        Me.txtTaxAmt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtTaxAmt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaxAmt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt4.CharCase = False
        Me.txtTaxAmt4.conStr = Nothing
        Me.txtTaxAmt4.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt4.EnableHelpButton = False
        Me.txtTaxAmt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt4.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt4.HasParentCntrl = True
        Me.txtTaxAmt4.HelpFieldName = ""
        Me.txtTaxAmt4.HelpImage = Nothing
        Me.txtTaxAmt4.HelpKeyField = ""
        Me.txtTaxAmt4.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt4.Location = New System.Drawing.Point(686, 75)
        Me.txtTaxAmt4.MaxValue = 999999999999999.0R
        Me.txtTaxAmt4.MinValue = 0R
        Me.txtTaxAmt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtTaxAmt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtTaxAmt4.Name = "txtTaxAmt4"
        Me.txtTaxAmt4.OpenHelpUp = False
        Me.txtTaxAmt4.PinCode = False
        Me.txtTaxAmt4.ReadOnly = True
        Me.txtTaxAmt4.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt4.TabIndex = 241
        Me.txtTaxAmt4.TableName = ""
        Me.txtTaxAmt4.Text = "0"
        Me.txtTaxAmt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm4
        '
        Me.TxtGoodsNm4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm4.AllowHelp = False
        Me.TxtGoodsNm4.AllowsNegative = False
        Me.TxtGoodsNm4.AllowsSpaces = True
        Me.TxtGoodsNm4.AllowType = False
        Me.TxtGoodsNm4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.TxtGoodsNm4.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm4.BlankRowAdd = True
        Me.TxtGoodsNm4.CharCase = True
        Me.TxtGoodsNm4.ChkAll = Nothing
        Me.TxtGoodsNm4.conStr = Nothing
        Me.TxtGoodsNm4.DbCondition = ""
        Me.TxtGoodsNm4.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm4.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm4.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm4.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm4.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm4.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess_
        Me.TxtGoodsNm4.DbTableName = "GGOODS"
        Me.TxtGoodsNm4.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm4.EnableHelpButton = False
        Me.TxtGoodsNm4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm4.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm4.GrdHlp = Nothing
        Me.TxtGoodsNm4.GridAllowSorted = True
        Me.TxtGoodsNm4.HasParentCntrl = True
        Me.TxtGoodsNm4.HelpFieldName = ""
        Me.TxtGoodsNm4.HelpImage = Nothing
        Me.TxtGoodsNm4.HelpKeyField = ""
        Me.TxtGoodsNm4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm4.Location = New System.Drawing.Point(7, 75)
        Me.TxtGoodsNm4.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm4.MinValue = 0R
        Me.TxtGoodsNm4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Char_only
        Me.TxtGoodsNm4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.TxtGoodsNm4.Name = "TxtGoodsNm4"
        Me.TxtGoodsNm4.OpenHelpUp = False
        Me.TxtGoodsNm4.PinCode = False
        Me.TxtGoodsNm4.ReadOnly = True
        Me.TxtGoodsNm4.Size = New System.Drawing.Size(149, 21)
        Me.TxtGoodsNm4.TabIndex = 10
        Me.TxtGoodsNm4.TableName = ""
        Me.TxtGoodsNm4.TxtSearch = Nothing
        '
        'txtAmt4
        '
        Me.txtAmt4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt4.AllowHelp = False
        Me.txtAmt4.AllowsNegative = False
        Me.txtAmt4.AllowsSpaces = True
        Me.txtAmt4.AllowType = False
        Me.txtAmt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtAmt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt4.CharCase = False
        Me.txtAmt4.conStr = Nothing
        Me.txtAmt4.DecimalsPlaces = CType(2, Short)
        Me.txtAmt4.EnableHelpButton = False
        Me.txtAmt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt4.ForeColor = System.Drawing.Color.Black
        Me.txtAmt4.HasParentCntrl = True
        Me.txtAmt4.HelpFieldName = ""
        Me.txtAmt4.HelpImage = Nothing
        Me.txtAmt4.HelpKeyField = ""
        Me.txtAmt4.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt4.Location = New System.Drawing.Point(239, 75)
        Me.txtAmt4.MaxValue = 999999999999999.0R
        Me.txtAmt4.MinValue = 0R
        Me.txtAmt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtAmt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtAmt4.Name = "txtAmt4"
        Me.txtAmt4.OpenHelpUp = False
        Me.txtAmt4.PinCode = False
        Me.txtAmt4.Size = New System.Drawing.Size(47, 21)
        Me.txtAmt4.TabIndex = 12
        Me.txtAmt4.TableName = ""
        Me.txtAmt4.Text = "0"
        Me.txtAmt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt4
        '
        Me.txtTotAmt4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt4.AllowHelp = False
        Me.txtTotAmt4.AllowsNegative = False
        Me.txtTotAmt4.AllowsSpaces = True
        Me.txtTotAmt4.AllowType = False
        Me.txtTotAmt4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtTotAmt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotAmt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt4.CharCase = False
        Me.txtTotAmt4.conStr = Nothing
        Me.txtTotAmt4.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt4.EnableHelpButton = False
        Me.txtTotAmt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt4.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt4.HasParentCntrl = True
        Me.txtTotAmt4.HelpFieldName = ""
        Me.txtTotAmt4.HelpImage = Nothing
        Me.txtTotAmt4.HelpKeyField = ""
        Me.txtTotAmt4.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt4.Location = New System.Drawing.Point(730, 75)
        Me.txtTotAmt4.MaxValue = 999999999999999.0R
        Me.txtTotAmt4.MinValue = 0R
        Me.txtTotAmt4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtTotAmt4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtTotAmt4.Name = "txtTotAmt4"
        Me.txtTotAmt4.OpenHelpUp = False
        Me.txtTotAmt4.PinCode = False
        Me.txtTotAmt4.ReadOnly = True
        Me.txtTotAmt4.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt4.TabIndex = 240
        Me.txtTotAmt4.TableName = ""
        Me.txtTotAmt4.Text = "0"
        Me.txtTotAmt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxAmt3
        '
        Me.txtTaxAmt3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt3.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt3.AllowHelp = False
        Me.txtTaxAmt3.AllowsNegative = False
        Me.txtTaxAmt3.AllowsSpaces = True
        Me.txtTaxAmt3.AllowType = False
        Me.txtTaxAmt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtTaxAmt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTaxAmt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt3.CharCase = False
        Me.txtTaxAmt3.conStr = Nothing
        Me.txtTaxAmt3.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt3.EnableHelpButton = False
        Me.txtTaxAmt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt3.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt3.HasParentCntrl = True
        Me.txtTaxAmt3.HelpFieldName = ""
        Me.txtTaxAmt3.HelpImage = Nothing
        Me.txtTaxAmt3.HelpKeyField = ""
        Me.txtTaxAmt3.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt3.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt3.Location = New System.Drawing.Point(686, 52)
        Me.txtTaxAmt3.MaxValue = 999999999999999.0R
        Me.txtTaxAmt3.MinValue = 0R
        Me.txtTaxAmt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtTaxAmt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtTaxAmt3.Name = "txtTaxAmt3"
        Me.txtTaxAmt3.OpenHelpUp = False
        Me.txtTaxAmt3.PinCode = False
        Me.txtTaxAmt3.ReadOnly = True
        Me.txtTaxAmt3.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt3.TabIndex = 237
        Me.txtTaxAmt3.TableName = ""
        Me.txtTaxAmt3.Text = "0"
        Me.txtTaxAmt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm3
        '
        Me.TxtGoodsNm3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm3.AllowHelp = False
        Me.TxtGoodsNm3.AllowsNegative = False
        Me.TxtGoodsNm3.AllowsSpaces = True
        Me.TxtGoodsNm3.AllowType = False
        Me.TxtGoodsNm3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.TxtGoodsNm3.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm3.BlankRowAdd = True
        Me.TxtGoodsNm3.CharCase = True
        Me.TxtGoodsNm3.ChkAll = Nothing
        Me.TxtGoodsNm3.conStr = Nothing
        Me.TxtGoodsNm3.DbCondition = ""
        Me.TxtGoodsNm3.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm3.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm3.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm3.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm3.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm3.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess_
        Me.TxtGoodsNm3.DbTableName = "GGOODS"
        Me.TxtGoodsNm3.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm3.EnableHelpButton = False
        Me.TxtGoodsNm3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm3.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm3.GrdHlp = Nothing
        Me.TxtGoodsNm3.GridAllowSorted = True
        Me.TxtGoodsNm3.HasParentCntrl = True
        Me.TxtGoodsNm3.HelpFieldName = ""
        Me.TxtGoodsNm3.HelpImage = Nothing
        Me.TxtGoodsNm3.HelpKeyField = ""
        Me.TxtGoodsNm3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm3.Location = New System.Drawing.Point(7, 52)
        Me.TxtGoodsNm3.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm3.MinValue = 0R
        Me.TxtGoodsNm3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Char_only
        Me.TxtGoodsNm3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.TxtGoodsNm3.Name = "TxtGoodsNm3"
        Me.TxtGoodsNm3.OpenHelpUp = False
        Me.TxtGoodsNm3.PinCode = False
        Me.TxtGoodsNm3.ReadOnly = True
        Me.TxtGoodsNm3.Size = New System.Drawing.Size(149, 21)
        Me.TxtGoodsNm3.TabIndex = 7
        Me.TxtGoodsNm3.TableName = ""
        Me.TxtGoodsNm3.TxtSearch = Nothing
        '
        'txtAmt3
        '
        Me.txtAmt3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt3.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt3.AllowHelp = False
        Me.txtAmt3.AllowsNegative = False
        Me.txtAmt3.AllowsSpaces = True
        Me.txtAmt3.AllowType = False
        Me.txtAmt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtAmt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt3.CharCase = False
        Me.txtAmt3.conStr = Nothing
        Me.txtAmt3.DecimalsPlaces = CType(2, Short)
        Me.txtAmt3.EnableHelpButton = False
        Me.txtAmt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt3.ForeColor = System.Drawing.Color.Black
        Me.txtAmt3.HasParentCntrl = True
        Me.txtAmt3.HelpFieldName = ""
        Me.txtAmt3.HelpImage = Nothing
        Me.txtAmt3.HelpKeyField = ""
        Me.txtAmt3.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt3.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt3.Location = New System.Drawing.Point(239, 52)
        Me.txtAmt3.MaxValue = 999999999999999.0R
        Me.txtAmt3.MinValue = 0R
        Me.txtAmt3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Decimal_
        Me.txtAmt3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Veri_Fone
        Me.txtAmt3.Name = "txtAmt3"
        Me.txtAmt3.OpenHelpUp = False
        Me.txtAmt3.PinCode = False
        Me.txtAmt3.Size = New System.Drawing.Size(47, 21)
        Me.txtAmt3.TabIndex = 9
        Me.txtAmt3.TableName = ""
        Me.txtAmt3.Text = "0"
        Me.txtAmt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt3
        '
        Me.txtTotAmt3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt3.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt3.AllowHelp = False
        Me.txtTotAmt3.AllowsNegative = False
        Me.txtTotAmt3.AllowsSpaces = True
        Me.txtTotAmt3.AllowType = False
        Me.txtTotAmt3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_case
        Me.txtTotAmt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotAmt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt3.CharCase = False
        Me.txtTotAmt3.conStr = Nothing
        Me.txtTotAmt3.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt3.EnableHelpButton = False
        Me.txtTotAmt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt3.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt3.HasParentCntrl = True
        Me.txtTotAmt3.HelpFieldName = ""
        Me.txtTotAmt3.HelpImage = Nothing
        Me.txtTotAmt3.HelpKeyField = ""
        Me.txtTotAmt3.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
End Namespace
