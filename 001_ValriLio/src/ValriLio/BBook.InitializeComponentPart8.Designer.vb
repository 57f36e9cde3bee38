Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        '
        'txtAmt1
        '
        Me.txtAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt1.Location = New System.Drawing.Point(226, 6)
        Me.txtAmt1.MaxValue = 999999999999999.0R
        Me.txtAmt1.MinValue = 0R
        Me.txtAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int64_Type
        Me.txtAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric_Only
        Me.txtAmt1.Name = "txtAmt1"
        Me.txtAmt1.OpenHelpUp = False
        Me.txtAmt1.PinCode = False
        Me.txtAmt1.Size = New System.Drawing.Size(44, 21)
        Me.txtAmt1.TabIndex = 3
        Me.txtAmt1.TableName = ""
        Me.txtAmt1.Text = "0"
        Me.txtAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt1
        '
        Me.txtTotAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt1.AllowHelp = False
        Me.txtTotAmt1.AllowsNegative = False
        Me.txtTotAmt1.AllowsSpaces = True
        Me.txtTotAmt1.AllowType = False
        Me.txtTotAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capitalcase
        Me.txtTotAmt1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt1.CharCase = False
        Me.txtTotAmt1.conStr = Nothing
        Me.txtTotAmt1.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt1.EnableHelpButton = False
        Me.txtTotAmt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt1.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt1.HasParentCntrl = True
        Me.txtTotAmt1.HelpFieldName = ""
        Me.txtTotAmt1.HelpImage = Nothing
        Me.txtTotAmt1.HelpKeyField = ""
        Me.txtTotAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt1.Location = New System.Drawing.Point(731, 8)
        Me.txtTotAmt1.MaxValue = 999999999999999.0R
        Me.txtTotAmt1.MinValue = 0R
        Me.txtTotAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int64_Type
        Me.txtTotAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric_Only
        Me.txtTotAmt1.Name = "txtTotAmt1"
        Me.txtTotAmt1.OpenHelpUp = False
        Me.txtTotAmt1.PinCode = False
        Me.txtTotAmt1.ReadOnly = True
        Me.txtTotAmt1.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt1.TabIndex = 228
        Me.txtTotAmt1.TableName = ""
        Me.txtTotAmt1.Text = "0"
        Me.txtTotAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkBillVerify
        '
        Me.chkBillVerify.BackColor = System.Drawing.Color.Transparent
        Me.chkBillVerify.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBillVerify.Location = New System.Drawing.Point(565, 78)
        Me.chkBillVerify.Name = "chkBillVerify"
        Me.chkBillVerify.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.chkBillVerify.Size = New System.Drawing.Size(109, 19)
        Me.chkBillVerify.TabIndex = 289
        Me.chkBillVerify.Text = "Need 2 Verify?"
        Me.chkBillVerify.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Gainsboro
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(339, 146)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(10, 21)
        Me.Label48.TabIndex = 298
        Me.Label48.Text = "("
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEntrMain
        '
        Me.pnlEntrMain.Controls.Add(Me.txtBanke)
        Me.pnlEntrMain.Controls.Add(Me.lblBanke)
        Me.pnlEntrMain.Controls.Add(Me.TxtCHQNO)
        Me.pnlEntrMain.Controls.Add(Me.BtnPartyHelp)
        Me.pnlEntrMain.Controls.Add(Me.btnPartyAddress)
        Me.pnlEntrMain.Controls.Add(Me.LblFxDed)
        Me.pnlEntrMain.Controls.Add(Me.CmbFxDed)
        Me.pnlEntrMain.Controls.Add(Me.btnExpDet)
        Me.pnlEntrMain.Controls.Add(Me.chkExpDet)
        Me.pnlEntrMain.Controls.Add(Me.ChkInterBank)
        Me.pnlEntrMain.Controls.Add(Me.lblInterIntra)
        Me.pnlEntrMain.Controls.Add(Me.CboBTYPE)
        Me.pnlEntrMain.Controls.Add(Me.LblExType)
        Me.pnlEntrMain.Controls.Add(Me.CboEXType)
        Me.pnlEntrMain.Controls.Add(Me.btnAgencyVoucherClearance)
        Me.pnlEntrMain.Controls.Add(Me.btnGSTInvClrInside)
        Me.pnlEntrMain.Controls.Add(Me.btnEditParty)
        Me.pnlEntrMain.Controls.Add(Me.BtnAddParty)
        Me.pnlEntrMain.Controls.Add(Me.BtnAdvance)
        Me.pnlEntrMain.Controls.Add(Me.ChkAdvance)
        Me.pnlEntrMain.Controls.Add(Me.pnlDSCQ)
        Me.pnlEntrMain.Controls.Add(Me.BtnTDet)
        Me.pnlEntrMain.Controls.Add(Me.BtnChalDet)
        Me.pnlEntrMain.Controls.Add(Me.BtnBack)
        Me.pnlEntrMain.Controls.Add(Me.LblNewMod)
        Me.pnlEntrMain.Controls.Add(Me.btnPayDetail)
        Me.pnlEntrMain.Controls.Add(Me.TxtOBANK)
        Me.pnlEntrMain.Controls.Add(Me.CboChqType)
        Me.pnlEntrMain.Controls.Add(Me.LblChqType)
        Me.pnlEntrMain.Controls.Add(Me.Label3)
        Me.pnlEntrMain.Controls.Add(Me.LblRupees)
        Me.pnlEntrMain.Controls.Add(Me.DtADate)
        Me.pnlEntrMain.Controls.Add(Me.LblRecOn)
        Me.pnlEntrMain.Controls.Add(Me.DtDate)
        Me.pnlEntrMain.Controls.Add(Me.cboOcity)
        Me.pnlEntrMain.Controls.Add(Me.LblDATE)
        Me.pnlEntrMain.Controls.Add(Me.LblCHQNO)
        Me.pnlEntrMain.Controls.Add(Me.LblPARTY)
        Me.pnlEntrMain.Controls.Add(Me.LblAMOUNT)
        Me.pnlEntrMain.Controls.Add(Me.TxtAMOUNT)
        Me.pnlEntrMain.Controls.Add(Me.LblREMARK)
        Me.pnlEntrMain.Controls.Add(Me.LblSLIPNO)
        Me.pnlEntrMain.Controls.Add(Me.TxtSLIPNO)
        Me.pnlEntrMain.Controls.Add(Me.LblOBANK)
        Me.pnlEntrMain.Controls.Add(Me.LblOCITY)
        Me.pnlEntrMain.Controls.Add(Me.TxtREMARK)
        Me.pnlEntrMain.Controls.Add(Me.Btnsave)
        Me.pnlEntrMain.Controls.Add(Me.CboParty)
        Me.pnlEntrMain.Controls.Add(Me.TxtBank1)
        Me.pnlEntrMain.Location = New System.Drawing.Point(1, 27)
        Me.pnlEntrMain.Name = "pnlEntrMain"
        Me.pnlEntrMain.Size = New System.Drawing.Size(790, 416)
        Me.pnlEntrMain.TabIndex = 107
        '
        'txtBanke
        '
        Me.txtBanke.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBanke.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBanke.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBanke.AllowHelp = False
        Me.txtBanke.AllowsNegative = False
        Me.txtBanke.AllowsSpaces = True
        Me.txtBanke.AllowType = False
        Me.txtBanke.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capitalcase
        Me.txtBanke.BackColor = System.Drawing.Color.White
        Me.txtBanke.BlankRowAdd = False
        Me.txtBanke.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBanke.CharCase = False
        Me.txtBanke.ChkAll = Nothing
        Me.txtBanke.conStr = Nothing
        Me.txtBanke.DbCondition = "TYPE=2"
        Me.txtBanke.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.txtBanke.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
        Me.txtBanke.DbGridHeadText = New String() {"BANK A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.txtBanke.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.txtBanke.DbSourceFile = "ACCYEAR.mdb"
        Me.txtBanke.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQL
        Me.txtBanke.DbTableName = "BALANCE"
        Me.txtBanke.DecimalsPlaces = CType(0, Short)
        Me.txtBanke.EnableHelpButton = False
        Me.txtBanke.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanke.ForeColor = System.Drawing.Color.Black
        Me.txtBanke.GrdHlp = Nothing
        Me.txtBanke.GridAllowSorted = True
        Me.txtBanke.HasParentCntrl = True
        Me.txtBanke.HelpFieldName = ""
        Me.txtBanke.HelpImage = Nothing
        Me.txtBanke.HelpKeyField = ""
        Me.txtBanke.InActiveBackColor = System.Drawing.Color.White
        Me.txtBanke.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBanke.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBanke.Location = New System.Drawing.Point(126, 18)
        Me.txtBanke.MaxValue = 999999999999999.0R
        Me.txtBanke.MinValue = 0R
        Me.txtBanke.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String_Type
        Me.txtBanke.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric_Only
        Me.txtBanke.Name = "txtBanke"
        Me.txtBanke.OpenHelpUp = False
        Me.txtBanke.PinCode = False
        Me.txtBanke.ReadOnly = True
        Me.txtBanke.Size = New System.Drawing.Size(366, 21)
        Me.txtBanke.TabIndex = 0
        Me.txtBanke.TableName = ""
        Me.txtBanke.TxtSearch = Nothing
        Me.txtBanke.Visible = False
        '
        'lblBanke
        '
        Me.lblBanke.AutoSize = True
        Me.lblBanke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanke.Location = New System.Drawing.Point(43, 21)
        Me.lblBanke.Name = "lblBanke"
        Me.lblBanke.Size = New System.Drawing.Size(35, 15)
        Me.lblBanke.TabIndex = 556
        Me.lblBanke.Text = "Bank"
        Me.lblBanke.Visible = False
        '
        'TxtCHQNO
        '
        Me.TxtCHQNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHQNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.AllowHelp = False
        Me.TxtCHQNO.AllowsNegative = False
        Me.TxtCHQNO.AllowsSpaces = True
        Me.TxtCHQNO.AllowType = False
        Me.TxtCHQNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capitalcase
        Me.TxtCHQNO.CharCase = True
        Me.TxtCHQNO.conStr = Nothing
        Me.TxtCHQNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCHQNO.EnableHelpButton = False
        Me.TxtCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCHQNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.HasParentCntrl = True
        Me.TxtCHQNO.HelpFieldName = ""
        Me.TxtCHQNO.HelpImage = Nothing
        Me.TxtCHQNO.HelpKeyField = ""
        Me.TxtCHQNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHQNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.Location = New System.Drawing.Point(126, 43)
        Me.TxtCHQNO.MaxValue = 999999999999999.0R
        Me.TxtCHQNO.MinValue = 0R
        Me.TxtCHQNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.String_Type
        Me.TxtCHQNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric_Only
        Me.TxtCHQNO.Name = "TxtCHQNO"
        Me.TxtCHQNO.OpenHelpUp = False
        Me.TxtCHQNO.PinCode = False
        Me.TxtCHQNO.Size = New System.Drawing.Size(100, 21)
        Me.TxtCHQNO.TabIndex = 3
        Me.TxtCHQNO.TableName = ""
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyHelp.ImageKey = "(none)"
        Me.BtnPartyHelp.Location = New System.Drawing.Point(634, 70)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.BtnPartyHelp.TabIndex = 555
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'btnPartyAddress
        '
        Me.btnPartyAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPartyAddress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPartyAddress.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPartyAddress.FlatAppearance.BorderSize = 2
        Me.btnPartyAddress.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPartyAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPartyAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPartyAddress.ImageKey = "(none)"
        Me.btnPartyAddress.Location = New System.Drawing.Point(358, 306)
        Me.btnPartyAddress.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPartyAddress.Name = "btnPartyAddress"
        Me.btnPartyAddress.Size = New System.Drawing.Size(76, 58)
        Me.btnPartyAddress.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.btnPartyAddress.TabIndex = 19
        Me.btnPartyAddress.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Party" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address"
        Me.btnPartyAddress.UseVisualStyleBackColor = False
        Me.btnPartyAddress.Visible = False
        '
        'LblFxDed
        '
        Me.LblFxDed.AutoSize = True
        Me.LblFxDed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFxDed.Location = New System.Drawing.Point(43, 280)
        Me.LblFxDed.Name = "LblFxDed"
        Me.LblFxDed.Size = New System.Drawing.Size(63, 15)
        Me.LblFxDed.TabIndex = 552
        Me.LblFxDed.Text = "Deduction"
        Me.LblFxDed.Visible = False
        '
        'CmbFxDed
        '
        Me.CmbFxDed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFxDed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFxDed.FormattingEnabled = True
        Me.CmbFxDed.Items.AddRange(New Object() {"select", "OPENING BALANCE (WDV)", "ADDITION OF PERIOD >= 180 DAYS", "ADDITION OF PERIOD < 180 DAYS"})
        Me.CmbFxDed.Location = New System.Drawing.Point(125, 276)
        Me.CmbFxDed.Name = "CmbFxDed"
        Me.CmbFxDed.Size = New System.Drawing.Size(207, 23)
        Me.CmbFxDed.TabIndex = 13
        Me.CmbFxDed.Visible = False
        '
        'btnExpDet
        '
        Me.btnExpDet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExpDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnExpDet.FlatAppearance.BorderSize = 2
        Me.btnExpDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpDet.ForeColor = System.Drawing.Color.Maroon
        Me.btnExpDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExpDet.ImageKey = "(none)"
        Me.btnExpDet.Location = New System.Drawing.Point(287, 312)
        Me.btnExpDet.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExpDet.Name = "btnExpDet"
        Me.btnExpDet.Size = New System.Drawing.Size(65, 22)
        Me.btnExpDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.btnExpDet.TabIndex = 550
        Me.btnExpDet.Text = "F11. Detail"
        Me.btnExpDet.UseVisualStyleBackColor = False
        Me.btnExpDet.Visible = False
        '
        'chkExpDet
        '
        Me.chkExpDet.AutoSize = True
        Me.chkExpDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpDet.ForeColor = System.Drawing.Color.Black
        Me.chkExpDet.Location = New System.Drawing.Point(43, 314)
        Me.chkExpDet.Name = "chkExpDet"
        Me.chkExpDet.Size = New System.Drawing.Size(245, 19)
        Me.chkExpDet.TabIndex = 549
        Me.chkExpDet.Text = "Is this transaction for GST Expenditure ?"
        Me.chkExpDet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkExpDet.UseVisualStyleBackColor = True
        '
        'ChkInterBank
        '
        Me.ChkInterBank.AutoSize = True
        Me.ChkInterBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInterBank.ForeColor = System.Drawing.Color.Black
        Me.ChkInterBank.Location = New System.Drawing.Point(236, 45)
        Me.ChkInterBank.Name = "ChkInterBank"
        Me.ChkInterBank.Size = New System.Drawing.Size(160, 19)
        Me.ChkInterBank.TabIndex = 4
        Me.ChkInterBank.Text = "Inter-Bank Transaction ?"
        Me.ChkInterBank.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkInterBank.UseVisualStyleBackColor = True
        '
        'lblInterIntra
        '
        Me.lblInterIntra.AutoSize = True
        Me.lblInterIntra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterIntra.Location = New System.Drawing.Point(251, 251)
        Me.lblInterIntra.Name = "lblInterIntra"
        Me.lblInterIntra.Size = New System.Drawing.Size(66, 15)
        Me.lblInterIntra.TabIndex = 548
        Me.lblInterIntra.Text = "Place Type"
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(324, 247)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 12
        '
        'LblExType
        '
        Me.LblExType.AutoSize = True
        Me.LblExType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExType.Location = New System.Drawing.Point(43, 251)
        Me.LblExType.Name = "LblExType"
        Me.LblExType.Size = New System.Drawing.Size(59, 15)
        Me.LblExType.TabIndex = 547
        Me.LblExType.Text = "GST Type"
        '
        'CboEXType
        '
        Me.CboEXType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEXType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEXType.FormattingEnabled = True
        Me.CboEXType.Items.AddRange(New Object() {"Not Applicable", "Exempted", "Non-GST", "Nil rated", "Composite"})
        Me.CboEXType.Location = New System.Drawing.Point(126, 247)
        Me.CboEXType.Name = "CboEXType"
        Me.CboEXType.Size = New System.Drawing.Size(121, 23)
        Me.CboEXType.TabIndex = 11
        '
        'btnAgencyVoucherClearance
        '
        Me.btnAgencyVoucherClearance.BackColor = System.Drawing.Color.MintCream
        Me.btnAgencyVoucherClearance.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAgencyVoucherClearance.FlatAppearance.BorderSize = 2
        Me.btnAgencyVoucherClearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgencyVoucherClearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAgencyVoucherClearance.Location = New System.Drawing.Point(444, 306)
        Me.btnAgencyVoucherClearance.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAgencyVoucherClearance.Name = "btnAgencyVoucherClearance"
        Me.btnAgencyVoucherClearance.Size = New System.Drawing.Size(103, 58)
        Me.btnAgencyVoucherClearance.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.btnAgencyVoucherClearance.TabIndex = 18
        Me.btnAgencyVoucherClearance.Text = "F4  Agency " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Payment Voucher " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clearance"
        Me.btnAgencyVoucherClearance.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnAgencyVoucherClearance.UseVisualStyleBackColor = False
        '
        'btnGSTInvClrInside
        '
        Me.btnGSTInvClrInside.BackColor = System.Drawing.Color.Honeydew
        Me.btnGSTInvClrInside.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGSTInvClrInside.FlatAppearance.BorderSize = 2
        Me.btnGSTInvClrInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGSTInvClrInside.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnGSTInvClrInside.Location = New System.Drawing.Point(702, 239)
        Me.btnGSTInvClrInside.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGSTInvClrInside.Name = "btnGSTInvClrInside"
        Me.btnGSTInvClrInside.Size = New System.Drawing.Size(76, 58)
        Me.btnGSTInvClrInside.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.btnGSTInvClrInside.TabIndex = 16
        Me.btnGSTInvClrInside.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GST Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clearance"
        Me.btnGSTInvClrInside.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGSTInvClrInside.UseVisualStyleBackColor = False
        '
        'btnEditParty
        '
        Me.btnEditParty.BackColor = System.Drawing.Color.White
        Me.btnEditParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditParty.FlatAppearance.BorderSize = 0
        Me.btnEditParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditParty.ImageKey = "(none)"
        Me.btnEditParty.Location = New System.Drawing.Point(89, 69)
        Me.btnEditParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditParty.Name = "btnEditParty"
        Me.btnEditParty.Size = New System.Drawing.Size(14, 24)
        Me.btnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.btnEditParty.TabIndex = 476
        Me.btnEditParty.Text = "~"
        Me.btnEditParty.UseVisualStyleBackColor = False
        '
        'BtnAddParty
        '
        Me.BtnAddParty.BackColor = System.Drawing.Color.White
        Me.BtnAddParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddParty.FlatAppearance.BorderSize = 0
        Me.BtnAddParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddParty.ForeColor = System.Drawing.Color.Green
        Me.BtnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddParty.ImageKey = "(none)"
        Me.BtnAddParty.Location = New System.Drawing.Point(100, 69)
        Me.BtnAddParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddParty.Name = "BtnAddParty"
        Me.BtnAddParty.Size = New System.Drawing.Size(24, 24)
        Me.BtnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.BtnAddParty.TabIndex = 404
        Me.BtnAddParty.Text = "+"
        Me.BtnAddParty.UseVisualStyleBackColor = False
        '
        'BtnAdvance
        '
        Me.BtnAdvance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAdvance.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAdvance.FlatAppearance.BorderSize = 2
        Me.BtnAdvance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdvance.ForeColor = System.Drawing.Color.Maroon
        Me.BtnAdvance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAdvance.ImageKey = "(none)"
        Me.BtnAdvance.Location = New System.Drawing.Point(287, 339)
        Me.BtnAdvance.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAdvance.Name = "BtnAdvance"
        Me.BtnAdvance.Size = New System.Drawing.Size(65, 22)
        Me.BtnAdvance.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.BtnAdvance.TabIndex = 391
        Me.BtnAdvance.Text = "F12. Detail"
        Me.BtnAdvance.UseVisualStyleBackColor = False
        Me.BtnAdvance.Visible = False
        '
        'ChkAdvance
        '
        Me.ChkAdvance.AutoSize = True
        Me.ChkAdvance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAdvance.ForeColor = System.Drawing.Color.Black
        Me.ChkAdvance.Location = New System.Drawing.Point(43, 341)
        Me.ChkAdvance.Name = "ChkAdvance"
        Me.ChkAdvance.Size = New System.Drawing.Size(233, 19)
        Me.ChkAdvance.TabIndex = 390
        Me.ChkAdvance.Text = "Is this payment received as Advance ?"
        Me.ChkAdvance.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkAdvance.UseVisualStyleBackColor = True
        '
        'pnlDSCQ
        '
        Me.pnlDSCQ.Controls.Add(Me.Label47)
        Me.pnlDSCQ.Controls.Add(Me.txtDSCQtyx)
        Me.pnlDSCQ.Controls.Add(Me.Label45)
        Me.pnlDSCQ.Controls.Add(Me.CboExec)
        Me.pnlDSCQ.Location = New System.Drawing.Point(46, 375)
        Me.pnlDSCQ.Name = "pnlDSCQ"
        Me.pnlDSCQ.Size = New System.Drawing.Size(308, 23)
        Me.pnlDSCQ.TabIndex = 289
        Me.pnlDSCQ.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(223, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(48, 15)
        Me.Label47.TabIndex = 292
        Me.Label47.Text = "Dsc Qty"
        '
        'txtDSCQtyx
        '
        Me.txtDSCQtyx.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDSCQtyx.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDSCQtyx.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDSCQtyx.AllowHelp = False
        Me.txtDSCQtyx.AllowsNegative = False
        Me.txtDSCQtyx.AllowsSpaces = True
        Me.txtDSCQtyx.AllowType = False
        Me.txtDSCQtyx.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capitalcase
        Me.txtDSCQtyx.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDSCQtyx.CharCase = False
        Me.txtDSCQtyx.conStr = Nothing
        Me.txtDSCQtyx.DecimalsPlaces = CType(0, Short)
        Me.txtDSCQtyx.EnableHelpButton = False
        Me.txtDSCQtyx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDSCQtyx.ForeColor = System.Drawing.Color.Black
        Me.txtDSCQtyx.HasParentCntrl = True
        Me.txtDSCQtyx.HelpFieldName = ""
        Me.txtDSCQtyx.HelpImage = Nothing
        Me.txtDSCQtyx.HelpKeyField = ""
        Me.txtDSCQtyx.InActiveBackColor = System.Drawing.Color.White
        Me.txtDSCQtyx.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDSCQtyx.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDSCQtyx.Location = New System.Drawing.Point(274, 1)
        Me.txtDSCQtyx.MaxValue = 999999999999999.0R
        Me.txtDSCQtyx.MinValue = 0R
        Me.txtDSCQtyx.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int64_Type
        Me.txtDSCQtyx.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric_Only
        Me.txtDSCQtyx.Name = "txtDSCQtyx"
        Me.txtDSCQtyx.OpenHelpUp = False
        Me.txtDSCQtyx.PinCode = False
        Me.txtDSCQtyx.Size = New System.Drawing.Size(33, 21)
        Me.txtDSCQtyx.TabIndex = 10
        Me.txtDSCQtyx.TableName = ""
        Me.txtDSCQtyx.Text = "0"
        Me.txtDSCQtyx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(8, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 15)
        Me.Label45.TabIndex = 290
        Me.Label45.Text = "Payment Via"
        '
        'CboExec
        '
        Me.CboExec.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CboExec.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboExec.BackColor = System.Drawing.Color.White
        Me.CboExec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboExec.FormattingEnabled = True
        Me.CboExec.Items.AddRange(New Object() {"Asha", "Dinesh", "Gopal", "Kamal", "Mahesh", "Office", "Courier", "NEFT", "EBanking", "ATM"})
        Me.CboExec.Location = New System.Drawing.Point(88, 0)
        Me.CboExec.MaxLength = 50
        Me.CboExec.Name = "CboExec"
        Me.CboExec.Size = New System.Drawing.Size(129, 23)
        Me.CboExec.TabIndex = 289
        '
        'BtnTDet
        '
        Me.BtnTDet.BackColor = System.Drawing.Color.White
        Me.BtnTDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnTDet.FlatAppearance.BorderSize = 2
        Me.BtnTDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTDet.ImageKey = "(none)"
        Me.BtnTDet.Location = New System.Drawing.Point(702, 172)
        Me.BtnTDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnTDet.Name = "BtnTDet"
        Me.BtnTDet.Size = New System.Drawing.Size(76, 58)
        Me.BtnTDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.BtnTDet.TabIndex = 20
        Me.BtnTDet.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TDS Detail" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(if any)"
        Me.BtnTDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnTDet.UseVisualStyleBackColor = False
        '
        'BtnChalDet
        '
        Me.BtnChalDet.BackColor = System.Drawing.Color.White
        Me.BtnChalDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnChalDet.FlatAppearance.BorderSize = 2
        Me.BtnChalDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChalDet.ForeColor = System.Drawing.Color.Purple
        Me.BtnChalDet.ImageKey = "(none)"
        Me.BtnChalDet.Location = New System.Drawing.Point(557, 306)
        Me.BtnChalDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnChalDet.Name = "BtnChalDet"
        Me.BtnChalDet.Size = New System.Drawing.Size(135, 58)
        Me.BtnChalDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.BtnChalDet.TabIndex = 17
        Me.BtnChalDet.Text = "F5. TDS Challan Mapping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with TDS entries (only " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Challan Payme" &
    "nt)"
        Me.BtnChalDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnChalDet.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(756, 3)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(28, 29)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.BtnBack.TabIndex = 15
        Me.BtnBack.Text = "X"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.Blue
        Me.LblNewMod.Location = New System.Drawing.Point(702, 35)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(76, 58)
        Me.LblNewMod.TabIndex = 278
        Me.LblNewMod.Text = "NEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPayDetail
        '
        Me.btnPayDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPayDetail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPayDetail.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPayDetail.FlatAppearance.BorderSize = 2
        Me.btnPayDetail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayDetail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPayDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPayDetail.ImageKey = "(none)"
        Me.btnPayDetail.Location = New System.Drawing.Point(702, 105)
        Me.btnPayDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPayDetail.Name = "btnPayDetail"
        Me.btnPayDetail.Size = New System.Drawing.Size(76, 58)
        Me.btnPayDetail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.ValriLio
        Me.btnPayDetail.TabIndex = 21
        Me.btnPayDetail.Text = "&F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Payment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.btnPayDetail.UseVisualStyleBackColor = False
        Me.btnPayDetail.Visible = False
        '
        'TxtOBANK
        '
        Me.TxtOBANK.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.TxtOBANK.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtOBANK.BackColor = System.Drawing.Color.White
        Me.TxtOBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOBANK.FormattingEnabled = True
        Me.TxtOBANK.Location = New System.Drawing.Point(126, 191)
        Me.TxtOBANK.MaxLength = 50
        Me.TxtOBANK.Name = "TxtOBANK"
        Me.TxtOBANK.Size = New System.Drawing.Size(306, 23)
        Me.TxtOBANK.TabIndex = 8
        '
        'CboChqType
        '
        Me.CboChqType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboChqType.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboChqType.FormattingEnabled = True
        Me.CboChqType.Items.AddRange(New Object() {"Clearing", "Transfer", "Outstation", "Cash", "NEFT", "RTGS", "IMPS"})
        Me.CboChqType.Location = New System.Drawing.Point(558, 219)
        Me.CboChqType.Name = "CboChqType"
        Me.CboChqType.Size = New System.Drawing.Size(113, 23)
        Me.CboChqType.TabIndex = 10
        '
        'LblChqType
        '
        Me.LblChqType.AutoSize = True
        Me.LblChqType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChqType.Location = New System.Drawing.Point(468, 223)
        Me.LblChqType.Name = "LblChqType"
        Me.LblChqType.Size = New System.Drawing.Size(50, 15)
        Me.LblChqType.TabIndex = 105
        Me.LblChqType.Text = "Cheque"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(527, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 15)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Rs."
        '
        'LblRupees
        '
        Me.LblRupees.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblRupees.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRupees.ForeColor = System.Drawing.Color.Green
        Me.LblRupees.Location = New System.Drawing.Point(126, 97)
        Me.LblRupees.Name = "LblRupees"
        Me.LblRupees.Size = New System.Drawing.Size(394, 33)
        Me.LblRupees.TabIndex = 101
        Me.LblRupees.Text = "Zero Rupees  ..."
        '
        'DtADate
        '
        Me.DtADate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtADate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtADate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtADate.AllowBlank = True
        Me.DtADate.CalOnUp = False
        Me.DtADate.calVisible = True
        Me.DtADate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtADate.ForeColor = System.Drawing.Color.Black
        Me.DtADate.InActiveBackColor = System.Drawing.Color.White
        Me.DtADate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtADate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtADate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtADate.Location = New System.Drawing.Point(606, 43)
        Me.DtADate.Mask = "00/00/0000"
        Me.DtADate.MaxDate = New Date(CType(0, Long))
        Me.DtADate.MinDate = New Date(CType(0, Long))
        Me.DtADate.Name = "DtADate"
        Me.DtADate.ShowCalButton = True
        Me.DtADate.Size = New System.Drawing.Size(65, 21)
        Me.DtADate.TabIndex = 2
        Me.DtADate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtADate.ToolTipText = "Invalid Date !!"
        Me.DtADate.ValidatingType = GetType(Date)
        '
        'LblRecOn
        '
        Me.LblRecOn.AutoSize = True
        Me.LblRecOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRecOn.Location = New System.Drawing.Point(516, 46)
        Me.LblRecOn.Name = "LblRecOn"
        Me.LblRecOn.Size = New System.Drawing.Size(77, 15)
        Me.LblRecOn.TabIndex = 99
        Me.LblRecOn.Text = "Received On"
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
        Me.DtDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDate.Location = New System.Drawing.Point(606, 18)
        Me.DtDate.Mask = "00/00/0000"
        Me.DtDate.MaxDate = New Date(CType(0, Long))
        Me.DtDate.MinDate = New Date(CType(0, Long))
        Me.DtDate.Name = "DtDate"
        Me.DtDate.ShowCalButton = True
        Me.DtDate.Size = New System.Drawing.Size(65, 21)
        Me.DtDate.TabIndex = 1
        Me.DtDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDate.ToolTipText = "Invalid Date !!"
        Me.DtDate.ValidatingType = GetType(Date)
        '
        'cboOcity
        '
        Me.cboOcity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboOcity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboOcity.BackColor = System.Drawing.Color.White
        Me.cboOcity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOcity.FormattingEnabled = True
        Me.cboOcity.Location = New System.Drawing.Point(126, 219)
        Me.cboOcity.MaxLength = 50
        Me.cboOcity.Name = "cboOcity"
        Me.cboOcity.Size = New System.Drawing.Size(306, 23)
        Me.cboOcity.TabIndex = 9
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(516, 21)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(57, 15)
        Me.LblDATE.TabIndex = 2
        Me.LblDATE.Text = "Slip Date"
        '
        'LblCHQNO
        '
        Me.LblCHQNO.AutoSize = True
        Me.LblCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCHQNO.Location = New System.Drawing.Point(43, 46)
        Me.LblCHQNO.Name = "LblCHQNO"
        Me.LblCHQNO.Size = New System.Drawing.Size(85, 15)
        Me.LblCHQNO.TabIndex = 4
        Me.LblCHQNO.Text = "Chq./DD/Ref #"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(43, 73)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(36, 15)
        Me.LblPARTY.TabIndex = 6
        Me.LblPARTY.Text = "From"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(43, 97)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(49, 15)
        Me.LblAMOUNT.TabIndex = 8
        Me.LblAMOUNT.Text = "Amount"
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capitalcase
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(558, 107)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Int64_Type
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric_Only
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(113, 21)
        Me.TxtAMOUNT.TabIndex = 6
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
    End Sub

End Class
End Namespace
