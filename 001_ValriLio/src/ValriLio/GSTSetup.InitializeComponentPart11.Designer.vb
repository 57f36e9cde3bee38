Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.Label86.Size = New System.Drawing.Size(14, 15)
        Me.Label86.TabIndex = 381
        Me.Label86.Text = "7"
        Me.TxtQ7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.AllowHelp = False
        Me.TxtQ7.AllowsNegative = False
        Me.TxtQ7.AllowsSpaces = True
        Me.TxtQ7.AllowType = False
        Me.TxtQ7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQ7.CharCase = True
        Me.TxtQ7.conStr = Nothing
        Me.TxtQ7.DecimalsPlaces = CType(0, Short)
        Me.TxtQ7.EnableHelpButton = False
        Me.TxtQ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ7.ForeColor = System.Drawing.Color.Black
        Me.TxtQ7.HasParentCntrl = True
        Me.TxtQ7.HelpFieldName = ""
        Me.TxtQ7.HelpImage = Nothing
        Me.TxtQ7.HelpKeyField = ""
        Me.TxtQ7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.Location = New System.Drawing.Point(330, 77)
        Me.TxtQ7.MaxLength = 5
        Me.TxtQ7.MaxValue = 999999999999999.0R
        Me.TxtQ7.MinValue = 0R
        Me.TxtQ7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQ7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQ7.Name = "TxtQ7"
        Me.TxtQ7.OpenHelpUp = False
        Me.TxtQ7.PinCode = False
        Me.TxtQ7.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ7.TabIndex = 12
        Me.TxtQ7.TableName = ""
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(289, 58)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(14, 15)
        Me.Label87.TabIndex = 379
        Me.Label87.Text = "6"
        '
        'TxtQ6
        '
        Me.TxtQ6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.AllowHelp = False
        Me.TxtQ6.AllowsNegative = False
        Me.TxtQ6.AllowsSpaces = True
        Me.TxtQ6.AllowType = False
        Me.TxtQ6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQ6.CharCase = True
        Me.TxtQ6.conStr = Nothing
        Me.TxtQ6.DecimalsPlaces = CType(0, Short)
        Me.TxtQ6.EnableHelpButton = False
        Me.TxtQ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ6.ForeColor = System.Drawing.Color.Black
        Me.TxtQ6.HasParentCntrl = True
        Me.TxtQ6.HelpFieldName = ""
        Me.TxtQ6.HelpImage = Nothing
        Me.TxtQ6.HelpKeyField = ""
        Me.TxtQ6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.Location = New System.Drawing.Point(277, 77)
        Me.TxtQ6.MaxLength = 5
        Me.TxtQ6.MaxValue = 999999999999999.0R
        Me.TxtQ6.MinValue = 0R
        Me.TxtQ6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQ6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQ6.Name = "TxtQ6"
        Me.TxtQ6.OpenHelpUp = False
        Me.TxtQ6.PinCode = False
        Me.TxtQ6.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ6.TabIndex = 11
        Me.TxtQ6.TableName = ""
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(236, 58)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(14, 15)
        Me.Label88.TabIndex = 377
        Me.Label88.Text = "5"
        '
        'TxtQ5
        '
        Me.TxtQ5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.AllowHelp = False
        Me.TxtQ5.AllowsNegative = False
        Me.TxtQ5.AllowsSpaces = True
        Me.TxtQ5.AllowType = False
        Me.TxtQ5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQ5.CharCase = True
        Me.TxtQ5.conStr = Nothing
        Me.TxtQ5.DecimalsPlaces = CType(0, Short)
        Me.TxtQ5.EnableHelpButton = False
        Me.TxtQ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ5.ForeColor = System.Drawing.Color.Black
        Me.TxtQ5.HasParentCntrl = True
        Me.TxtQ5.HelpFieldName = ""
        Me.TxtQ5.HelpImage = Nothing
        Me.TxtQ5.HelpKeyField = ""
        Me.TxtQ5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.Location = New System.Drawing.Point(224, 77)
        Me.TxtQ5.MaxLength = 5
        Me.TxtQ5.MaxValue = 999999999999999.0R
        Me.TxtQ5.MinValue = 0R
        Me.TxtQ5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQ5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQ5.Name = "TxtQ5"
        Me.TxtQ5.OpenHelpUp = False
        Me.TxtQ5.PinCode = False
        Me.TxtQ5.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ5.TabIndex = 10
        Me.TxtQ5.TableName = ""
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(183, 58)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(14, 15)
        Me.Label89.TabIndex = 375
        Me.Label89.Text = "4"
        '
        'TxtQ4
        '
        Me.TxtQ4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.AllowHelp = False
        Me.TxtQ4.AllowsNegative = False
        Me.TxtQ4.AllowsSpaces = True
        Me.TxtQ4.AllowType = False
        Me.TxtQ4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQ4.CharCase = True
        Me.TxtQ4.conStr = Nothing
        Me.TxtQ4.DecimalsPlaces = CType(0, Short)
        Me.TxtQ4.EnableHelpButton = False
        Me.TxtQ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ4.ForeColor = System.Drawing.Color.Black
        Me.TxtQ4.HasParentCntrl = True
        Me.TxtQ4.HelpFieldName = ""
        Me.TxtQ4.HelpImage = Nothing
        Me.TxtQ4.HelpKeyField = ""
        Me.TxtQ4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.Location = New System.Drawing.Point(171, 77)
        Me.TxtQ4.MaxLength = 5
        Me.TxtQ4.MaxValue = 999999999999999.0R
        Me.TxtQ4.MinValue = 0R
        Me.TxtQ4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQ4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQ4.Name = "TxtQ4"
        Me.TxtQ4.OpenHelpUp = False
        Me.TxtQ4.PinCode = False
        Me.TxtQ4.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ4.TabIndex = 9
        Me.TxtQ4.TableName = ""
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(130, 58)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(14, 15)
        Me.Label90.TabIndex = 373
        Me.Label90.Text = "3"
        '
        'TxtQ3
        '
        Me.TxtQ3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.AllowHelp = False
        Me.TxtQ3.AllowsNegative = False
        Me.TxtQ3.AllowsSpaces = True
        Me.TxtQ3.AllowType = False
        Me.TxtQ3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQ3.CharCase = True
        Me.TxtQ3.conStr = Nothing
        Me.TxtQ3.DecimalsPlaces = CType(0, Short)
        Me.TxtQ3.EnableHelpButton = False
        Me.TxtQ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ3.ForeColor = System.Drawing.Color.Black
        Me.TxtQ3.HasParentCntrl = True
        Me.TxtQ3.HelpFieldName = ""
        Me.TxtQ3.HelpImage = Nothing
        Me.TxtQ3.HelpKeyField = ""
        Me.TxtQ3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.Location = New System.Drawing.Point(118, 77)
        Me.TxtQ3.MaxLength = 5
        Me.TxtQ3.MaxValue = 999999999999999.0R
        Me.TxtQ3.MinValue = 0R
        Me.TxtQ3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQ3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQ3.Name = "TxtQ3"
        Me.TxtQ3.OpenHelpUp = False
        Me.TxtQ3.PinCode = False
        Me.TxtQ3.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ3.TabIndex = 8
        Me.TxtQ3.TableName = ""
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(77, 58)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(14, 15)
        Me.Label91.TabIndex = 371
        Me.Label91.Text = "2"
        '
        'TxtQ2
        '
        Me.TxtQ2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.AllowHelp = False
        Me.TxtQ2.AllowsNegative = False
        Me.TxtQ2.AllowsSpaces = True
        Me.TxtQ2.AllowType = False
        Me.TxtQ2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQ2.CharCase = True
        Me.TxtQ2.conStr = Nothing
        Me.TxtQ2.DecimalsPlaces = CType(0, Short)
        Me.TxtQ2.EnableHelpButton = False
        Me.TxtQ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ2.ForeColor = System.Drawing.Color.Black
        Me.TxtQ2.HasParentCntrl = True
        Me.TxtQ2.HelpFieldName = ""
        Me.TxtQ2.HelpImage = Nothing
        Me.TxtQ2.HelpKeyField = ""
        Me.TxtQ2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.Location = New System.Drawing.Point(65, 77)
        Me.TxtQ2.MaxLength = 5
        Me.TxtQ2.MaxValue = 999999999999999.0R
        Me.TxtQ2.MinValue = 0R
        Me.TxtQ2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQ2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQ2.Name = "TxtQ2"
        Me.TxtQ2.OpenHelpUp = False
        Me.TxtQ2.PinCode = False
        Me.TxtQ2.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ2.TabIndex = 7
        Me.TxtQ2.TableName = ""
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(24, 58)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(14, 15)
        Me.Label92.TabIndex = 369
        Me.Label92.Text = "1"
        '
        'TxtQ1
        '
        Me.TxtQ1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.AllowHelp = False
        Me.TxtQ1.AllowsNegative = False
        Me.TxtQ1.AllowsSpaces = True
        Me.TxtQ1.AllowType = False
        Me.TxtQ1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQ1.CharCase = True
        Me.TxtQ1.conStr = Nothing
        Me.TxtQ1.DecimalsPlaces = CType(0, Short)
        Me.TxtQ1.EnableHelpButton = False
        Me.TxtQ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ1.ForeColor = System.Drawing.Color.Black
        Me.TxtQ1.HasParentCntrl = True
        Me.TxtQ1.HelpFieldName = ""
        Me.TxtQ1.HelpImage = Nothing
        Me.TxtQ1.HelpKeyField = ""
        Me.TxtQ1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.Location = New System.Drawing.Point(12, 77)
        Me.TxtQ1.MaxLength = 5
        Me.TxtQ1.MaxValue = 999999999999999.0R
        Me.TxtQ1.MinValue = 0R
        Me.TxtQ1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQ1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQ1.Name = "TxtQ1"
        Me.TxtQ1.OpenHelpUp = False
        Me.TxtQ1.PinCode = False
        Me.TxtQ1.Size = New System.Drawing.Size(42, 21)
        Me.TxtQ1.TabIndex = 6
        Me.TxtQ1.TableName = ""
        '
        'pnlTitleChange
        '
        Me.pnlTitleChange.BackColor = System.Drawing.Color.White
        Me.pnlTitleChange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTitleChange.Controls.Add(Me.chkINVGDCOMM)
        Me.pnlTitleChange.Controls.Add(Me.txtTVehInfo)
        Me.pnlTitleChange.Controls.Add(Me.Label169)
        Me.pnlTitleChange.Controls.Add(Me.ChkHP2COPY)
        Me.pnlTitleChange.Controls.Add(Me.TxtTCForHP)
        Me.pnlTitleChange.Controls.Add(Me.Label164)
        Me.pnlTitleChange.Controls.Add(Me.TxtTCForCash)
        Me.pnlTitleChange.Controls.Add(Me.Label165)
        Me.pnlTitleChange.Controls.Add(Me.ChkBRECONDATE)
        Me.pnlTitleChange.Controls.Add(Me.ChkRemFocus)
        Me.pnlTitleChange.Controls.Add(Me.TxtPerformaTitle)
        Me.pnlTitleChange.Controls.Add(Me.Label162)
        Me.pnlTitleChange.Controls.Add(Me.TxtQuotTitle)
        Me.pnlTitleChange.Controls.Add(Me.Label163)
        Me.pnlTitleChange.Controls.Add(Me.TxtTIColor)
        Me.pnlTitleChange.Controls.Add(Me.Label159)
        Me.pnlTitleChange.Controls.Add(Me.TxtTIModel)
        Me.pnlTitleChange.Controls.Add(Me.Label160)
        Me.pnlTitleChange.Controls.Add(Me.TxtTIPackages)
        Me.pnlTitleChange.Controls.Add(Me.Label161)
        Me.pnlTitleChange.Controls.Add(Me.ChkUpdtRtPrt)
        Me.pnlTitleChange.Controls.Add(Me.chkJobExpRt)
        Me.pnlTitleChange.Controls.Add(Me.txtTIVNO)
        Me.pnlTitleChange.Controls.Add(Me.Label158)
        Me.pnlTitleChange.Controls.Add(Me.Label157)
        Me.pnlTitleChange.Controls.Add(Me.ChkPrnICd2)
        Me.pnlTitleChange.Controls.Add(Me.ChkClrInv)
        Me.pnlTitleChange.Controls.Add(Me.TxtTIDELChal)
        Me.pnlTitleChange.Controls.Add(Me.Label156)
        Me.pnlTitleChange.Controls.Add(Me.Label154)
        Me.pnlTitleChange.Controls.Add(Me.TxtCh3)
        Me.pnlTitleChange.Controls.Add(Me.TxtCh2)
        Me.pnlTitleChange.Controls.Add(Me.TxtJLbl1)
        Me.pnlTitleChange.Controls.Add(Me.TxtJLbl2)
        Me.pnlTitleChange.Controls.Add(Me.TxtLbl2Dec)
        Me.pnlTitleChange.Controls.Add(Me.TxtLbl1Dec)
        Me.pnlTitleChange.Controls.Add(Me.ChkLbl2Num)
        Me.pnlTitleChange.Controls.Add(Me.ChkMedBatch)
        Me.pnlTitleChange.Controls.Add(Me.ChkLblTot2)
        Me.pnlTitleChange.Controls.Add(Me.btnTitleBack)
        Me.pnlTitleChange.Controls.Add(Me.TxtBussLine)
        Me.pnlTitleChange.Controls.Add(Me.Label120)
        Me.pnlTitleChange.Controls.Add(Me.TxtSUPPP)
        Me.pnlTitleChange.Controls.Add(Me.Label121)
        Me.pnlTitleChange.Controls.Add(Me.TxtCUSTP)
        Me.pnlTitleChange.Controls.Add(Me.Label122)
        Me.pnlTitleChange.Controls.Add(Me.TxtTransP)
        Me.pnlTitleChange.Controls.Add(Me.Label123)
        Me.pnlTitleChange.Controls.Add(Me.Label41)
        Me.pnlTitleChange.Controls.Add(Me.ChkLbl2)
        Me.pnlTitleChange.Controls.Add(Me.ChkLbl1)
        Me.pnlTitleChange.Controls.Add(Me.chkTextInv)
        Me.pnlTitleChange.Controls.Add(Me.ChkJLbl1)
        Me.pnlTitleChange.Controls.Add(Me.ChkJLbl2)
        Me.pnlTitleChange.Controls.Add(Me.txtIntrCode)
        Me.pnlTitleChange.Controls.Add(Me.Label62)
        Me.pnlTitleChange.Controls.Add(Me.Label50)
        Me.pnlTitleChange.Controls.Add(Me.Label63)
        Me.pnlTitleChange.Controls.Add(Me.TxtConsStr)
        Me.pnlTitleChange.Controls.Add(Me.txtVendorId)
        Me.pnlTitleChange.Controls.Add(Me.Label37)
        Me.pnlTitleChange.Controls.Add(Me.Label36)
        Me.pnlTitleChange.Controls.Add(Me.TxtAgnStr)
        Me.pnlTitleChange.Controls.Add(Me.txtOrdNo)
        Me.pnlTitleChange.Controls.Add(Me.Label39)
        Me.pnlTitleChange.Controls.Add(Me.txtChalNo)
        Me.pnlTitleChange.Controls.Add(Me.LblCh1)
        Me.pnlTitleChange.Controls.Add(Me.TxtCh1)
        Me.pnlTitleChange.Controls.Add(Me.Label40)
        Me.pnlTitleChange.Controls.Add(Me.Label38)
        Me.pnlTitleChange.Controls.Add(Me.TxtProdStr)
        Me.pnlTitleChange.Controls.Add(Me.ChkLbl2date)
        Me.pnlTitleChange.Controls.Add(Me.ChkLblTot1)
        Me.pnlTitleChange.Controls.Add(Me.ChkLbl1Num)
        Me.pnlTitleChange.Controls.Add(Me.ChkPrnICd1)
        Me.pnlTitleChange.Controls.Add(Me.Label34)
        Me.pnlTitleChange.Location = New System.Drawing.Point(0, 30)
        Me.pnlTitleChange.Name = "pnlTitleChange"
        Me.pnlTitleChange.Size = New System.Drawing.Size(798, 487)
        Me.pnlTitleChange.TabIndex = 540
        Me.pnlTitleChange.Visible = False
        '
        'chkINVGDCOMM
        '
        Me.chkINVGDCOMM.AutoSize = True
        Me.chkINVGDCOMM.BackColor = System.Drawing.Color.Transparent
        Me.chkINVGDCOMM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkINVGDCOMM.Location = New System.Drawing.Point(6, 5)
        Me.chkINVGDCOMM.Name = "chkINVGDCOMM"
        Me.chkINVGDCOMM.Size = New System.Drawing.Size(200, 19)
        Me.chkINVGDCOMM.TabIndex = 689
        Me.chkINVGDCOMM.TabStop = False
        Me.chkINVGDCOMM.Text = "Rate calculator for Commission"
        Me.chkINVGDCOMM.UseVisualStyleBackColor = False
        '
        'txtTVehInfo
        '
        Me.txtTVehInfo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTVehInfo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTVehInfo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTVehInfo.AllowHelp = False
        Me.txtTVehInfo.AllowsNegative = False
        Me.txtTVehInfo.AllowsSpaces = True
        Me.txtTVehInfo.AllowType = False
        Me.txtTVehInfo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTVehInfo.CharCase = True
        Me.txtTVehInfo.conStr = Nothing
        Me.txtTVehInfo.DecimalsPlaces = CType(0, Short)
        Me.txtTVehInfo.EnableHelpButton = False
        Me.txtTVehInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTVehInfo.ForeColor = System.Drawing.Color.Black
        Me.txtTVehInfo.HasParentCntrl = True
        Me.txtTVehInfo.HelpFieldName = ""
        Me.txtTVehInfo.HelpImage = Nothing
        Me.txtTVehInfo.HelpKeyField = ""
        Me.txtTVehInfo.InActiveBackColor = System.Drawing.Color.White
        Me.txtTVehInfo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTVehInfo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTVehInfo.Location = New System.Drawing.Point(688, 317)
        Me.txtTVehInfo.MaxLength = 50
        Me.txtTVehInfo.MaxValue = 999999999999999.0R
        Me.txtTVehInfo.MinValue = 0R
        Me.txtTVehInfo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.txtTVehInfo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.txtTVehInfo.Name = "txtTVehInfo"
        Me.txtTVehInfo.OpenHelpUp = False
        Me.txtTVehInfo.PinCode = False
        Me.txtTVehInfo.Size = New System.Drawing.Size(94, 21)
        Me.txtTVehInfo.TabIndex = 50
        Me.txtTVehInfo.TableName = ""
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(704, 300)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(72, 15)
        Me.Label169.TabIndex = 688
        Me.Label169.Text = "Vehicle Info."
        '
        'ChkHP2COPY
        '
        Me.ChkHP2COPY.AutoSize = True
        Me.ChkHP2COPY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHP2COPY.ForeColor = System.Drawing.Color.Black
        Me.ChkHP2COPY.Location = New System.Drawing.Point(5, 313)
        Me.ChkHP2COPY.Name = "ChkHP2COPY"
        Me.ChkHP2COPY.Size = New System.Drawing.Size(135, 19)
        Me.ChkHP2COPY.TabIndex = 686
        Me.ChkHP2COPY.Text = "Half Page in 2-Copy"
        Me.ChkHP2COPY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkHP2COPY.UseVisualStyleBackColor = True
        '
        'TxtTCForHP
        '
        Me.TxtTCForHP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTCForHP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCForHP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCForHP.AllowHelp = False
        Me.TxtTCForHP.AllowsNegative = False
        Me.TxtTCForHP.AllowsSpaces = True
        Me.TxtTCForHP.AllowType = False
        Me.TxtTCForHP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtTCForHP.CharCase = True
        Me.TxtTCForHP.conStr = Nothing
        Me.TxtTCForHP.DecimalsPlaces = CType(0, Short)
        Me.TxtTCForHP.EnableHelpButton = False
        Me.TxtTCForHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTCForHP.ForeColor = System.Drawing.Color.Black
        Me.TxtTCForHP.HasParentCntrl = True
        Me.TxtTCForHP.HelpFieldName = ""
        Me.TxtTCForHP.HelpImage = Nothing
        Me.TxtTCForHP.HelpKeyField = ""
        Me.TxtTCForHP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTCForHP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCForHP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCForHP.Location = New System.Drawing.Point(6, 434)
        Me.TxtTCForHP.MaxValue = 999999999999999.0R
        Me.TxtTCForHP.MinValue = 0R
        Me.TxtTCForHP.Multiline = True
        Me.TxtTCForHP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtTCForHP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtTCForHP.Name = "TxtTCForHP"
        Me.TxtTCForHP.OpenHelpUp = False
        Me.TxtTCForHP.PinCode = False
        Me.TxtTCForHP.Size = New System.Drawing.Size(394, 40)
        Me.TxtTCForHP.TabIndex = 685
        Me.TxtTCForHP.TableName = ""
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(2, 416)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(227, 15)
        Me.Label164.TabIndex = 684
        Me.Label164.Text = "Half Page Invoice - Terms && Conditions :"
        '
        'TxtTCForCash
        '
        Me.TxtTCForCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTCForCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCForCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCForCash.AllowHelp = False
        Me.TxtTCForCash.AllowsNegative = False
        Me.TxtTCForCash.AllowsSpaces = True
        Me.TxtTCForCash.AllowType = False
        Me.TxtTCForCash.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtTCForCash.CharCase = True
        Me.TxtTCForCash.conStr = Nothing
        Me.TxtTCForCash.DecimalsPlaces = CType(0, Short)
        Me.TxtTCForCash.EnableHelpButton = False
        Me.TxtTCForCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTCForCash.ForeColor = System.Drawing.Color.Black
        Me.TxtTCForCash.HasParentCntrl = True
        Me.TxtTCForCash.HelpFieldName = ""
        Me.TxtTCForCash.HelpImage = Nothing
        Me.TxtTCForCash.HelpKeyField = ""
        Me.TxtTCForCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTCForCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCForCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCForCash.Location = New System.Drawing.Point(412, 434)
        Me.TxtTCForCash.MaxValue = 999999999999999.0R
        Me.TxtTCForCash.MinValue = 0R
        Me.TxtTCForCash.Multiline = True
        Me.TxtTCForCash.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtTCForCash.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtTCForCash.Name = "TxtTCForCash"
        Me.TxtTCForCash.OpenHelpUp = False
        Me.TxtTCForCash.PinCode = False
        Me.TxtTCForCash.Size = New System.Drawing.Size(370, 40)
        Me.TxtTCForCash.TabIndex = 683
        Me.TxtTCForCash.TableName = ""
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.BackColor = System.Drawing.Color.Transparent
        Me.Label165.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(411, 416)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(203, 15)
        Me.Label165.TabIndex = 682
        Me.Label165.Text = "Cash Invoice - Terms && Conditions :"
        '
        'ChkBRECONDATE
        '
        Me.ChkBRECONDATE.AutoSize = True
        Me.ChkBRECONDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBRECONDATE.ForeColor = System.Drawing.Color.Black
        Me.ChkBRECONDATE.Location = New System.Drawing.Point(5, 355)
        Me.ChkBRECONDATE.Name = "ChkBRECONDATE"
        Me.ChkBRECONDATE.Size = New System.Drawing.Size(341, 19)
        Me.ChkBRECONDATE.TabIndex = 681
        Me.ChkBRECONDATE.Text = "DON'T REQUIRE RECEIVED ON DATE IN BANK ENTRY ?"
        Me.ChkBRECONDATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBRECONDATE.UseVisualStyleBackColor = True
        '
        'ChkRemFocus
        '
        Me.ChkRemFocus.AutoSize = True
        Me.ChkRemFocus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRemFocus.ForeColor = System.Drawing.Color.Black
        Me.ChkRemFocus.Location = New System.Drawing.Point(5, 334)
        Me.ChkRemFocus.Name = "ChkRemFocus"
        Me.ChkRemFocus.Size = New System.Drawing.Size(244, 19)
        Me.ChkRemFocus.TabIndex = 680
        Me.ChkRemFocus.Text = "SET FOCUS ON REMARKS IN ENTRY ?"
        Me.ChkRemFocus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkRemFocus.UseVisualStyleBackColor = True
        '
        'TxtPerformaTitle
        '
        Me.TxtPerformaTitle.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPerformaTitle.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPerformaTitle.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPerformaTitle.AllowHelp = False
        Me.TxtPerformaTitle.AllowsNegative = False
        Me.TxtPerformaTitle.AllowsSpaces = True
        Me.TxtPerformaTitle.AllowType = False
        Me.TxtPerformaTitle.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtPerformaTitle.CharCase = True
        Me.TxtPerformaTitle.conStr = Nothing
        Me.TxtPerformaTitle.DecimalsPlaces = CType(0, Short)
        Me.TxtPerformaTitle.EnableHelpButton = False
        Me.TxtPerformaTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPerformaTitle.ForeColor = System.Drawing.Color.Black
        Me.TxtPerformaTitle.HasParentCntrl = True
        Me.TxtPerformaTitle.HelpFieldName = ""
        Me.TxtPerformaTitle.HelpImage = Nothing
        Me.TxtPerformaTitle.HelpKeyField = ""
        Me.TxtPerformaTitle.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPerformaTitle.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPerformaTitle.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPerformaTitle.Location = New System.Drawing.Point(512, 390)
        Me.TxtPerformaTitle.MaxLength = 100
        Me.TxtPerformaTitle.MaxValue = 999999999999999.0R
        Me.TxtPerformaTitle.MinValue = 0R
        Me.TxtPerformaTitle.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtPerformaTitle.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtPerformaTitle.Name = "TxtPerformaTitle"
        Me.TxtPerformaTitle.OpenHelpUp = False
        Me.TxtPerformaTitle.PinCode = False
        Me.TxtPerformaTitle.Size = New System.Drawing.Size(170, 21)
        Me.TxtPerformaTitle.TabIndex = 41
        Me.TxtPerformaTitle.TableName = ""
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(411, 393)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(84, 15)
        Me.Label162.TabIndex = 679
        Me.Label162.Text = "Performa Title"
        '
        'TxtQuotTitle
        '
        Me.TxtQuotTitle.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQuotTitle.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQuotTitle.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQuotTitle.AllowHelp = False
        Me.TxtQuotTitle.AllowsNegative = False
        Me.TxtQuotTitle.AllowsSpaces = True
        Me.TxtQuotTitle.AllowType = False
        Me.TxtQuotTitle.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQuotTitle.CharCase = True
        Me.TxtQuotTitle.conStr = Nothing
        Me.TxtQuotTitle.DecimalsPlaces = CType(0, Short)
        Me.TxtQuotTitle.EnableHelpButton = False
        Me.TxtQuotTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQuotTitle.ForeColor = System.Drawing.Color.Black
        Me.TxtQuotTitle.HasParentCntrl = True
        Me.TxtQuotTitle.HelpFieldName = ""
        Me.TxtQuotTitle.HelpImage = Nothing
        Me.TxtQuotTitle.HelpKeyField = ""
        Me.TxtQuotTitle.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQuotTitle.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQuotTitle.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQuotTitle.Location = New System.Drawing.Point(512, 366)
        Me.TxtQuotTitle.MaxLength = 100
        Me.TxtQuotTitle.MaxValue = 999999999999999.0R
        Me.TxtQuotTitle.MinValue = 0R
        Me.TxtQuotTitle.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtQuotTitle.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtQuotTitle.Name = "TxtQuotTitle"
        Me.TxtQuotTitle.OpenHelpUp = False
        Me.TxtQuotTitle.PinCode = False
        Me.TxtQuotTitle.Size = New System.Drawing.Size(170, 21)
        Me.TxtQuotTitle.TabIndex = 40
        Me.TxtQuotTitle.TableName = ""
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(411, 369)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(86, 15)
        Me.Label163.TabIndex = 678
        Me.Label163.Text = "Quotation Title"
        '
        'TxtTIColor
        '
        Me.TxtTIColor.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTIColor.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIColor.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIColor.AllowHelp = False
        Me.TxtTIColor.AllowsNegative = False
        Me.TxtTIColor.AllowsSpaces = True
        Me.TxtTIColor.AllowType = False
        Me.TxtTIColor.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtTIColor.CharCase = True
        Me.TxtTIColor.conStr = Nothing
        Me.TxtTIColor.DecimalsPlaces = CType(0, Short)
        Me.TxtTIColor.EnableHelpButton = False
        Me.TxtTIColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTIColor.ForeColor = System.Drawing.Color.Black
        Me.TxtTIColor.HasParentCntrl = True
        Me.TxtTIColor.HelpFieldName = ""
        Me.TxtTIColor.HelpImage = Nothing
        Me.TxtTIColor.HelpKeyField = ""
        Me.TxtTIColor.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTIColor.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIColor.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIColor.Location = New System.Drawing.Point(512, 342)
        Me.TxtTIColor.MaxLength = 100
        Me.TxtTIColor.MaxValue = 999999999999999.0R
        Me.TxtTIColor.MinValue = 0R
        Me.TxtTIColor.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtTIColor.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtTIColor.Name = "TxtTIColor"
        Me.TxtTIColor.OpenHelpUp = False
        Me.TxtTIColor.PinCode = False
        Me.TxtTIColor.Size = New System.Drawing.Size(170, 21)
        Me.TxtTIColor.TabIndex = 39
        Me.TxtTIColor.TableName = ""
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(411, 345)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(37, 15)
        Me.Label159.TabIndex = 675
        Me.Label159.Text = "Color"
        '
        'TxtTIModel
        '
        Me.TxtTIModel.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTIModel.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIModel.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIModel.AllowHelp = False
        Me.TxtTIModel.AllowsNegative = False
        Me.TxtTIModel.AllowsSpaces = True
        Me.TxtTIModel.AllowType = False
        Me.TxtTIModel.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtTIModel.CharCase = True
        Me.TxtTIModel.conStr = Nothing
        Me.TxtTIModel.DecimalsPlaces = CType(0, Short)
        Me.TxtTIModel.EnableHelpButton = False
        Me.TxtTIModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTIModel.ForeColor = System.Drawing.Color.Black
        Me.TxtTIModel.HasParentCntrl = True
        Me.TxtTIModel.HelpFieldName = ""
        Me.TxtTIModel.HelpImage = Nothing
        Me.TxtTIModel.HelpKeyField = ""
        Me.TxtTIModel.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTIModel.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIModel.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIModel.Location = New System.Drawing.Point(512, 318)
        Me.TxtTIModel.MaxLength = 100
        Me.TxtTIModel.MaxValue = 999999999999999.0R
        Me.TxtTIModel.MinValue = 0R
        Me.TxtTIModel.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtTIModel.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtTIModel.Name = "TxtTIModel"
        Me.TxtTIModel.OpenHelpUp = False
        Me.TxtTIModel.PinCode = False
        Me.TxtTIModel.Size = New System.Drawing.Size(170, 21)
        Me.TxtTIModel.TabIndex = 38
        Me.TxtTIModel.TableName = ""
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(411, 321)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(40, 15)
        Me.Label160.TabIndex = 674
        Me.Label160.Text = "Model"
        '
        'TxtTIPackages
        '
        Me.TxtTIPackages.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTIPackages.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIPackages.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIPackages.AllowHelp = False
        Me.TxtTIPackages.AllowsNegative = False
        Me.TxtTIPackages.AllowsSpaces = True
        Me.TxtTIPackages.AllowType = False
        Me.TxtTIPackages.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtTIPackages.CharCase = True
        Me.TxtTIPackages.conStr = Nothing
        Me.TxtTIPackages.DecimalsPlaces = CType(0, Short)
        Me.TxtTIPackages.EnableHelpButton = False
        Me.TxtTIPackages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTIPackages.ForeColor = System.Drawing.Color.Black
        Me.TxtTIPackages.HasParentCntrl = True
        Me.TxtTIPackages.HelpFieldName = ""
        Me.TxtTIPackages.HelpImage = Nothing
        Me.TxtTIPackages.HelpKeyField = ""
        Me.TxtTIPackages.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTIPackages.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIPackages.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIPackages.Location = New System.Drawing.Point(512, 294)
        Me.TxtTIPackages.MaxLength = 100
        Me.TxtTIPackages.MaxValue = 999999999999999.0R
        Me.TxtTIPackages.MinValue = 0R
        Me.TxtTIPackages.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtTIPackages.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtTIPackages.Name = "TxtTIPackages"
        Me.TxtTIPackages.OpenHelpUp = False
        Me.TxtTIPackages.PinCode = False
        Me.TxtTIPackages.Size = New System.Drawing.Size(170, 21)
        Me.TxtTIPackages.TabIndex = 37
        Me.TxtTIPackages.TableName = ""
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(411, 297)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(62, 15)
        Me.Label161.TabIndex = 673
        Me.Label161.Text = "Packages"
        '
        'ChkUpdtRtPrt
        '
        Me.ChkUpdtRtPrt.AutoSize = True
        Me.ChkUpdtRtPrt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUpdtRtPrt.Location = New System.Drawing.Point(5, 396)
        Me.ChkUpdtRtPrt.Name = "ChkUpdtRtPrt"
        Me.ChkUpdtRtPrt.Size = New System.Drawing.Size(405, 18)
        Me.ChkUpdtRtPrt.TabIndex = 43
        Me.ChkUpdtRtPrt.Text = "Update last Invoice purchase or sales rate to Party wise Goods master detail ?"
        Me.ChkUpdtRtPrt.UseVisualStyleBackColor = True
        '
        'chkJobExpRt
        '
        Me.chkJobExpRt.AutoSize = True
        Me.chkJobExpRt.BackColor = System.Drawing.Color.Transparent
        Me.chkJobExpRt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJobExpRt.Location = New System.Drawing.Point(5, 376)
        Me.chkJobExpRt.Name = "chkJobExpRt"
        Me.chkJobExpRt.Size = New System.Drawing.Size(407, 18)
        Me.chkJobExpRt.TabIndex = 42
        Me.chkJobExpRt.TabStop = False
        Me.chkJobExpRt.Text = "Show Total Goods Rate including job charges in report for Job Expense Entry ?"
        Me.chkJobExpRt.UseVisualStyleBackColor = False
        '
        'txtTIVNO
        '
        Me.txtTIVNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTIVNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTIVNO.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTIVNO.AllowHelp = False
        Me.txtTIVNO.AllowsNegative = False
        Me.txtTIVNO.AllowsSpaces = True
        Me.txtTIVNO.AllowType = False
        Me.txtTIVNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.txtTIVNO.CharCase = True
        Me.txtTIVNO.conStr = Nothing
        Me.txtTIVNO.DecimalsPlaces = CType(0, Short)
        Me.txtTIVNO.EnableHelpButton = False
        Me.txtTIVNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTIVNO.ForeColor = System.Drawing.Color.Black
        Me.txtTIVNO.HasParentCntrl = True
        Me.txtTIVNO.HelpFieldName = ""
        Me.txtTIVNO.HelpImage = Nothing
        Me.txtTIVNO.HelpKeyField = ""
        Me.txtTIVNO.InActiveBackColor = System.Drawing.Color.White
        Me.txtTIVNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTIVNO.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTIVNO.Location = New System.Drawing.Point(512, 164)
        Me.txtTIVNO.MaxLength = 100
        Me.txtTIVNO.MaxValue = 999999999999999.0R
        Me.txtTIVNO.MinValue = 0R
        Me.txtTIVNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.txtTIVNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.txtTIVNO.Name = "txtTIVNO"
        Me.txtTIVNO.OpenHelpUp = False
        Me.txtTIVNO.PinCode = False
        Me.txtTIVNO.Size = New System.Drawing.Size(271, 21)
        Me.txtTIVNO.TabIndex = 32
        Me.txtTIVNO.TableName = ""
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.White
        Me.Label158.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(411, 167)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(87, 15)
        Me.Label158.TabIndex = 667
        Me.Label158.Text = "Vehicle/LR No."
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.White
        Me.Label157.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(382, 141)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(22, 12)
        Me.Label157.TabIndex = 665
        Me.Label157.Text = "Dec"
        '
        'ChkPrnICd2
        '
        Me.ChkPrnICd2.AutoSize = True
        Me.ChkPrnICd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnICd2.ForeColor = System.Drawing.Color.Black
        Me.ChkPrnICd2.Location = New System.Drawing.Point(272, 133)
        Me.ChkPrnICd2.Name = "ChkPrnICd2"
        Me.ChkPrnICd2.Size = New System.Drawing.Size(129, 19)
        Me.ChkPrnICd2.TabIndex = 664
        Me.ChkPrnICd2.Text = "Is this Item Code ?"
        Me.ChkPrnICd2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkPrnICd2.UseVisualStyleBackColor = True
        '
        'ChkClrInv
        '
        Me.ChkClrInv.AutoSize = True
        Me.ChkClrInv.BackColor = System.Drawing.Color.Transparent
        Me.ChkClrInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkClrInv.Location = New System.Drawing.Point(5, 28)
        Me.ChkClrInv.Name = "ChkClrInv"
        Me.ChkClrInv.Size = New System.Drawing.Size(331, 19)
        Me.ChkClrInv.TabIndex = 662
        Me.ChkClrInv.TabStop = False
        Me.ChkClrInv.Text = "Entry of Payment detail after Invoice / Expenditure entry ?"
        Me.ChkClrInv.UseVisualStyleBackColor = False
        '
        'TxtTIDELChal
        '
        Me.TxtTIDELChal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTIDELChal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIDELChal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIDELChal.AllowHelp = False
        Me.TxtTIDELChal.AllowsNegative = False
        Me.TxtTIDELChal.AllowsSpaces = True
        Me.TxtTIDELChal.AllowType = False
        Me.TxtTIDELChal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtTIDELChal.CharCase = True
        Me.TxtTIDELChal.conStr = Nothing
        Me.TxtTIDELChal.DecimalsPlaces = CType(0, Short)
        Me.TxtTIDELChal.EnableHelpButton = False
        Me.TxtTIDELChal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTIDELChal.ForeColor = System.Drawing.Color.Black
        Me.TxtTIDELChal.HasParentCntrl = True
        Me.TxtTIDELChal.HelpFieldName = ""
        Me.TxtTIDELChal.HelpImage = Nothing
        Me.TxtTIDELChal.HelpKeyField = ""
        Me.TxtTIDELChal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTIDELChal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTIDELChal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTIDELChal.Location = New System.Drawing.Point(512, 269)
        Me.TxtTIDELChal.MaxLength = 100
        Me.TxtTIDELChal.MaxValue = 999999999999999.0R
        Me.TxtTIDELChal.MinValue = 0R
        Me.TxtTIDELChal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtTIDELChal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None_
        Me.TxtTIDELChal.Name = "TxtTIDELChal"
        Me.TxtTIDELChal.OpenHelpUp = False
        Me.TxtTIDELChal.PinCode = False
        Me.TxtTIDELChal.Size = New System.Drawing.Size(170, 21)
        Me.TxtTIDELChal.TabIndex = 36
        Me.TxtTIDELChal.TableName = ""
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(411, 272)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(96, 15)
        Me.Label156.TabIndex = 661
        Me.Label156.Text = "Delivery Challan"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.White
        Me.Label154.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(180, 160)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(22, 12)
        Me.Label154.TabIndex = 656
        Me.Label154.Text = "Dec"
        '
        'TxtLbl2Dec
        '
        Me.TxtLbl2Dec.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLbl2Dec.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLbl2Dec.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLbl2Dec.AllowHelp = False
        Me.TxtLbl2Dec.AllowsNegative = False
        Me.TxtLbl2Dec.AllowsSpaces = True
        Me.TxtLbl2Dec.AllowType = False
    End Sub

End Class
End Namespace
