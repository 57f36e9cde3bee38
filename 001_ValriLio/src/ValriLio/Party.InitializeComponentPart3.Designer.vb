Namespace ValriLio
Partial Class Party
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.TxtTdsRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtTdsRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTdsRate.CharCase = False
        Me.TxtTdsRate.conStr = Nothing
        Me.TxtTdsRate.DecimalsPlaces = CType(2, Short)
        Me.TxtTdsRate.Enabled = False
        Me.TxtTdsRate.EnableHelpButton = False
        Me.TxtTdsRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTdsRate.ForeColor = System.Drawing.Color.Black
        Me.TxtTdsRate.HasParentCntrl = True
        Me.TxtTdsRate.HelpFieldName = ""
        Me.TxtTdsRate.HelpImage = Nothing
        Me.TxtTdsRate.HelpKeyField = ""
        Me.TxtTdsRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTdsRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTdsRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTdsRate.Location = New System.Drawing.Point(496, 34)
        Me.TxtTdsRate.MaxLength = 5
        Me.TxtTdsRate.MaxValue = 999999999999990.0R
        Me.TxtTdsRate.MinValue = 0.0R
        Me.TxtTdsRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDouble
        Me.TxtTdsRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtTdsRate.Name = "TxtTdsRate"
        Me.TxtTdsRate.OpenHelpUp = False
        Me.TxtTdsRate.PinCode = False
        Me.TxtTdsRate.Size = New System.Drawing.Size(32, 21)
        Me.TxtTdsRate.TabIndex = 6
        Me.TxtTdsRate.TableName = ""
        Me.TxtTdsRate.Text = "0"
        Me.TxtTdsRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(528, 38)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(18, 15)
        Me.Label30.TabIndex = 391
        Me.Label30.Text = "%"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(428, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 15)
        Me.Label27.TabIndex = 390
        Me.Label27.Text = "TDS Rate"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(66, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 15)
        Me.Label20.TabIndex = 388
        Me.Label20.Text = "Section"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(66, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 15)
        Me.Label28.TabIndex = 285
        Me.Label28.Text = "Section"
        '
        'ChkOTDS
        '
        Me.ChkOTDS.AutoSize = True
        Me.ChkOTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOTDS.ForeColor = System.Drawing.Color.Black
        Me.ChkOTDS.Location = New System.Drawing.Point(7, 34)
        Me.ChkOTDS.Margin = New System.Windows.Forms.Padding(0)
        Me.ChkOTDS.Name = "ChkOTDS"
        Me.ChkOTDS.Size = New System.Drawing.Size(56, 19)
        Me.ChkOTDS.TabIndex = 4
        Me.ChkOTDS.Text = "Other"
        Me.ChkOTDS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkOTDS.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(428, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 15)
        Me.Label29.TabIndex = 289
        Me.Label29.Text = "Month TDS"
        '
        'ChkSTDS
        '
        Me.ChkSTDS.AutoSize = True
        Me.ChkSTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSTDS.ForeColor = System.Drawing.Color.Black
        Me.ChkSTDS.Location = New System.Drawing.Point(7, 9)
        Me.ChkSTDS.Margin = New System.Windows.Forms.Padding(0)
        Me.ChkSTDS.Name = "ChkSTDS"
        Me.ChkSTDS.Size = New System.Drawing.Size(60, 19)
        Me.ChkSTDS.TabIndex = 1
        Me.ChkSTDS.Text = "Salary"
        Me.ChkSTDS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkSTDS.UseVisualStyleBackColor = True
        '
        'ChkTDS
        '
        Me.ChkTDS.AutoSize = True
        Me.ChkTDS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTDS.ForeColor = System.Drawing.Color.Black
        Me.ChkTDS.Location = New System.Drawing.Point(35, 130)
        Me.ChkTDS.Margin = New System.Windows.Forms.Padding(0)
        Me.ChkTDS.Name = "ChkTDS"
        Me.ChkTDS.Size = New System.Drawing.Size(129, 19)
        Me.ChkTDS.TabIndex = 56
        Me.ChkTDS.Text = "Is TDS Applicable?"
        Me.ChkTDS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkTDS.UseVisualStyleBackColor = True
        Me.ChkTDS.Visible = False
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Location = New System.Drawing.Point(32, 253)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(177, 13)
        Me.LblREMARK.TabIndex = 42
        Me.LblREMARK.Text = "Remark for Account [if any]  (Ctrl+R)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TxtREMARK
        '
        Me.TxtREMARK.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.AllowHelp = False
        Me.TxtREMARK.AllowsNegative = False
        Me.TxtREMARK.AllowsSpaces = True
        Me.TxtREMARK.AllowType = False
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtREMARK.CharCase = True
        Me.TxtREMARK.conStr = Nothing
        Me.TxtREMARK.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK.EnableHelpButton = False
        Me.TxtREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.HasParentCntrl = True
        Me.TxtREMARK.HelpFieldName = ""
        Me.TxtREMARK.HelpImage = Nothing
        Me.TxtREMARK.HelpKeyField = ""
        Me.TxtREMARK.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.Location = New System.Drawing.Point(27, 271)
        Me.TxtREMARK.MaxLength = 200
        Me.TxtREMARK.MaxValue = 999999999999990.0R
        Me.TxtREMARK.MinValue = 0.0R
        Me.TxtREMARK.Multiline = True
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myString
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK.Size = New System.Drawing.Size(467, 58)
        Me.TxtREMARK.TabIndex = 60
        Me.TxtREMARK.TableName = ""
        Me.TxtREMARK.TabStop = False
        '
        'TxtREGKEY
        '
        Me.TxtREGKEY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREGKEY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREGKEY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREGKEY.AllowHelp = False
        Me.TxtREGKEY.AllowsNegative = False
        Me.TxtREGKEY.AllowsSpaces = True
        Me.TxtREGKEY.AllowType = False
        Me.TxtREGKEY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtREGKEY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtREGKEY.CharCase = False
        Me.TxtREGKEY.conStr = Nothing
        Me.TxtREGKEY.DecimalsPlaces = CType(0, Short)
        Me.TxtREGKEY.EnableHelpButton = False
        Me.TxtREGKEY.ForeColor = System.Drawing.Color.Black
        Me.TxtREGKEY.HasParentCntrl = True
        Me.TxtREGKEY.HelpFieldName = ""
        Me.TxtREGKEY.HelpImage = Nothing
        Me.TxtREGKEY.HelpKeyField = ""
        Me.TxtREGKEY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREGKEY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREGKEY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREGKEY.Location = New System.Drawing.Point(79, 336)
        Me.TxtREGKEY.MaxLength = 25
        Me.TxtREGKEY.MaxValue = 999999999999990.0R
        Me.TxtREGKEY.MinValue = 0.0R
        Me.TxtREGKEY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myString
        Me.TxtREGKEY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtREGKEY.Name = "TxtREGKEY"
        Me.TxtREGKEY.OpenHelpUp = False
        Me.TxtREGKEY.PinCode = False
        Me.TxtREGKEY.Size = New System.Drawing.Size(214, 20)
        Me.TxtREGKEY.TabIndex = 61
        Me.TxtREGKEY.TableName = ""
        '
        'TxtACTKEY
        '
        Me.TxtACTKEY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtACTKEY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACTKEY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtACTKEY.AllowHelp = False
        Me.TxtACTKEY.AllowsNegative = False
        Me.TxtACTKEY.AllowsSpaces = True
        Me.TxtACTKEY.AllowType = False
        Me.TxtACTKEY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtACTKEY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtACTKEY.CharCase = False
        Me.TxtACTKEY.conStr = Nothing
        Me.TxtACTKEY.DecimalsPlaces = CType(0, Short)
        Me.TxtACTKEY.EnableHelpButton = False
        Me.TxtACTKEY.ForeColor = System.Drawing.Color.Black
        Me.TxtACTKEY.HasParentCntrl = True
        Me.TxtACTKEY.HelpFieldName = ""
        Me.TxtACTKEY.HelpImage = Nothing
        Me.TxtACTKEY.HelpKeyField = ""
        Me.TxtACTKEY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtACTKEY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtACTKEY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtACTKEY.Location = New System.Drawing.Point(79, 361)
        Me.TxtACTKEY.MaxLength = 25
        Me.TxtACTKEY.MaxValue = 999999999999990.0R
        Me.TxtACTKEY.MinValue = 0.0R
        Me.TxtACTKEY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myString
        Me.TxtACTKEY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtACTKEY.Name = "TxtACTKEY"
        Me.TxtACTKEY.OpenHelpUp = False
        Me.TxtACTKEY.PinCode = False
        Me.TxtACTKEY.Size = New System.Drawing.Size(214, 20)
        Me.TxtACTKEY.TabIndex = 62
        Me.TxtACTKEY.TableName = ""
        '
        'LblACTKEY
        '
        Me.LblACTKEY.AutoSize = True
        Me.LblACTKEY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblACTKEY.Location = New System.Drawing.Point(33, 364)
        Me.LblACTKEY.Name = "LblACTKEY"
        Me.LblACTKEY.Size = New System.Drawing.Size(39, 13)
        Me.LblACTKEY.TabIndex = 134
        Me.LblACTKEY.Text = "Note 2"
        '
        'LblREGKEY
        '
        Me.LblREGKEY.AutoSize = True
        Me.LblREGKEY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREGKEY.Location = New System.Drawing.Point(34, 339)
        Me.LblREGKEY.Name = "LblREGKEY"
        Me.LblREGKEY.Size = New System.Drawing.Size(39, 13)
        Me.LblREGKEY.TabIndex = 132
        Me.LblREGKEY.Text = "Note 1"
        '
        'LblChqTemplete
        '
        Me.LblChqTemplete.AutoSize = True
        Me.LblChqTemplete.Location = New System.Drawing.Point(360, 342)
        Me.LblChqTemplete.Name = "LblChqTemplete"
        Me.LblChqTemplete.Size = New System.Drawing.Size(132, 13)
        Me.LblChqTemplete.TabIndex = 555
        Me.LblChqTemplete.Text = "Templete for Print cheque "
        Me.LblChqTemplete.Visible = False
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.Controls.Add(Me.BtnShipDet)
        Me.PnlMain.Controls.Add(Me.TxtCOMMRT)
        Me.PnlMain.Controls.Add(Me.DtGSTClose)
        Me.PnlMain.Controls.Add(Me.lblGSTCloseDt)
        Me.PnlMain.Controls.Add(Me.Panel1)
        Me.PnlMain.Controls.Add(Me.TxtTAN)
        Me.PnlMain.Controls.Add(Me.Label46)
        Me.PnlMain.Controls.Add(Me.Label45)
        Me.PnlMain.Controls.Add(Me.btnCollectEOParty)
        Me.PnlMain.Controls.Add(Me.Label18)
        Me.PnlMain.Controls.Add(Me.btnCollectGParty)
        Me.PnlMain.Controls.Add(Me.DtDate)
        Me.PnlMain.Controls.Add(Me.LblAGENT)
        Me.PnlMain.Controls.Add(Me.TxtOPBAL)
        Me.PnlMain.Controls.Add(Me.CboBType)
        Me.PnlMain.Controls.Add(Me.LblOPBAL)
        Me.PnlMain.Controls.Add(Me.btnCollectParty)
        Me.PnlMain.Controls.Add(Me.TxtAgentNm)
        Me.PnlMain.Controls.Add(Me.BtnBankDet)
        Me.PnlMain.Controls.Add(Me.LblKM)
        Me.PnlMain.Controls.Add(Me.txtKM)
        Me.PnlMain.Controls.Add(Me.LblTransDet)
        Me.PnlMain.Controls.Add(Me.ChkNtViewSInv)
        Me.PnlMain.Controls.Add(Me.btnSch)
        Me.PnlMain.Controls.Add(Me.LblNAME)
        Me.PnlMain.Controls.Add(Me.Label33)
        Me.PnlMain.Controls.Add(Me.btnMoreInfo)
        Me.PnlMain.Controls.Add(Me.btnGroup)
        Me.PnlMain.Controls.Add(Me.Label35)
        Me.PnlMain.Controls.Add(Me.Label39)
        Me.PnlMain.Controls.Add(Me.Label34)
        Me.PnlMain.Controls.Add(Me.LblTYPE)
        Me.PnlMain.Controls.Add(Me.TxtPGroup)
        Me.PnlMain.Controls.Add(Me.TxtAccNAME)
        Me.PnlMain.Controls.Add(Me.TxtPERSON)
        Me.PnlMain.Controls.Add(Me.LblPERSON)
        Me.PnlMain.Controls.Add(Me.cboExType)
        Me.PnlMain.Controls.Add(Me.CboPType)
        Me.PnlMain.Controls.Add(Me.ChkViewCS)
        Me.PnlMain.Controls.Add(Me.txtbuildno)
        Me.PnlMain.Controls.Add(Me.TxtGSTIN)
        Me.PnlMain.Controls.Add(Me.LblCITY)
        Me.PnlMain.Controls.Add(Me.LblAREA)
        Me.PnlMain.Controls.Add(Me.TxtCrSch)
        Me.PnlMain.Controls.Add(Me.DtGST)
        Me.PnlMain.Controls.Add(Me.TxtADD2)
        Me.PnlMain.Controls.Add(Me.LblADD1)
        Me.PnlMain.Controls.Add(Me.TxtPIN)
        Me.PnlMain.Controls.Add(Me.LblExType)
        Me.PnlMain.Controls.Add(Me.LblPIN)
        Me.PnlMain.Controls.Add(Me.cbocity)
        Me.PnlMain.Controls.Add(Me.TxtAREA)
        Me.PnlMain.Controls.Add(Me.Label2)
        Me.PnlMain.Controls.Add(Me.Label12)
        Me.PnlMain.Controls.Add(Me.LblEMAIL)
        Me.PnlMain.Controls.Add(Me.Label13)
        Me.PnlMain.Controls.Add(Me.TxtEMAIL)
        Me.PnlMain.Controls.Add(Me.CboState)
        Me.PnlMain.Controls.Add(Me.Label42)
        Me.PnlMain.Controls.Add(Me.cboCountry)
        Me.PnlMain.Controls.Add(Me.LblCustId)
        Me.PnlMain.Controls.Add(Me.Label3)
        Me.PnlMain.Controls.Add(Me.TxtDbSch)
        Me.PnlMain.Controls.Add(Me.CboGRegType)
        Me.PnlMain.Controls.Add(Me.btnGSTNValidation)
        Me.PnlMain.Controls.Add(Me.LblGRegType)
        Me.PnlMain.Controls.Add(Me.Label32)
        Me.PnlMain.Controls.Add(Me.LblPANO)
        Me.PnlMain.Controls.Add(Me.Label24)
        Me.PnlMain.Controls.Add(Me.txtPAN)
        Me.PnlMain.Controls.Add(Me.TxtTELEX)
        Me.PnlMain.Controls.Add(Me.TxtPAGER)
        Me.PnlMain.Controls.Add(Me.LblPAGER)
        Me.PnlMain.Controls.Add(Me.LblTELEX)
        Me.PnlMain.Controls.Add(Me.TxtFAX)
        Me.PnlMain.Controls.Add(Me.LblFAX)
        Me.PnlMain.Controls.Add(Me.TxtPHONE)
        Me.PnlMain.Controls.Add(Me.LblPHONE)
        Me.PnlMain.Controls.Add(Me.txtstdcd)
        Me.PnlMain.Controls.Add(Me.TxtADD1)
        Me.PnlMain.Controls.Add(Me.CboTransId)
        Me.PnlMain.Controls.Add(Me.Label47)
        Me.PnlMain.Controls.Add(Me.TxtBranch)
        Me.PnlMain.Controls.Add(Me.Label5)
        Me.PnlMain.Controls.Add(Me.TxtCustID)
        Me.PnlMain.Controls.Add(Me.pnlbankDetail)
        Me.PnlMain.Controls.Add(Me.PnlFixAsset)
        Me.PnlMain.Controls.Add(Me.TxtTranDet)
        Me.PnlMain.Location = New System.Drawing.Point(10, 10)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(771, 417)
        Me.PnlMain.TabIndex = 0
        '
        'BtnShipDet
        '
        Me.BtnShipDet.BackColor = System.Drawing.Color.White
        Me.BtnShipDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnShipDet.FlatAppearance.BorderSize = 2
        Me.BtnShipDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShipDet.ForeColor = System.Drawing.Color.Blue
        Me.BtnShipDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnShipDet.ImageKey = "(none)"
        Me.BtnShipDet.Location = New System.Drawing.Point(524, 385)
        Me.BtnShipDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnShipDet.Name = "BtnShipDet"
        Me.BtnShipDet.Size = New System.Drawing.Size(59, 25)
        Me.BtnShipDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Color_Office2007
        Me.BtnShipDet.TabIndex = 641
        Me.BtnShipDet.Text = "Shipping"
        Me.BtnShipDet.UseVisualStyleBackColor = False
        '
        'TxtCOMMRT
        '
        Me.TxtCOMMRT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCOMMRT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOMMRT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOMMRT.AllowHelp = False
        Me.TxtCOMMRT.AllowsNegative = False
        Me.TxtCOMMRT.AllowsSpaces = True
        Me.TxtCOMMRT.AllowType = False
        Me.TxtCOMMRT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtCOMMRT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCOMMRT.CharCase = False
        Me.TxtCOMMRT.conStr = Nothing
        Me.TxtCOMMRT.DecimalsPlaces = CType(2, Short)
        Me.TxtCOMMRT.EnableHelpButton = False
        Me.TxtCOMMRT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCOMMRT.ForeColor = System.Drawing.Color.Black
        Me.TxtCOMMRT.HasParentCntrl = True
        Me.TxtCOMMRT.HelpFieldName = ""
        Me.TxtCOMMRT.HelpImage = Nothing
        Me.TxtCOMMRT.HelpKeyField = ""
        Me.TxtCOMMRT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCOMMRT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCOMMRT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCOMMRT.Location = New System.Drawing.Point(540, 130)
        Me.TxtCOMMRT.MaxLength = 10
        Me.TxtCOMMRT.MaxValue = 999999999999990.0R
        Me.TxtCOMMRT.MinValue = 0.0R
        Me.TxtCOMMRT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDouble
        Me.TxtCOMMRT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtCOMMRT.Name = "TxtCOMMRT"
        Me.TxtCOMMRT.OpenHelpUp = False
        Me.TxtCOMMRT.PinCode = False
        Me.TxtCOMMRT.Size = New System.Drawing.Size(39, 21)
        Me.TxtCOMMRT.TabIndex = 17
        Me.TxtCOMMRT.TableName = ""
        Me.TxtCOMMRT.Text = "0"
        Me.TxtCOMMRT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCOMMRT.Visible = False
        '
        'DtGSTClose
        '
        Me.DtGSTClose.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGSTClose.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGSTClose.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGSTClose.AllowBlank = True
        Me.DtGSTClose.CalOnUp = False
        Me.DtGSTClose.calVisible = True
        Me.DtGSTClose.ForeColor = System.Drawing.Color.Black
        Me.DtGSTClose.InActiveBackColor = System.Drawing.Color.White
        Me.DtGSTClose.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGSTClose.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGSTClose.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
        Me.DtGSTClose.Location = New System.Drawing.Point(686, 130)
        Me.DtGSTClose.Mask = "00/00/0000"
        Me.DtGSTClose.MaxDate = New Date(CType(0, Long))
        Me.DtGSTClose.MinDate = New Date(CType(0, Long))
        Me.DtGSTClose.Name = "DtGSTClose"
        Me.DtGSTClose.ShowCalButton = True
        Me.DtGSTClose.Size = New System.Drawing.Size(73, 20)
        Me.DtGSTClose.TabIndex = 639
        Me.DtGSTClose.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGSTClose.ToolTipText = "Invalid Date !!"
        Me.DtGSTClose.ValidatingType = GetType(Date)
        '
        'lblGSTCloseDt
        '
        Me.lblGSTCloseDt.AutoSize = True
        Me.lblGSTCloseDt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTCloseDt.Location = New System.Drawing.Point(592, 133)
        Me.lblGSTCloseDt.Name = "lblGSTCloseDt"
        Me.lblGSTCloseDt.Size = New System.Drawing.Size(96, 15)
        Me.lblGSTCloseDt.TabIndex = 640
        Me.lblGSTCloseDt.Text = "GST Close Date"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblDiscount)
        Me.Panel1.Controls.Add(Me.txtDiscount)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.LblDueDay)
        Me.Panel1.Controls.Add(Me.TxtDueDay)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.TxtCVLimit)
        Me.Panel1.Location = New System.Drawing.Point(460, 320)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(299, 44)
        Me.Panel1.TabIndex = 47
        '
        'lblDiscount
        '
        Me.lblDiscount.AutoSize = True
        Me.lblDiscount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDiscount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.Location = New System.Drawing.Point(24, 4)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(56, 15)
        Me.lblDiscount.TabIndex = 539
        Me.lblDiscount.Text = "Discount"
        '
        'txtDiscount
        '
        Me.txtDiscount.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDiscount.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtDiscount.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.AllowHelp = False
        Me.txtDiscount.AllowsNegative = False
        Me.txtDiscount.AllowsSpaces = True
        Me.txtDiscount.AllowType = False
        Me.txtDiscount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.txtDiscount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiscount.CharCase = False
        Me.txtDiscount.conStr = Nothing
        Me.txtDiscount.DecimalsPlaces = CType(2, Short)
        Me.txtDiscount.EnableHelpButton = False
        Me.txtDiscount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount.HasParentCntrl = True
        Me.txtDiscount.HelpFieldName = ""
        Me.txtDiscount.HelpImage = Nothing
        Me.txtDiscount.HelpKeyField = ""
        Me.txtDiscount.InActiveBackColor = System.Drawing.Color.White
        Me.txtDiscount.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtDiscount.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.Location = New System.Drawing.Point(25, 21)
        Me.txtDiscount.MaxLength = 10
        Me.txtDiscount.MaxValue = 999999999999990.0R
        Me.txtDiscount.MinValue = 0.0R
        Me.txtDiscount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDouble
        Me.txtDiscount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.OpenHelpUp = False
        Me.txtDiscount.PinCode = False
        Me.txtDiscount.Size = New System.Drawing.Size(55, 21)
        Me.txtDiscount.TabIndex = 50
        Me.txtDiscount.TableName = ""
        Me.txtDiscount.Text = "0"
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscount.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(82, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(18, 15)
        Me.Label37.TabIndex = 541
        Me.Label37.Text = "%"
        Me.Label37.Visible = False
        '
        'LblDueDay
        '
        Me.LblDueDay.AutoSize = True
        Me.LblDueDay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblDueDay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDueDay.Location = New System.Drawing.Point(114, 5)
        Me.LblDueDay.Name = "LblDueDay"
        Me.LblDueDay.Size = New System.Drawing.Size(59, 15)
        Me.LblDueDay.TabIndex = 527
        Me.LblDueDay.Text = "Due days"
        Me.LblDueDay.Visible = False
        '
        'TxtDueDay
        '
        Me.TxtDueDay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDueDay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDueDay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueDay.AllowHelp = False
        Me.TxtDueDay.AllowsNegative = False
        Me.TxtDueDay.AllowsSpaces = True
        Me.TxtDueDay.AllowType = False
        Me.TxtDueDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtDueDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDueDay.CharCase = False
        Me.TxtDueDay.conStr = Nothing
        Me.TxtDueDay.DecimalsPlaces = CType(0, Short)
        Me.TxtDueDay.EnableHelpButton = False
        Me.TxtDueDay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDueDay.ForeColor = System.Drawing.Color.Black
        Me.TxtDueDay.HasParentCntrl = True
        Me.TxtDueDay.HelpFieldName = ""
        Me.TxtDueDay.HelpImage = Nothing
        Me.TxtDueDay.HelpKeyField = ""
        Me.TxtDueDay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDueDay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDueDay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueDay.Location = New System.Drawing.Point(127, 22)
        Me.TxtDueDay.MaxLength = 10
        Me.TxtDueDay.MaxValue = 999999999999990.0R
        Me.TxtDueDay.MinValue = 0.0R
        Me.TxtDueDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDouble
        Me.TxtDueDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtDueDay.Name = "TxtDueDay"
        Me.TxtDueDay.OpenHelpUp = False
        Me.TxtDueDay.PinCode = False
        Me.TxtDueDay.Size = New System.Drawing.Size(33, 21)
        Me.TxtDueDay.TabIndex = 52
        Me.TxtDueDay.TableName = ""
        Me.TxtDueDay.Text = "0"
        Me.TxtDueDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDueDay.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(204, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 15)
        Me.Label38.TabIndex = 543
        Me.Label38.Text = "Credit Limit"
        Me.Label38.Visible = False
        '
        'TxtCVLimit
        '
        Me.TxtCVLimit.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCVLimit.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVLimit.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVLimit.AllowHelp = False
        Me.TxtCVLimit.AllowsNegative = True
        Me.TxtCVLimit.AllowsSpaces = True
        Me.TxtCVLimit.AllowType = False
        Me.TxtCVLimit.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtCVLimit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCVLimit.CharCase = False
        Me.TxtCVLimit.conStr = Nothing
        Me.TxtCVLimit.DecimalsPlaces = CType(2, Short)
        Me.TxtCVLimit.EnableHelpButton = False
        Me.TxtCVLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCVLimit.ForeColor = System.Drawing.Color.Black
        Me.TxtCVLimit.HasParentCntrl = True
        Me.TxtCVLimit.HelpFieldName = ""
        Me.TxtCVLimit.HelpImage = Nothing
        Me.TxtCVLimit.HelpKeyField = ""
        Me.TxtCVLimit.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCVLimit.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCVLimit.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCVLimit.Location = New System.Drawing.Point(193, 21)
        Me.TxtCVLimit.MaxValue = 999999999999990.0R
        Me.TxtCVLimit.MinValue = 0.0R
        Me.TxtCVLimit.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDouble
        Me.TxtCVLimit.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtCVLimit.Name = "TxtCVLimit"
        Me.TxtCVLimit.OpenHelpUp = False
        Me.TxtCVLimit.PinCode = False
        Me.TxtCVLimit.Size = New System.Drawing.Size(92, 21)
        Me.TxtCVLimit.TabIndex = 53
        Me.TxtCVLimit.TableName = ""
        Me.TxtCVLimit.Text = "0"
        Me.TxtCVLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCVLimit.Visible = False
        '
        'TxtTAN
        '
        Me.TxtTAN.BackColor = System.Drawing.Color.White
        Me.TxtTAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTAN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
        Me.TxtTAN.Location = New System.Drawing.Point(667, 247)
        Me.TxtTAN.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtTAN.Mask = ">LLLL99999L"
        Me.TxtTAN.Name = "TxtTAN"
        Me.TxtTAN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTAN.Size = New System.Drawing.Size(93, 21)
        Me.TxtTAN.TabIndex = 36
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(12, 349)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(73, 13)
        Me.Label46.TabIndex = 637
        Me.Label46.Text = "Debit balance"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(263, 62)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(103, 15)
        Me.Label45.TabIndex = 636
        Me.Label45.Text = "Registration Date"
        '
        'btnCollectEOParty
        '
        Me.btnCollectEOParty.BackColor = System.Drawing.Color.White
        Me.btnCollectEOParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCollectEOParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCollectEOParty.FlatAppearance.BorderSize = 2
        Me.btnCollectEOParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollectEOParty.ForeColor = System.Drawing.Color.Maroon
        Me.btnCollectEOParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCollectEOParty.ImageKey = "(none)"
        Me.btnCollectEOParty.Location = New System.Drawing.Point(654, 30)
        Me.btnCollectEOParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCollectEOParty.Name = "btnCollectEOParty"
        Me.btnCollectEOParty.Size = New System.Drawing.Size(31, 23)
        Me.btnCollectEOParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Color_Office2007
        Me.btnCollectEOParty.TabIndex = 635
        Me.btnCollectEOParty.Text = "EO"
        Me.btnCollectEOParty.UseCompatibleTextRendering = True
        Me.btnCollectEOParty.UseVisualStyleBackColor = False
        Me.btnCollectEOParty.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(267, 395)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 13)
        Me.Label18.TabIndex = 547
        Me.Label18.Text = "Date of O/p Balance"
        '
        'btnCollectGParty
        '
        Me.btnCollectGParty.BackColor = System.Drawing.Color.White
        Me.btnCollectGParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCollectGParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCollectGParty.FlatAppearance.BorderSize = 2
        Me.btnCollectGParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollectGParty.ForeColor = System.Drawing.Color.Maroon
        Me.btnCollectGParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCollectGParty.ImageKey = "(none)"
        Me.btnCollectGParty.Location = New System.Drawing.Point(691, 30)
        Me.btnCollectGParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCollectGParty.Name = "btnCollectGParty"
        Me.btnCollectGParty.Size = New System.Drawing.Size(31, 23)
        Me.btnCollectGParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Color_Office2007
        Me.btnCollectGParty.TabIndex = 633
        Me.btnCollectGParty.Text = "Gst"
        Me.btnCollectGParty.UseCompatibleTextRendering = True
        Me.btnCollectGParty.UseVisualStyleBackColor = False
        Me.btnCollectGParty.Visible = False
        '
        'DtDate
        '
        Me.DtDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDate.AllowBlank = True
        Me.DtDate.CalOnUp = False
        Me.DtDate.calVisible = True
        Me.DtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDate.ForeColor = System.Drawing.Color.Black
        Me.DtDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
        Me.DtDate.Location = New System.Drawing.Point(376, 392)
        Me.DtDate.Mask = "00/00/0000"
        Me.DtDate.MaxDate = New Date(CType(0, Long))
        Me.DtDate.MinDate = New Date(CType(0, Long))
        Me.DtDate.Name = "DtDate"
        Me.DtDate.ShowCalButton = True
        Me.DtDate.Size = New System.Drawing.Size(65, 21)
        Me.DtDate.TabIndex = 46
        Me.DtDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDate.ToolTipText = "Invalid Date !!"
        Me.DtDate.ValidatingType = GetType(Date)
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAGENT.Location = New System.Drawing.Point(458, 109)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(77, 15)
        Me.LblAGENT.TabIndex = 464
        Me.LblAGENT.Text = "Agent (if any)"
        Me.LblAGENT.Visible = False
        '
        'TxtOPBAL
        '
        Me.TxtOPBAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPBAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.AllowHelp = False
        Me.TxtOPBAL.AllowsNegative = True
        Me.TxtOPBAL.AllowsSpaces = True
        Me.TxtOPBAL.AllowType = False
        Me.TxtOPBAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtOPBAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPBAL.CharCase = False
        Me.TxtOPBAL.conStr = Nothing
        Me.TxtOPBAL.DecimalsPlaces = CType(2, Short)
        Me.TxtOPBAL.EnableHelpButton = False
        Me.TxtOPBAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOPBAL.ForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.HasParentCntrl = True
        Me.TxtOPBAL.HelpFieldName = ""
        Me.TxtOPBAL.HelpImage = Nothing
        Me.TxtOPBAL.HelpKeyField = ""
        Me.TxtOPBAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPBAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.Location = New System.Drawing.Point(97, 392)
        Me.TxtOPBAL.MaxValue = 999999999999990.0R
        Me.TxtOPBAL.MinValue = 0.0R
        Me.TxtOPBAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myDouble
        Me.TxtOPBAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtOPBAL.Name = "TxtOPBAL"
        Me.TxtOPBAL.OpenHelpUp = False
        Me.TxtOPBAL.PinCode = False
        Me.TxtOPBAL.Size = New System.Drawing.Size(110, 21)
        Me.TxtOPBAL.TabIndex = 44
        Me.TxtOPBAL.TableName = ""
        Me.TxtOPBAL.Text = "0"
        Me.TxtOPBAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CboBType
        '
        Me.CboBType.BackColor = System.Drawing.Color.White
        Me.CboBType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBType.FormattingEnabled = True
        Me.CboBType.Items.AddRange(New Object() {"DB", "CR"})
        Me.CboBType.Location = New System.Drawing.Point(214, 391)
        Me.CboBType.Name = "CboBType"
        Me.CboBType.Size = New System.Drawing.Size(43, 23)
        Me.CboBType.TabIndex = 45
        '
        'LblOPBAL
        '
        Me.LblOPBAL.AutoSize = True
        Me.LblOPBAL.BackColor = System.Drawing.Color.White
        Me.LblOPBAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOPBAL.Location = New System.Drawing.Point(13, 394)
        Me.LblOPBAL.Name = "LblOPBAL"
        Me.LblOPBAL.Size = New System.Drawing.Size(74, 15)
        Me.LblOPBAL.TabIndex = 421
        Me.LblOPBAL.Text = "O/p Balance"
        Me.LblOPBAL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCollectParty
        '
        Me.btnCollectParty.BackColor = System.Drawing.Color.White
        Me.btnCollectParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCollectParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCollectParty.FlatAppearance.BorderSize = 2
        Me.btnCollectParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollectParty.ForeColor = System.Drawing.Color.Maroon
        Me.btnCollectParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCollectParty.ImageKey = "(none)"
        Me.btnCollectParty.Location = New System.Drawing.Point(728, 30)
        Me.btnCollectParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCollectParty.Name = "btnCollectParty"
        Me.btnCollectParty.Size = New System.Drawing.Size(31, 23)
        Me.btnCollectParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Color_Office2007
        Me.btnCollectParty.TabIndex = 632
        Me.btnCollectParty.Text = "Acc"
        Me.btnCollectParty.UseCompatibleTextRendering = True
        Me.btnCollectParty.UseVisualStyleBackColor = False
        Me.btnCollectParty.Visible = False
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
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = False
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.ChkAll = Nothing
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = "TYPE=1"
        Me.TxtAgentNm.DbFieldNames = New String(4) {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer(4) {350, 120, 120, 1, 1}
        Me.TxtAgentNm.DbGridHeadText = New String(4) {"Agent A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.mdb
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
        Me.TxtAgentNm.Location = New System.Drawing.Point(540, 106)
        Me.TxtAgentNm.MaxValue = 999999999999990.0R
        Me.TxtAgentNm.MinValue = 0.0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myString
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NumberOnly
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = True
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(220, 21)
        Me.TxtAgentNm.TabIndex = 16
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        Me.TxtAgentNm.Visible = False
        '
        'BtnBankDet
        '
        Me.BtnBankDet.BackColor = System.Drawing.Color.White
        Me.BtnBankDet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBankDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBankDet.FlatAppearance.BorderSize = 2
        Me.BtnBankDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankDet.ForeColor = System.Drawing.Color.Maroon
        Me.BtnBankDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBankDet.ImageKey = "(none)"
        Me.BtnBankDet.Location = New System.Drawing.Point(586, 385)
        Me.BtnBankDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBankDet.Name = "BtnBankDet"
        Me.BtnBankDet.Size = New System.Drawing.Size(72, 25)
        Me.BtnBankDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Color_Office2007
        Me.BtnBankDet.TabIndex = 631
        Me.BtnBankDet.Text = "Bank Detail"
        Me.BtnBankDet.UseCompatibleTextRendering = True
        Me.BtnBankDet.UseVisualStyleBackColor = False
        '
        'LblKM
        '
        Me.LblKM.AutoSize = True
        Me.LblKM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKM.Location = New System.Drawing.Point(636, 275)
        Me.LblKM.Name = "LblKM"
        Me.LblKM.Size = New System.Drawing.Size(82, 15)
        Me.LblKM.TabIndex = 630
        Me.LblKM.Text = "Distance(KM)"
        '
        'txtKM
        '
        Me.txtKM.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtKM.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKM.ActiveForeColor = System.Drawing.Color.Black
        Me.txtKM.AllowHelp = False
        Me.txtKM.AllowsNegative = False
        Me.txtKM.AllowsSpaces = True
        Me.txtKM.AllowType = False
        Me.txtKM.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CamelCase
        Me.txtKM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    End Sub

End Class
End Namespace
