Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EBILLEntry))
        Me.txtCGSTIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGSTIN.ForeColor = System.Drawing.Color.Black
        Me.txtCGSTIN.HasParentCntrl = True
        Me.txtCGSTIN.HelpFieldName = ""
        Me.txtCGSTIN.HelpImage = Nothing
        Me.txtCGSTIN.HelpKeyField = ""
        Me.txtCGSTIN.InActiveBackColor = System.Drawing.Color.White
        Me.txtCGSTIN.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCGSTIN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCGSTIN.Location = New System.Drawing.Point(76, 47)
        Me.txtCGSTIN.MaxValue = 999999999999999.0R
        Me.txtCGSTIN.MinValue = 0.0R
        Me.txtCGSTIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtCGSTIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtCGSTIN.Name = "txtCGSTIN"
        Me.txtCGSTIN.OpenHelpUp = False
        Me.txtCGSTIN.PinCode = False
        Me.txtCGSTIN.Size = New System.Drawing.Size(118, 21)
        Me.txtCGSTIN.TabIndex = 2
        Me.txtCGSTIN.TableName = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(197, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 14)
        Me.Label13.TabIndex = 676
        Me.Label13.Text = "PLACE"
        '
        'txtCAdd1
        '
        Me.txtCAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCAdd1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCAdd1.AllowHelp = False
        Me.txtCAdd1.AllowsNegative = False
        Me.txtCAdd1.AllowsSpaces = True
        Me.txtCAdd1.AllowType = False
        Me.txtCAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtCAdd1.CharCase = True
        Me.txtCAdd1.conStr = Nothing
        Me.txtCAdd1.DecimalsPlaces = CType(0, Short)
        Me.txtCAdd1.EnableHelpButton = False
        Me.txtCAdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCAdd1.ForeColor = System.Drawing.Color.Black
        Me.txtCAdd1.HasParentCntrl = True
        Me.txtCAdd1.HelpFieldName = ""
        Me.txtCAdd1.HelpImage = Nothing
        Me.txtCAdd1.HelpKeyField = ""
        Me.txtCAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.txtCAdd1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCAdd1.Location = New System.Drawing.Point(76, 70)
        Me.txtCAdd1.MaxValue = 999999999999999.0R
        Me.txtCAdd1.MinValue = 0.0R
        Me.txtCAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtCAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtCAdd1.Name = "txtCAdd1"
        Me.txtCAdd1.OpenHelpUp = False
        Me.txtCAdd1.PinCode = False
        Me.txtCAdd1.Size = New System.Drawing.Size(118, 21)
        Me.txtCAdd1.TabIndex = 4
        Me.txtCAdd1.TableName = ""
        '
        'txtCAdd2
        '
        Me.txtCAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCAdd2.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCAdd2.AllowHelp = False
        Me.txtCAdd2.AllowsNegative = False
        Me.txtCAdd2.AllowsSpaces = True
        Me.txtCAdd2.AllowType = False
        Me.txtCAdd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtCAdd2.CharCase = True
        Me.txtCAdd2.conStr = Nothing
        Me.txtCAdd2.DecimalsPlaces = CType(0, Short)
        Me.txtCAdd2.EnableHelpButton = False
        Me.txtCAdd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCAdd2.ForeColor = System.Drawing.Color.Black
        Me.txtCAdd2.HasParentCntrl = True
        Me.txtCAdd2.HelpFieldName = ""
        Me.txtCAdd2.HelpImage = Nothing
        Me.txtCAdd2.HelpKeyField = ""
        Me.txtCAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.txtCAdd2.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCAdd2.Location = New System.Drawing.Point(76, 94)
        Me.txtCAdd2.MaxValue = 999999999999999.0R
        Me.txtCAdd2.MinValue = 0.0R
        Me.txtCAdd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtCAdd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtCAdd2.Name = "txtCAdd2"
        Me.txtCAdd2.OpenHelpUp = False
        Me.txtCAdd2.PinCode = False
        Me.txtCAdd2.Size = New System.Drawing.Size(118, 21)
        Me.txtCAdd2.TabIndex = 5
        Me.txtCAdd2.TableName = ""
        '
        'cmbCState
        '
        Me.cmbCState.DropDownHeight = 200
        Me.cmbCState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCState.FormattingEnabled = True
        Me.cmbCState.IntegralHeight = False
        Me.cmbCState.Location = New System.Drawing.Point(238, 46)
        Me.cmbCState.Name = "cmbCState"
        Me.cmbCState.Size = New System.Drawing.Size(100, 22)
        Me.cmbCState.TabIndex = 3
        '
        'btnCHelp
        '
        Me.btnCHelp.Location = New System.Drawing.Point(312, 22)
        Me.btnCHelp.Name = "btnCHelp"
        Me.btnCHelp.Size = New System.Drawing.Size(27, 23)
        Me.btnCHelp.TabIndex = 1
        Me.btnCHelp.TabStop = False
        Me.btnCHelp.Text = "F1"
        Me.btnCHelp.UseVisualStyleBackColor = True
        Me.btnCHelp.Visible = False
        '
        'txtCId
        '
        Me.txtCId.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCId.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCId.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCId.AllowHelp = False
        Me.txtCId.AllowsNegative = False
        Me.txtCId.AllowsSpaces = True
        Me.txtCId.AllowType = False
        Me.txtCId.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtCId.CharCase = True
        Me.txtCId.conStr = Nothing
        Me.txtCId.DecimalsPlaces = CType(0, Short)
        Me.txtCId.EnableHelpButton = False
        Me.txtCId.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCId.ForeColor = System.Drawing.Color.Black
        Me.txtCId.HasParentCntrl = True
        Me.txtCId.HelpFieldName = ""
        Me.txtCId.HelpImage = Nothing
        Me.txtCId.HelpKeyField = ""
        Me.txtCId.InActiveBackColor = System.Drawing.Color.White
        Me.txtCId.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCId.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCId.Location = New System.Drawing.Point(76, 23)
        Me.txtCId.MaxValue = 999999999999999.0R
        Me.txtCId.MinValue = 0.0R
        Me.txtCId.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtCId.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtCId.Name = "txtCId"
        Me.txtCId.OpenHelpUp = False
        Me.txtCId.PinCode = False
        Me.txtCId.Size = New System.Drawing.Size(10, 21)
        Me.txtCId.TabIndex = 678
        Me.txtCId.TableName = ""
        Me.txtCId.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Honeydew
        Me.Panel3.Controls.Add(Me.txtPName)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.cmbDispatchState)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.txtPPlace)
        Me.Panel3.Controls.Add(Me.txtPPin)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.cmbPState)
        Me.Panel3.Controls.Add(Me.txtPAdd2)
        Me.Panel3.Controls.Add(Me.txtPAdd1)
        Me.Panel3.Controls.Add(Me.txtPGSTIN)
        Me.Panel3.Controls.Add(Me.lblPState)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lblPGSTIN)
        Me.Panel3.Controls.Add(Me.lblPName)
        Me.Panel3.Controls.Add(Me.btnPHelp)
        Me.Panel3.Controls.Add(Me.txtPId)
        Me.Panel3.Location = New System.Drawing.Point(5, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(357, 144)
        Me.Panel3.TabIndex = 1
        '
        'txtPName
        '
        Me.txtPName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPName.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPName.AllowHelp = False
        Me.txtPName.AllowsNegative = False
        Me.txtPName.AllowsSpaces = True
        Me.txtPName.AllowType = False
        Me.txtPName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPName.BackColor = System.Drawing.Color.White
        Me.txtPName.CharCase = True
        Me.txtPName.conStr = Nothing
        Me.txtPName.DecimalsPlaces = CType(0, Short)
        Me.txtPName.EnableHelpButton = False
        Me.txtPName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPName.ForeColor = System.Drawing.Color.Black
        Me.txtPName.HasParentCntrl = True
        Me.txtPName.HelpFieldName = ""
        Me.txtPName.HelpImage = Nothing
        Me.txtPName.HelpKeyField = ""
        Me.txtPName.InActiveBackColor = System.Drawing.Color.White
        Me.txtPName.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPName.Location = New System.Drawing.Point(74, 22)
        Me.txtPName.MaxValue = 999999999999999.0R
        Me.txtPName.MinValue = 0.0R
        Me.txtPName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtPName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtPName.Name = "txtPName"
        Me.txtPName.OpenHelpUp = False
        Me.txtPName.PinCode = False
        Me.txtPName.Size = New System.Drawing.Size(277, 21)
        Me.txtPName.TabIndex = 1
        Me.txtPName.TableName = ""
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Maroon
        Me.Label46.Location = New System.Drawing.Point(3, 120)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(121, 14)
        Me.Label46.TabIndex = 866
        Me.Label46.Text = "DISPATCH FROM STATE"
        '
        'cmbDispatchState
        '
        Me.cmbDispatchState.DropDownHeight = 200
        Me.cmbDispatchState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDispatchState.FormattingEnabled = True
        Me.cmbDispatchState.IntegralHeight = False
        Me.cmbDispatchState.Location = New System.Drawing.Point(136, 116)
        Me.cmbDispatchState.Name = "cmbDispatchState"
        Me.cmbDispatchState.Size = New System.Drawing.Size(215, 22)
        Me.cmbDispatchState.TabIndex = 865
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Honeydew
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(357, 16)
        Me.Label36.TabIndex = 693
        Me.Label36.Text = "BILL DESPATCH FROM"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPPlace
        '
        Me.txtPPlace.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPPlace.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPPlace.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPPlace.AllowHelp = False
        Me.txtPPlace.AllowsNegative = False
        Me.txtPPlace.AllowsSpaces = True
        Me.txtPPlace.AllowType = False
        Me.txtPPlace.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPPlace.CharCase = True
        Me.txtPPlace.conStr = Nothing
        Me.txtPPlace.DecimalsPlaces = CType(0, Short)
        Me.txtPPlace.EnableHelpButton = False
        Me.txtPPlace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPPlace.ForeColor = System.Drawing.Color.Black
        Me.txtPPlace.HasParentCntrl = True
        Me.txtPPlace.HelpFieldName = ""
        Me.txtPPlace.HelpImage = Nothing
        Me.txtPPlace.HelpKeyField = ""
        Me.txtPPlace.InActiveBackColor = System.Drawing.Color.White
        Me.txtPPlace.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPPlace.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPPlace.Location = New System.Drawing.Point(236, 69)
        Me.txtPPlace.MaxValue = 999999999999999.0R
        Me.txtPPlace.MinValue = 0.0R
        Me.txtPPlace.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtPPlace.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtPPlace.Name = "txtPPlace"
        Me.txtPPlace.OpenHelpUp = False
        Me.txtPPlace.PinCode = False
        Me.txtPPlace.Size = New System.Drawing.Size(114, 21)
        Me.txtPPlace.TabIndex = 6
        Me.txtPPlace.TableName = ""
        '
        'txtPPin
        '
        Me.txtPPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPPin.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPPin.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPPin.AllowHelp = False
        Me.txtPPin.AllowsNegative = False
        Me.txtPPin.AllowsSpaces = True
        Me.txtPPin.AllowType = False
        Me.txtPPin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPPin.CharCase = True
        Me.txtPPin.conStr = Nothing
        Me.txtPPin.DecimalsPlaces = CType(0, Short)
        Me.txtPPin.EnableHelpButton = False
        Me.txtPPin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPPin.ForeColor = System.Drawing.Color.Black
        Me.txtPPin.HasParentCntrl = True
        Me.txtPPin.HelpFieldName = ""
        Me.txtPPin.HelpImage = Nothing
        Me.txtPPin.HelpKeyField = ""
        Me.txtPPin.InActiveBackColor = System.Drawing.Color.White
        Me.txtPPin.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPPin.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPPin.Location = New System.Drawing.Point(236, 93)
        Me.txtPPin.MaxValue = 999999999999999.0R
        Me.txtPPin.MinValue = 0.0R
        Me.txtPPin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtPPin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtPPin.Name = "txtPPin"
        Me.txtPPin.OpenHelpUp = False
        Me.txtPPin.PinCode = False
        Me.txtPPin.Size = New System.Drawing.Size(114, 21)
        Me.txtPPin.TabIndex = 7
        Me.txtPPin.TableName = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(194, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 14)
        Me.Label7.TabIndex = 676
        Me.Label7.Text = "PIN"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(194, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 14)
        Me.Label6.TabIndex = 676
        Me.Label6.Text = "PLACE"
        '
        'cmbPState
        '
        Me.cmbPState.DropDownHeight = 200
        Me.cmbPState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPState.FormattingEnabled = True
        Me.cmbPState.IntegralHeight = False
        Me.cmbPState.Location = New System.Drawing.Point(236, 45)
        Me.cmbPState.Name = "cmbPState"
        Me.cmbPState.Size = New System.Drawing.Size(114, 22)
        Me.cmbPState.TabIndex = 3
        '
        'txtPAdd2
        '
        Me.txtPAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPAdd2.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPAdd2.AllowHelp = False
        Me.txtPAdd2.AllowsNegative = False
        Me.txtPAdd2.AllowsSpaces = True
        Me.txtPAdd2.AllowType = False
        Me.txtPAdd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPAdd2.CharCase = True
        Me.txtPAdd2.conStr = Nothing
        Me.txtPAdd2.DecimalsPlaces = CType(0, Short)
        Me.txtPAdd2.EnableHelpButton = False
        Me.txtPAdd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAdd2.ForeColor = System.Drawing.Color.Black
        Me.txtPAdd2.HasParentCntrl = True
        Me.txtPAdd2.HelpFieldName = ""
        Me.txtPAdd2.HelpImage = Nothing
        Me.txtPAdd2.HelpKeyField = ""
        Me.txtPAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.txtPAdd2.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPAdd2.Location = New System.Drawing.Point(74, 93)
        Me.txtPAdd2.MaxValue = 999999999999999.0R
        Me.txtPAdd2.MinValue = 0.0R
        Me.txtPAdd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtPAdd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtPAdd2.Name = "txtPAdd2"
        Me.txtPAdd2.OpenHelpUp = False
        Me.txtPAdd2.PinCode = False
        Me.txtPAdd2.Size = New System.Drawing.Size(118, 21)
        Me.txtPAdd2.TabIndex = 5
        Me.txtPAdd2.TableName = ""
        '
        'txtPAdd1
        '
        Me.txtPAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPAdd1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPAdd1.AllowHelp = False
        Me.txtPAdd1.AllowsNegative = False
        Me.txtPAdd1.AllowsSpaces = True
        Me.txtPAdd1.AllowType = False
        Me.txtPAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPAdd1.CharCase = True
        Me.txtPAdd1.conStr = Nothing
        Me.txtPAdd1.DecimalsPlaces = CType(0, Short)
        Me.txtPAdd1.EnableHelpButton = False
        Me.txtPAdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAdd1.ForeColor = System.Drawing.Color.Black
        Me.txtPAdd1.HasParentCntrl = True
        Me.txtPAdd1.HelpFieldName = ""
        Me.txtPAdd1.HelpImage = Nothing
        Me.txtPAdd1.HelpKeyField = ""
        Me.txtPAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.txtPAdd1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPAdd1.Location = New System.Drawing.Point(74, 69)
        Me.txtPAdd1.MaxValue = 999999999999999.0R
        Me.txtPAdd1.MinValue = 0.0R
        Me.txtPAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtPAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtPAdd1.Name = "txtPAdd1"
        Me.txtPAdd1.OpenHelpUp = False
        Me.txtPAdd1.PinCode = False
        Me.txtPAdd1.Size = New System.Drawing.Size(118, 21)
        Me.txtPAdd1.TabIndex = 4
        Me.txtPAdd1.TableName = ""
        '
        'txtPGSTIN
        '
        Me.txtPGSTIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPGSTIN.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPGSTIN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPGSTIN.AllowHelp = False
        Me.txtPGSTIN.AllowsNegative = False
        Me.txtPGSTIN.AllowsSpaces = True
        Me.txtPGSTIN.AllowType = False
        Me.txtPGSTIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPGSTIN.CharCase = True
        Me.txtPGSTIN.conStr = Nothing
        Me.txtPGSTIN.DecimalsPlaces = CType(0, Short)
        Me.txtPGSTIN.EnableHelpButton = False
        Me.txtPGSTIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPGSTIN.ForeColor = System.Drawing.Color.Black
        Me.txtPGSTIN.HasParentCntrl = True
        Me.txtPGSTIN.HelpFieldName = ""
        Me.txtPGSTIN.HelpImage = Nothing
        Me.txtPGSTIN.HelpKeyField = ""
        Me.txtPGSTIN.InActiveBackColor = System.Drawing.Color.White
        Me.txtPGSTIN.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPGSTIN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPGSTIN.Location = New System.Drawing.Point(74, 46)
        Me.txtPGSTIN.MaxValue = 999999999999999.0R
        Me.txtPGSTIN.MinValue = 0.0R
        Me.txtPGSTIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtPGSTIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtPGSTIN.Name = "txtPGSTIN"
        Me.txtPGSTIN.OpenHelpUp = False
        Me.txtPGSTIN.PinCode = False
        Me.txtPGSTIN.Size = New System.Drawing.Size(118, 21)
        Me.txtPGSTIN.TabIndex = 2
        Me.txtPGSTIN.TableName = ""
        '
        'lblPState
        '
        Me.lblPState.AutoSize = True
        Me.lblPState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPState.ForeColor = System.Drawing.Color.Maroon
        Me.lblPState.Location = New System.Drawing.Point(194, 49)
        Me.lblPState.Name = "lblPState"
        Me.lblPState.Size = New System.Drawing.Size(38, 14)
        Me.lblPState.TabIndex = 674
        Me.lblPState.Text = "STATE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 14)
        Me.Label5.TabIndex = 673
        Me.Label5.Text = "ADDRESS 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 14)
        Me.Label4.TabIndex = 673
        Me.Label4.Text = "ADDRESS 1"
        '
        'lblPGSTIN
        '
        Me.lblPGSTIN.AutoSize = True
        Me.lblPGSTIN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPGSTIN.ForeColor = System.Drawing.Color.Maroon
        Me.lblPGSTIN.Location = New System.Drawing.Point(3, 49)
        Me.lblPGSTIN.Name = "lblPGSTIN"
        Me.lblPGSTIN.Size = New System.Drawing.Size(37, 14)
        Me.lblPGSTIN.TabIndex = 673
        Me.lblPGSTIN.Text = "GSTIN"
        '
        'lblPName
        '
        Me.lblPName.AutoSize = True
        Me.lblPName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPName.Location = New System.Drawing.Point(3, 25)
        Me.lblPName.Name = "lblPName"
        Me.lblPName.Size = New System.Drawing.Size(41, 14)
        Me.lblPName.TabIndex = 672
        Me.lblPName.Text = "PARTY"
        '
        'btnPHelp
        '
        Me.btnPHelp.Location = New System.Drawing.Point(310, 21)
        Me.btnPHelp.Name = "btnPHelp"
        Me.btnPHelp.Size = New System.Drawing.Size(27, 23)
        Me.btnPHelp.TabIndex = 6
        Me.btnPHelp.TabStop = False
        Me.btnPHelp.Text = "F1"
        Me.btnPHelp.UseVisualStyleBackColor = True
        Me.btnPHelp.Visible = False
        '
        'txtPId
        '
        Me.txtPId.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPId.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPId.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPId.AllowHelp = False
        Me.txtPId.AllowsNegative = False
        Me.txtPId.AllowsSpaces = True
        Me.txtPId.AllowType = False
        Me.txtPId.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPId.CharCase = True
        Me.txtPId.conStr = Nothing
        Me.txtPId.DecimalsPlaces = CType(0, Short)
        Me.txtPId.EnableHelpButton = False
        Me.txtPId.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPId.ForeColor = System.Drawing.Color.Black
        Me.txtPId.HasParentCntrl = True
        Me.txtPId.HelpFieldName = ""
        Me.txtPId.HelpImage = Nothing
        Me.txtPId.HelpKeyField = ""
        Me.txtPId.InActiveBackColor = System.Drawing.Color.White
        Me.txtPId.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPId.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPId.Location = New System.Drawing.Point(74, 22)
        Me.txtPId.MaxValue = 999999999999999.0R
        Me.txtPId.MinValue = 0.0R
        Me.txtPId.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtPId.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtPId.Name = "txtPId"
        Me.txtPId.OpenHelpUp = False
        Me.txtPId.PinCode = False
        Me.txtPId.Size = New System.Drawing.Size(10, 21)
        Me.txtPId.TabIndex = 692
        Me.txtPId.TableName = ""
        Me.txtPId.Visible = False
        '
        'txtSubSupplyTypeOther
        '
        Me.txtSubSupplyTypeOther.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSubSupplyTypeOther.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSubSupplyTypeOther.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSubSupplyTypeOther.AllowHelp = False
        Me.txtSubSupplyTypeOther.AllowsNegative = False
        Me.txtSubSupplyTypeOther.AllowsSpaces = True
        Me.txtSubSupplyTypeOther.AllowType = False
        Me.txtSubSupplyTypeOther.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtSubSupplyTypeOther.BackColor = System.Drawing.Color.White
        Me.txtSubSupplyTypeOther.CharCase = True
        Me.txtSubSupplyTypeOther.conStr = Nothing
        Me.txtSubSupplyTypeOther.DecimalsPlaces = CType(0, Short)
        Me.txtSubSupplyTypeOther.EnableHelpButton = False
        Me.txtSubSupplyTypeOther.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubSupplyTypeOther.ForeColor = System.Drawing.Color.Black
        Me.txtSubSupplyTypeOther.HasParentCntrl = True
        Me.txtSubSupplyTypeOther.HelpFieldName = ""
        Me.txtSubSupplyTypeOther.HelpImage = Nothing
        Me.txtSubSupplyTypeOther.HelpKeyField = ""
        Me.txtSubSupplyTypeOther.InActiveBackColor = System.Drawing.Color.White
        Me.txtSubSupplyTypeOther.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSubSupplyTypeOther.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSubSupplyTypeOther.Location = New System.Drawing.Point(131, 55)
        Me.txtSubSupplyTypeOther.MaxValue = 999999999999999.0R
        Me.txtSubSupplyTypeOther.MinValue = 0.0R
        Me.txtSubSupplyTypeOther.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtSubSupplyTypeOther.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtSubSupplyTypeOther.Name = "txtSubSupplyTypeOther"
        Me.txtSubSupplyTypeOther.OpenHelpUp = False
        Me.txtSubSupplyTypeOther.PinCode = False
        Me.txtSubSupplyTypeOther.Size = New System.Drawing.Size(109, 21)
        Me.txtSubSupplyTypeOther.TabIndex = 3
        Me.txtSubSupplyTypeOther.TableName = ""
        '
        'pnlCGrid
        '
        Me.pnlCGrid.Controls.Add(Me.Label35)
        Me.pnlCGrid.Controls.Add(Me.LblCount)
        Me.pnlCGrid.Controls.Add(Me.BtnMNext)
        Me.pnlCGrid.Controls.Add(Me.btnJsonGenerate)
        Me.pnlCGrid.Controls.Add(Me.dgItem)
        Me.pnlCGrid.Controls.Add(Me.btnMBack)
        Me.pnlCGrid.Controls.Add(Me.txtCSearch)
        Me.pnlCGrid.Controls.Add(Me.lblCSearch)
        Me.pnlCGrid.Controls.Add(Me.BtnSave)
        Me.pnlCGrid.Controls.Add(Me.btnDnew)
        Me.pnlCGrid.Controls.Add(Me.btnDModify)
        Me.pnlCGrid.Controls.Add(Me.btnDRemove)
        Me.pnlCGrid.Controls.Add(Me.PnlTotal)
        Me.pnlCGrid.Location = New System.Drawing.Point(1, 273)
        Me.pnlCGrid.Name = "pnlCGrid"
        Me.pnlCGrid.Size = New System.Drawing.Size(780, 197)
        Me.pnlCGrid.TabIndex = 11
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Azure
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Brown
        Me.Label35.Location = New System.Drawing.Point(123, 113)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 13)
        Me.Label35.TabIndex = 661
        Me.Label35.Text = "Count"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCount
        '
        Me.LblCount.BackColor = System.Drawing.Color.LightYellow
        Me.LblCount.Enabled = False
        Me.LblCount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCount.Location = New System.Drawing.Point(163, 112)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.Size = New System.Drawing.Size(35, 16)
        Me.LblCount.TabIndex = 660
        Me.LblCount.Text = "0"
        Me.LblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnMNext
        '
        Me.BtnMNext.BackColor = System.Drawing.Color.Beige
        Me.BtnMNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMNext.Image = CType(resources.GetObject("BtnMNext.Image"), System.Drawing.Image)
        Me.BtnMNext.Location = New System.Drawing.Point(674, 113)
        Me.BtnMNext.Name = "BtnMNext"
        Me.BtnMNext.Size = New System.Drawing.Size(72, 40)
        Me.BtnMNext.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.strip
        Me.BtnMNext.TabIndex = 3
        Me.BtnMNext.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Part-B"
        Me.BtnMNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMNext.UseVisualStyleBackColor = False
        '
        'btnJsonGenerate
        '
        Me.btnJsonGenerate.BackColor = System.Drawing.Color.White
        Me.btnJsonGenerate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJsonGenerate.ForeColor = System.Drawing.Color.Purple
        Me.btnJsonGenerate.Image = Global.My.Resources.Resources.jsonicon1
        Me.btnJsonGenerate.Location = New System.Drawing.Point(247, 113)
        Me.btnJsonGenerate.Name = "btnJsonGenerate"
        Me.btnJsonGenerate.Size = New System.Drawing.Size(92, 40)
        Me.btnJsonGenerate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.strip
        Me.btnJsonGenerate.TabIndex = 1
        Me.btnJsonGenerate.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON"
        Me.btnJsonGenerate.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnJsonGenerate.UseMnemonic = False
        Me.btnJsonGenerate.UseVisualStyleBackColor = False
        '
        'dgItem
        '
        Me.dgItem.AllowUserToAddRows = False
        Me.dgItem.AllowUserToDeleteRows = False
        Me.dgItem.AllowUserToResizeRows = False
        Me.dgItem.BackgroundColor = System.Drawing.Color.Ivory
        Me.dgItem.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgItem.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgItem.EnableHeadersVisualStyles = False
        Me.dgItem.Location = New System.Drawing.Point(36, 3)
        Me.dgItem.MultiSelect = False
        Me.dgItem.Name = "dgItem"
        Me.dgItem.ReadOnly = True
        Me.dgItem.Size = New System.Drawing.Size(709, 109)
        Me.dgItem.TabIndex = 1
        Me.dgItem.TabStop = False
        '
        'btnMBack
        '
        Me.btnMBack.BackColor = System.Drawing.Color.MistyRose
        Me.btnMBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMBack.Image = CType(resources.GetObject("btnMBack.Image"), System.Drawing.Image)
        Me.btnMBack.Location = New System.Drawing.Point(37, 114)
        Me.btnMBack.Name = "btnMBack"
        Me.btnMBack.Size = New System.Drawing.Size(72, 38)
        Me.btnMBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.strip
        Me.btnMBack.TabIndex = 7
        Me.btnMBack.TabStop = False
        Me.btnMBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnMBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnMBack.UseVisualStyleBackColor = False
        '
        'txtCSearch
        '
        Me.txtCSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCSearch.AllowHelp = False
        Me.txtCSearch.AllowsNegative = False
        Me.txtCSearch.AllowsSpaces = True
        Me.txtCSearch.AllowType = False
        Me.txtCSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtCSearch.BackColor = System.Drawing.Color.Ivory
        Me.txtCSearch.CharCase = True
        Me.txtCSearch.conStr = Nothing
        Me.txtCSearch.DecimalsPlaces = CType(0, Short)
        Me.txtCSearch.EnableHelpButton = False
        Me.txtCSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSearch.ForeColor = System.Drawing.Color.Black
        Me.txtCSearch.HasParentCntrl = True
        Me.txtCSearch.HelpFieldName = ""
        Me.txtCSearch.HelpImage = Nothing
        Me.txtCSearch.HelpKeyField = ""
        Me.txtCSearch.InActiveBackColor = System.Drawing.Color.White
        Me.txtCSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCSearch.Location = New System.Drawing.Point(155, 130)
        Me.txtCSearch.MaxValue = 999999999999999.0R
        Me.txtCSearch.MinValue = 0.0R
        Me.txtCSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.FreeText
        Me.txtCSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.txtCSearch.Name = "txtCSearch"
        Me.txtCSearch.OpenHelpUp = False
        Me.txtCSearch.PinCode = False
        Me.txtCSearch.Size = New System.Drawing.Size(87, 20)
        Me.txtCSearch.TabIndex = 661
        Me.txtCSearch.TableName = ""
        Me.txtCSearch.TabStop = False
        '
        'lblCSearch
        '
        Me.lblCSearch.AutoSize = True
        Me.lblCSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSearch.Location = New System.Drawing.Point(109, 133)
        Me.lblCSearch.Name = "lblCSearch"
        Me.lblCSearch.Size = New System.Drawing.Size(46, 15)
        Me.lblCSearch.TabIndex = 662
        Me.lblCSearch.Text = "Search"
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(591, 113)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(77, 40)
        Me.BtnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.strip
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.TabStop = False
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'btnDnew
        '
        Me.btnDnew.BackColor = System.Drawing.Color.White
        Me.btnDnew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDnew.Image = CType(resources.GetObject("btnDnew.Image"), System.Drawing.Image)
        Me.btnDnew.Location = New System.Drawing.Point(344, 113)
        Me.btnDnew.Name = "btnDnew"
        Me.btnDnew.Size = New System.Drawing.Size(74, 40)
        Me.btnDnew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.strip
        Me.btnDnew.TabIndex = 24
        Me.btnDnew.TabStop = False
        Me.btnDnew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnDnew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDnew.UseVisualStyleBackColor = False
        '
        'btnDModify
        '
        Me.btnDModify.BackColor = System.Drawing.Color.Honeydew
        Me.btnDModify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDModify.Image = CType(resources.GetObject("btnDModify.Image"), System.Drawing.Image)
        Me.btnDModify.Location = New System.Drawing.Point(423, 113)
        Me.btnDModify.Name = "btnDModify"
        Me.btnDModify.Size = New System.Drawing.Size(73, 40)
        Me.btnDModify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.strip
        Me.btnDModify.TabIndex = 25
        Me.btnDModify.TabStop = False
        Me.btnDModify.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.btnDModify.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDModify.UseVisualStyleBackColor = False
        '
        'btnDRemove
        '
        Me.btnDRemove.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnDRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDRemove.Image = CType(resources.GetObject("btnDRemove.Image"), System.Drawing.Image)
        Me.btnDRemove.Location = New System.Drawing.Point(501, 113)
        Me.btnDRemove.Name = "btnDRemove"
        Me.btnDRemove.Size = New System.Drawing.Size(85, 40)
        Me.btnDRemove.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.strip
        Me.btnDRemove.TabIndex = 26
        Me.btnDRemove.TabStop = False
        Me.btnDRemove.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.btnDRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDRemove.UseVisualStyleBackColor = False
        '
        'PnlTotal
        '
        Me.PnlTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlTotal.Controls.Add(Me.CmbRounded)
        Me.PnlTotal.Controls.Add(Me.Label24)
        Me.PnlTotal.Controls.Add(Me.TxtRndof)
        Me.PnlTotal.Controls.Add(Me.TxtTGsVal)
        Me.PnlTotal.Controls.Add(Me.TxtTAdd)
        Me.PnlTotal.Controls.Add(Me.lblTGs)
        Me.PnlTotal.Controls.Add(Me.TxtTNetVal)
        Me.PnlTotal.Controls.Add(Me.LblTNetVal)
        Me.PnlTotal.Controls.Add(Me.lblTIGST)
        Me.PnlTotal.Controls.Add(Me.txtTCESS)
        Me.PnlTotal.Controls.Add(Me.lblTCGST)
        Me.PnlTotal.Controls.Add(Me.txtTSGST)
        Me.PnlTotal.Controls.Add(Me.lblTSGST)
        Me.PnlTotal.Controls.Add(Me.txtTCGST)
        Me.PnlTotal.Controls.Add(Me.lblTCESS)
        Me.PnlTotal.Controls.Add(Me.txtTIGST)
        Me.PnlTotal.Controls.Add(Me.LblTval)
        Me.PnlTotal.Controls.Add(Me.txtTval)
        Me.PnlTotal.Controls.Add(Me.lblcharges)
        Me.PnlTotal.Location = New System.Drawing.Point(36, 155)
        Me.PnlTotal.Name = "PnlTotal"
        Me.PnlTotal.Size = New System.Drawing.Size(709, 45)
        Me.PnlTotal.TabIndex = 689
        '
        'CmbRounded
        '
        Me.CmbRounded.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRounded.FormattingEnabled = True
        Me.CmbRounded.Items.AddRange(New Object() {"No", "Nearest", "Up", "Down", "Manual"})
        Me.CmbRounded.Location = New System.Drawing.Point(521, 18)
        Me.CmbRounded.Name = "CmbRounded"
        Me.CmbRounded.Size = New System.Drawing.Size(56, 22)
        Me.CmbRounded.TabIndex = 643
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(530, 4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 14)
        Me.Label24.TabIndex = 645
        Me.Label24.Text = "RNDOFF"
        '
        'TxtRndof
        '
        Me.TxtRndof.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRndof.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtRndof.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRndof.AllowHelp = False
        Me.TxtRndof.AllowsNegative = False
        Me.TxtRndof.AllowsSpaces = True
        Me.TxtRndof.AllowType = False
        Me.TxtRndof.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtRndof.BackColor = System.Drawing.Color.White
        Me.TxtRndof.CharCase = True
        Me.TxtRndof.conStr = Nothing
        Me.TxtRndof.DecimalsPlaces = CType(2, Short)
        Me.TxtRndof.Enabled = False
        Me.TxtRndof.EnableHelpButton = False
        Me.TxtRndof.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRndof.ForeColor = System.Drawing.Color.Black
        Me.TxtRndof.HasParentCntrl = True
        Me.TxtRndof.HelpFieldName = ""
        Me.TxtRndof.HelpImage = Nothing
        Me.TxtRndof.HelpKeyField = ""
        Me.TxtRndof.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRndof.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtRndof.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRndof.Location = New System.Drawing.Point(579, 19)
        Me.TxtRndof.MaxValue = 999999999999999.0R
        Me.TxtRndof.MinValue = 0.0R
        Me.TxtRndof.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.ReadOnly
        Me.TxtRndof.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.TxtRndof.Name = "TxtRndof"
        Me.TxtRndof.OpenHelpUp = False
        Me.TxtRndof.PinCode = False
        Me.TxtRndof.ReadOnly = True
        Me.TxtRndof.Size = New System.Drawing.Size(36, 20)
        Me.TxtRndof.TabIndex = 644
        Me.TxtRndof.TableName = ""
        Me.TxtRndof.Text = "0.00"
        Me.TxtRndof.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTGsVal
        '
        Me.TxtTGsVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTGsVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtTGsVal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTGsVal.AllowHelp = False
        Me.TxtTGsVal.AllowsNegative = False
        Me.TxtTGsVal.AllowsSpaces = True
        Me.TxtTGsVal.AllowType = False
        Me.TxtTGsVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtTGsVal.BackColor = System.Drawing.Color.White
        Me.TxtTGsVal.CharCase = True
        Me.TxtTGsVal.conStr = Nothing
        Me.TxtTGsVal.DecimalsPlaces = CType(2, Short)
        Me.TxtTGsVal.Enabled = False
        Me.TxtTGsVal.EnableHelpButton = False
        Me.TxtTGsVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTGsVal.ForeColor = System.Drawing.Color.Black
        Me.TxtTGsVal.HasParentCntrl = True
        Me.TxtTGsVal.HelpFieldName = ""
        Me.TxtTGsVal.HelpImage = Nothing
        Me.TxtTGsVal.HelpKeyField = ""
        Me.TxtTGsVal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTGsVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtTGsVal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTGsVal.Location = New System.Drawing.Point(22, 19)
        Me.TxtTGsVal.MaxValue = 999999999999999.0R
        Me.TxtTGsVal.MinValue = 0.0R
        Me.TxtTGsVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.ReadOnly
        Me.TxtTGsVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.TxtTGsVal.Name = "TxtTGsVal"
        Me.TxtTGsVal.OpenHelpUp = False
        Me.TxtTGsVal.PinCode = False
        Me.TxtTGsVal.ReadOnly = True
        Me.TxtTGsVal.Size = New System.Drawing.Size(76, 20)
        Me.TxtTGsVal.TabIndex = 34
        Me.TxtTGsVal.TableName = ""
        Me.TxtTGsVal.Text = "0.00"
        Me.TxtTGsVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTAdd
        '
        Me.TxtTAdd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTAdd.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTAdd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTAdd.AllowHelp = False
        Me.TxtTAdd.AllowsNegative = True
        Me.TxtTAdd.AllowsSpaces = True
        Me.TxtTAdd.AllowType = False
        Me.TxtTAdd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtTAdd.CharCase = True
        Me.TxtTAdd.conStr = Nothing
        Me.TxtTAdd.DecimalsPlaces = CType(2, Short)
        Me.TxtTAdd.EnableHelpButton = False
        Me.TxtTAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTAdd.ForeColor = System.Drawing.Color.Black
        Me.TxtTAdd.HasParentCntrl = True
        Me.TxtTAdd.HelpFieldName = ""
        Me.TxtTAdd.HelpImage = Nothing
        Me.TxtTAdd.HelpKeyField = ""
        Me.TxtTAdd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTAdd.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtTAdd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTAdd.Location = New System.Drawing.Point(462, 19)
        Me.TxtTAdd.MaxValue = 999999999999999.0R
        Me.TxtTAdd.MinValue = 0.0R
        Me.TxtTAdd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.ReadOnly
        Me.TxtTAdd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.TxtTAdd.Name = "TxtTAdd"
        Me.TxtTAdd.OpenHelpUp = False
        Me.TxtTAdd.PinCode = False
        Me.TxtTAdd.Size = New System.Drawing.Size(57, 21)
        Me.TxtTAdd.TabIndex = 642
        Me.TxtTAdd.TableName = ""
        Me.TxtTAdd.Text = "0.00"
        Me.TxtTAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTGs
        '
        Me.lblTGs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGs.Location = New System.Drawing.Point(20, 4)
        Me.lblTGs.Name = "lblTGs"
        Me.lblTGs.Size = New System.Drawing.Size(82, 14)
        Me.lblTGs.TabIndex = 550
        Me.lblTGs.Text = "GOODS VALUE"
        '
        'TxtTNetVal
        '
        Me.TxtTNetVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTNetVal.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtTNetVal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTNetVal.AllowHelp = False
        Me.TxtTNetVal.AllowsNegative = False
        Me.TxtTNetVal.AllowsSpaces = True
        Me.TxtTNetVal.AllowType = False
        Me.TxtTNetVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtTNetVal.BackColor = System.Drawing.Color.OldLace
        Me.TxtTNetVal.CharCase = True
        Me.TxtTNetVal.conStr = Nothing
        Me.TxtTNetVal.DecimalsPlaces = CType(2, Short)
        Me.TxtTNetVal.Enabled = False
        Me.TxtTNetVal.EnableHelpButton = False
        Me.TxtTNetVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTNetVal.ForeColor = System.Drawing.Color.Black
        Me.TxtTNetVal.HasParentCntrl = True
        Me.TxtTNetVal.HelpFieldName = ""
        Me.TxtTNetVal.HelpImage = Nothing
        Me.TxtTNetVal.HelpKeyField = ""
        Me.TxtTNetVal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTNetVal.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtTNetVal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTNetVal.Location = New System.Drawing.Point(102, 19)
        Me.TxtTNetVal.MaxValue = 999999999999999.0R
        Me.TxtTNetVal.MinValue = 0.0R
        Me.TxtTNetVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.ReadOnly
        Me.TxtTNetVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Others
        Me.TxtTNetVal.Name = "TxtTNetVal"
        Me.TxtTNetVal.OpenHelpUp = False
        Me.TxtTNetVal.PinCode = False
        Me.TxtTNetVal.ReadOnly = True
        Me.TxtTNetVal.Size = New System.Drawing.Size(90, 20)
        Me.TxtTNetVal.TabIndex = 36
        Me.TxtTNetVal.TableName = ""
    End Sub
End Class
End Namespace
