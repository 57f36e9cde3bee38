Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.BtnGBack.BackColor = System.Drawing.Color.White
        Me.BtnGBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGBack.FlatAppearance.BorderSize = 2
        Me.BtnGBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGBack.ForeColor = System.Drawing.Color.Red
        Me.BtnGBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGBack.ImageKey = "(none)"
        Me.BtnGBack.Location = New System.Drawing.Point(749, 1)
        Me.BtnGBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGBack.Name = "BtnGBack"
        Me.BtnGBack.Size = New System.Drawing.Size(31, 25)
        Me.BtnGBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close
        Me.BtnGBack.TabIndex = 32
        Me.BtnGBack.Text = "X"
        Me.BtnGBack.UseVisualStyleBackColor = False
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(38, 106)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(51, 15)
        Me.LblQTY.TabIndex = 18
        Me.LblQTY.Text = "Quantity"
        '
        'TxtQTY
        '
        Me.TxtQTY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQTY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.AllowHelp = False
        Me.TxtQTY.AllowsNegative = False
        Me.TxtQTY.AllowsSpaces = True
        Me.TxtQTY.AllowType = False
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQTY.CharCase = False
        Me.TxtQTY.conStr = Nothing
        Me.TxtQTY.DecimalsPlaces = CType(3, Short)
        Me.TxtQTY.EnableHelpButton = False
        Me.TxtQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtQTY.HasParentCntrl = True
        Me.TxtQTY.HelpFieldName = ""
        Me.TxtQTY.HelpImage = Nothing
        Me.TxtQTY.HelpKeyField = ""
        Me.TxtQTY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.Location = New System.Drawing.Point(178, 103)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(96, 21)
        Me.TxtQTY.TabIndex = 5
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRATE
        '
        Me.TxtRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.AllowHelp = False
        Me.TxtRATE.AllowsNegative = False
        Me.TxtRATE.AllowsSpaces = True
        Me.TxtRATE.AllowType = False
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRATE.CharCase = False
        Me.TxtRATE.conStr = Nothing
        Me.TxtRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtRATE.EnableHelpButton = False
        Me.TxtRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtRATE.HasParentCntrl = True
        Me.TxtRATE.HelpFieldName = ""
        Me.TxtRATE.HelpImage = Nothing
        Me.TxtRATE.HelpKeyField = ""
        Me.TxtRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.Location = New System.Drawing.Point(178, 126)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(96, 21)
        Me.TxtRATE.TabIndex = 6
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlDuty
        '
        Me.pnlDuty.Controls.Add(Me.LblTotDuty)
        Me.pnlDuty.Controls.Add(Me.TxtTotDuty)
        Me.pnlDuty.Location = New System.Drawing.Point(23, 149)
        Me.pnlDuty.Name = "pnlDuty"
        Me.pnlDuty.Size = New System.Drawing.Size(256, 24)
        Me.pnlDuty.TabIndex = 8
        Me.pnlDuty.Visible = False
        '
        'LblTotDuty
        '
        Me.LblTotDuty.AutoSize = True
        Me.LblTotDuty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotDuty.Location = New System.Drawing.Point(15, 3)
        Me.LblTotDuty.Name = "LblTotDuty"
        Me.LblTotDuty.Size = New System.Drawing.Size(78, 15)
        Me.LblTotDuty.TabIndex = 472
        Me.LblTotDuty.Text = "Custom Duty"
        '
        'TxtTotDuty
        '
        Me.TxtTotDuty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTotDuty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotDuty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotDuty.AllowHelp = False
        Me.TxtTotDuty.AllowsNegative = False
        Me.TxtTotDuty.AllowsSpaces = True
        Me.TxtTotDuty.AllowType = False
        Me.TxtTotDuty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtTotDuty.BackColor = System.Drawing.Color.White
        Me.TxtTotDuty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotDuty.CharCase = False
        Me.TxtTotDuty.conStr = Nothing
        Me.TxtTotDuty.DecimalsPlaces = CType(3, Short)
        Me.TxtTotDuty.EnableHelpButton = False
        Me.TxtTotDuty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotDuty.ForeColor = System.Drawing.Color.Black
        Me.TxtTotDuty.HasParentCntrl = True
        Me.TxtTotDuty.HelpFieldName = ""
        Me.TxtTotDuty.HelpImage = Nothing
        Me.TxtTotDuty.HelpKeyField = ""
        Me.TxtTotDuty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTotDuty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotDuty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotDuty.Location = New System.Drawing.Point(155, 1)
        Me.TxtTotDuty.MaxValue = 999999999999999.0R
        Me.TxtTotDuty.MinValue = 0R
        Me.TxtTotDuty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtTotDuty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtTotDuty.Name = "TxtTotDuty"
        Me.TxtTotDuty.OpenHelpUp = False
        Me.TxtTotDuty.PinCode = False
        Me.TxtTotDuty.Size = New System.Drawing.Size(96, 21)
        Me.TxtTotDuty.TabIndex = 471
        Me.TxtTotDuty.TableName = ""
        Me.TxtTotDuty.Text = "0"
        Me.TxtTotDuty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtJEPAmt
        '
        Me.TxtJEPAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJEPAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJEPAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJEPAmt.AllowHelp = False
        Me.TxtJEPAmt.AllowsNegative = False
        Me.TxtJEPAmt.AllowsSpaces = True
        Me.TxtJEPAmt.AllowType = False
        Me.TxtJEPAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtJEPAmt.BackColor = System.Drawing.Color.White
        Me.TxtJEPAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtJEPAmt.CharCase = False
        Me.TxtJEPAmt.conStr = Nothing
        Me.TxtJEPAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtJEPAmt.EnableHelpButton = False
        Me.TxtJEPAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJEPAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtJEPAmt.HasParentCntrl = True
        Me.TxtJEPAmt.HelpFieldName = ""
        Me.TxtJEPAmt.HelpImage = Nothing
        Me.TxtJEPAmt.HelpKeyField = ""
        Me.TxtJEPAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJEPAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJEPAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJEPAmt.Location = New System.Drawing.Point(179, 225)
        Me.TxtJEPAmt.MaxValue = 999999999999999.0R
        Me.TxtJEPAmt.MinValue = 0R
        Me.TxtJEPAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtJEPAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtJEPAmt.Name = "TxtJEPAmt"
        Me.TxtJEPAmt.OpenHelpUp = False
        Me.TxtJEPAmt.PinCode = False
        Me.TxtJEPAmt.Size = New System.Drawing.Size(96, 21)
        Me.TxtJEPAmt.TabIndex = 664
        Me.TxtJEPAmt.TableName = ""
        Me.TxtJEPAmt.Text = "0"
        Me.TxtJEPAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtJEPAmt.Visible = False
        '
        'pnlGarmStock
        '
        Me.pnlGarmStock.BackColor = System.Drawing.Color.GhostWhite
        Me.pnlGarmStock.Controls.Add(Me.lblStkQTot)
        Me.pnlGarmStock.Controls.Add(Me.Label126)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ10)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ9)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ8)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ7)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ6)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ5)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ4)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ3)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ2)
        Me.pnlGarmStock.Controls.Add(Me.LblStkQ1)
        Me.pnlGarmStock.Location = New System.Drawing.Point(35, 97)
        Me.pnlGarmStock.Name = "pnlGarmStock"
        Me.pnlGarmStock.Size = New System.Drawing.Size(508, 28)
        Me.pnlGarmStock.TabIndex = 493
        Me.pnlGarmStock.Visible = False
        '
        'lblStkQTot
        '
        Me.lblStkQTot.BackColor = System.Drawing.Color.GreenYellow
        Me.lblStkQTot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStkQTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStkQTot.Location = New System.Drawing.Point(462, 3)
        Me.lblStkQTot.Name = "lblStkQTot"
        Me.lblStkQTot.Size = New System.Drawing.Size(42, 22)
        Me.lblStkQTot.TabIndex = 417
        Me.lblStkQTot.Text = "0"
        Me.lblStkQTot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(419, 7)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(44, 15)
        Me.Label126.TabIndex = 408
        Me.Label126.Text = "Stock"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblStkQ10
        '
        Me.LblStkQ10.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ10.Location = New System.Drawing.Point(378, 3)
        Me.LblStkQ10.Name = "LblStkQ10"
        Me.LblStkQ10.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ10.TabIndex = 416
        Me.LblStkQ10.Text = "0"
        Me.LblStkQ10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ9
        '
        Me.LblStkQ9.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ9.Location = New System.Drawing.Point(334, 3)
        Me.LblStkQ9.Name = "LblStkQ9"
        Me.LblStkQ9.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ9.TabIndex = 415
        Me.LblStkQ9.Text = "0"
        Me.LblStkQ9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ8
        '
        Me.LblStkQ8.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ8.Location = New System.Drawing.Point(293, 3)
        Me.LblStkQ8.Name = "LblStkQ8"
        Me.LblStkQ8.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ8.TabIndex = 414
        Me.LblStkQ8.Text = "0"
        Me.LblStkQ8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ7
        '
        Me.LblStkQ7.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ7.Location = New System.Drawing.Point(252, 3)
        Me.LblStkQ7.Name = "LblStkQ7"
        Me.LblStkQ7.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ7.TabIndex = 413
        Me.LblStkQ7.Text = "0"
        Me.LblStkQ7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ6
        '
        Me.LblStkQ6.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ6.Location = New System.Drawing.Point(211, 3)
        Me.LblStkQ6.Name = "LblStkQ6"
        Me.LblStkQ6.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ6.TabIndex = 412
        Me.LblStkQ6.Text = "0"
        Me.LblStkQ6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ5
        '
        Me.LblStkQ5.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ5.Location = New System.Drawing.Point(170, 3)
        Me.LblStkQ5.Name = "LblStkQ5"
        Me.LblStkQ5.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ5.TabIndex = 411
        Me.LblStkQ5.Text = "0"
        Me.LblStkQ5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ4
        '
        Me.LblStkQ4.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ4.Location = New System.Drawing.Point(129, 3)
        Me.LblStkQ4.Name = "LblStkQ4"
        Me.LblStkQ4.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ4.TabIndex = 410
        Me.LblStkQ4.Text = "0"
        Me.LblStkQ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ3
        '
        Me.LblStkQ3.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ3.Location = New System.Drawing.Point(88, 3)
        Me.LblStkQ3.Name = "LblStkQ3"
        Me.LblStkQ3.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ3.TabIndex = 409
        Me.LblStkQ3.Text = "0"
        Me.LblStkQ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ2
        '
        Me.LblStkQ2.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ2.Location = New System.Drawing.Point(47, 3)
        Me.LblStkQ2.Name = "LblStkQ2"
        Me.LblStkQ2.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ2.TabIndex = 408
        Me.LblStkQ2.Text = "0"
        Me.LblStkQ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStkQ1
        '
        Me.LblStkQ1.BackColor = System.Drawing.Color.Honeydew
        Me.LblStkQ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStkQ1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStkQ1.Location = New System.Drawing.Point(6, 3)
        Me.LblStkQ1.Name = "LblStkQ1"
        Me.LblStkQ1.Size = New System.Drawing.Size(33, 22)
        Me.LblStkQ1.TabIndex = 407
        Me.LblStkQ1.Text = "0"
        Me.LblStkQ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlGarm
        '
        Me.PnlGarm.Controls.Add(Me.Label125)
        Me.PnlGarm.Controls.Add(Me.TxtQ10)
        Me.PnlGarm.Controls.Add(Me.TxtQ9)
        Me.PnlGarm.Controls.Add(Me.TxtQ8)
        Me.PnlGarm.Controls.Add(Me.TxtQ7)
        Me.PnlGarm.Controls.Add(Me.TxtQ6)
        Me.PnlGarm.Controls.Add(Me.TxtQ5)
        Me.PnlGarm.Controls.Add(Me.TxtQ4)
        Me.PnlGarm.Controls.Add(Me.TxtQ3)
        Me.PnlGarm.Controls.Add(Me.TxtQ2)
        Me.PnlGarm.Controls.Add(Me.TxtQ1)
        Me.PnlGarm.Controls.Add(Me.TxtNetMRP)
        Me.PnlGarm.Controls.Add(Me.Label122)
        Me.PnlGarm.Controls.Add(Me.TxtQMRPDisc)
        Me.PnlGarm.Controls.Add(Me.TxtQMRPDiscRt)
        Me.PnlGarm.Controls.Add(Me.Label123)
        Me.PnlGarm.Controls.Add(Me.TxtMRP)
        Me.PnlGarm.Controls.Add(Me.Label124)
        Me.PnlGarm.Controls.Add(Me.LblGQ10)
        Me.PnlGarm.Controls.Add(Me.LblGQ9)
        Me.PnlGarm.Controls.Add(Me.LblGQ8)
        Me.PnlGarm.Controls.Add(Me.LblGQ7)
        Me.PnlGarm.Controls.Add(Me.LblGQ6)
        Me.PnlGarm.Controls.Add(Me.LblGQ5)
        Me.PnlGarm.Controls.Add(Me.LblGQ4)
        Me.PnlGarm.Controls.Add(Me.LblGQ3)
        Me.PnlGarm.Controls.Add(Me.LblGQ2)
        Me.PnlGarm.Controls.Add(Me.LblGQ1)
        Me.PnlGarm.Location = New System.Drawing.Point(35, 52)
        Me.PnlGarm.Name = "PnlGarm"
        Me.PnlGarm.Size = New System.Drawing.Size(745, 46)
        Me.PnlGarm.TabIndex = 3
        Me.PnlGarm.Visible = False
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(529, 5)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(57, 15)
        Me.Label125.TabIndex = 407
        Me.Label125.Text = "Discount"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtQ10
        '
        Me.TxtQ10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ10.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.AllowHelp = False
        Me.TxtQ10.AllowsNegative = False
        Me.TxtQ10.AllowsSpaces = True
        Me.TxtQ10.AllowType = False
        Me.TxtQ10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ10.CharCase = True
        Me.TxtQ10.conStr = Nothing
        Me.TxtQ10.DecimalsPlaces = CType(0, Short)
        Me.TxtQ10.EnableHelpButton = False
        Me.TxtQ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ10.ForeColor = System.Drawing.Color.Black
        Me.TxtQ10.HasParentCntrl = True
        Me.TxtQ10.HelpFieldName = ""
        Me.TxtQ10.HelpImage = Nothing
        Me.TxtQ10.HelpKeyField = ""
        Me.TxtQ10.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ10.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.Location = New System.Drawing.Point(378, 21)
        Me.TxtQ10.MaxLength = 5
        Me.TxtQ10.MaxValue = 999999999999999.0R
        Me.TxtQ10.MinValue = 0R
        Me.TxtQ10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ10.Name = "TxtQ10"
        Me.TxtQ10.OpenHelpUp = False
        Me.TxtQ10.PinCode = False
        Me.TxtQ10.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ10.TabIndex = 10
        Me.TxtQ10.TableName = ""
        Me.TxtQ10.Text = "0"
        Me.TxtQ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ9
        '
        Me.TxtQ9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ9.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.AllowHelp = False
        Me.TxtQ9.AllowsNegative = False
        Me.TxtQ9.AllowsSpaces = True
        Me.TxtQ9.AllowType = False
        Me.TxtQ9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ9.CharCase = True
        Me.TxtQ9.conStr = Nothing
        Me.TxtQ9.DecimalsPlaces = CType(0, Short)
        Me.TxtQ9.EnableHelpButton = False
        Me.TxtQ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ9.ForeColor = System.Drawing.Color.Black
        Me.TxtQ9.HasParentCntrl = True
        Me.TxtQ9.HelpFieldName = ""
        Me.TxtQ9.HelpImage = Nothing
        Me.TxtQ9.HelpKeyField = ""
        Me.TxtQ9.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ9.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.Location = New System.Drawing.Point(334, 21)
        Me.TxtQ9.MaxLength = 5
        Me.TxtQ9.MaxValue = 999999999999999.0R
        Me.TxtQ9.MinValue = 0R
        Me.TxtQ9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ9.Name = "TxtQ9"
        Me.TxtQ9.OpenHelpUp = False
        Me.TxtQ9.PinCode = False
        Me.TxtQ9.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ9.TabIndex = 9
        Me.TxtQ9.TableName = ""
        Me.TxtQ9.Text = "0"
        Me.TxtQ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ8
        '
        Me.TxtQ8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.AllowHelp = False
        Me.TxtQ8.AllowsNegative = False
        Me.TxtQ8.AllowsSpaces = True
        Me.TxtQ8.AllowType = False
        Me.TxtQ8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ8.CharCase = True
        Me.TxtQ8.conStr = Nothing
        Me.TxtQ8.DecimalsPlaces = CType(0, Short)
        Me.TxtQ8.EnableHelpButton = False
        Me.TxtQ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ8.ForeColor = System.Drawing.Color.Black
        Me.TxtQ8.HasParentCntrl = True
        Me.TxtQ8.HelpFieldName = ""
        Me.TxtQ8.HelpImage = Nothing
        Me.TxtQ8.HelpKeyField = ""
        Me.TxtQ8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.Location = New System.Drawing.Point(293, 21)
        Me.TxtQ8.MaxLength = 5
        Me.TxtQ8.MaxValue = 999999999999999.0R
        Me.TxtQ8.MinValue = 0R
        Me.TxtQ8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ8.Name = "TxtQ8"
        Me.TxtQ8.OpenHelpUp = False
        Me.TxtQ8.PinCode = False
        Me.TxtQ8.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ8.TabIndex = 8
        Me.TxtQ8.TableName = ""
        Me.TxtQ8.Text = "0"
        Me.TxtQ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ7
        '
        Me.TxtQ7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.AllowHelp = False
        Me.TxtQ7.AllowsNegative = False
        Me.TxtQ7.AllowsSpaces = True
        Me.TxtQ7.AllowType = False
        Me.TxtQ7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ7.CharCase = True
        Me.TxtQ7.conStr = Nothing
        Me.TxtQ7.DecimalsPlaces = CType(0, Short)
        Me.TxtQ7.EnableHelpButton = False
        Me.TxtQ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ7.ForeColor = System.Drawing.Color.Black
        Me.TxtQ7.HasParentCntrl = True
        Me.TxtQ7.HelpFieldName = ""
        Me.TxtQ7.HelpImage = Nothing
        Me.TxtQ7.HelpKeyField = ""
        Me.TxtQ7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.Location = New System.Drawing.Point(252, 21)
        Me.TxtQ7.MaxLength = 5
        Me.TxtQ7.MaxValue = 999999999999999.0R
        Me.TxtQ7.MinValue = 0R
        Me.TxtQ7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ7.Name = "TxtQ7"
        Me.TxtQ7.OpenHelpUp = False
        Me.TxtQ7.PinCode = False
        Me.TxtQ7.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ7.TabIndex = 7
        Me.TxtQ7.TableName = ""
        Me.TxtQ7.Text = "0"
        Me.TxtQ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ6
        '
        Me.TxtQ6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.AllowHelp = False
        Me.TxtQ6.AllowsNegative = False
        Me.TxtQ6.AllowsSpaces = True
        Me.TxtQ6.AllowType = False
        Me.TxtQ6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ6.CharCase = True
        Me.TxtQ6.conStr = Nothing
        Me.TxtQ6.DecimalsPlaces = CType(0, Short)
        Me.TxtQ6.EnableHelpButton = False
        Me.TxtQ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ6.ForeColor = System.Drawing.Color.Black
        Me.TxtQ6.HasParentCntrl = True
        Me.TxtQ6.HelpFieldName = ""
        Me.TxtQ6.HelpImage = Nothing
        Me.TxtQ6.HelpKeyField = ""
        Me.TxtQ6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.Location = New System.Drawing.Point(211, 21)
        Me.TxtQ6.MaxLength = 5
        Me.TxtQ6.MaxValue = 999999999999999.0R
        Me.TxtQ6.MinValue = 0R
        Me.TxtQ6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ6.Name = "TxtQ6"
        Me.TxtQ6.OpenHelpUp = False
        Me.TxtQ6.PinCode = False
        Me.TxtQ6.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ6.TabIndex = 6
        Me.TxtQ6.TableName = ""
        Me.TxtQ6.Text = "0"
        Me.TxtQ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ5
        '
        Me.TxtQ5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.AllowHelp = False
        Me.TxtQ5.AllowsNegative = False
        Me.TxtQ5.AllowsSpaces = True
        Me.TxtQ5.AllowType = False
        Me.TxtQ5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ5.CharCase = True
        Me.TxtQ5.conStr = Nothing
        Me.TxtQ5.DecimalsPlaces = CType(0, Short)
        Me.TxtQ5.EnableHelpButton = False
        Me.TxtQ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ5.ForeColor = System.Drawing.Color.Black
        Me.TxtQ5.HasParentCntrl = True
        Me.TxtQ5.HelpFieldName = ""
        Me.TxtQ5.HelpImage = Nothing
        Me.TxtQ5.HelpKeyField = ""
        Me.TxtQ5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.Location = New System.Drawing.Point(170, 21)
        Me.TxtQ5.MaxLength = 5
        Me.TxtQ5.MaxValue = 999999999999999.0R
        Me.TxtQ5.MinValue = 0R
        Me.TxtQ5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ5.Name = "TxtQ5"
        Me.TxtQ5.OpenHelpUp = False
        Me.TxtQ5.PinCode = False
        Me.TxtQ5.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ5.TabIndex = 5
        Me.TxtQ5.TableName = ""
        Me.TxtQ5.Text = "0"
        Me.TxtQ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ4
        '
        Me.TxtQ4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.AllowHelp = False
        Me.TxtQ4.AllowsNegative = False
        Me.TxtQ4.AllowsSpaces = True
        Me.TxtQ4.AllowType = False
        Me.TxtQ4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ4.CharCase = True
        Me.TxtQ4.conStr = Nothing
        Me.TxtQ4.DecimalsPlaces = CType(0, Short)
        Me.TxtQ4.EnableHelpButton = False
        Me.TxtQ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ4.ForeColor = System.Drawing.Color.Black
        Me.TxtQ4.HasParentCntrl = True
        Me.TxtQ4.HelpFieldName = ""
        Me.TxtQ4.HelpImage = Nothing
        Me.TxtQ4.HelpKeyField = ""
        Me.TxtQ4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.Location = New System.Drawing.Point(129, 21)
        Me.TxtQ4.MaxLength = 5
        Me.TxtQ4.MaxValue = 999999999999999.0R
        Me.TxtQ4.MinValue = 0R
        Me.TxtQ4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ4.Name = "TxtQ4"
        Me.TxtQ4.OpenHelpUp = False
        Me.TxtQ4.PinCode = False
        Me.TxtQ4.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ4.TabIndex = 4
        Me.TxtQ4.TableName = ""
        Me.TxtQ4.Text = "0"
        Me.TxtQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ3
        '
        Me.TxtQ3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.AllowHelp = False
        Me.TxtQ3.AllowsNegative = False
        Me.TxtQ3.AllowsSpaces = True
        Me.TxtQ3.AllowType = False
        Me.TxtQ3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ3.CharCase = True
        Me.TxtQ3.conStr = Nothing
        Me.TxtQ3.DecimalsPlaces = CType(0, Short)
        Me.TxtQ3.EnableHelpButton = False
        Me.TxtQ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ3.ForeColor = System.Drawing.Color.Black
        Me.TxtQ3.HasParentCntrl = True
        Me.TxtQ3.HelpFieldName = ""
        Me.TxtQ3.HelpImage = Nothing
        Me.TxtQ3.HelpKeyField = ""
        Me.TxtQ3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.Location = New System.Drawing.Point(88, 21)
        Me.TxtQ3.MaxLength = 5
        Me.TxtQ3.MaxValue = 999999999999999.0R
        Me.TxtQ3.MinValue = 0R
        Me.TxtQ3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ3.Name = "TxtQ3"
        Me.TxtQ3.OpenHelpUp = False
        Me.TxtQ3.PinCode = False
        Me.TxtQ3.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ3.TabIndex = 3
        Me.TxtQ3.TableName = ""
        Me.TxtQ3.Text = "0"
        Me.TxtQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ2
        '
        Me.TxtQ2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.AllowHelp = False
        Me.TxtQ2.AllowsNegative = False
        Me.TxtQ2.AllowsSpaces = True
        Me.TxtQ2.AllowType = False
        Me.TxtQ2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ2.CharCase = True
        Me.TxtQ2.conStr = Nothing
        Me.TxtQ2.DecimalsPlaces = CType(0, Short)
        Me.TxtQ2.EnableHelpButton = False
        Me.TxtQ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ2.ForeColor = System.Drawing.Color.Black
        Me.TxtQ2.HasParentCntrl = True
        Me.TxtQ2.HelpFieldName = ""
        Me.TxtQ2.HelpImage = Nothing
        Me.TxtQ2.HelpKeyField = ""
        Me.TxtQ2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.Location = New System.Drawing.Point(47, 21)
        Me.TxtQ2.MaxLength = 5
        Me.TxtQ2.MaxValue = 999999999999999.0R
        Me.TxtQ2.MinValue = 0R
        Me.TxtQ2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ2.Name = "TxtQ2"
        Me.TxtQ2.OpenHelpUp = False
        Me.TxtQ2.PinCode = False
        Me.TxtQ2.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ2.TabIndex = 2
        Me.TxtQ2.TableName = ""
        Me.TxtQ2.Text = "0"
        Me.TxtQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ1
        '
        Me.TxtQ1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.AllowHelp = False
        Me.TxtQ1.AllowsNegative = False
        Me.TxtQ1.AllowsSpaces = True
        Me.TxtQ1.AllowType = False
        Me.TxtQ1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQ1.CharCase = True
        Me.TxtQ1.conStr = Nothing
        Me.TxtQ1.DecimalsPlaces = CType(0, Short)
        Me.TxtQ1.EnableHelpButton = False
        Me.TxtQ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ1.ForeColor = System.Drawing.Color.Black
        Me.TxtQ1.HasParentCntrl = True
        Me.TxtQ1.HelpFieldName = ""
        Me.TxtQ1.HelpImage = Nothing
        Me.TxtQ1.HelpKeyField = ""
        Me.TxtQ1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.Location = New System.Drawing.Point(6, 21)
        Me.TxtQ1.MaxLength = 5
        Me.TxtQ1.MaxValue = 999999999999999.0R
        Me.TxtQ1.MinValue = 0R
        Me.TxtQ1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQ1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQ1.Name = "TxtQ1"
        Me.TxtQ1.OpenHelpUp = False
        Me.TxtQ1.PinCode = False
        Me.TxtQ1.Size = New System.Drawing.Size(33, 21)
        Me.TxtQ1.TabIndex = 1
        Me.TxtQ1.TableName = ""
        Me.TxtQ1.Text = "0"
        Me.TxtQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNetMRP
        '
        Me.TxtNetMRP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNetMRP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNetMRP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNetMRP.AllowHelp = False
        Me.TxtNetMRP.AllowsNegative = False
        Me.TxtNetMRP.AllowsSpaces = True
        Me.TxtNetMRP.AllowType = False
        Me.TxtNetMRP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtNetMRP.CharCase = True
        Me.TxtNetMRP.conStr = Nothing
        Me.TxtNetMRP.DecimalsPlaces = CType(0, Short)
        Me.TxtNetMRP.Enabled = False
        Me.TxtNetMRP.EnableHelpButton = False
        Me.TxtNetMRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetMRP.ForeColor = System.Drawing.Color.Black
        Me.TxtNetMRP.HasParentCntrl = True
        Me.TxtNetMRP.HelpFieldName = ""
        Me.TxtNetMRP.HelpImage = Nothing
        Me.TxtNetMRP.HelpKeyField = ""
        Me.TxtNetMRP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNetMRP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNetMRP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNetMRP.Location = New System.Drawing.Point(590, 21)
        Me.TxtNetMRP.MaxLength = 11
        Me.TxtNetMRP.MaxValue = 999999999999999.0R
        Me.TxtNetMRP.MinValue = 0R
        Me.TxtNetMRP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtNetMRP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtNetMRP.Name = "TxtNetMRP"
        Me.TxtNetMRP.OpenHelpUp = False
        Me.TxtNetMRP.PinCode = False
        Me.TxtNetMRP.Size = New System.Drawing.Size(58, 21)
        Me.TxtNetMRP.TabIndex = 14
        Me.TxtNetMRP.TableName = ""
        Me.TxtNetMRP.Text = "0"
        Me.TxtNetMRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(590, 4)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(58, 15)
        Me.Label122.TabIndex = 395
        Me.Label122.Text = "Net"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtQMRPDisc
        '
        Me.TxtQMRPDisc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQMRPDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQMRPDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQMRPDisc.AllowHelp = False
        Me.TxtQMRPDisc.AllowsNegative = False
        Me.TxtQMRPDisc.AllowsSpaces = True
        Me.TxtQMRPDisc.AllowType = False
        Me.TxtQMRPDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQMRPDisc.CharCase = True
        Me.TxtQMRPDisc.conStr = Nothing
        Me.TxtQMRPDisc.DecimalsPlaces = CType(0, Short)
        Me.TxtQMRPDisc.EnableHelpButton = False
        Me.TxtQMRPDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQMRPDisc.ForeColor = System.Drawing.Color.Black
        Me.TxtQMRPDisc.HasParentCntrl = True
        Me.TxtQMRPDisc.HelpFieldName = ""
        Me.TxtQMRPDisc.HelpImage = Nothing
        Me.TxtQMRPDisc.HelpKeyField = ""
        Me.TxtQMRPDisc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQMRPDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQMRPDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQMRPDisc.Location = New System.Drawing.Point(529, 21)
        Me.TxtQMRPDisc.MaxLength = 11
        Me.TxtQMRPDisc.MaxValue = 999999999999999.0R
        Me.TxtQMRPDisc.MinValue = 0R
        Me.TxtQMRPDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQMRPDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQMRPDisc.Name = "TxtQMRPDisc"
        Me.TxtQMRPDisc.OpenHelpUp = False
        Me.TxtQMRPDisc.PinCode = False
        Me.TxtQMRPDisc.Size = New System.Drawing.Size(57, 21)
        Me.TxtQMRPDisc.TabIndex = 13
        Me.TxtQMRPDisc.TableName = ""
        Me.TxtQMRPDisc.Text = "0"
        Me.TxtQMRPDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQMRPDiscRt
        '
        Me.TxtQMRPDiscRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQMRPDiscRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQMRPDiscRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQMRPDiscRt.AllowHelp = False
        Me.TxtQMRPDiscRt.AllowsNegative = False
        Me.TxtQMRPDiscRt.AllowsSpaces = True
        Me.TxtQMRPDiscRt.AllowType = False
        Me.TxtQMRPDiscRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtQMRPDiscRt.CharCase = True
        Me.TxtQMRPDiscRt.conStr = Nothing
        Me.TxtQMRPDiscRt.DecimalsPlaces = CType(2, Short)
        Me.TxtQMRPDiscRt.EnableHelpButton = False
        Me.TxtQMRPDiscRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQMRPDiscRt.ForeColor = System.Drawing.Color.Black
        Me.TxtQMRPDiscRt.HasParentCntrl = True
        Me.TxtQMRPDiscRt.HelpFieldName = ""
        Me.TxtQMRPDiscRt.HelpImage = Nothing
        Me.TxtQMRPDiscRt.HelpKeyField = ""
        Me.TxtQMRPDiscRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQMRPDiscRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQMRPDiscRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQMRPDiscRt.Location = New System.Drawing.Point(478, 21)
        Me.TxtQMRPDiscRt.MaxLength = 11
        Me.TxtQMRPDiscRt.MaxValue = 999999999999999.0R
        Me.TxtQMRPDiscRt.MinValue = 0R
        Me.TxtQMRPDiscRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtQMRPDiscRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtQMRPDiscRt.Name = "TxtQMRPDiscRt"
        Me.TxtQMRPDiscRt.OpenHelpUp = False
        Me.TxtQMRPDiscRt.PinCode = False
        Me.TxtQMRPDiscRt.Size = New System.Drawing.Size(41, 21)
        Me.TxtQMRPDiscRt.TabIndex = 12
        Me.TxtQMRPDiscRt.TableName = ""
        Me.TxtQMRPDiscRt.Text = "0"
        Me.TxtQMRPDiscRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(478, 4)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(43, 15)
        Me.Label123.TabIndex = 390
        Me.Label123.Text = "Disc%"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtMRP
        '
        Me.TxtMRP.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMRP.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMRP.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMRP.AllowHelp = False
        Me.TxtMRP.AllowsNegative = False
        Me.TxtMRP.AllowsSpaces = True
        Me.TxtMRP.AllowType = False
        Me.TxtMRP.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Capital
        Me.TxtMRP.CharCase = True
        Me.TxtMRP.conStr = Nothing
        Me.TxtMRP.DecimalsPlaces = CType(0, Short)
        Me.TxtMRP.EnableHelpButton = False
        Me.TxtMRP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMRP.ForeColor = System.Drawing.Color.Black
        Me.TxtMRP.HasParentCntrl = True
        Me.TxtMRP.HelpFieldName = ""
        Me.TxtMRP.HelpImage = Nothing
        Me.TxtMRP.HelpKeyField = ""
        Me.TxtMRP.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMRP.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMRP.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMRP.Location = New System.Drawing.Point(418, 21)
        Me.TxtMRP.MaxLength = 11
        Me.TxtMRP.MaxValue = 999999999999999.0R
        Me.TxtMRP.MinValue = 0R
        Me.TxtMRP.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NA
        Me.TxtMRP.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtMRP.Name = "TxtMRP"
        Me.TxtMRP.OpenHelpUp = False
        Me.TxtMRP.PinCode = False
        Me.TxtMRP.Size = New System.Drawing.Size(54, 21)
        Me.TxtMRP.TabIndex = 11
        Me.TxtMRP.TableName = ""
        Me.TxtMRP.Text = "0"
        Me.TxtMRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(418, 4)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(55, 15)
        Me.Label124.TabIndex = 388
        Me.Label124.Text = "M.R.P."
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ10
        '
        Me.LblGQ10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ10.Location = New System.Drawing.Point(378, 5)
        Me.LblGQ10.Name = "LblGQ10"
        Me.LblGQ10.Size = New System.Drawing.Size(33, 15)
        Me.LblGQ10.TabIndex = 387
        Me.LblGQ10.Text = "Q-10"
    End Sub
End Class
End Namespace
