Namespace ValriLio
Partial Class PurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurcSale))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtDELREF.DecimalsPlaces = CType(0, Short)
        Me.TxtDELREF.EnableHelpButton = False
        Me.TxtDELREF.ForeColor = System.Drawing.Color.Black
        Me.TxtDELREF.HasParentCntrl = True
        Me.TxtDELREF.HelpFieldName = ""
        Me.TxtDELREF.HelpImage = Nothing
        Me.TxtDELREF.HelpKeyField = ""
        Me.TxtDELREF.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDELREF.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDELREF.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDELREF.Location = New System.Drawing.Point(266, 57)
        Me.TxtDELREF.MaxValue = 999999999999999R
        Me.TxtDELREF.MinValue = 0R
        Me.TxtDELREF.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Formula
        Me.TxtDELREF.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtDELREF.Name = "TxtDELREF"
        Me.TxtDELREF.OpenHelpUp = False
        Me.TxtDELREF.PinCode = False
        Me.TxtDELREF.Size = New System.Drawing.Size(162, 20)
        Me.TxtDELREF.TabIndex = 6
        Me.TxtDELREF.TableName = ""
        '
        'TxtDELTHRU
        '
        Me.TxtDELTHRU.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDELTHRU.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDELTHRU.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDELTHRU.AllowHelp = False
        Me.TxtDELTHRU.AllowsNegative = False
        Me.TxtDELTHRU.AllowsSpaces = True
        Me.TxtDELTHRU.AllowType = False
        Me.TxtDELTHRU.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtDELTHRU.CharCase = True
        Me.TxtDELTHRU.conStr = Nothing
        Me.TxtDELTHRU.DecimalsPlaces = CType(0, Short)
        Me.TxtDELTHRU.EnableHelpButton = False
        Me.TxtDELTHRU.ForeColor = System.Drawing.Color.Black
        Me.TxtDELTHRU.HasParentCntrl = True
        Me.TxtDELTHRU.HelpFieldName = ""
        Me.TxtDELTHRU.HelpImage = Nothing
        Me.TxtDELTHRU.HelpKeyField = ""
        Me.TxtDELTHRU.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDELTHRU.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDELTHRU.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDELTHRU.Location = New System.Drawing.Point(94, 57)
        Me.TxtDELTHRU.MaxValue = 999999999999999R
        Me.TxtDELTHRU.MinValue = 0R
        Me.TxtDELTHRU.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Formula
        Me.TxtDELTHRU.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtDELTHRU.Name = "TxtDELTHRU"
        Me.TxtDELTHRU.OpenHelpUp = False
        Me.TxtDELTHRU.PinCode = False
        Me.TxtDELTHRU.Size = New System.Drawing.Size(100, 20)
        Me.TxtDELTHRU.TabIndex = 5
        Me.TxtDELTHRU.TableName = ""
        '
        'PnlClearance
        '
        Me.PnlClearance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlClearance.Controls.Add(Me.Label28)
        Me.PnlClearance.Controls.Add(Me.DtDELDATE)
        Me.PnlClearance.Controls.Add(Me.BtnBackClr)
        Me.PnlClearance.Controls.Add(Me.BtnClrDetail)
        Me.PnlClearance.Controls.Add(Me.BtnClrSave)
        Me.PnlClearance.Controls.Add(Me.PnlClrMain)
        Me.PnlClearance.Controls.Add(Me.LblRMARK1)
        Me.PnlClearance.Controls.Add(Me.TxtRMARK2)
        Me.PnlClearance.Controls.Add(Me.TxtRMARK1)
        Me.PnlClearance.Controls.Add(Me.TxtINTEREST)
        Me.PnlClearance.Controls.Add(Me.LblINTEREST)
        Me.PnlClearance.Controls.Add(Me.TxtDISCOUNT)
        Me.PnlClearance.Controls.Add(Me.LblDISCOUNT)
        Me.PnlClearance.Controls.Add(Me.LblSTATUS)
        Me.PnlClearance.Controls.Add(Me.LblDELDATE)
        Me.PnlClearance.Controls.Add(Me.LblCLRAMT)
        Me.PnlClearance.Controls.Add(Me.TxtCLRAMT)
        Me.PnlClearance.Controls.Add(Me.LblPartydet)
        Me.PnlClearance.Location = New System.Drawing.Point(101, 86)
        Me.PnlClearance.Name = "PnlClearance"
        Me.PnlClearance.Size = New System.Drawing.Size(544, 349)
        Me.PnlClearance.TabIndex = 109
        Me.PnlClearance.Visible = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Gainsboro
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label28.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(542, 22)
        Me.Label28.TabIndex = 149
        Me.Label28.Text = "PAYMENT CLEARANCE"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtDELDATE
        '
        Me.DtDELDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDELDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDELDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDELDATE.AllowBlank = True
        Me.DtDELDATE.CalOnUp = True
        Me.DtDELDATE.calVisible = True
        Me.DtDELDATE.ForeColor = System.Drawing.Color.Black
        Me.DtDELDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtDELDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDELDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDELDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDELDATE.Location = New System.Drawing.Point(79, 110)
        Me.DtDELDATE.Mask = "00/00/0000"
        Me.DtDELDATE.MaxDate = New Date(CType(0, Long))
        Me.DtDELDATE.MinDate = New Date(CType(0, Long))
        Me.DtDELDATE.Name = "DtDELDATE"
        Me.DtDELDATE.ShowCalButton = True
        Me.DtDELDATE.Size = New System.Drawing.Size(69, 20)
        Me.DtDELDATE.TabIndex = 2
        Me.DtDELDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDELDATE.ToolTipText = "Invalid Date !!"
        Me.DtDELDATE.ValidatingType = GetType(Date)
        '
        'BtnBackClr
        '
        Me.BtnBackClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackClr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackClr.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackClr.FlatAppearance.BorderSize = 2
        Me.BtnBackClr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackClr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackClr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackClr.ImageKey = "(none)"
        Me.BtnBackClr.Location = New System.Drawing.Point(22, 248)
        Me.BtnBackClr.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackClr.Name = "BtnBackClr"
        Me.BtnBackClr.Size = New System.Drawing.Size(49, 39)
        Me.BtnBackClr.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.BtnBackClr.TabIndex = 143
        Me.BtnBackClr.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBackClr.UseVisualStyleBackColor = False
        '
        'BtnClrDetail
        '
        Me.BtnClrDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnClrDetail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnClrDetail.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrDetail.FlatAppearance.BorderSize = 2
        Me.BtnClrDetail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrDetail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClrDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClrDetail.ImageKey = "(none)"
        Me.BtnClrDetail.Location = New System.Drawing.Point(161, 250)
        Me.BtnClrDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrDetail.Name = "BtnClrDetail"
        Me.BtnClrDetail.Size = New System.Drawing.Size(137, 36)
        Me.BtnClrDetail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.BtnClrDetail.TabIndex = 142
        Me.BtnClrDetail.Text = "F9. Clearance Detail"
        Me.BtnClrDetail.UseVisualStyleBackColor = False
        '
        'BtnClrSave
        '
        Me.BtnClrSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnClrSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrSave.FlatAppearance.BorderSize = 2
        Me.BtnClrSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnClrSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClrSave.ImageKey = "(none)"
        Me.BtnClrSave.Location = New System.Drawing.Point(375, 252)
        Me.BtnClrSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrSave.Name = "BtnClrSave"
        Me.BtnClrSave.Size = New System.Drawing.Size(49, 36)
        Me.BtnClrSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.BtnClrSave.TabIndex = 141
        Me.BtnClrSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnClrSave.UseVisualStyleBackColor = False
        '
        'PnlClrMain
        '
        Me.PnlClrMain.BackColor = System.Drawing.Color.Linen
        Me.PnlClrMain.Controls.Add(Me.RdFully)
        Me.PnlClrMain.Controls.Add(Me.RdPartly)
        Me.PnlClrMain.Controls.Add(Me.RdPending)
        Me.PnlClrMain.Location = New System.Drawing.Point(79, 31)
        Me.PnlClrMain.Name = "PnlClrMain"
        Me.PnlClrMain.Size = New System.Drawing.Size(87, 76)
        Me.PnlClrMain.TabIndex = 1
        '
        'RdFully
        '
        Me.RdFully.AutoSize = True
        Me.RdFully.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFully.Location = New System.Drawing.Point(9, 53)
        Me.RdFully.Name = "RdFully"
        Me.RdFully.Size = New System.Drawing.Size(50, 19)
        Me.RdFully.TabIndex = 3
        Me.RdFully.Text = "Fully"
        Me.RdFully.UseVisualStyleBackColor = True
        '
        'RdPartly
        '
        Me.RdPartly.AutoSize = True
        Me.RdPartly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPartly.Location = New System.Drawing.Point(9, 29)
        Me.RdPartly.Name = "RdPartly"
        Me.RdPartly.Size = New System.Drawing.Size(55, 19)
        Me.RdPartly.TabIndex = 2
        Me.RdPartly.Text = "Partly"
        Me.RdPartly.UseVisualStyleBackColor = True
        '
        'RdPending
        '
        Me.RdPending.AutoSize = True
        Me.RdPending.Checked = True
        Me.RdPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPending.Location = New System.Drawing.Point(9, 4)
        Me.RdPending.Name = "RdPending"
        Me.RdPending.Size = New System.Drawing.Size(71, 19)
        Me.RdPending.TabIndex = 1
        Me.RdPending.TabStop = True
        Me.RdPending.Text = "Pending"
        Me.RdPending.UseVisualStyleBackColor = True
        '
        'TxtRMARK2
        '
        Me.TxtRMARK2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRMARK2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRMARK2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRMARK2.AllowHelp = False
        Me.TxtRMARK2.AllowsNegative = False
        Me.TxtRMARK2.AllowsSpaces = True
        Me.TxtRMARK2.AllowType = False
        Me.TxtRMARK2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtRMARK2.CharCase = True
        Me.TxtRMARK2.conStr = Nothing
        Me.TxtRMARK2.DecimalsPlaces = CType(0, Short)
        Me.TxtRMARK2.EnableHelpButton = False
        Me.TxtRMARK2.ForeColor = System.Drawing.Color.Black
        Me.TxtRMARK2.HasParentCntrl = True
        Me.TxtRMARK2.HelpFieldName = ""
        Me.TxtRMARK2.HelpImage = Nothing
        Me.TxtRMARK2.HelpKeyField = ""
        Me.TxtRMARK2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRMARK2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRMARK2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRMARK2.Location = New System.Drawing.Point(79, 225)
        Me.TxtRMARK2.MaxValue = 999999999999999R
        Me.TxtRMARK2.MinValue = 0R
        Me.TxtRMARK2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Formula
        Me.TxtRMARK2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtRMARK2.Name = "TxtRMARK2"
        Me.TxtRMARK2.OpenHelpUp = False
        Me.TxtRMARK2.PinCode = False
        Me.TxtRMARK2.Size = New System.Drawing.Size(345, 20)
        Me.TxtRMARK2.TabIndex = 7
        Me.TxtRMARK2.TableName = ""
        '
        'TxtRMARK1
        '
        Me.TxtRMARK1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRMARK1.AllowHelp = False
        Me.TxtRMARK1.AllowsNegative = False
        Me.TxtRMARK1.AllowsSpaces = True
        Me.TxtRMARK1.AllowType = False
        Me.TxtRMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtRMARK1.CharCase = True
        Me.TxtRMARK1.conStr = Nothing
        Me.TxtRMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtRMARK1.EnableHelpButton = False
        Me.TxtRMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtRMARK1.HasParentCntrl = True
        Me.TxtRMARK1.HelpFieldName = ""
        Me.TxtRMARK1.HelpImage = Nothing
        Me.TxtRMARK1.HelpKeyField = ""
        Me.TxtRMARK1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRMARK1.Location = New System.Drawing.Point(79, 202)
        Me.TxtRMARK1.MaxValue = 999999999999999R
        Me.TxtRMARK1.MinValue = 0R
        Me.TxtRMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Formula
        Me.TxtRMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtRMARK1.Name = "TxtRMARK1"
        Me.TxtRMARK1.OpenHelpUp = False
        Me.TxtRMARK1.PinCode = False
        Me.TxtRMARK1.Size = New System.Drawing.Size(345, 20)
        Me.TxtRMARK1.TabIndex = 6
        Me.TxtRMARK1.TableName = ""
        '
        'TxtINTEREST
        '
        Me.TxtINTEREST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtINTEREST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtINTEREST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtINTEREST.AllowHelp = False
        Me.TxtINTEREST.AllowsNegative = False
        Me.TxtINTEREST.AllowsSpaces = True
        Me.TxtINTEREST.AllowType = False
        Me.TxtINTEREST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtINTEREST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtINTEREST.CharCase = False
        Me.TxtINTEREST.conStr = Nothing
        Me.TxtINTEREST.DecimalsPlaces = CType(2, Short)
        Me.TxtINTEREST.EnableHelpButton = False
        Me.TxtINTEREST.ForeColor = System.Drawing.Color.Black
        Me.TxtINTEREST.HasParentCntrl = True
        Me.TxtINTEREST.HelpFieldName = ""
        Me.TxtINTEREST.HelpImage = Nothing
        Me.TxtINTEREST.HelpKeyField = ""
        Me.TxtINTEREST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtINTEREST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtINTEREST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtINTEREST.Location = New System.Drawing.Point(79, 179)
        Me.TxtINTEREST.MaxValue = 999999999999999R
        Me.TxtINTEREST.MinValue = 0R
        Me.TxtINTEREST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Currency
        Me.TxtINTEREST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtINTEREST.Name = "TxtINTEREST"
        Me.TxtINTEREST.OpenHelpUp = False
        Me.TxtINTEREST.PinCode = False
        Me.TxtINTEREST.Size = New System.Drawing.Size(100, 20)
        Me.TxtINTEREST.TabIndex = 5
        Me.TxtINTEREST.TableName = ""
        Me.TxtINTEREST.Text = "0"
        Me.TxtINTEREST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDISCOUNT
        '
        Me.TxtDISCOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDISCOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCOUNT.AllowHelp = False
        Me.TxtDISCOUNT.AllowsNegative = False
        Me.TxtDISCOUNT.AllowsSpaces = True
        Me.TxtDISCOUNT.AllowType = False
        Me.TxtDISCOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtDISCOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCOUNT.CharCase = False
        Me.TxtDISCOUNT.conStr = Nothing
        Me.TxtDISCOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCOUNT.EnableHelpButton = False
        Me.TxtDISCOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCOUNT.HasParentCntrl = True
        Me.TxtDISCOUNT.HelpFieldName = ""
        Me.TxtDISCOUNT.HelpImage = Nothing
        Me.TxtDISCOUNT.HelpKeyField = ""
        Me.TxtDISCOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCOUNT.Location = New System.Drawing.Point(79, 133)
        Me.TxtDISCOUNT.MaxValue = 999999999999999R
        Me.TxtDISCOUNT.MinValue = 0R
        Me.TxtDISCOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Currency
        Me.TxtDISCOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtDISCOUNT.Name = "TxtDISCOUNT"
        Me.TxtDISCOUNT.OpenHelpUp = False
        Me.TxtDISCOUNT.PinCode = False
        Me.TxtDISCOUNT.Size = New System.Drawing.Size(100, 20)
        Me.TxtDISCOUNT.TabIndex = 3
        Me.TxtDISCOUNT.TableName = ""
        Me.TxtDISCOUNT.Text = "0"
        Me.TxtDISCOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCLRAMT
        '
        Me.TxtCLRAMT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCLRAMT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCLRAMT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCLRAMT.AllowHelp = False
        Me.TxtCLRAMT.AllowsNegative = False
        Me.TxtCLRAMT.AllowsSpaces = True
        Me.TxtCLRAMT.AllowType = False
        Me.TxtCLRAMT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtCLRAMT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCLRAMT.CharCase = False
        Me.TxtCLRAMT.conStr = Nothing
        Me.TxtCLRAMT.DecimalsPlaces = CType(2, Short)
        Me.TxtCLRAMT.EnableHelpButton = False
        Me.TxtCLRAMT.ForeColor = System.Drawing.Color.Black
        Me.TxtCLRAMT.HasParentCntrl = True
        Me.TxtCLRAMT.HelpFieldName = ""
        Me.TxtCLRAMT.HelpImage = Nothing
        Me.TxtCLRAMT.HelpKeyField = ""
        Me.TxtCLRAMT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCLRAMT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCLRAMT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCLRAMT.Location = New System.Drawing.Point(79, 156)
        Me.TxtCLRAMT.MaxValue = 999999999999999R
        Me.TxtCLRAMT.MinValue = 0R
        Me.TxtCLRAMT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Currency
        Me.TxtCLRAMT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtCLRAMT.Name = "TxtCLRAMT"
        Me.TxtCLRAMT.OpenHelpUp = False
        Me.TxtCLRAMT.PinCode = False
        Me.TxtCLRAMT.Size = New System.Drawing.Size(100, 20)
        Me.TxtCLRAMT.TabIndex = 4
        Me.TxtCLRAMT.TableName = ""
        Me.TxtCLRAMT.Text = "0"
        Me.TxtCLRAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPartydet
        '
        Me.LblPartydet.BackColor = System.Drawing.Color.Gainsboro
        Me.LblPartydet.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblPartydet.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPartydet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblPartydet.Location = New System.Drawing.Point(0, 297)
        Me.LblPartydet.Name = "LblPartydet"
        Me.LblPartydet.Size = New System.Drawing.Size(542, 50)
        Me.LblPartydet.TabIndex = 150
        Me.LblPartydet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlClrDetail
        '
        Me.PnlClrDetail.BackColor = System.Drawing.Color.White
        Me.PnlClrDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlClrDetail.Controls.Add(Me.Label27)
        Me.PnlClrDetail.Controls.Add(Me.PnlClrDetEntry)
        Me.PnlClrDetail.Controls.Add(Me.PnlClrDetGrid)
        Me.PnlClrDetail.Location = New System.Drawing.Point(178, 52)
        Me.PnlClrDetail.Name = "PnlClrDetail"
        Me.PnlClrDetail.Size = New System.Drawing.Size(410, 446)
        Me.PnlClrDetail.TabIndex = 112
        Me.PnlClrDetail.Visible = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label27.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(408, 22)
        Me.Label27.TabIndex = 148
        Me.Label27.Text = "PAYMENT CLEARANCE DETAIL"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlClrDetEntry
        '
        Me.PnlClrDetEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlClrDetEntry.Controls.Add(Me.lblBank)
        Me.PnlClrDetEntry.Controls.Add(Me.CboBank)
        Me.PnlClrDetEntry.Controls.Add(Me.TxtClrBank)
        Me.PnlClrDetEntry.Controls.Add(Me.LblChqNo)
        Me.PnlClrDetEntry.Controls.Add(Me.Panel2)
        Me.PnlClrDetEntry.Controls.Add(Me.Label16)
        Me.PnlClrDetEntry.Controls.Add(Me.TxtIRemark)
        Me.PnlClrDetEntry.Controls.Add(Me.DtIDate)
        Me.PnlClrDetEntry.Controls.Add(Me.BtnBackClrDetEnt)
        Me.PnlClrDetEntry.Controls.Add(Me.BtnClrDetSave)
        Me.PnlClrDetEntry.Controls.Add(Me.PnlClrType)
        Me.PnlClrDetEntry.Controls.Add(Me.Label26)
        Me.PnlClrDetEntry.Controls.Add(Me.Label29)
        Me.PnlClrDetEntry.Controls.Add(Me.Label30)
        Me.PnlClrDetEntry.Controls.Add(Me.Label31)
        Me.PnlClrDetEntry.Controls.Add(Me.TxtIAMOUNT)
        Me.PnlClrDetEntry.Enabled = False
        Me.PnlClrDetEntry.Location = New System.Drawing.Point(6, 199)
        Me.PnlClrDetEntry.Name = "PnlClrDetEntry"
        Me.PnlClrDetEntry.Size = New System.Drawing.Size(396, 240)
        Me.PnlClrDetEntry.TabIndex = 142
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Location = New System.Drawing.Point(15, 142)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(53, 13)
        Me.lblBank.TabIndex = 361
        Me.lblBank.Text = "Bank A/c"
        '
        'CboBank
        '
        Me.CboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBank.FormattingEnabled = True
        Me.CboBank.Location = New System.Drawing.Point(75, 137)
        Me.CboBank.Name = "CboBank"
        Me.CboBank.Size = New System.Drawing.Size(195, 23)
        Me.CboBank.TabIndex = 6
        '
        'TxtClrBank
        '
        Me.TxtClrBank.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtClrBank.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrBank.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrBank.AllowHelp = False
        Me.TxtClrBank.AllowsNegative = False
        Me.TxtClrBank.AllowsSpaces = True
        Me.TxtClrBank.AllowType = False
        Me.TxtClrBank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtClrBank.BackColor = System.Drawing.Color.White
        Me.TxtClrBank.BlankRowAdd = True
        Me.TxtClrBank.CharCase = True
        Me.TxtClrBank.conStr = Nothing
        Me.TxtClrBank.DbCondition = "FLG=1"
        Me.TxtClrBank.DbFieldNames = New String() {"CHQNO", "DATE", "PAMOUNT", "REMARK", "SRNO"}
        Me.TxtClrBank.DbFieldWidth = New Integer() {70, 80, 80, 100, 1}
        Me.TxtClrBank.DbGridHeadText = New String() {"Cheque No.", "Date", "Amount", "Remark", "S"}
        Me.TxtClrBank.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtClrBank.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtClrBank.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtClrBank.DbTableName = "BBOOK"
        Me.TxtClrBank.DecimalsPlaces = CType(0, Short)
        Me.TxtClrBank.EnableHelpButton = False
        Me.TxtClrBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClrBank.ForeColor = System.Drawing.Color.Black
        Me.TxtClrBank.GrdHlp = Nothing
        Me.TxtClrBank.GridAllowSorted = True
        Me.TxtClrBank.HasParentCntrl = True
        Me.TxtClrBank.HelpFieldName = ""
        Me.TxtClrBank.HelpImage = Nothing
        Me.TxtClrBank.HelpKeyField = ""
        Me.TxtClrBank.InActiveBackColor = System.Drawing.Color.White
        Me.TxtClrBank.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrBank.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrBank.Location = New System.Drawing.Point(75, 165)
        Me.TxtClrBank.MaxValue = 999999999999999R
        Me.TxtClrBank.MinValue = 0R
        Me.TxtClrBank.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Formula
        Me.TxtClrBank.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtClrBank.Name = "TxtClrBank"
        Me.TxtClrBank.OpenHelpUp = True
        Me.TxtClrBank.PinCode = False
        Me.TxtClrBank.ReadOnly = True
        Me.TxtClrBank.Size = New System.Drawing.Size(261, 21)
        Me.TxtClrBank.TabIndex = 7
        Me.TxtClrBank.TableName = ""
        Me.TxtClrBank.TxtSearch = Nothing
        '
        'LblChqNo
        '
        Me.LblChqNo.AutoSize = True
        Me.LblChqNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblChqNo.Location = New System.Drawing.Point(15, 169)
        Me.LblChqNo.Name = "LblChqNo"
        Me.LblChqNo.Size = New System.Drawing.Size(49, 13)
        Me.LblChqNo.TabIndex = 360
        Me.LblChqNo.Text = "Chq. No."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.RdCash)
        Me.Panel2.Controls.Add(Me.RdBank)
        Me.Panel2.Location = New System.Drawing.Point(75, 105)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(135, 28)
        Me.Panel2.TabIndex = 5
        '
        'RdCash
        '
        Me.RdCash.AutoSize = True
        Me.RdCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCash.Location = New System.Drawing.Point(73, 5)
        Me.RdCash.Name = "RdCash"
        Me.RdCash.Size = New System.Drawing.Size(53, 19)
        Me.RdCash.TabIndex = 2
        Me.RdCash.Text = "Cash"
        Me.RdCash.UseVisualStyleBackColor = True
        '
        'RdBank
        '
        Me.RdBank.AutoSize = True
        Me.RdBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBank.Location = New System.Drawing.Point(9, 5)
        Me.RdBank.Name = "RdBank"
        Me.RdBank.Size = New System.Drawing.Size(53, 19)
        Me.RdBank.TabIndex = 1
        Me.RdBank.Text = "Bank"
        Me.RdBank.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 113)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 13)
        Me.Label16.TabIndex = 359
        Me.Label16.Text = "Source"
        '
        'TxtIRemark
        '
        Me.TxtIRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRemark.AllowHelp = False
        Me.TxtIRemark.AllowsNegative = False
        Me.TxtIRemark.AllowsSpaces = True
        Me.TxtIRemark.AllowType = False
        Me.TxtIRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtIRemark.BackColor = System.Drawing.Color.White
        Me.TxtIRemark.CharCase = True
        Me.TxtIRemark.conStr = Nothing
        Me.TxtIRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtIRemark.EnableHelpButton = False
        Me.TxtIRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtIRemark.HasParentCntrl = True
        Me.TxtIRemark.HelpFieldName = ""
        Me.TxtIRemark.HelpImage = Nothing
        Me.TxtIRemark.HelpKeyField = ""
        Me.TxtIRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRemark.Location = New System.Drawing.Point(75, 82)
        Me.TxtIRemark.MaxValue = 999999999999999R
        Me.TxtIRemark.MinValue = 0R
        Me.TxtIRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Formula
        Me.TxtIRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtIRemark.Name = "TxtIRemark"
        Me.TxtIRemark.OpenHelpUp = False
        Me.TxtIRemark.PinCode = False
        Me.TxtIRemark.Size = New System.Drawing.Size(316, 20)
        Me.TxtIRemark.TabIndex = 4
        Me.TxtIRemark.TableName = ""
        '
        'DtIDate
        '
        Me.DtIDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtIDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtIDate.AllowBlank = True
        Me.DtIDate.BackColor = System.Drawing.Color.White
        Me.DtIDate.CalOnUp = True
        Me.DtIDate.calVisible = True
        Me.DtIDate.ForeColor = System.Drawing.Color.Black
        Me.DtIDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtIDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtIDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtIDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtIDate.Location = New System.Drawing.Point(75, 3)
        Me.DtIDate.Mask = "00/00/0000"
        Me.DtIDate.MaxDate = New Date(CType(0, Long))
        Me.DtIDate.MinDate = New Date(CType(0, Long))
        Me.DtIDate.Name = "DtIDate"
        Me.DtIDate.ShowCalButton = True
        Me.DtIDate.Size = New System.Drawing.Size(69, 20)
        Me.DtIDate.TabIndex = 1
        Me.DtIDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtIDate.ToolTipText = "Invalid Date !!"
        Me.DtIDate.ValidatingType = GetType(Date)
        '
        'BtnBackClrDetEnt
        '
        Me.BtnBackClrDetEnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackClrDetEnt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackClrDetEnt.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackClrDetEnt.FlatAppearance.BorderSize = 2
        Me.BtnBackClrDetEnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackClrDetEnt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackClrDetEnt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackClrDetEnt.ImageKey = "(none)"
        Me.BtnBackClrDetEnt.Location = New System.Drawing.Point(10, 195)
        Me.BtnBackClrDetEnt.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackClrDetEnt.Name = "BtnBackClrDetEnt"
        Me.BtnBackClrDetEnt.Size = New System.Drawing.Size(49, 39)
        Me.BtnBackClrDetEnt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.BtnBackClrDetEnt.TabIndex = 10
        Me.BtnBackClrDetEnt.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBackClrDetEnt.UseVisualStyleBackColor = False
        '
        'BtnClrDetSave
        '
        Me.BtnClrDetSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnClrDetSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrDetSave.FlatAppearance.BorderSize = 2
        Me.BtnClrDetSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrDetSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnClrDetSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClrDetSave.ImageKey = "(none)"
        Me.BtnClrDetSave.Location = New System.Drawing.Point(309, 193)
        Me.BtnClrDetSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrDetSave.Name = "BtnClrDetSave"
        Me.BtnClrDetSave.Size = New System.Drawing.Size(77, 40)
        Me.BtnClrDetSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.BtnClrDetSave.TabIndex = 9
        Me.BtnClrDetSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnClrDetSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnClrDetSave.UseVisualStyleBackColor = False
        '
        'PnlClrType
        '
        Me.PnlClrType.BackColor = System.Drawing.Color.Linen
        Me.PnlClrType.Controls.Add(Me.RdOther)
        Me.PnlClrType.Controls.Add(Me.RdInterest)
        Me.PnlClrType.Controls.Add(Me.RdInvoiceAmt)
        Me.PnlClrType.Location = New System.Drawing.Point(75, 49)
        Me.PnlClrType.Name = "PnlClrType"
        Me.PnlClrType.Size = New System.Drawing.Size(262, 30)
        Me.PnlClrType.TabIndex = 3
        '
        'RdOther
        '
        Me.RdOther.AutoSize = True
        Me.RdOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOther.Location = New System.Drawing.Point(200, 4)
        Me.RdOther.Name = "RdOther"
        Me.RdOther.Size = New System.Drawing.Size(55, 19)
        Me.RdOther.TabIndex = 3
        Me.RdOther.Text = "Other"
        Me.RdOther.UseVisualStyleBackColor = True
        '
        'RdInterest
        '
        Me.RdInterest.AutoSize = True
        Me.RdInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdInterest.Location = New System.Drawing.Point(126, 4)
        Me.RdInterest.Name = "RdInterest"
        Me.RdInterest.Size = New System.Drawing.Size(65, 19)
        Me.RdInterest.TabIndex = 2
        Me.RdInterest.Text = "Interest"
        Me.RdInterest.UseVisualStyleBackColor = True
        '
        'RdInvoiceAmt
        '
        Me.RdInvoiceAmt.AutoSize = True
        Me.RdInvoiceAmt.Checked = True
        Me.RdInvoiceAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdInvoiceAmt.Location = New System.Drawing.Point(9, 4)
        Me.RdInvoiceAmt.Name = "RdInvoiceAmt"
        Me.RdInvoiceAmt.Size = New System.Drawing.Size(108, 19)
        Me.RdInvoiceAmt.TabIndex = 1
        Me.RdInvoiceAmt.TabStop = True
        Me.RdInvoiceAmt.Text = "Invoice Amount"
        Me.RdInvoiceAmt.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 140
        Me.Label26.Text = "Remark"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(15, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "Type"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(15, 7)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 13)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "Date"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(15, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(43, 13)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Amount"
        '
        'TxtIAMOUNT
        '
        Me.TxtIAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAMOUNT.AllowHelp = False
        Me.TxtIAMOUNT.AllowsNegative = False
        Me.TxtIAMOUNT.AllowsSpaces = True
        Me.TxtIAMOUNT.AllowType = False
        Me.TxtIAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LeaveAsItIs
        Me.TxtIAMOUNT.BackColor = System.Drawing.Color.White
        Me.TxtIAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIAMOUNT.CharCase = False
        Me.TxtIAMOUNT.conStr = Nothing
        Me.TxtIAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtIAMOUNT.EnableHelpButton = False
        Me.TxtIAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtIAMOUNT.HasParentCntrl = True
        Me.TxtIAMOUNT.HelpFieldName = ""
        Me.TxtIAMOUNT.HelpImage = Nothing
        Me.TxtIAMOUNT.HelpKeyField = ""
        Me.TxtIAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAMOUNT.Location = New System.Drawing.Point(75, 26)
        Me.TxtIAMOUNT.MaxValue = 999999999999999R
        Me.TxtIAMOUNT.MinValue = 0R
        Me.TxtIAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Currency
        Me.TxtIAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtIAMOUNT.Name = "TxtIAMOUNT"
        Me.TxtIAMOUNT.OpenHelpUp = False
        Me.TxtIAMOUNT.PinCode = False
        Me.TxtIAMOUNT.Size = New System.Drawing.Size(100, 20)
        Me.TxtIAMOUNT.TabIndex = 2
        Me.TxtIAMOUNT.TableName = ""
        Me.TxtIAMOUNT.Text = "0"
        Me.TxtIAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlClrDetGrid
        '
        Me.PnlClrDetGrid.Controls.Add(Me.BtnClrNew)
        Me.PnlClrDetGrid.Controls.Add(Me.BtnClrMod)
        Me.PnlClrDetGrid.Controls.Add(Me.BtnClrRem)
        Me.PnlClrDetGrid.Controls.Add(Me.BtnBackClrDetGrid)
        Me.PnlClrDetGrid.Controls.Add(Me.DgIPaid)
        Me.PnlClrDetGrid.Location = New System.Drawing.Point(0, 23)
        Me.PnlClrDetGrid.Name = "PnlClrDetGrid"
        Me.PnlClrDetGrid.Size = New System.Drawing.Size(406, 173)
        Me.PnlClrDetGrid.TabIndex = 147
        '
        'BtnClrNew
        '
        Me.BtnClrNew.Image = CType(resources.GetObject("BtnClrNew.Image"), System.Drawing.Image)
        Me.BtnClrNew.Location = New System.Drawing.Point(87, 131)
        Me.BtnClrNew.Name = "BtnClrNew"
        Me.BtnClrNew.Size = New System.Drawing.Size(65, 40)
        Me.BtnClrNew.TabIndex = 143
        Me.BtnClrNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnClrNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnClrMod
        '
        Me.BtnClrMod.Image = CType(resources.GetObject("BtnClrMod.Image"), System.Drawing.Image)
        Me.BtnClrMod.Location = New System.Drawing.Point(161, 131)
        Me.BtnClrMod.Name = "BtnClrMod"
        Me.BtnClrMod.Size = New System.Drawing.Size(70, 40)
        Me.BtnClrMod.TabIndex = 144
        Me.BtnClrMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnClrMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnClrRem
        '
        Me.BtnClrRem.Image = CType(resources.GetObject("BtnClrRem.Image"), System.Drawing.Image)
        Me.BtnClrRem.Location = New System.Drawing.Point(240, 131)
        Me.BtnClrRem.Name = "BtnClrRem"
        Me.BtnClrRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnClrRem.TabIndex = 145
        Me.BtnClrRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnClrRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnBackClrDetGrid
        '
        Me.BtnBackClrDetGrid.Image = CType(resources.GetObject("BtnBackClrDetGrid.Image"), System.Drawing.Image)
        Me.BtnBackClrDetGrid.Location = New System.Drawing.Point(330, 131)
        Me.BtnBackClrDetGrid.Name = "BtnBackClrDetGrid"
        Me.BtnBackClrDetGrid.Size = New System.Drawing.Size(73, 40)
        Me.BtnBackClrDetGrid.TabIndex = 146
        Me.BtnBackClrDetGrid.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Back"
        Me.BtnBackClrDetGrid.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'DgIPaid
        '
        Me.DgIPaid.AllowUserToAddRows = False
        Me.DgIPaid.AllowUserToResizeRows = False
        Me.DgIPaid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgIPaid.BackgroundColor = System.Drawing.Color.Ivory
        Me.DgIPaid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgIPaid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgTYPESTR, Me.DgIDate, Me.DgIAmount, Me.DgIREMARK, Me.DgISrNo, Me.DgTYPE, Me.DgISLINK, Me.DgIFLAG, Me.DgIPARTY})
        Me.DgIPaid.Location = New System.Drawing.Point(3, 0)
        Me.DgIPaid.MultiSelect = False
        Me.DgIPaid.Name = "DgIPaid"
        Me.DgIPaid.RowHeadersWidth = 10
        Me.DgIPaid.Size = New System.Drawing.Size(400, 129)
        Me.DgIPaid.TabIndex = 141
        '
        'DgTYPESTR
        '
        Me.DgTYPESTR.DataPropertyName = "TYPESTR"
        Me.DgTYPESTR.HeaderText = "Type"
        Me.DgTYPESTR.Name = "DgTYPESTR"
        '
        'DgIDate
        '
        Me.DgIDate.HeaderText = "Date"
        Me.DgIDate.Name = "DgIDate"
        Me.DgIDate.Width = 75
        '
        'DgIAmount
        '
        Me.DgIAmount.HeaderText = "Paid Amount"
        Me.DgIAmount.Name = "DgIAmount"
        '
        'DgIREMARK
        '
        Me.DgIREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgIREMARK.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgIREMARK.HeaderText = "Remark"
        Me.DgIREMARK.Name = "DgIREMARK"
        Me.DgIREMARK.ReadOnly = True
        Me.DgIREMARK.Width = 120
        '
        'DgISrNo
        '
        Me.DgISrNo.DataPropertyName = "SRNO"
        Me.DgISrNo.HeaderText = "SrNo"
        Me.DgISrNo.Name = "DgISrNo"
        Me.DgISrNo.Visible = False
        '
        'DgTYPE
        '
        Me.DgTYPE.DataPropertyName = "TYPE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgTYPE.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgTYPE.HeaderText = "Type ID"
        Me.DgTYPE.Name = "DgTYPE"
        Me.DgTYPE.ReadOnly = True
        Me.DgTYPE.Visible = False
        '
        'DgISLINK
        '
        Me.DgISLINK.DataPropertyName = "SLINK"
        Me.DgISLINK.HeaderText = "SLINK"
        Me.DgISLINK.Name = "DgISLINK"
        Me.DgISLINK.Visible = False
        '
        'DgIFLAG
        '
        Me.DgIFLAG.DataPropertyName = "FLAG"
        Me.DgIFLAG.HeaderText = "FLAG"
        Me.DgIFLAG.Name = "DgIFLAG"
        Me.DgIFLAG.Visible = False
        '
        'DgIPARTY
        '
        Me.DgIPARTY.DataPropertyName = "PARTY"
        Me.DgIPARTY.HeaderText = "PARTY"
        Me.DgIPARTY.Name = "DgIPARTY"
        Me.DgIPARTY.Visible = False
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(770, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlGoodEntry
        '
        Me.PnlGoodEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGoodEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodEntry.Controls.Add(Me.pnlQtyRate)
        Me.PnlGoodEntry.Controls.Add(Me.Label64)
        Me.PnlGoodEntry.Controls.Add(Me.CboTAXES1)
        Me.PnlGoodEntry.Controls.Add(Me.CboBTYPE1)
        Me.PnlGoodEntry.Controls.Add(Me.Label49)
        Me.PnlGoodEntry.Controls.Add(Me.LblGNewMod)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodEntry.Controls.Add(Me.Label11)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGAMOUNT)
        Me.PnlGoodEntry.Controls.Add(Me.Label19)
        Me.PnlGoodEntry.Controls.Add(Me.Label14)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGRemark)
        Me.PnlGoodEntry.Controls.Add(Me.LblCATEGORY)
        Me.PnlGoodEntry.Controls.Add(Me.TxtCATEGORY)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGSave)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGBack)
        Me.PnlGoodEntry.Controls.Add(Me.Panel3)
        Me.PnlGoodEntry.DataFromGrid = False
        Me.PnlGoodEntry.DbFieldNames = Nothing
        Me.PnlGoodEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PnlGoodEntry.DbTableName = "GOODDET"
    End Sub

End Class
End Namespace
