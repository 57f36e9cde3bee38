Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.TxtcsArea.OpenHelpUp = False
        Me.TxtcsArea.PinCode = False
        Me.TxtcsArea.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsArea.TabIndex = 17
        Me.TxtcsArea.TableName = ""
        Me.TxtcsArea.Text = "0"
        Me.TxtcsArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsCity
        '
        Me.ChkcsCity.AutoSize = True
        Me.ChkcsCity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsCity.ForeColor = System.Drawing.Color.Black
        Me.ChkcsCity.Location = New System.Drawing.Point(62, 256)
        Me.ChkcsCity.Name = "ChkcsCity"
        Me.ChkcsCity.Size = New System.Drawing.Size(52, 19)
        Me.ChkcsCity.TabIndex = 18
        Me.ChkcsCity.Text = "CITY"
        Me.ChkcsCity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsCity.UseVisualStyleBackColor = True
        '
        'TxtcsCity
        '
        Me.TxtcsCity.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsCity.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsCity.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsCity.AllowHelp = False
        Me.TxtcsCity.AllowsNegative = False
        Me.TxtcsCity.AllowsSpaces = True
        Me.TxtcsCity.AllowType = False
        Me.TxtcsCity.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtcsCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsCity.CharCase = False
        Me.TxtcsCity.conStr = Nothing
        Me.TxtcsCity.DecimalsPlaces = CType(0, Short)
        Me.TxtcsCity.EnableHelpButton = False
        Me.TxtcsCity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsCity.ForeColor = System.Drawing.Color.Black
        Me.TxtcsCity.HasParentCntrl = True
        Me.TxtcsCity.HelpFieldName = ""
        Me.TxtcsCity.HelpImage = Nothing
        Me.TxtcsCity.HelpKeyField = ""
        Me.TxtcsCity.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsCity.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsCity.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsCity.Location = New System.Drawing.Point(170, 255)
        Me.TxtcsCity.MaxLength = 11
        Me.TxtcsCity.MaxValue = 999999999999999.0R
        Me.TxtcsCity.MinValue = CType(0, Double)
        Me.TxtcsCity.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtcsCity.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtcsCity.Name = "TxtcsCity"
        Me.TxtcsCity.OpenHelpUp = False
        Me.TxtcsCity.PinCode = False
        Me.TxtcsCity.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsCity.TabIndex = 19
        Me.TxtcsCity.TableName = ""
        Me.TxtcsCity.Text = "0"
        Me.TxtcsCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsPIn
        '
        Me.ChkcsPIn.AutoSize = True
        Me.ChkcsPIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsPIn.ForeColor = System.Drawing.Color.Black
        Me.ChkcsPIn.Location = New System.Drawing.Point(62, 305)
        Me.ChkcsPIn.Name = "ChkcsPIn"
        Me.ChkcsPIn.Size = New System.Drawing.Size(81, 19)
        Me.ChkcsPIn.TabIndex = 22
        Me.ChkcsPIn.Text = "PINCODE"
        Me.ChkcsPIn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsPIn.UseVisualStyleBackColor = True
        '
        'TxtcsPIN
        '
        Me.TxtcsPIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsPIN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsPIN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsPIN.AllowHelp = False
        Me.TxtcsPIN.AllowsNegative = False
        Me.TxtcsPIN.AllowsSpaces = True
        Me.TxtcsPIN.AllowType = False
        Me.TxtcsPIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtcsPIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsPIN.CharCase = False
        Me.TxtcsPIN.conStr = Nothing
        Me.TxtcsPIN.DecimalsPlaces = CType(0, Short)
        Me.TxtcsPIN.EnableHelpButton = False
        Me.TxtcsPIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsPIN.ForeColor = System.Drawing.Color.Black
        Me.TxtcsPIN.HasParentCntrl = True
        Me.TxtcsPIN.HelpFieldName = ""
        Me.TxtcsPIN.HelpImage = Nothing
        Me.TxtcsPIN.HelpKeyField = ""
        Me.TxtcsPIN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsPIN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsPIN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsPIN.Location = New System.Drawing.Point(170, 304)
        Me.TxtcsPIN.MaxLength = 11
        Me.TxtcsPIN.MaxValue = 999999999999999.0R
        Me.TxtcsPIN.MinValue = CType(0, Double)
        Me.TxtcsPIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtcsPIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtcsPIN.Name = "TxtcsPIN"
        Me.TxtcsPIN.OpenHelpUp = False
        Me.TxtcsPIN.PinCode = False
        Me.TxtcsPIN.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsPIN.TabIndex = 23
        Me.TxtcsPIN.TableName = ""
        Me.TxtcsPIN.Text = "0"
        Me.TxtcsPIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsPAN
        '
        Me.ChkcsPAN.AutoSize = True
        Me.ChkcsPAN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsPAN.ForeColor = System.Drawing.Color.Black
        Me.ChkcsPAN.Location = New System.Drawing.Point(62, 131)
        Me.ChkcsPAN.Name = "ChkcsPAN"
        Me.ChkcsPAN.Size = New System.Drawing.Size(49, 19)
        Me.ChkcsPAN.TabIndex = 8
        Me.ChkcsPAN.Text = "PAN"
        Me.ChkcsPAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsPAN.UseVisualStyleBackColor = True
        '
        'TxtcsPAN
        '
        Me.TxtcsPAN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsPAN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsPAN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsPAN.AllowHelp = False
        Me.TxtcsPAN.AllowsNegative = False
        Me.TxtcsPAN.AllowsSpaces = True
        Me.TxtcsPAN.AllowType = False
        Me.TxtcsPAN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtcsPAN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsPAN.CharCase = False
        Me.TxtcsPAN.conStr = Nothing
        Me.TxtcsPAN.DecimalsPlaces = CType(0, Short)
        Me.TxtcsPAN.EnableHelpButton = False
        Me.TxtcsPAN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsPAN.ForeColor = System.Drawing.Color.Black
        Me.TxtcsPAN.HasParentCntrl = True
        Me.TxtcsPAN.HelpFieldName = ""
        Me.TxtcsPAN.HelpImage = Nothing
        Me.TxtcsPAN.HelpKeyField = ""
        Me.TxtcsPAN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsPAN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsPAN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsPAN.Location = New System.Drawing.Point(170, 130)
        Me.TxtcsPAN.MaxLength = 11
        Me.TxtcsPAN.MaxValue = 999999999999999.0R
        Me.TxtcsPAN.MinValue = CType(0, Double)
        Me.TxtcsPAN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtcsPAN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtcsPAN.Name = "TxtcsPAN"
        Me.TxtcsPAN.OpenHelpUp = False
        Me.TxtcsPAN.PinCode = False
        Me.TxtcsPAN.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsPAN.TabIndex = 9
        Me.TxtcsPAN.TableName = ""
        Me.TxtcsPAN.Text = "0"
        Me.TxtcsPAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsGSTNo
        '
        Me.ChkcsGSTNo.AutoSize = True
        Me.ChkcsGSTNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsGSTNo.ForeColor = System.Drawing.Color.Black
        Me.ChkcsGSTNo.Location = New System.Drawing.Point(62, 106)
        Me.ChkcsGSTNo.Name = "ChkcsGSTNo"
        Me.ChkcsGSTNo.Size = New System.Drawing.Size(62, 19)
        Me.ChkcsGSTNo.TabIndex = 6
        Me.ChkcsGSTNo.Text = "GSTIN"
        Me.ChkcsGSTNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsGSTNo.UseVisualStyleBackColor = True
        '
        'TxtcsGSTNo
        '
        Me.TxtcsGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcsGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsGSTNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsGSTNo.AllowHelp = False
        Me.TxtcsGSTNo.AllowsNegative = False
        Me.TxtcsGSTNo.AllowsSpaces = True
        Me.TxtcsGSTNo.AllowType = False
        Me.TxtcsGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtcsGSTNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcsGSTNo.CharCase = False
        Me.TxtcsGSTNo.conStr = Nothing
        Me.TxtcsGSTNo.DecimalsPlaces = CType(0, Short)
        Me.TxtcsGSTNo.EnableHelpButton = False
        Me.TxtcsGSTNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcsGSTNo.ForeColor = System.Drawing.Color.Black
        Me.TxtcsGSTNo.HasParentCntrl = True
        Me.TxtcsGSTNo.HelpFieldName = ""
        Me.TxtcsGSTNo.HelpImage = Nothing
        Me.TxtcsGSTNo.HelpKeyField = ""
        Me.TxtcsGSTNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcsGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcsGSTNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcsGSTNo.Location = New System.Drawing.Point(170, 105)
        Me.TxtcsGSTNo.MaxLength = 11
        Me.TxtcsGSTNo.MaxValue = 999999999999999.0R
        Me.TxtcsGSTNo.MinValue = CType(0, Double)
        Me.TxtcsGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtcsGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtcsGSTNo.Name = "TxtcsGSTNo"
        Me.TxtcsGSTNo.OpenHelpUp = False
        Me.TxtcsGSTNo.PinCode = False
        Me.TxtcsGSTNo.Size = New System.Drawing.Size(39, 21)
        Me.TxtcsGSTNo.TabIndex = 7
        Me.TxtcsGSTNo.TableName = ""
        Me.TxtcsGSTNo.Text = "0"
        Me.TxtcsGSTNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkcsSrno
        '
        Me.ChkcsSrno.AutoSize = True
        Me.ChkcsSrno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsSrno.ForeColor = System.Drawing.Color.Black
        Me.ChkcsSrno.Location = New System.Drawing.Point(62, 56)
        Me.ChkcsSrno.Name = "ChkcsSrno"
        Me.ChkcsSrno.Size = New System.Drawing.Size(67, 19)
        Me.ChkcsSrno.TabIndex = 2
        Me.ChkcsSrno.Text = "SR.NO."
        Me.ChkcsSrno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsSrno.UseVisualStyleBackColor = True
        '
        'TxtcssrNo
        '
        Me.TxtcssrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtcssrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcssrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtcssrNo.AllowHelp = False
        Me.TxtcssrNo.AllowsNegative = False
        Me.TxtcssrNo.AllowsSpaces = True
        Me.TxtcssrNo.AllowType = False
        Me.TxtcssrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtcssrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtcssrNo.CharCase = False
        Me.TxtcssrNo.conStr = Nothing
        Me.TxtcssrNo.DecimalsPlaces = CType(0, Short)
        Me.TxtcssrNo.EnableHelpButton = False
        Me.TxtcssrNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtcssrNo.ForeColor = System.Drawing.Color.Black
        Me.TxtcssrNo.HasParentCntrl = True
        Me.TxtcssrNo.HelpFieldName = ""
        Me.TxtcssrNo.HelpImage = Nothing
        Me.TxtcssrNo.HelpKeyField = ""
        Me.TxtcssrNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtcssrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtcssrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtcssrNo.Location = New System.Drawing.Point(170, 55)
        Me.TxtcssrNo.MaxLength = 11
        Me.TxtcssrNo.MaxValue = 999999999999999.0R
        Me.TxtcssrNo.MinValue = CType(0, Double)
        Me.TxtcssrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtcssrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtcssrNo.Name = "TxtcssrNo"
        Me.TxtcssrNo.OpenHelpUp = False
        Me.TxtcssrNo.PinCode = False
        Me.TxtcssrNo.Size = New System.Drawing.Size(39, 21)
        Me.TxtcssrNo.TabIndex = 3
        Me.TxtcssrNo.TableName = ""
        Me.TxtcssrNo.Text = "0"
        Me.TxtcssrNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(170, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 15)
        Me.Label12.TabIndex = 309
        Me.Label12.Text = "Column No."
        '
        'PnlInvoice
        '
        Me.PnlInvoice.BackColor = System.Drawing.Color.Ivory
        Me.PnlInvoice.Controls.Add(Me.ChkIPartyCT)
        Me.PnlInvoice.Controls.Add(Me.TxtIPartyCT)
        Me.PnlInvoice.Controls.Add(Me.ChkIIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkICGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtICGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkISGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtISGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkIApplRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIApplRt)
        Me.PnlInvoice.Controls.Add(Me.BtnIRevChrg)
        Me.PnlInvoice.Controls.Add(Me.ChkIHSN)
        Me.PnlInvoice.Controls.Add(Me.TxtIHSN)
        Me.PnlInvoice.Controls.Add(Me.ChkIrem)
        Me.PnlInvoice.Controls.Add(Me.TxtIrem)
        Me.PnlInvoice.Controls.Add(Me.Label14)
        Me.PnlInvoice.Controls.Add(Me.ChkIGS)
        Me.PnlInvoice.Controls.Add(Me.TxtIGS)
        Me.PnlInvoice.Controls.Add(Me.ChkIDiscRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIDiscRt)
        Me.PnlInvoice.Controls.Add(Me.ChkIDisc)
        Me.PnlInvoice.Controls.Add(Me.TxtIDisc)
        Me.PnlInvoice.Controls.Add(Me.ChkIAmt)
        Me.PnlInvoice.Controls.Add(Me.TxtIAmt)
        Me.PnlInvoice.Controls.Add(Me.ChkICessRt)
        Me.PnlInvoice.Controls.Add(Me.TxtICessRt)
        Me.PnlInvoice.Controls.Add(Me.ChkICess)
        Me.PnlInvoice.Controls.Add(Me.TxtICess)
        Me.PnlInvoice.Controls.Add(Me.ChkIGoods)
        Me.PnlInvoice.Controls.Add(Me.TxtIGoods)
        Me.PnlInvoice.Controls.Add(Me.ChkIPState)
        Me.PnlInvoice.Controls.Add(Me.TxtIPState)
        Me.PnlInvoice.Controls.Add(Me.ChkIPGstno)
        Me.PnlInvoice.Controls.Add(Me.TxtIPGstno)
        Me.PnlInvoice.Controls.Add(Me.ChkIRevChrg)
        Me.PnlInvoice.Controls.Add(Me.TxtIRevChrg)
        Me.PnlInvoice.Controls.Add(Me.ChkIQty)
        Me.PnlInvoice.Controls.Add(Me.TxtIQty)
        Me.PnlInvoice.Controls.Add(Me.ChkIParty)
        Me.PnlInvoice.Controls.Add(Me.TxtIParty)
        Me.PnlInvoice.Controls.Add(Me.ChkIGdRate)
        Me.PnlInvoice.Controls.Add(Me.TxtIGdRate)
        Me.PnlInvoice.Controls.Add(Me.ChkIUnit)
        Me.PnlInvoice.Controls.Add(Me.TxtIUnit)
        Me.PnlInvoice.Controls.Add(Me.ChkIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkIPTYpe)
        Me.PnlInvoice.Controls.Add(Me.TxtIPTYpe)
        Me.PnlInvoice.Controls.Add(Me.Label11)
        Me.PnlInvoice.Controls.Add(Me.BtnInvDate)
        Me.PnlInvoice.Controls.Add(Me.ChkIInvType)
        Me.PnlInvoice.Controls.Add(Me.TxtIInvType)
        Me.PnlInvoice.Controls.Add(Me.ChkINo)
        Me.PnlInvoice.Controls.Add(Me.TxtINo)
        Me.PnlInvoice.Controls.Add(Me.ChkIDate)
        Me.PnlInvoice.Controls.Add(Me.TxtIDate)
        Me.PnlInvoice.Controls.Add(Me.BtnIPartyRegType)
        Me.PnlInvoice.Controls.Add(Me.BtnInvType)
        Me.PnlInvoice.Location = New System.Drawing.Point(3, 40)
        Me.PnlInvoice.Name = "PnlInvoice"
        Me.PnlInvoice.Size = New System.Drawing.Size(534, 360)
        Me.PnlInvoice.TabIndex = 2
        Me.PnlInvoice.Visible = False
        '
        'ChkIPartyCT
        '
        Me.ChkIPartyCT.AutoSize = True
        Me.ChkIPartyCT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIPartyCT.ForeColor = System.Drawing.Color.Black
        Me.ChkIPartyCT.Location = New System.Drawing.Point(24, 78)
        Me.ChkIPartyCT.Name = "ChkIPartyCT"
        Me.ChkIPartyCT.Size = New System.Drawing.Size(92, 19)
        Me.ChkIPartyCT.TabIndex = 6
        Me.ChkIPartyCT.Text = "PARTY CITY"
        Me.ChkIPartyCT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIPartyCT.UseVisualStyleBackColor = True
        '
        'TxtIPartyCT
        '
        Me.TxtIPartyCT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIPartyCT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPartyCT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPartyCT.AllowHelp = False
        Me.TxtIPartyCT.AllowsNegative = False
        Me.TxtIPartyCT.AllowsSpaces = True
        Me.TxtIPartyCT.AllowType = False
        Me.TxtIPartyCT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIPartyCT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPartyCT.CharCase = False
        Me.TxtIPartyCT.conStr = Nothing
        Me.TxtIPartyCT.DecimalsPlaces = CType(0, Short)
        Me.TxtIPartyCT.EnableHelpButton = False
        Me.TxtIPartyCT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPartyCT.ForeColor = System.Drawing.Color.Black
        Me.TxtIPartyCT.HasParentCntrl = True
        Me.TxtIPartyCT.HelpFieldName = ""
        Me.TxtIPartyCT.HelpImage = Nothing
        Me.TxtIPartyCT.HelpKeyField = ""
        Me.TxtIPartyCT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPartyCT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPartyCT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPartyCT.Location = New System.Drawing.Point(176, 77)
        Me.TxtIPartyCT.MaxLength = 11
        Me.TxtIPartyCT.MaxValue = 999999999999999.0R
        Me.TxtIPartyCT.MinValue = CType(0, Double)
        Me.TxtIPartyCT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIPartyCT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIPartyCT.Name = "TxtIPartyCT"
        Me.TxtIPartyCT.OpenHelpUp = False
        Me.TxtIPartyCT.PinCode = False
        Me.TxtIPartyCT.Size = New System.Drawing.Size(39, 21)
        Me.TxtIPartyCT.TabIndex = 7
        Me.TxtIPartyCT.TableName = ""
        Me.TxtIPartyCT.Text = "0"
        Me.TxtIPartyCT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIIGSTRt
        '
        Me.ChkIIGSTRt.AutoSize = True
        Me.ChkIIGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIIGSTRt.ForeColor = System.Drawing.Color.Black
        Me.ChkIIGSTRt.Location = New System.Drawing.Point(294, 331)
        Me.ChkIIGSTRt.Name = "ChkIIGSTRt"
        Me.ChkIIGSTRt.Size = New System.Drawing.Size(86, 19)
        Me.ChkIIGSTRt.TabIndex = 76
        Me.ChkIIGSTRt.Text = "IGST RATE"
        Me.ChkIIGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIIGSTRt.UseVisualStyleBackColor = True
        '
        'TxtIIGSTRt
        '
        Me.TxtIIGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIIGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIIGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIIGSTRt.AllowHelp = False
        Me.TxtIIGSTRt.AllowsNegative = False
        Me.TxtIIGSTRt.AllowsSpaces = True
        Me.TxtIIGSTRt.AllowType = False
        Me.TxtIIGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIIGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIIGSTRt.CharCase = False
        Me.TxtIIGSTRt.conStr = Nothing
        Me.TxtIIGSTRt.DecimalsPlaces = CType(0, Short)
        Me.TxtIIGSTRt.EnableHelpButton = False
        Me.TxtIIGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIIGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtIIGSTRt.HasParentCntrl = True
        Me.TxtIIGSTRt.HelpFieldName = ""
        Me.TxtIIGSTRt.HelpImage = Nothing
        Me.TxtIIGSTRt.HelpKeyField = ""
        Me.TxtIIGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIIGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIIGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIIGSTRt.Location = New System.Drawing.Point(469, 330)
        Me.TxtIIGSTRt.MaxLength = 11
        Me.TxtIIGSTRt.MaxValue = 999999999999999.0R
        Me.TxtIIGSTRt.MinValue = CType(0, Double)
        Me.TxtIIGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIIGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIIGSTRt.Name = "TxtIIGSTRt"
        Me.TxtIIGSTRt.OpenHelpUp = False
        Me.TxtIIGSTRt.PinCode = False
        Me.TxtIIGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIIGSTRt.TabIndex = 77
        Me.TxtIIGSTRt.TableName = ""
        Me.TxtIIGSTRt.Text = "0"
        Me.TxtIIGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkICGSTRt
        '
        Me.ChkICGSTRt.AutoSize = True
        Me.ChkICGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkICGSTRt.ForeColor = System.Drawing.Color.Black
        Me.ChkICGSTRt.Location = New System.Drawing.Point(294, 308)
        Me.ChkICGSTRt.Name = "ChkICGSTRt"
        Me.ChkICGSTRt.Size = New System.Drawing.Size(92, 19)
        Me.ChkICGSTRt.TabIndex = 74
        Me.ChkICGSTRt.Text = "CGST RATE"
        Me.ChkICGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkICGSTRt.UseVisualStyleBackColor = True
        '
        'TxtICGSTRt
        '
        Me.TxtICGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtICGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtICGSTRt.AllowHelp = False
        Me.TxtICGSTRt.AllowsNegative = False
        Me.TxtICGSTRt.AllowsSpaces = True
        Me.TxtICGSTRt.AllowType = False
        Me.TxtICGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtICGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtICGSTRt.CharCase = False
        Me.TxtICGSTRt.conStr = Nothing
        Me.TxtICGSTRt.DecimalsPlaces = CType(0, Short)
        Me.TxtICGSTRt.EnableHelpButton = False
        Me.TxtICGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtICGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtICGSTRt.HasParentCntrl = True
        Me.TxtICGSTRt.HelpFieldName = ""
        Me.TxtICGSTRt.HelpImage = Nothing
        Me.TxtICGSTRt.HelpKeyField = ""
        Me.TxtICGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtICGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtICGSTRt.Location = New System.Drawing.Point(469, 307)
        Me.TxtICGSTRt.MaxLength = 11
        Me.TxtICGSTRt.MaxValue = 999999999999999.0R
        Me.TxtICGSTRt.MinValue = CType(0, Double)
        Me.TxtICGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtICGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtICGSTRt.Name = "TxtICGSTRt"
        Me.TxtICGSTRt.OpenHelpUp = False
        Me.TxtICGSTRt.PinCode = False
        Me.TxtICGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtICGSTRt.TabIndex = 75
        Me.TxtICGSTRt.TableName = ""
        Me.TxtICGSTRt.Text = "0"
        Me.TxtICGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkISGSTRt
        '
        Me.ChkISGSTRt.AutoSize = True
        Me.ChkISGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkISGSTRt.ForeColor = System.Drawing.Color.Black
        Me.ChkISGSTRt.Location = New System.Drawing.Point(294, 285)
        Me.ChkISGSTRt.Name = "ChkISGSTRt"
        Me.ChkISGSTRt.Size = New System.Drawing.Size(91, 19)
        Me.ChkISGSTRt.TabIndex = 72
        Me.ChkISGSTRt.Text = "SGST RATE"
        Me.ChkISGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkISGSTRt.UseVisualStyleBackColor = True
        '
        'TxtISGSTRt
        '
        Me.TxtISGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISGSTRt.AllowHelp = False
        Me.TxtISGSTRt.AllowsNegative = False
        Me.TxtISGSTRt.AllowsSpaces = True
        Me.TxtISGSTRt.AllowType = False
        Me.TxtISGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtISGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISGSTRt.CharCase = False
        Me.TxtISGSTRt.conStr = Nothing
        Me.TxtISGSTRt.DecimalsPlaces = CType(0, Short)
        Me.TxtISGSTRt.EnableHelpButton = False
        Me.TxtISGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtISGSTRt.HasParentCntrl = True
        Me.TxtISGSTRt.HelpFieldName = ""
        Me.TxtISGSTRt.HelpImage = Nothing
        Me.TxtISGSTRt.HelpKeyField = ""
        Me.TxtISGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISGSTRt.Location = New System.Drawing.Point(469, 284)
        Me.TxtISGSTRt.MaxLength = 11
        Me.TxtISGSTRt.MaxValue = 999999999999999.0R
        Me.TxtISGSTRt.MinValue = CType(0, Double)
        Me.TxtISGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtISGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtISGSTRt.Name = "TxtISGSTRt"
        Me.TxtISGSTRt.OpenHelpUp = False
        Me.TxtISGSTRt.PinCode = False
        Me.TxtISGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtISGSTRt.TabIndex = 73
        Me.TxtISGSTRt.TableName = ""
        Me.TxtISGSTRt.Text = "0"
        Me.TxtISGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIApplRt
        '
        Me.ChkIApplRt.AutoSize = True
        Me.ChkIApplRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIApplRt.ForeColor = System.Drawing.Color.Black
        Me.ChkIApplRt.Location = New System.Drawing.Point(24, 285)
        Me.ChkIApplRt.Name = "ChkIApplRt"
        Me.ChkIApplRt.Size = New System.Drawing.Size(92, 19)
        Me.ChkIApplRt.TabIndex = 24
        Me.ChkIApplRt.Text = "APPL. RATE"
        Me.ChkIApplRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIApplRt.UseVisualStyleBackColor = True
        '
        'TxtIApplRt
        '
        Me.TxtIApplRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIApplRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIApplRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIApplRt.AllowHelp = False
        Me.TxtIApplRt.AllowsNegative = False
        Me.TxtIApplRt.AllowsSpaces = True
        Me.TxtIApplRt.AllowType = False
        Me.TxtIApplRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIApplRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIApplRt.CharCase = False
        Me.TxtIApplRt.conStr = Nothing
        Me.TxtIApplRt.DecimalsPlaces = CType(0, Short)
        Me.TxtIApplRt.EnableHelpButton = False
        Me.TxtIApplRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIApplRt.ForeColor = System.Drawing.Color.Black
        Me.TxtIApplRt.HasParentCntrl = True
        Me.TxtIApplRt.HelpFieldName = ""
        Me.TxtIApplRt.HelpImage = Nothing
        Me.TxtIApplRt.HelpKeyField = ""
        Me.TxtIApplRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIApplRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIApplRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIApplRt.Location = New System.Drawing.Point(176, 284)
        Me.TxtIApplRt.MaxLength = 11
        Me.TxtIApplRt.MaxValue = 999999999999999.0R
        Me.TxtIApplRt.MinValue = CType(0, Double)
        Me.TxtIApplRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIApplRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIApplRt.Name = "TxtIApplRt"
        Me.TxtIApplRt.OpenHelpUp = False
        Me.TxtIApplRt.PinCode = False
        Me.TxtIApplRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIApplRt.TabIndex = 25
        Me.TxtIApplRt.TableName = ""
        Me.TxtIApplRt.Text = "0"
        Me.TxtIApplRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnIRevChrg
        '
        Me.BtnIRevChrg.BackColor = System.Drawing.Color.White
        Me.BtnIRevChrg.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnIRevChrg.FlatAppearance.BorderSize = 2
        Me.BtnIRevChrg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIRevChrg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIRevChrg.ImageKey = "(none)"
        Me.BtnIRevChrg.Location = New System.Drawing.Point(219, 215)
        Me.BtnIRevChrg.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnIRevChrg.Name = "BtnIRevChrg"
        Me.BtnIRevChrg.Size = New System.Drawing.Size(23, 21)
        Me.BtnIRevChrg.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.White
        Me.BtnIRevChrg.TabIndex = 337
        Me.BtnIRevChrg.Text = "..."
        Me.BtnIRevChrg.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnIRevChrg.UseVisualStyleBackColor = False
        '
        'ChkIHSN
        '
        Me.ChkIHSN.AutoSize = True
        Me.ChkIHSN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIHSN.ForeColor = System.Drawing.Color.Black
        Me.ChkIHSN.Location = New System.Drawing.Point(294, 101)
        Me.ChkIHSN.Name = "ChkIHSN"
        Me.ChkIHSN.Size = New System.Drawing.Size(117, 19)
        Me.ChkIHSN.TabIndex = 56
        Me.ChkIHSN.Text = "HSN/SAC CODE"
        Me.ChkIHSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIHSN.UseVisualStyleBackColor = True
        '
        'TxtIHSN
        '
        Me.TxtIHSN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIHSN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIHSN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIHSN.AllowHelp = False
        Me.TxtIHSN.AllowsNegative = False
        Me.TxtIHSN.AllowsSpaces = True
        Me.TxtIHSN.AllowType = False
        Me.TxtIHSN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIHSN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIHSN.CharCase = False
        Me.TxtIHSN.conStr = Nothing
        Me.TxtIHSN.DecimalsPlaces = CType(0, Short)
        Me.TxtIHSN.EnableHelpButton = False
        Me.TxtIHSN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIHSN.ForeColor = System.Drawing.Color.Black
        Me.TxtIHSN.HasParentCntrl = True
        Me.TxtIHSN.HelpFieldName = ""
        Me.TxtIHSN.HelpImage = Nothing
        Me.TxtIHSN.HelpKeyField = ""
        Me.TxtIHSN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIHSN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIHSN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIHSN.Location = New System.Drawing.Point(469, 100)
        Me.TxtIHSN.MaxLength = 11
        Me.TxtIHSN.MaxValue = 999999999999999.0R
        Me.TxtIHSN.MinValue = CType(0, Double)
        Me.TxtIHSN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIHSN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIHSN.Name = "TxtIHSN"
        Me.TxtIHSN.OpenHelpUp = False
        Me.TxtIHSN.PinCode = False
        Me.TxtIHSN.Size = New System.Drawing.Size(39, 21)
        Me.TxtIHSN.TabIndex = 57
        Me.TxtIHSN.TableName = ""
        Me.TxtIHSN.Text = "0"
        Me.TxtIHSN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIrem
        '
        Me.ChkIrem.AutoSize = True
        Me.ChkIrem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIrem.ForeColor = System.Drawing.Color.Black
        Me.ChkIrem.Location = New System.Drawing.Point(24, 262)
        Me.ChkIrem.Name = "ChkIrem"
        Me.ChkIrem.Size = New System.Drawing.Size(127, 19)
        Me.ChkIrem.TabIndex = 22
        Me.ChkIrem.Text = "INVOICE REMARK"
        Me.ChkIrem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIrem.UseVisualStyleBackColor = True
        '
        'TxtIrem
        '
        Me.TxtIrem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIrem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIrem.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIrem.AllowHelp = False
        Me.TxtIrem.AllowsNegative = False
        Me.TxtIrem.AllowsSpaces = True
        Me.TxtIrem.AllowType = False
        Me.TxtIrem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIrem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIrem.CharCase = False
        Me.TxtIrem.conStr = Nothing
        Me.TxtIrem.DecimalsPlaces = CType(0, Short)
        Me.TxtIrem.EnableHelpButton = False
        Me.TxtIrem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIrem.ForeColor = System.Drawing.Color.Black
        Me.TxtIrem.HasParentCntrl = True
        Me.TxtIrem.HelpFieldName = ""
        Me.TxtIrem.HelpImage = Nothing
        Me.TxtIrem.HelpKeyField = ""
        Me.TxtIrem.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIrem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIrem.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIrem.Location = New System.Drawing.Point(176, 261)
        Me.TxtIrem.MaxLength = 11
        Me.TxtIrem.MaxValue = 999999999999999.0R
        Me.TxtIrem.MinValue = CType(0, Double)
        Me.TxtIrem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIrem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIrem.Name = "TxtIrem"
        Me.TxtIrem.OpenHelpUp = False
        Me.TxtIrem.PinCode = False
        Me.TxtIrem.Size = New System.Drawing.Size(39, 21)
        Me.TxtIrem.TabIndex = 23
        Me.TxtIrem.TableName = ""
        Me.TxtIrem.Text = "0"
        Me.TxtIrem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(438, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 15)
        Me.Label14.TabIndex = 332
        Me.Label14.Text = "Column No."
        '
        'ChkIGS
        '
        Me.ChkIGS.AutoSize = True
        Me.ChkIGS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIGS.ForeColor = System.Drawing.Color.Black
        Me.ChkIGS.Location = New System.Drawing.Point(294, 55)
        Me.ChkIGS.Name = "ChkIGS"
        Me.ChkIGS.Size = New System.Drawing.Size(170, 19)
        Me.ChkIGS.TabIndex = 52
        Me.ChkIGS.Text = "G (GOODS) / S (SERVICE)"
        Me.ChkIGS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIGS.UseVisualStyleBackColor = True
        '
        'TxtIGS
        '
        Me.TxtIGS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGS.AllowHelp = False
        Me.TxtIGS.AllowsNegative = False
        Me.TxtIGS.AllowsSpaces = True
        Me.TxtIGS.AllowType = False
        Me.TxtIGS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIGS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGS.CharCase = False
        Me.TxtIGS.conStr = Nothing
        Me.TxtIGS.DecimalsPlaces = CType(0, Short)
        Me.TxtIGS.EnableHelpButton = False
        Me.TxtIGS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGS.ForeColor = System.Drawing.Color.Black
        Me.TxtIGS.HasParentCntrl = True
        Me.TxtIGS.HelpFieldName = ""
        Me.TxtIGS.HelpImage = Nothing
        Me.TxtIGS.HelpKeyField = ""
        Me.TxtIGS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGS.Location = New System.Drawing.Point(469, 54)
        Me.TxtIGS.MaxLength = 11
        Me.TxtIGS.MaxValue = 999999999999999.0R
        Me.TxtIGS.MinValue = CType(0, Double)
        Me.TxtIGS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIGS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIGS.Name = "TxtIGS"
        Me.TxtIGS.OpenHelpUp = False
        Me.TxtIGS.PinCode = False
        Me.TxtIGS.Size = New System.Drawing.Size(39, 21)
        Me.TxtIGS.TabIndex = 53
        Me.TxtIGS.TableName = ""
        Me.TxtIGS.Text = "0"
        Me.TxtIGS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIDiscRt
        '
        Me.ChkIDiscRt.AutoSize = True
        Me.ChkIDiscRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIDiscRt.ForeColor = System.Drawing.Color.Black
        Me.ChkIDiscRt.Location = New System.Drawing.Point(294, 193)
        Me.ChkIDiscRt.Name = "ChkIDiscRt"
        Me.ChkIDiscRt.Size = New System.Drawing.Size(122, 19)
        Me.ChkIDiscRt.TabIndex = 64
        Me.ChkIDiscRt.Text = "DISCOUNT RATE"
        Me.ChkIDiscRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIDiscRt.UseVisualStyleBackColor = True
        '
        'TxtIDiscRt
        '
        Me.TxtIDiscRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDiscRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDiscRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDiscRt.AllowHelp = False
        Me.TxtIDiscRt.AllowsNegative = False
        Me.TxtIDiscRt.AllowsSpaces = True
        Me.TxtIDiscRt.AllowType = False
        Me.TxtIDiscRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIDiscRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIDiscRt.CharCase = False
        Me.TxtIDiscRt.conStr = Nothing
        Me.TxtIDiscRt.DecimalsPlaces = CType(0, Short)
        Me.TxtIDiscRt.EnableHelpButton = False
        Me.TxtIDiscRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDiscRt.ForeColor = System.Drawing.Color.Black
        Me.TxtIDiscRt.HasParentCntrl = True
        Me.TxtIDiscRt.HelpFieldName = ""
        Me.TxtIDiscRt.HelpImage = Nothing
        Me.TxtIDiscRt.HelpKeyField = ""
        Me.TxtIDiscRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIDiscRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDiscRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDiscRt.Location = New System.Drawing.Point(469, 192)
        Me.TxtIDiscRt.MaxLength = 11
        Me.TxtIDiscRt.MaxValue = 999999999999999.0R
        Me.TxtIDiscRt.MinValue = CType(0, Double)
        Me.TxtIDiscRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIDiscRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIDiscRt.Name = "TxtIDiscRt"
        Me.TxtIDiscRt.OpenHelpUp = False
        Me.TxtIDiscRt.PinCode = False
        Me.TxtIDiscRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIDiscRt.TabIndex = 65
        Me.TxtIDiscRt.TableName = ""
        Me.TxtIDiscRt.Text = "0"
        Me.TxtIDiscRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIDisc
        '
        Me.ChkIDisc.AutoSize = True
        Me.ChkIDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIDisc.ForeColor = System.Drawing.Color.Black
        Me.ChkIDisc.Location = New System.Drawing.Point(294, 216)
        Me.ChkIDisc.Name = "ChkIDisc"
        Me.ChkIDisc.Size = New System.Drawing.Size(129, 19)
        Me.ChkIDisc.TabIndex = 66
        Me.ChkIDisc.Text = "DISCOUNT VALUE"
        Me.ChkIDisc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIDisc.UseVisualStyleBackColor = True
        '
        'TxtIDisc
        '
        Me.TxtIDisc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDisc.AllowHelp = False
        Me.TxtIDisc.AllowsNegative = False
        Me.TxtIDisc.AllowsSpaces = True
        Me.TxtIDisc.AllowType = False
        Me.TxtIDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIDisc.CharCase = False
        Me.TxtIDisc.conStr = Nothing
        Me.TxtIDisc.DecimalsPlaces = CType(0, Short)
        Me.TxtIDisc.EnableHelpButton = False
        Me.TxtIDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDisc.ForeColor = System.Drawing.Color.Black
        Me.TxtIDisc.HasParentCntrl = True
        Me.TxtIDisc.HelpFieldName = ""
        Me.TxtIDisc.HelpImage = Nothing
        Me.TxtIDisc.HelpKeyField = ""
        Me.TxtIDisc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDisc.Location = New System.Drawing.Point(469, 215)
        Me.TxtIDisc.MaxLength = 11
        Me.TxtIDisc.MaxValue = 999999999999999.0R
        Me.TxtIDisc.MinValue = CType(0, Double)
        Me.TxtIDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIDisc.Name = "TxtIDisc"
        Me.TxtIDisc.OpenHelpUp = False
        Me.TxtIDisc.PinCode = False
        Me.TxtIDisc.Size = New System.Drawing.Size(39, 21)
        Me.TxtIDisc.TabIndex = 67
        Me.TxtIDisc.TableName = ""
        Me.TxtIDisc.Text = "0"
        Me.TxtIDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIAmt
        '
        Me.ChkIAmt.AutoSize = True
        Me.ChkIAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIAmt.ForeColor = System.Drawing.Color.Black
        Me.ChkIAmt.Location = New System.Drawing.Point(24, 239)
        Me.ChkIAmt.Name = "ChkIAmt"
        Me.ChkIAmt.Size = New System.Drawing.Size(114, 19)
        Me.ChkIAmt.TabIndex = 20
        Me.ChkIAmt.Text = "INVOICE VALUE"
        Me.ChkIAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIAmt.UseVisualStyleBackColor = True
        '
        'TxtIAmt
        '
        Me.TxtIAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.AllowHelp = False
        Me.TxtIAmt.AllowsNegative = False
        Me.TxtIAmt.AllowsSpaces = True
        Me.TxtIAmt.AllowType = False
        Me.TxtIAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIAmt.CharCase = False
        Me.TxtIAmt.conStr = Nothing
        Me.TxtIAmt.DecimalsPlaces = CType(0, Short)
        Me.TxtIAmt.EnableHelpButton = False
        Me.TxtIAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.HasParentCntrl = True
        Me.TxtIAmt.HelpFieldName = ""
        Me.TxtIAmt.HelpImage = Nothing
        Me.TxtIAmt.HelpKeyField = ""
        Me.TxtIAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.Location = New System.Drawing.Point(176, 238)
        Me.TxtIAmt.MaxLength = 11
        Me.TxtIAmt.MaxValue = 999999999999999.0R
        Me.TxtIAmt.MinValue = CType(0, Double)
        Me.TxtIAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.x
        Me.TxtIAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.x123
        Me.TxtIAmt.Name = "TxtIAmt"
        Me.TxtIAmt.OpenHelpUp = False
        Me.TxtIAmt.PinCode = False
        Me.TxtIAmt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIAmt.TabIndex = 21
        Me.TxtIAmt.TableName = ""
        Me.TxtIAmt.Text = "0"
        Me.TxtIAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkICessRt
        '
        Me.ChkICessRt.AutoSize = True
        Me.ChkICessRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkICessRt.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
End Namespace
