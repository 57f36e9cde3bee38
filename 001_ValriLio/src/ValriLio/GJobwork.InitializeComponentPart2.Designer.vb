Namespace ValriLio
Partial Class GJobwork
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.AllowHelp = False
        Me.TxtRATE.AllowsNegative = False
        Me.TxtRATE.AllowsSpaces = True
        Me.TxtRATE.AllowType = False
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.CharacterCasing = CharacterCasing.Upper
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
        Me.TxtRATE.Location = New System.Drawing.Point(546, 31)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0.0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Numeric
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(63, 21)
        Me.TxtRATE.TabIndex = 3
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = HorizontalAlignment.Right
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
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.CharacterCasing = CharacterCasing.Upper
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
        Me.TxtQTY.Location = New System.Drawing.Point(466, 31)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0.0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Numeric
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(74, 21)
        Me.TxtQTY.TabIndex = 2
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = HorizontalAlignment.Right
        '
        'TxtGTOTAL
        '
        Me.TxtGTOTAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTOTAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.AllowHelp = False
        Me.TxtGTOTAL.AllowsNegative = False
        Me.TxtGTOTAL.AllowsSpaces = True
        Me.TxtGTOTAL.AllowType = False
        Me.TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGTOTAL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtGTOTAL.BorderStyle = BorderStyle.FixedSingle
        Me.TxtGTOTAL.CharacterCasing = CharacterCasing.Upper
        Me.TxtGTOTAL.CharCase = False
        Me.TxtGTOTAL.conStr = Nothing
        Me.TxtGTOTAL.DecimalsPlaces = CType(3, Short)
        Me.TxtGTOTAL.Enabled = False
        Me.TxtGTOTAL.EnableHelpButton = False
        Me.TxtGTOTAL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.HasParentCntrl = True
        Me.TxtGTOTAL.HelpFieldName = ""
        Me.TxtGTOTAL.HelpImage = Nothing
        Me.TxtGTOTAL.HelpKeyField = ""
        Me.TxtGTOTAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.Location = New System.Drawing.Point(620, 31)
        Me.TxtGTOTAL.MaxValue = 999999999999999.0R
        Me.TxtGTOTAL.MinValue = 0.0R
        Me.TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Numeric
        Me.TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtGTOTAL.Name = "TxtGTOTAL"
        Me.TxtGTOTAL.OpenHelpUp = False
        Me.TxtGTOTAL.PinCode = False
        Me.TxtGTOTAL.Size = New System.Drawing.Size(87, 21)
        Me.TxtGTOTAL.TabIndex = 4
        Me.TxtGTOTAL.TableName = ""
        Me.TxtGTOTAL.Text = "0"
        Me.TxtGTOTAL.TextAlign = HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(408, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 15)
        Me.Label3.TabIndex = 361
        Me.Label3.Text = "Unit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 15)
        Me.Label19.TabIndex = 359
        Me.Label19.Text = "Goods Name"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RdRate
        '
        Me.RdRate.Checked = True
        Me.RdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRate.Location = New System.Drawing.Point(545, 8)
        Me.RdRate.Name = "RdRate"
        Me.RdRate.Size = New System.Drawing.Size(64, 19)
        Me.RdRate.TabIndex = 5
        Me.RdRate.TabStop = True
        Me.RdRate.Text = "Rate"
        Me.RdRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdRate.UseVisualStyleBackColor = True
        '
        'LblQTY
        '
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(465, 10)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(74, 15)
        Me.LblQTY.TabIndex = 357
        Me.LblQTY.Text = "Quantity"
        Me.LblQTY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RdValue
        '
        Me.RdValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(621, 8)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(87, 19)
        Me.RdValue.TabIndex = 6
        Me.RdValue.Text = "Total Value"
        Me.RdValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RdValue.UseVisualStyleBackColor = True
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.White
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(734, 10)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(50, 59)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.BtnGSave.TabIndex = 11
        Me.BtnGSave.Text = "F5." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add"
        Me.BtnGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'TxtMedBatch
        '
        Me.TxtMedBatch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMedBatch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMedBatch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.AllowHelp = False
        Me.TxtMedBatch.AllowsNegative = False
        Me.TxtMedBatch.AllowsSpaces = True
        Me.TxtMedBatch.AllowType = False
        Me.TxtMedBatch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtMedBatch.BackColor = System.Drawing.Color.White
        Me.TxtMedBatch.BlankRowAdd = False
        Me.TxtMedBatch.CharCase = True
        Me.TxtMedBatch.ChkAll = Nothing
        Me.TxtMedBatch.conStr = Nothing
        Me.TxtMedBatch.DbCondition = ""
        Me.TxtMedBatch.DbFieldNames = New String(-1) {}
        Me.TxtMedBatch.DbFieldWidth = New Integer(-1) {}
        Me.TxtMedBatch.DbGridHeadText = New String(-1) {}
        Me.TxtMedBatch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtMedBatch.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtMedBatch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDB
        Me.TxtMedBatch.DbTableName = "GGOODDET"
        Me.TxtMedBatch.DecimalsPlaces = CType(0, Short)
        Me.TxtMedBatch.EnableHelpButton = False
        Me.TxtMedBatch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMedBatch.ForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.GrdHlp = Nothing
        Me.TxtMedBatch.GridAllowSorted = True
        Me.TxtMedBatch.HasParentCntrl = True
        Me.TxtMedBatch.HelpFieldName = ""
        Me.TxtMedBatch.HelpImage = Nothing
        Me.TxtMedBatch.HelpKeyField = ""
        Me.TxtMedBatch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMedBatch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMedBatch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.Location = New System.Drawing.Point(74, 56)
        Me.TxtMedBatch.MaxValue = 999999999999999.0R
        Me.TxtMedBatch.MinValue = 0.0R
        Me.TxtMedBatch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_AlphaNumeric
        Me.TxtMedBatch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtMedBatch.Name = "TxtMedBatch"
        Me.TxtMedBatch.OpenHelpUp = True
        Me.TxtMedBatch.PinCode = False
        Me.TxtMedBatch.ReadOnly = True
        Me.TxtMedBatch.Size = New System.Drawing.Size(127, 21)
        Me.TxtMedBatch.TabIndex = 7
        Me.TxtMedBatch.TableName = ""
        Me.TxtMedBatch.TxtSearch = Nothing
        Me.TxtMedBatch.Visible = False
        '
        'TxtCh2
        '
        Me.TxtCh2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.AllowHelp = False
        Me.TxtCh2.AllowsNegative = False
        Me.TxtCh2.AllowsSpaces = True
        Me.TxtCh2.AllowType = False
        Me.TxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCh2.CharCase = True
        Me.TxtCh2.conStr = Nothing
        Me.TxtCh2.DecimalsPlaces = CType(0, Short)
        Me.TxtCh2.EnableHelpButton = False
        Me.TxtCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2.ForeColor = System.Drawing.Color.Black
        Me.TxtCh2.HasParentCntrl = True
        Me.TxtCh2.HelpFieldName = ""
        Me.TxtCh2.HelpImage = Nothing
        Me.TxtCh2.HelpKeyField = ""
        Me.TxtCh2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.Location = New System.Drawing.Point(74, 56)
        Me.TxtCh2.MaxValue = 999999999999999.0R
        Me.TxtCh2.MinValue = 0.0R
        Me.TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_AlphaNumeric
        Me.TxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtCh2.Name = "TxtCh2"
        Me.TxtCh2.OpenHelpUp = False
        Me.TxtCh2.PinCode = False
        Me.TxtCh2.Size = New System.Drawing.Size(127, 21)
        Me.TxtCh2.TabIndex = 5
        Me.TxtCh2.TableName = ""
        Me.TxtCh2.Visible = False
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.CharacterCasing = CharacterCasing.Upper
        Me.TxtGoodsNm.CharCase = False
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = ""
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = ""
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(16, 31)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0.0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_AlphaNumeric
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(351, 21)
        Me.TxtGoodsNm.TabIndex = 1
        Me.TxtGoodsNm.TableName = ""
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(725, 434)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(58, 46)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.Btnsave.TabIndex = 370
        Me.Btnsave.TabStop = False
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtREMARK1.BackColor = System.Drawing.Color.White
        Me.TxtREMARK1.CharCase = True
        Me.TxtREMARK1.conStr = Nothing
        Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK1.EnableHelpButton = False
        Me.TxtREMARK1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.HasParentCntrl = True
        Me.TxtREMARK1.HelpFieldName = ""
        Me.TxtREMARK1.HelpImage = Nothing
        Me.TxtREMARK1.HelpKeyField = ""
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(64, 433)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = 0.0R
        Me.TxtREMARK1.Multiline = True
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_AlphaNumeric
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.ScrollBars = ScrollBars.Vertical
        Me.TxtREMARK1.Size = New System.Drawing.Size(654, 46)
        Me.TxtREMARK1.TabIndex = 10
        Me.TxtREMARK1.TableName = ""
        Me.TxtREMARK1.TabStop = False
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(8, 433)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 15)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark"
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.White
        Me.PnlGoodGrid.Controls.Add(Me.Label7)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTotQty)
        Me.PnlGoodGrid.Controls.Add(Me.Label2)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTOTGVAL)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDB
        Me.PnlGoodGrid.DbTableName = "Ggooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 212)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 215)
        Me.PnlGoodGrid.TabIndex = 12
        Me.PnlGoodGrid.TabStop = True
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(212, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 366
        Me.Label7.Text = "Total Qty."
        '
        'TxtTotQty
        '
        Me.TxtTotQty.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.AllowHelp = False
        Me.TxtTotQty.AllowsNegative = False
        Me.TxtTotQty.AllowsSpaces = True
        Me.TxtTotQty.AllowType = False
        Me.TxtTotQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtTotQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotQty.CharacterCasing = CharacterCasing.Upper
        Me.TxtTotQty.CharCase = False
        Me.TxtTotQty.conStr = Nothing
        Me.TxtTotQty.DecimalsPlaces = CType(2, Short)
        Me.TxtTotQty.Enabled = False
        Me.TxtTotQty.EnableHelpButton = False
        Me.TxtTotQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotQty.ForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.HasParentCntrl = True
        Me.TxtTotQty.HelpFieldName = ""
        Me.TxtTotQty.HelpImage = Nothing
        Me.TxtTotQty.HelpKeyField = ""
        Me.TxtTotQty.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.Location = New System.Drawing.Point(280, 183)
        Me.TxtTotQty.MaxValue = 999999999999999.0R
        Me.TxtTotQty.MinValue = 0.0R
        Me.TxtTotQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Numeric
        Me.TxtTotQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtTotQty.Name = "TxtTotQty"
        Me.TxtTotQty.OpenHelpUp = False
        Me.TxtTotQty.PinCode = False
        Me.TxtTotQty.Size = New System.Drawing.Size(90, 22)
        Me.TxtTotQty.TabIndex = 365
        Me.TxtTotQty.TableName = ""
        Me.TxtTotQty.Text = "0"
        Me.TxtTotQty.TextAlign = HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(376, 187)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 15)
        Me.Label2.TabIndex = 364
        Me.Label2.Text = "Total Value"
        '
        'BtnGNew
        '
        Me.BtnGNew.BackColor = System.Drawing.Color.White
        Me.BtnGNew.BackgroundImageLayout = ImageLayout.Stretch
        Me.BtnGNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGNew.FlatAppearance.BorderSize = 0
        Me.BtnGNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGNew.ForeColor = System.Drawing.Color.Black
        Me.BtnGNew.Location = New System.Drawing.Point(575, 181)
        Me.BtnGNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(65, 26)
        Me.BtnGNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.BtnGNew.TabIndex = 363
        Me.BtnGNew.TabStop = False
        Me.BtnGNew.Text = "New"
        Me.BtnGNew.UseVisualStyleBackColor = False
        '
        'BtnGMod
        '
        Me.BtnGMod.BackColor = System.Drawing.Color.White
        Me.BtnGMod.BackgroundImageLayout = ImageLayout.Stretch
        Me.BtnGMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGMod.FlatAppearance.BorderSize = 0
        Me.BtnGMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGMod.ForeColor = System.Drawing.Color.Black
        Me.BtnGMod.Location = New System.Drawing.Point(648, 181)
        Me.BtnGMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(65, 26)
        Me.BtnGMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.BtnGMod.TabIndex = 362
        Me.BtnGMod.TabStop = False
        Me.BtnGMod.Text = "Modify"
        Me.BtnGMod.UseVisualStyleBackColor = False
        '
        'BtnGRem
        '
        Me.BtnGRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGRem.BackgroundImageLayout = ImageLayout.Stretch
        Me.BtnGRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGRem.FlatAppearance.BorderSize = 0
        Me.BtnGRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGRem.ForeColor = System.Drawing.Color.Black
        Me.BtnGRem.Location = New System.Drawing.Point(721, 181)
        Me.BtnGRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(65, 26)
        Me.BtnGRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.BtnGRem.TabIndex = 111
        Me.BtnGRem.TabStop = False
        Me.BtnGRem.Text = "Remove"
        Me.BtnGRem.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgGoodsDet.BorderStyle = BorderStyle.Fixed3D
        Me.DgGoodsDet.ColumnHeadersHeight = 25
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGNAME, Me.DgQTY, Me.DgRATE, Me.DgTOTAMT, Me.DgGSTRT, Me.DgGGOODS, Me.DgJCol1, Me.DgJCol2, Me.DgGSRNO, Me.DgGDTYPE, Me.DgBatchId, Me.dgBalQty, Me.DgGRem})
        Me.DgGoodsDet.Location = New System.Drawing.Point(14, 6)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 5
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(772, 172)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Resizable = DataGridViewTriState.[True]
        Me.DgGNAME.Width = 350
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle39.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 80
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle40.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgRATE.HeaderText = "Rate"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Width = 70
        '
        'DgTOTAMT
        '
        Me.DgTOTAMT.DataPropertyName = "TOTAMT"
        DataGridViewCellStyle41.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DgTOTAMT.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgTOTAMT.HeaderText = "Total Value"
        Me.DgTOTAMT.Name = "DgTOTAMT"
        Me.DgTOTAMT.ReadOnly = True
        '
        'DgGSTRT
        '
        DataGridViewCellStyle42.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DgGSTRT.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgGSTRT.HeaderText = "GST%"
        Me.DgGSTRT.Name = "DgGSTRT"
        Me.DgGSTRT.ReadOnly = True
        Me.DgGSTRT.Width = 60
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle43.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        Me.DgGGOODS.Width = 5
        '
        'DgJCol1
        '
        Me.DgJCol1.DataPropertyName = "BALNO"
        Me.DgJCol1.HeaderText = "Col-1"
        Me.DgJCol1.Name = "DgJCol1"
        Me.DgJCol1.ReadOnly = True
        '
        'DgJCol2
        '
        Me.DgJCol2.DataPropertyName = "DESNO"
        Me.DgJCol2.HeaderText = "Col-2"
        Me.DgJCol2.Name = "DgJCol2"
        Me.DgJCol2.ReadOnly = True
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle44.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        Me.DgGSRNO.Width = 5
        '
        'DgGDTYPE
        '
        Me.DgGDTYPE.HeaderText = "Type"
        Me.DgGDTYPE.Name = "DgGDTYPE"
        Me.DgGDTYPE.ReadOnly = True
        Me.DgGDTYPE.Visible = False
        '
        'DgBatchId
        '
        Me.DgBatchId.HeaderText = "B-ID"
        Me.DgBatchId.Name = "DgBatchId"
        Me.DgBatchId.ReadOnly = True
        Me.DgBatchId.Visible = False
        '
        'dgBalQty
        '
        Me.dgBalQty.HeaderText = "B-Qty"
        Me.dgBalQty.Name = "dgBalQty"
        Me.dgBalQty.ReadOnly = True
        Me.dgBalQty.Visible = False
        '
        'DgGRem
        '
        Me.DgGRem.HeaderText = "Remark"
        Me.DgGRem.Name = "DgGRem"
        Me.DgGRem.ReadOnly = True
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSearch.Location = New System.Drawing.Point(66, 184)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(97, 21)
        Me.TxtGSearch.TabIndex = 8
        Me.TxtGSearch.TabStop = False
        '
        'TxtTOTGVAL
        '
        Me.TxtTOTGVAL.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.AllowHelp = False
        Me.TxtTOTGVAL.AllowsNegative = False
        Me.TxtTOTGVAL.AllowsSpaces = True
        Me.TxtTOTGVAL.AllowType = False
        Me.TxtTOTGVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtTOTGVAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTOTGVAL.CharacterCasing = CharacterCasing.Upper
        Me.TxtTOTGVAL.CharCase = False
        Me.TxtTOTGVAL.conStr = Nothing
        Me.TxtTOTGVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtTOTGVAL.Enabled = False
        Me.TxtTOTGVAL.EnableHelpButton = False
        Me.TxtTOTGVAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTGVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.HasParentCntrl = True
        Me.TxtTOTGVAL.HelpFieldName = ""
        Me.TxtTOTGVAL.HelpImage = Nothing
        Me.TxtTOTGVAL.HelpKeyField = ""
        Me.TxtTOTGVAL.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.Location = New System.Drawing.Point(444, 183)
        Me.TxtTOTGVAL.MaxValue = 999999999999999.0R
        Me.TxtTOTGVAL.MinValue = 0.0R
        Me.TxtTOTGVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_Numeric
        Me.TxtTOTGVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtTOTGVAL.Name = "TxtTOTGVAL"
        Me.TxtTOTGVAL.OpenHelpUp = False
        Me.TxtTOTGVAL.PinCode = False
        Me.TxtTOTGVAL.Size = New System.Drawing.Size(90, 22)
        Me.TxtTOTGVAL.TabIndex = 24
        Me.TxtTOTGVAL.TableName = ""
        Me.TxtTOTGVAL.Text = "0"
        Me.TxtTOTGVAL.TextAlign = HorizontalAlignment.Right
        '
        'PnlOWDet
        '
        Me.PnlOWDet.Controls.Add(Me.btnEditParty)
        Me.PnlOWDet.Controls.Add(Me.BtnJWdet)
        Me.PnlOWDet.Controls.Add(Me.LblJAction)
        Me.PnlOWDet.Controls.Add(Me.CboAction)
        Me.PnlOWDet.Controls.Add(Me.ChkSEZ)
        Me.PnlOWDet.Controls.Add(Me.LblBTYPE)
        Me.PnlOWDet.Controls.Add(Me.CboBTYPE)
        Me.PnlOWDet.Controls.Add(Me.TxtPartyNm)
        Me.PnlOWDet.Controls.Add(Me.BtnAddParty)
        Me.PnlOWDet.Controls.Add(Me.TxtNPack)
        Me.PnlOWDet.Controls.Add(Me.Label82)
        Me.PnlOWDet.Controls.Add(Me.cboPplace)
        Me.PnlOWDet.Controls.Add(Me.Label6)
        Me.PnlOWDet.Controls.Add(Me.Label38)
        Me.PnlOWDet.Controls.Add(Me.Label5)
        Me.PnlOWDet.Controls.Add(Me.TxtVehicleNo)
        Me.PnlOWDet.Controls.Add(Me.LblPGstNo)
        Me.PnlOWDet.Controls.Add(Me.Label36)
        Me.PnlOWDet.Controls.Add(Me.TxtTransMod)
        Me.PnlOWDet.Controls.Add(Me.LblBILL)
        Me.PnlOWDet.Controls.Add(Me.TxtBILL)
        Me.PnlOWDet.Controls.Add(Me.DtDATE)
        Me.PnlOWDet.Controls.Add(Me.LblDATE)
        Me.PnlOWDet.Controls.Add(Me.LblPARTY)
        Me.PnlOWDet.Controls.Add(Me.Label10)
        Me.PnlOWDet.Location = New System.Drawing.Point(2, 0)
        Me.PnlOWDet.Name = "PnlOWDet"
        Me.PnlOWDet.Size = New System.Drawing.Size(797, 115)
        Me.PnlOWDet.TabIndex = 1
        '
        'btnEditParty
        '
        Me.btnEditParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEditParty.BackgroundImageLayout = ImageLayout.None
        Me.btnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditParty.FlatAppearance.BorderSize = 0
        Me.btnEditParty.FlatStyle = FlatStyle.Flat
        Me.btnEditParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditParty.ImageKey = "(none)"
        Me.btnEditParty.Location = New System.Drawing.Point(69, 53)
        Me.btnEditParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditParty.Name = "btnEditParty"
        Me.btnEditParty.Size = New System.Drawing.Size(14, 24)
        Me.btnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.btnEditParty.TabIndex = 644
        Me.btnEditParty.Text = "~"
        Me.btnEditParty.UseVisualStyleBackColor = False
        '
        'BtnJWdet
        '
        Me.BtnJWdet.BackColor = System.Drawing.Color.White
        Me.BtnJWdet.BackgroundImageLayout = ImageLayout.Stretch
        Me.BtnJWdet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWdet.FlatAppearance.BorderSize = 0
        Me.BtnJWdet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJWdet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWdet.ForeColor = System.Drawing.Color.Black
        Me.BtnJWdet.Location = New System.Drawing.Point(735, 48)
        Me.BtnJWdet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWdet.Name = "BtnJWdet"
        Me.BtnJWdet.Size = New System.Drawing.Size(57, 60)
        Me.BtnJWdet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.BtnJWdet.TabIndex = 483
        Me.BtnJWdet.TabStop = False
        Me.BtnJWdet.Text = "Multi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JOB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.BtnJWdet.UseVisualStyleBackColor = False
        '
        'LblJAction
        '
        Me.LblJAction.AutoSize = True
        Me.LblJAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJAction.Location = New System.Drawing.Point(638, 59)
        Me.LblJAction.Name = "LblJAction"
        Me.LblJAction.Size = New System.Drawing.Size(40, 15)
        Me.LblJAction.TabIndex = 643
        Me.LblJAction.Text = "Action"
        Me.LblJAction.Visible = False
        '
        'CboAction
        '
        Me.CboAction.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboAction.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAction.FormattingEnabled = True
        Me.CboAction.Items.AddRange(New Object() {"ADD", "DELETE"})
        Me.CboAction.Location = New System.Drawing.Point(678, 55)
        Me.CboAction.Name = "CboAction"
        Me.CboAction.Size = New System.Drawing.Size(53, 23)
        Me.CboAction.TabIndex = 642
        Me.CboAction.Visible = False
        '
        'ChkSEZ
        '
        Me.ChkSEZ.AutoSize = True
        Me.ChkSEZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSEZ.Location = New System.Drawing.Point(587, 57)
        Me.ChkSEZ.Name = "ChkSEZ"
        Me.ChkSEZ.Size = New System.Drawing.Size(59, 19)
        Me.ChkSEZ.TabIndex = 7
        Me.ChkSEZ.Text = "SEZ ?"
        Me.ChkSEZ.UseVisualStyleBackColor = True
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBTYPE.Location = New System.Drawing.Point(587, 90)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(32, 15)
        Me.LblBTYPE.TabIndex = 531
        Me.LblBTYPE.Text = "Type"
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(622, 85)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 10
        '
        'TxtPartyNm
        '
        Me.TxtPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.AllowHelp = False
        Me.TxtPartyNm.AllowsNegative = False
        Me.TxtPartyNm.AllowsSpaces = True
        Me.TxtPartyNm.AllowType = False
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.BlankRowAdd = False
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.ChkAll = Nothing
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        Me.TxtPartyNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessDB
        Me.TxtPartyNm.DbTableName = "BALANCE"
        Me.TxtPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyNm.EnableHelpButton = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.GrdHlp = Nothing
        Me.TxtPartyNm.GridAllowSorted = True
        Me.TxtPartyNm.HasParentCntrl = True
        Me.TxtPartyNm.HelpFieldName = ""
        Me.TxtPartyNm.HelpImage = Nothing
        Me.TxtPartyNm.HelpKeyField = ""
        Me.TxtPartyNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.Location = New System.Drawing.Point(86, 56)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0.0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Only_AlphaNumeric
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(495, 21)
        Me.TxtPartyNm.TabIndex = 6
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'BtnAddParty
        '
        Me.BtnAddParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnAddParty.BackgroundImageLayout = ImageLayout.None
        Me.BtnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddParty.FlatAppearance.BorderSize = 0
        Me.BtnAddParty.FlatStyle = FlatStyle.Flat
        Me.BtnAddParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddParty.ForeColor = System.Drawing.Color.Green
        Me.BtnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddParty.ImageKey = "(none)"
        Me.BtnAddParty.Location = New System.Drawing.Point(45, 53)
        Me.BtnAddParty.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddParty.Name = "BtnAddParty"
        Me.BtnAddParty.Size = New System.Drawing.Size(24, 24)
        Me.BtnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishGlow
        Me.BtnAddParty.TabIndex = 404
        Me.BtnAddParty.TabStop = False
        Me.BtnAddParty.Text = "+"
        Me.BtnAddParty.UseVisualStyleBackColor = False
        '
        'TxtNPack
        '
        Me.TxtNPack.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNPack.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNPack.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNPack.AllowHelp = False
        Me.TxtNPack.AllowsNegative = False
        Me.TxtNPack.AllowsSpaces = True
        Me.TxtNPack.AllowType = False
        Me.TxtNPack.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtNPack.CharacterCasing = CharacterCasing.Upper

    End Sub

End Class
End Namespace
