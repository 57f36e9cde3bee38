Namespace ValriLio
Partial Class BBook
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()
		Me.DtChDate.ActiveBackColor = System.Drawing.Color.Yellow
		Me.DtChDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
		Me.DtChDate.ActiveForeColor = System.Drawing.Color.Red
		Me.DtChDate.AllowBlank = True
		Me.DtChDate.CalOnUp = False
		Me.DtChDate.calVisible = True
		Me.DtChDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DtChDate.ForeColor = System.Drawing.Color.Black
		Me.DtChDate.InActiveBackColor = System.Drawing.Color.White
		Me.DtChDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
		Me.DtChDate.InActiveForeColor = System.Drawing.Color.Black
		Me.DtChDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
		Me.DtChDate.Location = New System.Drawing.Point(383, 172)
		Me.DtChDate.Mask = "00/00/0000"
		Me.DtChDate.MaxDate = New Date(0L)
		Me.DtChDate.MinDate = New Date(0L)
		Me.DtChDate.Name = "DtChDate"
		Me.DtChDate.ShowCalButton = True
		Me.DtChDate.Size = New System.Drawing.Size(65, 21)
		Me.DtChDate.TabIndex = 3
		Me.DtChDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		Me.DtChDate.ToolTipText = "Invalid Date !!"
		Me.DtChDate.ValidatingType = GetType(Date)
		'
		'Label52
		'
		Me.Label52.AutoSize = True
		Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label52.Location = New System.Drawing.Point(274, 175)
		Me.Label52.Name = "Label52"
		Me.Label52.Size = New System.Drawing.Size(78, 15)
		Me.Label52.TabIndex = 206
		Me.Label52.Text = "Challan Date"
		'
		'BtnChlBack
		'
		Me.BtnChlBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.BtnChlBack.Location = New System.Drawing.Point(721, 23)
		Me.BtnChlBack.Name = "BtnChlBack"
		Me.BtnChlBack.Size = New System.Drawing.Size(42, 23)
		Me.BtnChlBack.TabIndex = 10
		Me.BtnChlBack.Text = "Back"
		Me.BtnChlBack.UseVisualStyleBackColor = False
		'
		'Label53
		'
		Me.Label53.AutoSize = True
		Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label53.Location = New System.Drawing.Point(274, 203)
		Me.Label53.Name = "Label53"
		Me.Label53.Size = New System.Drawing.Size(95, 15)
		Me.Label53.TabIndex = 203
		Me.Label53.Text = "Bank BSR Code"
		'
		'ChkChlEnt
		'
		Me.ChkChlEnt.BackColor = System.Drawing.Color.White
		Me.ChkChlEnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkChlEnt.Location = New System.Drawing.Point(274, 108)
		Me.ChkChlEnt.Name = "ChkChlEnt"
		Me.ChkChlEnt.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
		Me.ChkChlEnt.Size = New System.Drawing.Size(209, 27)
		Me.ChkChlEnt.TabIndex = 1
		Me.ChkChlEnt.Text = "Is this TDS challan entry ?"
		Me.ChkChlEnt.UseVisualStyleBackColor = False
		'
		'Label54
		'
		Me.Label54.AutoSize = True
		Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label54.Location = New System.Drawing.Point(274, 149)
		Me.Label54.Name = "Label54"
		Me.Label54.Size = New System.Drawing.Size(89, 15)
		Me.Label54.TabIndex = 102
		Me.Label54.Text = "Challan Sr. No."
		'
		'TxtBsrCd
		'
		Me.TxtBsrCd.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtBsrCd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtBsrCd.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtBsrCd.AllowHelp = False
		Me.TxtBsrCd.AllowsNegative = False
		Me.TxtBsrCd.AllowsSpaces = True
		Me.TxtBsrCd.AllowType = False
		Me.TxtBsrCd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtBsrCd.CharCase = True
		Me.TxtBsrCd.conStr = Nothing
		Me.TxtBsrCd.DecimalsPlaces = CType(0, Short)
		Me.TxtBsrCd.EnableHelpButton = False
		Me.TxtBsrCd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtBsrCd.ForeColor = System.Drawing.Color.Black
		Me.TxtBsrCd.HasParentCntrl = True
		Me.TxtBsrCd.HelpFieldName = ""
		Me.TxtBsrCd.HelpImage = Nothing
		Me.TxtBsrCd.HelpKeyField = ""
		Me.TxtBsrCd.InActiveBackColor = System.Drawing.Color.White
		Me.TxtBsrCd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtBsrCd.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtBsrCd.Location = New System.Drawing.Point(383, 200)
		Me.TxtBsrCd.MaxLength = 7
		Me.TxtBsrCd.MaxValue = 999999999999999.0R
		Me.TxtBsrCd.MinValue = 0R
		Me.TxtBsrCd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Other
		Me.TxtBsrCd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtBsrCd.Name = "TxtBsrCd"
		Me.TxtBsrCd.OpenHelpUp = False
		Me.TxtBsrCd.PinCode = False
		Me.TxtBsrCd.Size = New System.Drawing.Size(100, 21)
		Me.TxtBsrCd.TabIndex = 4
		Me.TxtBsrCd.TableName = ""
		'
		'TxtChNo
		'
		Me.TxtChNo.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtChNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtChNo.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtChNo.AllowHelp = False
		Me.TxtChNo.AllowsNegative = False
		Me.TxtChNo.AllowsSpaces = True
		Me.TxtChNo.AllowType = False
		Me.TxtChNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtChNo.CharCase = True
		Me.TxtChNo.conStr = Nothing
		Me.TxtChNo.DecimalsPlaces = CType(0, Short)
		Me.TxtChNo.EnableHelpButton = False
		Me.TxtChNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtChNo.ForeColor = System.Drawing.Color.Black
		Me.TxtChNo.HasParentCntrl = True
		Me.TxtChNo.HelpFieldName = ""
		Me.TxtChNo.HelpImage = Nothing
		Me.TxtChNo.HelpKeyField = ""
		Me.TxtChNo.InActiveBackColor = System.Drawing.Color.White
		Me.TxtChNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtChNo.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtChNo.Location = New System.Drawing.Point(383, 146)
		Me.TxtChNo.MaxLength = 5
		Me.TxtChNo.MaxValue = 999999999999999.0R
		Me.TxtChNo.MinValue = 0R
		Me.TxtChNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Other
		Me.TxtChNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtChNo.Name = "TxtChNo"
		Me.TxtChNo.OpenHelpUp = False
		Me.TxtChNo.PinCode = False
		Me.TxtChNo.Size = New System.Drawing.Size(100, 21)
		Me.TxtChNo.TabIndex = 2
		Me.TxtChNo.TableName = ""
		'
		'PnlTDet
		'
		Me.PnlTDet.BackColor = System.Drawing.Color.White
		Me.PnlTDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PnlTDet.Controls.Add(Me.Label55)
		Me.PnlTDet.Controls.Add(Me.BtnTBack)
		Me.PnlTDet.Controls.Add(Me.PnlSType)
		Me.PnlTDet.Controls.Add(Me.btnULedger)
		Me.PnlTDet.Controls.Add(Me.btnULoad)
		Me.PnlTDet.Controls.Add(Me.PnlODet)
		Me.PnlTDet.Controls.Add(Me.PnlSDet)
		Me.PnlTDet.Location = New System.Drawing.Point(5, 32)
		Me.PnlTDet.Name = "PnlTDet"
		Me.PnlTDet.Size = New System.Drawing.Size(791, 478)
		Me.PnlTDet.TabIndex = 392
		Me.PnlTDet.Visible = False
		'
		'Label55
		'
		Me.Label55.BackColor = System.Drawing.Color.Gainsboro
		Me.Label55.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label55.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Label55.Location = New System.Drawing.Point(0, 0)
		Me.Label55.Name = "Label55"
		Me.Label55.Size = New System.Drawing.Size(789, 30)
		Me.Label55.TabIndex = 118
		Me.Label55.Text = "AMOUNT DETAIL"
		Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'BtnTBack
		'
		Me.BtnTBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.BtnTBack.Location = New System.Drawing.Point(743, 2)
		Me.BtnTBack.Name = "BtnTBack"
		Me.BtnTBack.Size = New System.Drawing.Size(44, 23)
		Me.BtnTBack.TabIndex = 114
		Me.BtnTBack.Text = "Back"
		Me.BtnTBack.UseVisualStyleBackColor = False
		'
		'PnlSType
		'
		Me.PnlSType.BackColor = System.Drawing.Color.WhiteSmoke
		Me.PnlSType.Controls.Add(Me.RdNo)
		Me.PnlSType.Controls.Add(Me.RdSal)
		Me.PnlSType.Controls.Add(Me.RdOth)
		Me.PnlSType.Location = New System.Drawing.Point(21, 38)
		Me.PnlSType.Name = "PnlSType"
		Me.PnlSType.Size = New System.Drawing.Size(521, 36)
		Me.PnlSType.TabIndex = 1
		'
		'RdNo
		'
		Me.RdNo.AutoSize = True
		Me.RdNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RdNo.Location = New System.Drawing.Point(311, 8)
		Me.RdNo.Name = "RdNo"
		Me.RdNo.Size = New System.Drawing.Size(115, 20)
		Me.RdNo.TabIndex = 3
		Me.RdNo.Text = "No bifurcation"
		Me.RdNo.UseVisualStyleBackColor = True
		'
		'RdSal
		'
		Me.RdSal.AutoSize = True
		Me.RdSal.Checked = True
		Me.RdSal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RdSal.Location = New System.Drawing.Point(14, 8)
		Me.RdSal.Name = "RdSal"
		Me.RdSal.Size = New System.Drawing.Size(67, 20)
		Me.RdSal.TabIndex = 1
		Me.RdSal.TabStop = True
		Me.RdSal.Text = "Salary"
		Me.RdSal.UseVisualStyleBackColor = True
		'
		'RdOth
		'
		Me.RdOth.AutoSize = True
		Me.RdOth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RdOth.Location = New System.Drawing.Point(105, 8)
		Me.RdOth.Name = "RdOth"
		Me.RdOth.Size = New System.Drawing.Size(182, 20)
		Me.RdOth.TabIndex = 2
		Me.RdOth.Text = "Other (if TDS applicable)"
		Me.RdOth.UseVisualStyleBackColor = True
		'
		'btnULedger
		'
		Me.btnULedger.BackColor = System.Drawing.Color.White
		Me.btnULedger.Location = New System.Drawing.Point(633, 2)
		Me.btnULedger.Name = "btnULedger"
		Me.btnULedger.Size = New System.Drawing.Size(47, 22)
		Me.btnULedger.TabIndex = 585
		Me.btnULedger.Text = "ULed"
		Me.btnULedger.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.btnULedger.UseVisualStyleBackColor = False
		Me.btnULedger.Visible = False
		'
		'btnULoad
		'
		Me.btnULoad.BackColor = System.Drawing.Color.White
		Me.btnULoad.Location = New System.Drawing.Point(596, 2)
		Me.btnULoad.Name = "btnULoad"
		Me.btnULoad.Size = New System.Drawing.Size(34, 22)
		Me.btnULoad.TabIndex = 584
		Me.btnULoad.Text = "UL"
		Me.btnULoad.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.btnULoad.UseVisualStyleBackColor = False
		Me.btnULoad.Visible = False
		'
		'PnlODet
		'
		Me.PnlODet.BackColor = System.Drawing.Color.WhiteSmoke
		Me.PnlODet.Controls.Add(Me.LblTDSChalMsg)
		Me.PnlODet.Controls.Add(Me.Label72)
		Me.PnlODet.Controls.Add(Me.TxtOAddVal)
		Me.PnlODet.Controls.Add(Me.Label70)
		Me.PnlODet.Controls.Add(Me.TxtTdsRate)
		Me.PnlODet.Controls.Add(Me.Label66)
		Me.PnlODet.Controls.Add(Me.CboSect)
		Me.PnlODet.Controls.Add(Me.Label67)
		Me.PnlODet.Controls.Add(Me.TxtOTdsA)
		Me.PnlODet.Controls.Add(Me.Label68)
		Me.PnlODet.Controls.Add(Me.Label69)
		Me.PnlODet.Controls.Add(Me.TxtOTAmt)
		Me.PnlODet.Controls.Add(Me.TxtOTds)
		Me.PnlODet.Controls.Add(Me.TxtONet)
		Me.PnlODet.Location = New System.Drawing.Point(21, 84)
		Me.PnlODet.Name = "PnlODet"
		Me.PnlODet.Size = New System.Drawing.Size(747, 339)
		Me.PnlODet.TabIndex = 3
		Me.PnlODet.Visible = False
		'
		'LblTDSChalMsg
		'
		Me.LblTDSChalMsg.BackColor = System.Drawing.Color.White
		Me.LblTDSChalMsg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblTDSChalMsg.Location = New System.Drawing.Point(20, 185)
		Me.LblTDSChalMsg.Name = "LblTDSChalMsg"
		Me.LblTDSChalMsg.Size = New System.Drawing.Size(687, 48)
		Me.LblTDSChalMsg.TabIndex = 539
		Me.LblTDSChalMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label72
		'
		Me.Label72.AutoSize = True
		Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Label72.Location = New System.Drawing.Point(17, 109)
		Me.Label72.Name = "Label72"
		Me.Label72.Size = New System.Drawing.Size(65, 15)
		Me.Label72.TabIndex = 538
		Me.Label72.Text = "Add / Less"
		'
		'TxtOAddVal
		'
		Me.TxtOAddVal.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtOAddVal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtOAddVal.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtOAddVal.AllowHelp = False
		Me.TxtOAddVal.AllowsNegative = True
		Me.TxtOAddVal.AllowsSpaces = True
		Me.TxtOAddVal.AllowType = False
		Me.TxtOAddVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtOAddVal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtOAddVal.CharCase = False
		Me.TxtOAddVal.conStr = Nothing
		Me.TxtOAddVal.DecimalsPlaces = CType(2, Short)
		Me.TxtOAddVal.EnableHelpButton = False
		Me.TxtOAddVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtOAddVal.ForeColor = System.Drawing.Color.Black
		Me.TxtOAddVal.HasParentCntrl = True
		Me.TxtOAddVal.HelpFieldName = ""
		Me.TxtOAddVal.HelpImage = Nothing
		Me.TxtOAddVal.HelpKeyField = ""
		Me.TxtOAddVal.InActiveBackColor = System.Drawing.Color.White
		Me.TxtOAddVal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtOAddVal.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtOAddVal.Location = New System.Drawing.Point(111, 106)
		Me.TxtOAddVal.MaxValue = 999999999999999.0R
		Me.TxtOAddVal.MinValue = 0R
		Me.TxtOAddVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
		Me.TxtOAddVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtOAddVal.Name = "TxtOAddVal"
		Me.TxtOAddVal.OpenHelpUp = False
		Me.TxtOAddVal.PinCode = False
		Me.TxtOAddVal.Size = New System.Drawing.Size(116, 21)
		Me.TxtOAddVal.TabIndex = 6
		Me.TxtOAddVal.TableName = ""
		Me.TxtOAddVal.Text = "0"
		Me.TxtOAddVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label70
		'
		Me.Label70.AutoSize = True
		Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label70.Location = New System.Drawing.Point(237, 27)
		Me.Label70.Name = "Label70"
		Me.Label70.Size = New System.Drawing.Size(47, 15)
		Me.Label70.TabIndex = 114
		Me.Label70.Text = "Rate %"
		'
		'TxtTdsRate
		'
		Me.TxtTdsRate.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtTdsRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtTdsRate.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtTdsRate.AllowHelp = False
		Me.TxtTdsRate.AllowsNegative = False
		Me.TxtTdsRate.AllowsSpaces = True
		Me.TxtTdsRate.AllowType = False
		Me.TxtTdsRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtTdsRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtTdsRate.CharCase = False
		Me.TxtTdsRate.conStr = Nothing
		Me.TxtTdsRate.DecimalsPlaces = CType(2, Short)
		Me.TxtTdsRate.EnableHelpButton = False
		Me.TxtTdsRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtTdsRate.ForeColor = System.Drawing.Color.Black
		Me.TxtTdsRate.HasParentCntrl = True
		Me.TxtTdsRate.HelpFieldName = ""
		Me.TxtTdsRate.HelpImage = Nothing
		Me.TxtTdsRate.HelpKeyField = ""
		Me.TxtTdsRate.InActiveBackColor = System.Drawing.Color.White
		Me.TxtTdsRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtTdsRate.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtTdsRate.Location = New System.Drawing.Point(292, 24)
		Me.TxtTdsRate.MaxValue = 999999999999999.0R
		Me.TxtTdsRate.MinValue = 0R
		Me.TxtTdsRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
		Me.TxtTdsRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtTdsRate.Name = "TxtTdsRate"
		Me.TxtTdsRate.OpenHelpUp = False
		Me.TxtTdsRate.PinCode = False
		Me.TxtTdsRate.Size = New System.Drawing.Size(68, 21)
		Me.TxtTdsRate.TabIndex = 2
		Me.TxtTdsRate.TableName = ""
		Me.TxtTdsRate.Text = "0"
		Me.TxtTdsRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label66
		'
		Me.Label66.AutoSize = True
		Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label66.Location = New System.Drawing.Point(17, 27)
		Me.Label66.Name = "Label66"
		Me.Label66.Size = New System.Drawing.Size(75, 15)
		Me.Label66.TabIndex = 112
		Me.Label66.Text = "TDS Section"
		'
		'CboSect
		'
		Me.CboSect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboSect.FormattingEnabled = True
		Me.CboSect.Items.AddRange(New Object() {"", "193", "194", "194A", "194B", "194BB", "194C", "194D", "194DA", "194E", "194EE", "194F", "194G", "194H", "194IA", "194IB", "194J", "194LA", "194LB", "194LBA", "195", "196B", "196C", "196D", "194K", "206CA", "206CB", "206CC", "206CD", "206CE", "206CF", "206CG", "206CH", "206CI", "206CJ", "206CK"})
		Me.CboSect.Location = New System.Drawing.Point(111, 24)
		Me.CboSect.Name = "CboSect"
		Me.CboSect.Size = New System.Drawing.Size(116, 21)
		Me.CboSect.TabIndex = 1
		'
		'Label67
		'
		Me.Label67.AutoSize = True
		Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label67.Location = New System.Drawing.Point(17, 138)
		Me.Label67.Name = "Label67"
		Me.Label67.Size = New System.Drawing.Size(70, 15)
		Me.Label67.TabIndex = 108
		Me.Label67.Text = "Net Amount"
		'
		'TxtOTdsA
		'
		Me.TxtOTdsA.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtOTdsA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtOTdsA.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtOTdsA.AllowHelp = False
		Me.TxtOTdsA.AllowsNegative = False
		Me.TxtOTdsA.AllowsSpaces = True
		Me.TxtOTdsA.AllowType = False
		Me.TxtOTdsA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtOTdsA.BackColor = System.Drawing.Color.White
		Me.TxtOTdsA.BlankRowAdd = True
		Me.TxtOTdsA.CharCase = True
		Me.TxtOTdsA.ChkAll = Nothing
		Me.TxtOTdsA.conStr = Nothing
		Me.TxtOTdsA.DbCondition = ""
		Me.TxtOTdsA.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
		Me.TxtOTdsA.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
		Me.TxtOTdsA.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
		Me.TxtOTdsA.DbHelpSize = New System.Drawing.Size(0, 0)
		Me.TxtOTdsA.DbSourceFile = "ACCYEAR.mdb"
		Me.TxtOTdsA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
		Me.TxtOTdsA.DbTableName = "BALANCE"
		Me.TxtOTdsA.DecimalsPlaces = CType(0, Short)
		Me.TxtOTdsA.EnableHelpButton = False
		Me.TxtOTdsA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtOTdsA.ForeColor = System.Drawing.Color.Black
		Me.TxtOTdsA.GrdHlp = Nothing
		Me.TxtOTdsA.GridAllowSorted = True
		Me.TxtOTdsA.HasParentCntrl = True
		Me.TxtOTdsA.HelpFieldName = ""
		Me.TxtOTdsA.HelpImage = Nothing
		Me.TxtOTdsA.HelpKeyField = ""
		Me.TxtOTdsA.InActiveBackColor = System.Drawing.Color.White
		Me.TxtOTdsA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtOTdsA.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtOTdsA.Location = New System.Drawing.Point(238, 79)
		Me.TxtOTdsA.MaxValue = 999999999999999.0R
		Me.TxtOTdsA.MinValue = 0R
		Me.TxtOTdsA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Other
		Me.TxtOTdsA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtOTdsA.Name = "TxtOTdsA"
		Me.TxtOTdsA.OpenHelpUp = False
		Me.TxtOTdsA.PinCode = False
		Me.TxtOTdsA.ReadOnly = True
		Me.TxtOTdsA.Size = New System.Drawing.Size(469, 21)
		Me.TxtOTdsA.TabIndex = 5
		Me.TxtOTdsA.TableName = ""
		Me.TxtOTdsA.TxtSearch = Nothing
		'
		'Label68
		'
		Me.Label68.AutoSize = True
		Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label68.Location = New System.Drawing.Point(17, 82)
		Me.Label68.Name = "Label68"
		Me.Label68.Size = New System.Drawing.Size(75, 15)
		Me.Label68.TabIndex = 106
		Me.Label68.Text = "TDS Amount"
		'
		'Label69
		'
		Me.Label69.AutoSize = True
		Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label69.Location = New System.Drawing.Point(17, 55)
		Me.Label69.Name = "Label69"
		Me.Label69.Size = New System.Drawing.Size(49, 15)
		Me.Label69.TabIndex = 104
		Me.Label69.Text = "Amount"
		'
		'TxtOTAmt
		'
		Me.TxtOTAmt.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtOTAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtOTAmt.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtOTAmt.AllowHelp = False
		Me.TxtOTAmt.AllowsNegative = False
		Me.TxtOTAmt.AllowsSpaces = True
		Me.TxtOTAmt.AllowType = False
		Me.TxtOTAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtOTAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtOTAmt.CharCase = False
		Me.TxtOTAmt.conStr = Nothing
		Me.TxtOTAmt.DecimalsPlaces = CType(2, Short)
		Me.TxtOTAmt.EnableHelpButton = False
		Me.TxtOTAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtOTAmt.ForeColor = System.Drawing.Color.Black
		Me.TxtOTAmt.HasParentCntrl = True
		Me.TxtOTAmt.HelpFieldName = ""
		Me.TxtOTAmt.HelpImage = Nothing
		Me.TxtOTAmt.HelpKeyField = ""
		Me.TxtOTAmt.InActiveBackColor = System.Drawing.Color.White
		Me.TxtOTAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtOTAmt.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtOTAmt.Location = New System.Drawing.Point(111, 52)
		Me.TxtOTAmt.MaxValue = 999999999999999.0R
		Me.TxtOTAmt.MinValue = 0R
		Me.TxtOTAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
		Me.TxtOTAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtOTAmt.Name = "TxtOTAmt"
		Me.TxtOTAmt.OpenHelpUp = False
		Me.TxtOTAmt.PinCode = False
		Me.TxtOTAmt.Size = New System.Drawing.Size(116, 21)
		Me.TxtOTAmt.TabIndex = 3
		Me.TxtOTAmt.TableName = ""
		Me.TxtOTAmt.Text = "0"
		Me.TxtOTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtOTds
		'
		Me.TxtOTds.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtOTds.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtOTds.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtOTds.AllowHelp = False
		Me.TxtOTds.AllowsNegative = False
		Me.TxtOTds.AllowsSpaces = True
		Me.TxtOTds.AllowType = False
		Me.TxtOTds.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtOTds.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtOTds.CharCase = False
		Me.TxtOTds.conStr = Nothing
		Me.TxtOTds.DecimalsPlaces = CType(2, Short)
		Me.TxtOTds.EnableHelpButton = False
		Me.TxtOTds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtOTds.ForeColor = System.Drawing.Color.Black
		Me.TxtOTds.HasParentCntrl = True
		Me.TxtOTds.HelpFieldName = ""
		Me.TxtOTds.HelpImage = Nothing
		Me.TxtOTds.HelpKeyField = ""
		Me.TxtOTds.InActiveBackColor = System.Drawing.Color.White
		Me.TxtOTds.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtOTds.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtOTds.Location = New System.Drawing.Point(111, 79)
		Me.TxtOTds.MaxValue = 999999999999999.0R
		Me.TxtOTds.MinValue = 0R
		Me.TxtOTds.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
		Me.TxtOTds.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtOTds.Name = "TxtOTds"
		Me.TxtOTds.OpenHelpUp = False
		Me.TxtOTds.PinCode = False
		Me.TxtOTds.Size = New System.Drawing.Size(116, 21)
		Me.TxtOTds.TabIndex = 4
		Me.TxtOTds.TableName = ""
		Me.TxtOTds.Text = "0"
		Me.TxtOTds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtONet
		'
		Me.TxtONet.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtONet.ActiveFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtONet.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtONet.AllowHelp = False
		Me.TxtONet.AllowsNegative = False
		Me.TxtONet.AllowsSpaces = True
		Me.TxtONet.AllowType = False
		Me.TxtONet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtONet.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.TxtONet.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtONet.CharCase = False
		Me.TxtONet.conStr = Nothing
		Me.TxtONet.DecimalsPlaces = CType(0, Short)
		Me.TxtONet.Enabled = False
		Me.TxtONet.EnableHelpButton = False
		Me.TxtONet.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtONet.ForeColor = System.Drawing.Color.Black
		Me.TxtONet.HasParentCntrl = True
		Me.TxtONet.HelpFieldName = ""
		Me.TxtONet.HelpImage = Nothing
		Me.TxtONet.HelpKeyField = ""
		Me.TxtONet.InActiveBackColor = System.Drawing.Color.White
		Me.TxtONet.InActiveFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtONet.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtONet.Location = New System.Drawing.Point(111, 135)
		Me.TxtONet.MaxValue = 999999999999999.0R
		Me.TxtONet.MinValue = 0R
		Me.TxtONet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
		Me.TxtONet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtONet.Name = "TxtONet"
		Me.TxtONet.OpenHelpUp = False
		Me.TxtONet.PinCode = False
		Me.TxtONet.Size = New System.Drawing.Size(116, 26)
		Me.TxtONet.TabIndex = 10
		Me.TxtONet.TableName = ""
		Me.TxtONet.Text = "0"
		Me.TxtONet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'PnlSDet
		'
		Me.PnlSDet.BackColor = System.Drawing.Color.WhiteSmoke
		Me.PnlSDet.Controls.Add(Me.chkIsTDS)
		Me.PnlSDet.Controls.Add(Me.CboSSect)
		Me.PnlSDet.Controls.Add(Me.Label56)
		Me.PnlSDet.Controls.Add(Me.TxtSAdd1A)
		Me.PnlSDet.Controls.Add(Me.TxtSAdd2A)
		Me.PnlSDet.Controls.Add(Me.TxtSAdd1)
		Me.PnlSDet.Controls.Add(Me.Label57)
		Me.PnlSDet.Controls.Add(Me.TxtSAdd2)
		Me.PnlSDet.Controls.Add(Me.Label58)
		Me.PnlSDet.Controls.Add(Me.Label59)
		Me.PnlSDet.Controls.Add(Me.TxtSTDSA)
		Me.PnlSDet.Controls.Add(Me.TxtSOthA)
		Me.PnlSDet.Controls.Add(Me.TxtSNet)
		Me.PnlSDet.Controls.Add(Me.TxtSPTA)
		Me.PnlSDet.Controls.Add(Me.TxtSPFA)
		Me.PnlSDet.Controls.Add(Me.Label60)
		Me.PnlSDet.Controls.Add(Me.TxtSTds)
		Me.PnlSDet.Controls.Add(Me.TxtSTAmt)
		Me.PnlSDet.Controls.Add(Me.Label61)
		Me.PnlSDet.Controls.Add(Me.Label62)
		Me.PnlSDet.Controls.Add(Me.TxtSOth)
		Me.PnlSDet.Controls.Add(Me.Label63)
		Me.PnlSDet.Controls.Add(Me.Label64)
		Me.PnlSDet.Controls.Add(Me.TxtSpf)
		Me.PnlSDet.Controls.Add(Me.TxtSpt)
		Me.PnlSDet.Controls.Add(Me.Label65)
		Me.PnlSDet.Location = New System.Drawing.Point(21, 84)
		Me.PnlSDet.Name = "PnlSDet"
		Me.PnlSDet.Size = New System.Drawing.Size(747, 339)
		Me.PnlSDet.TabIndex = 2
		'
		'chkIsTDS
		'
		Me.chkIsTDS.AutoSize = True
		Me.chkIsTDS.Location = New System.Drawing.Point(55, 42)
		Me.chkIsTDS.Name = "chkIsTDS"
		Me.chkIsTDS.Size = New System.Drawing.Size(87, 17)
		Me.chkIsTDS.TabIndex = 2
		Me.chkIsTDS.Text = "TDS Section"
		Me.chkIsTDS.UseVisualStyleBackColor = True
		'
		'CboSSect
		'
		Me.CboSSect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboSSect.Enabled = False
		Me.CboSSect.FormattingEnabled = True
		Me.CboSSect.Location = New System.Drawing.Point(145, 40)
		Me.CboSSect.Name = "CboSSect"
		Me.CboSSect.Size = New System.Drawing.Size(107, 21)
		Me.CboSSect.TabIndex = 3
		'
		'Label56
		'
		Me.Label56.AutoSize = True
		Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label56.Location = New System.Drawing.Point(14, 176)
		Me.Label56.Name = "Label56"
		Me.Label56.Size = New System.Drawing.Size(34, 15)
		Me.Label56.TabIndex = 122
		Me.Label56.Text = "Add :"
		'
		'TxtSAdd1A
		'
		Me.TxtSAdd1A.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtSAdd1A.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtSAdd1A.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd1A.AllowHelp = False
		Me.TxtSAdd1A.AllowsNegative = False
		Me.TxtSAdd1A.AllowsSpaces = True
		Me.TxtSAdd1A.AllowType = False
		Me.TxtSAdd1A.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtSAdd1A.BackColor = System.Drawing.Color.White
		Me.TxtSAdd1A.BlankRowAdd = True
		Me.TxtSAdd1A.CharCase = True
		Me.TxtSAdd1A.ChkAll = Nothing
		Me.TxtSAdd1A.conStr = Nothing
		Me.TxtSAdd1A.DbCondition = ""
		Me.TxtSAdd1A.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
		Me.TxtSAdd1A.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
		Me.TxtSAdd1A.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
		Me.TxtSAdd1A.DbHelpSize = New System.Drawing.Size(0, 0)
		Me.TxtSAdd1A.DbSourceFile = "ACCYEAR.mdb"
		Me.TxtSAdd1A.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
		Me.TxtSAdd1A.DbTableName = "BALANCE"
		Me.TxtSAdd1A.DecimalsPlaces = CType(0, Short)
		Me.TxtSAdd1A.EnableHelpButton = False
		Me.TxtSAdd1A.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtSAdd1A.ForeColor = System.Drawing.Color.Black
		Me.TxtSAdd1A.GrdHlp = Nothing
		Me.TxtSAdd1A.GridAllowSorted = True
		Me.TxtSAdd1A.HasParentCntrl = True
		Me.TxtSAdd1A.HelpFieldName = ""
		Me.TxtSAdd1A.HelpImage = Nothing
		Me.TxtSAdd1A.HelpKeyField = ""
		Me.TxtSAdd1A.InActiveBackColor = System.Drawing.Color.White
		Me.TxtSAdd1A.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtSAdd1A.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd1A.Location = New System.Drawing.Point(257, 173)
		Me.TxtSAdd1A.MaxValue = 999999999999999.0R
		Me.TxtSAdd1A.MinValue = 0R
		Me.TxtSAdd1A.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Other
		Me.TxtSAdd1A.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtSAdd1A.Name = "TxtSAdd1A"
		Me.TxtSAdd1A.OpenHelpUp = False
		Me.TxtSAdd1A.PinCode = False
		Me.TxtSAdd1A.ReadOnly = True
		Me.TxtSAdd1A.Size = New System.Drawing.Size(450, 21)
		Me.TxtSAdd1A.TabIndex = 13
		Me.TxtSAdd1A.TableName = ""
		Me.TxtSAdd1A.TxtSearch = Nothing
		'
		'TxtSAdd2A
		'
		Me.TxtSAdd2A.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtSAdd2A.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtSAdd2A.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd2A.AllowHelp = False
		Me.TxtSAdd2A.AllowsNegative = False
		Me.TxtSAdd2A.AllowsSpaces = True
		Me.TxtSAdd2A.AllowType = False
		Me.TxtSAdd2A.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtSAdd2A.BackColor = System.Drawing.Color.White
		Me.TxtSAdd2A.BlankRowAdd = True
		Me.TxtSAdd2A.CharCase = True
		Me.TxtSAdd2A.ChkAll = Nothing
		Me.TxtSAdd2A.conStr = Nothing
		Me.TxtSAdd2A.DbCondition = ""
		Me.TxtSAdd2A.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
		Me.TxtSAdd2A.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
		Me.TxtSAdd2A.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
		Me.TxtSAdd2A.DbHelpSize = New System.Drawing.Size(0, 0)
		Me.TxtSAdd2A.DbSourceFile = "ACCYEAR.mdb"
		Me.TxtSAdd2A.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
		Me.TxtSAdd2A.DbTableName = "BALANCE"
		Me.TxtSAdd2A.DecimalsPlaces = CType(0, Short)
		Me.TxtSAdd2A.EnableHelpButton = False
		Me.TxtSAdd2A.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtSAdd2A.ForeColor = System.Drawing.Color.Black
		Me.TxtSAdd2A.GrdHlp = Nothing
		Me.TxtSAdd2A.GridAllowSorted = True
		Me.TxtSAdd2A.HasParentCntrl = True
		Me.TxtSAdd2A.HelpFieldName = ""
		Me.TxtSAdd2A.HelpImage = Nothing
		Me.TxtSAdd2A.HelpKeyField = ""
		Me.TxtSAdd2A.InActiveBackColor = System.Drawing.Color.White
		Me.TxtSAdd2A.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtSAdd2A.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd2A.Location = New System.Drawing.Point(257, 197)
		Me.TxtSAdd2A.MaxValue = 999999999999999.0R
		Me.TxtSAdd2A.MinValue = 0R
		Me.TxtSAdd2A.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Other
		Me.TxtSAdd2A.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtSAdd2A.Name = "TxtSAdd2A"
		Me.TxtSAdd2A.OpenHelpUp = False
		Me.TxtSAdd2A.PinCode = False
		Me.TxtSAdd2A.ReadOnly = True
		Me.TxtSAdd2A.Size = New System.Drawing.Size(450, 21)
		Me.TxtSAdd2A.TabIndex = 15
		Me.TxtSAdd2A.TableName = ""
		Me.TxtSAdd2A.TxtSearch = Nothing
		'
		'TxtSAdd1
		'
		Me.TxtSAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtSAdd1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtSAdd1.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd1.AllowHelp = False
		Me.TxtSAdd1.AllowsNegative = False
		Me.TxtSAdd1.AllowsSpaces = True
		Me.TxtSAdd1.AllowType = False
		Me.TxtSAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtSAdd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtSAdd1.CharCase = False
		Me.TxtSAdd1.conStr = Nothing
		Me.TxtSAdd1.DecimalsPlaces = CType(0, Short)
		Me.TxtSAdd1.EnableHelpButton = False
		Me.TxtSAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtSAdd1.ForeColor = System.Drawing.Color.Black
		Me.TxtSAdd1.HasParentCntrl = True
		Me.TxtSAdd1.HelpFieldName = ""
		Me.TxtSAdd1.HelpImage = Nothing
		Me.TxtSAdd1.HelpKeyField = ""
		Me.TxtSAdd1.InActiveBackColor = System.Drawing.Color.White
		Me.TxtSAdd1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtSAdd1.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd1.Location = New System.Drawing.Point(145, 173)
		Me.TxtSAdd1.MaxValue = 999999999999999.0R
		Me.TxtSAdd1.MinValue = 0R
		Me.TxtSAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
		Me.TxtSAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtSAdd1.Name = "TxtSAdd1"
		Me.TxtSAdd1.OpenHelpUp = False
		Me.TxtSAdd1.PinCode = False
		Me.TxtSAdd1.Size = New System.Drawing.Size(106, 21)
		Me.TxtSAdd1.TabIndex = 12
		Me.TxtSAdd1.TableName = ""
		Me.TxtSAdd1.Text = "0"
		Me.TxtSAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label57
		'
		Me.Label57.AutoSize = True
		Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label57.Location = New System.Drawing.Point(63, 176)
		Me.Label57.Name = "Label57"
		Me.Label57.Size = New System.Drawing.Size(14, 15)
		Me.Label57.TabIndex = 120
		Me.Label57.Text = "1"
		'
		'TxtSAdd2
		'
		Me.TxtSAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtSAdd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtSAdd2.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd2.AllowHelp = False
		Me.TxtSAdd2.AllowsNegative = False
		Me.TxtSAdd2.AllowsSpaces = True
		Me.TxtSAdd2.AllowType = False
		Me.TxtSAdd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtSAdd2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtSAdd2.CharCase = False
		Me.TxtSAdd2.conStr = Nothing
		Me.TxtSAdd2.DecimalsPlaces = CType(0, Short)
		Me.TxtSAdd2.EnableHelpButton = False
		Me.TxtSAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtSAdd2.ForeColor = System.Drawing.Color.Black
		Me.TxtSAdd2.HasParentCntrl = True
		Me.TxtSAdd2.HelpFieldName = ""
		Me.TxtSAdd2.HelpImage = Nothing
		Me.TxtSAdd2.HelpKeyField = ""
		Me.TxtSAdd2.InActiveBackColor = System.Drawing.Color.White
		Me.TxtSAdd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
		Me.TxtSAdd2.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtSAdd2.Location = New System.Drawing.Point(145, 197)
		Me.TxtSAdd2.MaxValue = 999999999999999.0R
		Me.TxtSAdd2.MinValue = 0R
		Me.TxtSAdd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
		Me.TxtSAdd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtSAdd2.Name = "TxtSAdd2"
		Me.TxtSAdd2.OpenHelpUp = False
		Me.TxtSAdd2.PinCode = False
		Me.TxtSAdd2.Size = New System.Drawing.Size(106, 21)
		Me.TxtSAdd2.TabIndex = 14
		Me.TxtSAdd2.TableName = ""
		Me.TxtSAdd2.Text = "0"
		Me.TxtSAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label58
		'
		Me.Label58.AutoSize = True
		Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label58.Location = New System.Drawing.Point(63, 200)
		Me.Label58.Name = "Label58"
		Me.Label58.Size = New System.Drawing.Size(14, 15)
		Me.Label58.TabIndex = 121
		Me.Label58.Text = "2"
		'
		'Label59
		'
		Me.Label59.AutoSize = True
		Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label59.Location = New System.Drawing.Point(14, 72)
		Me.Label59.Name = "Label59"
		Me.Label59.Size = New System.Drawing.Size(41, 15)
		Me.Label59.TabIndex = 115
		Me.Label59.Text = "Less :"
		'
		'TxtSTDSA
		'
		Me.TxtSTDSA.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtSTDSA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtSTDSA.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtSTDSA.AllowHelp = False
		Me.TxtSTDSA.AllowsNegative = False
		Me.TxtSTDSA.AllowsSpaces = True
		Me.TxtSTDSA.AllowType = False
		Me.TxtSTDSA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtSTDSA.BackColor = System.Drawing.Color.White
		Me.TxtSTDSA.BlankRowAdd = True
		Me.TxtSTDSA.CharCase = True
		Me.TxtSTDSA.ChkAll = Nothing
		Me.TxtSTDSA.conStr = Nothing
		Me.TxtSTDSA.DbCondition = ""
		Me.TxtSTDSA.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
		Me.TxtSTDSA.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
		Me.TxtSTDSA.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Area", "Type", "Srno"}
		Me.TxtSTDSA.DbHelpSize = New System.Drawing.Size(0, 0)
		Me.TxtSTDSA.DbSourceFile = "ACCYEAR.mdb"
		Me.TxtSTDSA.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
		Me.TxtSTDSA.DbTableName = "BALANCE"
		Me.TxtSTDSA.DecimalsPlaces = CType(0, Short)
		Me.TxtSTDSA.EnableHelpButton = False
		Me.TxtSTDSA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtSTDSA.ForeColor = System.Drawing.Color.Black
		Me.TxtSTDSA.GrdHlp = Nothing
		Me.TxtSTDSA.GridAllowSorted = True
		Me.TxtSTDSA.HasParentCntrl = True
		Me.TxtSTDSA.HelpFieldName = ""
		Me.TxtSTDSA.HelpImage = Nothing
		Me.TxtSTDSA.HelpKeyField = ""
		Me.TxtSTDSA.InActiveBackColor = System.Drawing.Color.White
		Me.TxtSTDSA.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtSTDSA.InActiveForeColor = System.Drawing.Color.Black
		Me.TxtSTDSA.Location = New System.Drawing.Point(257, 69)
		Me.TxtSTDSA.MaxValue = 999999999999999.0R
		Me.TxtSTDSA.MinValue = 0R
		Me.TxtSTDSA.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Other
		Me.TxtSTDSA.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
		Me.TxtSTDSA.Name = "TxtSTDSA"
		Me.TxtSTDSA.OpenHelpUp = False
		Me.TxtSTDSA.PinCode = False
		Me.TxtSTDSA.ReadOnly = True
		Me.TxtSTDSA.Size = New System.Drawing.Size(450, 21)
		Me.TxtSTDSA.TabIndex = 5
		Me.TxtSTDSA.TableName = ""
		Me.TxtSTDSA.TxtSearch = Nothing
		'
		'TxtSOthA
		'
		Me.TxtSOthA.ActiveBackColor = System.Drawing.Color.LightYellow
		Me.TxtSOthA.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
		Me.TxtSOthA.ActiveForeColor = System.Drawing.Color.Black
		Me.TxtSOthA.AllowHelp = False
		Me.TxtSOthA.AllowsNegative = False
		Me.TxtSOthA.AllowsSpaces = True
		Me.TxtSOthA.AllowType = False
		Me.TxtSOthA.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Both_Cases
		Me.TxtSOthA.BackColor = System.Drawing.Color.White
	End Sub
End Class
End Namespace
