Namespace ValriLio
Partial Class EBILLEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EBILLEntry))
        Me.TxtSAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSAmt.BackColor = System.Drawing.Color.White
        Me.TxtSAmt.CharCase = True
        Me.TxtSAmt.conStr = Nothing
        Me.TxtSAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtSAmt.Enabled = False
        Me.TxtSAmt.EnableHelpButton = False
        Me.TxtSAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtSAmt.HasParentCntrl = True
        Me.TxtSAmt.HelpFieldName = ""
        Me.TxtSAmt.HelpImage = Nothing
        Me.TxtSAmt.HelpKeyField = ""
        Me.TxtSAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSAmt.Location = New System.Drawing.Point(428, 142)
        Me.TxtSAmt.MaxValue = 999999999999999.0R
        Me.TxtSAmt.MinValue = 0R
        Me.TxtSAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MUSTENTER
        Me.TxtSAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtSAmt.Name = "TxtSAmt"
        Me.TxtSAmt.OpenHelpUp = False
        Me.TxtSAmt.PinCode = False
        Me.TxtSAmt.ReadOnly = True
        Me.TxtSAmt.Size = New System.Drawing.Size(104, 21)
        Me.TxtSAmt.TabIndex = 15
        Me.TxtSAmt.TableName = ""
        Me.TxtSAmt.Text = "0.00"
        Me.TxtSAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCeRate
        '
        Me.TxtCeRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCeRate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCeRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCeRate.AllowHelp = False
        Me.TxtCeRate.AllowsNegative = False
        Me.TxtCeRate.AllowsSpaces = True
        Me.TxtCeRate.AllowType = False
        Me.TxtCeRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCeRate.CharCase = True
        Me.TxtCeRate.conStr = Nothing
        Me.TxtCeRate.DecimalsPlaces = CType(2, Short)
        Me.TxtCeRate.EnableHelpButton = False
        Me.TxtCeRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCeRate.ForeColor = System.Drawing.Color.Black
        Me.TxtCeRate.HasParentCntrl = True
        Me.TxtCeRate.HelpFieldName = ""
        Me.TxtCeRate.HelpImage = Nothing
        Me.TxtCeRate.HelpKeyField = ""
        Me.TxtCeRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCeRate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCeRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCeRate.Location = New System.Drawing.Point(391, 166)
        Me.TxtCeRate.MaxValue = 999999999999999.0R
        Me.TxtCeRate.MinValue = 0R
        Me.TxtCeRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MUSTENTER
        Me.TxtCeRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtCeRate.Name = "TxtCeRate"
        Me.TxtCeRate.OpenHelpUp = False
        Me.TxtCeRate.PinCode = False
        Me.TxtCeRate.Size = New System.Drawing.Size(29, 21)
        Me.TxtCeRate.TabIndex = 16
        Me.TxtCeRate.TableName = ""
        Me.TxtCeRate.TabStop = False
        Me.TxtCeRate.Text = "0"
        Me.TxtCeRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIRate
        '
        Me.TxtIRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtIRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRate.AllowHelp = False
        Me.TxtIRate.AllowsNegative = False
        Me.TxtIRate.AllowsSpaces = True
        Me.TxtIRate.AllowType = False
        Me.TxtIRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtIRate.CharCase = True
        Me.TxtIRate.conStr = Nothing
        Me.TxtIRate.DecimalsPlaces = CType(2, Short)
        Me.TxtIRate.Enabled = False
        Me.TxtIRate.EnableHelpButton = False
        Me.TxtIRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRate.ForeColor = System.Drawing.Color.Black
        Me.TxtIRate.HasParentCntrl = True
        Me.TxtIRate.HelpFieldName = ""
        Me.TxtIRate.HelpImage = Nothing
        Me.TxtIRate.HelpKeyField = ""
        Me.TxtIRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIRate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtIRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRate.Location = New System.Drawing.Point(391, 95)
        Me.TxtIRate.MaxValue = 999999999999999.0R
        Me.TxtIRate.MinValue = 0R
        Me.TxtIRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MUSTENTER
        Me.TxtIRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtIRate.Name = "TxtIRate"
        Me.TxtIRate.OpenHelpUp = False
        Me.TxtIRate.PinCode = False
        Me.TxtIRate.Size = New System.Drawing.Size(29, 21)
        Me.TxtIRate.TabIndex = 10
        Me.TxtIRate.TableName = ""
        Me.TxtIRate.TabStop = False
        Me.TxtIRate.Text = "0"
        Me.TxtIRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGST
        '
        Me.LblGST.AutoSize = True
        Me.LblGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGST.ForeColor = System.Drawing.Color.Maroon
        Me.LblGST.Location = New System.Drawing.Point(345, 53)
        Me.LblGST.Name = "LblGST"
        Me.LblGST.Size = New System.Drawing.Size(64, 15)
        Me.LblGST.TabIndex = 549
        Me.LblGST.Text = "GST RATE"
        '
        'TxtCRate
        '
        Me.TxtCRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCRate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRate.AllowHelp = False
        Me.TxtCRate.AllowsNegative = False
        Me.TxtCRate.AllowsSpaces = True
        Me.TxtCRate.AllowType = False
        Me.TxtCRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCRate.CharCase = True
        Me.TxtCRate.conStr = Nothing
        Me.TxtCRate.DecimalsPlaces = CType(2, Short)
        Me.TxtCRate.Enabled = False
        Me.TxtCRate.EnableHelpButton = False
        Me.TxtCRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCRate.ForeColor = System.Drawing.Color.Black
        Me.TxtCRate.HasParentCntrl = True
        Me.TxtCRate.HelpFieldName = ""
        Me.TxtCRate.HelpImage = Nothing
        Me.TxtCRate.HelpKeyField = ""
        Me.TxtCRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCRate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRate.Location = New System.Drawing.Point(391, 119)
        Me.TxtCRate.MaxValue = 999999999999999.0R
        Me.TxtCRate.MinValue = 0R
        Me.TxtCRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MUSTENTER
        Me.TxtCRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtCRate.Name = "TxtCRate"
        Me.TxtCRate.OpenHelpUp = False
        Me.TxtCRate.PinCode = False
        Me.TxtCRate.Size = New System.Drawing.Size(29, 21)
        Me.TxtCRate.TabIndex = 12
        Me.TxtCRate.TableName = ""
        Me.TxtCRate.TabStop = False
        Me.TxtCRate.Text = "0"
        Me.TxtCRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGSTRate
        '
        Me.TxtGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTRate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.AllowHelp = False
        Me.TxtGSTRate.AllowsNegative = False
        Me.TxtGSTRate.AllowsSpaces = True
        Me.TxtGSTRate.AllowType = False
        Me.TxtGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGSTRate.CharCase = True
        Me.TxtGSTRate.conStr = Nothing
        Me.TxtGSTRate.DecimalsPlaces = CType(2, Short)
        Me.TxtGSTRate.EnableHelpButton = False
        Me.TxtGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.HasParentCntrl = True
        Me.TxtGSTRate.HelpFieldName = ""
        Me.TxtGSTRate.HelpImage = Nothing
        Me.TxtGSTRate.HelpKeyField = ""
        Me.TxtGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTRate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.Location = New System.Drawing.Point(428, 50)
        Me.TxtGSTRate.MaxValue = 999999999999999.0R
        Me.TxtGSTRate.MinValue = 0R
        Me.TxtGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MUSTENTER
        Me.TxtGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.TxtGSTRate.Name = "TxtGSTRate"
        Me.TxtGSTRate.OpenHelpUp = False
        Me.TxtGSTRate.PinCode = False
        Me.TxtGSTRate.Size = New System.Drawing.Size(33, 21)
        Me.TxtGSTRate.TabIndex = 4
        Me.TxtGSTRate.TableName = ""
        Me.TxtGSTRate.Text = "0"
        Me.TxtGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnDBack
        '
        Me.btnDBack.BackColor = System.Drawing.Color.White
        Me.btnDBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBack.Image = CType(resources.GetObject("btnDBack.Image"), System.Drawing.Image)
        Me.btnDBack.Location = New System.Drawing.Point(16, 149)
        Me.btnDBack.Name = "btnDBack"
        Me.btnDBack.Size = New System.Drawing.Size(70, 43)
        Me.btnDBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnDBack.TabIndex = 30
        Me.btnDBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnDBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDBack.UseVisualStyleBackColor = False
        '
        'btnDSave
        '
        Me.btnDSave.BackColor = System.Drawing.Color.Ivory
        Me.btnDSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDSave.Image = Global.My.Resources.Resources.SAVE_1
        Me.btnDSave.Location = New System.Drawing.Point(640, 138)
        Me.btnDSave.Name = "btnDSave"
        Me.btnDSave.Size = New System.Drawing.Size(107, 53)
        Me.btnDSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnDSave.TabIndex = 25
        Me.btnDSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Goods"
        Me.btnDSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDSave.UseVisualStyleBackColor = False
        '
        'lblNetVal
        '
        Me.lblNetVal.AutoSize = True
        Me.lblNetVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetVal.ForeColor = System.Drawing.Color.Maroon
        Me.lblNetVal.Location = New System.Drawing.Point(345, 74)
        Me.lblNetVal.Name = "lblNetVal"
        Me.lblNetVal.Size = New System.Drawing.Size(71, 15)
        Me.lblNetVal.TabIndex = 530
        Me.lblNetVal.Text = "NET VALUE"
        '
        'pnlPartBEntry
        '
        Me.pnlPartBEntry.BackColor = System.Drawing.Color.White
        Me.pnlPartBEntry.Controls.Add(Me.pnlBStatus)
        Me.pnlPartBEntry.Controls.Add(Me.Label52)
        Me.pnlPartBEntry.Controls.Add(Me.lblTransHeader)
        Me.pnlPartBEntry.Controls.Add(Me.txtBPlace)
        Me.pnlPartBEntry.Controls.Add(Me.Label51)
        Me.pnlPartBEntry.Controls.Add(Me.pnlBEntry)
        Me.pnlPartBEntry.Controls.Add(Me.cmbBState)
        Me.pnlPartBEntry.Controls.Add(Me.btnMBack1)
        Me.pnlPartBEntry.Controls.Add(Me.Label50)
        Me.pnlPartBEntry.Controls.Add(Me.btnJsonGenerate1)
        Me.pnlPartBEntry.Controls.Add(Me.Label40)
        Me.pnlPartBEntry.Controls.Add(Me.BtnSave1)
        Me.pnlPartBEntry.Controls.Add(Me.Label19)
        Me.pnlPartBEntry.Controls.Add(Me.Label15)
        Me.pnlPartBEntry.Controls.Add(Me.pnlVehicleType)
        Me.pnlPartBEntry.Controls.Add(Me.Label16)
        Me.pnlPartBEntry.Controls.Add(Me.txtVehicleNo)
        Me.pnlPartBEntry.Controls.Add(Me.cmbTransType)
        Me.pnlPartBEntry.Controls.Add(Me.txtTransDocNo)
        Me.pnlPartBEntry.Controls.Add(Me.dtTransDocDate)
        Me.pnlPartBEntry.Controls.Add(Me.Label17)
        Me.pnlPartBEntry.Location = New System.Drawing.Point(-1, 28)
        Me.pnlPartBEntry.Name = "pnlPartBEntry"
        Me.pnlPartBEntry.Size = New System.Drawing.Size(782, 472)
        Me.pnlPartBEntry.TabIndex = 7
        Me.pnlPartBEntry.Visible = False
        '
        'pnlBStatus
        '
        Me.pnlBStatus.BackColor = System.Drawing.Color.MintCream
        Me.pnlBStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBStatus.Controls.Add(Me.rdBGenerated)
        Me.pnlBStatus.Controls.Add(Me.rdBPending)
        Me.pnlBStatus.Location = New System.Drawing.Point(663, 294)
        Me.pnlBStatus.Name = "pnlBStatus"
        Me.pnlBStatus.Size = New System.Drawing.Size(99, 71)
        Me.pnlBStatus.TabIndex = 681
        '
        'rdBGenerated
        '
        Me.rdBGenerated.AutoSize = True
        Me.rdBGenerated.Location = New System.Drawing.Point(10, 38)
        Me.rdBGenerated.Name = "rdBGenerated"
        Me.rdBGenerated.Size = New System.Drawing.Size(76, 18)
        Me.rdBGenerated.TabIndex = 2
        Me.rdBGenerated.TabStop = True
        Me.rdBGenerated.Text = "Generated"
        Me.rdBGenerated.UseVisualStyleBackColor = True
        '
        'rdBPending
        '
        Me.rdBPending.AutoSize = True
        Me.rdBPending.Location = New System.Drawing.Point(10, 11)
        Me.rdBPending.Name = "rdBPending"
        Me.rdBPending.Size = New System.Drawing.Size(63, 18)
        Me.rdBPending.TabIndex = 1
        Me.rdBPending.TabStop = True
        Me.rdBPending.Text = "Pending"
        Me.rdBPending.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(661, 276)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(85, 14)
        Me.Label52.TabIndex = 682
        Me.Label52.Text = "PART-B STATUS"
        '
        'lblTransHeader
        '
        Me.lblTransHeader.BackColor = System.Drawing.Color.MintCream
        Me.lblTransHeader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransHeader.Location = New System.Drawing.Point(21, 13)
        Me.lblTransHeader.Name = "lblTransHeader"
        Me.lblTransHeader.Size = New System.Drawing.Size(745, 32)
        Me.lblTransHeader.TabIndex = 661
        Me.lblTransHeader.Text = "TRANSPORTER DETAILS"
        Me.lblTransHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBPlace
        '
        Me.txtBPlace.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBPlace.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtBPlace.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBPlace.AllowHelp = False
        Me.txtBPlace.AllowsNegative = False
        Me.txtBPlace.AllowsSpaces = True
        Me.txtBPlace.AllowType = False
        Me.txtBPlace.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstLetterOfEveryWordUpper
        Me.txtBPlace.CharCase = True
        Me.txtBPlace.conStr = Nothing
        Me.txtBPlace.DecimalsPlaces = CType(0, Short)
        Me.txtBPlace.EnableHelpButton = False
        Me.txtBPlace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBPlace.ForeColor = System.Drawing.Color.Black
        Me.txtBPlace.HasParentCntrl = True
        Me.txtBPlace.HelpFieldName = ""
        Me.txtBPlace.HelpImage = Nothing
        Me.txtBPlace.HelpKeyField = ""
        Me.txtBPlace.InActiveBackColor = System.Drawing.Color.White
        Me.txtBPlace.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtBPlace.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBPlace.Location = New System.Drawing.Point(319, 176)
        Me.txtBPlace.MaxValue = 999999999999999.0R
        Me.txtBPlace.MinValue = 0R
        Me.txtBPlace.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtBPlace.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtBPlace.Name = "txtBPlace"
        Me.txtBPlace.OpenHelpUp = False
        Me.txtBPlace.PinCode = False
        Me.txtBPlace.Size = New System.Drawing.Size(100, 21)
        Me.txtBPlace.TabIndex = 4
        Me.txtBPlace.TableName = ""
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(207, 179)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 14)
        Me.Label51.TabIndex = 680
        Me.Label51.Text = "PLACE"
        '
        'pnlBEntry
        '
        Me.pnlBEntry.Controls.Add(Me.Label44)
        Me.pnlBEntry.Controls.Add(Me.txtRemarks)
        Me.pnlBEntry.Controls.Add(Me.cmbReason)
        Me.pnlBEntry.Controls.Add(Me.Label43)
        Me.pnlBEntry.Controls.Add(Me.btnBEntryBack)
        Me.pnlBEntry.Controls.Add(Me.btnBSave)
        Me.pnlBEntry.Location = New System.Drawing.Point(165, 294)
        Me.pnlBEntry.Name = "pnlBEntry"
        Me.pnlBEntry.Size = New System.Drawing.Size(488, 70)
        Me.pnlBEntry.TabIndex = 8
        Me.pnlBEntry.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(42, 38)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 14)
        Me.Label44.TabIndex = 566
        Me.Label44.Text = "REMARKS"
        '
        'txtRemarks
        '
        Me.txtRemarks.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRemarks.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtRemarks.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRemarks.AllowHelp = False
        Me.txtRemarks.AllowsNegative = False
        Me.txtRemarks.AllowsSpaces = True
        Me.txtRemarks.AllowType = False
        Me.txtRemarks.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.CharCase = True
        Me.txtRemarks.conStr = Nothing
        Me.txtRemarks.DecimalsPlaces = CType(0, Short)
        Me.txtRemarks.EnableHelpButton = False
        Me.txtRemarks.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks.HasParentCntrl = True
        Me.txtRemarks.HelpFieldName = ""
        Me.txtRemarks.HelpImage = Nothing
        Me.txtRemarks.HelpKeyField = ""
        Me.txtRemarks.InActiveBackColor = System.Drawing.Color.White
        Me.txtRemarks.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtRemarks.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRemarks.Location = New System.Drawing.Point(154, 34)
        Me.txtRemarks.MaxValue = 999999999999999.0R
        Me.txtRemarks.MinValue = 0R
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtRemarks.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.OpenHelpUp = False
        Me.txtRemarks.PinCode = False
        Me.txtRemarks.Size = New System.Drawing.Size(326, 27)
        Me.txtRemarks.TabIndex = 2
        Me.txtRemarks.TableName = ""
        '
        'cmbReason
        '
        Me.cmbReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReason.FormattingEnabled = True
        Me.cmbReason.Items.AddRange(New Object() {"Select", "Due To Break Down", "Due To Transhipment", "Others", "First Time"})
        Me.cmbReason.Location = New System.Drawing.Point(154, 7)
        Me.cmbReason.Name = "cmbReason"
        Me.cmbReason.Size = New System.Drawing.Size(109, 22)
        Me.cmbReason.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Maroon
        Me.Label43.Location = New System.Drawing.Point(42, 11)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(50, 14)
        Me.Label43.TabIndex = 505
        Me.Label43.Text = "REASON"
        '
        'btnBEntryBack
        '
        Me.btnBEntryBack.BackColor = System.Drawing.Color.White
        Me.btnBEntryBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBEntryBack.Image = CType(resources.GetObject("btnBEntryBack.Image"), System.Drawing.Image)
        Me.btnBEntryBack.Location = New System.Drawing.Point(-70, 5)
        Me.btnBEntryBack.Name = "btnBEntryBack"
        Me.btnBEntryBack.Size = New System.Drawing.Size(70, 43)
        Me.btnBEntryBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBEntryBack.TabIndex = 32
        Me.btnBEntryBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnBEntryBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBEntryBack.UseVisualStyleBackColor = False
        '
        'btnBSave
        '
        Me.btnBSave.BackColor = System.Drawing.Color.Ivory
        Me.btnBSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBSave.Image = Global.My.Resources.Resources.SAVE_1
        Me.btnBSave.Location = New System.Drawing.Point(-88, 3)
        Me.btnBSave.Name = "btnBSave"
        Me.btnBSave.Size = New System.Drawing.Size(86, 43)
        Me.btnBSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBSave.TabIndex = 31
        Me.btnBSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.btnBSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBSave.UseVisualStyleBackColor = False
        '
        'cmbBState
        '
        Me.cmbBState.DropDownHeight = 200
        Me.cmbBState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBState.FormattingEnabled = True
        Me.cmbBState.IntegralHeight = False
        Me.cmbBState.Location = New System.Drawing.Point(319, 148)
        Me.cmbBState.Name = "cmbBState"
        Me.cmbBState.Size = New System.Drawing.Size(164, 22)
        Me.cmbBState.TabIndex = 3
        '
        'btnMBack1
        '
        Me.btnMBack1.BackColor = System.Drawing.Color.MistyRose
        Me.btnMBack1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMBack1.Image = CType(resources.GetObject("btnMBack1.Image"), System.Drawing.Image)
        Me.btnMBack1.Location = New System.Drawing.Point(40, 380)
        Me.btnMBack1.Name = "btnMBack1"
        Me.btnMBack1.Size = New System.Drawing.Size(78, 56)
        Me.btnMBack1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnMBack1.TabIndex = 12
        Me.btnMBack1.TabStop = False
        Me.btnMBack1.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnMBack1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnMBack1.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Maroon
        Me.Label50.Location = New System.Drawing.Point(207, 152)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(38, 14)
        Me.Label50.TabIndex = 679
        Me.Label50.Text = "STATE"
        '
        'btnJsonGenerate1
        '
        Me.btnJsonGenerate1.BackColor = System.Drawing.Color.White
        Me.btnJsonGenerate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJsonGenerate1.ForeColor = System.Drawing.Color.Purple
        Me.btnJsonGenerate1.Image = Global.My.Resources.Resources.jsonicon1
        Me.btnJsonGenerate1.Location = New System.Drawing.Point(323, 380)
        Me.btnJsonGenerate1.Name = "btnJsonGenerate1"
        Me.btnJsonGenerate1.Size = New System.Drawing.Size(133, 56)
        Me.btnJsonGenerate1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnJsonGenerate1.TabIndex = 9
        Me.btnJsonGenerate1.TabStop = False
        Me.btnJsonGenerate1.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Part-B JSON"
        Me.btnJsonGenerate1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnJsonGenerate1.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(207, 92)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 14)
        Me.Label40.TabIndex = 659
        Me.Label40.Text = "VEHICLE TYPE"
        '
        'BtnSave1
        '
        Me.BtnSave1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave1.Image = CType(resources.GetObject("BtnSave1.Image"), System.Drawing.Image)
        Me.BtnSave1.Location = New System.Drawing.Point(663, 380)
        Me.BtnSave1.Name = "BtnSave1"
        Me.BtnSave1.Size = New System.Drawing.Size(99, 56)
        Me.BtnSave1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnSave1.TabIndex = 10
        Me.BtnSave1.TabStop = False
        Me.BtnSave1.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSave1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(207, 206)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 14)
        Me.Label19.TabIndex = 653
        Me.Label19.Text = "VEHICLE NO"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkRed
        Me.Label15.Location = New System.Drawing.Point(207, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 14)
        Me.Label15.TabIndex = 503
        Me.Label15.Text = "TRANSPORT TYPE"
        '
        'pnlVehicleType
        '
        Me.pnlVehicleType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlVehicleType.Controls.Add(Me.rdVTypeOver)
        Me.pnlVehicleType.Controls.Add(Me.rdVTypeRegular)
        Me.pnlVehicleType.Location = New System.Drawing.Point(319, 91)
        Me.pnlVehicleType.Name = "pnlVehicleType"
        Me.pnlVehicleType.Size = New System.Drawing.Size(165, 51)
        Me.pnlVehicleType.TabIndex = 2
        '
        'rdVTypeOver
        '
        Me.rdVTypeOver.AutoSize = True
        Me.rdVTypeOver.Location = New System.Drawing.Point(9, 27)
        Me.rdVTypeOver.Name = "rdVTypeOver"
        Me.rdVTypeOver.Size = New System.Drawing.Size(141, 18)
        Me.rdVTypeOver.TabIndex = 2
        Me.rdVTypeOver.Text = "Over Dimensional Cargo"
        Me.rdVTypeOver.UseVisualStyleBackColor = True
        '
        'rdVTypeRegular
        '
        Me.rdVTypeRegular.AutoSize = True
        Me.rdVTypeRegular.Checked = True
        Me.rdVTypeRegular.Location = New System.Drawing.Point(9, 4)
        Me.rdVTypeRegular.Name = "rdVTypeRegular"
        Me.rdVTypeRegular.Size = New System.Drawing.Size(62, 18)
        Me.rdVTypeRegular.TabIndex = 1
        Me.rdVTypeRegular.TabStop = True
        Me.rdVTypeRegular.Text = "Regular"
        Me.rdVTypeRegular.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(207, 238)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 14)
        Me.Label16.TabIndex = 653
        Me.Label16.Text = "TRANS DOC NO"
        '
        'txtVehicleNo
        '
        Me.txtVehicleNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtVehicleNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtVehicleNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtVehicleNo.AllowHelp = False
        Me.txtVehicleNo.AllowsNegative = False
        Me.txtVehicleNo.AllowsSpaces = True
        Me.txtVehicleNo.AllowType = False
        Me.txtVehicleNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstLetterOfEveryWordUpper
        Me.txtVehicleNo.CharCase = True
        Me.txtVehicleNo.conStr = Nothing
        Me.txtVehicleNo.DecimalsPlaces = CType(0, Short)
        Me.txtVehicleNo.EnableHelpButton = False
        Me.txtVehicleNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVehicleNo.ForeColor = System.Drawing.Color.Black
        Me.txtVehicleNo.HasParentCntrl = True
        Me.txtVehicleNo.HelpFieldName = ""
        Me.txtVehicleNo.HelpImage = Nothing
        Me.txtVehicleNo.HelpKeyField = ""
        Me.txtVehicleNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtVehicleNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtVehicleNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtVehicleNo.Location = New System.Drawing.Point(319, 206)
        Me.txtVehicleNo.MaxValue = 999999999999999.0R
        Me.txtVehicleNo.MinValue = 0R
        Me.txtVehicleNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtVehicleNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtVehicleNo.Name = "txtVehicleNo"
        Me.txtVehicleNo.OpenHelpUp = False
        Me.txtVehicleNo.PinCode = False
        Me.txtVehicleNo.Size = New System.Drawing.Size(103, 21)
        Me.txtVehicleNo.TabIndex = 5
        Me.txtVehicleNo.TableName = ""
        '
        'cmbTransType
        '
        Me.cmbTransType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTransType.FormattingEnabled = True
        Me.cmbTransType.Items.AddRange(New Object() {"Select", "Road", "Rail", "Air", "Ship/Road cum Ship"})
        Me.cmbTransType.Location = New System.Drawing.Point(319, 63)
        Me.cmbTransType.Name = "cmbTransType"
        Me.cmbTransType.Size = New System.Drawing.Size(109, 22)
        Me.cmbTransType.TabIndex = 1
        '
        'txtTransDocNo
        '
        Me.txtTransDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTransDocNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTransDocNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTransDocNo.AllowHelp = False
        Me.txtTransDocNo.AllowsNegative = False
        Me.txtTransDocNo.AllowsSpaces = True
        Me.txtTransDocNo.AllowType = False
        Me.txtTransDocNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstLetterOfEveryWordUpper
        Me.txtTransDocNo.CharCase = True
        Me.txtTransDocNo.conStr = Nothing
        Me.txtTransDocNo.DecimalsPlaces = CType(0, Short)
        Me.txtTransDocNo.EnableHelpButton = False
        Me.txtTransDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransDocNo.ForeColor = System.Drawing.Color.Black
        Me.txtTransDocNo.HasParentCntrl = True
        Me.txtTransDocNo.HelpFieldName = ""
        Me.txtTransDocNo.HelpImage = Nothing
        Me.txtTransDocNo.HelpKeyField = ""
        Me.txtTransDocNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtTransDocNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTransDocNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTransDocNo.Location = New System.Drawing.Point(319, 234)
        Me.txtTransDocNo.MaxValue = 999999999999999.0R
        Me.txtTransDocNo.MinValue = 0R
        Me.txtTransDocNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtTransDocNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtTransDocNo.Name = "txtTransDocNo"
        Me.txtTransDocNo.OpenHelpUp = False
        Me.txtTransDocNo.PinCode = False
        Me.txtTransDocNo.Size = New System.Drawing.Size(127, 21)
        Me.txtTransDocNo.TabIndex = 6
        Me.txtTransDocNo.TableName = ""
        '
        'dtTransDocDate
        '
        Me.dtTransDocDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtTransDocDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtTransDocDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtTransDocDate.AllowBlank = True
        Me.dtTransDocDate.CalOnUp = False
        Me.dtTransDocDate.calVisible = True
        Me.dtTransDocDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTransDocDate.ForeColor = System.Drawing.Color.Black
        Me.dtTransDocDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtTransDocDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtTransDocDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtTransDocDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtTransDocDate.Location = New System.Drawing.Point(319, 265)
        Me.dtTransDocDate.Mask = "00/00/0000"
        Me.dtTransDocDate.MaxDate = New Date(0L)
        Me.dtTransDocDate.MinDate = New Date(0L)
        Me.dtTransDocDate.Name = "dtTransDocDate"
        Me.dtTransDocDate.ShowCalButton = True
        Me.dtTransDocDate.Size = New System.Drawing.Size(69, 21)
        Me.dtTransDocDate.TabIndex = 7
        Me.dtTransDocDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtTransDocDate.ToolTipText = "Invalid Date !!"
        Me.dtTransDocDate.ValidatingType = GetType(Date)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(207, 268)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 14)
        Me.Label17.TabIndex = 654
        Me.Label17.Text = "DOC DATE"
        '
        'pnlPartB
        '
        Me.pnlPartB.BackColor = System.Drawing.Color.White
        Me.pnlPartB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPartB.Controls.Add(Me.Label41)
        Me.pnlPartB.Controls.Add(Me.pnlBGrid)
        Me.pnlPartB.Location = New System.Drawing.Point(-8, 105)
        Me.pnlPartB.Name = "pnlPartB"
        Me.pnlPartB.Size = New System.Drawing.Size(791, 220)
        Me.pnlPartB.TabIndex = 479
        Me.pnlPartB.Visible = False
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Bisque
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label41.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Maroon
        Me.Label41.Location = New System.Drawing.Point(0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(789, 27)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "PART-B : VEHICLE DETAILS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBGrid
        '
        Me.pnlBGrid.BackColor = System.Drawing.Color.White
        Me.pnlBGrid.Controls.Add(Me.btnBModify)
        Me.pnlBGrid.Controls.Add(Me.btnBJsonGenerate)
        Me.pnlBGrid.Controls.Add(Me.btnBNew)
        Me.pnlBGrid.Controls.Add(Me.btnBBack)
        Me.pnlBGrid.Controls.Add(Me.txtBSearch)
        Me.pnlBGrid.Controls.Add(Me.lblBSearch)
        Me.pnlBGrid.Controls.Add(Me.dgBGrid)
        Me.pnlBGrid.Controls.Add(Me.btnBRemove)
        Me.pnlBGrid.Location = New System.Drawing.Point(11, 36)
        Me.pnlBGrid.Name = "pnlBGrid"
        Me.pnlBGrid.Size = New System.Drawing.Size(766, 172)
        Me.pnlBGrid.TabIndex = 0
        '
        'btnBModify
        '
        Me.btnBModify.BackColor = System.Drawing.Color.MintCream
        Me.btnBModify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBModify.Image = CType(resources.GetObject("btnBModify.Image"), System.Drawing.Image)
        Me.btnBModify.Location = New System.Drawing.Point(577, 125)
        Me.btnBModify.Name = "btnBModify"
        Me.btnBModify.Size = New System.Drawing.Size(73, 40)
        Me.btnBModify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBModify.TabIndex = 768
        Me.btnBModify.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.btnBModify.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBModify.UseVisualStyleBackColor = False
        '
        'btnBJsonGenerate
        '
        Me.btnBJsonGenerate.BackColor = System.Drawing.Color.White
        Me.btnBJsonGenerate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBJsonGenerate.ForeColor = System.Drawing.Color.Purple
        Me.btnBJsonGenerate.Image = CType(resources.GetObject("btnBJsonGenerate.Image"), System.Drawing.Image)
        Me.btnBJsonGenerate.Location = New System.Drawing.Point(338, 125)
        Me.btnBJsonGenerate.Name = "btnBJsonGenerate"
        Me.btnBJsonGenerate.Size = New System.Drawing.Size(92, 40)
        Me.btnBJsonGenerate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBJsonGenerate.TabIndex = 673
        Me.btnBJsonGenerate.TabStop = False
        Me.btnBJsonGenerate.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON"
        Me.btnBJsonGenerate.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBJsonGenerate.UseVisualStyleBackColor = False
        '
        'btnBNew
        '
        Me.btnBNew.BackColor = System.Drawing.Color.White
        Me.btnBNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBNew.Image = CType(resources.GetObject("btnBNew.Image"), System.Drawing.Image)
        Me.btnBNew.Location = New System.Drawing.Point(495, 125)
        Me.btnBNew.Name = "btnBNew"
        Me.btnBNew.Size = New System.Drawing.Size(74, 40)
        Me.btnBNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBNew.TabIndex = 671
        Me.btnBNew.TabStop = False
        Me.btnBNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnBNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBNew.UseVisualStyleBackColor = False
        '
        'btnBBack
        '
        Me.btnBBack.BackColor = System.Drawing.Color.MistyRose
        Me.btnBBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBBack.Image = CType(resources.GetObject("btnBBack.Image"), System.Drawing.Image)
        Me.btnBBack.Location = New System.Drawing.Point(24, 128)
        Me.btnBBack.Name = "btnBBack"
        Me.btnBBack.Size = New System.Drawing.Size(29, 32)
        Me.btnBBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBBack.TabIndex = 670
        Me.btnBBack.TabStop = False
        Me.btnBBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnBBack.UseVisualStyleBackColor = False
        '
        'txtBSearch
        '
        Me.txtBSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtBSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBSearch.AllowHelp = False
        Me.txtBSearch.AllowsNegative = False
        Me.txtBSearch.AllowsSpaces = True
        Me.txtBSearch.AllowType = False
        Me.txtBSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.FirstLetterOfEveryWordUpper
        Me.txtBSearch.BackColor = System.Drawing.Color.Ivory
        Me.txtBSearch.CharCase = True
        Me.txtBSearch.conStr = Nothing
        Me.txtBSearch.DecimalsPlaces = CType(0, Short)
        Me.txtBSearch.EnableHelpButton = False
        Me.txtBSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSearch.ForeColor = System.Drawing.Color.Black
        Me.txtBSearch.HasParentCntrl = True
        Me.txtBSearch.HelpFieldName = ""
        Me.txtBSearch.HelpImage = Nothing
        Me.txtBSearch.HelpKeyField = ""
        Me.txtBSearch.InActiveBackColor = System.Drawing.Color.White
        Me.txtBSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtBSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBSearch.Location = New System.Drawing.Point(111, 137)
        Me.txtBSearch.MaxValue = 999999999999999.0R
        Me.txtBSearch.MinValue = 0R
        Me.txtBSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.txtBSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.txtBSearch.Name = "txtBSearch"
        Me.txtBSearch.OpenHelpUp = False
        Me.txtBSearch.PinCode = False
        Me.txtBSearch.Size = New System.Drawing.Size(87, 20)
        Me.txtBSearch.TabIndex = 668
        Me.txtBSearch.TableName = ""
        Me.txtBSearch.TabStop = False
        '
        'lblBSearch
        '
        Me.lblBSearch.AutoSize = True
        Me.lblBSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBSearch.Location = New System.Drawing.Point(60, 139)
        Me.lblBSearch.Name = "lblBSearch"
        Me.lblBSearch.Size = New System.Drawing.Size(46, 15)
        Me.lblBSearch.TabIndex = 669
        Me.lblBSearch.Text = "Search"

    End Sub

End Class
End Namespace
