Namespace ValriLio
    Partial Class GNewInvoice
        Inherits System.Windows.Forms.Form

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponentPart2()
            '
            'TxtFair
            '
            Me.TxtFair.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtFair.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtFair.Location = New System.Drawing.Point(386, 176)
            Me.TxtFair.MaxLength = 50
            Me.TxtFair.MaxValue = 999999999999990.0R
            Me.TxtFair.MinValue = 0.0R
            Me.TxtFair.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.mynumDta
            Me.TxtFair.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtFair.Name = "TxtFair"
            Me.TxtFair.OpenHelpUp = False
            Me.TxtFair.PinCode = False
            Me.TxtFair.Size = New System.Drawing.Size(48, 21)
            Me.TxtFair.TabIndex = 26
            Me.TxtFair.TableName = ""
            '
            'Label39
            '
            Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label39.Location = New System.Drawing.Point(614, 151)
            Me.Label39.Name = "Label39"
            Me.Label39.Size = New System.Drawing.Size(67, 15)
            Me.Label39.TabIndex = 400
            Me.Label39.Text = "Date"
            '
            'TxtLRNo
            '
            Me.TxtLRNo.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtLRNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtLRNo.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtLRNo.AllowHelp = False
            Me.TxtLRNo.AllowsNegative = False
            Me.TxtLRNo.AllowsSpaces = True
            Me.TxtLRNo.AllowType = False
            Me.TxtLRNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtLRNo.CharCase = True
            Me.TxtLRNo.conStr = Nothing
            Me.TxtLRNo.DecimalsPlaces = CType(0, Short)
            Me.TxtLRNo.EnableHelpButton = False
            Me.TxtLRNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtLRNo.ForeColor = System.Drawing.Color.Black
            Me.TxtLRNo.HasParentCntrl = True
            Me.TxtLRNo.HelpFieldName = ""
            Me.TxtLRNo.HelpImage = Nothing
            Me.TxtLRNo.HelpKeyField = ""
            Me.TxtLRNo.InActiveBackColor = System.Drawing.Color.White
            Me.TxtLRNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtLRNo.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtLRNo.Location = New System.Drawing.Point(494, 148)
            Me.TxtLRNo.MaxLength = 50
            Me.TxtLRNo.MaxValue = 999999999999990.0R
            Me.TxtLRNo.MinValue = 0.0R
            Me.TxtLRNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.mynumDta
            Me.TxtLRNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtLRNo.Name = "TxtLRNo"
            Me.TxtLRNo.OpenHelpUp = False
            Me.TxtLRNo.PinCode = False
            Me.TxtLRNo.Size = New System.Drawing.Size(117, 21)
            Me.TxtLRNo.TabIndex = 20
            Me.TxtLRNo.TableName = ""
            '
            'TxtWeight
            '
            Me.TxtWeight.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtWeight.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtWeight.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtWeight.AllowHelp = False
            Me.TxtWeight.AllowsNegative = False
            Me.TxtWeight.AllowsSpaces = True
            Me.TxtWeight.AllowType = False
            Me.TxtWeight.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtWeight.CharCase = True
            Me.TxtWeight.conStr = Nothing
            Me.TxtWeight.DecimalsPlaces = CType(0, Short)
            Me.TxtWeight.EnableHelpButton = False
            Me.TxtWeight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtWeight.ForeColor = System.Drawing.Color.Black
            Me.TxtWeight.HasParentCntrl = True
            Me.TxtWeight.HelpFieldName = ""
            Me.TxtWeight.HelpImage = Nothing
            Me.TxtWeight.HelpKeyField = ""
            Me.TxtWeight.InActiveBackColor = System.Drawing.Color.White
            Me.TxtWeight.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtWeight.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtWeight.Location = New System.Drawing.Point(267, 176)
            Me.TxtWeight.MaxLength = 50
            Me.TxtWeight.MaxValue = 999999999999990.0R
            Me.TxtWeight.MinValue = 0.0R
            Me.TxtWeight.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.mynumDta
            Me.TxtWeight.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtWeight.Name = "TxtWeight"
            Me.TxtWeight.OpenHelpUp = False
            Me.TxtWeight.PinCode = False
            Me.TxtWeight.Size = New System.Drawing.Size(75, 21)
            Me.TxtWeight.TabIndex = 24
            Me.TxtWeight.TableName = ""
            '
            'LblSupState
            '
            Me.LblSupState.BackColor = System.Drawing.Color.Gainsboro
            Me.LblSupState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblSupState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSupState.ForeColor = System.Drawing.Color.Maroon
            Me.LblSupState.Location = New System.Drawing.Point(566, 64)
            Me.LblSupState.Name = "LblSupState"
            Me.LblSupState.Size = New System.Drawing.Size(135, 21)
            Me.LblSupState.TabIndex = 7
            Me.LblSupState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label4
            '
            Me.Label4.AutoSize = True
            Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label4.Location = New System.Drawing.Point(612, 43)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(35, 15)
            Me.Label4.TabIndex = 392
            Me.Label4.Text = "State"
            '
            'LblSupGSTNo
            '
            Me.LblSupGSTNo.BackColor = System.Drawing.Color.Gainsboro
            Me.LblSupGSTNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblSupGSTNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSupGSTNo.ForeColor = System.Drawing.Color.Maroon
            Me.LblSupGSTNo.Location = New System.Drawing.Point(443, 64)
            Me.LblSupGSTNo.Name = "LblSupGSTNo"
            Me.LblSupGSTNo.Size = New System.Drawing.Size(117, 21)
            Me.LblSupGSTNo.TabIndex = 6
            Me.LblSupGSTNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label2
            '
            Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.Location = New System.Drawing.Point(195, 11)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(67, 15)
            Me.Label2.TabIndex = 389
            Me.Label2.Text = "Serial No."
            '
            'TxtSupNo
            '
            Me.TxtSupNo.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtSupNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSupNo.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtSupNo.AllowHelp = False
            Me.TxtSupNo.AllowsNegative = False
            Me.TxtSupNo.AllowsSpaces = True
            Me.TxtSupNo.AllowType = False
            Me.TxtSupNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtSupNo.CharCase = True
            Me.TxtSupNo.conStr = Nothing
            Me.TxtSupNo.DecimalsPlaces = CType(0, Short)
            Me.TxtSupNo.EnableHelpButton = False
            Me.TxtSupNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtSupNo.ForeColor = System.Drawing.Color.Black
            Me.TxtSupNo.HasParentCntrl = True
            Me.TxtSupNo.HelpFieldName = ""
            Me.TxtSupNo.HelpImage = Nothing
            Me.TxtSupNo.HelpKeyField = ""
            Me.TxtSupNo.InActiveBackColor = System.Drawing.Color.White
            Me.TxtSupNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSupNo.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtSupNo.Location = New System.Drawing.Point(267, 8)
            Me.TxtSupNo.MaxLength = 18
            Me.TxtSupNo.MaxValue = 999999999999990.0R
            Me.TxtSupNo.MinValue = 0.0R
            Me.TxtSupNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.mynumDta
            Me.TxtSupNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtSupNo.Name = "TxtSupNo"
            Me.TxtSupNo.OpenHelpUp = False
            Me.TxtSupNo.PinCode = False
            Me.TxtSupNo.Size = New System.Drawing.Size(167, 21)
            Me.TxtSupNo.TabIndex = 2
            Me.TxtSupNo.TableName = ""
            '
            'DtSupDate
            '
            Me.DtSupDate.ActiveBackColor = System.Drawing.Color.Yellow
            Me.DtSupDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtSupDate.ActiveForeColor = System.Drawing.Color.Red
            Me.DtSupDate.AllowBlank = True
            Me.DtSupDate.CalOnUp = False
            Me.DtSupDate.calVisible = True
            Me.DtSupDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DtSupDate.ForeColor = System.Drawing.Color.Black
            Me.DtSupDate.InActiveBackColor = System.Drawing.Color.White
            Me.DtSupDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtSupDate.InActiveForeColor = System.Drawing.Color.Black
            Me.DtSupDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.DtSupDate.Location = New System.Drawing.Point(100, 8)
            Me.DtSupDate.Mask = "00/00/0000"
            Me.DtSupDate.MaxDate = New Date(CType(0, Long))
            Me.DtSupDate.MinDate = New Date(CType(0, Long))
            Me.DtSupDate.Name = "DtSupDate"
            Me.DtSupDate.ShowCalButton = True
            Me.DtSupDate.Size = New System.Drawing.Size(75, 21)
            Me.DtSupDate.TabIndex = 1
            Me.DtSupDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.DtSupDate.ToolTipText = "Invalid Date !!"
            Me.DtSupDate.ValidatingType = GetType(Date)
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.Location = New System.Drawing.Point(15, 11)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(33, 15)
            Me.Label3.TabIndex = 388
            Me.Label3.Text = "Date"
            '
            'Label1
            '
            Me.Label1.AutoSize = True
            Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label1.Location = New System.Drawing.Point(15, 67)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(53, 15)
            Me.Label1.TabIndex = 385
            Me.Label1.Text = "Supplier"
            '
            'Btnsave
            '
            Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.Btnsave.FlatAppearance.BorderSize = 2
            Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
            Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Btnsave.ImageKey = "(none)"
            Me.Btnsave.Location = New System.Drawing.Point(731, 399)
            Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
            Me.Btnsave.Name = "Btnsave"
            Me.Btnsave.Size = New System.Drawing.Size(58, 73)
            Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CheckSave
            Me.Btnsave.TabIndex = 40
            Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
            Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.Btnsave.UseVisualStyleBackColor = False
            '
            'CboGoodsYN
            '
            Me.CboGoodsYN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CboGoodsYN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CboGoodsYN.FormattingEnabled = True
            Me.CboGoodsYN.Items.AddRange(New Object() {"Yes", "No"})
            Me.CboGoodsYN.Location = New System.Drawing.Point(494, 175)
            Me.CboGoodsYN.Name = "CboGoodsYN"
            Me.CboGoodsYN.Size = New System.Drawing.Size(75, 23)
            Me.CboGoodsYN.TabIndex = 30
            '
            'LblCH_BILL
            '
            Me.LblCH_BILL.AutoSize = True
            Me.LblCH_BILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCH_BILL.Location = New System.Drawing.Point(440, 179)
            Me.LblCH_BILL.Name = "LblCH_BILL"
            Me.LblCH_BILL.Size = New System.Drawing.Size(54, 15)
            Me.LblCH_BILL.TabIndex = 353
            Me.LblCH_BILL.Text = "Goods ?"
            '
            'LblBTYPE
            '
            Me.LblBTYPE.AutoSize = True
            Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblBTYPE.Location = New System.Drawing.Point(15, 123)
            Me.LblBTYPE.Name = "LblBTYPE"
            Me.LblBTYPE.Size = New System.Drawing.Size(32, 15)
            Me.LblBTYPE.TabIndex = 116
            Me.LblBTYPE.Text = "Type"
            '
            'CboBTYPE
            '
            Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CboBTYPE.FormattingEnabled = True
            Me.CboBTYPE.Items.AddRange(New Object() {"select", "IntraState", "InterState"})
            Me.CboBTYPE.Location = New System.Drawing.Point(100, 119)
            Me.CboBTYPE.Name = "CboBTYPE"
            Me.CboBTYPE.Size = New System.Drawing.Size(75, 23)
            Me.CboBTYPE.TabIndex = 11
            '
            'LblBILL
            '
            Me.LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblBILL.Location = New System.Drawing.Point(195, 40)
            Me.LblBILL.Name = "LblBILL"
            Me.LblBILL.Size = New System.Drawing.Size(67, 15)
            Me.LblBILL.TabIndex = 6
            Me.LblBILL.Text = "Invoice No."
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
            Me.TxtBILL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtBILL.CharCase = True
            Me.TxtBILL.conStr = Nothing
            Me.TxtBILL.DecimalsPlaces = CType(0, Short)
            Me.TxtBILL.EnableHelpButton = False
            Me.TxtBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtBILL.ForeColor = System.Drawing.Color.Black
            Me.TxtBILL.HasParentCntrl = True
            Me.TxtBILL.HelpFieldName = ""
            Me.TxtBILL.HelpImage = Nothing
            Me.TxtBILL.HelpKeyField = ""
            Me.TxtBILL.InActiveBackColor = System.Drawing.Color.White
            Me.TxtBILL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtBILL.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtBILL.Location = New System.Drawing.Point(267, 37)
            Me.TxtBILL.MaxLength = 18
            Me.TxtBILL.MaxValue = 999999999999990.0R
            Me.TxtBILL.MinValue = 0.0R
            Me.TxtBILL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.mynumDta
            Me.TxtBILL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtBILL.Name = "TxtBILL"
            Me.TxtBILL.OpenHelpUp = False
            Me.TxtBILL.PinCode = False
            Me.TxtBILL.Size = New System.Drawing.Size(167, 21)
            Me.TxtBILL.TabIndex = 4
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
            Me.DtDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DtDATE.ForeColor = System.Drawing.Color.Black
            Me.DtDATE.InActiveBackColor = System.Drawing.Color.White
            Me.DtDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
            Me.DtDATE.InActiveForeColor = System.Drawing.Color.Black
            Me.DtDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
            Me.DtDATE.Location = New System.Drawing.Point(100, 37)
            Me.DtDATE.Mask = "00/00/0000"
            Me.DtDATE.MaxDate = New Date(CType(0, Long))
            Me.DtDATE.MinDate = New Date(CType(0, Long))
            Me.DtDATE.Name = "DtDATE"
            Me.DtDATE.ShowCalButton = True
            Me.DtDATE.Size = New System.Drawing.Size(75, 21)
            Me.DtDATE.TabIndex = 3
            Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
            Me.DtDATE.ToolTipText = "Invalid Date !!"
            Me.DtDATE.ValidatingType = GetType(Date)
            '
            'LblPARTY
            '
            Me.LblPARTY.AutoSize = True
            Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPARTY.Location = New System.Drawing.Point(15, 95)
            Me.LblPARTY.Name = "LblPARTY"
            Me.LblPARTY.Size = New System.Drawing.Size(62, 15)
            Me.LblPARTY.TabIndex = 8
            Me.LblPARTY.Text = "Customer"
            '
            'LblDATE
            '
            Me.LblDATE.AutoSize = True
            Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDATE.Location = New System.Drawing.Point(15, 40)
            Me.LblDATE.Name = "LblDATE"
            Me.LblDATE.Size = New System.Drawing.Size(74, 15)
            Me.LblDATE.TabIndex = 4
            Me.LblDATE.Text = "Invoice Date"
            '
            'BtnGDet
            '
            Me.BtnGDet.BackColor = System.Drawing.Color.MintCream
            Me.BtnGDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
            Me.BtnGDet.FlatAppearance.BorderSize = 2
            Me.BtnGDet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnGDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnGDet.ImageKey = "(none)"
            Me.BtnGDet.Location = New System.Drawing.Point(573, 174)
            Me.BtnGDet.Margin = New System.Windows.Forms.Padding(0)
            Me.BtnGDet.Name = "BtnGDet"
            Me.BtnGDet.Size = New System.Drawing.Size(147, 25)
            Me.BtnGDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.CheckSave
            Me.BtnGDet.TabIndex = 31
            Me.BtnGDet.Text = "Goods Entry"
            Me.BtnGDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
            Me.BtnGDet.UseVisualStyleBackColor = False
            '
            'cboPplace
            '
            Me.cboPplace.DropDownHeight = 300
            Me.cboPplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboPplace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cboPplace.FormattingEnabled = True
            Me.cboPplace.IntegralHeight = False
            Me.cboPplace.Location = New System.Drawing.Point(566, 91)
            Me.cboPplace.Name = "cboPplace"
            Me.cboPplace.Size = New System.Drawing.Size(135, 23)
            Me.cboPplace.TabIndex = 10
            Me.cboPplace.TabStop = False
            '
            'LblREMARK
            '
            Me.LblREMARK.AutoSize = True
            Me.LblREMARK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblREMARK.Location = New System.Drawing.Point(537, 206)
            Me.LblREMARK.Name = "LblREMARK"
            Me.LblREMARK.Size = New System.Drawing.Size(43, 14)
            Me.LblREMARK.TabIndex = 12
            Me.LblREMARK.Text = "Remark"
            '
            'LblPGstNo
            '
            Me.LblPGstNo.BackColor = System.Drawing.Color.Gainsboro
            Me.LblPGstNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
            Me.LblPGstNo.Location = New System.Drawing.Point(443, 92)
            Me.LblPGstNo.Name = "LblPGstNo"
            Me.LblPGstNo.Size = New System.Drawing.Size(117, 21)
            Me.LblPGstNo.TabIndex = 9
            Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtREMARK1
            '
            Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtREMARK1.AllowHelp = False
            Me.TxtREMARK1.AllowsNegative = False
            Me.TxtREMARK1.AllowsSpaces = True
            Me.TxtREMARK1.AllowType = False
            Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtREMARK1.BackColor = System.Drawing.Color.White
            Me.TxtREMARK1.CharCase = True
            Me.TxtREMARK1.conStr = Nothing
            Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
            Me.TxtREMARK1.EnableHelpButton = False
            Me.TxtREMARK1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
            Me.TxtREMARK1.HasParentCntrl = True
            Me.TxtREMARK1.HelpFieldName = ""
            Me.TxtREMARK1.HelpImage = Nothing
            Me.TxtREMARK1.HelpKeyField = ""
            Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtREMARK1.Location = New System.Drawing.Point(585, 203)
            Me.TxtREMARK1.MaxValue = 999999999999990.0R
            Me.TxtREMARK1.MinValue = 0.0R
            Me.TxtREMARK1.Multiline = True
            Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.mynumDta
            Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtREMARK1.Name = "TxtREMARK1"
            Me.TxtREMARK1.OpenHelpUp = False
            Me.TxtREMARK1.PinCode = False
            Me.TxtREMARK1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.TxtREMARK1.Size = New System.Drawing.Size(201, 153)
            Me.TxtREMARK1.TabIndex = 34
            Me.TxtREMARK1.TableName = ""
            Me.TxtREMARK1.TabStop = False
            '
            'PnlValSummary
            '
            Me.PnlValSummary.BackColor = System.Drawing.Color.White
            Me.PnlValSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PnlValSummary.Controls.Add(Me.TxtSTaxamt)
            Me.PnlValSummary.Controls.Add(Me.TxtSAddChrg)
            Me.PnlValSummary.Controls.Add(Me.Label8)
            Me.PnlValSummary.Controls.Add(Me.TxtSTaxable)
            Me.PnlValSummary.Controls.Add(Me.TxtSTotInv)
            Me.PnlValSummary.Controls.Add(Me.Label9)
            Me.PnlValSummary.Controls.Add(Me.Label10)
            Me.PnlValSummary.Controls.Add(Me.Label11)
            Me.PnlValSummary.Location = New System.Drawing.Point(8, 204)
            Me.PnlValSummary.Name = "PnlValSummary"
            Me.PnlValSummary.Size = New System.Drawing.Size(297, 120)
            Me.PnlValSummary.TabIndex = 32
            Me.PnlValSummary.Visible = False
            '
            'TxtSTaxamt
            '
            Me.TxtSTaxamt.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtSTaxamt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSTaxamt.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtSTaxamt.AllowHelp = False
            Me.TxtSTaxamt.AllowsNegative = False
            Me.TxtSTaxamt.AllowsSpaces = True
            Me.TxtSTaxamt.AllowType = False
            Me.TxtSTaxamt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtSTaxamt.BackColor = System.Drawing.Color.White
            Me.TxtSTaxamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtSTaxamt.CharCase = False
            Me.TxtSTaxamt.conStr = Nothing
            Me.TxtSTaxamt.DecimalsPlaces = CType(2, Short)
            Me.TxtSTaxamt.EnableHelpButton = False
            Me.TxtSTaxamt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtSTaxamt.ForeColor = System.Drawing.Color.Black
            Me.TxtSTaxamt.HasParentCntrl = True
            Me.TxtSTaxamt.HelpFieldName = ""
            Me.TxtSTaxamt.HelpImage = Nothing
            Me.TxtSTaxamt.HelpKeyField = ""
            Me.TxtSTaxamt.InActiveBackColor = System.Drawing.Color.White
            Me.TxtSTaxamt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSTaxamt.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtSTaxamt.Location = New System.Drawing.Point(176, 36)
            Me.TxtSTaxamt.MaxValue = 999999999999990.0R
            Me.TxtSTaxamt.MinValue = 0.0R
            Me.TxtSTaxamt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtSTaxamt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtSTaxamt.Name = "TxtSTaxamt"
            Me.TxtSTaxamt.OpenHelpUp = False
            Me.TxtSTaxamt.PinCode = False
            Me.TxtSTaxamt.Size = New System.Drawing.Size(109, 21)
            Me.TxtSTaxamt.TabIndex = 2
            Me.TxtSTaxamt.TableName = ""
            Me.TxtSTaxamt.Text = "0"
            Me.TxtSTaxamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TxtSAddChrg
            '
            Me.TxtSAddChrg.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtSAddChrg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSAddChrg.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtSAddChrg.AllowHelp = False
            Me.TxtSAddChrg.AllowsNegative = False
            Me.TxtSAddChrg.AllowsSpaces = True
            Me.TxtSAddChrg.AllowType = False
            Me.TxtSAddChrg.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtSAddChrg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtSAddChrg.CharCase = False
            Me.TxtSAddChrg.conStr = Nothing
            Me.TxtSAddChrg.DecimalsPlaces = CType(2, Short)
            Me.TxtSAddChrg.EnableHelpButton = False
            Me.TxtSAddChrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtSAddChrg.ForeColor = System.Drawing.Color.Black
            Me.TxtSAddChrg.HasParentCntrl = True
            Me.TxtSAddChrg.HelpFieldName = ""
            Me.TxtSAddChrg.HelpImage = Nothing
            Me.TxtSAddChrg.HelpKeyField = ""
            Me.TxtSAddChrg.InActiveBackColor = System.Drawing.Color.White
            Me.TxtSAddChrg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSAddChrg.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtSAddChrg.Location = New System.Drawing.Point(176, 61)
            Me.TxtSAddChrg.MaxValue = 999999999999990.0R
            Me.TxtSAddChrg.MinValue = 0.0R
            Me.TxtSAddChrg.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtSAddChrg.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtSAddChrg.Name = "TxtSAddChrg"
            Me.TxtSAddChrg.OpenHelpUp = False
            Me.TxtSAddChrg.PinCode = False
            Me.TxtSAddChrg.Size = New System.Drawing.Size(109, 21)
            Me.TxtSAddChrg.TabIndex = 3
            Me.TxtSAddChrg.TableName = ""
            Me.TxtSAddChrg.Text = "0"
            Me.TxtSAddChrg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'Label8
            '
            Me.Label8.AutoSize = True
            Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label8.Location = New System.Drawing.Point(7, 64)
            Me.Label8.Name = "Label8"
            Me.Label8.Size = New System.Drawing.Size(151, 15)
            Me.Label8.TabIndex = 426
            Me.Label8.Text = "Additional Charges (if any)"
            '
            'TxtSTaxable
            '
            Me.TxtSTaxable.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtSTaxable.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSTaxable.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtSTaxable.AllowHelp = False
            Me.TxtSTaxable.AllowsNegative = False
            Me.TxtSTaxable.AllowsSpaces = True
            Me.TxtSTaxable.AllowType = False
            Me.TxtSTaxable.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtSTaxable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtSTaxable.CharCase = False
            Me.TxtSTaxable.conStr = Nothing
            Me.TxtSTaxable.DecimalsPlaces = CType(2, Short)
            Me.TxtSTaxable.EnableHelpButton = False
            Me.TxtSTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtSTaxable.ForeColor = System.Drawing.Color.Black
            Me.TxtSTaxable.HasParentCntrl = True
            Me.TxtSTaxable.HelpFieldName = ""
            Me.TxtSTaxable.HelpImage = Nothing
            Me.TxtSTaxable.HelpKeyField = ""
            Me.TxtSTaxable.InActiveBackColor = System.Drawing.Color.White
            Me.TxtSTaxable.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSTaxable.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtSTaxable.Location = New System.Drawing.Point(176, 11)
            Me.TxtSTaxable.MaxValue = 999999999999990.0R
            Me.TxtSTaxable.MinValue = 0.0R
            Me.TxtSTaxable.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtSTaxable.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtSTaxable.Name = "TxtSTaxable"
            Me.TxtSTaxable.OpenHelpUp = False
            Me.TxtSTaxable.PinCode = False
            Me.TxtSTaxable.Size = New System.Drawing.Size(109, 21)
            Me.TxtSTaxable.TabIndex = 1
            Me.TxtSTaxable.TableName = ""
            Me.TxtSTaxable.Text = "0"
            Me.TxtSTaxable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TxtSTotInv
            '
            Me.TxtSTotInv.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.TxtSTotInv.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSTotInv.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtSTotInv.AllowHelp = False
            Me.TxtSTotInv.AllowsNegative = False
            Me.TxtSTotInv.AllowsSpaces = True
            Me.TxtSTotInv.AllowType = False
            Me.TxtSTotInv.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtSTotInv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.TxtSTotInv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtSTotInv.CharCase = False
            Me.TxtSTotInv.conStr = Nothing
            Me.TxtSTotInv.DecimalsPlaces = CType(2, Short)
            Me.TxtSTotInv.Enabled = False
            Me.TxtSTotInv.EnableHelpButton = False
            Me.TxtSTotInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtSTotInv.ForeColor = System.Drawing.Color.Black
            Me.TxtSTotInv.HasParentCntrl = True
            Me.TxtSTotInv.HelpFieldName = ""
            Me.TxtSTotInv.HelpImage = Nothing
            Me.TxtSTotInv.HelpKeyField = ""
            Me.TxtSTotInv.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.TxtSTotInv.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtSTotInv.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtSTotInv.Location = New System.Drawing.Point(176, 86)
            Me.TxtSTotInv.MaxValue = 999999999999990.0R
            Me.TxtSTotInv.MinValue = 0.0R
            Me.TxtSTotInv.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtSTotInv.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtSTotInv.Name = "TxtSTotInv"
            Me.TxtSTotInv.OpenHelpUp = False
            Me.TxtSTotInv.PinCode = False
            Me.TxtSTotInv.Size = New System.Drawing.Size(109, 21)
            Me.TxtSTotInv.TabIndex = 4
            Me.TxtSTotInv.TableName = ""
            Me.TxtSTotInv.Text = "0"
            Me.TxtSTotInv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'Label9
            '
            Me.Label9.AutoSize = True
            Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label9.Location = New System.Drawing.Point(7, 89)
            Me.Label9.Name = "Label9"
            Me.Label9.Size = New System.Drawing.Size(107, 15)
            Me.Label9.TabIndex = 420
            Me.Label9.Text = "Total Invoice Value"
            '
            'Label10
            '
            Me.Label10.AutoSize = True
            Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label10.Location = New System.Drawing.Point(7, 14)
            Me.Label10.Name = "Label10"
            Me.Label10.Size = New System.Drawing.Size(106, 15)
            Me.Label10.TabIndex = 425
            Me.Label10.Text = "Total Goods Value"
            '
            'Label11
            '
            Me.Label11.AutoSize = True
            Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label11.Location = New System.Drawing.Point(7, 39)
            Me.Label11.Name = "Label11"
            Me.Label11.Size = New System.Drawing.Size(122, 15)
            Me.Label11.TabIndex = 427
            Me.Label11.Text = "GST on taxable value"
            '
            'PnlValDetail
            '
            Me.PnlValDetail.Controls.Add(Me.TxtDiscAmtI)
            Me.PnlValDetail.Controls.Add(Me.TxtAdChrRate)
            Me.PnlValDetail.Controls.Add(Me.TxtTIGST)
            Me.PnlValDetail.Controls.Add(Me.TxtTCGST)
            Me.PnlValDetail.Controls.Add(Me.TxtTSGST)
            Me.PnlValDetail.Controls.Add(Me.TxtcIGST)
            Me.PnlValDetail.Controls.Add(Me.TxtcCGST)
            Me.PnlValDetail.Controls.Add(Me.TxtcSGST)
            Me.PnlValDetail.Controls.Add(Me.TxtAmtAftInvDisc)
            Me.PnlValDetail.Controls.Add(Me.Label45)
            Me.PnlValDetail.Controls.Add(Me.TxtdIGST)
            Me.PnlValDetail.Controls.Add(Me.TxtdCGST)
            Me.PnlValDetail.Controls.Add(Me.TxtdSGST)
            Me.PnlValDetail.Controls.Add(Me.TxtAmtWithTax)
            Me.PnlValDetail.Controls.Add(Me.TxtTotTax)
            Me.PnlValDetail.Controls.Add(Me.Label18)
            Me.PnlValDetail.Controls.Add(Me.TxtTaxonChrg)
            Me.PnlValDetail.Controls.Add(Me.Label32)
            Me.PnlValDetail.Controls.Add(Me.TxtAddChrg)
            Me.PnlValDetail.Controls.Add(Me.Label26)
            Me.PnlValDetail.Controls.Add(Me.TxtDiscR)
            Me.PnlValDetail.Controls.Add(Me.Label101)
            Me.PnlValDetail.Controls.Add(Me.LblRNDOFF)
            Me.PnlValDetail.Controls.Add(Me.TxtRNDOFF)
            Me.PnlValDetail.Controls.Add(Me.TxtDISCV)
            Me.PnlValDetail.Controls.Add(Me.TxtDISCA)
            Me.PnlValDetail.Controls.Add(Me.TxtAmtAftDisc)
            Me.PnlValDetail.Controls.Add(Me.TxtIGST)
            Me.PnlValDetail.Controls.Add(Me.TxtAMOUNT)
            Me.PnlValDetail.Controls.Add(Me.TxtCGST)
            Me.PnlValDetail.Controls.Add(Me.TxtSGST)
            Me.PnlValDetail.Controls.Add(Me.LblGSTRate1)
            Me.PnlValDetail.Controls.Add(Me.TxtGSTRate1)
            Me.PnlValDetail.Controls.Add(Me.Label76)
            Me.PnlValDetail.Controls.Add(Me.Label77)
            Me.PnlValDetail.Controls.Add(Me.Label78)
            Me.PnlValDetail.Controls.Add(Me.Label33)
            Me.PnlValDetail.Controls.Add(Me.LblAMOUNT)
            Me.PnlValDetail.Controls.Add(Me.LblDISCV)
            Me.PnlValDetail.Controls.Add(Me.LblDISCP)
            Me.PnlValDetail.Controls.Add(Me.cboRndType)
            Me.PnlValDetail.Controls.Add(Me.Label44)
            Me.PnlValDetail.Controls.Add(Me.Label42)
            Me.PnlValDetail.Location = New System.Drawing.Point(2, 204)
            Me.PnlValDetail.Name = "PnlValDetail"
            Me.PnlValDetail.Size = New System.Drawing.Size(577, 268)
            Me.PnlValDetail.TabIndex = 32
            '
            'TxtDiscAmtI
            '
            Me.TxtDiscAmtI.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtDiscAmtI.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtDiscAmtI.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtDiscAmtI.AllowHelp = False
            Me.TxtDiscAmtI.AllowsNegative = False
            Me.TxtDiscAmtI.AllowsSpaces = True
            Me.TxtDiscAmtI.AllowType = False
            Me.TxtDiscAmtI.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtDiscAmtI.BackColor = System.Drawing.Color.White
            Me.TxtDiscAmtI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtDiscAmtI.CharCase = False
            Me.TxtDiscAmtI.conStr = Nothing
            Me.TxtDiscAmtI.DecimalsPlaces = CType(3, Short)
            Me.TxtDiscAmtI.EnableHelpButton = False
            Me.TxtDiscAmtI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDiscAmtI.ForeColor = System.Drawing.Color.Black
            Me.TxtDiscAmtI.HasParentCntrl = True
            Me.TxtDiscAmtI.HelpFieldName = ""
            Me.TxtDiscAmtI.HelpImage = Nothing
            Me.TxtDiscAmtI.HelpKeyField = ""
            Me.TxtDiscAmtI.InActiveBackColor = System.Drawing.Color.White
            Me.TxtDiscAmtI.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtDiscAmtI.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtDiscAmtI.Location = New System.Drawing.Point(182, 123)
            Me.TxtDiscAmtI.MaxValue = 999999999999990.0R
            Me.TxtDiscAmtI.MinValue = 0.0R
            Me.TxtDiscAmtI.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtDiscAmtI.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtDiscAmtI.Name = "TxtDiscAmtI"
            Me.TxtDiscAmtI.OpenHelpUp = False
            Me.TxtDiscAmtI.PinCode = False
            Me.TxtDiscAmtI.Size = New System.Drawing.Size(109, 21)
            Me.TxtDiscAmtI.TabIndex = 27
            Me.TxtDiscAmtI.TableName = ""
            Me.TxtDiscAmtI.Text = "0"
            Me.TxtDiscAmtI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TxtAdChrRate
            '
            Me.TxtAdChrRate.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtAdChrRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtAdChrRate.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtAdChrRate.AllowHelp = False
            Me.TxtAdChrRate.AllowsNegative = False
            Me.TxtAdChrRate.AllowsSpaces = True
            Me.TxtAdChrRate.AllowType = False
            Me.TxtAdChrRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtAdChrRate.BackColor = System.Drawing.Color.White
            Me.TxtAdChrRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtAdChrRate.CharCase = False
            Me.TxtAdChrRate.conStr = Nothing
            Me.TxtAdChrRate.DecimalsPlaces = CType(2, Short)
            Me.TxtAdChrRate.EnableHelpButton = False
            Me.TxtAdChrRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtAdChrRate.ForeColor = System.Drawing.Color.Black
            Me.TxtAdChrRate.HasParentCntrl = True
            Me.TxtAdChrRate.HelpFieldName = ""
            Me.TxtAdChrRate.HelpImage = Nothing
            Me.TxtAdChrRate.HelpKeyField = ""
            Me.TxtAdChrRate.InActiveBackColor = System.Drawing.Color.White
            Me.TxtAdChrRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtAdChrRate.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtAdChrRate.Location = New System.Drawing.Point(300, 192)
            Me.TxtAdChrRate.MaxLength = 5
            Me.TxtAdChrRate.MaxValue = 999999999999990.0R
            Me.TxtAdChrRate.MinValue = 0.0R
            Me.TxtAdChrRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtAdChrRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtAdChrRate.Name = "TxtAdChrRate"
            Me.TxtAdChrRate.OpenHelpUp = False
            Me.TxtAdChrRate.PinCode = False
            Me.TxtAdChrRate.Size = New System.Drawing.Size(32, 21)
            Me.TxtAdChrRate.TabIndex = 34
            Me.TxtAdChrRate.TableName = ""
            Me.TxtAdChrRate.Text = "0"
            Me.TxtAdChrRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TxtTIGST
            '
            Me.TxtTIGST.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtTIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTIGST.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtTIGST.AllowHelp = False
            Me.TxtTIGST.AllowsNegative = False
            Me.TxtTIGST.AllowsSpaces = True
            Me.TxtTIGST.AllowType = False
            Me.TxtTIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtTIGST.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.TxtTIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtTIGST.CharCase = False
            Me.TxtTIGST.conStr = Nothing
            Me.TxtTIGST.DecimalsPlaces = CType(2, Short)
            Me.TxtTIGST.Enabled = False
            Me.TxtTIGST.EnableHelpButton = False
            Me.TxtTIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTIGST.ForeColor = System.Drawing.Color.Black
            Me.TxtTIGST.HasParentCntrl = True
            Me.TxtTIGST.HelpFieldName = ""
            Me.TxtTIGST.HelpImage = Nothing
            Me.TxtTIGST.HelpKeyField = ""
            Me.TxtTIGST.InActiveBackColor = System.Drawing.Color.White
            Me.TxtTIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTIGST.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtTIGST.Location = New System.Drawing.Point(339, 240)
            Me.TxtTIGST.MaxValue = 999999999999990.0R
            Me.TxtTIGST.MinValue = 0.0R
            Me.TxtTIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtTIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtTIGST.Name = "TxtTIGST"
            Me.TxtTIGST.OpenHelpUp = False
            Me.TxtTIGST.PinCode = False
            Me.TxtTIGST.Size = New System.Drawing.Size(73, 22)
            Me.TxtTIGST.TabIndex = 41
            Me.TxtTIGST.TableName = ""
            Me.TxtTIGST.Text = "0"
            Me.TxtTIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TxtTCGST
            '
            Me.TxtTCGST.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtTCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTCGST.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtTCGST.AllowHelp = False
            Me.TxtTCGST.AllowsNegative = False
            Me.TxtTCGST.AllowsSpaces = True
            Me.TxtTCGST.AllowType = False
            Me.TxtTCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtTCGST.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.TxtTCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtTCGST.CharCase = False
            Me.TxtTCGST.conStr = Nothing
            Me.TxtTCGST.DecimalsPlaces = CType(2, Short)
            Me.TxtTCGST.Enabled = False
            Me.TxtTCGST.EnableHelpButton = False
            Me.TxtTCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTCGST.ForeColor = System.Drawing.Color.Black
            Me.TxtTCGST.HasParentCntrl = True
            Me.TxtTCGST.HelpFieldName = ""
            Me.TxtTCGST.HelpImage = Nothing
            Me.TxtTCGST.HelpKeyField = ""
            Me.TxtTCGST.InActiveBackColor = System.Drawing.Color.White
            Me.TxtTCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTCGST.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtTCGST.Location = New System.Drawing.Point(494, 240)
            Me.TxtTCGST.MaxValue = 999999999999990.0R
            Me.TxtTCGST.MinValue = 0.0R
            Me.TxtTCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtTCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtTCGST.Name = "TxtTCGST"
            Me.TxtTCGST.OpenHelpUp = False
            Me.TxtTCGST.PinCode = False
            Me.TxtTCGST.Size = New System.Drawing.Size(73, 22)
            Me.TxtTCGST.TabIndex = 43
            Me.TxtTCGST.TableName = ""
            Me.TxtTCGST.Text = "0"
            Me.TxtTCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TxtTSGST
            '
            Me.TxtTSGST.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtTSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTSGST.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtTSGST.AllowHelp = False
            Me.TxtTSGST.AllowsNegative = False
            Me.TxtTSGST.AllowsSpaces = True
            Me.TxtTSGST.AllowType = False
            Me.TxtTSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtTSGST.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.TxtTSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtTSGST.CharCase = False
            Me.TxtTSGST.conStr = Nothing
            Me.TxtTSGST.DecimalsPlaces = CType(2, Short)
            Me.TxtTSGST.Enabled = False
            Me.TxtTSGST.EnableHelpButton = False
            Me.TxtTSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTSGST.ForeColor = System.Drawing.Color.Black
            Me.TxtTSGST.HasParentCntrl = True
            Me.TxtTSGST.HelpFieldName = ""
            Me.TxtTSGST.HelpImage = Nothing
            Me.TxtTSGST.HelpKeyField = ""
            Me.TxtTSGST.InActiveBackColor = System.Drawing.Color.White
            Me.TxtTSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtTSGST.InActiveForeColor = System.Drawing.Color.Black
            Me.TxtTSGST.Location = New System.Drawing.Point(417, 240)
            Me.TxtTSGST.MaxValue = 999999999999990.0R
            Me.TxtTSGST.MinValue = 0.0R
            Me.TxtTSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.currency
            Me.TxtTSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.empname
            Me.TxtTSGST.Name = "TxtTSGST"
            Me.TxtTSGST.OpenHelpUp = False
            Me.TxtTSGST.PinCode = False
            Me.TxtTSGST.Size = New System.Drawing.Size(73, 22)
            Me.TxtTSGST.TabIndex = 42
            Me.TxtTSGST.TableName = ""
            Me.TxtTSGST.Text = "0"
            Me.TxtTSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'TxtcIGST
            '
            Me.TxtcIGST.ActiveBackColor = System.Drawing.Color.LightYellow
            Me.TxtcIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
            Me.TxtcIGST.ActiveForeColor = System.Drawing.Color.Black
            Me.TxtcIGST.AllowHelp = False
            Me.TxtcIGST.AllowsNegative = False
            Me.TxtcIGST.AllowsSpaces = True
            Me.TxtcIGST.AllowType = False
            Me.TxtcIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
            Me.TxtcIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtcIGST.CharCase = False
            Me.TxtcIGST.conStr = Nothing
            Me.TxtcIGST.DecimalsPlaces = CType(2, Short)
            Me.TxtcIGST.Enabled = False
            Me.TxtcIGST.EnableHelpButton = False
            Me.TxtcIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtcIGST.ForeColor = System.Drawing.Color.Black
            Me.TxtcIGST.HasParentCntrl = True
            Me.TxtcIGST.HelpFieldName = ""
            Me.TxtcIGST.HelpImage = Nothing
            Me.TxtcIGST.HelpKeyField = ""
            Me.TxtcIGST.InActiveBackColor = System.Drawing.Color.White
        End Sub

    End Class
End Namespace
