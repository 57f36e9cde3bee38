Namespace ValriLio
Partial Class Party
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Party))
        Me.txtKM.CharCase = False
        Me.txtKM.conStr = Nothing
        Me.txtKM.DecimalsPlaces = CType(0, Short)
        Me.txtKM.EnableHelpButton = False
        Me.txtKM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKM.ForeColor = System.Drawing.Color.Black
        Me.txtKM.HasParentCntrl = True
        Me.txtKM.HelpFieldName = ""
        Me.txtKM.HelpImage = Nothing
        Me.txtKM.HelpKeyField = ""
        Me.txtKM.InActiveBackColor = System.Drawing.Color.White
        Me.txtKM.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtKM.InActiveForeColor = System.Drawing.Color.Black
        Me.txtKM.Location = New System.Drawing.Point(719, 272)
        Me.txtKM.MaxValue = 999999999999999.0R
        Me.txtKM.MinValue = 0R
        Me.txtKM.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.txtKM.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.txtKM.Name = "txtKM"
        Me.txtKM.OpenHelpUp = False
        Me.txtKM.PinCode = False
        Me.txtKM.Size = New System.Drawing.Size(41, 21)
        Me.txtKM.TabIndex = 38
        Me.txtKM.TableName = ""
        Me.txtKM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblTransDet
        '
        Me.LblTransDet.AutoSize = True
        Me.LblTransDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransDet.Location = New System.Drawing.Point(458, 85)
        Me.LblTransDet.Name = "LblTransDet"
        Me.LblTransDet.Size = New System.Drawing.Size(71, 15)
        Me.LblTransDet.TabIndex = 536
        Me.LblTransDet.Text = "Transporter"
        '
        'ChkNtViewSInv
        '
        Me.ChkNtViewSInv.AutoSize = True
        Me.ChkNtViewSInv.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkNtViewSInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNtViewSInv.ForeColor = System.Drawing.Color.Black
        Me.ChkNtViewSInv.Location = New System.Drawing.Point(458, 365)
        Me.ChkNtViewSInv.Margin = New System.Windows.Forms.Padding(0)
        Me.ChkNtViewSInv.Name = "ChkNtViewSInv"
        Me.ChkNtViewSInv.Size = New System.Drawing.Size(260, 19)
        Me.ChkNtViewSInv.TabIndex = 100
        Me.ChkNtViewSInv.Text = "Invoice Invisible for users other than admin"
        Me.ChkNtViewSInv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkNtViewSInv.UseMnemonic = False
        Me.ChkNtViewSInv.UseVisualStyleBackColor = True
        Me.ChkNtViewSInv.Visible = False
        '
        'btnSch
        '
        Me.btnSch.BackColor = System.Drawing.Color.Cornsilk
        Me.btnSch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSch.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSch.FlatAppearance.BorderSize = 2
        Me.btnSch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSch.ImageKey = "(none)"
        Me.btnSch.Location = New System.Drawing.Point(458, 385)
        Me.btnSch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSch.Name = "btnSch"
        Me.btnSch.Size = New System.Drawing.Size(63, 25)
        Me.btnSch.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Add
        Me.btnSch.TabIndex = 283
        Me.btnSch.TabStop = False
        Me.btnSch.Text = "Schedule"
        Me.btnSch.UseVisualStyleBackColor = False
        '
        'LblNAME
        '
        Me.LblNAME.AutoSize = True
        Me.LblNAME.Location = New System.Drawing.Point(12, 10)
        Me.LblNAME.Name = "LblNAME"
        Me.LblNAME.Size = New System.Drawing.Size(78, 13)
        Me.LblNAME.TabIndex = 2
        Me.LblNAME.Text = "Account Name"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 372)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 13)
        Me.Label33.TabIndex = 277
        Me.Label33.Text = "Credit balance"
        '
        'btnMoreInfo
        '
        Me.btnMoreInfo.BackColor = System.Drawing.Color.White
        Me.btnMoreInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMoreInfo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnMoreInfo.FlatAppearance.BorderSize = 2
        Me.btnMoreInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoreInfo.ForeColor = System.Drawing.Color.Maroon
        Me.btnMoreInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoreInfo.ImageKey = "(none)"
        Me.btnMoreInfo.Location = New System.Drawing.Point(661, 385)
        Me.btnMoreInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMoreInfo.Name = "btnMoreInfo"
        Me.btnMoreInfo.Size = New System.Drawing.Size(99, 25)
        Me.btnMoreInfo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Add
        Me.btnMoreInfo.TabIndex = 44
        Me.btnMoreInfo.Text = "Additional Detail"
        Me.btnMoreInfo.UseCompatibleTextRendering = True
        Me.btnMoreInfo.UseVisualStyleBackColor = False
        '
        'btnGroup
        '
        Me.btnGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnGroup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGroup.FlatAppearance.BorderSize = 2
        Me.btnGroup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGroup.ForeColor = System.Drawing.Color.Black
        Me.btnGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGroup.ImageKey = "(none)"
        Me.btnGroup.Location = New System.Drawing.Point(394, 108)
        Me.btnGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.Size = New System.Drawing.Size(47, 21)
        Me.btnGroup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Add
        Me.btnGroup.TabIndex = 13
        Me.btnGroup.TabStop = False
        Me.btnGroup.Text = "Help"
        Me.btnGroup.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGroup.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(458, 133)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(79, 15)
        Me.Label35.TabIndex = 469
        Me.Label35.Text = "Commission"
        Me.Label35.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(12, 111)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 15)
        Me.Label39.TabIndex = 627
        Me.Label39.Text = "Group"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(578, 133)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 15)
        Me.Label34.TabIndex = 468
        Me.Label34.Text = "%"
        Me.Label34.Visible = False
        '
        'LblTYPE
        '
        Me.LblTYPE.AutoSize = True
        Me.LblTYPE.Location = New System.Drawing.Point(12, 36)
        Me.LblTYPE.Name = "LblTYPE"
        Me.LblTYPE.Size = New System.Drawing.Size(49, 13)
        Me.LblTYPE.TabIndex = 6
        Me.LblTYPE.Text = "Category"
        '
        'TxtPGroup
        '
        Me.TxtPGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGroup.AllowHelp = False
        Me.TxtPGroup.AllowsNegative = False
        Me.TxtPGroup.AllowsSpaces = True
        Me.TxtPGroup.AllowType = False
        Me.TxtPGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtPGroup.BackColor = System.Drawing.Color.White
        Me.TxtPGroup.CharCase = True
        Me.TxtPGroup.conStr = Nothing
        Me.TxtPGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtPGroup.EnableHelpButton = False
        Me.TxtPGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtPGroup.HasParentCntrl = True
        Me.TxtPGroup.HelpFieldName = ""
        Me.TxtPGroup.HelpImage = Nothing
        Me.TxtPGroup.HelpKeyField = ""
        Me.TxtPGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPGroup.Location = New System.Drawing.Point(97, 108)
        Me.TxtPGroup.MaxLength = 10
        Me.TxtPGroup.MaxValue = 999999999999999.0R
        Me.TxtPGroup.MinValue = 0R
        Me.TxtPGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtPGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtPGroup.Name = "TxtPGroup"
        Me.TxtPGroup.OpenHelpUp = False
        Me.TxtPGroup.PinCode = False
        Me.TxtPGroup.ReadOnly = True
        Me.TxtPGroup.Size = New System.Drawing.Size(294, 21)
        Me.TxtPGroup.TabIndex = 12
        Me.TxtPGroup.TableName = ""
        '
        'TxtAccNAME
        '
        Me.TxtAccNAME.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAccNAME.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAccNAME.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAccNAME.AllowHelp = False
        Me.TxtAccNAME.AllowsNegative = False
        Me.TxtAccNAME.AllowsSpaces = True
        Me.TxtAccNAME.AllowType = False
        Me.TxtAccNAME.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtAccNAME.CharCase = True
        Me.TxtAccNAME.conStr = Nothing
        Me.TxtAccNAME.DecimalsPlaces = CType(0, Short)
        Me.TxtAccNAME.EnableHelpButton = False
        Me.TxtAccNAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAccNAME.ForeColor = System.Drawing.Color.Black
        Me.TxtAccNAME.HasParentCntrl = True
        Me.TxtAccNAME.HelpFieldName = ""
        Me.TxtAccNAME.HelpImage = Nothing
        Me.TxtAccNAME.HelpKeyField = ""
        Me.TxtAccNAME.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAccNAME.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAccNAME.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAccNAME.Location = New System.Drawing.Point(97, 7)
        Me.TxtAccNAME.MaxLength = 75
        Me.TxtAccNAME.MaxValue = 999999999999999.0R
        Me.TxtAccNAME.MinValue = 0R
        Me.TxtAccNAME.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtAccNAME.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtAccNAME.Name = "TxtAccNAME"
        Me.TxtAccNAME.OpenHelpUp = False
        Me.TxtAccNAME.PinCode = False
        Me.TxtAccNAME.Size = New System.Drawing.Size(345, 21)
        Me.TxtAccNAME.TabIndex = 1
        Me.TxtAccNAME.TableName = ""
        '
        'TxtPERSON
        '
        Me.TxtPERSON.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPERSON.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPERSON.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPERSON.AllowHelp = False
        Me.TxtPERSON.AllowsNegative = False
        Me.TxtPERSON.AllowsSpaces = True
        Me.TxtPERSON.AllowType = False
        Me.TxtPERSON.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtPERSON.CharCase = True
        Me.TxtPERSON.conStr = Nothing
        Me.TxtPERSON.DecimalsPlaces = CType(0, Short)
        Me.TxtPERSON.EnableHelpButton = False
        Me.TxtPERSON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPERSON.ForeColor = System.Drawing.Color.Black
        Me.TxtPERSON.HasParentCntrl = True
        Me.TxtPERSON.HelpFieldName = ""
        Me.TxtPERSON.HelpImage = Nothing
        Me.TxtPERSON.HelpKeyField = ""
        Me.TxtPERSON.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPERSON.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPERSON.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPERSON.Location = New System.Drawing.Point(97, 131)
        Me.TxtPERSON.MaxLength = 50
        Me.TxtPERSON.MaxValue = 999999999999999.0R
        Me.TxtPERSON.MinValue = 0R
        Me.TxtPERSON.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtPERSON.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtPERSON.Name = "TxtPERSON"
        Me.TxtPERSON.OpenHelpUp = False
        Me.TxtPERSON.PinCode = False
        Me.TxtPERSON.Size = New System.Drawing.Size(345, 21)
        Me.TxtPERSON.TabIndex = 14
        Me.TxtPERSON.TableName = ""
        '
        'LblPERSON
        '
        Me.LblPERSON.AutoSize = True
        Me.LblPERSON.Location = New System.Drawing.Point(12, 135)
        Me.LblPERSON.Name = "LblPERSON"
        Me.LblPERSON.Size = New System.Drawing.Size(80, 13)
        Me.LblPERSON.TabIndex = 4
        Me.LblPERSON.Text = "Contact Person"
        '
        'cboExType
        '
        Me.cboExType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboExType.FormattingEnabled = True
        Me.cboExType.Items.AddRange(New Object() {"Taxable", "Nil rated", "Non-GST", "Exempted", "Reverse Charge", "Composite", "Not Applicable"})
        Me.cboExType.Location = New System.Drawing.Point(308, 82)
        Me.cboExType.Name = "cboExType"
        Me.cboExType.Size = New System.Drawing.Size(134, 22)
        Me.cboExType.TabIndex = 11
        '
        'CboPType
        '
        Me.CboPType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPType.FormattingEnabled = True
        Me.CboPType.Items.AddRange(New Object() {"Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs"})
        Me.CboPType.Location = New System.Drawing.Point(97, 32)
        Me.CboPType.Name = "CboPType"
        Me.CboPType.Size = New System.Drawing.Size(125, 23)
        Me.CboPType.TabIndex = 2
        '
        'ChkViewCS
        '
        Me.ChkViewCS.AutoSize = True
        Me.ChkViewCS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkViewCS.ForeColor = System.Drawing.Color.Black
        Me.ChkViewCS.Location = New System.Drawing.Point(229, 34)
        Me.ChkViewCS.Margin = New System.Windows.Forms.Padding(0)
        Me.ChkViewCS.Name = "ChkViewCS"
        Me.ChkViewCS.Size = New System.Drawing.Size(214, 19)
        Me.ChkViewCS.TabIndex = 3
        Me.ChkViewCS.Text = "View as both Customer & Supplier"
        Me.ChkViewCS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkViewCS.UseMnemonic = False
        Me.ChkViewCS.UseVisualStyleBackColor = True
        Me.ChkViewCS.Visible = False
        '
        'txtbuildno
        '
        Me.txtbuildno.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtbuildno.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtbuildno.ActiveForeColor = System.Drawing.Color.Black
        Me.txtbuildno.AllowHelp = False
        Me.txtbuildno.AllowsNegative = False
        Me.txtbuildno.AllowsSpaces = True
        Me.txtbuildno.AllowType = False
        Me.txtbuildno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.txtbuildno.CharCase = True
        Me.txtbuildno.conStr = Nothing
        Me.txtbuildno.DecimalsPlaces = CType(0, Short)
        Me.txtbuildno.EnableHelpButton = False
        Me.txtbuildno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbuildno.ForeColor = System.Drawing.Color.Black
        Me.txtbuildno.HasParentCntrl = True
        Me.txtbuildno.HelpFieldName = ""
        Me.txtbuildno.HelpImage = Nothing
        Me.txtbuildno.HelpKeyField = ""
        Me.txtbuildno.InActiveBackColor = System.Drawing.Color.White
        Me.txtbuildno.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtbuildno.InActiveForeColor = System.Drawing.Color.Black
        Me.txtbuildno.Location = New System.Drawing.Point(97, 175)
        Me.txtbuildno.MaxLength = 35
        Me.txtbuildno.MaxValue = 999999999999999.0R
        Me.txtbuildno.MinValue = 0R
        Me.txtbuildno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.txtbuildno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.txtbuildno.Name = "txtbuildno"
        Me.txtbuildno.OpenHelpUp = False
        Me.txtbuildno.PinCode = False
        Me.txtbuildno.Size = New System.Drawing.Size(345, 21)
        Me.txtbuildno.TabIndex = 18
        Me.txtbuildno.TableName = ""
        '
        'TxtGSTIN
        '
        Me.TxtGSTIN.Location = New System.Drawing.Point(97, 59)
        Me.TxtGSTIN.Mask = "99>LLLLL9999>L>AAA"
        Me.TxtGSTIN.Name = "TxtGSTIN"
        Me.TxtGSTIN.Size = New System.Drawing.Size(159, 20)
        Me.TxtGSTIN.TabIndex = 8
        '
        'LblCITY
        '
        Me.LblCITY.AutoSize = True
        Me.LblCITY.Location = New System.Drawing.Point(12, 276)
        Me.LblCITY.Name = "LblCITY"
        Me.LblCITY.Size = New System.Drawing.Size(24, 13)
        Me.LblCITY.TabIndex = 14
        Me.LblCITY.Text = "City"
        '
        'LblAREA
        '
        Me.LblAREA.AutoSize = True
        Me.LblAREA.Location = New System.Drawing.Point(12, 251)
        Me.LblAREA.Name = "LblAREA"
        Me.LblAREA.Size = New System.Drawing.Size(29, 13)
        Me.LblAREA.TabIndex = 12
        Me.LblAREA.Text = "Area"
        '
        'TxtCrSch
        '
        Me.TxtCrSch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCrSch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCrSch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrSch.AllowHelp = False
        Me.TxtCrSch.AllowsNegative = False
        Me.TxtCrSch.AllowsSpaces = True
        Me.TxtCrSch.AllowType = False
        Me.TxtCrSch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtCrSch.BackColor = System.Drawing.Color.White
        Me.TxtCrSch.BlankRowAdd = False
        Me.TxtCrSch.CharCase = True
        Me.TxtCrSch.ChkAll = Nothing
        Me.TxtCrSch.conStr = Nothing
        Me.TxtCrSch.DbCondition = "SIDE=2"
        Me.TxtCrSch.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.TxtCrSch.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtCrSch.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
        Me.TxtCrSch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCrSch.DbSourceFile = "ACCDATA.mdb"
        Me.TxtCrSch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtCrSch.DbTableName = "ACCOUNT"
        Me.TxtCrSch.DecimalsPlaces = CType(0, Short)
        Me.TxtCrSch.EnableHelpButton = False
        Me.TxtCrSch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrSch.ForeColor = System.Drawing.Color.Black
        Me.TxtCrSch.GrdHlp = Nothing
        Me.TxtCrSch.GridAllowSorted = True
        Me.TxtCrSch.HasParentCntrl = True
        Me.TxtCrSch.HelpFieldName = ""
        Me.TxtCrSch.HelpImage = Nothing
        Me.TxtCrSch.HelpKeyField = ""
        Me.TxtCrSch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCrSch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCrSch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrSch.Location = New System.Drawing.Point(97, 368)
        Me.TxtCrSch.MaxValue = 999999999999999.0R
        Me.TxtCrSch.MinValue = 0R
        Me.TxtCrSch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtCrSch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtCrSch.Name = "TxtCrSch"
        Me.TxtCrSch.OpenHelpUp = True
        Me.TxtCrSch.PinCode = False
        Me.TxtCrSch.ReadOnly = True
        Me.TxtCrSch.Size = New System.Drawing.Size(344, 21)
        Me.TxtCrSch.TabIndex = 43
        Me.TxtCrSch.TableName = ""
        Me.TxtCrSch.TxtSearch = Nothing
        '
        'DtGST
        '
        Me.DtGST.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGST.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGST.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGST.AllowBlank = True
        Me.DtGST.CalOnUp = False
        Me.DtGST.calVisible = True
        Me.DtGST.ForeColor = System.Drawing.Color.Black
        Me.DtGST.InActiveBackColor = System.Drawing.Color.White
        Me.DtGST.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGST.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGST.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGST.Location = New System.Drawing.Point(369, 59)
        Me.DtGST.Mask = "00/00/0000"
        Me.DtGST.MaxDate = New Date(0L)
        Me.DtGST.MinDate = New Date(0L)
        Me.DtGST.Name = "DtGST"
        Me.DtGST.ShowCalButton = True
        Me.DtGST.Size = New System.Drawing.Size(73, 20)
        Me.DtGST.TabIndex = 9
        Me.DtGST.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGST.ToolTipText = "Invalid Date !!"
        Me.DtGST.ValidatingType = GetType(Date)
        '
        'TxtADD2
        '
        Me.TxtADD2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtADD2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtADD2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtADD2.AllowHelp = False
        Me.TxtADD2.AllowsNegative = False
        Me.TxtADD2.AllowsSpaces = True
        Me.TxtADD2.AllowType = False
        Me.TxtADD2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtADD2.CharCase = True
        Me.TxtADD2.conStr = Nothing
        Me.TxtADD2.DecimalsPlaces = CType(0, Short)
        Me.TxtADD2.EnableHelpButton = False
        Me.TxtADD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtADD2.ForeColor = System.Drawing.Color.Black
        Me.TxtADD2.HasParentCntrl = True
        Me.TxtADD2.HelpFieldName = ""
        Me.TxtADD2.HelpImage = Nothing
        Me.TxtADD2.HelpKeyField = ""
        Me.TxtADD2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtADD2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtADD2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtADD2.Location = New System.Drawing.Point(97, 223)
        Me.TxtADD2.MaxLength = 35
        Me.TxtADD2.MaxValue = 999999999999999.0R
        Me.TxtADD2.MinValue = 0R
        Me.TxtADD2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtADD2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtADD2.Name = "TxtADD2"
        Me.TxtADD2.OpenHelpUp = False
        Me.TxtADD2.PinCode = False
        Me.TxtADD2.Size = New System.Drawing.Size(345, 21)
        Me.TxtADD2.TabIndex = 20
        Me.TxtADD2.TableName = ""
        '
        'LblADD1
        '
        Me.LblADD1.AutoSize = True
        Me.LblADD1.Location = New System.Drawing.Point(12, 179)
        Me.LblADD1.Name = "LblADD1"
        Me.LblADD1.Size = New System.Drawing.Size(54, 13)
        Me.LblADD1.TabIndex = 8
        Me.LblADD1.Text = "Address-1"
        '
        'TxtPIN
        '
        Me.TxtPIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPIN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPIN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPIN.AllowHelp = False
        Me.TxtPIN.AllowsNegative = False
        Me.TxtPIN.AllowsSpaces = True
        Me.TxtPIN.AllowType = False
        Me.TxtPIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtPIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPIN.CharCase = False
        Me.TxtPIN.conStr = Nothing
        Me.TxtPIN.DecimalsPlaces = CType(0, Short)
        Me.TxtPIN.EnableHelpButton = False
        Me.TxtPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPIN.ForeColor = System.Drawing.Color.Black
        Me.TxtPIN.HasParentCntrl = True
        Me.TxtPIN.HelpFieldName = ""
        Me.TxtPIN.HelpImage = Nothing
        Me.TxtPIN.HelpKeyField = ""
        Me.TxtPIN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPIN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPIN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPIN.Location = New System.Drawing.Point(384, 272)
        Me.TxtPIN.MaxLength = 6
        Me.TxtPIN.MaxValue = 999999999999999.0R
        Me.TxtPIN.MinValue = 0R
        Me.TxtPIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtPIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtPIN.Name = "TxtPIN"
        Me.TxtPIN.OpenHelpUp = False
        Me.TxtPIN.PinCode = True
        Me.TxtPIN.Size = New System.Drawing.Size(57, 21)
        Me.TxtPIN.TabIndex = 23
        Me.TxtPIN.TableName = ""
        '
        'LblExType
        '
        Me.LblExType.AutoSize = True
        Me.LblExType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExType.Location = New System.Drawing.Point(233, 86)
        Me.LblExType.Name = "LblExType"
        Me.LblExType.Size = New System.Drawing.Size(69, 15)
        Me.LblExType.TabIndex = 538
        Me.LblExType.Text = "G-Category"
        '
        'LblPIN
        '
        Me.LblPIN.AutoSize = True
        Me.LblPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPIN.Location = New System.Drawing.Point(349, 275)
        Me.LblPIN.Name = "LblPIN"
        Me.LblPIN.Size = New System.Drawing.Size(25, 15)
        Me.LblPIN.TabIndex = 16
        Me.LblPIN.Text = "Pin"
        '
        'cbocity
        '
        Me.cbocity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbocity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocity.BackColor = System.Drawing.Color.White
        Me.cbocity.DropDownHeight = 300
        Me.cbocity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocity.FormattingEnabled = True
        Me.cbocity.IntegralHeight = False
        Me.cbocity.Location = New System.Drawing.Point(97, 271)
        Me.cbocity.MaxDropDownItems = 20
        Me.cbocity.MaxLength = 20
        Me.cbocity.Name = "cbocity"
        Me.cbocity.Size = New System.Drawing.Size(243, 23)
        Me.cbocity.TabIndex = 22
        '
        'TxtAREA
        '
        Me.TxtAREA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtAREA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtAREA.BackColor = System.Drawing.Color.White
        Me.TxtAREA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAREA.FormattingEnabled = True
        Me.TxtAREA.Location = New System.Drawing.Point(97, 246)
        Me.TxtAREA.MaxLength = 35
        Me.TxtAREA.Name = "TxtAREA"
        Me.TxtAREA.Size = New System.Drawing.Size(345, 23)
        Me.TxtAREA.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 322)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(441, 18)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Effect in Annual Statement in case of Debit or Credit balance of Party"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 203)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 269
        Me.Label12.Text = "Address-2"
        '
        'LblEMAIL
        '
        Me.LblEMAIL.AutoSize = True
        Me.LblEMAIL.Location = New System.Drawing.Point(458, 227)
        Me.LblEMAIL.Name = "LblEMAIL"
        Me.LblEMAIL.Size = New System.Drawing.Size(49, 13)
        Me.LblEMAIL.TabIndex = 60
        Me.LblEMAIL.Text = "e-Mail ID"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 227)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 270
        Me.Label13.Text = "Address-3"
        '
        'TxtEMAIL
        '
        Me.TxtEMAIL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEMAIL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEMAIL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.AllowHelp = False
        Me.TxtEMAIL.AllowsNegative = False
        Me.TxtEMAIL.AllowsSpaces = True
        Me.TxtEMAIL.AllowType = False
        Me.TxtEMAIL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.RemoveCase
        Me.TxtEMAIL.CharCase = True
        Me.TxtEMAIL.conStr = Nothing
        Me.TxtEMAIL.DecimalsPlaces = CType(0, Short)
        Me.TxtEMAIL.EnableHelpButton = False
        Me.TxtEMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEMAIL.ForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.HasParentCntrl = True
        Me.TxtEMAIL.HelpFieldName = ""
        Me.TxtEMAIL.HelpImage = Nothing
        Me.TxtEMAIL.HelpKeyField = ""
        Me.TxtEMAIL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEMAIL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEMAIL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.Location = New System.Drawing.Point(540, 223)
        Me.TxtEMAIL.MaxLength = 75
        Me.TxtEMAIL.MaxValue = 999999999999999.0R
        Me.TxtEMAIL.MinValue = 0R
        Me.TxtEMAIL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Email
        Me.TxtEMAIL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtEMAIL.Name = "TxtEMAIL"
        Me.TxtEMAIL.OpenHelpUp = False
        Me.TxtEMAIL.PinCode = False
        Me.TxtEMAIL.Size = New System.Drawing.Size(220, 21)
        Me.TxtEMAIL.TabIndex = 34
        Me.TxtEMAIL.TableName = ""
        '
        'CboState
        '
        Me.CboState.BackColor = System.Drawing.Color.White
        Me.CboState.DropDownHeight = 350
        Me.CboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboState.FormattingEnabled = True
        Me.CboState.IntegralHeight = False
        Me.CboState.Items.AddRange(New Object() {"Gujarat"})
        Me.CboState.Location = New System.Drawing.Point(97, 296)
        Me.CboState.Name = "CboState"
        Me.CboState.Size = New System.Drawing.Size(198, 23)
        Me.CboState.TabIndex = 24
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label42.Location = New System.Drawing.Point(12, 300)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(35, 15)
        Me.Label42.TabIndex = 416
        Me.Label42.Text = "State"
        '
        'cboCountry
        '
        Me.cboCountry.BackColor = System.Drawing.Color.White
        Me.cboCountry.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(350, 296)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(91, 23)
        Me.cboCountry.TabIndex = 25
        '
        'LblCustId
        '
        Me.LblCustId.AutoSize = True
        Me.LblCustId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustId.Location = New System.Drawing.Point(458, 302)
        Me.LblCustId.Name = "LblCustId"
        Me.LblCustId.Size = New System.Drawing.Size(65, 13)
        Me.LblCustId.TabIndex = 412
        Me.LblCustId.Text = "Customer ID"
        Me.LblCustId.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(299, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 423
        Me.Label3.Text = "Country"
        '
        'TxtDbSch
        '
        Me.TxtDbSch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDbSch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDbSch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDbSch.AllowHelp = False
        Me.TxtDbSch.AllowsNegative = False
        Me.TxtDbSch.AllowsSpaces = True
        Me.TxtDbSch.AllowType = False
        Me.TxtDbSch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtDbSch.BackColor = System.Drawing.Color.White
        Me.TxtDbSch.BlankRowAdd = False
        Me.TxtDbSch.CharCase = True
        Me.TxtDbSch.ChkAll = Nothing
        Me.TxtDbSch.conStr = Nothing
        Me.TxtDbSch.DbCondition = "SIDE=1"
        Me.TxtDbSch.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.TxtDbSch.DbFieldWidth = New Integer() {260, 160, 1}
        Me.TxtDbSch.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
        Me.TxtDbSch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtDbSch.DbSourceFile = "ACCDATA.mdb"
        Me.TxtDbSch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtDbSch.DbTableName = "ACCOUNT"
        Me.TxtDbSch.DecimalsPlaces = CType(0, Short)
        Me.TxtDbSch.EnableHelpButton = False
        Me.TxtDbSch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDbSch.ForeColor = System.Drawing.Color.Black
        Me.TxtDbSch.GrdHlp = Nothing
        Me.TxtDbSch.GridAllowSorted = True
        Me.TxtDbSch.HasParentCntrl = True
        Me.TxtDbSch.HelpFieldName = ""
        Me.TxtDbSch.HelpImage = Nothing
        Me.TxtDbSch.HelpKeyField = ""
        Me.TxtDbSch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDbSch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDbSch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDbSch.Location = New System.Drawing.Point(97, 345)
        Me.TxtDbSch.MaxValue = 999999999999999.0R
        Me.TxtDbSch.MinValue = 0R
        Me.TxtDbSch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtDbSch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtDbSch.Name = "TxtDbSch"
        Me.TxtDbSch.OpenHelpUp = True
        Me.TxtDbSch.PinCode = False
        Me.TxtDbSch.ReadOnly = True
        Me.TxtDbSch.Size = New System.Drawing.Size(344, 21)
        Me.TxtDbSch.TabIndex = 42
        Me.TxtDbSch.TableName = ""
        Me.TxtDbSch.TxtSearch = Nothing
        '
        'CboGRegType
        '
        Me.CboGRegType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGRegType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGRegType.FormattingEnabled = True
        Me.CboGRegType.Items.AddRange(New Object() {"Unknown", "Regular", "Consumer", "Unregistered", "Composite", "ISD", "UIN Holder"})
        Me.CboGRegType.Location = New System.Drawing.Point(97, 82)
        Me.CboGRegType.Name = "CboGRegType"
        Me.CboGRegType.Size = New System.Drawing.Size(133, 23)
        Me.CboGRegType.TabIndex = 10
        '
        'btnGSTNValidation
        '
        Me.btnGSTNValidation.BackColor = System.Drawing.Color.White
        Me.btnGSTNValidation.BackgroundImage = CType(resources.GetObject("btnGSTNValidation.BackgroundImage"), System.Drawing.Image)
        Me.btnGSTNValidation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGSTNValidation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGSTNValidation.Location = New System.Drawing.Point(77, 59)
        Me.btnGSTNValidation.Name = "btnGSTNValidation"
        Me.btnGSTNValidation.Size = New System.Drawing.Size(20, 20)
        Me.btnGSTNValidation.TabIndex = 525
        Me.btnGSTNValidation.TabStop = False
        Me.btnGSTNValidation.UseVisualStyleBackColor = False
        '
        'LblGRegType
        '
        Me.LblGRegType.AutoSize = True
        Me.LblGRegType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRegType.Location = New System.Drawing.Point(12, 87)
        Me.LblGRegType.Name = "LblGRegType"
        Me.LblGRegType.Size = New System.Drawing.Size(56, 13)
        Me.LblGRegType.TabIndex = 418
        Me.LblGRegType.Text = "GST Type"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 63)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 13)
        Me.Label32.TabIndex = 414
        Me.Label32.Text = "GSTIN"
        '
        'LblPANO
        '
        Me.LblPANO.AutoSize = True
        Me.LblPANO.BackColor = System.Drawing.Color.White
        Me.LblPANO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPANO.Location = New System.Drawing.Point(458, 251)
        Me.LblPANO.Name = "LblPANO"
        Me.LblPANO.Size = New System.Drawing.Size(29, 13)
        Me.LblPANO.TabIndex = 194
        Me.LblPANO.Text = "PAN"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(636, 251)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 248
        Me.Label24.Text = "TAN"
        '
        'txtPAN
        '
        Me.txtPAN.BackColor = System.Drawing.Color.White
        Me.txtPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAN.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtPAN.Location = New System.Drawing.Point(540, 247)
        Me.txtPAN.Margin = New System.Windows.Forms.Padding(0)
        Me.txtPAN.Mask = ">LLLLL9999L"
        Me.txtPAN.Name = "txtPAN"
        Me.txtPAN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPAN.Size = New System.Drawing.Size(93, 21)
        Me.txtPAN.TabIndex = 35
        '
        'TxtTELEX
        '
        Me.TxtTELEX.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTELEX.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTELEX.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTELEX.AllowHelp = False
        Me.TxtTELEX.AllowsNegative = False
        Me.TxtTELEX.AllowsSpaces = True
        Me.TxtTELEX.AllowType = False
        Me.TxtTELEX.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtTELEX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTELEX.CharCase = False
        Me.TxtTELEX.conStr = Nothing
        Me.TxtTELEX.DecimalsPlaces = CType(0, Short)
        Me.TxtTELEX.EnableHelpButton = False
        Me.TxtTELEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTELEX.ForeColor = System.Drawing.Color.Black
        Me.TxtTELEX.HasParentCntrl = True
        Me.TxtTELEX.HelpFieldName = ""
        Me.TxtTELEX.HelpImage = Nothing
        Me.TxtTELEX.HelpKeyField = ""
        Me.TxtTELEX.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTELEX.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTELEX.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTELEX.Location = New System.Drawing.Point(667, 175)
        Me.TxtTELEX.MaxLength = 15
        Me.TxtTELEX.MaxValue = 999999999999999.0R
        Me.TxtTELEX.MinValue = 0R
        Me.TxtTELEX.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtTELEX.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.China
        Me.TxtTELEX.Name = "TxtTELEX"
        Me.TxtTELEX.OpenHelpUp = False
        Me.TxtTELEX.PinCode = False
        Me.TxtTELEX.Size = New System.Drawing.Size(93, 21)
        Me.TxtTELEX.TabIndex = 31
        Me.TxtTELEX.TableName = ""
        Me.TxtTELEX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPAGER
        '
        Me.TxtPAGER.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPAGER.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPAGER.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPAGER.AllowHelp = False
        Me.TxtPAGER.AllowsNegative = False
        Me.TxtPAGER.AllowsSpaces = True
        Me.TxtPAGER.AllowType = False
        Me.TxtPAGER.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtPAGER.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPAGER.CharCase = False
        Me.TxtPAGER.conStr = Nothing
        Me.TxtPAGER.DecimalsPlaces = CType(0, Short)
        Me.TxtPAGER.EnableHelpButton = False
        Me.TxtPAGER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPAGER.ForeColor = System.Drawing.Color.Black
        Me.TxtPAGER.HasParentCntrl = True
        Me.TxtPAGER.HelpFieldName = ""
        Me.TxtPAGER.HelpImage = Nothing
        Me.TxtPAGER.HelpKeyField = ""
        Me.TxtPAGER.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPAGER.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPAGER.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPAGER.Location = New System.Drawing.Point(540, 175)
        Me.TxtPAGER.MaxLength = 15
        Me.TxtPAGER.MaxValue = 999999999999999.0R
        Me.TxtPAGER.MinValue = 0R
        Me.TxtPAGER.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtPAGER.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtPAGER.Name = "TxtPAGER"
        Me.TxtPAGER.OpenHelpUp = False
        Me.TxtPAGER.PinCode = False
        Me.TxtPAGER.Size = New System.Drawing.Size(107, 21)
        Me.TxtPAGER.TabIndex = 30
        Me.TxtPAGER.TableName = ""
        '
        'LblPAGER
        '
        Me.LblPAGER.AutoSize = True
        Me.LblPAGER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPAGER.Location = New System.Drawing.Point(458, 178)
        Me.LblPAGER.Name = "LblPAGER"
        Me.LblPAGER.Size = New System.Drawing.Size(62, 15)
        Me.LblPAGER.TabIndex = 28
        Me.LblPAGER.Text = "Mobile  1)"
        '
        'LblTELEX
        '
        Me.LblTELEX.AutoSize = True
        Me.LblTELEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTELEX.Location = New System.Drawing.Point(649, 178)
        Me.LblTELEX.Name = "LblTELEX"
        Me.LblTELEX.Size = New System.Drawing.Size(18, 15)
        Me.LblTELEX.TabIndex = 26
        Me.LblTELEX.Text = "2)"
        '
        'TxtFAX
        '
        Me.TxtFAX.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFAX.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFAX.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFAX.AllowHelp = False
        Me.TxtFAX.AllowsNegative = False
        Me.TxtFAX.AllowsSpaces = True
        Me.TxtFAX.AllowType = False
        Me.TxtFAX.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtFAX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFAX.CharCase = False
        Me.TxtFAX.conStr = Nothing
        Me.TxtFAX.DecimalsPlaces = CType(0, Short)
        Me.TxtFAX.EnableHelpButton = False
        Me.TxtFAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFAX.ForeColor = System.Drawing.Color.Black
        Me.TxtFAX.HasParentCntrl = True
        Me.TxtFAX.HelpFieldName = ""
        Me.TxtFAX.HelpImage = Nothing
        Me.TxtFAX.HelpKeyField = ""
        Me.TxtFAX.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFAX.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFAX.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFAX.Location = New System.Drawing.Point(540, 272)
        Me.TxtFAX.MaxLength = 30
        Me.TxtFAX.MaxValue = 999999999999999.0R
        Me.TxtFAX.MinValue = 0R
        Me.TxtFAX.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtFAX.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtFAX.Name = "TxtFAX"
        Me.TxtFAX.OpenHelpUp = False
        Me.TxtFAX.PinCode = False
        Me.TxtFAX.Size = New System.Drawing.Size(92, 21)
        Me.TxtFAX.TabIndex = 37
        Me.TxtFAX.TableName = ""
        '
        'LblFAX
        '
        Me.LblFAX.AutoSize = True
        Me.LblFAX.Location = New System.Drawing.Point(458, 276)
        Me.LblFAX.Name = "LblFAX"
        Me.LblFAX.Size = New System.Drawing.Size(24, 13)
        Me.LblFAX.TabIndex = 24
        Me.LblFAX.Text = "Fax"
        '
        'TxtPHONE
        '
        Me.TxtPHONE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPHONE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPHONE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPHONE.AllowHelp = False
        Me.TxtPHONE.AllowsNegative = False
        Me.TxtPHONE.AllowsSpaces = True
        Me.TxtPHONE.AllowType = False
        Me.TxtPHONE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtPHONE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPHONE.CharCase = False
        Me.TxtPHONE.conStr = Nothing
        Me.TxtPHONE.DecimalsPlaces = CType(0, Short)
        Me.TxtPHONE.EnableHelpButton = False
    End Sub

End Class
End Namespace
