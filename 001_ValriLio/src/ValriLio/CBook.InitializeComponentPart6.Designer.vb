Namespace ValriLio
Partial Class CBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CBook))
        Me.pX.TabIndex = 209
        Me.pX.TabStop = False
        Me.pX.Visible = False
        'btnGenRunkey
        Me.btnGenRunkey.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGenRunkey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenRunkey.ForeColor = System.Drawing.Color.White
        Me.btnGenRunkey.Location = New System.Drawing.Point(701, 55)
        Me.btnGenRunkey.Name = "btnGenRunkey"
        Me.btnGenRunkey.Size = New System.Drawing.Size(82, 66)
        Me.btnGenRunkey.TabIndex = 197
        Me.btnGenRunkey.Text = "F7. &Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&& Next"
        Me.btnGenRunkey.UseVisualStyleBackColor = False
        'rchkeXbrl
        Me.rchkeXbrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rchkeXbrl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rchkeXbrl.Location = New System.Drawing.Point(263, 94)
        Me.rchkeXbrl.Name = "rchkeXbrl"
        Me.rchkeXbrl.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rchkeXbrl.Size = New System.Drawing.Size(91, 19)
        Me.rchkeXbrl.TabIndex = 206
        Me.rchkeXbrl.Text = "EasyXBRL"
        Me.rchkeXbrl.UseVisualStyleBackColor = False
        'rChkECma
        Me.rChkECma.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkECma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkECma.Location = New System.Drawing.Point(263, 67)
        Me.rChkECma.Name = "rChkECma"
        Me.rChkECma.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkECma.Size = New System.Drawing.Size(91, 19)
        Me.rChkECma.TabIndex = 204
        Me.rChkECma.Text = "EasyCMA"
        Me.rChkECma.UseVisualStyleBackColor = False
        'CheckBox5
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.White
        Me.CheckBox5.Enabled = False
        Me.CheckBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(393, 93)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox5.TabIndex = 208
        Me.CheckBox5.Text = "EINVEST"
        Me.CheckBox5.UseVisualStyleBackColor = False
        Me.CheckBox5.Visible = False
        'rChkSTax
        Me.rChkSTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkSTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkSTax.Location = New System.Drawing.Point(138, 94)
        Me.rChkSTax.Name = "rChkSTax"
        Me.rChkSTax.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkSTax.Size = New System.Drawing.Size(91, 19)
        Me.rChkSTax.TabIndex = 202
        Me.rChkSTax.Text = "EasySERV"
        Me.rChkSTax.UseVisualStyleBackColor = False
        'rChkEAudit
        Me.rChkEAudit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkEAudit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkEAudit.Location = New System.Drawing.Point(138, 67)
        Me.rChkEAudit.Name = "rChkEAudit"
        Me.rChkEAudit.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkEAudit.Size = New System.Drawing.Size(91, 19)
        Me.rChkEAudit.TabIndex = 201
        Me.rChkEAudit.Text = "EasyAUDIT"
        Me.rChkEAudit.UseVisualStyleBackColor = False
        'rChkETds
        Me.rChkETds.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkETds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkETds.Location = New System.Drawing.Point(28, 94)
        Me.rChkETds.Name = "rChkETds"
        Me.rChkETds.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkETds.Size = New System.Drawing.Size(79, 19)
        Me.rChkETds.TabIndex = 200
        Me.rChkETds.Text = "eTDSR"
        Me.rChkETds.UseVisualStyleBackColor = False
        'rChkEVat
        Me.rChkEVat.BackColor = System.Drawing.Color.White
        Me.rChkEVat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkEVat.Location = New System.Drawing.Point(391, 67)
        Me.rChkEVat.Name = "rChkEVat"
        Me.rChkEVat.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkEVat.Size = New System.Drawing.Size(78, 19)
        Me.rChkEVat.TabIndex = 207
        Me.rChkEVat.Text = "EASYVAT"
        Me.rChkEVat.UseVisualStyleBackColor = False
        'rChkETax
        Me.rChkETax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkETax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkETax.Location = New System.Drawing.Point(28, 67)
        Me.rChkETax.Name = "rChkETax"
        Me.rChkETax.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkETax.Size = New System.Drawing.Size(79, 19)
        Me.rChkETax.TabIndex = 199
        Me.rChkETax.Text = "EasyTAX"
        Me.rChkETax.UseVisualStyleBackColor = False
        'lblEOName
        Me.lblEOName.BackColor = System.Drawing.Color.LightCyan
        Me.lblEOName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEOName.Location = New System.Drawing.Point(8, 4)
        Me.lblEOName.Name = "lblEOName"
        Me.lblEOName.Size = New System.Drawing.Size(319, 24)
        Me.lblEOName.TabIndex = 229
        Me.lblEOName.Text = "EO"
        Me.lblEOName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEOName.UseMnemonic = False
        'pR
        Me.pR.BackgroundImage = Global.My.Resources.Resources.Ok
        Me.pR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pR.Location = New System.Drawing.Point(242, 93)
        Me.pR.Name = "pR"
        Me.pR.Size = New System.Drawing.Size(18, 17)
        Me.pR.TabIndex = 212
        Me.pR.TabStop = False
        Me.pR.Visible = False
        'rChkEROC
        Me.rChkEROC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkEROC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkEROC.Location = New System.Drawing.Point(263, 92)
        Me.rChkEROC.Name = "rChkEROC"
        Me.rChkEROC.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkEROC.Size = New System.Drawing.Size(91, 19)
        Me.rChkEROC.TabIndex = 203
        Me.rChkEROC.Text = "EasyROC"
        Me.rChkEROC.UseVisualStyleBackColor = False
        'pnlEntrMain
        Me.pnlEntrMain.BackColor = System.Drawing.Color.White
        Me.pnlEntrMain.Controls.Add(Me.BtnPartyHelp)
        Me.pnlEntrMain.Controls.Add(Me.TxtParty)
        Me.pnlEntrMain.Controls.Add(Me.btnPartyAddress)
        Me.pnlEntrMain.Controls.Add(Me.LblFxDed)
        Me.pnlEntrMain.Controls.Add(Me.CmbFxDed)
        Me.pnlEntrMain.Controls.Add(Me.lblInterIntra)
        Me.pnlEntrMain.Controls.Add(Me.CboBTYPE)
        Me.pnlEntrMain.Controls.Add(Me.LblExType)
        Me.pnlEntrMain.Controls.Add(Me.CboEXType)
        Me.pnlEntrMain.Controls.Add(Me.btnGSTInvClrInside)
        Me.pnlEntrMain.Controls.Add(Me.btnAgencyVoucherClearance)
        Me.pnlEntrMain.Controls.Add(Me.btnEditParty)
        Me.pnlEntrMain.Controls.Add(Me.BtnAddParty)
        Me.pnlEntrMain.Controls.Add(Me.pnlDSCQ)
        Me.pnlEntrMain.Controls.Add(Me.BtnTDet)
        Me.pnlEntrMain.Controls.Add(Me.pnlTaxType)
        Me.pnlEntrMain.Controls.Add(Me.btnPayDetail)
        Me.pnlEntrMain.Controls.Add(Me.TxtCash)
        Me.pnlEntrMain.Controls.Add(Me.Btnsave)
        Me.pnlEntrMain.Controls.Add(Me.LblBANK)
        Me.pnlEntrMain.Controls.Add(Me.BtnBack)
        Me.pnlEntrMain.Controls.Add(Me.DtDate)
        Me.pnlEntrMain.Controls.Add(Me.LblDATE)
        Me.pnlEntrMain.Controls.Add(Me.LblCHQNO)
        Me.pnlEntrMain.Controls.Add(Me.TxtCHQNO)
        Me.pnlEntrMain.Controls.Add(Me.LblPARTY)
        Me.pnlEntrMain.Controls.Add(Me.LblAMOUNT)
        Me.pnlEntrMain.Controls.Add(Me.TxtAMOUNT)
        Me.pnlEntrMain.Controls.Add(Me.LblREMARK)
        Me.pnlEntrMain.Controls.Add(Me.TxtREMARK)
        Me.pnlEntrMain.Location = New System.Drawing.Point(3, 31)
        Me.pnlEntrMain.Name = "pnlEntrMain"
        Me.pnlEntrMain.Size = New System.Drawing.Size(784, 435)
        Me.pnlEntrMain.TabIndex = 279
        'BtnPartyHelp
        Me.BtnPartyHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyHelp.ImageKey = "(none)"
        Me.BtnPartyHelp.Location = New System.Drawing.Point(642, 116)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.BtnPartyHelp.TabIndex = 557
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        'TxtParty
        Me.TxtParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.AllowHelp = False
        Me.TxtParty.AllowsNegative = False
        Me.TxtParty.AllowsSpaces = True
        Me.TxtParty.AllowType = False
        Me.TxtParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtParty.BackColor = System.Drawing.Color.White
        Me.TxtParty.CharCase = True
        Me.TxtParty.conStr = Nothing
        Me.TxtParty.DecimalsPlaces = CType(0, Short)
        Me.TxtParty.EnableHelpButton = False
        Me.TxtParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.ForeColor = System.Drawing.Color.Black
        Me.TxtParty.HasParentCntrl = True
        Me.TxtParty.HelpFieldName = ""
        Me.TxtParty.HelpImage = Nothing
        Me.TxtParty.HelpKeyField = ""
        Me.TxtParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.Location = New System.Drawing.Point(134, 116)
        Me.TxtParty.MaxValue = 999999999999999.0R
        Me.TxtParty.MinValue = 0R
        Me.TxtParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text_Normal
        Me.TxtParty.Name = "TxtParty"
        Me.TxtParty.OpenHelpUp = False
        Me.TxtParty.PinCode = False
        Me.TxtParty.ReadOnly = True
        Me.TxtParty.Size = New System.Drawing.Size(505, 20)
        Me.TxtParty.TabIndex = 4
        Me.TxtParty.TableName = ""
        'btnPartyAddress
        Me.btnPartyAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPartyAddress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPartyAddress.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPartyAddress.FlatAppearance.BorderSize = 2
        Me.btnPartyAddress.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPartyAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPartyAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPartyAddress.ImageKey = "(none)"
        Me.btnPartyAddress.Location = New System.Drawing.Point(480, 349)
        Me.btnPartyAddress.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPartyAddress.Name = "btnPartyAddress"
        Me.btnPartyAddress.Size = New System.Drawing.Size(71, 58)
        Me.btnPartyAddress.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.btnPartyAddress.TabIndex = 16
        Me.btnPartyAddress.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Party" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address"
        Me.btnPartyAddress.UseVisualStyleBackColor = False
        Me.btnPartyAddress.Visible = False
        'LblFxDed
        Me.LblFxDed.AutoSize = True
        Me.LblFxDed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFxDed.Location = New System.Drawing.Point(38, 284)
        Me.LblFxDed.Name = "LblFxDed"
        Me.LblFxDed.Size = New System.Drawing.Size(63, 15)
        Me.LblFxDed.TabIndex = 554
        Me.LblFxDed.Text = "Deduction"
        Me.LblFxDed.Visible = False
        'CmbFxDed
        Me.CmbFxDed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFxDed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFxDed.FormattingEnabled = True
        Me.CmbFxDed.Items.AddRange(New Object() {"select", "OPENING BALANCE (WDV)", "ADDITION OF PERIOD >= 180 DAYS", "ADDITION OF PERIOD < 180 DAYS"})
        Me.CmbFxDed.Location = New System.Drawing.Point(133, 280)
        Me.CmbFxDed.Name = "CmbFxDed"
        Me.CmbFxDed.Size = New System.Drawing.Size(207, 23)
        Me.CmbFxDed.TabIndex = 10
        Me.CmbFxDed.Visible = False
        'lblInterIntra
        Me.lblInterIntra.AutoSize = True
        Me.lblInterIntra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterIntra.Location = New System.Drawing.Point(258, 251)
        Me.lblInterIntra.Name = "lblInterIntra"
        Me.lblInterIntra.Size = New System.Drawing.Size(66, 15)
        Me.lblInterIntra.TabIndex = 552
        Me.lblInterIntra.Text = "Place Type"
        'CboBTYPE
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(331, 247)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 8
        'LblExType
        Me.LblExType.AutoSize = True
        Me.LblExType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExType.Location = New System.Drawing.Point(38, 251)
        Me.LblExType.Name = "LblExType"
        Me.LblExType.Size = New System.Drawing.Size(59, 15)
        Me.LblExType.TabIndex = 551
        Me.LblExType.Text = "GST Type"
        'CboEXType
        Me.CboEXType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEXType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEXType.FormattingEnabled = True
        Me.CboEXType.Items.AddRange(New Object() {"Not Applicable", "Exempted", "Non-GST", "Nil rated", "Composite"})
        Me.CboEXType.Location = New System.Drawing.Point(133, 247)
        Me.CboEXType.Name = "CboEXType"
        Me.CboEXType.Size = New System.Drawing.Size(121, 23)
        Me.CboEXType.TabIndex = 8
        'btnGSTInvClrInside
        Me.btnGSTInvClrInside.BackColor = System.Drawing.Color.Honeydew
        Me.btnGSTInvClrInside.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGSTInvClrInside.FlatAppearance.BorderSize = 2
        Me.btnGSTInvClrInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGSTInvClrInside.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnGSTInvClrInside.Location = New System.Drawing.Point(702, 272)
        Me.btnGSTInvClrInside.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGSTInvClrInside.Name = "btnGSTInvClrInside"
        Me.btnGSTInvClrInside.Size = New System.Drawing.Size(71, 58)
        Me.btnGSTInvClrInside.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.btnGSTInvClrInside.TabIndex = 13
        Me.btnGSTInvClrInside.Text = "GST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clearance"
        Me.btnGSTInvClrInside.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGSTInvClrInside.UseVisualStyleBackColor = False
        'btnAgencyVoucherClearance
        Me.btnAgencyVoucherClearance.BackColor = System.Drawing.Color.MintCream
        Me.btnAgencyVoucherClearance.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAgencyVoucherClearance.FlatAppearance.BorderSize = 2
        Me.btnAgencyVoucherClearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgencyVoucherClearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAgencyVoucherClearance.Image = CType(resources.GetObject("btnAgencyVoucherClearance.Image"), System.Drawing.Image)
        Me.btnAgencyVoucherClearance.Location = New System.Drawing.Point(574, 349)
        Me.btnAgencyVoucherClearance.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAgencyVoucherClearance.Name = "btnAgencyVoucherClearance"
        Me.btnAgencyVoucherClearance.Size = New System.Drawing.Size(105, 58)
        Me.btnAgencyVoucherClearance.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.btnAgencyVoucherClearance.TabIndex = 14
        Me.btnAgencyVoucherClearance.Text = "Agency" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Voucher" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clearance"
        Me.btnAgencyVoucherClearance.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnAgencyVoucherClearance.UseVisualStyleBackColor = False
        'btnEditParty
        Me.btnEditParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEditParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditParty.FlatAppearance.BorderSize = 0
        Me.btnEditParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditParty.ImageKey = "(none)"
        Me.btnEditParty.Location = New System.Drawing.Point(99, 114)
        Me.btnEditParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditParty.Name = "btnEditParty"
        Me.btnEditParty.Size = New System.Drawing.Size(14, 24)
        Me.btnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.btnEditParty.TabIndex = 477
        Me.btnEditParty.Text = "~"
        Me.btnEditParty.UseVisualStyleBackColor = False
        'BtnAddParty
        Me.BtnAddParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnAddParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddParty.FlatAppearance.BorderSize = 0
        Me.BtnAddParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddParty.ForeColor = System.Drawing.Color.Green
        Me.BtnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddParty.ImageKey = "(none)"
        Me.BtnAddParty.Location = New System.Drawing.Point(108, 114)
        Me.BtnAddParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddParty.Name = "BtnAddParty"
        Me.BtnAddParty.Size = New System.Drawing.Size(24, 24)
        Me.BtnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.BtnAddParty.TabIndex = 405
        Me.BtnAddParty.Text = "+"
        Me.BtnAddParty.UseVisualStyleBackColor = False
        'pnlDSCQ
        Me.pnlDSCQ.Controls.Add(Me.LblDSC)
        Me.pnlDSCQ.Controls.Add(Me.TxtDSCQtyx)
        Me.pnlDSCQ.Controls.Add(Me.Label3)
        Me.pnlDSCQ.Controls.Add(Me.CboExec)
        Me.pnlDSCQ.Location = New System.Drawing.Point(30, 317)
        Me.pnlDSCQ.Name = "pnlDSCQ"
        Me.pnlDSCQ.Size = New System.Drawing.Size(348, 38)
        Me.pnlDSCQ.TabIndex = 292
        Me.pnlDSCQ.Visible = False
        'LblDSC
        Me.LblDSC.AutoSize = True
        Me.LblDSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDSC.Location = New System.Drawing.Point(212, 12)
        Me.LblDSC.Name = "LblDSC"
        Me.LblDSC.Size = New System.Drawing.Size(32, 15)
        Me.LblDSC.TabIndex = 290
        Me.LblDSC.Text = "DSC"
        'TxtDSCQtyx
        Me.TxtDSCQtyx.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDSCQtyx.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDSCQtyx.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDSCQtyx.AllowHelp = False
        Me.TxtDSCQtyx.AllowsNegative = False
        Me.TxtDSCQtyx.AllowsSpaces = True
        Me.TxtDSCQtyx.AllowType = False
        Me.TxtDSCQtyx.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDSCQtyx.CharCase = True
        Me.TxtDSCQtyx.conStr = Nothing
        Me.TxtDSCQtyx.DecimalsPlaces = CType(0, Short)
        Me.TxtDSCQtyx.EnableHelpButton = False
        Me.TxtDSCQtyx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDSCQtyx.ForeColor = System.Drawing.Color.Black
        Me.TxtDSCQtyx.HasParentCntrl = True
        Me.TxtDSCQtyx.HelpFieldName = ""
        Me.TxtDSCQtyx.HelpImage = Nothing
        Me.TxtDSCQtyx.HelpKeyField = ""
        Me.TxtDSCQtyx.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDSCQtyx.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDSCQtyx.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDSCQtyx.Location = New System.Drawing.Point(250, 9)
        Me.TxtDSCQtyx.MaxLength = 3
        Me.TxtDSCQtyx.MaxValue = 999999999999999.0R
        Me.TxtDSCQtyx.MinValue = 0R
        Me.TxtDSCQtyx.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtDSCQtyx.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text_Normal
        Me.TxtDSCQtyx.Name = "TxtDSCQtyx"
        Me.TxtDSCQtyx.OpenHelpUp = False
        Me.TxtDSCQtyx.PinCode = False
        Me.TxtDSCQtyx.Size = New System.Drawing.Size(30, 21)
        Me.TxtDSCQtyx.TabIndex = 7
        Me.TxtDSCQtyx.TableName = ""
        Me.TxtDSCQtyx.Text = "0"
        Me.TxtDSCQtyx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 288
        Me.Label3.Text = "Payment Via"
        'CboExec
        Me.CboExec.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CboExec.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboExec.BackColor = System.Drawing.Color.White
        Me.CboExec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboExec.FormattingEnabled = True
        Me.CboExec.Items.AddRange(New Object() {"Meera", "Nikhil", "Tarun", "Vinod", "Deepak", "Office", "Courier", "NEFT", "EBanking", "ATM"})
        Me.CboExec.Location = New System.Drawing.Point(103, 8)
        Me.CboExec.MaxLength = 50
        Me.CboExec.Name = "CboExec"
        Me.CboExec.Size = New System.Drawing.Size(89, 23)
        Me.CboExec.TabIndex = 6
        'BtnTDet
        Me.BtnTDet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnTDet.FlatAppearance.BorderSize = 2
        Me.BtnTDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnTDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTDet.ImageKey = "(none)"
        Me.BtnTDet.Location = New System.Drawing.Point(702, 196)
        Me.BtnTDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnTDet.Name = "BtnTDet"
        Me.BtnTDet.Size = New System.Drawing.Size(71, 58)
        Me.BtnTDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.BtnTDet.TabIndex = 15
        Me.BtnTDet.Text = "TDS Detail" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(if any)"
        Me.BtnTDet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnTDet.UseVisualStyleBackColor = False
        'pnlTaxType
        Me.pnlTaxType.BackColor = System.Drawing.Color.White
        Me.pnlTaxType.Controls.Add(Me.rdNoMark)
        Me.pnlTaxType.Controls.Add(Me.rdWithoutTax)
        Me.pnlTaxType.Controls.Add(Me.rdWithVAT)
        Me.pnlTaxType.Controls.Add(Me.rdWithTax)
        Me.pnlTaxType.Location = New System.Drawing.Point(373, 58)
        Me.pnlTaxType.Name = "pnlTaxType"
        Me.pnlTaxType.Size = New System.Drawing.Size(306, 49)
        Me.pnlTaxType.TabIndex = 283
        Me.pnlTaxType.Visible = False
        'rdNoMark
        Me.rdNoMark.BackColor = System.Drawing.Color.White
        Me.rdNoMark.Location = New System.Drawing.Point(154, 27)
        Me.rdNoMark.Name = "rdNoMark"
        Me.rdNoMark.Padding = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.rdNoMark.Size = New System.Drawing.Size(130, 18)
        Me.rdNoMark.TabIndex = 282
        Me.rdNoMark.Text = "Other"
        Me.rdNoMark.UseVisualStyleBackColor = False
        'rdWithoutTax
        Me.rdWithoutTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdWithoutTax.Location = New System.Drawing.Point(13, 5)
        Me.rdWithoutTax.Name = "rdWithoutTax"
        Me.rdWithoutTax.Padding = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.rdWithoutTax.Size = New System.Drawing.Size(130, 18)
        Me.rdWithoutTax.TabIndex = 281
        Me.rdWithoutTax.Text = "Tax Not Applicable"
        Me.rdWithoutTax.UseVisualStyleBackColor = False
        'rdWithVAT
        Me.rdWithVAT.BackColor = System.Drawing.Color.Cyan
        Me.rdWithVAT.Location = New System.Drawing.Point(154, 5)
        Me.rdWithVAT.Name = "rdWithVAT"
        Me.rdWithVAT.Padding = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.rdWithVAT.Size = New System.Drawing.Size(130, 18)
        Me.rdWithVAT.TabIndex = 280
        Me.rdWithVAT.Text = "With VAT Only"
        Me.rdWithVAT.UseVisualStyleBackColor = False
        'rdWithTax
        Me.rdWithTax.BackColor = System.Drawing.Color.Yellow
        Me.rdWithTax.Checked = True
        Me.rdWithTax.Location = New System.Drawing.Point(13, 27)
        Me.rdWithTax.Name = "rdWithTax"
        Me.rdWithTax.Padding = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.rdWithTax.Size = New System.Drawing.Size(130, 18)
        Me.rdWithTax.TabIndex = 279
        Me.rdWithTax.TabStop = True
        Me.rdWithTax.Text = "With Service Tax"
        Me.rdWithTax.UseVisualStyleBackColor = False
        'btnPayDetail
        Me.btnPayDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPayDetail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPayDetail.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPayDetail.FlatAppearance.BorderSize = 2
        Me.btnPayDetail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayDetail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPayDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPayDetail.ImageKey = "(none)"
        Me.btnPayDetail.Location = New System.Drawing.Point(702, 122)
        Me.btnPayDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPayDetail.Name = "btnPayDetail"
        Me.btnPayDetail.Size = New System.Drawing.Size(71, 58)
        Me.btnPayDetail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.btnPayDetail.TabIndex = 17
        Me.btnPayDetail.Text = "&F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Payment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.btnPayDetail.UseVisualStyleBackColor = False
        Me.btnPayDetail.Visible = False
        'TxtCash
        Me.TxtCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCash.AllowHelp = False
        Me.TxtCash.AllowsNegative = False
        Me.TxtCash.AllowsSpaces = True
        Me.TxtCash.AllowType = False
        Me.TxtCash.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtCash.BackColor = System.Drawing.Color.White
        Me.TxtCash.BlankRowAdd = False
        Me.TxtCash.CharCase = True
        Me.TxtCash.ChkAll = Nothing
        Me.TxtCash.conStr = Nothing
        Me.TxtCash.DbCondition = "TYPE=3"
        Me.TxtCash.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtCash.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
        Me.TxtCash.DbGridHeadText = New String() {"CASH A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.TxtCash.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCash.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtCash.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtCash.DbTableName = "BALANCE"
        Me.TxtCash.DecimalsPlaces = CType(0, Short)
        Me.TxtCash.EnableHelpButton = False
        Me.TxtCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCash.ForeColor = System.Drawing.Color.Black
        Me.TxtCash.GrdHlp = Nothing
        Me.TxtCash.GridAllowSorted = True
        Me.TxtCash.HasParentCntrl = True
        Me.TxtCash.HelpFieldName = ""
        Me.TxtCash.HelpImage = Nothing
        Me.TxtCash.HelpKeyField = ""
        Me.TxtCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCash.Location = New System.Drawing.Point(134, 15)
        Me.TxtCash.MaxValue = 999999999999999.0R
        Me.TxtCash.MinValue = 0R
        Me.TxtCash.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtCash.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text_Normal
        Me.TxtCash.Name = "TxtCash"
        Me.TxtCash.OpenHelpUp = False
        Me.TxtCash.PinCode = False
        Me.TxtCash.ReadOnly = True
        Me.TxtCash.Size = New System.Drawing.Size(545, 21)
        Me.TxtCash.TabIndex = 1
        Me.TxtCash.TableName = ""
        Me.TxtCash.TxtSearch = Nothing
        'Btnsave
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(702, 349)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(71, 58)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.Btnsave.TabIndex = 11
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        'LblBANK
        Me.LblBANK.AutoSize = True
        Me.LblBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBANK.Location = New System.Drawing.Point(38, 17)
        Me.LblBANK.Name = "LblBANK"
        Me.LblBANK.Size = New System.Drawing.Size(82, 15)
        Me.LblBANK.TabIndex = 0
        Me.LblBANK.Text = "Cash Side A/c"
        'BtnBack
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(752, 5)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(28, 29)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.User1
        Me.BtnBack.TabIndex = 12
        Me.BtnBack.Text = "X"
        Me.BtnBack.UseVisualStyleBackColor = False
        'DtDate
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
        Me.DtDate.Location = New System.Drawing.Point(134, 61)
        Me.DtDate.Mask = "00/00/0000"
        Me.DtDate.MaxDate = New Date(CType(0, Long))
        Me.DtDate.MinDate = New Date(CType(0, Long))
        Me.DtDate.Name = "DtDate"
        Me.DtDate.ShowCalButton = True
        Me.DtDate.Size = New System.Drawing.Size(65, 21)
        Me.DtDate.TabIndex = 2
        Me.DtDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDate.ToolTipText = "Invalid Date !!"
        Me.DtDate.ValidatingType = GetType(Date)
        'LblDATE
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(38, 64)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(33, 15)
        Me.LblDATE.TabIndex = 2
        Me.LblDATE.Text = "Date"
        'LblCHQNO
        Me.LblCHQNO.AutoSize = True
        Me.LblCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCHQNO.Location = New System.Drawing.Point(38, 92)
        Me.LblCHQNO.Name = "LblCHQNO"
        Me.LblCHQNO.Size = New System.Drawing.Size(62, 15)
        Me.LblCHQNO.TabIndex = 4
        Me.LblCHQNO.Text = "Voucher #"
        'TxtCHQNO
        Me.TxtCHQNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHQNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.AllowHelp = False
        Me.TxtCHQNO.AllowsNegative = False
        Me.TxtCHQNO.AllowsSpaces = True
        Me.TxtCHQNO.AllowType = False
        Me.TxtCHQNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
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
        Me.TxtCHQNO.Location = New System.Drawing.Point(134, 89)
        Me.TxtCHQNO.MaxValue = 999999999999999.0R
        Me.TxtCHQNO.MinValue = 0R
        Me.TxtCHQNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtCHQNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text_Normal
        Me.TxtCHQNO.Name = "TxtCHQNO"
        Me.TxtCHQNO.OpenHelpUp = False
        Me.TxtCHQNO.PinCode = False
        Me.TxtCHQNO.Size = New System.Drawing.Size(100, 21)
        Me.TxtCHQNO.TabIndex = 3
        Me.TxtCHQNO.TableName = ""
        'LblPARTY
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(38, 119)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(50, 15)
        Me.LblPARTY.TabIndex = 6
        Me.LblPARTY.Text = "Account"
        'LblAMOUNT
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(38, 147)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(49, 15)
        Me.LblAMOUNT.TabIndex = 8
        Me.LblAMOUNT.Text = "Amount"
        'TxtAMOUNT
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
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
        Me.TxtAMOUNT.Location = New System.Drawing.Point(134, 144)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text_Normal
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(113, 21)
        Me.TxtAMOUNT.TabIndex = 5
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LblREMARK
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(38, 172)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 30)
        Me.LblREMARK.TabIndex = 14
        Me.LblREMARK.Text = "Remark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+R)"
        'TxtREMARK
        Me.TxtREMARK.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.AllowHelp = False
        Me.TxtREMARK.AllowsNegative = False
        Me.TxtREMARK.AllowsSpaces = True
        Me.TxtREMARK.AllowType = False
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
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
        Me.TxtREMARK.Location = New System.Drawing.Point(134, 172)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0R
        Me.TxtREMARK.Multiline = True
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Textbox
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Text_Normal
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK.Size = New System.Drawing.Size(545, 66)
        Me.TxtREMARK.TabIndex = 7
        Me.TxtREMARK.TableName = ""
        Me.TxtREMARK.TabStop = False
        'PnlAddDet
        Me.PnlAddDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlAddDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAddDet.Controls.Add(Me.btnPartyAdrBack)
        Me.PnlAddDet.Controls.Add(Me.Label40)
        Me.PnlAddDet.Controls.Add(Me.BtnUpdtAdd)
        Me.PnlAddDet.Controls.Add(Me.txtxGSrNo)
        Me.PnlAddDet.Controls.Add(Me.txtxASrNo)
        Me.PnlAddDet.Controls.Add(Me.lblGST)
        Me.PnlAddDet.Controls.Add(Me.lblACC)
        Me.PnlAddDet.Controls.Add(Me.CboState)
        Me.PnlAddDet.Controls.Add(Me.Label71)
        Me.PnlAddDet.Controls.Add(Me.LblPHONE)
        Me.PnlAddDet.Controls.Add(Me.TxtPHONE)
        Me.PnlAddDet.Controls.Add(Me.txtESrNo)
        Me.PnlAddDet.Controls.Add(Me.Label43)
        Me.PnlAddDet.Controls.Add(Me.txtxVSrNo)
        Me.PnlAddDet.Controls.Add(Me.Label44)
        Me.PnlAddDet.Controls.Add(Me.Label41)
        Me.PnlAddDet.Controls.Add(Me.Label42)
        Me.PnlAddDet.Controls.Add(Me.TxtADD1)
        Me.PnlAddDet.Controls.Add(Me.TxtAREA)
        Me.PnlAddDet.Controls.Add(Me.cbocity)
        Me.PnlAddDet.Controls.Add(Me.LblPIN)
        Me.PnlAddDet.Controls.Add(Me.TxtPIN)
        Me.PnlAddDet.Controls.Add(Me.LblADD1)
        Me.PnlAddDet.Controls.Add(Me.txtbuildno)
        Me.PnlAddDet.Controls.Add(Me.TxtADD2)
        Me.PnlAddDet.Controls.Add(Me.LblAREA)
        Me.PnlAddDet.Controls.Add(Me.LblCITY)
        Me.PnlAddDet.Controls.Add(Me.LblTELEX)
        Me.PnlAddDet.Controls.Add(Me.TxtTELEX)
        Me.PnlAddDet.Controls.Add(Me.LblPAGER)
        Me.PnlAddDet.Controls.Add(Me.TxtPAGER)
        Me.PnlAddDet.Controls.Add(Me.LblEMAIL)
        Me.PnlAddDet.Controls.Add(Me.TxtEMAIL)
        Me.PnlAddDet.Location = New System.Drawing.Point(40, 154)
        Me.PnlAddDet.Name = "PnlAddDet"
        Me.PnlAddDet.Size = New System.Drawing.Size(740, 346)
        Me.PnlAddDet.TabIndex = 286
        Me.PnlAddDet.Visible = False
        'btnPartyAdrBack
        Me.btnPartyAdrBack.BackColor = System.Drawing.Color.White
        Me.btnPartyAdrBack.Location = New System.Drawing.Point(675, 13)
        Me.btnPartyAdrBack.Name = "btnPartyAdrBack"
        Me.btnPartyAdrBack.Size = New System.Drawing.Size(44, 23)
    End Sub

End Class
End Namespace
