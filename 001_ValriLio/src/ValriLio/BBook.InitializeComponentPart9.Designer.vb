Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.LblREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(43, 139)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 30)
        Me.LblREMARK.TabIndex = 14
        Me.LblREMARK.Text = "Remark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+R)"
        '
        'LblSLIPNO
        '
        Me.LblSLIPNO.AutoSize = True
        Me.LblSLIPNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSLIPNO.Location = New System.Drawing.Point(466, 195)
        Me.LblSLIPNO.Name = "LblSLIPNO"
        Me.LblSLIPNO.Size = New System.Drawing.Size(88, 15)
        Me.LblSLIPNO.TabIndex = 24
        Me.LblSLIPNO.Text = "Pay-in-Slip No."
        '
        'TxtSLIPNO
        '
        Me.TxtSLIPNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSLIPNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSLIPNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSLIPNO.AllowHelp = False
        Me.TxtSLIPNO.AllowsNegative = False
        Me.TxtSLIPNO.AllowsSpaces = True
        Me.TxtSLIPNO.AllowType = False
        Me.TxtSLIPNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtSLIPNO.CharCase = True
        Me.TxtSLIPNO.conStr = Nothing
        Me.TxtSLIPNO.DecimalsPlaces = CType(0, Short)
        Me.TxtSLIPNO.EnableHelpButton = False
        Me.TxtSLIPNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSLIPNO.ForeColor = System.Drawing.Color.Black
        Me.TxtSLIPNO.HasParentCntrl = True
        Me.TxtSLIPNO.HelpFieldName = ""
        Me.TxtSLIPNO.HelpImage = Nothing
        Me.TxtSLIPNO.HelpKeyField = ""
        Me.TxtSLIPNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSLIPNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSLIPNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSLIPNO.Location = New System.Drawing.Point(558, 193)
        Me.TxtSLIPNO.MaxValue = 999999999999999.0R
        Me.TxtSLIPNO.MinValue = 0.0R
        Me.TxtSLIPNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtSLIPNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtSLIPNO.Name = "TxtSLIPNO"
        Me.TxtSLIPNO.OpenHelpUp = False
        Me.TxtSLIPNO.PinCode = False
        Me.TxtSLIPNO.Size = New System.Drawing.Size(113, 21)
        Me.TxtSLIPNO.TabIndex = 7
        Me.TxtSLIPNO.TableName = ""
        '
        'LblOBANK
        '
        Me.LblOBANK.AutoSize = True
        Me.LblOBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBANK.Location = New System.Drawing.Point(43, 195)
        Me.LblOBANK.Name = "LblOBANK"
        Me.LblOBANK.Size = New System.Drawing.Size(35, 15)
        Me.LblOBANK.TabIndex = 26
        Me.LblOBANK.Text = "Bank"
        '
        'LblOCITY
        '
        Me.LblOCITY.AutoSize = True
        Me.LblOCITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOCITY.Location = New System.Drawing.Point(43, 223)
        Me.LblOCITY.Name = "LblOCITY"
        Me.LblOCITY.Size = New System.Drawing.Size(46, 15)
        Me.LblOCITY.TabIndex = 28
        Me.LblOCITY.Text = "Branch"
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
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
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
        Me.TxtREMARK.Location = New System.Drawing.Point(126, 135)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0.0R
        Me.TxtREMARK.Multiline = True
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK.Size = New System.Drawing.Size(545, 47)
        Me.TxtREMARK.TabIndex = 11
        Me.TxtREMARK.TableName = ""
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.Location = New System.Drawing.Point(702, 306)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(76, 58)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MultiLine
        Me.Btnsave.TabIndex = 14
        Me.Btnsave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Save"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'CboParty
        '
        Me.CboParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CboParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CboParty.ActiveForeColor = System.Drawing.Color.Black
        Me.CboParty.AllowHelp = False
        Me.CboParty.AllowsNegative = False
        Me.CboParty.AllowsSpaces = True
        Me.CboParty.AllowType = False
        Me.CboParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.CboParty.BackColor = System.Drawing.Color.White
        Me.CboParty.CharCase = True
        Me.CboParty.conStr = Nothing
        Me.CboParty.DecimalsPlaces = CType(0, Short)
        Me.CboParty.EnableHelpButton = False
        Me.CboParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboParty.ForeColor = System.Drawing.Color.Black
        Me.CboParty.HasParentCntrl = True
        Me.CboParty.HelpFieldName = ""
        Me.CboParty.HelpImage = Nothing
        Me.CboParty.HelpKeyField = ""
        Me.CboParty.InActiveBackColor = System.Drawing.Color.White
        Me.CboParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CboParty.InActiveForeColor = System.Drawing.Color.Black
        Me.CboParty.Location = New System.Drawing.Point(126, 70)
        Me.CboParty.MaxValue = 999999999999999.0R
        Me.CboParty.MinValue = 0.0R
        Me.CboParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.CboParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.CboParty.Name = "CboParty"
        Me.CboParty.OpenHelpUp = False
        Me.CboParty.PinCode = False
        Me.CboParty.ReadOnly = True
        Me.CboParty.Size = New System.Drawing.Size(505, 20)
        Me.CboParty.TabIndex = 5
        Me.CboParty.TableName = ""
        '
        'TxtBank1
        '
        Me.TxtBank1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBank1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBank1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBank1.AllowHelp = False
        Me.TxtBank1.AllowsNegative = False
        Me.TxtBank1.AllowsSpaces = True
        Me.TxtBank1.AllowType = False
        Me.TxtBank1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtBank1.BackColor = System.Drawing.Color.White
        Me.TxtBank1.BlankRowAdd = False
        Me.TxtBank1.CharCase = True
        Me.TxtBank1.ChkAll = Nothing
        Me.TxtBank1.conStr = Nothing
        Me.TxtBank1.DbCondition = "TYPE=2"
        Me.TxtBank1.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtBank1.DbFieldWidth = New Integer() {500, 150, 120, 0, 0}
        Me.TxtBank1.DbGridHeadText = New String() {"Bank A/c", "A/c TYPE", "Balance", "Type", "Srno"}
        Me.TxtBank1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtBank1.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtBank1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtBank1.DbTableName = "BALANCE"
        Me.TxtBank1.DecimalsPlaces = CType(0, Short)
        Me.TxtBank1.EnableHelpButton = False
        Me.TxtBank1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBank1.ForeColor = System.Drawing.Color.Black
        Me.TxtBank1.GrdHlp = Nothing
        Me.TxtBank1.GridAllowSorted = True
        Me.TxtBank1.HasParentCntrl = True
        Me.TxtBank1.HelpFieldName = ""
        Me.TxtBank1.HelpImage = Nothing
        Me.TxtBank1.HelpKeyField = ""
        Me.TxtBank1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBank1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBank1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBank1.Location = New System.Drawing.Point(126, 70)
        Me.TxtBank1.MaxValue = 999999999999999.0R
        Me.TxtBank1.MinValue = 0.0R
        Me.TxtBank1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtBank1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtBank1.Name = "TxtBank1"
        Me.TxtBank1.OpenHelpUp = False
        Me.TxtBank1.PinCode = False
        Me.TxtBank1.ReadOnly = True
        Me.TxtBank1.Size = New System.Drawing.Size(545, 21)
        Me.TxtBank1.TabIndex = 5
        Me.TxtBank1.TableName = ""
        Me.TxtBank1.TxtSearch = Nothing
        Me.TxtBank1.Visible = False
        '
        'PnlAddDet
        '
        Me.PnlAddDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlAddDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAddDet.Controls.Add(Me.Label86)
        Me.PnlAddDet.Controls.Add(Me.TxtGSTIN)
        Me.PnlAddDet.Controls.Add(Me.DtGST)
        Me.PnlAddDet.Controls.Add(Me.Label85)
        Me.PnlAddDet.Controls.Add(Me.btnPartyAdrBack)
        Me.PnlAddDet.Controls.Add(Me.txtxGSrNo)
        Me.PnlAddDet.Controls.Add(Me.txtxASrNo)
        Me.PnlAddDet.Controls.Add(Me.lblGST)
        Me.PnlAddDet.Controls.Add(Me.lblACC)
        Me.PnlAddDet.Controls.Add(Me.CboState)
        Me.PnlAddDet.Controls.Add(Me.Label71)
        Me.PnlAddDet.Controls.Add(Me.txtxVSrNo)
        Me.PnlAddDet.Controls.Add(Me.LblPHONE)
        Me.PnlAddDet.Controls.Add(Me.TxtPHONE)
        Me.PnlAddDet.Controls.Add(Me.txtESrNo)
        Me.PnlAddDet.Controls.Add(Me.Label43)
        Me.PnlAddDet.Controls.Add(Me.Label44)
        Me.PnlAddDet.Controls.Add(Me.Label40)
        Me.PnlAddDet.Controls.Add(Me.BtnUpdtAdd)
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
        Me.PnlAddDet.Location = New System.Drawing.Point(50, 194)
        Me.PnlAddDet.Name = "PnlAddDet"
        Me.PnlAddDet.Size = New System.Drawing.Size(646, 309)
        Me.PnlAddDet.TabIndex = 285
        Me.PnlAddDet.Visible = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(426, 186)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(30, 13)
        Me.Label86.TabIndex = 418
        Me.Label86.Text = "Date"
        '
        'TxtGSTIN
        '
        Me.TxtGSTIN.Location = New System.Drawing.Point(468, 154)
        Me.TxtGSTIN.Mask = "99>LLLLL9999>L>AAA"
        Me.TxtGSTIN.Name = "TxtGSTIN"
        Me.TxtGSTIN.Size = New System.Drawing.Size(153, 20)
        Me.TxtGSTIN.TabIndex = 16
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
        Me.DtGST.Location = New System.Drawing.Point(468, 182)
        Me.DtGST.Mask = "00/00/0000"
        Me.DtGST.MaxDate = New Date(CType(0, Long))
        Me.DtGST.MinDate = New Date(CType(0, Long))
        Me.DtGST.Name = "DtGST"
        Me.DtGST.ShowCalButton = True
        Me.DtGST.Size = New System.Drawing.Size(65, 20)
        Me.DtGST.TabIndex = 17
        Me.DtGST.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGST.ToolTipText = "Invalid Date !!"
        Me.DtGST.ValidatingType = GetType(Date)
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(425, 158)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 13)
        Me.Label85.TabIndex = 417
        Me.Label85.Text = "GSTIN"
        '
        'btnPartyAdrBack
        '
        Me.btnPartyAdrBack.BackColor = System.Drawing.Color.White
        Me.btnPartyAdrBack.Location = New System.Drawing.Point(583, 7)
        Me.btnPartyAdrBack.Name = "btnPartyAdrBack"
        Me.btnPartyAdrBack.Size = New System.Drawing.Size(44, 23)
        Me.btnPartyAdrBack.TabIndex = 20
        Me.btnPartyAdrBack.Text = "Back"
        Me.btnPartyAdrBack.UseVisualStyleBackColor = False
        '
        'txtxGSrNo
        '
        Me.txtxGSrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtxGSrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtxGSrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtxGSrNo.AllowHelp = False
        Me.txtxGSrNo.AllowsNegative = False
        Me.txtxGSrNo.AllowsSpaces = True
        Me.txtxGSrNo.AllowType = False
        Me.txtxGSrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtxGSrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtxGSrNo.CharCase = False
        Me.txtxGSrNo.conStr = Nothing
        Me.txtxGSrNo.DecimalsPlaces = CType(0, Short)
        Me.txtxGSrNo.EnableHelpButton = False
        Me.txtxGSrNo.ForeColor = System.Drawing.Color.Black
        Me.txtxGSrNo.HasParentCntrl = True
        Me.txtxGSrNo.HelpFieldName = ""
        Me.txtxGSrNo.HelpImage = Nothing
        Me.txtxGSrNo.HelpKeyField = ""
        Me.txtxGSrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtxGSrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtxGSrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtxGSrNo.Location = New System.Drawing.Point(468, 74)
        Me.txtxGSrNo.MaxLength = 15
        Me.txtxGSrNo.MaxValue = 999999999999999.0R
        Me.txtxGSrNo.MinValue = 0.0R
        Me.txtxGSrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtxGSrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtxGSrNo.Name = "txtxGSrNo"
        Me.txtxGSrNo.OpenHelpUp = False
        Me.txtxGSrNo.PinCode = False
        Me.txtxGSrNo.Size = New System.Drawing.Size(78, 20)
        Me.txtxGSrNo.TabIndex = 13
        Me.txtxGSrNo.TableName = ""
        Me.txtxGSrNo.Visible = False
        '
        'txtxASrNo
        '
        Me.txtxASrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtxASrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtxASrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtxASrNo.AllowHelp = False
        Me.txtxASrNo.AllowsNegative = False
        Me.txtxASrNo.AllowsSpaces = True
        Me.txtxASrNo.AllowType = False
        Me.txtxASrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtxASrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtxASrNo.CharCase = False
        Me.txtxASrNo.conStr = Nothing
        Me.txtxASrNo.DecimalsPlaces = CType(0, Short)
        Me.txtxASrNo.EnableHelpButton = False
        Me.txtxASrNo.ForeColor = System.Drawing.Color.Black
        Me.txtxASrNo.HasParentCntrl = True
        Me.txtxASrNo.HelpFieldName = ""
        Me.txtxASrNo.HelpImage = Nothing
        Me.txtxASrNo.HelpKeyField = ""
        Me.txtxASrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtxASrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtxASrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtxASrNo.Location = New System.Drawing.Point(468, 49)
        Me.txtxASrNo.MaxLength = 15
        Me.txtxASrNo.MaxValue = 999999999999999.0R
        Me.txtxASrNo.MinValue = 0.0R
        Me.txtxASrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtxASrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtxASrNo.Name = "txtxASrNo"
        Me.txtxASrNo.OpenHelpUp = False
        Me.txtxASrNo.PinCode = False
        Me.txtxASrNo.Size = New System.Drawing.Size(78, 20)
        Me.txtxASrNo.TabIndex = 12
        Me.txtxASrNo.TableName = ""
        Me.txtxASrNo.Visible = False
        '
        'lblGST
        '
        Me.lblGST.AutoSize = True
        Me.lblGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGST.Location = New System.Drawing.Point(425, 78)
        Me.lblGST.Name = "lblGST"
        Me.lblGST.Size = New System.Drawing.Size(29, 13)
        Me.lblGST.TabIndex = 306
        Me.lblGST.Text = "GST"
        Me.lblGST.Visible = False
        '
        'lblACC
        '
        Me.lblACC.AutoSize = True
        Me.lblACC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblACC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblACC.Location = New System.Drawing.Point(425, 53)
        Me.lblACC.Name = "lblACC"
        Me.lblACC.Size = New System.Drawing.Size(28, 13)
        Me.lblACC.TabIndex = 305
        Me.lblACC.Text = "ACC"
        Me.lblACC.Visible = False
        '
        'CboState
        '
        Me.CboState.BackColor = System.Drawing.Color.White
        Me.CboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboState.FormattingEnabled = True
        Me.CboState.Items.AddRange(New Object() {"Gujarat"})
        Me.CboState.Location = New System.Drawing.Point(120, 181)
        Me.CboState.Name = "CboState"
        Me.CboState.Size = New System.Drawing.Size(288, 23)
        Me.CboState.TabIndex = 7
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(40, 186)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(32, 13)
        Me.Label71.TabIndex = 302
        Me.Label71.Text = "State"
        '
        'txtxVSrNo
        '
        Me.txtxVSrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtxVSrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtxVSrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtxVSrNo.AllowHelp = False
        Me.txtxVSrNo.AllowsNegative = False
        Me.txtxVSrNo.AllowsSpaces = True
        Me.txtxVSrNo.AllowType = False
        Me.txtxVSrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtxVSrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtxVSrNo.CharCase = False
        Me.txtxVSrNo.conStr = Nothing
        Me.txtxVSrNo.DecimalsPlaces = CType(0, Short)
        Me.txtxVSrNo.EnableHelpButton = False
        Me.txtxVSrNo.ForeColor = System.Drawing.Color.Black
        Me.txtxVSrNo.HasParentCntrl = True
        Me.txtxVSrNo.HelpFieldName = ""
        Me.txtxVSrNo.HelpImage = Nothing
        Me.txtxVSrNo.HelpKeyField = ""
        Me.txtxVSrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtxVSrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtxVSrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtxVSrNo.Location = New System.Drawing.Point(468, 126)
        Me.txtxVSrNo.MaxLength = 5
        Me.txtxVSrNo.MaxValue = 999999999999999.0R
        Me.txtxVSrNo.MinValue = 0.0R
        Me.txtxVSrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtxVSrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtxVSrNo.Name = "txtxVSrNo"
        Me.txtxVSrNo.OpenHelpUp = False
        Me.txtxVSrNo.PinCode = False
        Me.txtxVSrNo.Size = New System.Drawing.Size(60, 20)
        Me.txtxVSrNo.TabIndex = 15
        Me.txtxVSrNo.TableName = ""
        '
        'LblPHONE
        '
        Me.LblPHONE.AutoSize = True
        Me.LblPHONE.Location = New System.Drawing.Point(40, 269)
        Me.LblPHONE.Name = "LblPHONE"
        Me.LblPHONE.Size = New System.Drawing.Size(58, 13)
        Me.LblPHONE.TabIndex = 301
        Me.LblPHONE.Text = "Phone No."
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
        Me.TxtPHONE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtPHONE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPHONE.CharCase = False
        Me.TxtPHONE.conStr = Nothing
        Me.TxtPHONE.DecimalsPlaces = CType(0, Short)
        Me.TxtPHONE.EnableHelpButton = False
        Me.TxtPHONE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPHONE.ForeColor = System.Drawing.Color.Black
        Me.TxtPHONE.HasParentCntrl = True
        Me.TxtPHONE.HelpFieldName = ""
        Me.TxtPHONE.HelpImage = Nothing
        Me.TxtPHONE.HelpKeyField = ""
        Me.TxtPHONE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPHONE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPHONE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPHONE.Location = New System.Drawing.Point(120, 265)
        Me.TxtPHONE.MaxLength = 30
        Me.TxtPHONE.MaxValue = 999999999999999.0R
        Me.TxtPHONE.MinValue = 0.0R
        Me.TxtPHONE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPHONE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPHONE.Name = "TxtPHONE"
        Me.TxtPHONE.OpenHelpUp = False
        Me.TxtPHONE.PinCode = False
        Me.TxtPHONE.Size = New System.Drawing.Size(110, 21)
        Me.TxtPHONE.TabIndex = 11
        Me.TxtPHONE.TableName = ""
        '
        'txtESrNo
        '
        Me.txtESrNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtESrNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtESrNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtESrNo.AllowHelp = False
        Me.txtESrNo.AllowsNegative = False
        Me.txtESrNo.AllowsSpaces = True
        Me.txtESrNo.AllowType = False
        Me.txtESrNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtESrNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtESrNo.CharCase = False
        Me.txtESrNo.conStr = Nothing
        Me.txtESrNo.DecimalsPlaces = CType(0, Short)
        Me.txtESrNo.EnableHelpButton = False
        Me.txtESrNo.ForeColor = System.Drawing.Color.Black
        Me.txtESrNo.HasParentCntrl = True
        Me.txtESrNo.HelpFieldName = ""
        Me.txtESrNo.HelpImage = Nothing
        Me.txtESrNo.HelpKeyField = ""
        Me.txtESrNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtESrNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtESrNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtESrNo.Location = New System.Drawing.Point(468, 99)
        Me.txtESrNo.MaxLength = 5
        Me.txtESrNo.MaxValue = 999999999999999.0R
        Me.txtESrNo.MinValue = 0.0R
        Me.txtESrNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtESrNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtESrNo.Name = "txtESrNo"
        Me.txtESrNo.OpenHelpUp = False
        Me.txtESrNo.PinCode = False
        Me.txtESrNo.Size = New System.Drawing.Size(60, 20)
        Me.txtESrNo.TabIndex = 14
        Me.txtESrNo.TableName = ""
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(425, 130)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(21, 13)
        Me.Label43.TabIndex = 299
        Me.Label43.Text = "EV"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(425, 103)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(22, 13)
        Me.Label44.TabIndex = 298
        Me.Label44.Text = "EO"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Gainsboro
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label40.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(644, 34)
        Me.Label40.TabIndex = 295
        Me.Label40.Text = "Customer Address"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnUpdtAdd
        '
        Me.BtnUpdtAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUpdtAdd.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUpdtAdd.FlatAppearance.BorderSize = 2
        Me.BtnUpdtAdd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdtAdd.ForeColor = System.Drawing.Color.Maroon
        Me.BtnUpdtAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUpdtAdd.ImageKey = "(none)"
        Me.BtnUpdtAdd.Location = New System.Drawing.Point(462, 219)
        Me.BtnUpdtAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUpdtAdd.Name = "BtnUpdtAdd"
        Me.BtnUpdtAdd.Size = New System.Drawing.Size(105, 67)
        Me.BtnUpdtAdd.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MultiLine
        Me.BtnUpdtAdd.TabIndex = 18
        Me.BtnUpdtAdd.Text = "UPDATE IN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PARTY MASTER"
        Me.BtnUpdtAdd.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(40, 103)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(33, 13)
        Me.Label41.TabIndex = 293
        Me.Label41.Text = "Road"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(40, 78)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 13)
        Me.Label42.TabIndex = 292
        Me.Label42.Text = "Building Name"
        '
        'TxtADD1
        '
        Me.TxtADD1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtADD1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtADD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtADD1.FormattingEnabled = True
        Me.TxtADD1.Location = New System.Drawing.Point(120, 73)
        Me.TxtADD1.MaxLength = 35
        Me.TxtADD1.Name = "TxtADD1"
        Me.TxtADD1.Size = New System.Drawing.Size(288, 23)
        Me.TxtADD1.TabIndex = 2
        '
        'TxtAREA
        '
        Me.TxtAREA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtAREA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtAREA.BackColor = System.Drawing.Color.White
        Me.TxtAREA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAREA.FormattingEnabled = True
        Me.TxtAREA.Location = New System.Drawing.Point(120, 125)
        Me.TxtAREA.MaxLength = 35
        Me.TxtAREA.Name = "TxtAREA"
        Me.TxtAREA.Size = New System.Drawing.Size(288, 23)
        Me.TxtAREA.TabIndex = 4
        '
        'cbocity
        '
        Me.cbocity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbocity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocity.BackColor = System.Drawing.Color.White
        Me.cbocity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocity.FormattingEnabled = True
        Me.cbocity.Location = New System.Drawing.Point(120, 153)
        Me.cbocity.MaxLength = 20
        Me.cbocity.Name = "cbocity"
        Me.cbocity.Size = New System.Drawing.Size(202, 23)
        Me.cbocity.TabIndex = 5
        '
        'LblPIN
        '
        Me.LblPIN.AutoSize = True
        Me.LblPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPIN.Location = New System.Drawing.Point(332, 157)
        Me.LblPIN.Name = "LblPIN"
        Me.LblPIN.Size = New System.Drawing.Size(25, 15)
        Me.LblPIN.TabIndex = 282
        Me.LblPIN.Text = "Pin"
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
        Me.TxtPIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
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
        Me.TxtPIN.Location = New System.Drawing.Point(361, 154)
        Me.TxtPIN.MaxLength = 6
        Me.TxtPIN.MaxValue = 999999999999999.0R
        Me.TxtPIN.MinValue = 0.0R
        Me.TxtPIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PINCODE
        Me.TxtPIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPIN.Name = "TxtPIN"
        Me.TxtPIN.OpenHelpUp = False
        Me.TxtPIN.PinCode = True
        Me.TxtPIN.Size = New System.Drawing.Size(48, 21)
        Me.TxtPIN.TabIndex = 6
        Me.TxtPIN.TableName = ""
        '
        'LblADD1
        '
        Me.LblADD1.AutoSize = True
        Me.LblADD1.Location = New System.Drawing.Point(40, 51)
        Me.LblADD1.Name = "LblADD1"
        Me.LblADD1.Size = New System.Drawing.Size(64, 13)
        Me.LblADD1.TabIndex = 271
        Me.LblADD1.Text = "Building No."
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
        Me.txtbuildno.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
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
        Me.txtbuildno.Location = New System.Drawing.Point(120, 49)
        Me.txtbuildno.MaxLength = 35
        Me.txtbuildno.MaxValue = 999999999999999.0R
        Me.txtbuildno.MinValue = 0.0R
        Me.txtbuildno.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtbuildno.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtbuildno.Name = "txtbuildno"
        Me.txtbuildno.OpenHelpUp = False
        Me.txtbuildno.PinCode = False
        Me.txtbuildno.Size = New System.Drawing.Size(288, 21)
        Me.txtbuildno.TabIndex = 1
        Me.txtbuildno.TableName = ""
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
        Me.TxtADD2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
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
        Me.TxtADD2.Location = New System.Drawing.Point(120, 99)
        Me.TxtADD2.MaxLength = 35
        Me.TxtADD2.MaxValue = 999999999999999.0R
        Me.TxtADD2.MinValue = 0.0R
        Me.TxtADD2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtADD2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtADD2.Name = "TxtADD2"
        Me.TxtADD2.OpenHelpUp = False
        Me.TxtADD2.PinCode = False
        Me.TxtADD2.Size = New System.Drawing.Size(288, 21)
        Me.TxtADD2.TabIndex = 3
        Me.TxtADD2.TableName = ""
        '
        'LblAREA
        '
        Me.LblAREA.AutoSize = True
        Me.LblAREA.Location = New System.Drawing.Point(40, 130)
        Me.LblAREA.Name = "LblAREA"
        Me.LblAREA.Size = New System.Drawing.Size(29, 13)
        Me.LblAREA.TabIndex = 276
        Me.LblAREA.Text = "Area"
        '
        'LblCITY
        '
        Me.LblCITY.AutoSize = True
        Me.LblCITY.Location = New System.Drawing.Point(40, 158)
        Me.LblCITY.Name = "LblCITY"
        Me.LblCITY.Size = New System.Drawing.Size(24, 13)
        Me.LblCITY.TabIndex = 278
        Me.LblCITY.Text = "City"
        '
        'LblTELEX
        '
        Me.LblTELEX.AutoSize = True
        Me.LblTELEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTELEX.Location = New System.Drawing.Point(238, 241)
        Me.LblTELEX.Name = "LblTELEX"
        Me.LblTELEX.Size = New System.Drawing.Size(52, 15)
        Me.LblTELEX.TabIndex = 289
        Me.LblTELEX.Text = "Mobile2"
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
        Me.TxtTELEX.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtTELEX.CharCase = True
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
        Me.TxtTELEX.Location = New System.Drawing.Point(296, 238)
        Me.TxtTELEX.MaxLength = 15
        Me.TxtTELEX.MaxValue = 999999999999999.0R
        Me.TxtTELEX.MinValue = 0.0R
        Me.TxtTELEX.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PINCODE
        Me.TxtTELEX.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PHONE
        Me.TxtTELEX.Name = "TxtTELEX"
        Me.TxtTELEX.OpenHelpUp = False
        Me.TxtTELEX.PinCode = False
        Me.TxtTELEX.Size = New System.Drawing.Size(112, 21)
        Me.TxtTELEX.TabIndex = 10
        Me.TxtTELEX.TableName = ""
        Me.TxtTELEX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPAGER
        '
        Me.LblPAGER.AutoSize = True
        Me.LblPAGER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPAGER.Location = New System.Drawing.Point(40, 241)
        Me.LblPAGER.Name = "LblPAGER"
        Me.LblPAGER.Size = New System.Drawing.Size(52, 15)
        Me.LblPAGER.TabIndex = 290
        Me.LblPAGER.Text = "Mobile1"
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
        Me.TxtPAGER.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.TxtPAGER.CharCase = True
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
        Me.TxtPAGER.Location = New System.Drawing.Point(120, 238)
        Me.TxtPAGER.MaxLength = 15
        Me.TxtPAGER.MaxValue = 999999999999999.0R
        Me.TxtPAGER.MinValue = 0.0R
        Me.TxtPAGER.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPAGER.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPAGER.Name = "TxtPAGER"
        Me.TxtPAGER.OpenHelpUp = False
        Me.TxtPAGER.PinCode = False
        Me.TxtPAGER.Size = New System.Drawing.Size(112, 21)
        Me.TxtPAGER.TabIndex = 9
        Me.TxtPAGER.TableName = ""
        '
        'LblEMAIL
        '
        Me.LblEMAIL.AutoSize = True
        Me.LblEMAIL.Location = New System.Drawing.Point(40, 214)
        Me.LblEMAIL.Name = "LblEMAIL"
        Me.LblEMAIL.Size = New System.Drawing.Size(36, 13)
        Me.LblEMAIL.TabIndex = 291
        Me.LblEMAIL.Text = "E-Mail"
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
        Me.TxtEMAIL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtEMAIL.Location = New System.Drawing.Point(120, 210)
        Me.TxtEMAIL.MaxLength = 75
        Me.TxtEMAIL.MaxValue = 999999999999999.0R
        Me.TxtEMAIL.MinValue = 0.0R
        Me.TxtEMAIL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EMAIL
        Me.TxtEMAIL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtEMAIL.Name = "TxtEMAIL"
        Me.TxtEMAIL.OpenHelpUp = False
        Me.TxtEMAIL.PinCode = False
        Me.TxtEMAIL.Size = New System.Drawing.Size(288, 21)
        Me.TxtEMAIL.TabIndex = 8
        Me.TxtEMAIL.TableName = ""
        '
        'PnlGrid
        '
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.CboBank)
        Me.PnlGrid.Controls.Add(Me.BtnProceed)
        Me.PnlGrid.Controls.Add(Me.LblBANK)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.PnlButtons)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlGrid.DbTableName = "BBook"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(3, 33)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(795, 480)
        Me.PnlGrid.TabIndex = 0
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Location = New System.Drawing.Point(695, 2)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BtnPrnt.Size = New System.Drawing.Size(45, 63)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Location = New System.Drawing.Point(648, 2)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BtnQry.Size = New System.Drawing.Size(45, 63)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'CboBank
        '
        Me.CboBank.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CboBank.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CboBank.ActiveForeColor = System.Drawing.Color.Black
        Me.CboBank.AllowHelp = False
        Me.CboBank.AllowsNegative = False
        Me.CboBank.AllowsSpaces = True
        Me.CboBank.AllowType = False
        Me.CboBank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.CboBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBank.Location = New System.Drawing.Point(75, 8)
        Me.CboBank.Name = "CboBank"
        Me.CboBank.Size = New System.Drawing.Size(350, 21)
        Me.CboBank.TabIndex = 1
        '
        'BtnProceed
        '
        Me.BtnProceed.Location = New System.Drawing.Point(470, 6)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 25)
        Me.BtnProceed.TabIndex = 2
        Me.BtnProceed.Text = "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = True
        '
        'LblBANK
        '
        Me.LblBANK.AutoSize = True
        Me.LblBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBANK.Location = New System.Drawing.Point(6, 10)
        Me.LblBANK.Name = "LblBANK"
        Me.LblBANK.Size = New System.Drawing.Size(54, 15)
        Me.LblBANK.TabIndex = 0
        Me.LblBANK.Text = "Bank A/c"
    End Sub

End Class
End Namespace
