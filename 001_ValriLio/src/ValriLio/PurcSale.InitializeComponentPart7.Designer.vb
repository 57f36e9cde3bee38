Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurcSale))
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtEXCISEA1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEA1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEA1.Location = New System.Drawing.Point(144, 28)
        Me.TxtEXCISEA1.MaxValue = 999999999999999.0R
        Me.TxtEXCISEA1.MinValue = 0R
        Me.TxtEXCISEA1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtEXCISEA1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtEXCISEA1.Name = "TxtEXCISEA1"
        Me.TxtEXCISEA1.OpenHelpUp = False
        Me.TxtEXCISEA1.PinCode = False
        Me.TxtEXCISEA1.Size = New System.Drawing.Size(94, 21)
        Me.TxtEXCISEA1.TabIndex = 22
        Me.TxtEXCISEA1.TableName = ""
        Me.TxtEXCISEA1.Text = "0"
        Me.TxtEXCISEA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEXCISEP1
        '
        Me.TxtEXCISEP1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEXCISEP1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEP1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEP1.AllowHelp = False
        Me.TxtEXCISEP1.AllowsNegative = False
        Me.TxtEXCISEP1.AllowsSpaces = True
        Me.TxtEXCISEP1.AllowType = False
        Me.TxtEXCISEP1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtEXCISEP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEXCISEP1.CharCase = False
        Me.TxtEXCISEP1.conStr = Nothing
        Me.TxtEXCISEP1.DecimalsPlaces = CType(2, Short)
        Me.TxtEXCISEP1.EnableHelpButton = False
        Me.TxtEXCISEP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEXCISEP1.ForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEP1.HasParentCntrl = True
        Me.TxtEXCISEP1.HelpFieldName = ""
        Me.TxtEXCISEP1.HelpImage = Nothing
        Me.TxtEXCISEP1.HelpKeyField = ""
        Me.TxtEXCISEP1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEXCISEP1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEXCISEP1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEXCISEP1.Location = New System.Drawing.Point(77, 28)
        Me.TxtEXCISEP1.MaxValue = 999999999999999.0R
        Me.TxtEXCISEP1.MinValue = 0R
        Me.TxtEXCISEP1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtEXCISEP1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtEXCISEP1.Name = "TxtEXCISEP1"
        Me.TxtEXCISEP1.OpenHelpUp = False
        Me.TxtEXCISEP1.PinCode = False
        Me.TxtEXCISEP1.Size = New System.Drawing.Size(43, 21)
        Me.TxtEXCISEP1.TabIndex = 21
        Me.TxtEXCISEP1.TableName = ""
        Me.TxtEXCISEP1.Text = "0"
        Me.TxtEXCISEP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlServTax1
        '
        Me.PnlServTax1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlServTax1.Controls.Add(Me.Label10)
        Me.PnlServTax1.Controls.Add(Me.lblKKC1)
        Me.PnlServTax1.Controls.Add(Me.txtKC1)
        Me.PnlServTax1.Controls.Add(Me.txtKCRt1)
        Me.PnlServTax1.Controls.Add(Me.Label56)
        Me.PnlServTax1.Controls.Add(Me.Label57)
        Me.PnlServTax1.Controls.Add(Me.Label58)
        Me.PnlServTax1.Controls.Add(Me.TxtSTA1)
        Me.PnlServTax1.Controls.Add(Me.Label50)
        Me.PnlServTax1.Controls.Add(Me.TxtSTP1)
        Me.PnlServTax1.Controls.Add(Me.Label51)
        Me.PnlServTax1.Controls.Add(Me.Label59)
        Me.PnlServTax1.Controls.Add(Me.TxtSBC1)
        Me.PnlServTax1.Controls.Add(Me.TxtSEA1)
        Me.PnlServTax1.Controls.Add(Me.TxtSBCRt1)
        Me.PnlServTax1.Controls.Add(Me.TxtSEP1)
        Me.PnlServTax1.Controls.Add(Me.Label60)
        Me.PnlServTax1.Controls.Add(Me.Label61)
        Me.PnlServTax1.Controls.Add(Me.TxtSHEA1)
        Me.PnlServTax1.Controls.Add(Me.TxtSHEP1)
        Me.PnlServTax1.Location = New System.Drawing.Point(12, 4)
        Me.PnlServTax1.Name = "PnlServTax1"
        Me.PnlServTax1.Size = New System.Drawing.Size(263, 97)
        Me.PnlServTax1.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(144, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 15)
        Me.Label10.TabIndex = 296
        Me.Label10.Text = "%"
        '
        'lblKKC1
        '
        Me.lblKKC1.AutoSize = True
        Me.lblKKC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKKC1.Location = New System.Drawing.Point(4, 78)
        Me.lblKKC1.Name = "lblKKC1"
        Me.lblKKC1.Size = New System.Drawing.Size(46, 15)
        Me.lblKKC1.TabIndex = 295
        Me.lblKKC1.Text = "KKC @"
        '
        'txtKC1
        '
        Me.txtKC1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKC1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKC1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKC1.AllowHelp = False
        Me.txtKC1.AllowsNegative = False
        Me.txtKC1.AllowsSpaces = True
        Me.txtKC1.AllowType = False
        Me.txtKC1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.txtKC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKC1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKC1.CharCase = False
        Me.txtKC1.conStr = Nothing
        Me.txtKC1.DecimalsPlaces = CType(2, Short)
        Me.txtKC1.EnableHelpButton = False
        Me.txtKC1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKC1.ForeColor = System.Drawing.Color.Black
        Me.txtKC1.HasParentCntrl = True
        Me.txtKC1.HelpFieldName = ""
        Me.txtKC1.HelpImage = Nothing
        Me.txtKC1.HelpKeyField = ""
        Me.txtKC1.InActiveBackColor = System.Drawing.Color.White
        Me.txtKC1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKC1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKC1.Location = New System.Drawing.Point(164, 78)
        Me.txtKC1.MaxValue = 999999999999999.0R
        Me.txtKC1.MinValue = 0R
        Me.txtKC1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.txtKC1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.txtKC1.Name = "txtKC1"
        Me.txtKC1.OpenHelpUp = False
        Me.txtKC1.PinCode = False
        Me.txtKC1.Size = New System.Drawing.Size(94, 14)
        Me.txtKC1.TabIndex = 294
        Me.txtKC1.TableName = ""
        Me.txtKC1.Text = "0"
        Me.txtKC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKCRt1
        '
        Me.txtKCRt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKCRt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCRt1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKCRt1.AllowHelp = False
        Me.txtKCRt1.AllowsNegative = False
        Me.txtKCRt1.AllowsSpaces = True
        Me.txtKCRt1.AllowType = False
        Me.txtKCRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.txtKCRt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKCRt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKCRt1.CharCase = False
        Me.txtKCRt1.conStr = Nothing
        Me.txtKCRt1.DecimalsPlaces = CType(2, Short)
        Me.txtKCRt1.EnableHelpButton = False
        Me.txtKCRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKCRt1.ForeColor = System.Drawing.Color.Black
        Me.txtKCRt1.HasParentCntrl = True
        Me.txtKCRt1.HelpFieldName = ""
        Me.txtKCRt1.HelpImage = Nothing
        Me.txtKCRt1.HelpKeyField = ""
        Me.txtKCRt1.InActiveBackColor = System.Drawing.Color.White
        Me.txtKCRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKCRt1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKCRt1.Location = New System.Drawing.Point(97, 78)
        Me.txtKCRt1.MaxValue = 999999999999999.0R
        Me.txtKCRt1.MinValue = 0R
        Me.txtKCRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.txtKCRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.txtKCRt1.Name = "txtKCRt1"
        Me.txtKCRt1.OpenHelpUp = False
        Me.txtKCRt1.PinCode = False
        Me.txtKCRt1.Size = New System.Drawing.Size(43, 14)
        Me.txtKCRt1.TabIndex = 293
        Me.txtKCRt1.TableName = ""
        Me.txtKCRt1.Text = "0"
        Me.txtKCRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(144, 22)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(18, 15)
        Me.Label56.TabIndex = 292
        Me.Label56.Text = "%"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(144, 4)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 15)
        Me.Label57.TabIndex = 291
        Me.Label57.Text = "%"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(4, 22)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(60, 15)
        Me.Label58.TabIndex = 289
        Me.Label58.Text = "E.Cess @"
        '
        'TxtSTA1
        '
        Me.TxtSTA1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTA1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTA1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTA1.AllowHelp = False
        Me.TxtSTA1.AllowsNegative = False
        Me.TxtSTA1.AllowsSpaces = True
        Me.TxtSTA1.AllowType = False
        Me.TxtSTA1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSTA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSTA1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSTA1.CharCase = False
        Me.TxtSTA1.conStr = Nothing
        Me.TxtSTA1.DecimalsPlaces = CType(2, Short)
        Me.TxtSTA1.EnableHelpButton = False
        Me.TxtSTA1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTA1.ForeColor = System.Drawing.Color.Black
        Me.TxtSTA1.HasParentCntrl = True
        Me.TxtSTA1.HelpFieldName = ""
        Me.TxtSTA1.HelpImage = Nothing
        Me.TxtSTA1.HelpKeyField = ""
        Me.TxtSTA1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTA1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTA1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTA1.Location = New System.Drawing.Point(164, 4)
        Me.TxtSTA1.MaxValue = 999999999999999.0R
        Me.TxtSTA1.MinValue = 0R
        Me.TxtSTA1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSTA1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSTA1.Name = "TxtSTA1"
        Me.TxtSTA1.OpenHelpUp = False
        Me.TxtSTA1.PinCode = False
        Me.TxtSTA1.Size = New System.Drawing.Size(94, 14)
        Me.TxtSTA1.TabIndex = 24
        Me.TxtSTA1.TableName = ""
        Me.TxtSTA1.Text = "0"
        Me.TxtSTA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(144, 59)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(18, 15)
        Me.Label50.TabIndex = 292
        Me.Label50.Text = "%"
        '
        'TxtSTP1
        '
        Me.TxtSTP1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSTP1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTP1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTP1.AllowHelp = False
        Me.TxtSTP1.AllowsNegative = False
        Me.TxtSTP1.AllowsSpaces = True
        Me.TxtSTP1.AllowType = False
        Me.TxtSTP1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSTP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSTP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSTP1.CharCase = False
        Me.TxtSTP1.conStr = Nothing
        Me.TxtSTP1.DecimalsPlaces = CType(2, Short)
        Me.TxtSTP1.EnableHelpButton = False
        Me.TxtSTP1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTP1.ForeColor = System.Drawing.Color.Black
        Me.TxtSTP1.HasParentCntrl = True
        Me.TxtSTP1.HelpFieldName = ""
        Me.TxtSTP1.HelpImage = Nothing
        Me.TxtSTP1.HelpKeyField = ""
        Me.TxtSTP1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSTP1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSTP1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSTP1.Location = New System.Drawing.Point(97, 4)
        Me.TxtSTP1.MaxValue = 999999999999999.0R
        Me.TxtSTP1.MinValue = 0R
        Me.TxtSTP1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSTP1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSTP1.Name = "TxtSTP1"
        Me.TxtSTP1.OpenHelpUp = False
        Me.TxtSTP1.PinCode = False
        Me.TxtSTP1.Size = New System.Drawing.Size(43, 14)
        Me.TxtSTP1.TabIndex = 23
        Me.TxtSTP1.TableName = ""
        Me.TxtSTP1.Text = "0"
        Me.TxtSTP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(4, 59)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(46, 15)
        Me.Label51.TabIndex = 291
        Me.Label51.Text = "SBC @"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(4, 4)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(69, 15)
        Me.Label59.TabIndex = 290
        Me.Label59.Text = "Serv.Tax @"
        '
        'TxtSBC1
        '
        Me.TxtSBC1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSBC1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBC1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBC1.AllowHelp = False
        Me.TxtSBC1.AllowsNegative = False
        Me.TxtSBC1.AllowsSpaces = True
        Me.TxtSBC1.AllowType = False
        Me.TxtSBC1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSBC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSBC1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSBC1.CharCase = False
        Me.TxtSBC1.conStr = Nothing
        Me.TxtSBC1.DecimalsPlaces = CType(2, Short)
        Me.TxtSBC1.EnableHelpButton = False
        Me.TxtSBC1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSBC1.ForeColor = System.Drawing.Color.Black
        Me.TxtSBC1.HasParentCntrl = True
        Me.TxtSBC1.HelpFieldName = ""
        Me.TxtSBC1.HelpImage = Nothing
        Me.TxtSBC1.HelpKeyField = ""
        Me.TxtSBC1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSBC1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBC1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBC1.Location = New System.Drawing.Point(164, 59)
        Me.TxtSBC1.MaxValue = 999999999999999.0R
        Me.TxtSBC1.MinValue = 0R
        Me.TxtSBC1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSBC1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSBC1.Name = "TxtSBC1"
        Me.TxtSBC1.OpenHelpUp = False
        Me.TxtSBC1.PinCode = False
        Me.TxtSBC1.Size = New System.Drawing.Size(94, 14)
        Me.TxtSBC1.TabIndex = 30
        Me.TxtSBC1.TableName = ""
        Me.TxtSBC1.Text = "0"
        Me.TxtSBC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSEA1
        '
        Me.TxtSEA1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSEA1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSEA1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSEA1.AllowHelp = False
        Me.TxtSEA1.AllowsNegative = False
        Me.TxtSEA1.AllowsSpaces = True
        Me.TxtSEA1.AllowType = False
        Me.TxtSEA1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSEA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSEA1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSEA1.CharCase = False
        Me.TxtSEA1.conStr = Nothing
        Me.TxtSEA1.DecimalsPlaces = CType(2, Short)
        Me.TxtSEA1.EnableHelpButton = False
        Me.TxtSEA1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSEA1.ForeColor = System.Drawing.Color.Black
        Me.TxtSEA1.HasParentCntrl = True
        Me.TxtSEA1.HelpFieldName = ""
        Me.TxtSEA1.HelpImage = Nothing
        Me.TxtSEA1.HelpKeyField = ""
        Me.TxtSEA1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSEA1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSEA1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSEA1.Location = New System.Drawing.Point(164, 22)
        Me.TxtSEA1.MaxValue = 999999999999999.0R
        Me.TxtSEA1.MinValue = 0R
        Me.TxtSEA1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSEA1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSEA1.Name = "TxtSEA1"
        Me.TxtSEA1.OpenHelpUp = False
        Me.TxtSEA1.PinCode = False
        Me.TxtSEA1.Size = New System.Drawing.Size(94, 14)
        Me.TxtSEA1.TabIndex = 26
        Me.TxtSEA1.TableName = ""
        Me.TxtSEA1.Text = "0"
        Me.TxtSEA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSBCRt1
        '
        Me.TxtSBCRt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSBCRt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBCRt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBCRt1.AllowHelp = False
        Me.TxtSBCRt1.AllowsNegative = False
        Me.TxtSBCRt1.AllowsSpaces = True
        Me.TxtSBCRt1.AllowType = False
        Me.TxtSBCRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSBCRt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSBCRt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSBCRt1.CharCase = False
        Me.TxtSBCRt1.conStr = Nothing
        Me.TxtSBCRt1.DecimalsPlaces = CType(2, Short)
        Me.TxtSBCRt1.EnableHelpButton = False
        Me.TxtSBCRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSBCRt1.ForeColor = System.Drawing.Color.Black
        Me.TxtSBCRt1.HasParentCntrl = True
        Me.TxtSBCRt1.HelpFieldName = ""
        Me.TxtSBCRt1.HelpImage = Nothing
        Me.TxtSBCRt1.HelpKeyField = ""
        Me.TxtSBCRt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSBCRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSBCRt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSBCRt1.Location = New System.Drawing.Point(97, 59)
        Me.TxtSBCRt1.MaxValue = 999999999999999.0R
        Me.TxtSBCRt1.MinValue = 0R
        Me.TxtSBCRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSBCRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSBCRt1.Name = "TxtSBCRt1"
        Me.TxtSBCRt1.OpenHelpUp = False
        Me.TxtSBCRt1.PinCode = False
        Me.TxtSBCRt1.Size = New System.Drawing.Size(43, 14)
        Me.TxtSBCRt1.TabIndex = 29
        Me.TxtSBCRt1.TableName = ""
        Me.TxtSBCRt1.Text = "0"
        Me.TxtSBCRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSEP1
        '
        Me.TxtSEP1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSEP1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSEP1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSEP1.AllowHelp = False
        Me.TxtSEP1.AllowsNegative = False
        Me.TxtSEP1.AllowsSpaces = True
        Me.TxtSEP1.AllowType = False
        Me.TxtSEP1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSEP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSEP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSEP1.CharCase = False
        Me.TxtSEP1.conStr = Nothing
        Me.TxtSEP1.DecimalsPlaces = CType(2, Short)
        Me.TxtSEP1.EnableHelpButton = False
        Me.TxtSEP1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSEP1.ForeColor = System.Drawing.Color.Black
        Me.TxtSEP1.HasParentCntrl = True
        Me.TxtSEP1.HelpFieldName = ""
        Me.TxtSEP1.HelpImage = Nothing
        Me.TxtSEP1.HelpKeyField = ""
        Me.TxtSEP1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSEP1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSEP1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSEP1.Location = New System.Drawing.Point(97, 22)
        Me.TxtSEP1.MaxValue = 999999999999999.0R
        Me.TxtSEP1.MinValue = 0R
        Me.TxtSEP1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSEP1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSEP1.Name = "TxtSEP1"
        Me.TxtSEP1.OpenHelpUp = False
        Me.TxtSEP1.PinCode = False
        Me.TxtSEP1.Size = New System.Drawing.Size(43, 14)
        Me.TxtSEP1.TabIndex = 25
        Me.TxtSEP1.TableName = ""
        Me.TxtSEP1.Text = "0"
        Me.TxtSEP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(144, 41)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(18, 15)
        Me.Label60.TabIndex = 256
        Me.Label60.Text = "%"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(4, 41)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(47, 15)
        Me.Label61.TabIndex = 255
        Me.Label61.Text = "SHE @"
        '
        'TxtSHEA1
        '
        Me.TxtSHEA1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSHEA1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEA1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEA1.AllowHelp = False
        Me.TxtSHEA1.AllowsNegative = False
        Me.TxtSHEA1.AllowsSpaces = True
        Me.TxtSHEA1.AllowType = False
        Me.TxtSHEA1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSHEA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSHEA1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSHEA1.CharCase = False
        Me.TxtSHEA1.conStr = Nothing
        Me.TxtSHEA1.DecimalsPlaces = CType(2, Short)
        Me.TxtSHEA1.EnableHelpButton = False
        Me.TxtSHEA1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSHEA1.ForeColor = System.Drawing.Color.Black
        Me.TxtSHEA1.HasParentCntrl = True
        Me.TxtSHEA1.HelpFieldName = ""
        Me.TxtSHEA1.HelpImage = Nothing
        Me.TxtSHEA1.HelpKeyField = ""
        Me.TxtSHEA1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSHEA1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEA1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEA1.Location = New System.Drawing.Point(164, 41)
        Me.TxtSHEA1.MaxValue = 999999999999999.0R
        Me.TxtSHEA1.MinValue = 0R
        Me.TxtSHEA1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSHEA1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSHEA1.Name = "TxtSHEA1"
        Me.TxtSHEA1.OpenHelpUp = False
        Me.TxtSHEA1.PinCode = False
        Me.TxtSHEA1.Size = New System.Drawing.Size(94, 14)
        Me.TxtSHEA1.TabIndex = 28
        Me.TxtSHEA1.TableName = ""
        Me.TxtSHEA1.Text = "0"
        Me.TxtSHEA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSHEP1
        '
        Me.TxtSHEP1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSHEP1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEP1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEP1.AllowHelp = False
        Me.TxtSHEP1.AllowsNegative = False
        Me.TxtSHEP1.AllowsSpaces = True
        Me.TxtSHEP1.AllowType = False
        Me.TxtSHEP1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Keys_As_Entered
        Me.TxtSHEP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSHEP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSHEP1.CharCase = False
        Me.TxtSHEP1.conStr = Nothing
        Me.TxtSHEP1.DecimalsPlaces = CType(2, Short)
        Me.TxtSHEP1.EnableHelpButton = False
        Me.TxtSHEP1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSHEP1.ForeColor = System.Drawing.Color.Black
        Me.TxtSHEP1.HasParentCntrl = True
        Me.TxtSHEP1.HelpFieldName = ""
        Me.TxtSHEP1.HelpImage = Nothing
        Me.TxtSHEP1.HelpKeyField = ""
        Me.TxtSHEP1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSHEP1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSHEP1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSHEP1.Location = New System.Drawing.Point(97, 41)
        Me.TxtSHEP1.MaxValue = 999999999999999.0R
        Me.TxtSHEP1.MinValue = 0R
        Me.TxtSHEP1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Positve
        Me.TxtSHEP1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumeralData
        Me.TxtSHEP1.Name = "TxtSHEP1"
        Me.TxtSHEP1.OpenHelpUp = False
        Me.TxtSHEP1.PinCode = False
        Me.TxtSHEP1.Size = New System.Drawing.Size(43, 14)
        Me.TxtSHEP1.TabIndex = 27
        Me.TxtSHEP1.TableName = ""
        Me.TxtSHEP1.Text = "0"
        Me.TxtSHEP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.Controls.Add(Me.btnChallan)
        Me.Pnlgrid.Controls.Add(Me.btnEMainInvoice)
        Me.Pnlgrid.Controls.Add(Me.btnViewPDF)
        Me.Pnlgrid.Controls.Add(Me.btnView)
        Me.Pnlgrid.Controls.Add(Me.btnRefreshEVSrNo)
        Me.Pnlgrid.Controls.Add(Me.BtnPrintInv)
        Me.Pnlgrid.Controls.Add(Me.BtnPayment)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.Label1)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.BtnExit)
        Me.Pnlgrid.Controls.Add(Me.btnCopy)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Access
        Me.Pnlgrid.DbTableName = "PURCH"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 101
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(715, 415)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(41, 66)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "&Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Table"
        Me.BtnPrnt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(668, 415)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(46, 66)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgStatusStr, Me.DgBOPT, Me.DgINVCTYPESTR, Me.DDgDATE, Me.DgDATE, Me.DgDay, Me.DgBILL, Me.DgPARTYNM, Me.DgAMOUNT, Me.DgPARTYCT, Me.DgPARTYAREA, Me.DgTermsDays, Me.DgNDueDays, Me.DgDUE, Me.DgCLRAMT, Me.DgINTEREST, Me.DgDISCOUNT, Me.DgDueAmt, Me.DgAgentNm, Me.DgTRADENM, Me.DgREMARK, Me.DgREMARK1, Me.DgCH_BILL, Me.DgDELTHRU, Me.DgDELREF, Me.DgDELDT, Me.DgORDDT, Me.DgORDNO, Me.DgDELDATE, Me.DgRNDOFF, Me.DgTotAmount, Me.DgTAX, Me.DgTAXES, Me.DgDISCV, Me.DgDISCA, Me.DgAMTAFTDISC, Me.DgLSTP, Me.DgLSTA, Me.DgEXCISEP, Me.DgEXCISEA, Me.DgAMTWITHTAX, Me.DgOINVCTYPE, Me.DgS3, Me.DgS4, Me.DgS7, Me.DgS8, Me.DgS9, Me.DgS10, Me.DgS5, Me.DgS6, Me.DgS1, Me.DgS2, Me.DgA, Me.DgB, Me.DgC, Me.DgD, Me.DgE, Me.DgA1, Me.DgB1, Me.DgC1, Me.DgD1, Me.DgEXPP, Me.DgE1, Me.DgDUMMAMT, Me.DgCHDATE, Me.DgCHNO, Me.DgDISCP, Me.DgEXCISEV, Me.DgLSTV, Me.DgSTATUS, Me.DgBTYPE, Me.DgGBTYPE, Me.DgMILLREF, Me.DgSFORM, Me.DgDFORM, Me.DgNFORM, Me.DgAFORM, Me.DgCOMMAMT, Me.DgUNDER, Me.DgRMARK1, Me.DgRMARK2, Me.DgBTYPESTR, Me.DgUNDERSTR, Me.DgTAXESTR, Me.DgTRADACC, Me.DgPARTY, Me.DgAGENT, Me.DgLINK, Me.DgSLINK, Me.DgINVCTYPE, Me.DgSRNO, Me.DgRndType, Me.DgBillVerify, Me.DgESrNo, Me.DgVSrNo})
        Me.DGrdLst.Location = New System.Drawing.Point(1, 4)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(798, 409)
        Me.DGrdLst.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "Mark"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 56
        '
        'DgStatusStr
        '
        Me.DgStatusStr.DataPropertyName = "STATUSSTR"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgStatusStr.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgStatusStr.HeaderText = "C"
        Me.DgStatusStr.Name = "DgStatusStr"
        Me.DgStatusStr.ReadOnly = True
        Me.DgStatusStr.Width = 39
        '
        'DgBOPT
        '
        Me.DgBOPT.DataPropertyName = "BOPT"
        Me.DgBOPT.HeaderText = "P"
        Me.DgBOPT.Name = "DgBOPT"
        Me.DgBOPT.ReadOnly = True
        Me.DgBOPT.Width = 39
        '
        'DgINVCTYPESTR
        '
        Me.DgINVCTYPESTR.DataPropertyName = "INVCTYPESTR"
        Me.DgINVCTYPESTR.HeaderText = "Invoice Type"
        Me.DgINVCTYPESTR.Name = "DgINVCTYPESTR"
        Me.DgINVCTYPESTR.ReadOnly = True
        Me.DgINVCTYPESTR.Width = 94
        '
        'DDgDATE
        '
        Me.DDgDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.Format = "dd/MM/yyyy"
        Me.DDgDATE.DefaultCellStyle = DataGridViewCellStyle28
        Me.DDgDATE.HeaderText = "Date"
        Me.DDgDATE.Name = "DDgDATE"
        Me.DDgDATE.ReadOnly = True
        Me.DDgDATE.Width = 55
        '
        'DgDATE
        '
        Me.DgDATE.DataPropertyName = "DATE"
        Me.DgDATE.HeaderText = "Date"
        Me.DgDATE.Name = "DgDATE"
        Me.DgDATE.ReadOnly = True
        Me.DgDATE.Visible = False
        Me.DgDATE.Width = 55
        '
        'DgDay
        '
        Me.DgDay.HeaderText = "Day"
        Me.DgDay.Name = "DgDay"
        Me.DgDay.ReadOnly = True
        Me.DgDay.Width = 51
        '
        'DgBILL
        '
        Me.DgBILL.DataPropertyName = "BILL"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgBILL.DefaultCellStyle = DataGridViewCellStyle29
        Me.DgBILL.HeaderText = "Invoice No."
        Me.DgBILL.Name = "DgBILL"
        Me.DgBILL.ReadOnly = True
        Me.DgBILL.Width = 87
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Supplier"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 70
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgAMOUNT.HeaderText = "Bill Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        Me.DgAMOUNT.Width = 84
        '
        'DgPARTYCT
        '
        Me.DgPARTYCT.DataPropertyName = "PARTYCT"
        Me.DgPARTYCT.HeaderText = "City"
        Me.DgPARTYCT.Name = "DgPARTYCT"
        Me.DgPARTYCT.ReadOnly = True
        Me.DgPARTYCT.Width = 49
        '
        'DgPARTYAREA
        '
        Me.DgPARTYAREA.DataPropertyName = "PARTYAREA"
        Me.DgPARTYAREA.HeaderText = "Area"
        Me.DgPARTYAREA.Name = "DgPARTYAREA"
        Me.DgPARTYAREA.ReadOnly = True
        Me.DgPARTYAREA.Width = 54
        '
        'DgTermsDays
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTermsDays.DefaultCellStyle = DataGridViewCellStyle31
        Me.DgTermsDays.HeaderText = "Payment Term Days"
        Me.DgTermsDays.Name = "DgTermsDays"
        Me.DgTermsDays.ReadOnly = True
        Me.DgTermsDays.Width = 127
        '
        'DgNDueDays
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNDueDays.DefaultCellStyle = DataGridViewCellStyle32
        Me.DgNDueDays.HeaderText = "Due Days"
        Me.DgNDueDays.Name = "DgNDueDays"
        Me.DgNDueDays.ReadOnly = True
        Me.DgNDueDays.Width = 79
        '
        'DgDUE
        '
        Me.DgDUE.DataPropertyName = "DUE"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDUE.DefaultCellStyle = DataGridViewCellStyle33
        Me.DgDUE.HeaderText = "Due Date"
        Me.DgDUE.Name = "DgDUE"
        Me.DgDUE.ReadOnly = True
        Me.DgDUE.Width = 78
        '
        'DgCLRAMT
        '
        Me.DgCLRAMT.DataPropertyName = "CLRAMT"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCLRAMT.DefaultCellStyle = DataGridViewCellStyle34
        Me.DgCLRAMT.HeaderText = "Cleared Amount"
        Me.DgCLRAMT.Name = "DgCLRAMT"
        Me.DgCLRAMT.ReadOnly = True
        Me.DgCLRAMT.Width = 107
        '
        'DgINTEREST
        '
        Me.DgINTEREST.DataPropertyName = "INTEREST"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgINTEREST.DefaultCellStyle = DataGridViewCellStyle35
        Me.DgINTEREST.HeaderText = "Total Interest"
        Me.DgINTEREST.Name = "DgINTEREST"
        Me.DgINTEREST.ReadOnly = True
        Me.DgINTEREST.Width = 94
        '
        'DgDISCOUNT
        '
        Me.DgDISCOUNT.DataPropertyName = "DISCOUNT"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDISCOUNT.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgDISCOUNT.HeaderText = "Final Discount"
        Me.DgDISCOUNT.Name = "DgDISCOUNT"
        Me.DgDISCOUNT.ReadOnly = True
        Me.DgDISCOUNT.Width = 99
        '
        'DgDueAmt
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDueAmt.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgDueAmt.HeaderText = "Due Amount"
        Me.DgDueAmt.Name = "DgDueAmt"
        Me.DgDueAmt.ReadOnly = True
        Me.DgDueAmt.Width = 91
        '
        'DgAgentNm
        '
        Me.DgAgentNm.DataPropertyName = "AGENTNM"
        Me.DgAgentNm.HeaderText = "Agent"
        Me.DgAgentNm.Name = "DgAgentNm"
        Me.DgAgentNm.ReadOnly = True
        Me.DgAgentNm.Width = 60
        '
        'DgTRADENM
        '
        Me.DgTRADENM.DataPropertyName = "TRADENM"
        Me.DgTRADENM.HeaderText = "Purchase A/c"
        Me.DgTRADENM.Name = "DgTRADENM"
        Me.DgTRADENM.ReadOnly = True
        Me.DgTRADENM.Width = 98
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        Me.DgREMARK.Width = 69
        '
        'DgREMARK1
        '
        Me.DgREMARK1.DataPropertyName = "REMARK1"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK1.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgREMARK1.HeaderText = "Remark1"
        Me.DgREMARK1.Name = "DgREMARK1"
        Me.DgREMARK1.ReadOnly = True
        Me.DgREMARK1.Width = 75
        '
        'DgCH_BILL
        '
        Me.DgCH_BILL.DataPropertyName = "CH_BILL"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCH_BILL.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgCH_BILL.HeaderText = "Goods Entry?"
        Me.DgCH_BILL.Name = "DgCH_BILL"
        Me.DgCH_BILL.ReadOnly = True
        Me.DgCH_BILL.Width = 96
        '
        'DgDELTHRU
        '
        Me.DgDELTHRU.DataPropertyName = "DELTHRU"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDELTHRU.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgDELTHRU.HeaderText = "Delivery Thru"
        Me.DgDELTHRU.Name = "DgDELTHRU"
        Me.DgDELTHRU.ReadOnly = True
        Me.DgDELTHRU.Width = 95
        '
        'DgDELREF
        '
        Me.DgDELREF.DataPropertyName = "DELREF"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDELREF.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgDELREF.HeaderText = "Delivery Ref.#"
        Me.DgDELREF.Name = "DgDELREF"
        Me.DgDELREF.ReadOnly = True
        '
        'DgDELDT
        '
        Me.DgDELDT.DataPropertyName = "DELDT"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDELDT.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgDELDT.HeaderText = "Delivery Date"
        Me.DgDELDT.Name = "DgDELDT"
        Me.DgDELDT.ReadOnly = True
        Me.DgDELDT.Visible = False
        Me.DgDELDT.Width = 96
        '
        'DgORDDT
        '
        Me.DgORDDT.DataPropertyName = "ORDDT"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgORDDT.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgORDDT.HeaderText = "Order Date"
        Me.DgORDDT.Name = "DgORDDT"
        Me.DgORDDT.ReadOnly = True
        Me.DgORDDT.Width = 84
        '
        'DgORDNO
        '
        Me.DgORDNO.DataPropertyName = "ORDNO"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgORDNO.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgORDNO.HeaderText = "Order No."
        Me.DgORDNO.Name = "DgORDNO"
        Me.DgORDNO.ReadOnly = True
        Me.DgORDNO.Width = 78
        '
        'DgDELDATE
        '
        Me.DgDELDATE.DataPropertyName = "DELDATE"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDELDATE.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgDELDATE.HeaderText = "Clearance Date"
        Me.DgDELDATE.Name = "DgDELDATE"
        Me.DgDELDATE.ReadOnly = True
        Me.DgDELDATE.Width = 106
        '
        'DgRNDOFF
        '
        Me.DgRNDOFF.DataPropertyName = "RNDOFF"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRNDOFF.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgRNDOFF.HeaderText = "Rounded off"
        Me.DgRNDOFF.Name = "DgRNDOFF"
        Me.DgRNDOFF.ReadOnly = True
        Me.DgRNDOFF.Width = 91
        '
        'DgTotAmount
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTotAmount.DefaultCellStyle = DataGridViewCellStyle48
        Me.DgTotAmount.HeaderText = "Total Amount"
        Me.DgTotAmount.Name = "DgTotAmount"
        Me.DgTotAmount.ReadOnly = True
        Me.DgTotAmount.Width = 95
        '
        'DgTAX
        '
        Me.DgTAX.DataPropertyName = "TAX"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTAX.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgTAX.HeaderText = "TAX"
        Me.DgTAX.Name = "DgTAX"
        Me.DgTAX.ReadOnly = True
        Me.DgTAX.Visible = False
        Me.DgTAX.Width = 53
        '
        'DgTAXES
        '
        Me.DgTAXES.DataPropertyName = "TAXES"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTAXES.DefaultCellStyle = DataGridViewCellStyle50
        Me.DgTAXES.HeaderText = "TAXES"
        Me.DgTAXES.Name = "DgTAXES"
        Me.DgTAXES.ReadOnly = True
        Me.DgTAXES.Visible = False
        Me.DgTAXES.Width = 67
        '
        'DgDISCV
        '
        Me.DgDISCV.DataPropertyName = "DISCV"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDISCV.DefaultCellStyle = DataGridViewCellStyle51
        Me.DgDISCV.HeaderText = "Goods Amount"
        Me.DgDISCV.Name = "DgDISCV"
        Me.DgDISCV.ReadOnly = True
        Me.DgDISCV.Width = 102
        '
        'DgDISCA
        '
        Me.DgDISCA.DataPropertyName = "DISCA"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDISCA.DefaultCellStyle = DataGridViewCellStyle52
        Me.DgDISCA.HeaderText = "Disc Amount"
        Me.DgDISCA.Name = "DgDISCA"
        Me.DgDISCA.ReadOnly = True
        Me.DgDISCA.Width = 92
        '
        'DgAMTAFTDISC
        '
        Me.DgAMTAFTDISC.DataPropertyName = "AMTAFTDISC"
        Me.DgAMTAFTDISC.HeaderText = "After Discount"
        Me.DgAMTAFTDISC.Name = "DgAMTAFTDISC"
        Me.DgAMTAFTDISC.ReadOnly = True
        Me.DgAMTAFTDISC.Width = 99
        '
        'DgLSTP
        '
        Me.DgLSTP.DataPropertyName = "LSTP"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLSTP.DefaultCellStyle = DataGridViewCellStyle53
        Me.DgLSTP.HeaderText = "VAT/CST %"
        Me.DgLSTP.Name = "DgLSTP"
        Me.DgLSTP.ReadOnly = True
        Me.DgLSTP.Width = 90
        '
        'DgLSTA
        '
        Me.DgLSTA.DataPropertyName = "LSTA"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLSTA.DefaultCellStyle = DataGridViewCellStyle54
        Me.DgLSTA.HeaderText = "VAT/CST Value"
        Me.DgLSTA.Name = "DgLSTA"
        Me.DgLSTA.ReadOnly = True
        Me.DgLSTA.Width = 109
        '
        'DgEXCISEP
        '
        Me.DgEXCISEP.DataPropertyName = "EXCISEP"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgEXCISEP.DefaultCellStyle = DataGridViewCellStyle55
        Me.DgEXCISEP.HeaderText = "Add.VAT/CST %"
        Me.DgEXCISEP.Name = "DgEXCISEP"
        Me.DgEXCISEP.ReadOnly = True
        Me.DgEXCISEP.Width = 112
        '
        'DgEXCISEA
        '
        Me.DgEXCISEA.DataPropertyName = "EXCISEA"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgEXCISEA.DefaultCellStyle = DataGridViewCellStyle56
        Me.DgEXCISEA.HeaderText = "Add.VAT/CST Value"
        Me.DgEXCISEA.Name = "DgEXCISEA"
        Me.DgEXCISEA.ReadOnly = True
        Me.DgEXCISEA.Width = 131
        '
        'DgAMTWITHTAX
        '
        Me.DgAMTWITHTAX.DataPropertyName = "AMTWITHTAX"
        Me.DgAMTWITHTAX.HeaderText = "Amt.With Tax"
        Me.DgAMTWITHTAX.Name = "DgAMTWITHTAX"
        Me.DgAMTWITHTAX.ReadOnly = True
        Me.DgAMTWITHTAX.Width = 96
        '
        'DgOINVCTYPE
        '
        Me.DgOINVCTYPE.DataPropertyName = "OINVCTYPE"
        Me.DgOINVCTYPE.HeaderText = "Other Invoice Type"
        Me.DgOINVCTYPE.Name = "DgOINVCTYPE"
        Me.DgOINVCTYPE.ReadOnly = True
        Me.DgOINVCTYPE.Width = 123
        '
        'DgS3
        '
        Me.DgS3.DataPropertyName = "S3"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS3.DefaultCellStyle = DataGridViewCellStyle57
        Me.DgS3.HeaderText = "ST %"
        Me.DgS3.Name = "DgS3"
        Me.DgS3.ReadOnly = True
        Me.DgS3.Width = 57
        '
        'DgS4
        '
        Me.DgS4.DataPropertyName = "S4"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS4.DefaultCellStyle = DataGridViewCellStyle58
        Me.DgS4.HeaderText = "ST Value"
        Me.DgS4.Name = "DgS4"
        Me.DgS4.ReadOnly = True
        Me.DgS4.Width = 76
        '
        'DgS7
        '
        Me.DgS7.DataPropertyName = "S7"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgS7.DefaultCellStyle = DataGridViewCellStyle59
        Me.DgS7.HeaderText = "SBC %"
    End Sub

End Class
End Namespace
