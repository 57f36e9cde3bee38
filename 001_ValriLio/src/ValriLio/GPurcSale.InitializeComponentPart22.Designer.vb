Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnGdCommExit.Text = "Esc. Back to Goods entry"
        Me.BtnGdCommExit.UseVisualStyleBackColor = False
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.Color.LightCyan
        Me.Label191.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label191.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(0, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(798, 25)
        Me.Label191.TabIndex = 462
        Me.Label191.Text = "RATE CALCULATOR FOR COMMISION"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGDCommEnt
        '
        Me.PnlGDCommEnt.BackColor = System.Drawing.Color.Ivory
        Me.PnlGDCommEnt.Controls.Add(Me.TxtGdCommAmt)
        Me.PnlGDCommEnt.Controls.Add(Me.Label189)
        Me.PnlGDCommEnt.Controls.Add(Me.BtnGdCommSave)
        Me.PnlGDCommEnt.Controls.Add(Me.Label194)
        Me.PnlGDCommEnt.Controls.Add(Me.Label195)
        Me.PnlGDCommEnt.Controls.Add(Me.TxtGdCommRate)
        Me.PnlGDCommEnt.Controls.Add(Me.TxtGdCommEligible)
        Me.PnlGDCommEnt.Controls.Add(Me.Label197)
        Me.PnlGDCommEnt.Controls.Add(Me.TxtGdCommSlab)
        Me.PnlGDCommEnt.Enabled = False
        Me.PnlGDCommEnt.Location = New System.Drawing.Point(482, 28)
        Me.PnlGDCommEnt.Name = "PnlGDCommEnt"
        Me.PnlGDCommEnt.Size = New System.Drawing.Size(315, 161)
        Me.PnlGDCommEnt.TabIndex = 2
        '
        'TxtGdCommAmt
        '
        Me.TxtGdCommAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGdCommAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommAmt.AllowHelp = False
        Me.TxtGdCommAmt.AllowsNegative = False
        Me.TxtGdCommAmt.AllowsSpaces = True
        Me.TxtGdCommAmt.AllowType = False
        Me.TxtGdCommAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULT
        Me.TxtGdCommAmt.BackColor = System.Drawing.Color.White
        Me.TxtGdCommAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGdCommAmt.CharCase = False
        Me.TxtGdCommAmt.conStr = Nothing
        Me.TxtGdCommAmt.DecimalsPlaces = CType(3, Short)
        Me.TxtGdCommAmt.EnableHelpButton = False
        Me.TxtGdCommAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdCommAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtGdCommAmt.HasParentCntrl = True
        Me.TxtGdCommAmt.HelpFieldName = ""
        Me.TxtGdCommAmt.HelpImage = Nothing
        Me.TxtGdCommAmt.HelpKeyField = ""
        Me.TxtGdCommAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGdCommAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommAmt.Location = New System.Drawing.Point(69, 99)
        Me.TxtGdCommAmt.MaxValue = 999999999999999.0R
        Me.TxtGdCommAmt.MinValue = 0R
        Me.TxtGdCommAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtGdCommAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Digit
        Me.TxtGdCommAmt.Name = "TxtGdCommAmt"
        Me.TxtGdCommAmt.OpenHelpUp = False
        Me.TxtGdCommAmt.PinCode = False
        Me.TxtGdCommAmt.Size = New System.Drawing.Size(89, 21)
        Me.TxtGdCommAmt.TabIndex = 4
        Me.TxtGdCommAmt.TableName = ""
        Me.TxtGdCommAmt.Text = "0"
        Me.TxtGdCommAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(12, 102)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(49, 15)
        Me.Label189.TabIndex = 369
        Me.Label189.Text = "Amount"
        '
        'BtnGdCommSave
        '
        Me.BtnGdCommSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGdCommSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdCommSave.FlatAppearance.BorderSize = 2
        Me.BtnGdCommSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdCommSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGdCommSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGdCommSave.ImageKey = "(none)"
        Me.BtnGdCommSave.Location = New System.Drawing.Point(241, 89)
        Me.BtnGdCommSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdCommSave.Name = "BtnGdCommSave"
        Me.BtnGdCommSave.Size = New System.Drawing.Size(45, 48)
        Me.BtnGdCommSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Save
        Me.BtnGdCommSave.TabIndex = 5
        Me.BtnGdCommSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnGdCommSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGdCommSave.UseVisualStyleBackColor = False
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.Location = New System.Drawing.Point(12, 73)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(33, 15)
        Me.Label194.TabIndex = 367
        Me.Label194.Text = "Rate"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(12, 16)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(32, 15)
        Me.Label195.TabIndex = 355
        Me.Label195.Text = "Slab"
        '
        'TxtGdCommRate
        '
        Me.TxtGdCommRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGdCommRate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommRate.AllowHelp = False
        Me.TxtGdCommRate.AllowsNegative = False
        Me.TxtGdCommRate.AllowsSpaces = True
        Me.TxtGdCommRate.AllowType = False
        Me.TxtGdCommRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULT
        Me.TxtGdCommRate.BackColor = System.Drawing.Color.White
        Me.TxtGdCommRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGdCommRate.CharCase = False
        Me.TxtGdCommRate.conStr = Nothing
        Me.TxtGdCommRate.DecimalsPlaces = CType(2, Short)
        Me.TxtGdCommRate.EnableHelpButton = False
        Me.TxtGdCommRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdCommRate.ForeColor = System.Drawing.Color.Black
        Me.TxtGdCommRate.HasParentCntrl = True
        Me.TxtGdCommRate.HelpFieldName = ""
        Me.TxtGdCommRate.HelpImage = Nothing
        Me.TxtGdCommRate.HelpKeyField = ""
        Me.TxtGdCommRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGdCommRate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommRate.Location = New System.Drawing.Point(69, 70)
        Me.TxtGdCommRate.MaxValue = 999999999999999.0R
        Me.TxtGdCommRate.MinValue = 0R
        Me.TxtGdCommRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtGdCommRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Digit
        Me.TxtGdCommRate.Name = "TxtGdCommRate"
        Me.TxtGdCommRate.OpenHelpUp = False
        Me.TxtGdCommRate.PinCode = False
        Me.TxtGdCommRate.Size = New System.Drawing.Size(89, 21)
        Me.TxtGdCommRate.TabIndex = 3
        Me.TxtGdCommRate.TableName = ""
        Me.TxtGdCommRate.Text = "0"
        Me.TxtGdCommRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGdCommEligible
        '
        Me.TxtGdCommEligible.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGdCommEligible.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommEligible.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommEligible.AllowHelp = False
        Me.TxtGdCommEligible.AllowsNegative = False
        Me.TxtGdCommEligible.AllowsSpaces = True
        Me.TxtGdCommEligible.AllowType = False
        Me.TxtGdCommEligible.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULT
        Me.TxtGdCommEligible.BackColor = System.Drawing.Color.White
        Me.TxtGdCommEligible.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGdCommEligible.CharCase = False
        Me.TxtGdCommEligible.conStr = Nothing
        Me.TxtGdCommEligible.DecimalsPlaces = CType(3, Short)
        Me.TxtGdCommEligible.EnableHelpButton = False
        Me.TxtGdCommEligible.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdCommEligible.ForeColor = System.Drawing.Color.Black
        Me.TxtGdCommEligible.HasParentCntrl = True
        Me.TxtGdCommEligible.HelpFieldName = ""
        Me.TxtGdCommEligible.HelpImage = Nothing
        Me.TxtGdCommEligible.HelpKeyField = ""
        Me.TxtGdCommEligible.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGdCommEligible.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommEligible.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommEligible.Location = New System.Drawing.Point(69, 41)
        Me.TxtGdCommEligible.MaxValue = 999999999999999.0R
        Me.TxtGdCommEligible.MinValue = 0R
        Me.TxtGdCommEligible.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtGdCommEligible.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Digit
        Me.TxtGdCommEligible.Name = "TxtGdCommEligible"
        Me.TxtGdCommEligible.OpenHelpUp = False
        Me.TxtGdCommEligible.PinCode = False
        Me.TxtGdCommEligible.Size = New System.Drawing.Size(89, 21)
        Me.TxtGdCommEligible.TabIndex = 2
        Me.TxtGdCommEligible.TableName = ""
        Me.TxtGdCommEligible.Text = "0"
        Me.TxtGdCommEligible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(12, 44)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(48, 15)
        Me.Label197.TabIndex = 357
        Me.Label197.Text = "Eligible"
        '
        'TxtGdCommSlab
        '
        Me.TxtGdCommSlab.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGdCommSlab.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommSlab.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommSlab.AllowHelp = False
        Me.TxtGdCommSlab.AllowsNegative = False
        Me.TxtGdCommSlab.AllowsSpaces = True
        Me.TxtGdCommSlab.AllowType = False
        Me.TxtGdCommSlab.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULT
        Me.TxtGdCommSlab.CharCase = True
        Me.TxtGdCommSlab.conStr = Nothing
        Me.TxtGdCommSlab.DecimalsPlaces = CType(0, Short)
        Me.TxtGdCommSlab.EnableHelpButton = False
        Me.TxtGdCommSlab.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdCommSlab.ForeColor = System.Drawing.Color.Black
        Me.TxtGdCommSlab.HasParentCntrl = True
        Me.TxtGdCommSlab.HelpFieldName = ""
        Me.TxtGdCommSlab.HelpImage = Nothing
        Me.TxtGdCommSlab.HelpKeyField = ""
        Me.TxtGdCommSlab.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGdCommSlab.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtGdCommSlab.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdCommSlab.Location = New System.Drawing.Point(69, 13)
        Me.TxtGdCommSlab.MaxValue = 999999999999999.0R
        Me.TxtGdCommSlab.MinValue = 0R
        Me.TxtGdCommSlab.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumOnly
        Me.TxtGdCommSlab.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Digit
        Me.TxtGdCommSlab.Name = "TxtGdCommSlab"
        Me.TxtGdCommSlab.OpenHelpUp = False
        Me.TxtGdCommSlab.PinCode = False
        Me.TxtGdCommSlab.Size = New System.Drawing.Size(216, 21)
        Me.TxtGdCommSlab.TabIndex = 1
        Me.TxtGdCommSlab.TableName = ""
        '
        'PnlGDCommGrd
        '
        Me.PnlGDCommGrd.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlGDCommGrd.Controls.Add(Me.Label190)
        Me.PnlGDCommGrd.Controls.Add(Me.TxtGdTotRate)
        Me.PnlGDCommGrd.Controls.Add(Me.BtnGdCommNew)
        Me.PnlGDCommGrd.Controls.Add(Me.BtnGdCommRem)
        Me.PnlGDCommGrd.Controls.Add(Me.DgGDComm)
        Me.PnlGDCommGrd.Controls.Add(Me.BtnGdCommMod)
        Me.PnlGDCommGrd.DbFieldNames = Nothing
        Me.PnlGDCommGrd.DbPassword = ""
        Me.PnlGDCommGrd.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGDCommGrd.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PnlGDCommGrd.DbTableName = "GQTYDET"
        Me.PnlGDCommGrd.DesignChngOn = False
        Me.PnlGDCommGrd.DGrdLst = Me.DgGDComm
        Me.PnlGDCommGrd.Location = New System.Drawing.Point(-1, 28)
        Me.PnlGDCommGrd.Name = "PnlGDCommGrd"
        Me.PnlGDCommGrd.SetDbFldToQry = False
        Me.PnlGDCommGrd.Size = New System.Drawing.Size(486, 161)
        Me.PnlGDCommGrd.TabIndex = 1
        Me.PnlGDCommGrd.TabStop = True
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(9, 137)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(54, 14)
        Me.Label190.TabIndex = 472
        Me.Label190.Text = "Total Rate"
        '
        'TxtGdTotRate
        '
        Me.TxtGdTotRate.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtGdTotRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdTotRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdTotRate.AllowHelp = False
        Me.TxtGdTotRate.AllowsNegative = False
        Me.TxtGdTotRate.AllowsSpaces = True
        Me.TxtGdTotRate.AllowType = False
        Me.TxtGdTotRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.DEFAULT
        Me.TxtGdTotRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtGdTotRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGdTotRate.CharCase = False
        Me.TxtGdTotRate.conStr = Nothing
        Me.TxtGdTotRate.DecimalsPlaces = CType(2, Short)
        Me.TxtGdTotRate.Enabled = False
        Me.TxtGdTotRate.EnableHelpButton = False
        Me.TxtGdTotRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGdTotRate.ForeColor = System.Drawing.Color.Black
        Me.TxtGdTotRate.HasParentCntrl = True
        Me.TxtGdTotRate.HelpFieldName = ""
        Me.TxtGdTotRate.HelpImage = Nothing
        Me.TxtGdTotRate.HelpKeyField = ""
        Me.TxtGdTotRate.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtGdTotRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGdTotRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGdTotRate.Location = New System.Drawing.Point(69, 134)
        Me.TxtGdTotRate.MaxValue = 999999999999999.0R
        Me.TxtGdTotRate.MinValue = 0R
        Me.TxtGdTotRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric
        Me.TxtGdTotRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Digit
        Me.TxtGdTotRate.Name = "TxtGdTotRate"
        Me.TxtGdTotRate.OpenHelpUp = False
        Me.TxtGdTotRate.PinCode = False
        Me.TxtGdTotRate.Size = New System.Drawing.Size(89, 20)
        Me.TxtGdTotRate.TabIndex = 471
        Me.TxtGdTotRate.TableName = ""
        Me.TxtGdTotRate.Text = "0"
        Me.TxtGdTotRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnGdCommNew
        '
        Me.BtnGdCommNew.BackColor = System.Drawing.Color.White
        Me.BtnGdCommNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdCommNew.FlatAppearance.BorderSize = 2
        Me.BtnGdCommNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdCommNew.ImageKey = "(none)"
        Me.BtnGdCommNew.Location = New System.Drawing.Point(272, 132)
        Me.BtnGdCommNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdCommNew.Name = "BtnGdCommNew"
        Me.BtnGdCommNew.Size = New System.Drawing.Size(56, 24)
        Me.BtnGdCommNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Save
        Me.BtnGdCommNew.TabIndex = 466
        Me.BtnGdCommNew.Text = "F2.Add"
        Me.BtnGdCommNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGdCommNew.UseVisualStyleBackColor = False
        '
        'BtnGdCommRem
        '
        Me.BtnGdCommRem.BackColor = System.Drawing.Color.White
        Me.BtnGdCommRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdCommRem.FlatAppearance.BorderSize = 2
        Me.BtnGdCommRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdCommRem.ForeColor = System.Drawing.Color.Red
        Me.BtnGdCommRem.Location = New System.Drawing.Point(409, 132)
        Me.BtnGdCommRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdCommRem.Name = "BtnGdCommRem"
        Me.BtnGdCommRem.Size = New System.Drawing.Size(71, 24)
        Me.BtnGdCommRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Save
        Me.BtnGdCommRem.TabIndex = 461
        Me.BtnGdCommRem.Text = "F4.Remove"
        Me.BtnGdCommRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGdCommRem.UseVisualStyleBackColor = False
        '
        'DgGDComm
        '
        Me.DgGDComm.AllowUserToAddRows = False
        Me.DgGDComm.BackgroundColor = System.Drawing.Color.White
        Me.DgGDComm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGdComSlab, Me.DgGdComElg, Me.DgGdComRt, Me.DgGdComAmt, Me.DgGdComGSrno, Me.DgGdComSrno})
        Me.DgGDComm.Location = New System.Drawing.Point(6, 4)
        Me.DgGDComm.MultiSelect = False
        Me.DgGDComm.Name = "DgGDComm"
        Me.DgGDComm.RowHeadersWidth = 5
        Me.DgGDComm.RowTemplate.Height = 18
        Me.DgGDComm.Size = New System.Drawing.Size(473, 123)
        Me.DgGDComm.TabIndex = 9
        '
        'DgGdComSlab
        '
        Me.DgGdComSlab.DataPropertyName = "QDESC"
        Me.DgGdComSlab.HeaderText = "Slab"
        Me.DgGdComSlab.Name = "DgGdComSlab"
        Me.DgGdComSlab.ReadOnly = True
        Me.DgGdComSlab.Width = 250
        '
        'DgGdComElg
        '
        Me.DgGdComElg.DataPropertyName = "QVAL"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGdComElg.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgGdComElg.HeaderText = "Eligible"
        Me.DgGdComElg.Name = "DgGdComElg"
        Me.DgGdComElg.ReadOnly = True
        Me.DgGdComElg.Width = 80
        '
        'DgGdComRt
        '
        Me.DgGdComRt.DataPropertyName = "QCLR"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGdComRt.DefaultCellStyle = DataGridViewCellStyle25
        Me.DgGdComRt.HeaderText = "Rate"
        Me.DgGdComRt.Name = "DgGdComRt"
        Me.DgGdComRt.ReadOnly = True
        Me.DgGdComRt.Width = 35
        '
        'DgGdComAmt
        '
        Me.DgGdComAmt.DataPropertyName = "QBal"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGdComAmt.DefaultCellStyle = DataGridViewCellStyle26
        Me.DgGdComAmt.HeaderText = "Amount"
        Me.DgGdComAmt.Name = "DgGdComAmt"
        Me.DgGdComAmt.ReadOnly = True
        Me.DgGdComAmt.Width = 80
        '
        'DgGdComGSrno
        '
        Me.DgGdComGSrno.DataPropertyName = "GSrno"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGdComGSrno.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgGdComGSrno.HeaderText = "GSrno"
        Me.DgGdComGSrno.Name = "DgGdComGSrno"
        Me.DgGdComGSrno.Width = 5
        '
        'DgGdComSrno
        '
        Me.DgGdComSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGdComSrno.DefaultCellStyle = DataGridViewCellStyle28
        Me.DgGdComSrno.HeaderText = "Srno"
        Me.DgGdComSrno.Name = "DgGdComSrno"
        Me.DgGdComSrno.ReadOnly = True
        Me.DgGdComSrno.Visible = False
        Me.DgGdComSrno.Width = 5
        '
        'BtnGdCommMod
        '
        Me.BtnGdCommMod.BackColor = System.Drawing.Color.White
        Me.BtnGdCommMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGdCommMod.FlatAppearance.BorderSize = 2
        Me.BtnGdCommMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGdCommMod.ForeColor = System.Drawing.Color.Black
        Me.BtnGdCommMod.ImageKey = "(none)"
        Me.BtnGdCommMod.Location = New System.Drawing.Point(336, 132)
        Me.BtnGdCommMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGdCommMod.Name = "BtnGdCommMod"
        Me.BtnGdCommMod.Size = New System.Drawing.Size(65, 24)
        Me.BtnGdCommMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Save
        Me.BtnGdCommMod.TabIndex = 467
        Me.BtnGdCommMod.Text = "F3.Modify"
        Me.BtnGdCommMod.UseVisualStyleBackColor = False
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 175
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        Me.DgPType.Width = 60
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.FillWeight = 70.0!
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        '
        'DgPMGSTNo
        '
        Me.DgPMGSTNo.DataPropertyName = "GSTNO"
        Me.DgPMGSTNo.HeaderText = "GST No."
        Me.DgPMGSTNo.Name = "DgPMGSTNo"
        Me.DgPMGSTNo.ReadOnly = True
        Me.DgPMGSTNo.Width = 150
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle29
        Me.DgPCLBAL.FillWeight = 80.0!
        Me.DgPCLBAL.HeaderText = "Balance"
        Me.DgPCLBAL.Name = "DgPCLBAL"
        Me.DgPCLBAL.ReadOnly = True
        '
        'DgPUDYMREGNO
        '
        Me.DgPUDYMREGNO.DataPropertyName = "UDYMREGNO"
        Me.DgPUDYMREGNO.HeaderText = "Udyam Reg. No."
        Me.DgPUDYMREGNO.Name = "DgPUDYMREGNO"
        Me.DgPUDYMREGNO.ReadOnly = True
        '
        'DgPArea
        '
        Me.DgPArea.DataPropertyName = "PArea"
        Me.DgPArea.HeaderText = "Area"
        Me.DgPArea.Name = "DgPArea"
        Me.DgPArea.ReadOnly = True
        '
        'DgPCity
        '
        Me.DgPCity.DataPropertyName = "PCity"
        Me.DgPCity.HeaderText = "City"
        Me.DgPCity.Name = "DgPCity"
        Me.DgPCity.ReadOnly = True
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'GPurcSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlGoodEntry)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.PnlGoods)
        Me.Controls.Add(Me.btnInvoiceSqNo)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.BtnChallanA5)
        Me.Controls.Add(Me.btnULed1)
        Me.Controls.Add(Me.btnVerifyGSTIN)
        Me.Controls.Add(Me.rdAllV)
        Me.Controls.Add(Me.rdSelectedV)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.PnlJWDetail)
        Me.Controls.Add(Me.PnlBatchHelp)
        Me.Controls.Add(Me.PnlCourierDet)
        Me.Controls.Add(Me.PnlGPurcInv)
        Me.Controls.Add(Me.PnlJWOutGdet)
        Me.Controls.Add(Me.PnlExport)
        Me.Controls.Add(Me.PnlViewRem)
        Me.Controls.Add(Me.PnlQDet)
        Me.Controls.Add(Me.PnlDCDet)
        Me.Controls.Add(Me.PnlOldGDet)
        Me.Controls.Add(Me.PnlShipDet)
        Me.Controls.Add(Me.PnlClrDetail)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.PnlClearance)
        Me.Controls.Add(Me.PnlClrDet)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGOtherDet)
        Me.Controls.Add(Me.PnlOrder1)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.PnlAddLs)
        Me.Controls.Add(Me.PnlGDComm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GPurcSale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GPurcSale"
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCash.ResumeLayout(False)
        Me.PnlCash.PerformLayout()
        Me.PnlInvDet.ResumeLayout(False)
        Me.PnlInvDet.PerformLayout()
        Me.PnlCourier.ResumeLayout(False)
        Me.PnlCourier.PerformLayout()
        Me.PnlDbCrNote.ResumeLayout(False)
        Me.PnlDbCrNote.PerformLayout()
        Me.PnlLogDNoteOpt.ResumeLayout(False)
        Me.PnlLogDNoteOpt.PerformLayout()
        Me.PnlOrder1.ResumeLayout(False)
        Me.PnlOrder1.PerformLayout()
        Me.PnlGoodEntry.ResumeLayout(False)
        Me.PnlGoodEntry.PerformLayout()
        Me.PnlCS26det.ResumeLayout(False)
        Me.PnlCS26det.PerformLayout()
        Me.PnlGValue.ResumeLayout(False)
        Me.PnlGValue.PerformLayout()
        Me.PnlExclTax.ResumeLayout(False)
        Me.PnlExclTax.PerformLayout()
        Me.PnlTaxes.ResumeLayout(False)
        Me.PnlTaxes.PerformLayout()
        Me.pnlDuty.ResumeLayout(False)
        Me.pnlDuty.PerformLayout()
        Me.pnlGarmStock.ResumeLayout(False)
        Me.PnlGarm.ResumeLayout(False)
        Me.PnlGarm.PerformLayout()
        Me.PnlQtyDed.ResumeLayout(False)
        Me.PnlQtyDed.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlASummary.ResumeLayout(False)
        Me.PnlASummary.PerformLayout()
        Me.PnlAInterest.ResumeLayout(False)
        Me.PnlAInterest.PerformLayout()
        Me.PnlGoods.ResumeLayout(False)
        Me.PnlGoods.PerformLayout()
        CType(Me.DgGoods, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlShipDet.ResumeLayout(False)
        Me.PnlShipDet.PerformLayout()
        Me.PnlOldGDet.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DgOldGDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlClrDetail.ResumeLayout(False)
        Me.PnlClrDetEntry.ResumeLayout(False)
        Me.PnlClrDetEntry.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlClrType.ResumeLayout(False)
        Me.PnlClrType.PerformLayout()
        Me.PnlClrDetGrid.ResumeLayout(False)
        Me.PnlClrDetGrid.PerformLayout()
        CType(Me.DgIPaid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlClearance.ResumeLayout(False)
        Me.PnlClearance.PerformLayout()
        Me.PnlClrMain.ResumeLayout(False)
        Me.PnlClrMain.PerformLayout()
        Me.PnlAddLs.ResumeLayout(False)
        Me.PnlAddLs.PerformLayout()
        Me.PnlDCDet.ResumeLayout(False)
        Me.PnlDCDet.PerformLayout()
        CType(Me.DgDCDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlViewRem.ResumeLayout(False)
        Me.PnlViewRem.PerformLayout()
        Me.PnlJWDetail.ResumeLayout(False)
        Me.PnlJWDetail.PerformLayout()
        Me.PnlGPurcInv.ResumeLayout(False)
        Me.PnlGPurcInv.PerformLayout()
        CType(Me.DgGPurcInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGOtherDet.ResumeLayout(False)
        Me.PnlGOtherDet.PerformLayout()
        Me.PnlExport.ResumeLayout(False)
        Me.PnlExport.PerformLayout()
        Me.PnlQDet.ResumeLayout(False)
        Me.PnlLotGrid.ResumeLayout(False)
        Me.PnlLotGrid.PerformLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLEntry.ResumeLayout(False)
        Me.PnlLEntry.PerformLayout()
        Me.PnlClrDet.ResumeLayout(False)
        Me.PnlClrDet.PerformLayout()
        Me.pnlBankCash.ResumeLayout(False)
        Me.pnlBankCash.PerformLayout()
        Me.PnlJWOutGdet.ResumeLayout(False)
        CType(Me.DgJWGDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgPartyMast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCourierDet.ResumeLayout(False)
        Me.PnlCourierDet.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlBatchHelp.ResumeLayout(False)
        Me.PnlBatchHelp.PerformLayout()
        CType(Me.DgBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGDComm.ResumeLayout(False)
        Me.PnlGDCommEnt.ResumeLayout(False)
        Me.PnlGDCommEnt.PerformLayout()
        Me.PnlGDCommGrd.ResumeLayout(False)
        Me.PnlGDCommGrd.PerformLayout()
        CType(Me.DgGDComm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
