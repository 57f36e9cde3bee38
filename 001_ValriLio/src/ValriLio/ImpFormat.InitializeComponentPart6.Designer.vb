Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtYLn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtYLn.CharCase = False
        Me.TxtYLn.conStr = Nothing
        Me.TxtYLn.DecimalsPlaces = CType(0, Short)
        Me.TxtYLn.Enabled = False
        Me.TxtYLn.EnableHelpButton = False
        Me.TxtYLn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtYLn.ForeColor = System.Drawing.Color.Black
        Me.TxtYLn.HasParentCntrl = True
        Me.TxtYLn.HelpFieldName = ""
        Me.TxtYLn.HelpImage = Nothing
        Me.TxtYLn.HelpKeyField = ""
        Me.TxtYLn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtYLn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtYLn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtYLn.Location = New System.Drawing.Point(147, 144)
        Me.TxtYLn.MaxLength = 11
        Me.TxtYLn.MaxValue = 999999999999999.0R
        Me.TxtYLn.MinValue = 0.0R
        Me.TxtYLn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.InNum
        Me.TxtYLn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ValueDar
        Me.TxtYLn.Name = "TxtYLn"
        Me.TxtYLn.OpenHelpUp = False
        Me.TxtYLn.PinCode = False
        Me.TxtYLn.Size = New System.Drawing.Size(39, 21)
        Me.TxtYLn.TabIndex = 7
        Me.TxtYLn.TableName = ""
        Me.TxtYLn.Text = "0"
        Me.TxtYLn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtYSt
        '
        Me.TxtYSt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtYSt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtYSt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtYSt.AllowHelp = False
        Me.TxtYSt.AllowsNegative = False
        Me.TxtYSt.AllowsSpaces = True
        Me.TxtYSt.AllowType = False
        Me.TxtYSt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.sensitive
        Me.TxtYSt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtYSt.CharCase = False
        Me.TxtYSt.conStr = Nothing
        Me.TxtYSt.DecimalsPlaces = CType(0, Short)
        Me.TxtYSt.Enabled = False
        Me.TxtYSt.EnableHelpButton = False
        Me.TxtYSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtYSt.ForeColor = System.Drawing.Color.Black
        Me.TxtYSt.HasParentCntrl = True
        Me.TxtYSt.HelpFieldName = ""
        Me.TxtYSt.HelpImage = Nothing
        Me.TxtYSt.HelpKeyField = ""
        Me.TxtYSt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtYSt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtYSt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtYSt.Location = New System.Drawing.Point(88, 144)
        Me.TxtYSt.MaxLength = 11
        Me.TxtYSt.MaxValue = 999999999999999.0R
        Me.TxtYSt.MinValue = 0.0R
        Me.TxtYSt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.InNum
        Me.TxtYSt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ValueDar
        Me.TxtYSt.Name = "TxtYSt"
        Me.TxtYSt.OpenHelpUp = False
        Me.TxtYSt.PinCode = False
        Me.TxtYSt.Size = New System.Drawing.Size(39, 21)
        Me.TxtYSt.TabIndex = 6
        Me.TxtYSt.TableName = ""
        Me.TxtYSt.Text = "0"
        Me.TxtYSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 15)
        Me.Label7.TabIndex = 323
        Me.Label7.Text = "Month"
        '
        'TxtMLn
        '
        Me.TxtMLn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMLn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMLn.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMLn.AllowHelp = False
        Me.TxtMLn.AllowsNegative = False
        Me.TxtMLn.AllowsSpaces = True
        Me.TxtMLn.AllowType = False
        Me.TxtMLn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.sensitive
        Me.TxtMLn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMLn.CharCase = False
        Me.TxtMLn.conStr = Nothing
        Me.TxtMLn.DecimalsPlaces = CType(0, Short)
        Me.TxtMLn.Enabled = False
        Me.TxtMLn.EnableHelpButton = False
        Me.TxtMLn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMLn.ForeColor = System.Drawing.Color.Black
        Me.TxtMLn.HasParentCntrl = True
        Me.TxtMLn.HelpFieldName = ""
        Me.TxtMLn.HelpImage = Nothing
        Me.TxtMLn.HelpKeyField = ""
        Me.TxtMLn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMLn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMLn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMLn.Location = New System.Drawing.Point(147, 119)
        Me.TxtMLn.MaxLength = 11
        Me.TxtMLn.MaxValue = 999999999999999.0R
        Me.TxtMLn.MinValue = 0.0R
        Me.TxtMLn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.InNum
        Me.TxtMLn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ValueDar
        Me.TxtMLn.Name = "TxtMLn"
        Me.TxtMLn.OpenHelpUp = False
        Me.TxtMLn.PinCode = False
        Me.TxtMLn.Size = New System.Drawing.Size(39, 21)
        Me.TxtMLn.TabIndex = 5
        Me.TxtMLn.TableName = ""
        Me.TxtMLn.Text = "0"
        Me.TxtMLn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMSt
        '
        Me.TxtMSt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMSt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMSt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMSt.AllowHelp = False
        Me.TxtMSt.AllowsNegative = False
        Me.TxtMSt.AllowsSpaces = True
        Me.TxtMSt.AllowType = False
        Me.TxtMSt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.sensitive
        Me.TxtMSt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMSt.CharCase = False
        Me.TxtMSt.conStr = Nothing
        Me.TxtMSt.DecimalsPlaces = CType(0, Short)
        Me.TxtMSt.Enabled = False
        Me.TxtMSt.EnableHelpButton = False
        Me.TxtMSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMSt.ForeColor = System.Drawing.Color.Black
        Me.TxtMSt.HasParentCntrl = True
        Me.TxtMSt.HelpFieldName = ""
        Me.TxtMSt.HelpImage = Nothing
        Me.TxtMSt.HelpKeyField = ""
        Me.TxtMSt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMSt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMSt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMSt.Location = New System.Drawing.Point(88, 119)
        Me.TxtMSt.MaxLength = 11
        Me.TxtMSt.MaxValue = 999999999999999.0R
        Me.TxtMSt.MinValue = 0.0R
        Me.TxtMSt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.InNum
        Me.TxtMSt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ValueDar
        Me.TxtMSt.Name = "TxtMSt"
        Me.TxtMSt.OpenHelpUp = False
        Me.TxtMSt.PinCode = False
        Me.TxtMSt.Size = New System.Drawing.Size(39, 21)
        Me.TxtMSt.TabIndex = 4
        Me.TxtMSt.TableName = ""
        Me.TxtMSt.Text = "0"
        Me.TxtMSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 15)
        Me.Label6.TabIndex = 320
        Me.Label6.Text = "Day"
        '
        'TxtDLn
        '
        Me.TxtDLn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDLn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDLn.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDLn.AllowHelp = False
        Me.TxtDLn.AllowsNegative = False
        Me.TxtDLn.AllowsSpaces = True
        Me.TxtDLn.AllowType = False
        Me.TxtDLn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.sensitive
        Me.TxtDLn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDLn.CharCase = False
        Me.TxtDLn.conStr = Nothing
        Me.TxtDLn.DecimalsPlaces = CType(0, Short)
        Me.TxtDLn.Enabled = False
        Me.TxtDLn.EnableHelpButton = False
        Me.TxtDLn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDLn.ForeColor = System.Drawing.Color.Black
        Me.TxtDLn.HasParentCntrl = True
        Me.TxtDLn.HelpFieldName = ""
        Me.TxtDLn.HelpImage = Nothing
        Me.TxtDLn.HelpKeyField = ""
        Me.TxtDLn.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDLn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDLn.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDLn.Location = New System.Drawing.Point(147, 95)
        Me.TxtDLn.MaxLength = 11
        Me.TxtDLn.MaxValue = 999999999999999.0R
        Me.TxtDLn.MinValue = 0.0R
        Me.TxtDLn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.InNum
        Me.TxtDLn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ValueDar
        Me.TxtDLn.Name = "TxtDLn"
        Me.TxtDLn.OpenHelpUp = False
        Me.TxtDLn.PinCode = False
        Me.TxtDLn.Size = New System.Drawing.Size(39, 21)
        Me.TxtDLn.TabIndex = 3
        Me.TxtDLn.TableName = ""
        Me.TxtDLn.Text = "0"
        Me.TxtDLn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(144, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 15)
        Me.Label3.TabIndex = 319
        Me.Label3.Text = "Length"
        '
        'TxtDSt
        '
        Me.TxtDSt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDSt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDSt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDSt.AllowHelp = False
        Me.TxtDSt.AllowsNegative = False
        Me.TxtDSt.AllowsSpaces = True
        Me.TxtDSt.AllowType = False
        Me.TxtDSt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.sensitive
        Me.TxtDSt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDSt.CharCase = False
        Me.TxtDSt.conStr = Nothing
        Me.TxtDSt.DecimalsPlaces = CType(0, Short)
        Me.TxtDSt.Enabled = False
        Me.TxtDSt.EnableHelpButton = False
        Me.TxtDSt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDSt.ForeColor = System.Drawing.Color.Black
        Me.TxtDSt.HasParentCntrl = True
        Me.TxtDSt.HelpFieldName = ""
        Me.TxtDSt.HelpImage = Nothing
        Me.TxtDSt.HelpKeyField = ""
        Me.TxtDSt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDSt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDSt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDSt.Location = New System.Drawing.Point(88, 95)
        Me.TxtDSt.MaxLength = 11
        Me.TxtDSt.MaxValue = 999999999999999.0R
        Me.TxtDSt.MinValue = 0.0R
        Me.TxtDSt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.InNum
        Me.TxtDSt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ValueDar
        Me.TxtDSt.Name = "TxtDSt"
        Me.TxtDSt.OpenHelpUp = False
        Me.TxtDSt.PinCode = False
        Me.TxtDSt.Size = New System.Drawing.Size(39, 21)
        Me.TxtDSt.TabIndex = 2
        Me.TxtDSt.TableName = ""
        Me.TxtDSt.Text = "0"
        Me.TxtDSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(75, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 15)
        Me.Label5.TabIndex = 317
        Me.Label5.Text = "Start From"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label9.Size = New System.Drawing.Size(227, 27)
        Me.Label9.TabIndex = 329
        Me.Label9.Text = "Date Field Format Setup"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlMapColSetup
        '
        Me.PnlMapColSetup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlMapColSetup.Controls.Add(Me.Label51)
        Me.PnlMapColSetup.Controls.Add(Me.CboDefVal)
        Me.PnlMapColSetup.Controls.Add(Me.BtnBackM)
        Me.PnlMapColSetup.Controls.Add(Me.DgDbColumn)
        Me.PnlMapColSetup.Controls.Add(Me.Label15)
        Me.PnlMapColSetup.Location = New System.Drawing.Point(507, 104)
        Me.PnlMapColSetup.Name = "PnlMapColSetup"
        Me.PnlMapColSetup.Size = New System.Drawing.Size(274, 333)
        Me.PnlMapColSetup.TabIndex = 363
        Me.PnlMapColSetup.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(3, 29)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(147, 14)
        Me.Label51.TabIndex = 380
        Me.Label51.Text = "Default Value (if not mapped)"
        '
        'CboDefVal
        '
        Me.CboDefVal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDefVal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboDefVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDefVal.FormattingEnabled = True
        Me.CboDefVal.Location = New System.Drawing.Point(160, 25)
        Me.CboDefVal.Name = "CboDefVal"
        Me.CboDefVal.Size = New System.Drawing.Size(109, 23)
        Me.CboDefVal.TabIndex = 379
        '
        'BtnBackM
        '
        Me.BtnBackM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackM.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBackM.FlatAppearance.BorderSize = 3
        Me.BtnBackM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackM.Location = New System.Drawing.Point(232, 0)
        Me.BtnBackM.Name = "BtnBackM"
        Me.BtnBackM.Size = New System.Drawing.Size(42, 22)
        Me.BtnBackM.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._15
        Me.BtnBackM.TabIndex = 359
        Me.BtnBackM.TabStop = False
        Me.BtnBackM.Text = "Back"
        Me.BtnBackM.UseVisualStyleBackColor = False
        '
        'DgDbColumn
        '
        Me.DgDbColumn.AllowUserToAddRows = False
        Me.DgDbColumn.AllowUserToDeleteRows = False
        Me.DgDbColumn.AllowUserToResizeRows = False
        Me.DgDbColumn.BackgroundColor = System.Drawing.Color.SeaShell
        Me.DgDbColumn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgDbColumn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgCheckValue, Me.DgSheetColValue, Me.DgCheckValueId})
        Me.DgDbColumn.Location = New System.Drawing.Point(3, 50)
        Me.DgDbColumn.MultiSelect = False
        Me.DgDbColumn.Name = "DgDbColumn"
        Me.DgDbColumn.RowHeadersWidth = 5
        Me.DgDbColumn.RowTemplate.Height = 18
        Me.DgDbColumn.Size = New System.Drawing.Size(266, 277)
        Me.DgDbColumn.TabIndex = 358
        '
        'DgCheckValue
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DgCheckValue.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgCheckValue.HeaderText = "Sofware Value"
        Me.DgCheckValue.Name = "DgCheckValue"
        Me.DgCheckValue.ReadOnly = True
        Me.DgCheckValue.Width = 120
        '
        'DgSheetColValue
        '
        Me.DgSheetColValue.HeaderText = "Sheet Value"
        Me.DgSheetColValue.Name = "DgSheetColValue"
        Me.DgSheetColValue.Width = 120
        '
        'DgCheckValueId
        '
        Me.DgCheckValueId.HeaderText = "Sofware Value Id"
        Me.DgCheckValueId.Name = "DgCheckValueId"
        Me.DgCheckValueId.ReadOnly = True
        Me.DgCheckValueId.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(272, 22)
        Me.Label15.TabIndex = 360
        Me.Label15.Text = "COLUMN VALUE MAPPING"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImpFormat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlGrd)
        Me.Controls.Add(Me.PnlEnt)
        Me.Controls.Add(Me.PnlMapColSetup)
        Me.Controls.Add(Me.PnlDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "ImpFormat"
        Me.Text = "ImpFormat"
        Me.PnlGrd.ResumeLayout(False)
        CType(Me.DgForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEnt.ResumeLayout(False)
        Me.PnlEnt.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlBank.ResumeLayout(False)
        Me.pnlBank.PerformLayout()
        Me.PnlGoods.ResumeLayout(False)
        Me.PnlGoods.PerformLayout()
        Me.PnlCustSup.ResumeLayout(False)
        Me.PnlCustSup.PerformLayout()
        Me.PnlInvoice.ResumeLayout(False)
        Me.PnlInvoice.PerformLayout()
        Me.PnlDate.ResumeLayout(False)
        Me.PnlDate.PerformLayout()
        Me.PnlMapColSetup.ResumeLayout(False)
        Me.PnlMapColSetup.PerformLayout()
        CType(Me.DgDbColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
