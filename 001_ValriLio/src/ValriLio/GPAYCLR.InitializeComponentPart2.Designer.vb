Namespace ValriLio
Partial Class GPAYCLR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DgINVAMTDataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtCAgCommRt.BackColor = System.Drawing.Color.White
        Me.TxtCAgCommRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCAgCommRt.CharCase = False
        Me.TxtCAgCommRt.conStr = Nothing
        Me.TxtCAgCommRt.DecimalsPlaces = CType(2, Short)
        Me.TxtCAgCommRt.EnableHelpButton = False
        Me.TxtCAgCommRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCAgCommRt.ForeColor = System.Drawing.Color.Black
        Me.TxtCAgCommRt.HasParentCntrl = True
        Me.TxtCAgCommRt.HelpFieldName = ""
        Me.TxtCAgCommRt.HelpImage = Nothing
        Me.TxtCAgCommRt.HelpKeyField = ""
        Me.TxtCAgCommRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCAgCommRt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCAgCommRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCAgCommRt.Location = New System.Drawing.Point(583, 399)
        Me.TxtCAgCommRt.MaxLength = 6
        Me.TxtCAgCommRt.MaxValue = 999999999999999.0R
        Me.TxtCAgCommRt.MinValue = 0.0R
        Me.TxtCAgCommRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtCAgCommRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCAgCommRt.Name = "TxtCAgCommRt"
        Me.TxtCAgCommRt.OpenHelpUp = False
        Me.TxtCAgCommRt.PinCode = False
        Me.TxtCAgCommRt.Size = New System.Drawing.Size(36, 21)
        Me.TxtCAgCommRt.TabIndex = 21
        Me.TxtCAgCommRt.TableName = ""
        Me.TxtCAgCommRt.Text = "0"
        Me.TxtCAgCommRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCAgComm
        '
        Me.TxtCAgComm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCAgComm.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCAgComm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCAgComm.AllowHelp = False
        Me.TxtCAgComm.AllowsNegative = False
        Me.TxtCAgComm.AllowsSpaces = True
        Me.TxtCAgComm.AllowType = False
        Me.TxtCAgComm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCAgComm.BackColor = System.Drawing.Color.White
        Me.TxtCAgComm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCAgComm.CharCase = False
        Me.TxtCAgComm.conStr = Nothing
        Me.TxtCAgComm.DecimalsPlaces = CType(2, Short)
        Me.TxtCAgComm.EnableHelpButton = False
        Me.TxtCAgComm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCAgComm.ForeColor = System.Drawing.Color.Black
        Me.TxtCAgComm.HasParentCntrl = True
        Me.TxtCAgComm.HelpFieldName = ""
        Me.TxtCAgComm.HelpImage = Nothing
        Me.TxtCAgComm.HelpKeyField = ""
        Me.TxtCAgComm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCAgComm.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCAgComm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCAgComm.Location = New System.Drawing.Point(642, 399)
        Me.TxtCAgComm.MaxValue = 999999999999999.0R
        Me.TxtCAgComm.MinValue = 0.0R
        Me.TxtCAgComm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtCAgComm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCAgComm.Name = "TxtCAgComm"
        Me.TxtCAgComm.OpenHelpUp = False
        Me.TxtCAgComm.PinCode = False
        Me.TxtCAgComm.Size = New System.Drawing.Size(82, 21)
        Me.TxtCAgComm.TabIndex = 22
        Me.TxtCAgComm.TableName = ""
        Me.TxtCAgComm.Text = "0"
        Me.TxtCAgComm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChqNo
        '
        Me.TxtChqNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChqNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChqNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.AllowHelp = False
        Me.TxtChqNo.AllowsNegative = False
        Me.TxtChqNo.AllowsSpaces = True
        Me.TxtChqNo.AllowType = False
        Me.TxtChqNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtChqNo.CharCase = True
        Me.TxtChqNo.conStr = Nothing
        Me.TxtChqNo.DecimalsPlaces = CType(0, Short)
        Me.TxtChqNo.EnableHelpButton = False
        Me.TxtChqNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChqNo.ForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.HasParentCntrl = True
        Me.TxtChqNo.HelpFieldName = ""
        Me.TxtChqNo.HelpImage = Nothing
        Me.TxtChqNo.HelpKeyField = ""
        Me.TxtChqNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChqNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChqNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.Location = New System.Drawing.Point(487, 115)
        Me.TxtChqNo.MaxValue = 999999999999999.0R
        Me.TxtChqNo.MinValue = 0.0R
        Me.TxtChqNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag0
        Me.TxtChqNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtChqNo.Name = "TxtChqNo"
        Me.TxtChqNo.OpenHelpUp = False
        Me.TxtChqNo.PinCode = False
        Me.TxtChqNo.Size = New System.Drawing.Size(117, 21)
        Me.TxtChqNo.TabIndex = 9
        Me.TxtChqNo.TableName = ""
        '
        'TxtBankNm
        '
        Me.TxtBankNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBankNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBankNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBankNm.AllowHelp = False
        Me.TxtBankNm.AllowsNegative = False
        Me.TxtBankNm.AllowsSpaces = True
        Me.TxtBankNm.AllowType = False
        Me.TxtBankNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtBankNm.CharCase = True
        Me.TxtBankNm.conStr = Nothing
        Me.TxtBankNm.DecimalsPlaces = CType(0, Short)
        Me.TxtBankNm.EnableHelpButton = False
        Me.TxtBankNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBankNm.ForeColor = System.Drawing.Color.Black
        Me.TxtBankNm.HasParentCntrl = True
        Me.TxtBankNm.HelpFieldName = ""
        Me.TxtBankNm.HelpImage = Nothing
        Me.TxtBankNm.HelpKeyField = ""
        Me.TxtBankNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtBankNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBankNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtBankNm.Location = New System.Drawing.Point(209, 115)
        Me.TxtBankNm.MaxValue = 999999999999999.0R
        Me.TxtBankNm.MinValue = 0.0R
        Me.TxtBankNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag0
        Me.TxtBankNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtBankNm.Name = "TxtBankNm"
        Me.TxtBankNm.OpenHelpUp = False
        Me.TxtBankNm.PinCode = False
        Me.TxtBankNm.Size = New System.Drawing.Size(226, 21)
        Me.TxtBankNm.TabIndex = 8
        Me.TxtBankNm.TableName = ""
        '
        'ChkInvEntry
        '
        Me.ChkInvEntry.AutoSize = True
        Me.ChkInvEntry.BackColor = System.Drawing.Color.Transparent
        Me.ChkInvEntry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInvEntry.Location = New System.Drawing.Point(620, 118)
        Me.ChkInvEntry.Margin = New System.Windows.Forms.Padding(0)
        Me.ChkInvEntry.Name = "ChkInvEntry"
        Me.ChkInvEntry.Size = New System.Drawing.Size(144, 18)
        Me.ChkInvEntry.TabIndex = 10
        Me.ChkInvEntry.TabStop = False
        Me.ChkInvEntry.Text = "Invoicewise Deduction ?"
        Me.ChkInvEntry.UseVisualStyleBackColor = False
        '
        'DtChqDate
        '
        Me.DtChqDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtChqDate.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.DtChqDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtChqDate.AllowBlank = True
        Me.DtChqDate.BackColor = System.Drawing.Color.White
        Me.DtChqDate.CalOnUp = True
        Me.DtChqDate.calVisible = True
        Me.DtChqDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtChqDate.ForeColor = System.Drawing.Color.Black
        Me.DtChqDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtChqDate.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.DtChqDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtChqDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtChqDate.Location = New System.Drawing.Point(69, 115)
        Me.DtChqDate.Mask = "00/00/0000"
        Me.DtChqDate.MaxDate = New Date(0L)
        Me.DtChqDate.MinDate = New Date(0L)
        Me.DtChqDate.Name = "DtChqDate"
        Me.DtChqDate.ShowCalButton = True
        Me.DtChqDate.Size = New System.Drawing.Size(69, 21)
        Me.DtChqDate.TabIndex = 7
        Me.DtChqDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtChqDate.ToolTipText = "Invalid Date !!"
        Me.DtChqDate.ValidatingType = GetType(Date)
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBank.Location = New System.Drawing.Point(167, 117)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(31, 14)
        Me.lblBank.TabIndex = 410
        Me.lblBank.Text = "Bank"
        '
        'TxtCRecAmt
        '
        Me.TxtCRecAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCRecAmt.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRecAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRecAmt.AllowHelp = False
        Me.TxtCRecAmt.AllowsNegative = False
        Me.TxtCRecAmt.AllowsSpaces = True
        Me.TxtCRecAmt.AllowType = False
        Me.TxtCRecAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCRecAmt.BackColor = System.Drawing.Color.White
        Me.TxtCRecAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCRecAmt.CharCase = False
        Me.TxtCRecAmt.conStr = Nothing
        Me.TxtCRecAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtCRecAmt.EnableHelpButton = False
        Me.TxtCRecAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCRecAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtCRecAmt.HasParentCntrl = True
        Me.TxtCRecAmt.HelpFieldName = ""
        Me.TxtCRecAmt.HelpImage = Nothing
        Me.TxtCRecAmt.HelpKeyField = ""
        Me.TxtCRecAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCRecAmt.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCRecAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRecAmt.Location = New System.Drawing.Point(69, 90)
        Me.TxtCRecAmt.MaxValue = 999999999999999.0R
        Me.TxtCRecAmt.MinValue = 0.0R
        Me.TxtCRecAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtCRecAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCRecAmt.Name = "TxtCRecAmt"
        Me.TxtCRecAmt.OpenHelpUp = False
        Me.TxtCRecAmt.PinCode = False
        Me.TxtCRecAmt.Size = New System.Drawing.Size(90, 21)
        Me.TxtCRecAmt.TabIndex = 5
        Me.TxtCRecAmt.TableName = ""
        Me.TxtCRecAmt.Text = "0"
        Me.TxtCRecAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.BtnBackClrDetEnt.Location = New System.Drawing.Point(8, 444)
        Me.BtnBackClrDetEnt.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackClrDetEnt.Name = "BtnBackClrDetEnt"
        Me.BtnBackClrDetEnt.Size = New System.Drawing.Size(49, 38)
        Me.BtnBackClrDetEnt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style2
        Me.BtnBackClrDetEnt.TabIndex = 19
        Me.BtnBackClrDetEnt.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBackClrDetEnt.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(76, 433)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 14)
        Me.Label11.TabIndex = 393
        Me.Label11.Text = "Remarks"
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
        Me.BtnClrDetSave.Location = New System.Drawing.Point(715, 432)
        Me.BtnClrDetSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrDetSave.Name = "BtnClrDetSave"
        Me.BtnClrDetSave.Size = New System.Drawing.Size(49, 50)
        Me.BtnClrDetSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style2
        Me.BtnClrDetSave.TabIndex = 16
        Me.BtnClrDetSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnClrDetSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnClrDetSave.UseVisualStyleBackColor = False
        '
        'TxtCRemark
        '
        Me.TxtCRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRemark.AllowHelp = False
        Me.TxtCRemark.AllowsNegative = False
        Me.TxtCRemark.AllowsSpaces = True
        Me.TxtCRemark.AllowType = False
        Me.TxtCRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCRemark.CharCase = True
        Me.TxtCRemark.conStr = Nothing
        Me.TxtCRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtCRemark.EnableHelpButton = False
        Me.TxtCRemark.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtCRemark.HasParentCntrl = True
        Me.TxtCRemark.HelpFieldName = ""
        Me.TxtCRemark.HelpImage = Nothing
        Me.TxtCRemark.HelpKeyField = ""
        Me.TxtCRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRemark.Location = New System.Drawing.Point(131, 433)
        Me.TxtCRemark.MaxValue = 999999999999999.0R
        Me.TxtCRemark.MinValue = 0.0R
        Me.TxtCRemark.Multiline = True
        Me.TxtCRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag0
        Me.TxtCRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCRemark.Name = "TxtCRemark"
        Me.TxtCRemark.OpenHelpUp = False
        Me.TxtCRemark.PinCode = False
        Me.TxtCRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCRemark.Size = New System.Drawing.Size(576, 47)
        Me.TxtCRemark.TabIndex = 15
        Me.TxtCRemark.TableName = ""
        Me.TxtCRemark.TabStop = False
        '
        'DtCDate
        '
        Me.DtCDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCDate.AllowBlank = True
        Me.DtCDate.BackColor = System.Drawing.Color.White
        Me.DtCDate.CalOnUp = True
        Me.DtCDate.calVisible = True
        Me.DtCDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtCDate.ForeColor = System.Drawing.Color.Black
        Me.DtCDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtCDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCDate.Location = New System.Drawing.Point(69, 16)
        Me.DtCDate.Mask = "00/00/0000"
        Me.DtCDate.MaxDate = New Date(0L)
        Me.DtCDate.MinDate = New Date(0L)
        Me.DtCDate.Name = "DtCDate"
        Me.DtCDate.ShowCalButton = True
        Me.DtCDate.Size = New System.Drawing.Size(69, 21)
        Me.DtCDate.TabIndex = 1
        Me.DtCDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCDate.ToolTipText = "Invalid Date !!"
        Me.DtCDate.ValidatingType = GetType(Date)
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(143, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 14)
        Me.Label37.TabIndex = 391
        Me.Label37.Text = "Voucher No."
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 19)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 14)
        Me.Label56.TabIndex = 34
        Me.Label56.Text = "Date"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 14)
        Me.Label34.TabIndex = 142
        Me.Label34.Text = "Customer"
        '
        'TxtCCustNm
        '
        Me.TxtCCustNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCCustNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCustNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCustNm.AllowHelp = False
        Me.TxtCCustNm.AllowsNegative = False
        Me.TxtCCustNm.AllowsSpaces = True
        Me.TxtCCustNm.AllowType = False
        Me.TxtCCustNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCCustNm.BackColor = System.Drawing.Color.White
        Me.TxtCCustNm.BlankRowAdd = False
        Me.TxtCCustNm.CharCase = True
        Me.TxtCCustNm.ChkAll = Nothing
        Me.TxtCCustNm.conStr = Nothing
        Me.TxtCCustNm.DbCondition = ""
        Me.TxtCCustNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtCCustNm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        Me.TxtCCustNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtCCustNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCCustNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtCCustNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Acc
        Me.TxtCCustNm.DbTableName = "BALANCE"
        Me.TxtCCustNm.DecimalsPlaces = CType(0, Short)
        Me.TxtCCustNm.EnableHelpButton = False
        Me.TxtCCustNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCustNm.ForeColor = System.Drawing.Color.Black
        Me.TxtCCustNm.GrdHlp = Nothing
        Me.TxtCCustNm.GridAllowSorted = True
        Me.TxtCCustNm.HasParentCntrl = True
        Me.TxtCCustNm.HelpFieldName = ""
        Me.TxtCCustNm.HelpImage = Nothing
        Me.TxtCCustNm.HelpKeyField = ""
        Me.TxtCCustNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCCustNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCCustNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCCustNm.Location = New System.Drawing.Point(69, 65)
        Me.TxtCCustNm.MaxValue = 999999999999999.0R
        Me.TxtCCustNm.MinValue = 0.0R
        Me.TxtCCustNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag0
        Me.TxtCCustNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCCustNm.Name = "TxtCCustNm"
        Me.TxtCCustNm.OpenHelpUp = False
        Me.TxtCCustNm.PinCode = False
        Me.TxtCCustNm.ReadOnly = True
        Me.TxtCCustNm.Size = New System.Drawing.Size(366, 21)
        Me.TxtCCustNm.TabIndex = 4
        Me.TxtCCustNm.TableName = ""
        Me.TxtCCustNm.TxtSearch = Nothing
        '
        'TxtCSupnm
        '
        Me.TxtCSupnm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCSupnm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSupnm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSupnm.AllowHelp = False
        Me.TxtCSupnm.AllowsNegative = False
        Me.TxtCSupnm.AllowsSpaces = True
        Me.TxtCSupnm.AllowType = False
        Me.TxtCSupnm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCSupnm.BackColor = System.Drawing.Color.White
        Me.TxtCSupnm.BlankRowAdd = False
        Me.TxtCSupnm.CharCase = True
        Me.TxtCSupnm.ChkAll = Nothing
        Me.TxtCSupnm.conStr = Nothing
        Me.TxtCSupnm.DbCondition = ""
        Me.TxtCSupnm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtCSupnm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        Me.TxtCSupnm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtCSupnm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCSupnm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtCSupnm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Acc
        Me.TxtCSupnm.DbTableName = "BALANCE"
        Me.TxtCSupnm.DecimalsPlaces = CType(0, Short)
        Me.TxtCSupnm.EnableHelpButton = False
        Me.TxtCSupnm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCSupnm.ForeColor = System.Drawing.Color.Black
        Me.TxtCSupnm.GrdHlp = Nothing
        Me.TxtCSupnm.GridAllowSorted = True
        Me.TxtCSupnm.HasParentCntrl = True
        Me.TxtCSupnm.HelpFieldName = ""
        Me.TxtCSupnm.HelpImage = Nothing
        Me.TxtCSupnm.HelpKeyField = ""
        Me.TxtCSupnm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCSupnm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCSupnm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCSupnm.Location = New System.Drawing.Point(69, 41)
        Me.TxtCSupnm.MaxValue = 999999999999999.0R
        Me.TxtCSupnm.MinValue = 0.0R
        Me.TxtCSupnm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag0
        Me.TxtCSupnm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtCSupnm.Name = "TxtCSupnm"
        Me.TxtCSupnm.OpenHelpUp = False
        Me.TxtCSupnm.PinCode = False
        Me.TxtCSupnm.ReadOnly = True
        Me.TxtCSupnm.Size = New System.Drawing.Size(366, 21)
        Me.TxtCSupnm.TabIndex = 3
        Me.TxtCSupnm.TableName = ""
        Me.TxtCSupnm.TxtSearch = Nothing
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(8, 44)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(46, 14)
        Me.Label35.TabIndex = 387
        Me.Label35.Text = "Supplier"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 14)
        Me.Label13.TabIndex = 413
        Me.Label13.Text = "Date"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 14)
        Me.Label12.TabIndex = 404
        Me.Label12.Text = "Amount"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(607, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 14)
        Me.Label4.TabIndex = 397
        Me.Label4.Text = "State"
        '
        'LblChqNo
        '
        Me.LblChqNo.AutoSize = True
        Me.LblChqNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChqNo.Location = New System.Drawing.Point(440, 119)
        Me.LblChqNo.Name = "LblChqNo"
        Me.LblChqNo.Size = New System.Drawing.Size(46, 14)
        Me.LblChqNo.TabIndex = 409
        Me.LblChqNo.Text = "Ref. No."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(470, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 14)
        Me.Label7.TabIndex = 396
        Me.Label7.Text = "GST No."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(547, 374)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label19.Size = New System.Drawing.Size(217, 51)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Agent Commission"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlRetGoods
        '
        Me.PnlRetGoods.BackColor = System.Drawing.Color.LavenderBlush
        Me.PnlRetGoods.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRetGoods.Controls.Add(Me.TxtRGAMT)
        Me.PnlRetGoods.Controls.Add(Me.DtRGLRdate)
        Me.PnlRetGoods.Controls.Add(Me.TxtRGLRNo)
        Me.PnlRetGoods.Controls.Add(Me.TxtRGTransName)
        Me.PnlRetGoods.Controls.Add(Me.BtnRGSave)
        Me.PnlRetGoods.Controls.Add(Me.Label17)
        Me.PnlRetGoods.Controls.Add(Me.Label39)
        Me.PnlRetGoods.Controls.Add(Me.Label38)
        Me.PnlRetGoods.Controls.Add(Me.Label15)
        Me.PnlRetGoods.Controls.Add(Me.Label16)
        Me.PnlRetGoods.DbFieldNames = Nothing
        Me.PnlRetGoods.DbPassword = ""
        Me.PnlRetGoods.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlRetGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Acc
        Me.PnlRetGoods.DbTableName = "Ggooddet"
        Me.PnlRetGoods.DesignChngOn = False
        Me.PnlRetGoods.Location = New System.Drawing.Point(11, 354)
        Me.PnlRetGoods.Name = "PnlRetGoods"
        Me.PnlRetGoods.SetDbFldToQry = False
        Me.PnlRetGoods.Size = New System.Drawing.Size(527, 70)
        Me.PnlRetGoods.TabIndex = 40
        Me.PnlRetGoods.TabStop = True
        '
        'TxtRGAMT
        '
        Me.TxtRGAMT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRGAMT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRGAMT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRGAMT.AllowHelp = False
        Me.TxtRGAMT.AllowsNegative = False
        Me.TxtRGAMT.AllowsSpaces = True
        Me.TxtRGAMT.AllowType = False
        Me.TxtRGAMT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtRGAMT.BackColor = System.Drawing.Color.White
        Me.TxtRGAMT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRGAMT.CharCase = False
        Me.TxtRGAMT.conStr = Nothing
        Me.TxtRGAMT.DecimalsPlaces = CType(2, Short)
        Me.TxtRGAMT.EnableHelpButton = False
        Me.TxtRGAMT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRGAMT.ForeColor = System.Drawing.Color.Black
        Me.TxtRGAMT.HasParentCntrl = True
        Me.TxtRGAMT.HelpFieldName = ""
        Me.TxtRGAMT.HelpImage = Nothing
        Me.TxtRGAMT.HelpKeyField = ""
        Me.TxtRGAMT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRGAMT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRGAMT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRGAMT.Location = New System.Drawing.Point(196, 43)
        Me.TxtRGAMT.MaxValue = 999999999999999.0R
        Me.TxtRGAMT.MinValue = 0.0R
        Me.TxtRGAMT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtRGAMT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtRGAMT.Name = "TxtRGAMT"
        Me.TxtRGAMT.OpenHelpUp = False
        Me.TxtRGAMT.PinCode = False
        Me.TxtRGAMT.Size = New System.Drawing.Size(86, 21)
        Me.TxtRGAMT.TabIndex = 3
        Me.TxtRGAMT.TableName = ""
        Me.TxtRGAMT.Text = "0"
        Me.TxtRGAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DtRGLRdate
        '
        Me.DtRGLRdate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtRGLRdate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtRGLRdate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtRGLRdate.AllowBlank = True
        Me.DtRGLRdate.CalOnUp = True
        Me.DtRGLRdate.calVisible = True
        Me.DtRGLRdate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtRGLRdate.ForeColor = System.Drawing.Color.Black
        Me.DtRGLRdate.InActiveBackColor = System.Drawing.Color.White
        Me.DtRGLRdate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtRGLRdate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtRGLRdate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtRGLRdate.Location = New System.Drawing.Point(119, 43)
        Me.DtRGLRdate.Mask = "00/00/0000"
        Me.DtRGLRdate.MaxDate = New Date(0L)
        Me.DtRGLRdate.MinDate = New Date(0L)
        Me.DtRGLRdate.Name = "DtRGLRdate"
        Me.DtRGLRdate.ShowCalButton = True
        Me.DtRGLRdate.Size = New System.Drawing.Size(69, 21)
        Me.DtRGLRdate.TabIndex = 2
        Me.DtRGLRdate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtRGLRdate.ToolTipText = "Invalid Date !!"
        Me.DtRGLRdate.ValidatingType = GetType(Date)
        '
        'TxtRGLRNo
        '
        Me.TxtRGLRNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRGLRNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRGLRNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRGLRNo.AllowHelp = False
        Me.TxtRGLRNo.AllowsNegative = False
        Me.TxtRGLRNo.AllowsSpaces = True
        Me.TxtRGLRNo.AllowType = False
        Me.TxtRGLRNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtRGLRNo.CharCase = True
        Me.TxtRGLRNo.conStr = Nothing
        Me.TxtRGLRNo.DecimalsPlaces = CType(0, Short)
        Me.TxtRGLRNo.EnableHelpButton = False
        Me.TxtRGLRNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRGLRNo.ForeColor = System.Drawing.Color.Black
        Me.TxtRGLRNo.HasParentCntrl = True
        Me.TxtRGLRNo.HelpFieldName = ""
        Me.TxtRGLRNo.HelpImage = Nothing
        Me.TxtRGLRNo.HelpKeyField = ""
        Me.TxtRGLRNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRGLRNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRGLRNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRGLRNo.Location = New System.Drawing.Point(6, 43)
        Me.TxtRGLRNo.MaxLength = 50
        Me.TxtRGLRNo.MaxValue = 999999999999999.0R
        Me.TxtRGLRNo.MinValue = 0.0R
        Me.TxtRGLRNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag0
        Me.TxtRGLRNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtRGLRNo.Name = "TxtRGLRNo"
        Me.TxtRGLRNo.OpenHelpUp = False
        Me.TxtRGLRNo.PinCode = False
        Me.TxtRGLRNo.Size = New System.Drawing.Size(107, 21)
        Me.TxtRGLRNo.TabIndex = 1
        Me.TxtRGLRNo.TableName = ""
        '
        'TxtRGTransName
        '
        Me.TxtRGTransName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRGTransName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRGTransName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRGTransName.AllowHelp = False
        Me.TxtRGTransName.AllowsNegative = False
        Me.TxtRGTransName.AllowsSpaces = True
        Me.TxtRGTransName.AllowType = False
        Me.TxtRGTransName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtRGTransName.CharCase = True
        Me.TxtRGTransName.conStr = Nothing
        Me.TxtRGTransName.DecimalsPlaces = CType(0, Short)
        Me.TxtRGTransName.EnableHelpButton = False
        Me.TxtRGTransName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRGTransName.ForeColor = System.Drawing.Color.Black
        Me.TxtRGTransName.HasParentCntrl = True
        Me.TxtRGTransName.HelpFieldName = ""
        Me.TxtRGTransName.HelpImage = Nothing
        Me.TxtRGTransName.HelpKeyField = ""
        Me.TxtRGTransName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRGTransName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRGTransName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRGTransName.Location = New System.Drawing.Point(290, 43)
        Me.TxtRGTransName.MaxValue = 999999999999999.0R
        Me.TxtRGTransName.MinValue = 0.0R
        Me.TxtRGTransName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag0
        Me.TxtRGTransName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.TxtRGTransName.Name = "TxtRGTransName"
        Me.TxtRGTransName.OpenHelpUp = False
        Me.TxtRGTransName.PinCode = False
        Me.TxtRGTransName.Size = New System.Drawing.Size(228, 21)
        Me.TxtRGTransName.TabIndex = 4
        Me.TxtRGTransName.TableName = ""
        '
        'BtnRGSave
        '
        Me.BtnRGSave.BackColor = System.Drawing.Color.White
        Me.BtnRGSave.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BtnRGSave.ForeColor = System.Drawing.Color.Black
        Me.BtnRGSave.Location = New System.Drawing.Point(478, 3)
        Me.BtnRGSave.Name = "BtnRGSave"
        Me.BtnRGSave.Size = New System.Drawing.Size(40, 22)
        Me.BtnRGSave.TabIndex = 5
        Me.BtnRGSave.Text = "back"
        Me.BtnRGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRGSave.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(192, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 15)
        Me.Label17.TabIndex = 425
        Me.Label17.Text = "Delivery Charge"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(119, 26)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(52, 15)
        Me.Label39.TabIndex = 422
        Me.Label39.Text = "LR Date"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(6, 26)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 15)
        Me.Label38.TabIndex = 420
        Me.Label38.Text = "LR No."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(288, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 15)
        Me.Label15.TabIndex = 418
        Me.Label15.Text = "Transportor Name"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Beige
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(525, 22)
        Me.Label16.TabIndex = 423
        Me.Label16.Text = "RETURN GOODS DETAIL"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlInvDetGrid
        '
        Me.PnlInvDetGrid.BackColor = System.Drawing.Color.Honeydew
        Me.PnlInvDetGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlInvDetGrid.Controls.Add(Me.txtTotRem)
        Me.PnlInvDetGrid.Controls.Add(Me.Label28)
        Me.PnlInvDetGrid.Controls.Add(Me.BtnGRem)
        Me.PnlInvDetGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlInvDetGrid.DbFieldNames = Nothing
        Me.PnlInvDetGrid.DbPassword = ""
        Me.PnlInvDetGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlInvDetGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Acc
        Me.PnlInvDetGrid.DbTableName = "Ggooddet"
        Me.PnlInvDetGrid.DesignChngOn = False
        Me.PnlInvDetGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlInvDetGrid.Location = New System.Drawing.Point(11, 144)
        Me.PnlInvDetGrid.Name = "PnlInvDetGrid"
        Me.PnlInvDetGrid.SetDbFldToQry = False
        Me.PnlInvDetGrid.Size = New System.Drawing.Size(527, 203)
        Me.PnlInvDetGrid.TabIndex = 11
        Me.PnlInvDetGrid.TabStop = True
        '
        'txtTotRem
        '
        Me.txtTotRem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotRem.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTotRem.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotRem.AllowHelp = False
        Me.txtTotRem.AllowsNegative = False
        Me.txtTotRem.AllowsSpaces = True
        Me.txtTotRem.AllowType = False
        Me.txtTotRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtTotRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotRem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotRem.CharCase = False
        Me.txtTotRem.conStr = Nothing
        Me.txtTotRem.DecimalsPlaces = CType(2, Short)
        Me.txtTotRem.Enabled = False
        Me.txtTotRem.EnableHelpButton = False
        Me.txtTotRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotRem.ForeColor = System.Drawing.Color.Black
        Me.txtTotRem.HasParentCntrl = True
        Me.txtTotRem.HelpFieldName = ""
        Me.txtTotRem.HelpImage = Nothing
        Me.txtTotRem.HelpKeyField = ""
        Me.txtTotRem.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotRem.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTotRem.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotRem.Location = New System.Drawing.Point(296, 173)
        Me.txtTotRem.MaxValue = 999999999999999.0R
        Me.txtTotRem.MinValue = 0.0R
        Me.txtTotRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.txtTotRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        Me.txtTotRem.Name = "txtTotRem"
        Me.txtTotRem.OpenHelpUp = False
        Me.txtTotRem.PinCode = False
        Me.txtTotRem.Size = New System.Drawing.Size(82, 21)
        Me.txtTotRem.TabIndex = 416
        Me.txtTotRem.TableName = ""
        Me.txtTotRem.Text = "0"
        Me.txtTotRem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(155, 176)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(137, 14)
        Me.Label28.TabIndex = 417
        Me.Label28.Text = "Amount remaining to adjust"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnGRem
        '
        Me.BtnGRem.BackColor = System.Drawing.Color.LavenderBlush
        Me.BtnGRem.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BtnGRem.ForeColor = System.Drawing.Color.Black
        Me.BtnGRem.Location = New System.Drawing.Point(9, 171)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(75, 23)
        Me.BtnGRem.TabIndex = 4
        Me.BtnGRem.Text = "F4. &Remove"
        Me.BtnGRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGRem.UseVisualStyleBackColor = False
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoodsDet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgGoodsDet.ColumnHeadersHeight = 36
        Me.DgGoodsDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGFullyClr, Me.DgINVDATE, Me.DgInvNo, Me.DgINVAMT, Me.DgGoodsAmt, Me.DgGCDAMT, Me.DgGRGAMT, Me.DgGRDAmt, Me.DgGBCAmt, Me.DgGComChrg, Me.DgGCLRAMT, Me.DgGOTHCLRAMT, Me.DgGNetAmt, Me.DgGPendAmt, Me.DgGComRt, Me.DgGAgCom, Me.DgINVID, Me.DgRGLRDATE, Me.DgRGLRNo, Me.DgRGTRNAME, Me.DgGSRNO})
        Me.DgGoodsDet.Location = New System.Drawing.Point(5, 4)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 10
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(516, 162)
        Me.DgGoodsDet.TabIndex = 1
        '
        'DgGFullyClr
        '
        Me.DgGFullyClr.HeaderText = "FC"
        Me.DgGFullyClr.Name = "DgGFullyClr"
        Me.DgGFullyClr.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGFullyClr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgGFullyClr.Width = 25
        '
        'DgINVDATE
        '
        Me.DgINVDATE.HeaderText = "Invoice Date"
        Me.DgINVDATE.Name = "DgINVDATE"
        Me.DgINVDATE.ReadOnly = True
        Me.DgINVDATE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgINVDATE.Width = 70
        '
        'DgInvNo
        '
        Me.DgInvNo.HeaderText = "Invoice No."
        Me.DgInvNo.Name = "DgInvNo"
        Me.DgInvNo.ReadOnly = True
        Me.DgInvNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgInvNo.Width = 68
        '
        'DgINVAMT
        '
        DgINVAMTDataGridViewCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgINVAMT.DefaultCellStyle = DgINVAMTDataGridViewCellStyle
    End Sub

End Class
End Namespace
