Namespace ValriLio
Partial Class Party
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Party))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtPHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPHONE.ForeColor = System.Drawing.Color.Black
        Me.TxtPHONE.HasParentCntrl = True
        Me.TxtPHONE.HelpFieldName = ""
        Me.TxtPHONE.HelpImage = Nothing
        Me.TxtPHONE.HelpKeyField = ""
        Me.TxtPHONE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPHONE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPHONE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPHONE.Location = New System.Drawing.Point(580, 199)
        Me.TxtPHONE.MaxLength = 30
        Me.TxtPHONE.MaxValue = 999999999999999.0R
        Me.TxtPHONE.MinValue = 0R
        Me.TxtPHONE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NONE
        Me.TxtPHONE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtPHONE.Name = "TxtPHONE"
        Me.TxtPHONE.OpenHelpUp = False
        Me.TxtPHONE.PinCode = False
        Me.TxtPHONE.Size = New System.Drawing.Size(180, 21)
        Me.TxtPHONE.TabIndex = 33
        Me.TxtPHONE.TableName = ""
        '
        'LblPHONE
        '
        Me.LblPHONE.AutoSize = True
        Me.LblPHONE.Location = New System.Drawing.Point(458, 203)
        Me.LblPHONE.Name = "LblPHONE"
        Me.LblPHONE.Size = New System.Drawing.Size(58, 13)
        Me.LblPHONE.TabIndex = 22
        Me.LblPHONE.Text = "Phone No."
        '
        'txtstdcd
        '
        Me.txtstdcd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtstdcd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtstdcd.ActiveForeColor = System.Drawing.Color.Black
        Me.txtstdcd.AllowHelp = False
        Me.txtstdcd.AllowsNegative = False
        Me.txtstdcd.AllowsSpaces = True
        Me.txtstdcd.AllowType = False
        Me.txtstdcd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtstdcd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtstdcd.CharCase = False
        Me.txtstdcd.conStr = Nothing
        Me.txtstdcd.DecimalsPlaces = CType(0, Short)
        Me.txtstdcd.EnableHelpButton = False
        Me.txtstdcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstdcd.ForeColor = System.Drawing.Color.Black
        Me.txtstdcd.HasParentCntrl = True
        Me.txtstdcd.HelpFieldName = ""
        Me.txtstdcd.HelpImage = Nothing
        Me.txtstdcd.HelpKeyField = ""
        Me.txtstdcd.InActiveBackColor = System.Drawing.Color.White
        Me.txtstdcd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtstdcd.InActiveForeColor = System.Drawing.Color.Black
        Me.txtstdcd.Location = New System.Drawing.Point(540, 199)
        Me.txtstdcd.MaxLength = 5
        Me.txtstdcd.MaxValue = 999999999999999.0R
        Me.txtstdcd.MinValue = 0R
        Me.txtstdcd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumber
        Me.txtstdcd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneStd
        Me.txtstdcd.Name = "txtstdcd"
        Me.txtstdcd.OpenHelpUp = False
        Me.txtstdcd.PinCode = False
        Me.txtstdcd.Size = New System.Drawing.Size(37, 21)
        Me.txtstdcd.TabIndex = 32
        Me.txtstdcd.TableName = ""
        Me.txtstdcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtADD1
        '
        Me.TxtADD1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtADD1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtADD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtADD1.FormattingEnabled = True
        Me.TxtADD1.Location = New System.Drawing.Point(97, 198)
        Me.TxtADD1.MaxLength = 35
        Me.TxtADD1.Name = "TxtADD1"
        Me.TxtADD1.Size = New System.Drawing.Size(345, 23)
        Me.TxtADD1.TabIndex = 19
        '
        'CboTransId
        '
        Me.CboTransId.BackColor = System.Drawing.Color.White
        Me.CboTransId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTransId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTransId.FormattingEnabled = True
        Me.CboTransId.Location = New System.Drawing.Point(720, 81)
        Me.CboTransId.Name = "CboTransId"
        Me.CboTransId.Size = New System.Drawing.Size(43, 23)
        Me.CboTransId.TabIndex = 550
        Me.CboTransId.Visible = False
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label47.Location = New System.Drawing.Point(14, 154)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(746, 18)
        Me.Label47.TabIndex = 638
        Me.Label47.Text = "ADDRESS AND CONTACT DETAIL"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtBranch
        '
        Me.TxtBranch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBranch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranch.AllowHelp = False
        Me.TxtBranch.AllowsNegative = False
        Me.TxtBranch.AllowsSpaces = True
        Me.TxtBranch.AllowType = False
        Me.TxtBranch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtBranch.CharCase = True
        Me.TxtBranch.conStr = Nothing
        Me.TxtBranch.DecimalsPlaces = CType(0, Short)
        Me.TxtBranch.EnableHelpButton = False
        Me.TxtBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBranch.ForeColor = System.Drawing.Color.Black
        Me.TxtBranch.HasParentCntrl = True
        Me.TxtBranch.HelpFieldName = ""
        Me.TxtBranch.HelpImage = Nothing
        Me.TxtBranch.HelpKeyField = ""
        Me.TxtBranch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBranch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranch.Location = New System.Drawing.Point(540, 59)
        Me.TxtBranch.MaxLength = 35
        Me.TxtBranch.MaxValue = 999999999999999.0R
        Me.TxtBranch.MinValue = 0R
        Me.TxtBranch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NONE
        Me.TxtBranch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtBranch.Name = "TxtBranch"
        Me.TxtBranch.OpenHelpUp = False
        Me.TxtBranch.PinCode = False
        Me.TxtBranch.Size = New System.Drawing.Size(220, 21)
        Me.TxtBranch.TabIndex = 15
        Me.TxtBranch.TableName = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(458, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 261
        Me.Label5.Text = "Branch Name"
        '
        'TxtCustID
        '
        Me.TxtCustID.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCustID.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustID.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustID.AllowHelp = False
        Me.TxtCustID.AllowsNegative = False
        Me.TxtCustID.AllowsSpaces = True
        Me.TxtCustID.AllowType = False
        Me.TxtCustID.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCustID.CharCase = True
        Me.TxtCustID.conStr = Nothing
        Me.TxtCustID.DecimalsPlaces = CType(0, Short)
        Me.TxtCustID.EnableHelpButton = False
        Me.TxtCustID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCustID.ForeColor = System.Drawing.Color.Black
        Me.TxtCustID.HasParentCntrl = True
        Me.TxtCustID.HelpFieldName = ""
        Me.TxtCustID.HelpImage = Nothing
        Me.TxtCustID.HelpKeyField = ""
        Me.TxtCustID.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCustID.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustID.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustID.Location = New System.Drawing.Point(540, 297)
        Me.TxtCustID.MaxLength = 50
        Me.TxtCustID.MaxValue = 999999999999999.0R
        Me.TxtCustID.MinValue = 0R
        Me.TxtCustID.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NONE
        Me.TxtCustID.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCustID.Name = "TxtCustID"
        Me.TxtCustID.OpenHelpUp = False
        Me.TxtCustID.PinCode = False
        Me.TxtCustID.Size = New System.Drawing.Size(220, 21)
        Me.TxtCustID.TabIndex = 39
        Me.TxtCustID.TableName = ""
        Me.TxtCustID.Visible = False
        '
        'pnlbankDetail
        '
        Me.pnlbankDetail.Controls.Add(Me.LblCHNO)
        Me.pnlbankDetail.Controls.Add(Me.TxtCHNO)
        Me.pnlbankDetail.Controls.Add(Me.LblLength)
        Me.pnlbankDetail.Controls.Add(Me.TxtLength)
        Me.pnlbankDetail.Controls.Add(Me.txtIFSC)
        Me.pnlbankDetail.Controls.Add(Me.lblIFS)
        Me.pnlbankDetail.Location = New System.Drawing.Point(455, 2)
        Me.pnlbankDetail.Name = "pnlbankDetail"
        Me.pnlbankDetail.Size = New System.Drawing.Size(308, 54)
        Me.pnlbankDetail.TabIndex = 4
        '
        'LblCHNO
        '
        Me.LblCHNO.AutoSize = True
        Me.LblCHNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCHNO.Location = New System.Drawing.Point(2, 8)
        Me.LblCHNO.Name = "LblCHNO"
        Me.LblCHNO.Size = New System.Drawing.Size(72, 15)
        Me.LblCHNO.TabIndex = 48
        Me.LblCHNO.Text = "Cheque No."
        '
        'TxtCHNO
        '
        Me.TxtCHNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.AllowHelp = False
        Me.TxtCHNO.AllowsNegative = False
        Me.TxtCHNO.AllowsSpaces = True
        Me.TxtCHNO.AllowType = False
        Me.TxtCHNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCHNO.CharCase = True
        Me.TxtCHNO.conStr = Nothing
        Me.TxtCHNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCHNO.EnableHelpButton = False
        Me.TxtCHNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCHNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.HasParentCntrl = True
        Me.TxtCHNO.HelpFieldName = ""
        Me.TxtCHNO.HelpImage = Nothing
        Me.TxtCHNO.HelpKeyField = ""
        Me.TxtCHNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.Location = New System.Drawing.Point(82, 5)
        Me.TxtCHNO.MaxLength = 15
        Me.TxtCHNO.MaxValue = 999999999999999.0R
        Me.TxtCHNO.MinValue = 0R
        Me.TxtCHNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumber
        Me.TxtCHNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtCHNO.Name = "TxtCHNO"
        Me.TxtCHNO.OpenHelpUp = False
        Me.TxtCHNO.PinCode = False
        Me.TxtCHNO.Size = New System.Drawing.Size(71, 21)
        Me.TxtCHNO.TabIndex = 3
        Me.TxtCHNO.TableName = ""
        Me.TxtCHNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLength
        '
        Me.LblLength.AutoSize = True
        Me.LblLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLength.Location = New System.Drawing.Point(158, 8)
        Me.LblLength.Name = "LblLength"
        Me.LblLength.Size = New System.Drawing.Size(45, 15)
        Me.LblLength.TabIndex = 251
        Me.LblLength.Text = "Length"
        '
        'TxtLength
        '
        Me.TxtLength.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLength.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLength.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLength.AllowHelp = False
        Me.TxtLength.AllowsNegative = False
        Me.TxtLength.AllowsSpaces = True
        Me.TxtLength.AllowType = False
        Me.TxtLength.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtLength.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLength.CharCase = False
        Me.TxtLength.conStr = Nothing
        Me.TxtLength.DecimalsPlaces = CType(0, Short)
        Me.TxtLength.EnableHelpButton = False
        Me.TxtLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLength.ForeColor = System.Drawing.Color.Black
        Me.TxtLength.HasParentCntrl = True
        Me.TxtLength.HelpFieldName = ""
        Me.TxtLength.HelpImage = Nothing
        Me.TxtLength.HelpKeyField = ""
        Me.TxtLength.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLength.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtLength.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLength.Location = New System.Drawing.Point(206, 5)
        Me.TxtLength.MaxValue = 999999999999999.0R
        Me.TxtLength.MinValue = 0R
        Me.TxtLength.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumber
        Me.TxtLength.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtLength.Name = "TxtLength"
        Me.TxtLength.OpenHelpUp = False
        Me.TxtLength.PinCode = False
        Me.TxtLength.Size = New System.Drawing.Size(20, 21)
        Me.TxtLength.TabIndex = 4
        Me.TxtLength.TableName = ""
        Me.TxtLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIFSC
        '
        Me.txtIFSC.BackColor = System.Drawing.Color.White
        Me.txtIFSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIFSC.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtIFSC.Location = New System.Drawing.Point(82, 30)
        Me.txtIFSC.Margin = New System.Windows.Forms.Padding(0)
        Me.txtIFSC.Mask = ">LLLL>AAAAAAA"
        Me.txtIFSC.Name = "txtIFSC"
        Me.txtIFSC.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtIFSC.Size = New System.Drawing.Size(111, 21)
        Me.txtIFSC.TabIndex = 5
        '
        'lblIFS
        '
        Me.lblIFS.AutoSize = True
        Me.lblIFS.BackColor = System.Drawing.Color.White
        Me.lblIFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIFS.Location = New System.Drawing.Point(2, 34)
        Me.lblIFS.Name = "lblIFS"
        Me.lblIFS.Size = New System.Drawing.Size(30, 13)
        Me.lblIFS.TabIndex = 471
        Me.lblIFS.Text = "IFSC"
        '
        'PnlFixAsset
        '
        Me.PnlFixAsset.Controls.Add(Me.Label31)
        Me.PnlFixAsset.Controls.Add(Me.cboRat)
        Me.PnlFixAsset.Controls.Add(Me.cboBloAss)
        Me.PnlFixAsset.Controls.Add(Me.Label263)
        Me.PnlFixAsset.Controls.Add(Me.Label269)
        Me.PnlFixAsset.Location = New System.Drawing.Point(456, 2)
        Me.PnlFixAsset.Name = "PnlFixAsset"
        Me.PnlFixAsset.Size = New System.Drawing.Size(312, 54)
        Me.PnlFixAsset.TabIndex = 4
        Me.PnlFixAsset.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(148, 33)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 15)
        Me.Label31.TabIndex = 235
        Me.Label31.Text = "%"
        '
        'cboRat
        '
        Me.cboRat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRat.FormattingEnabled = True
        Me.cboRat.Location = New System.Drawing.Point(82, 29)
        Me.cboRat.Name = "cboRat"
        Me.cboRat.Size = New System.Drawing.Size(64, 23)
        Me.cboRat.TabIndex = 232
        '
        'cboBloAss
        '
        Me.cboBloAss.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBloAss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBloAss.FormattingEnabled = True
        Me.cboBloAss.Items.AddRange(New Object() {"Buildings", "Furniture and Fittings", "Machinery and Plants", "Intangible assets", "Ships"})
        Me.cboBloAss.Location = New System.Drawing.Point(82, 4)
        Me.cboBloAss.Name = "cboBloAss"
        Me.cboBloAss.Size = New System.Drawing.Size(226, 23)
        Me.cboBloAss.TabIndex = 231
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.Location = New System.Drawing.Point(3, 33)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(62, 15)
        Me.Label263.TabIndex = 234
        Me.Label263.Text = "Depr.Rate"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label269.Location = New System.Drawing.Point(2, 8)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(66, 15)
        Me.Label269.TabIndex = 233
        Me.Label269.Text = "Asset Type"
        '
        'TxtTranDet
        '
        Me.TxtTranDet.BackColor = System.Drawing.Color.White
        Me.TxtTranDet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtTranDet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTranDet.FormattingEnabled = True
        Me.TxtTranDet.Items.AddRange(New Object() {"Buildings", "Furniture and Fittings", "Machinery and Plants", "Intangible assets", "Ships"})
        Me.TxtTranDet.Location = New System.Drawing.Point(540, 81)
        Me.TxtTranDet.Name = "TxtTranDet"
        Me.TxtTranDet.Size = New System.Drawing.Size(220, 23)
        Me.TxtTranDet.TabIndex = 15
        '
        'txtSuppIFSC
        '
        Me.txtSuppIFSC.BackColor = System.Drawing.Color.White
        Me.txtSuppIFSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuppIFSC.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtSuppIFSC.Location = New System.Drawing.Point(106, 66)
        Me.txtSuppIFSC.Margin = New System.Windows.Forms.Padding(0)
        Me.txtSuppIFSC.Mask = ">LLLL>AAAAAAA"
        Me.txtSuppIFSC.Name = "txtSuppIFSC"
        Me.txtSuppIFSC.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSuppIFSC.Size = New System.Drawing.Size(111, 21)
        Me.txtSuppIFSC.TabIndex = 3
        '
        'BtnBankBack
        '
        Me.BtnBankBack.BackColor = System.Drawing.Color.White
        Me.BtnBankBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBankBack.FlatAppearance.BorderSize = 2
        Me.BtnBankBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBankBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBankBack.ImageKey = "(none)"
        Me.BtnBankBack.Location = New System.Drawing.Point(423, 3)
        Me.BtnBankBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBankBack.Name = "BtnBankBack"
        Me.BtnBankBack.Size = New System.Drawing.Size(40, 24)
        Me.BtnBankBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.BORDERONLY
        Me.BtnBankBack.TabIndex = 8
        Me.BtnBankBack.Text = "Back"
        Me.BtnBankBack.UseVisualStyleBackColor = False
        '
        'TxtBranchNm
        '
        Me.TxtBranchNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBranchNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranchNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm.AllowHelp = False
        Me.TxtBranchNm.AllowsNegative = False
        Me.TxtBranchNm.AllowsSpaces = True
        Me.TxtBranchNm.AllowType = False
        Me.TxtBranchNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtBranchNm.CharCase = True
        Me.TxtBranchNm.conStr = Nothing
        Me.TxtBranchNm.DecimalsPlaces = CType(0, Short)
        Me.TxtBranchNm.EnableHelpButton = False
        Me.TxtBranchNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBranchNm.ForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm.HasParentCntrl = True
        Me.TxtBranchNm.HelpFieldName = ""
        Me.TxtBranchNm.HelpImage = Nothing
        Me.TxtBranchNm.HelpKeyField = ""
        Me.TxtBranchNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBranchNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBranchNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBranchNm.Location = New System.Drawing.Point(106, 40)
        Me.TxtBranchNm.MaxValue = 999999999999999.0R
        Me.TxtBranchNm.MinValue = 0R
        Me.TxtBranchNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NONE
        Me.TxtBranchNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtBranchNm.Name = "TxtBranchNm"
        Me.TxtBranchNm.OpenHelpUp = False
        Me.TxtBranchNm.PinCode = False
        Me.TxtBranchNm.Size = New System.Drawing.Size(304, 21)
        Me.TxtBranchNm.TabIndex = 2
        Me.TxtBranchNm.TableName = ""
        '
        'CboAcType
        '
        Me.CboAcType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAcType.FormattingEnabled = True
        Me.CboAcType.Items.AddRange(New Object() {"", "Current", "Saving", "Cash Credit", "Over Draft"})
        Me.CboAcType.Location = New System.Drawing.Point(106, 91)
        Me.CboAcType.Name = "CboAcType"
        Me.CboAcType.Size = New System.Drawing.Size(110, 23)
        Me.CboAcType.TabIndex = 4
        '
        'TxtBName
        '
        Me.TxtBName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBName.AllowHelp = False
        Me.TxtBName.AllowsNegative = False
        Me.TxtBName.AllowsSpaces = True
        Me.TxtBName.AllowType = False
        Me.TxtBName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtBName.CharCase = True
        Me.TxtBName.conStr = Nothing
        Me.TxtBName.DecimalsPlaces = CType(0, Short)
        Me.TxtBName.EnableHelpButton = False
        Me.TxtBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBName.ForeColor = System.Drawing.Color.Black
        Me.TxtBName.HasParentCntrl = True
        Me.TxtBName.HelpFieldName = ""
        Me.TxtBName.HelpImage = Nothing
        Me.TxtBName.HelpKeyField = ""
        Me.TxtBName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBName.Location = New System.Drawing.Point(106, 14)
        Me.TxtBName.MaxValue = 999999999999999.0R
        Me.TxtBName.MinValue = 0R
        Me.TxtBName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NONE
        Me.TxtBName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtBName.Name = "TxtBName"
        Me.TxtBName.OpenHelpUp = False
        Me.TxtBName.PinCode = False
        Me.TxtBName.Size = New System.Drawing.Size(304, 21)
        Me.TxtBName.TabIndex = 1
        Me.TxtBName.TableName = ""
        '
        'TxtAcNo
        '
        Me.TxtAcNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAcNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcNo.AllowHelp = False
        Me.TxtAcNo.AllowsNegative = False
        Me.TxtAcNo.AllowsSpaces = True
        Me.TxtAcNo.AllowType = False
        Me.TxtAcNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAcNo.CharCase = True
        Me.TxtAcNo.conStr = Nothing
        Me.TxtAcNo.DecimalsPlaces = CType(0, Short)
        Me.TxtAcNo.EnableHelpButton = False
        Me.TxtAcNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAcNo.ForeColor = System.Drawing.Color.Black
        Me.TxtAcNo.HasParentCntrl = True
        Me.TxtAcNo.HelpFieldName = ""
        Me.TxtAcNo.HelpImage = Nothing
        Me.TxtAcNo.HelpKeyField = ""
        Me.TxtAcNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAcNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAcNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAcNo.Location = New System.Drawing.Point(106, 118)
        Me.TxtAcNo.MaxLength = 25
        Me.TxtAcNo.MaxValue = 999999999999999.0R
        Me.TxtAcNo.MinValue = 0R
        Me.TxtAcNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NONE
        Me.TxtAcNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtAcNo.Name = "TxtAcNo"
        Me.TxtAcNo.OpenHelpUp = False
        Me.TxtAcNo.PinCode = False
        Me.TxtAcNo.Size = New System.Drawing.Size(214, 21)
        Me.TxtAcNo.TabIndex = 5
        Me.TxtAcNo.TableName = ""
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.PnlButtons)
        Me.Pnlgrid.Controls.Add(Me.DgLedger)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SRCMDB
        Me.Pnlgrid.DbTableName = "PARTY"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DgLedger
        Me.Pnlgrid.Location = New System.Drawing.Point(-1, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(801, 567)
        Me.Pnlgrid.TabIndex = 96
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(649, 1)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(61, 35)
        Me.BtnPrnt.TabIndex = 11
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(714, 1)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(68, 35)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'PnlButtons
        '
        Me.PnlButtons.Controls.Add(Me.btnExcelView)
        Me.PnlButtons.Controls.Add(Me.BtnSetDbCr)
        Me.PnlButtons.Controls.Add(Me.btnCaps1stOnly)
        Me.PnlButtons.Controls.Add(Me.BtnCopy)
        Me.PnlButtons.Controls.Add(Me.ProgressBar1)
        Me.PnlButtons.Controls.Add(Me.BtnPrnt)
        Me.PnlButtons.Controls.Add(Me.ChkAll)
        Me.PnlButtons.Controls.Add(Me.BtnLabel)
        Me.PnlButtons.Controls.Add(Me.TxtSearch)
        Me.PnlButtons.Controls.Add(Me.Label1)
        Me.PnlButtons.Controls.Add(Me.BtnNew)
        Me.PnlButtons.Controls.Add(Me.BtnMod)
        Me.PnlButtons.Controls.Add(Me.BtnRem)
        Me.PnlButtons.Controls.Add(Me.BtnExit)
        Me.PnlButtons.Controls.Add(Me.BtnQry)
        Me.PnlButtons.Controls.Add(Me.lblGSTINVerify)
        Me.PnlButtons.Location = New System.Drawing.Point(5, 512)
        Me.PnlButtons.Name = "PnlButtons"
        Me.PnlButtons.Size = New System.Drawing.Size(790, 45)
        Me.PnlButtons.TabIndex = 11
        '
        'btnExcelView
        '
        Me.btnExcelView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExcelView.Location = New System.Drawing.Point(131, 21)
        Me.btnExcelView.Name = "btnExcelView"
        Me.btnExcelView.Size = New System.Drawing.Size(68, 18)
        Me.btnExcelView.TabIndex = 617
        Me.btnExcelView.Text = "Excel View"
        Me.btnExcelView.UseCompatibleTextRendering = True
        Me.btnExcelView.UseVisualStyleBackColor = True
        '
        'BtnSetDbCr
        '
        Me.BtnSetDbCr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSetDbCr.Location = New System.Drawing.Point(203, 21)
        Me.BtnSetDbCr.Name = "BtnSetDbCr"
        Me.BtnSetDbCr.Size = New System.Drawing.Size(68, 18)
        Me.BtnSetDbCr.TabIndex = 616
        Me.BtnSetDbCr.Text = "Db/Cr"
        Me.BtnSetDbCr.UseCompatibleTextRendering = True
        Me.BtnSetDbCr.UseVisualStyleBackColor = True
        Me.BtnSetDbCr.Visible = False
        '
        'btnCaps1stOnly
        '
        Me.btnCaps1stOnly.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCaps1stOnly.FlatAppearance.BorderSize = 0
        Me.btnCaps1stOnly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCaps1stOnly.ForeColor = System.Drawing.Color.DarkGray
        Me.btnCaps1stOnly.Location = New System.Drawing.Point(63, 19)
        Me.btnCaps1stOnly.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCaps1stOnly.Name = "btnCaps1stOnly"
        Me.btnCaps1stOnly.Size = New System.Drawing.Size(14, 19)
        Me.btnCaps1stOnly.TabIndex = 14
        Me.btnCaps1stOnly.Text = "c"
        Me.btnCaps1stOnly.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCaps1stOnly.UseVisualStyleBackColor = False
        '
        'BtnCopy
        '
        Me.BtnCopy.BackColor = System.Drawing.Color.White
        Me.BtnCopy.Image = CType(resources.GetObject("BtnCopy.Image"), System.Drawing.Image)
        Me.BtnCopy.Location = New System.Drawing.Point(276, 1)
        Me.BtnCopy.Name = "BtnCopy"
        Me.BtnCopy.Size = New System.Drawing.Size(74, 35)
        Me.BtnCopy.TabIndex = 13
        Me.BtnCopy.Text = "Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ledger"
        Me.BtnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCopy.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(277, 36)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(505, 7)
        Me.ProgressBar1.TabIndex = 12
        Me.ProgressBar1.Visible = False
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(203, 1)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkAll.TabIndex = 10
        Me.ChkAll.Text = "Select All"
        Me.ChkAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'BtnLabel
        '
        Me.BtnLabel.BackColor = System.Drawing.Color.White
        Me.BtnLabel.Image = CType(resources.GetObject("BtnLabel.Image"), System.Drawing.Image)
        Me.BtnLabel.Location = New System.Drawing.Point(574, 1)
        Me.BtnLabel.Name = "BtnLabel"
        Me.BtnLabel.Size = New System.Drawing.Size(71, 35)
        Me.BtnLabel.TabIndex = 9
        Me.BtnLabel.Text = "F5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Labels"
        Me.BtnLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLabel.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(99, 0)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(58, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(354, 0)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(59, 35)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Add"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(417, 1)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(70, 35)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(491, 1)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(79, 35)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.Location = New System.Drawing.Point(7, 1)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(46, 35)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'lblGSTINVerify
        '
        Me.lblGSTINVerify.BackColor = System.Drawing.Color.Honeydew
        Me.lblGSTINVerify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTINVerify.ForeColor = System.Drawing.Color.Navy
        Me.lblGSTINVerify.Location = New System.Drawing.Point(0, -1)
        Me.lblGSTINVerify.Name = "lblGSTINVerify"
        Me.lblGSTINVerify.Size = New System.Drawing.Size(793, 44)
        Me.lblGSTINVerify.TabIndex = 427
        Me.lblGSTINVerify.Text = "Verifying GSTIN"
        Me.lblGSTINVerify.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGSTINVerify.Visible = False
        '
        'DgLedger
        '
        Me.DgLedger.AllowUserToAddRows = False
        Me.DgLedger.AllowUserToResizeRows = False
        Me.DgLedger.BackgroundColor = System.Drawing.Color.LightYellow
        Me.DgLedger.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgNAME, Me.DgPTYPE, Me.DgCITY, Me.DgBranch, Me.DgIFSC, Me.DgAcno, Me.DgGSTNO, Me.DgGSTTYPE, Me.DgAREA, Me.DgPHONE, Me.DgESrNo, Me.DgGSrNo, Me.DgASrNo, Me.DgDBGROUP, Me.DgCRGROUP, Me.DgPAGER, Me.DgEMAIL, Me.DgSRNO, Me.DgTYPE, Me.DgDBSIDE, Me.DgCRSIDE, Me.DgTRANSDET, Me.DgVSrNo, Me.DgDosPartyID, Me.DgIsClose, Me.DgUDYMREGNO})
        Me.DgLedger.Location = New System.Drawing.Point(3, 3)
        Me.DgLedger.MultiSelect = False
        Me.DgLedger.Name = "DgLedger"
        Me.DgLedger.RowHeadersWidth = 10
        Me.DgLedger.RowTemplate.Height = 18
        Me.DgLedger.Size = New System.Drawing.Size(795, 507)
        Me.DgLedger.TabIndex = 0
        '
        'PnlCopyAcc
        '
        Me.PnlCopyAcc.Controls.Add(Me.PnlCopyBTN)
        Me.PnlCopyAcc.Controls.Add(Me.PnlCopyGrid)
        Me.PnlCopyAcc.Location = New System.Drawing.Point(1, 32)
        Me.PnlCopyAcc.Name = "PnlCopyAcc"
        Me.PnlCopyAcc.Size = New System.Drawing.Size(799, 568)
        Me.PnlCopyAcc.TabIndex = 99
        Me.PnlCopyAcc.Visible = False
        '
        'PnlCopyBTN
        '
        Me.PnlCopyBTN.Controls.Add(Me.TxtASFormat)
        Me.PnlCopyBTN.Controls.Add(Me.BtnCopyBackM)
        Me.PnlCopyBTN.Controls.Add(Me.BtnShow)
        Me.PnlCopyBTN.Controls.Add(Me.RdCmp)
        Me.PnlCopyBTN.Controls.Add(Me.RdMast)
        Me.PnlCopyBTN.Controls.Add(Me.Label22)
        Me.PnlCopyBTN.Controls.Add(Me.CboCmpList)
        Me.PnlCopyBTN.Location = New System.Drawing.Point(2, 3)
        Me.PnlCopyBTN.Name = "PnlCopyBTN"
        Me.PnlCopyBTN.Size = New System.Drawing.Size(792, 64)
        Me.PnlCopyBTN.TabIndex = 278
        '
        'TxtASFormat
        '
        Me.TxtASFormat.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtASFormat.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtASFormat.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtASFormat.AllowHelp = False
        Me.TxtASFormat.AllowsNegative = False
        Me.TxtASFormat.AllowsSpaces = True
        Me.TxtASFormat.AllowType = False
        Me.TxtASFormat.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtASFormat.BackColor = System.Drawing.Color.White
        Me.TxtASFormat.BlankRowAdd = False
        Me.TxtASFormat.CharCase = True
        Me.TxtASFormat.ChkAll = Nothing
        Me.TxtASFormat.conStr = Nothing
        Me.TxtASFormat.DbCondition = ""
        Me.TxtASFormat.DbFieldNames = New String() {"NAME", "REMARK", "SRNO"}
        Me.TxtASFormat.DbFieldWidth = New Integer() {100, 200, 40}
        Me.TxtASFormat.DbGridHeadText = New String() {"Name", "Remark", "Srno."}
        Me.TxtASFormat.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtASFormat.DbSourceFile = "MASTERS.MDB"
        Me.TxtASFormat.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SRCMDB
        Me.TxtASFormat.DbTableName = "ACCFORMAT"
        Me.TxtASFormat.DecimalsPlaces = CType(0, Short)
        Me.TxtASFormat.EnableHelpButton = False
        Me.TxtASFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtASFormat.ForeColor = System.Drawing.Color.Black
        Me.TxtASFormat.GrdHlp = Nothing
        Me.TxtASFormat.GridAllowSorted = True
        Me.TxtASFormat.HasParentCntrl = True
        Me.TxtASFormat.HelpFieldName = ""
        Me.TxtASFormat.HelpImage = Nothing
        Me.TxtASFormat.HelpKeyField = ""
        Me.TxtASFormat.InActiveBackColor = System.Drawing.Color.White
        Me.TxtASFormat.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtASFormat.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtASFormat.Location = New System.Drawing.Point(253, 35)
        Me.TxtASFormat.MaxValue = 999999999999999.0R
        Me.TxtASFormat.MinValue = 0R
        Me.TxtASFormat.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NONE
        Me.TxtASFormat.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtASFormat.Name = "TxtASFormat"
        Me.TxtASFormat.OpenHelpUp = False
        Me.TxtASFormat.PinCode = False
        Me.TxtASFormat.ReadOnly = True
        Me.TxtASFormat.Size = New System.Drawing.Size(394, 21)
        Me.TxtASFormat.TabIndex = 279
        Me.TxtASFormat.TableName = ""
        Me.TxtASFormat.TxtSearch = Nothing
        Me.TxtASFormat.Visible = False
        '
        'BtnCopyBackM
        '
        Me.BtnCopyBackM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCopyBackM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopyBackM.Location = New System.Drawing.Point(3, 5)
        Me.BtnCopyBackM.Name = "BtnCopyBackM"
        Me.BtnCopyBackM.Size = New System.Drawing.Size(43, 52)
        Me.BtnCopyBackM.TabIndex = 278
        Me.BtnCopyBackM.Text = "Back"
        Me.BtnCopyBackM.UseVisualStyleBackColor = False
        '
        'BtnShow
        '
        Me.BtnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnShow.Location = New System.Drawing.Point(739, 5)
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(48, 52)
        Me.BtnShow.TabIndex = 277
        Me.BtnShow.Text = "Show"
        Me.BtnShow.UseVisualStyleBackColor = False
        '
        'RdCmp
        '
        Me.RdCmp.AutoSize = True
        Me.RdCmp.Location = New System.Drawing.Point(125, 9)
        Me.RdCmp.Name = "RdCmp"
        Me.RdCmp.Size = New System.Drawing.Size(122, 17)
        Me.RdCmp.TabIndex = 1
        Me.RdCmp.Text = "Any Other  Company"
        Me.RdCmp.UseVisualStyleBackColor = True
        '
        'RdMast
        '
        Me.RdMast.AutoSize = True
        Me.RdMast.Location = New System.Drawing.Point(125, 35)
        Me.RdMast.Name = "RdMast"
        Me.RdMast.Size = New System.Drawing.Size(101, 17)
        Me.RdMast.TabIndex = 3
        Me.RdMast.Text = "Common Master"
        Me.RdMast.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(54, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 271
        Me.Label22.Text = "Ledger From"
        '
        'CboCmpList
        '
        Me.CboCmpList.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboCmpList.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboCmpList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCmpList.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCmpList.FormattingEnabled = True
        Me.CboCmpList.Location = New System.Drawing.Point(253, 6)
        Me.CboCmpList.MaxLength = 35
        Me.CboCmpList.Name = "CboCmpList"
        Me.CboCmpList.Size = New System.Drawing.Size(475, 23)
        Me.CboCmpList.TabIndex = 2
        '
        'PnlCopyGrid
        '
        Me.PnlCopyGrid.Controls.Add(Me.txtCSearch)
        Me.PnlCopyGrid.Controls.Add(Me.lblCSearch)
        Me.PnlCopyGrid.Controls.Add(Me.CheckBox1)
        Me.PnlCopyGrid.Controls.Add(Me.BtnCopyBack)
        Me.PnlCopyGrid.Controls.Add(Me.BtnCopySel)
        Me.PnlCopyGrid.Controls.Add(Me.DgCopy)
        Me.PnlCopyGrid.Location = New System.Drawing.Point(1, 68)
        Me.PnlCopyGrid.Name = "PnlCopyGrid"
        Me.PnlCopyGrid.Size = New System.Drawing.Size(798, 498)
        Me.PnlCopyGrid.TabIndex = 278
        Me.PnlCopyGrid.Visible = False
        '
        'txtCSearch
        '
        Me.txtCSearch.Location = New System.Drawing.Point(218, 450)
        Me.txtCSearch.Name = "txtCSearch"
        Me.txtCSearch.Size = New System.Drawing.Size(181, 20)
        Me.txtCSearch.TabIndex = 278
        '
        'lblCSearch
        '
        Me.lblCSearch.AutoSize = True
        Me.lblCSearch.Location = New System.Drawing.Point(177, 454)
        Me.lblCSearch.Name = "lblCSearch"
        Me.lblCSearch.Size = New System.Drawing.Size(41, 13)
        Me.lblCSearch.TabIndex = 277
        Me.lblCSearch.Text = "Search"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(91, 451)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox1.TabIndex = 276
        Me.CheckBox1.Text = "Select All"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BtnCopyBack
        '
        Me.BtnCopyBack.Location = New System.Drawing.Point(15, 444)
        Me.BtnCopyBack.Name = "BtnCopyBack"
        Me.BtnCopyBack.Size = New System.Drawing.Size(56, 31)
        Me.BtnCopyBack.TabIndex = 273
        Me.BtnCopyBack.Text = "Back"
        '
        'BtnCopySel
        '
        Me.BtnCopySel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCopySel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopySel.Location = New System.Drawing.Point(553, 446)
        Me.BtnCopySel.Name = "BtnCopySel"
        Me.BtnCopySel.Size = New System.Drawing.Size(234, 34)
        Me.BtnCopySel.TabIndex = 272
        Me.BtnCopySel.Text = "Copy Selected Ledger Account"
        Me.BtnCopySel.UseVisualStyleBackColor = False
        '
        'DgCopy
        '
        Me.DgCopy.AllowUserToAddRows = False
        Me.DgCopy.AllowUserToResizeRows = False
        Me.DgCopy.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgCopy.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgCopy.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgCMARK, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DgCSRNO, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.DgCopy.Location = New System.Drawing.Point(2, 3)
        Me.DgCopy.MultiSelect = False
        Me.DgCopy.Name = "DgCopy"
        Me.DgCopy.RowHeadersWidth = 10
        Me.DgCopy.RowTemplate.Height = 18
        Me.DgCopy.Size = New System.Drawing.Size(791, 436)
        Me.DgCopy.TabIndex = 1
        '
        'dgCMARK
        '
        Me.dgCMARK.DataPropertyName = "MARK"
        Me.dgCMARK.HeaderText = "Mark"
        Me.dgCMARK.Name = "dgCMARK"
        Me.dgCMARK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgCMARK.Width = 25
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NAME"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ledger A/c Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "PTYPE"
        Me.DataGridViewTextBoxColumn2.HeaderText = "A/c Type"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "CITY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "City"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "AREA"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Area"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "PHONE"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Phone"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "DBGROUP"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Db Group"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CRGROUP"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cr Group"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "PAGER"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = "Mobile"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "EMAIL"
        Me.DataGridViewTextBoxColumn9.HeaderText = "e-MAIL"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'DgCSRNO
        '
        Me.DgCSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCSRNO.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgCSRNO.HeaderText = "SrNo"
        Me.DgCSRNO.Name = "DgCSRNO"
        Me.DgCSRNO.ReadOnly = True
        Me.DgCSRNO.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "TYPE"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
    End Sub


End Class
End Namespace
