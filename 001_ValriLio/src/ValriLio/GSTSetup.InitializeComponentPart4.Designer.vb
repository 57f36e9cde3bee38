Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'ChkLPadOrder
        '
        Me.ChkLPadOrder.Location = New System.Drawing.Point(239, 43)
        Me.ChkLPadOrder.Name = "ChkLPadOrder"
        Me.ChkLPadOrder.Size = New System.Drawing.Size(156, 19)
        Me.ChkLPadOrder.TabIndex = 648
        Me.ChkLPadOrder.Text = "Order form on letter pad"
        Me.ChkLPadOrder.UseVisualStyleBackColor = True
        '
        'TxtINVREM
        '
        Me.TxtINVREM.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtINVREM.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtINVREM.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtINVREM.AllowHelp = False
        Me.TxtINVREM.AllowsNegative = False
        Me.TxtINVREM.AllowsSpaces = True
        Me.TxtINVREM.AllowType = False
        Me.TxtINVREM.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtINVREM.BackColor = System.Drawing.Color.White
        Me.TxtINVREM.CharCase = True
        Me.TxtINVREM.conStr = Nothing
        Me.TxtINVREM.DecimalsPlaces = CType(0, Short)
        Me.TxtINVREM.EnableHelpButton = False
        Me.TxtINVREM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtINVREM.ForeColor = System.Drawing.Color.Black
        Me.TxtINVREM.HasParentCntrl = True
        Me.TxtINVREM.HelpFieldName = ""
        Me.TxtINVREM.HelpImage = Nothing
        Me.TxtINVREM.HelpKeyField = ""
        Me.TxtINVREM.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtINVREM.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtINVREM.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtINVREM.Location = New System.Drawing.Point(472, 424)
        Me.TxtINVREM.MaxValue = 999999999999999.0R
        Me.TxtINVREM.MinValue = 0.0R
        Me.TxtINVREM.Multiline = True
        Me.TxtINVREM.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtINVREM.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtINVREM.Name = "TxtINVREM"
        Me.TxtINVREM.OpenHelpUp = False
        Me.TxtINVREM.PinCode = False
        Me.TxtINVREM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtINVREM.Size = New System.Drawing.Size(311, 33)
        Me.TxtINVREM.TabIndex = 652
        Me.TxtINVREM.TableName = ""
        '
        'TxtInvBottom
        '
        Me.TxtInvBottom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtInvBottom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInvBottom.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvBottom.AllowHelp = False
        Me.TxtInvBottom.AllowsNegative = False
        Me.TxtInvBottom.AllowsSpaces = True
        Me.TxtInvBottom.AllowType = False
        Me.TxtInvBottom.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtInvBottom.CharCase = True
        Me.TxtInvBottom.conStr = Nothing
        Me.TxtInvBottom.DecimalsPlaces = CType(0, Short)
        Me.TxtInvBottom.EnableHelpButton = False
        Me.TxtInvBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvBottom.ForeColor = System.Drawing.Color.Black
        Me.TxtInvBottom.HasParentCntrl = True
        Me.TxtInvBottom.HelpFieldName = ""
        Me.TxtInvBottom.HelpImage = Nothing
        Me.TxtInvBottom.HelpKeyField = ""
        Me.TxtInvBottom.InActiveBackColor = System.Drawing.Color.White
        Me.TxtInvBottom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInvBottom.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvBottom.Location = New System.Drawing.Point(105, 444)
        Me.TxtInvBottom.MaxLength = 1000
        Me.TxtInvBottom.MaxValue = 999999999999999.0R
        Me.TxtInvBottom.MinValue = 0.0R
        Me.TxtInvBottom.Multiline = True
        Me.TxtInvBottom.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtInvBottom.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtInvBottom.Name = "TxtInvBottom"
        Me.TxtInvBottom.OpenHelpUp = False
        Me.TxtInvBottom.PinCode = False
        Me.TxtInvBottom.Size = New System.Drawing.Size(283, 33)
        Me.TxtInvBottom.TabIndex = 642
        Me.TxtInvBottom.TableName = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 455)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 15)
        Me.Label9.TabIndex = 643
        Me.Label9.Text = "Invoice Footer"
        '
        'chkInvoiceBorder
        '
        Me.chkInvoiceBorder.AutoSize = True
        Me.chkInvoiceBorder.BackColor = System.Drawing.Color.Transparent
        Me.chkInvoiceBorder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInvoiceBorder.ForeColor = System.Drawing.Color.Maroon
        Me.chkInvoiceBorder.Location = New System.Drawing.Point(210, 143)
        Me.chkInvoiceBorder.Name = "chkInvoiceBorder"
        Me.chkInvoiceBorder.Size = New System.Drawing.Size(173, 19)
        Me.chkInvoiceBorder.TabIndex = 606
        Me.chkInvoiceBorder.TabStop = False
        Me.chkInvoiceBorder.Text = "Print full border in Invoice ?"
        Me.chkInvoiceBorder.UseVisualStyleBackColor = False
        '
        'ChkIMULTIPG
        '
        Me.ChkIMULTIPG.AutoSize = True
        Me.ChkIMULTIPG.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIMULTIPG.ForeColor = System.Drawing.Color.Black
        Me.ChkIMULTIPG.Location = New System.Drawing.Point(15, 293)
        Me.ChkIMULTIPG.Name = "ChkIMULTIPG"
        Me.ChkIMULTIPG.Size = New System.Drawing.Size(283, 19)
        Me.ChkIMULTIPG.TabIndex = 605
        Me.ChkIMULTIPG.Text = "Break Invoice in multiple Pages (if more entry)?"
        Me.ChkIMULTIPG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIMULTIPG.UseVisualStyleBackColor = True
        '
        'ChkPrnGDesGnmCh
        '
        Me.ChkPrnGDesGnmCh.AutoSize = True
        Me.ChkPrnGDesGnmCh.BackColor = System.Drawing.Color.Transparent
        Me.ChkPrnGDesGnmCh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnGDesGnmCh.Location = New System.Drawing.Point(420, 404)
        Me.ChkPrnGDesGnmCh.Name = "ChkPrnGDesGnmCh"
        Me.ChkPrnGDesGnmCh.Size = New System.Drawing.Size(306, 19)
        Me.ChkPrnGDesGnmCh.TabIndex = 604
        Me.ChkPrnGDesGnmCh.TabStop = False
        Me.ChkPrnGDesGnmCh.Text = "Print Goods description and goods name (Challan)"
        Me.ChkPrnGDesGnmCh.UseVisualStyleBackColor = False
        '
        'CboAddrOPt
        '
        Me.CboAddrOPt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAddrOPt.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAddrOPt.FormattingEnabled = True
        Me.CboAddrOPt.Items.AddRange(New Object() {"Single", "Double-Column", "Triple-Column", "Double-Row", "Triple-Row", "Single-Row"})
        Me.CboAddrOPt.Location = New System.Drawing.Point(151, 101)
        Me.CboAddrOPt.Name = "CboAddrOPt"
        Me.CboAddrOPt.Size = New System.Drawing.Size(108, 23)
        Me.CboAddrOPt.TabIndex = 601
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(14, 105)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(134, 15)
        Me.Label119.TabIndex = 602
        Me.Label119.Text = "Print Address in Invoice"
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(399, 277)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(397, 19)
        Me.Label97.TabIndex = 521
        Me.Label97.Text = "PAYMENT DUE LIST IN LETTER FORMAT"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(418, 367)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(51, 15)
        Me.Label96.TabIndex = 520
        Me.Label96.Text = "Remark"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(418, 330)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(34, 15)
        Me.Label95.TabIndex = 519
        Me.Label95.Text = "Body"
        '
        'TxtDueRemark
        '
        Me.TxtDueRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDueRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDueRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueRemark.AllowHelp = False
        Me.TxtDueRemark.AllowsNegative = False
        Me.TxtDueRemark.AllowsSpaces = True
        Me.TxtDueRemark.AllowType = False
        Me.TxtDueRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDueRemark.CharCase = True
        Me.TxtDueRemark.conStr = Nothing
        Me.TxtDueRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtDueRemark.EnableHelpButton = False
        Me.TxtDueRemark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDueRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtDueRemark.HasParentCntrl = True
        Me.TxtDueRemark.HelpFieldName = ""
        Me.TxtDueRemark.HelpImage = Nothing
        Me.TxtDueRemark.HelpKeyField = ""
        Me.TxtDueRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDueRemark.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDueRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueRemark.Location = New System.Drawing.Point(473, 366)
        Me.TxtDueRemark.MaxValue = 999999999999999.0R
        Me.TxtDueRemark.MinValue = 0.0R
        Me.TxtDueRemark.Multiline = True
        Me.TxtDueRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtDueRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtDueRemark.Name = "TxtDueRemark"
        Me.TxtDueRemark.OpenHelpUp = False
        Me.TxtDueRemark.PinCode = False
        Me.TxtDueRemark.Size = New System.Drawing.Size(310, 37)
        Me.TxtDueRemark.TabIndex = 518
        Me.TxtDueRemark.TableName = ""
        '
        'TxtDueDet
        '
        Me.TxtDueDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDueDet.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDueDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueDet.AllowHelp = False
        Me.TxtDueDet.AllowsNegative = False
        Me.TxtDueDet.AllowsSpaces = True
        Me.TxtDueDet.AllowType = False
        Me.TxtDueDet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDueDet.CharCase = True
        Me.TxtDueDet.conStr = Nothing
        Me.TxtDueDet.DecimalsPlaces = CType(0, Short)
        Me.TxtDueDet.EnableHelpButton = False
        Me.TxtDueDet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDueDet.ForeColor = System.Drawing.Color.Black
        Me.TxtDueDet.HasParentCntrl = True
        Me.TxtDueDet.HelpFieldName = ""
        Me.TxtDueDet.HelpImage = Nothing
        Me.TxtDueDet.HelpKeyField = ""
        Me.TxtDueDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDueDet.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDueDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueDet.Location = New System.Drawing.Point(473, 327)
        Me.TxtDueDet.MaxValue = 999999999999999.0R
        Me.TxtDueDet.MinValue = 0.0R
        Me.TxtDueDet.Multiline = True
        Me.TxtDueDet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtDueDet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtDueDet.Name = "TxtDueDet"
        Me.TxtDueDet.OpenHelpUp = False
        Me.TxtDueDet.PinCode = False
        Me.TxtDueDet.Size = New System.Drawing.Size(310, 37)
        Me.TxtDueDet.TabIndex = 517
        Me.TxtDueDet.TableName = ""
        '
        'TxtDueTitle
        '
        Me.TxtDueTitle.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDueTitle.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDueTitle.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueTitle.AllowHelp = False
        Me.TxtDueTitle.AllowsNegative = False
        Me.TxtDueTitle.AllowsSpaces = True
        Me.TxtDueTitle.AllowType = False
        Me.TxtDueTitle.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDueTitle.CharCase = True
        Me.TxtDueTitle.conStr = Nothing
        Me.TxtDueTitle.DecimalsPlaces = CType(0, Short)
        Me.TxtDueTitle.EnableHelpButton = False
        Me.TxtDueTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDueTitle.ForeColor = System.Drawing.Color.Black
        Me.TxtDueTitle.HasParentCntrl = True
        Me.TxtDueTitle.HelpFieldName = ""
        Me.TxtDueTitle.HelpImage = Nothing
        Me.TxtDueTitle.HelpKeyField = ""
        Me.TxtDueTitle.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDueTitle.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDueTitle.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDueTitle.Location = New System.Drawing.Point(473, 304)
        Me.TxtDueTitle.MaxLength = 100
        Me.TxtDueTitle.MaxValue = 999999999999999.0R
        Me.TxtDueTitle.MinValue = 0.0R
        Me.TxtDueTitle.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtDueTitle.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtDueTitle.Name = "TxtDueTitle"
        Me.TxtDueTitle.OpenHelpUp = False
        Me.TxtDueTitle.PinCode = False
        Me.TxtDueTitle.Size = New System.Drawing.Size(310, 21)
        Me.TxtDueTitle.TabIndex = 515
        Me.TxtDueTitle.TableName = ""
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(418, 306)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(30, 15)
        Me.Label94.TabIndex = 516
        Me.Label94.Text = "Title"
        '
        'ChkGrpNminNewLn
        '
        Me.ChkGrpNminNewLn.AutoSize = True
        Me.ChkGrpNminNewLn.Checked = True
        Me.ChkGrpNminNewLn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGrpNminNewLn.Enabled = False
        Me.ChkGrpNminNewLn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGrpNminNewLn.ForeColor = System.Drawing.Color.Black
        Me.ChkGrpNminNewLn.Location = New System.Drawing.Point(287, 277)
        Me.ChkGrpNminNewLn.Name = "ChkGrpNminNewLn"
        Me.ChkGrpNminNewLn.Size = New System.Drawing.Size(99, 19)
        Me.ChkGrpNminNewLn.TabIndex = 514
        Me.ChkGrpNminNewLn.Text = "Seperate line"
        Me.ChkGrpNminNewLn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkGrpNminNewLn.UseVisualStyleBackColor = True
        '
        'ChkPrnGrpGd
        '
        Me.ChkPrnGrpGd.AutoSize = True
        Me.ChkPrnGrpGd.BackColor = System.Drawing.Color.Transparent
        Me.ChkPrnGrpGd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnGrpGd.Location = New System.Drawing.Point(15, 275)
        Me.ChkPrnGrpGd.Name = "ChkPrnGrpGd"
        Me.ChkPrnGrpGd.Size = New System.Drawing.Size(272, 19)
        Me.ChkPrnGrpGd.TabIndex = 513
        Me.ChkPrnGrpGd.TabStop = False
        Me.ChkPrnGrpGd.Text = "Print Goods group name before goods name"
        Me.ChkPrnGrpGd.UseVisualStyleBackColor = False
        '
        'ChkPrnGDesGnm
        '
        Me.ChkPrnGDesGnm.AutoSize = True
        Me.ChkPrnGDesGnm.BackColor = System.Drawing.Color.Transparent
        Me.ChkPrnGDesGnm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnGDesGnm.Location = New System.Drawing.Point(15, 257)
        Me.ChkPrnGDesGnm.Name = "ChkPrnGDesGnm"
        Me.ChkPrnGDesGnm.Size = New System.Drawing.Size(189, 19)
        Me.ChkPrnGDesGnm.TabIndex = 512
        Me.ChkPrnGDesGnm.TabStop = False
        Me.ChkPrnGDesGnm.Text = "Print description above goods"
        Me.ChkPrnGDesGnm.UseVisualStyleBackColor = False
        '
        'ChkPrnGDes
        '
        Me.ChkPrnGDes.AutoSize = True
        Me.ChkPrnGDes.BackColor = System.Drawing.Color.Transparent
        Me.ChkPrnGDes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnGDes.Location = New System.Drawing.Point(15, 238)
        Me.ChkPrnGDes.Name = "ChkPrnGDes"
        Me.ChkPrnGDes.Size = New System.Drawing.Size(188, 19)
        Me.ChkPrnGDes.TabIndex = 511
        Me.ChkPrnGDes.TabStop = False
        Me.ChkPrnGDes.Text = "Print goods description only ?"
        Me.ChkPrnGDes.UseVisualStyleBackColor = False
        '
        'ChkOCourier
        '
        Me.ChkOCourier.AutoSize = True
        Me.ChkOCourier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOCourier.Location = New System.Drawing.Point(693, 204)
        Me.ChkOCourier.Name = "ChkOCourier"
        Me.ChkOCourier.Size = New System.Drawing.Size(90, 19)
        Me.ChkOCourier.TabIndex = 510
        Me.ChkOCourier.Text = "Text Aligned"
        Me.ChkOCourier.UseVisualStyleBackColor = True
        '
        'ChkQCourier
        '
        Me.ChkQCourier.AutoSize = True
        Me.ChkQCourier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkQCourier.Location = New System.Drawing.Point(693, 130)
        Me.ChkQCourier.Name = "ChkQCourier"
        Me.ChkQCourier.Size = New System.Drawing.Size(90, 19)
        Me.ChkQCourier.TabIndex = 509
        Me.ChkQCourier.Text = "Text Aligned"
        Me.ChkQCourier.UseVisualStyleBackColor = True
        '
        'TxtOTCStr
        '
        Me.TxtOTCStr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOTCStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOTCStr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTCStr.AllowHelp = False
        Me.TxtOTCStr.AllowsNegative = False
        Me.TxtOTCStr.AllowsSpaces = True
        Me.TxtOTCStr.AllowType = False
        Me.TxtOTCStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtOTCStr.CharCase = True
        Me.TxtOTCStr.conStr = Nothing
        Me.TxtOTCStr.DecimalsPlaces = CType(0, Short)
        Me.TxtOTCStr.EnableHelpButton = False
        Me.TxtOTCStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOTCStr.ForeColor = System.Drawing.Color.Black
        Me.TxtOTCStr.HasParentCntrl = True
        Me.TxtOTCStr.HelpFieldName = ""
        Me.TxtOTCStr.HelpImage = Nothing
        Me.TxtOTCStr.HelpKeyField = ""
        Me.TxtOTCStr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOTCStr.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOTCStr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOTCStr.Location = New System.Drawing.Point(421, 223)
        Me.TxtOTCStr.MaxValue = 999999999999999.0R
        Me.TxtOTCStr.MinValue = 0.0R
        Me.TxtOTCStr.Multiline = True
        Me.TxtOTCStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtOTCStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtOTCStr.Name = "TxtOTCStr"
        Me.TxtOTCStr.OpenHelpUp = False
        Me.TxtOTCStr.PinCode = False
        Me.TxtOTCStr.Size = New System.Drawing.Size(362, 52)
        Me.TxtOTCStr.TabIndex = 508
        Me.TxtOTCStr.TableName = ""
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(421, 206)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(150, 15)
        Me.Label60.TabIndex = 507
        Me.Label60.Text = "Order Terms && Conditions"
        '
        'TxtQTCStr
        '
        Me.TxtQTCStr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQTCStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTCStr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTCStr.AllowHelp = False
        Me.TxtQTCStr.AllowsNegative = False
        Me.TxtQTCStr.AllowsSpaces = True
        Me.TxtQTCStr.AllowType = False
        Me.TxtQTCStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtQTCStr.CharCase = True
        Me.TxtQTCStr.conStr = Nothing
        Me.TxtQTCStr.DecimalsPlaces = CType(0, Short)
        Me.TxtQTCStr.EnableHelpButton = False
        Me.TxtQTCStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQTCStr.ForeColor = System.Drawing.Color.Black
        Me.TxtQTCStr.HasParentCntrl = True
        Me.TxtQTCStr.HelpFieldName = ""
        Me.TxtQTCStr.HelpImage = Nothing
        Me.TxtQTCStr.HelpKeyField = ""
        Me.TxtQTCStr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTCStr.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQTCStr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTCStr.Location = New System.Drawing.Point(421, 149)
        Me.TxtQTCStr.MaxValue = 999999999999999.0R
        Me.TxtQTCStr.MinValue = 0.0R
        Me.TxtQTCStr.Multiline = True
        Me.TxtQTCStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtQTCStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtQTCStr.Name = "TxtQTCStr"
        Me.TxtQTCStr.OpenHelpUp = False
        Me.TxtQTCStr.PinCode = False
        Me.TxtQTCStr.Size = New System.Drawing.Size(362, 54)
        Me.TxtQTCStr.TabIndex = 506
        Me.TxtQTCStr.TableName = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(418, 131)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(172, 15)
        Me.Label61.TabIndex = 505
        Me.Label61.Text = "Quotation Terms && Conditions"
        '
        'ChkPrnRecLine
        '
        Me.ChkPrnRecLine.AutoSize = True
        Me.ChkPrnRecLine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnRecLine.Location = New System.Drawing.Point(210, 179)
        Me.ChkPrnRecLine.Name = "ChkPrnRecLine"
        Me.ChkPrnRecLine.Size = New System.Drawing.Size(153, 19)
        Me.ChkPrnRecLine.TabIndex = 14
        Me.ChkPrnRecLine.Text = "Print 'Receiver's Sign' ?"
        Me.ChkPrnRecLine.UseVisualStyleBackColor = True
        '
        'txtTAGLine
        '
        Me.txtTAGLine.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTAGLine.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTAGLine.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTAGLine.AllowHelp = False
        Me.txtTAGLine.AllowsNegative = False
        Me.txtTAGLine.AllowsSpaces = True
        Me.txtTAGLine.AllowType = False
        Me.txtTAGLine.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTAGLine.CharCase = True
        Me.txtTAGLine.conStr = Nothing
        Me.txtTAGLine.DecimalsPlaces = CType(0, Short)
        Me.txtTAGLine.EnableHelpButton = False
        Me.txtTAGLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTAGLine.ForeColor = System.Drawing.Color.Black
        Me.txtTAGLine.HasParentCntrl = True
        Me.txtTAGLine.HelpFieldName = ""
        Me.txtTAGLine.HelpImage = Nothing
        Me.txtTAGLine.HelpKeyField = ""
        Me.txtTAGLine.InActiveBackColor = System.Drawing.Color.White
        Me.txtTAGLine.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTAGLine.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTAGLine.Location = New System.Drawing.Point(105, 421)
        Me.txtTAGLine.MaxLength = 200
        Me.txtTAGLine.MaxValue = 999999999999999.0R
        Me.txtTAGLine.MinValue = 0.0R
        Me.txtTAGLine.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtTAGLine.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.txtTAGLine.Name = "txtTAGLine"
        Me.txtTAGLine.OpenHelpUp = False
        Me.txtTAGLine.PinCode = False
        Me.txtTAGLine.Size = New System.Drawing.Size(282, 21)
        Me.txtTAGLine.TabIndex = 23
        Me.txtTAGLine.TableName = ""
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(12, 423)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(89, 15)
        Me.Label52.TabIndex = 504
        Me.Label52.Text = "Invoice Header"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.White
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(741, 71)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(21, 14)
        Me.Label49.TabIndex = 498
        Me.Label49.Text = "(5)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DimGray
        Me.Label45.Location = New System.Drawing.Point(720, 33)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(54, 14)
        Me.Label45.TabIndex = 497
        Me.Label45.Text = "Half-Page"
        '
        'TxtHalfPgLn
        '
        Me.TxtHalfPgLn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtHalfPgLn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtHalfPgLn.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtHalfPgLn.AllowHelp = False
        Me.TxtHalfPgLn.AllowsNegative = False
        Me.TxtHalfPgLn.AllowsSpaces = True
        Me.TxtHalfPgLn.AllowType = False
        Me.TxtHalfPgLn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtHalfPgLn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtHalfPgLn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtHalfPgLn.CharCase = False
        Me.TxtHalfPgLn.conStr = Nothing
        Me.TxtHalfPgLn.DecimalsPlaces = CType(0, Short)
        Me.TxtHalfPgLn.Enabled = False
        Me.TxtHalfPgLn.EnableHelpButton = False
        Me.TxtHalfPgLn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHalfPgLn.ForeColor = System.Drawing.Color.Black
        Me.TxtHalfPgLn.HasParentCntrl = True
        Me.TxtHalfPgLn.HelpFieldName = ""
        Me.TxtHalfPgLn.HelpImage = Nothing
        Me.TxtHalfPgLn.HelpKeyField = ""
        Me.TxtHalfPgLn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtHalfPgLn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtHalfPgLn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtHalfPgLn.Location = New System.Drawing.Point(737, 50)
        Me.TxtHalfPgLn.MaxLength = 11
        Me.TxtHalfPgLn.MaxValue = 999999999999999.0R
        Me.TxtHalfPgLn.MinValue = 0.0R
        Me.TxtHalfPgLn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Digit
        Me.TxtHalfPgLn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.TxtHalfPgLn.Name = "TxtHalfPgLn"
        Me.TxtHalfPgLn.OpenHelpUp = False
        Me.TxtHalfPgLn.PinCode = False
        Me.TxtHalfPgLn.Size = New System.Drawing.Size(33, 21)
        Me.TxtHalfPgLn.TabIndex = 26
        Me.TxtHalfPgLn.TableName = ""
        Me.TxtHalfPgLn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(398, 123)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(398, 5)
        Me.Label42.TabIndex = 494
        '
        'CboTaxInv1
        '
        Me.CboTaxInv1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTaxInv1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTaxInv1.FormattingEnabled = True
        Me.CboTaxInv1.Items.AddRange(New Object() {"Goods", "Service"})
        Me.CboTaxInv1.Location = New System.Drawing.Point(539, 96)
        Me.CboTaxInv1.Name = "CboTaxInv1"
        Me.CboTaxInv1.Size = New System.Drawing.Size(73, 23)
        Me.CboTaxInv1.TabIndex = 28
        Me.CboTaxInv1.TabStop = False
        '
        'txtUDNo
        '
        Me.txtUDNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtUDNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtUDNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtUDNo.AllowHelp = False
        Me.txtUDNo.AllowsNegative = True
        Me.txtUDNo.AllowsSpaces = True
        Me.txtUDNo.AllowType = False
        Me.txtUDNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtUDNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUDNo.CharCase = False
        Me.txtUDNo.conStr = Nothing
        Me.txtUDNo.DecimalsPlaces = CType(0, Short)
        Me.txtUDNo.EnableHelpButton = False
        Me.txtUDNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDNo.ForeColor = System.Drawing.Color.Black
        Me.txtUDNo.HasParentCntrl = True
        Me.txtUDNo.HelpFieldName = ""
        Me.txtUDNo.HelpImage = Nothing
        Me.txtUDNo.HelpKeyField = ""
        Me.txtUDNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtUDNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtUDNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtUDNo.Location = New System.Drawing.Point(736, 96)
        Me.txtUDNo.MaxValue = 30.0R
        Me.txtUDNo.MinValue = 10.0R
        Me.txtUDNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Digit
        Me.txtUDNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.txtUDNo.Name = "txtUDNo"
        Me.txtUDNo.OpenHelpUp = False
        Me.txtUDNo.PinCode = False
        Me.txtUDNo.Size = New System.Drawing.Size(27, 22)
        Me.txtUDNo.TabIndex = 30
        Me.txtUDNo.TableName = ""
        Me.txtUDNo.Text = "901"
        Me.txtUDNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUDNo.Visible = False
        '
        'ChkPrintAgn
        '
        Me.ChkPrintAgn.AutoSize = True
        Me.ChkPrintAgn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrintAgn.Location = New System.Drawing.Point(15, 162)
        Me.ChkPrintAgn.Name = "ChkPrintAgn"
        Me.ChkPrintAgn.Size = New System.Drawing.Size(148, 19)
        Me.ChkPrintAgn.TabIndex = 12
        Me.ChkPrintAgn.Text = "Print Agent in Invoice ?"
        Me.ChkPrintAgn.UseVisualStyleBackColor = True
        '
        'chkRemBold
        '
        Me.chkRemBold.AutoSize = True
        Me.chkRemBold.Checked = True
        Me.chkRemBold.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemBold.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemBold.ForeColor = System.Drawing.Color.Black
        Me.chkRemBold.Location = New System.Drawing.Point(262, 124)
        Me.chkRemBold.Name = "chkRemBold"
        Me.chkRemBold.Size = New System.Drawing.Size(103, 19)
        Me.chkRemBold.TabIndex = 9
        Me.chkRemBold.Text = "Dark && Center"
        Me.chkRemBold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRemBold.UseVisualStyleBackColor = True
        '
        'txtRemStr
        '
        Me.txtRemStr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRemStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtRemStr.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRemStr.AllowHelp = False
        Me.txtRemStr.AllowsNegative = False
        Me.txtRemStr.AllowsSpaces = True
        Me.txtRemStr.AllowType = False
        Me.txtRemStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtRemStr.CharCase = True
        Me.txtRemStr.conStr = Nothing
        Me.txtRemStr.DecimalsPlaces = CType(0, Short)
        Me.txtRemStr.EnableHelpButton = False
        Me.txtRemStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemStr.ForeColor = System.Drawing.Color.Black
        Me.txtRemStr.HasParentCntrl = True
        Me.txtRemStr.HelpFieldName = ""
        Me.txtRemStr.HelpImage = Nothing
        Me.txtRemStr.HelpKeyField = ""
        Me.txtRemStr.InActiveBackColor = System.Drawing.Color.White
        Me.txtRemStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtRemStr.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRemStr.Location = New System.Drawing.Point(227, 397)
        Me.txtRemStr.MaxLength = 20
        Me.txtRemStr.MaxValue = 999999999999999.0R
        Me.txtRemStr.MinValue = 0.0R
        Me.txtRemStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtRemStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.txtRemStr.Name = "txtRemStr"
        Me.txtRemStr.OpenHelpUp = False
        Me.txtRemStr.PinCode = False
        Me.txtRemStr.Size = New System.Drawing.Size(114, 21)
        Me.txtRemStr.TabIndex = 22
        Me.txtRemStr.TableName = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(12, 399)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(197, 15)
        Me.Label31.TabIndex = 441
        Me.Label31.Text = "Prefix in Remark in Invoice Printing"
        '
        'txtPTermStr
        '
        Me.txtPTermStr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPTermStr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPTermStr.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPTermStr.AllowHelp = False
        Me.txtPTermStr.AllowsNegative = False
        Me.txtPTermStr.AllowsSpaces = True
        Me.txtPTermStr.AllowType = False
        Me.txtPTermStr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtPTermStr.CharCase = True
        Me.txtPTermStr.conStr = Nothing
        Me.txtPTermStr.DecimalsPlaces = CType(0, Short)
        Me.txtPTermStr.EnableHelpButton = False
        Me.txtPTermStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPTermStr.ForeColor = System.Drawing.Color.Black
        Me.txtPTermStr.HasParentCntrl = True
        Me.txtPTermStr.HelpFieldName = ""
        Me.txtPTermStr.HelpImage = Nothing
        Me.txtPTermStr.HelpKeyField = ""
        Me.txtPTermStr.InActiveBackColor = System.Drawing.Color.White
        Me.txtPTermStr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPTermStr.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPTermStr.Location = New System.Drawing.Point(227, 375)
        Me.txtPTermStr.MaxValue = 999999999999999.0R
        Me.txtPTermStr.MinValue = 0.0R
        Me.txtPTermStr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtPTermStr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Unchecked
        Me.txtPTermStr.Name = "txtPTermStr"
        Me.txtPTermStr.OpenHelpUp = False
        Me.txtPTermStr.PinCode = False
        Me.txtPTermStr.Size = New System.Drawing.Size(114, 21)
        Me.txtPTermStr.TabIndex = 21
        Me.txtPTermStr.TableName = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(12, 377)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(210, 15)
        Me.Label29.TabIndex = 439
        Me.Label29.Text = "Print Payment terms in case of 0 days"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 356)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 15)
        Me.Label28.TabIndex = 437
        Me.Label28.Text = "Default Copy"
        '
        'ChkTripl
        '
        Me.ChkTripl.AutoSize = True
        Me.ChkTripl.Checked = True
        Me.ChkTripl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTripl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTripl.ForeColor = System.Drawing.Color.Black
        Me.ChkTripl.Location = New System.Drawing.Point(229, 354)
        Me.ChkTripl.Name = "ChkTripl"
        Me.ChkTripl.Size = New System.Drawing.Size(76, 19)
        Me.ChkTripl.TabIndex = 20
        Me.ChkTripl.Text = "Triplicate"
        Me.ChkTripl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkTripl.UseVisualStyleBackColor = True
        '
        'ChkDupl
        '
        Me.ChkDupl.AutoSize = True
        Me.ChkDupl.Checked = True
        Me.ChkDupl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDupl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDupl.ForeColor = System.Drawing.Color.Black
        Me.ChkDupl.Location = New System.Drawing.Point(155, 354)
        Me.ChkDupl.Name = "ChkDupl"
        Me.ChkDupl.Size = New System.Drawing.Size(78, 19)
        Me.ChkDupl.TabIndex = 19
        Me.ChkDupl.Text = "Duplicate"
        Me.ChkDupl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkDupl.UseVisualStyleBackColor = True
        '
        'ChkOrg
        '
        Me.ChkOrg.AutoSize = True
        Me.ChkOrg.Checked = True
        Me.ChkOrg.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOrg.ForeColor = System.Drawing.Color.Black
        Me.ChkOrg.Location = New System.Drawing.Point(90, 354)
        Me.ChkOrg.Name = "ChkOrg"
        Me.ChkOrg.Size = New System.Drawing.Size(69, 19)
        Me.ChkOrg.TabIndex = 18
        Me.ChkOrg.Text = "Original"
        Me.ChkOrg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkOrg.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(12, 334)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 15)
        Me.Label24.TabIndex = 296
        Me.Label24.Text = "Print Challan"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RdChwoRate)
        Me.Panel1.Controls.Add(Me.RdChwRate)
        Me.Panel1.Location = New System.Drawing.Point(98, 330)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(189, 22)
        Me.Panel1.TabIndex = 17
        '
        'RdChwoRate
        '
        Me.RdChwoRate.AutoSize = True
        Me.RdChwoRate.Checked = True
        Me.RdChwoRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdChwoRate.Location = New System.Drawing.Point(6, 2)
        Me.RdChwoRate.Name = "RdChwoRate"
        Me.RdChwoRate.Size = New System.Drawing.Size(95, 19)
        Me.RdChwoRate.TabIndex = 1
        Me.RdChwoRate.TabStop = True
        Me.RdChwoRate.Text = "Without Rate"
        Me.RdChwoRate.UseVisualStyleBackColor = True
        '
        'RdChwRate
        '
        Me.RdChwRate.AutoSize = True
        Me.RdChwRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdChwRate.Location = New System.Drawing.Point(107, 2)
        Me.RdChwRate.Name = "RdChwRate"
        Me.RdChwRate.Size = New System.Drawing.Size(78, 19)
        Me.RdChwRate.TabIndex = 2
        Me.RdChwRate.Text = "With Rate"
        Me.RdChwRate.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(613, 100)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 15)
        Me.Label26.TabIndex = 433
        Me.Label26.Text = "Format"
        '
        'CboTaxInv2
        '
        Me.CboTaxInv2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTaxInv2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTaxInv2.FormattingEnabled = True
        Me.CboTaxInv2.Items.AddRange(New Object() {"Format-1", "Format-2", "Format-3", "Format-4", "Format-5", "Format-6", "Half Page", "C001", "C002", "User Defined", "Format-7", "Garment", "C003", "C004", "C005", "C006", "C007", "C008", "C009", "GR01", "C010", "GR02", "C011", "C012", "C013", "C014", "C015", "CS16", "C017", "CS18", "CS19", "CS20", "CS21", "CS22", "CS23", "CS24", "CS25", "CS26", "CS27"})
        Me.CboTaxInv2.Location = New System.Drawing.Point(660, 96)
        Me.CboTaxInv2.Name = "CboTaxInv2"
        Me.CboTaxInv2.Size = New System.Drawing.Size(73, 23)
        Me.CboTaxInv2.TabIndex = 29
        Me.CboTaxInv2.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(418, 100)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(118, 15)
        Me.Label25.TabIndex = 431
        Me.Label25.Text = "Tax Invoice Category"
        '
        'ChkPrintDue
        '
        Me.ChkPrintDue.AutoSize = True
        Me.ChkPrintDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrintDue.Location = New System.Drawing.Point(15, 181)
        Me.ChkPrintDue.Name = "ChkPrintDue"
        Me.ChkPrintDue.Size = New System.Drawing.Size(141, 19)
        Me.ChkPrintDue.TabIndex = 11
        Me.ChkPrintDue.Text = "Print Due in Invoice ?"
        Me.ChkPrintDue.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(681, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(27, 14)
        Me.Label23.TabIndex = 411
        Me.Label23.Text = "(17)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOBack
        '
        Me.btnOBack.BackColor = System.Drawing.Color.AliceBlue
        Me.btnOBack.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnOBack.FlatAppearance.BorderSize = 3
        Me.btnOBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnOBack.Location = New System.Drawing.Point(726, 0)
        Me.btnOBack.Name = "btnOBack"
        Me.btnOBack.Size = New System.Drawing.Size(62, 22)
        Me.btnOBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Add
        Me.btnOBack.TabIndex = 600
        Me.btnOBack.TabStop = False
        Me.btnOBack.Text = "Back"
        Me.btnOBack.UseVisualStyleBackColor = False
        '
        'CboDiscOpt
        '
        Me.CboDiscOpt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDiscOpt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDiscOpt.FormattingEnabled = True
        Me.CboDiscOpt.Items.AddRange(New Object() {"Amount Only", "% Rate Only", "Both Amount & % Rate"})
        Me.CboDiscOpt.Location = New System.Drawing.Point(184, 198)
        Me.CboDiscOpt.Name = "CboDiscOpt"
        Me.CboDiscOpt.Size = New System.Drawing.Size(154, 22)
        Me.CboDiscOpt.TabIndex = 16
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(0, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(797, 23)
        Me.Label43.TabIndex = 406
        Me.Label43.Text = "INVOICE PRINT OPTION"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkGRem
        '
        Me.chkGRem.AutoSize = True
        Me.chkGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGRem.ForeColor = System.Drawing.Color.Black
        Me.chkGRem.Location = New System.Drawing.Point(15, 219)
        Me.chkGRem.Name = "chkGRem"
        Me.chkGRem.Size = New System.Drawing.Size(192, 19)
        Me.chkGRem.TabIndex = 7
        Me.chkGRem.Text = "Print Detail of goods in master"
        Me.chkGRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGRem.UseVisualStyleBackColor = True
        '
        'ChkBank
        '
        Me.ChkBank.AutoSize = True
        Me.ChkBank.Checked = True
        Me.ChkBank.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBank.ForeColor = System.Drawing.Color.Black
        Me.ChkBank.Location = New System.Drawing.Point(15, 144)
        Me.ChkBank.Name = "ChkBank"
        Me.ChkBank.Size = New System.Drawing.Size(127, 19)
        Me.ChkBank.TabIndex = 10
        Me.ChkBank.Text = "Print Bank Detail ?"
        Me.ChkBank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBank.UseVisualStyleBackColor = True
        '
        'chkRem
        '
        Me.chkRem.AutoSize = True
        Me.chkRem.Checked = True
        Me.chkRem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRem.ForeColor = System.Drawing.Color.Black
        Me.chkRem.Location = New System.Drawing.Point(15, 125)
        Me.chkRem.Name = "chkRem"
        Me.chkRem.Size = New System.Drawing.Size(236, 19)
        Me.chkRem.TabIndex = 8
        Me.chkRem.Text = "Print Remark (if any entered in Invoice)"
        Me.chkRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRem.UseVisualStyleBackColor = True
        '
        'ChkPrnDisc
        '
        Me.ChkPrnDisc.AutoSize = True
        Me.ChkPrnDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnDisc.Location = New System.Drawing.Point(15, 200)
        Me.ChkPrnDisc.Name = "ChkPrnDisc"
        Me.ChkPrnDisc.Size = New System.Drawing.Size(167, 19)
        Me.ChkPrnDisc.TabIndex = 15
        Me.ChkPrnDisc.Text = "Print Discount in Invoice ?"
        Me.ChkPrnDisc.UseVisualStyleBackColor = True
        '
        'chkeRefNo
        '
        Me.chkeRefNo.AutoSize = True
        Me.chkeRefNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkeRefNo.Location = New System.Drawing.Point(210, 160)
        Me.chkeRefNo.Name = "chkeRefNo"
        Me.chkeRefNo.Size = New System.Drawing.Size(175, 19)
        Me.chkeRefNo.TabIndex = 13
        Me.chkeRefNo.Text = "Print Electronic Reference?"
        Me.chkeRefNo.UseVisualStyleBackColor = True
        '
        'chkLPadAddress
        '
        Me.chkLPadAddress.AutoSize = True
        Me.chkLPadAddress.BackColor = System.Drawing.Color.White
        Me.chkLPadAddress.Enabled = False
        Me.chkLPadAddress.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLPadAddress.Location = New System.Drawing.Point(33, 43)
        Me.chkLPadAddress.Name = "chkLPadAddress"
        Me.chkLPadAddress.Size = New System.Drawing.Size(109, 19)
        Me.chkLPadAddress.TabIndex = 603
        Me.chkLPadAddress.Text = "Print Address ?"
        Me.chkLPadAddress.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label53.ForeColor = System.Drawing.Color.Maroon
        Me.Label53.Location = New System.Drawing.Point(11, 296)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(64, 14)
        Me.Label53.TabIndex = 512
    End Sub

End Class
End Namespace
