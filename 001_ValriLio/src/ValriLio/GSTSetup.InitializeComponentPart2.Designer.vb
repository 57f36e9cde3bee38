Namespace ValriLio
Partial Class GSTSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TxtJWChalPrefix.Name = "TxtJWChalPrefix"
        Me.TxtJWChalPrefix.OpenHelpUp = False
        Me.TxtJWChalPrefix.PinCode = False
        Me.TxtJWChalPrefix.Size = New System.Drawing.Size(53, 21)
        Me.TxtJWChalPrefix.TabIndex = 4
        Me.TxtJWChalPrefix.TableName = ""
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(277, 21)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(98, 15)
        Me.Label175.TabIndex = 531
        Me.Label175.Text = "Jobwork Challan"
        '
        'LblBillPad
        '
        Me.LblBillPad.AutoSize = True
        Me.LblBillPad.BackColor = System.Drawing.Color.Transparent
        Me.LblBillPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBillPad.Location = New System.Drawing.Point(6, 4)
        Me.LblBillPad.Name = "LblBillPad"
        Me.LblBillPad.Size = New System.Drawing.Size(169, 15)
        Me.LblBillPad.TabIndex = 295
        Me.LblBillPad.Text = "Padding Invoice Number With"
        '
        'BtnIABrw
        '
        Me.BtnIABrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnIABrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIABrw.FlatAppearance.BorderSize = 3
        Me.BtnIABrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIABrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIABrw.Location = New System.Drawing.Point(416, 376)
        Me.BtnIABrw.Name = "BtnIABrw"
        Me.BtnIABrw.Size = New System.Drawing.Size(26, 20)
        Me.BtnIABrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnIABrw.TabIndex = 527
        Me.BtnIABrw.TabStop = False
        Me.BtnIABrw.Text = "..."
        Me.BtnIABrw.UseVisualStyleBackColor = False
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.White
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(12, 377)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(98, 15)
        Me.Label170.TabIndex = 528
        Me.Label170.Text = "Sign Image Path"
        '
        'TxtASignPath
        '
        Me.TxtASignPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtASignPath.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtASignPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtASignPath.AllowHelp = False
        Me.TxtASignPath.AllowsNegative = False
        Me.TxtASignPath.AllowsSpaces = True
        Me.TxtASignPath.AllowType = True
        Me.TxtASignPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtASignPath.BackColor = System.Drawing.Color.White
        Me.TxtASignPath.CharCase = True
        Me.TxtASignPath.conStr = Nothing
        Me.TxtASignPath.DecimalsPlaces = CType(0, Short)
        Me.TxtASignPath.EnableHelpButton = False
        Me.TxtASignPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtASignPath.ForeColor = System.Drawing.Color.Black
        Me.TxtASignPath.HasParentCntrl = True
        Me.TxtASignPath.HelpFieldName = ""
        Me.TxtASignPath.HelpImage = Nothing
        Me.TxtASignPath.HelpKeyField = ""
        Me.TxtASignPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtASignPath.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtASignPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtASignPath.Location = New System.Drawing.Point(127, 376)
        Me.TxtASignPath.MaxLength = 200
        Me.TxtASignPath.MaxValue = 25.0R
        Me.TxtASignPath.MinValue = CType(0, Double)
        Me.TxtASignPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtASignPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtASignPath.Name = "TxtASignPath"
        Me.TxtASignPath.OpenHelpUp = False
        Me.TxtASignPath.PinCode = False
        Me.TxtASignPath.ReadOnly = True
        Me.TxtASignPath.Size = New System.Drawing.Size(284, 20)
        Me.TxtASignPath.TabIndex = 526
        Me.TxtASignPath.TableName = ""
        '
        'ChkGrid2Dec
        '
        Me.ChkGrid2Dec.AutoSize = True
        Me.ChkGrid2Dec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGrid2Dec.Location = New System.Drawing.Point(296, 3)
        Me.ChkGrid2Dec.Name = "ChkGrid2Dec"
        Me.ChkGrid2Dec.Size = New System.Drawing.Size(168, 19)
        Me.ChkGrid2Dec.TabIndex = 525
        Me.ChkGrid2Dec.Text = "Show Amount in decimal?"
        Me.ChkGrid2Dec.UseVisualStyleBackColor = True
        '
        'btnLogisticDetail
        '
        Me.btnLogisticDetail.BackColor = System.Drawing.Color.MintCream
        Me.btnLogisticDetail.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnLogisticDetail.FlatAppearance.BorderSize = 2
        Me.btnLogisticDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogisticDetail.ForeColor = System.Drawing.Color.Black
        Me.btnLogisticDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogisticDetail.ImageKey = "(none)"
        Me.btnLogisticDetail.Location = New System.Drawing.Point(469, 4)
        Me.btnLogisticDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.btnLogisticDetail.Name = "btnLogisticDetail"
        Me.btnLogisticDetail.Size = New System.Drawing.Size(60, 54)
        Me.btnLogisticDetail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnLogisticDetail.TabIndex = 523
        Me.btnLogisticDetail.Text = "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Logistic" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Promp" & _
    "t"
        Me.btnLogisticDetail.UseVisualStyleBackColor = False
        '
        'BtnBankOthDet
        '
        Me.BtnBankOthDet.BackColor = System.Drawing.Color.FloralWhite
        Me.BtnBankOthDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBankOthDet.FlatAppearance.BorderSize = 2
        Me.BtnBankOthDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankOthDet.ForeColor = System.Drawing.Color.Black
        Me.BtnBankOthDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBankOthDet.ImageKey = "(none)"
        Me.BtnBankOthDet.Location = New System.Drawing.Point(533, 4)
        Me.BtnBankOthDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBankOthDet.Name = "BtnBankOthDet"
        Me.BtnBankOthDet.Size = New System.Drawing.Size(60, 54)
        Me.BtnBankOthDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnBankOthDet.TabIndex = 516
        Me.BtnBankOthDet.Text = "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bank" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detail"
        Me.BtnBankOthDet.UseVisualStyleBackColor = False
        '
        'chkTOUR
        '
        Me.chkTOUR.AutoSize = True
        Me.chkTOUR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkTOUR.Enabled = False
        Me.chkTOUR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTOUR.Location = New System.Drawing.Point(209, 454)
        Me.chkTOUR.Name = "chkTOUR"
        Me.chkTOUR.Size = New System.Drawing.Size(101, 19)
        Me.chkTOUR.TabIndex = 522
        Me.chkTOUR.Text = "Tour Operator"
        Me.chkTOUR.UseVisualStyleBackColor = False
        '
        'btnGarmSetup
        '
        Me.btnGarmSetup.BackColor = System.Drawing.Color.OldLace
        Me.btnGarmSetup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGarmSetup.FlatAppearance.BorderSize = 3
        Me.btnGarmSetup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGarmSetup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGarmSetup.Location = New System.Drawing.Point(724, 4)
        Me.btnGarmSetup.Name = "btnGarmSetup"
        Me.btnGarmSetup.Size = New System.Drawing.Size(63, 54)
        Me.btnGarmSetup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnGarmSetup.TabIndex = 521
        Me.btnGarmSetup.TabStop = False
        Me.btnGarmSetup.Text = "Special" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Options"
        Me.btnGarmSetup.UseCompatibleTextRendering = True
        Me.btnGarmSetup.UseMnemonic = False
        Me.btnGarmSetup.UseVisualStyleBackColor = False
        '
        'chkJobWork
        '
        Me.chkJobWork.AutoSize = True
        Me.chkJobWork.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkJobWork.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJobWork.Location = New System.Drawing.Point(84, 432)
        Me.chkJobWork.Name = "chkJobWork"
        Me.chkJobWork.Size = New System.Drawing.Size(117, 19)
        Me.chkJobWork.TabIndex = 520
        Me.chkJobWork.Text = "JobWork Module"
        Me.chkJobWork.UseVisualStyleBackColor = False
        '
        'chkGarm
        '
        Me.chkGarm.AutoSize = True
        Me.chkGarm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkGarm.Enabled = False
        Me.chkGarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarm.Location = New System.Drawing.Point(209, 432)
        Me.chkGarm.Name = "chkGarm"
        Me.chkGarm.Size = New System.Drawing.Size(117, 19)
        Me.chkGarm.TabIndex = 519
        Me.chkGarm.Text = "Garment Module"
        Me.chkGarm.UseVisualStyleBackColor = False
        '
        'chkAgency
        '
        Me.chkAgency.AutoSize = True
        Me.chkAgency.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAgency.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgency.Location = New System.Drawing.Point(84, 454)
        Me.chkAgency.Name = "chkAgency"
        Me.chkAgency.Size = New System.Drawing.Size(108, 19)
        Me.chkAgency.TabIndex = 517
        Me.chkAgency.Text = "Agency Module"
        Me.chkAgency.UseVisualStyleBackColor = False
        '
        'btnChngfont
        '
        Me.btnChngfont.BackColor = System.Drawing.Color.AliceBlue
        Me.btnChngfont.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnChngfont.FlatAppearance.BorderSize = 3
        Me.btnChngfont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChngfont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnChngfont.Location = New System.Drawing.Point(618, 352)
        Me.btnChngfont.Name = "btnChngfont"
        Me.btnChngfont.Size = New System.Drawing.Size(26, 20)
        Me.btnChngfont.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnChngfont.TabIndex = 516
        Me.btnChngfont.TabStop = False
        Me.btnChngfont.Text = "..."
        Me.btnChngfont.UseVisualStyleBackColor = False
        Me.btnChngfont.Visible = False
        '
        'BtnSaveInvc
        '
        Me.BtnSaveInvc.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSaveInvc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSaveInvc.FlatAppearance.BorderSize = 2
        Me.BtnSaveInvc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveInvc.ForeColor = System.Drawing.Color.Maroon
        Me.BtnSaveInvc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSaveInvc.ImageKey = "(none)"
        Me.BtnSaveInvc.Location = New System.Drawing.Point(719, 301)
        Me.BtnSaveInvc.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSaveInvc.Name = "BtnSaveInvc"
        Me.BtnSaveInvc.Size = New System.Drawing.Size(73, 50)
        Me.BtnSaveInvc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnSaveInvc.TabIndex = 50
        Me.BtnSaveInvc.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAVE"
        Me.BtnSaveInvc.UseVisualStyleBackColor = False
        '
        'chkCompFont
        '
        Me.chkCompFont.AutoSize = True
        Me.chkCompFont.BackColor = System.Drawing.Color.White
        Me.chkCompFont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompFont.Location = New System.Drawing.Point(486, 353)
        Me.chkCompFont.Name = "chkCompFont"
        Me.chkCompFont.Size = New System.Drawing.Size(135, 18)
        Me.chkCompFont.TabIndex = 515
        Me.chkCompFont.Text = "Change Company Font"
        Me.chkCompFont.UseVisualStyleBackColor = False
        '
        'lblCompFont
        '
        Me.lblCompFont.BackColor = System.Drawing.Color.White
        Me.lblCompFont.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompFont.ForeColor = System.Drawing.Color.Black
        Me.lblCompFont.Location = New System.Drawing.Point(655, 354)
        Me.lblCompFont.Name = "lblCompFont"
        Me.lblCompFont.Size = New System.Drawing.Size(135, 18)
        Me.lblCompFont.TabIndex = 514
        Me.lblCompFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCompFont.Visible = False
        '
        'BtnHelp
        '
        Me.BtnHelp.BackColor = System.Drawing.Color.White
        Me.BtnHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnHelp.FlatAppearance.BorderSize = 2
        Me.BtnHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHelp.ForeColor = System.Drawing.Color.Olive
        Me.BtnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnHelp.ImageKey = "(none)"
        Me.BtnHelp.Location = New System.Drawing.Point(723, 259)
        Me.BtnHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(67, 22)
        Me.BtnHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnHelp.TabIndex = 474
        Me.BtnHelp.Text = "Help Setup"
        Me.BtnHelp.UseVisualStyleBackColor = False
        '
        'CboJobExp
        '
        Me.CboJobExp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboJobExp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboJobExp.FormattingEnabled = True
        Me.CboJobExp.Location = New System.Drawing.Point(533, 210)
        Me.CboJobExp.Name = "CboJobExp"
        Me.CboJobExp.Size = New System.Drawing.Size(255, 23)
        Me.CboJobExp.TabIndex = 512
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.White
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Maroon
        Me.Label67.Location = New System.Drawing.Point(423, 213)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(97, 15)
        Me.Label67.TabIndex = 513
        Me.Label67.Text = "Job Expense A/c"
        '
        'chkUTFlag
        '
        Me.chkUTFlag.AutoSize = True
        Me.chkUTFlag.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUTFlag.Location = New System.Drawing.Point(513, 282)
        Me.chkUTFlag.Name = "chkUTFlag"
        Me.chkUTFlag.Size = New System.Drawing.Size(142, 19)
        Me.chkUTFlag.TabIndex = 511
        Me.chkUTFlag.Text = "Union Territory GST ?"
        Me.chkUTFlag.UseVisualStyleBackColor = True
        '
        'CboCashAc
        '
        Me.CboCashAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCashAc.Enabled = False
        Me.CboCashAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCashAc.FormattingEnabled = True
        Me.CboCashAc.Location = New System.Drawing.Point(578, 409)
        Me.CboCashAc.Name = "CboCashAc"
        Me.CboCashAc.Size = New System.Drawing.Size(217, 23)
        Me.CboCashAc.TabIndex = 397
        '
        'CboCashPurAc
        '
        Me.CboCashPurAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCashPurAc.Enabled = False
        Me.CboCashPurAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCashPurAc.FormattingEnabled = True
        Me.CboCashPurAc.Location = New System.Drawing.Point(578, 459)
        Me.CboCashPurAc.Name = "CboCashPurAc"
        Me.CboCashPurAc.Size = New System.Drawing.Size(217, 23)
        Me.CboCashPurAc.TabIndex = 509
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(490, 463)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(109, 15)
        Me.Label20.TabIndex = 510
        Me.Label20.Text = "Cash Purchase A/c"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(489, 376)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 34)
        Me.Label17.TabIndex = 400
        Me.Label17.Text = "CASH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MEMO"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtTCText
        '
        Me.TxtTCText.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTCText.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCText.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCText.AllowHelp = False
        Me.TxtTCText.AllowsNegative = False
        Me.TxtTCText.AllowsSpaces = True
        Me.TxtTCText.AllowType = False
        Me.TxtTCText.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtTCText.CharCase = True
        Me.TxtTCText.conStr = Nothing
        Me.TxtTCText.DecimalsPlaces = CType(0, Short)
        Me.TxtTCText.EnableHelpButton = False
        Me.TxtTCText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTCText.ForeColor = System.Drawing.Color.Black
        Me.TxtTCText.HasParentCntrl = True
        Me.TxtTCText.HelpFieldName = ""
        Me.TxtTCText.HelpImage = Nothing
        Me.TxtTCText.HelpKeyField = ""
        Me.TxtTCText.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTCText.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTCText.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTCText.Location = New System.Drawing.Point(73, 90)
        Me.TxtTCText.MaxLength = 100
        Me.TxtTCText.MaxValue = 9.99999999999999E+14R
        Me.TxtTCText.MinValue = CType(0, Double)
        Me.TxtTCText.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTCText.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtTCText.Name = "TxtTCText"
        Me.TxtTCText.OpenHelpUp = False
        Me.TxtTCText.PinCode = False
        Me.TxtTCText.Size = New System.Drawing.Size(340, 21)
        Me.TxtTCText.TabIndex = 10
        Me.TxtTCText.TableName = ""
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(13, 93)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(54, 15)
        Me.Label59.TabIndex = 508
        Me.Label59.Text = "Heading"
        '
        'btnInvoiceEntry
        '
        Me.btnInvoiceEntry.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnInvoiceEntry.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnInvoiceEntry.FlatAppearance.BorderSize = 3
        Me.btnInvoiceEntry.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvoiceEntry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnInvoiceEntry.Location = New System.Drawing.Point(661, 4)
        Me.btnInvoiceEntry.Name = "btnInvoiceEntry"
        Me.btnInvoiceEntry.Size = New System.Drawing.Size(60, 54)
        Me.btnInvoiceEntry.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnInvoiceEntry.TabIndex = 490
        Me.btnInvoiceEntry.TabStop = False
        Me.btnInvoiceEntry.Text = "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Options"
        Me.btnInvoiceEntry.UseCompatibleTextRendering = True
        Me.btnInvoiceEntry.UseMnemonic = False
        Me.btnInvoiceEntry.UseVisualStyleBackColor = False
        '
        'ChkChqNoBlank
        '
        Me.ChkChqNoBlank.AutoSize = True
        Me.ChkChqNoBlank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkChqNoBlank.Location = New System.Drawing.Point(652, 239)
        Me.ChkChqNoBlank.Name = "ChkChqNoBlank"
        Me.ChkChqNoBlank.Size = New System.Drawing.Size(136, 19)
        Me.ChkChqNoBlank.TabIndex = 506
        Me.ChkChqNoBlank.Text = "Blank Cheque No. ?"
        Me.ChkChqNoBlank.UseVisualStyleBackColor = True
        '
        'chkTSrNo
        '
        Me.chkTSrNo.AutoSize = True
        Me.chkTSrNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkTSrNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTSrNo.Location = New System.Drawing.Point(328, 64)
        Me.chkTSrNo.Name = "chkTSrNo"
        Me.chkTSrNo.Size = New System.Drawing.Size(82, 19)
        Me.chkTSrNo.TabIndex = 416
        Me.chkTSrNo.Text = "Print SrNo"
        Me.chkTSrNo.UseVisualStyleBackColor = False
        '
        'chkSPost
        '
        Me.chkSPost.AutoSize = True
        Me.chkSPost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSPost.Location = New System.Drawing.Point(427, 261)
        Me.chkSPost.Name = "chkSPost"
        Me.chkSPost.Size = New System.Drawing.Size(300, 19)
        Me.chkSPost.TabIndex = 415
        Me.chkSPost.Text = "Post Total Invoice Value to Sales A/c / Purchase A/c"
        Me.chkSPost.UseVisualStyleBackColor = True
        '
        'btnInvoicePrnOpt
        '
        Me.btnInvoicePrnOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnInvoicePrnOpt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnInvoicePrnOpt.FlatAppearance.BorderSize = 3
        Me.btnInvoicePrnOpt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvoicePrnOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnInvoicePrnOpt.Location = New System.Drawing.Point(597, 4)
        Me.btnInvoicePrnOpt.Name = "btnInvoicePrnOpt"
        Me.btnInvoicePrnOpt.Size = New System.Drawing.Size(60, 54)
        Me.btnInvoicePrnOpt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnInvoicePrnOpt.TabIndex = 410
        Me.btnInvoicePrnOpt.TabStop = False
        Me.btnInvoicePrnOpt.Text = "Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Options"
        Me.btnInvoicePrnOpt.UseCompatibleTextRendering = True
        Me.btnInvoicePrnOpt.UseMnemonic = False
        Me.btnInvoicePrnOpt.UseVisualStyleBackColor = False
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.BackColor = System.Drawing.Color.White
        Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBTYPE.Location = New System.Drawing.Point(423, 239)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(72, 15)
        Me.LblBTYPE.TabIndex = 409
        Me.LblBTYPE.Text = "Supply Type"
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"select", "IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(533, 235)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 408
        '
        'CboAdvAc
        '
        Me.CboAdvAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAdvAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAdvAc.FormattingEnabled = True
        Me.CboAdvAc.Location = New System.Drawing.Point(533, 185)
        Me.CboAdvAc.Name = "CboAdvAc"
        Me.CboAdvAc.Size = New System.Drawing.Size(255, 23)
        Me.CboAdvAc.TabIndex = 406
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(423, 189)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 15)
        Me.Label19.TabIndex = 407
        Me.Label19.Text = "Advance GST A/c"
        '
        'chkCashMemo
        '
        Me.chkCashMemo.AutoSize = True
        Me.chkCashMemo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCashMemo.Location = New System.Drawing.Point(536, 374)
        Me.chkCashMemo.Name = "chkCashMemo"
        Me.chkCashMemo.Size = New System.Drawing.Size(195, 32)
        Me.chkCashMemo.TabIndex = 401
        Me.chkCashMemo.Text = "Would you like to deposit/withdraw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "amount in/from cash a/c ?"
        Me.chkCashMemo.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(490, 413)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 15)
        Me.Label22.TabIndex = 398
        Me.Label22.Text = "Cash A/c"
        '
        'CboCashSalAc
        '
        Me.CboCashSalAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCashSalAc.Enabled = False
        Me.CboCashSalAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCashSalAc.FormattingEnabled = True
        Me.CboCashSalAc.Location = New System.Drawing.Point(578, 434)
        Me.CboCashSalAc.Name = "CboCashSalAc"
        Me.CboCashSalAc.Size = New System.Drawing.Size(217, 23)
        Me.CboCashSalAc.TabIndex = 395
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(490, 438)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 15)
        Me.Label21.TabIndex = 396
        Me.Label21.Text = "Cash Sales A/c"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(421, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(379, 22)
        Me.Label12.TabIndex = 388
        Me.Label12.Text = "DEFAULT ACCOUNT"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboAcc4
        '
        Me.CboAcc4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAcc4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAcc4.FormattingEnabled = True
        Me.CboAcc4.Location = New System.Drawing.Point(533, 160)
        Me.CboAcc4.Name = "CboAcc4"
        Me.CboAcc4.Size = New System.Drawing.Size(255, 23)
        Me.CboAcc4.TabIndex = 383
        '
        'LblAcc4
        '
        Me.LblAcc4.AutoSize = True
        Me.LblAcc4.BackColor = System.Drawing.Color.White
        Me.LblAcc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAcc4.Location = New System.Drawing.Point(423, 163)
        Me.LblAcc4.Name = "LblAcc4"
        Me.LblAcc4.Size = New System.Drawing.Size(80, 15)
        Me.LblAcc4.TabIndex = 387
        Me.LblAcc4.Text = "Sales Adj. A/c"
        '
        'CboAcc3
        '
        Me.CboAcc3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAcc3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAcc3.FormattingEnabled = True
        Me.CboAcc3.Location = New System.Drawing.Point(533, 135)
        Me.CboAcc3.Name = "CboAcc3"
        Me.CboAcc3.Size = New System.Drawing.Size(255, 23)
        Me.CboAcc3.TabIndex = 382
        '
        'LblAcc3
        '
        Me.LblAcc3.AutoSize = True
        Me.LblAcc3.BackColor = System.Drawing.Color.White
        Me.LblAcc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAcc3.Location = New System.Drawing.Point(423, 138)
        Me.LblAcc3.Name = "LblAcc3"
        Me.LblAcc3.Size = New System.Drawing.Size(101, 15)
        Me.LblAcc3.TabIndex = 386
        Me.LblAcc3.Text = "Purchase Adj. A/c"
        '
        'CboAcc2
        '
        Me.CboAcc2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAcc2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAcc2.FormattingEnabled = True
        Me.CboAcc2.Location = New System.Drawing.Point(533, 110)
        Me.CboAcc2.Name = "CboAcc2"
        Me.CboAcc2.Size = New System.Drawing.Size(255, 23)
        Me.CboAcc2.TabIndex = 381
        '
        'LblAcc2
        '
        Me.LblAcc2.AutoSize = True
        Me.LblAcc2.BackColor = System.Drawing.Color.White
        Me.LblAcc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAcc2.Location = New System.Drawing.Point(423, 113)
        Me.LblAcc2.Name = "LblAcc2"
        Me.LblAcc2.Size = New System.Drawing.Size(57, 15)
        Me.LblAcc2.TabIndex = 385
        Me.LblAcc2.Text = "Sales A/c"
        '
        'CboAcc1
        '
        Me.CboAcc1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAcc1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAcc1.FormattingEnabled = True
        Me.CboAcc1.Location = New System.Drawing.Point(533, 85)
        Me.CboAcc1.Name = "CboAcc1"
        Me.CboAcc1.Size = New System.Drawing.Size(255, 23)
        Me.CboAcc1.TabIndex = 380
        '
        'LblAcc1
        '
        Me.LblAcc1.AutoSize = True
        Me.LblAcc1.BackColor = System.Drawing.Color.White
        Me.LblAcc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAcc1.Location = New System.Drawing.Point(423, 87)
        Me.LblAcc1.Name = "LblAcc1"
        Me.LblAcc1.Size = New System.Drawing.Size(78, 15)
        Me.LblAcc1.TabIndex = 384
        Me.LblAcc1.Text = "Purchase A/c"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(609, 305)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(67, 46)
        Me.PictureBox2.TabIndex = 372
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'BtnIBrw1
        '
        Me.BtnIBrw1.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnIBrw1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw1.FlatAppearance.BorderSize = 3
        Me.BtnIBrw1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIBrw1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw1.Location = New System.Drawing.Point(575, 328)
        Me.BtnIBrw1.Name = "BtnIBrw1"
        Me.BtnIBrw1.Size = New System.Drawing.Size(26, 20)
        Me.BtnIBrw1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnIBrw1.TabIndex = 370
        Me.BtnIBrw1.TabStop = False
        Me.BtnIBrw1.Text = "..."
        Me.BtnIBrw1.UseVisualStyleBackColor = False
        '
        'LblCLogo
        '
        Me.LblCLogo.AutoSize = True
        Me.LblCLogo.BackColor = System.Drawing.Color.White
        Me.LblCLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCLogo.ForeColor = System.Drawing.Color.Black
        Me.LblCLogo.Location = New System.Drawing.Point(203, 309)
        Me.LblCLogo.Name = "LblCLogo"
        Me.LblCLogo.Size = New System.Drawing.Size(190, 15)
        Me.LblCLogo.TabIndex = 371
        Me.LblCLogo.Text = "Print second logo in Invoice, if any"
        '
        'TxtIPath1
        '
        Me.TxtIPath1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtIPath1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIPath1.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtIPath1.AllowHelp = False
        Me.TxtIPath1.AllowsNegative = False
        Me.TxtIPath1.AllowsSpaces = True
        Me.TxtIPath1.AllowType = True
        Me.TxtIPath1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtIPath1.CharCase = True
        Me.TxtIPath1.conStr = Nothing
        Me.TxtIPath1.DecimalsPlaces = CType(0, Short)
        Me.TxtIPath1.EnableHelpButton = False
        Me.TxtIPath1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath1.ForeColor = System.Drawing.Color.Black
        Me.TxtIPath1.HasParentCntrl = True
        Me.TxtIPath1.HelpFieldName = ""
        Me.TxtIPath1.HelpImage = Nothing
        Me.TxtIPath1.HelpKeyField = ""
        Me.TxtIPath1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPath1.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPath1.Location = New System.Drawing.Point(206, 328)
        Me.TxtIPath1.MaxLength = 200
        Me.TxtIPath1.MaxValue = 25.0R
        Me.TxtIPath1.MinValue = CType(0, Double)
        Me.TxtIPath1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtIPath1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtIPath1.Name = "TxtIPath1"
        Me.TxtIPath1.OpenHelpUp = False
        Me.TxtIPath1.PinCode = False
        Me.TxtIPath1.Size = New System.Drawing.Size(363, 20)
        Me.TxtIPath1.TabIndex = 369
        Me.TxtIPath1.TableName = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label10.Size = New System.Drawing.Size(411, 22)
        Me.Label10.TabIndex = 354
        Me.Label10.Text = "TERMS && CONDITIONS PRINTING IN INVOICE"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(12, 404)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(106, 13)
        Me.Label51.TabIndex = 346
        Me.Label51.Text = "Default Invoice Type"
        '
        'CboInvType
        '
        Me.CboInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvType.FormattingEnabled = True
        Me.CboInvType.Items.AddRange(New Object() {"Tax Invoice", "Bill of Supply", "Export", "Deemed Export", "Nil Rated", "Non-GST", "Other"})
        Me.CboInvType.Location = New System.Drawing.Point(127, 399)
        Me.CboInvType.Name = "CboInvType"
        Me.CboInvType.Size = New System.Drawing.Size(132, 23)
        Me.CboInvType.TabIndex = 4
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(6, 40)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(38, 15)
        Me.Label64.TabIndex = 344
        Me.Label64.Text = "Prefix"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(179, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(43, 15)
        Me.Label48.TabIndex = 343
        Me.Label48.Text = "Postfix"
        '
        'txtBillPostFix
        '
        Me.txtBillPostFix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBillPostFix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPostFix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPostFix.AllowHelp = False
        Me.txtBillPostFix.AllowsNegative = False
        Me.txtBillPostFix.AllowsSpaces = True
        Me.txtBillPostFix.AllowType = False
        Me.txtBillPostFix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtBillPostFix.CharCase = True
        Me.txtBillPostFix.conStr = Nothing
        Me.txtBillPostFix.DecimalsPlaces = CType(0, Short)
        Me.txtBillPostFix.EnableHelpButton = False
        Me.txtBillPostFix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillPostFix.ForeColor = System.Drawing.Color.Black
        Me.txtBillPostFix.HasParentCntrl = True
        Me.txtBillPostFix.HelpFieldName = ""
        Me.txtBillPostFix.HelpImage = Nothing
        Me.txtBillPostFix.HelpKeyField = ""
        Me.txtBillPostFix.InActiveBackColor = System.Drawing.Color.White
        Me.txtBillPostFix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPostFix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPostFix.Location = New System.Drawing.Point(224, 37)
        Me.txtBillPostFix.MaxLength = 6
        Me.txtBillPostFix.MaxValue = 9.99999999999999E+14R
        Me.txtBillPostFix.MinValue = CType(0, Double)
        Me.txtBillPostFix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtBillPostFix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.txtBillPostFix.Name = "txtBillPostFix"
        Me.txtBillPostFix.OpenHelpUp = False
        Me.txtBillPostFix.PinCode = False
        Me.txtBillPostFix.Size = New System.Drawing.Size(49, 21)
        Me.txtBillPostFix.TabIndex = 3
        Me.txtBillPostFix.TableName = ""
        '
        'txtBillPrefix
        '
        Me.txtBillPrefix.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBillPrefix.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPrefix.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPrefix.AllowHelp = False
        Me.txtBillPrefix.AllowsNegative = False
        Me.txtBillPrefix.AllowsSpaces = True
        Me.txtBillPrefix.AllowType = False
        Me.txtBillPrefix.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtBillPrefix.CharCase = True
        Me.txtBillPrefix.conStr = Nothing
        Me.txtBillPrefix.DecimalsPlaces = CType(0, Short)
        Me.txtBillPrefix.EnableHelpButton = False
        Me.txtBillPrefix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillPrefix.ForeColor = System.Drawing.Color.Black
        Me.txtBillPrefix.HasParentCntrl = True
        Me.txtBillPrefix.HelpFieldName = ""
        Me.txtBillPrefix.HelpImage = Nothing
        Me.txtBillPrefix.HelpKeyField = ""
        Me.txtBillPrefix.InActiveBackColor = System.Drawing.Color.White
        Me.txtBillPrefix.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBillPrefix.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBillPrefix.Location = New System.Drawing.Point(45, 37)
        Me.txtBillPrefix.MaxLength = 6
        Me.txtBillPrefix.MaxValue = 9.99999999999999E+14R
        Me.txtBillPrefix.MinValue = CType(0, Double)
        Me.txtBillPrefix.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtBillPrefix.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.txtBillPrefix.Name = "txtBillPrefix"
        Me.txtBillPrefix.OpenHelpUp = False
        Me.txtBillPrefix.PinCode = False
        Me.txtBillPrefix.Size = New System.Drawing.Size(50, 21)
        Me.txtBillPrefix.TabIndex = 2
        Me.txtBillPrefix.TableName = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(127, 305)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(67, 46)
        Me.PictureBox1.TabIndex = 338
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(398, 311)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(151, 13)
        Me.Label3.TabIndex = 336
        Me.Label3.Text = "(Size restricted to 49px x 37px)"
        '
        'BtnIBrw
        '
        Me.BtnIBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnIBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw.FlatAppearance.BorderSize = 3
        Me.BtnIBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIBrw.Location = New System.Drawing.Point(457, 352)
        Me.BtnIBrw.Name = "BtnIBrw"
        Me.BtnIBrw.Size = New System.Drawing.Size(26, 20)
        Me.BtnIBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnIBrw.TabIndex = 334
        Me.BtnIBrw.TabStop = False
        Me.BtnIBrw.Text = "..."
        Me.BtnIBrw.UseVisualStyleBackColor = False
        '
        'LblInvOth
        '
        Me.LblInvOth.AutoSize = True
        Me.LblInvOth.BackColor = System.Drawing.Color.White
        Me.LblInvOth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvOth.ForeColor = System.Drawing.Color.Black
        Me.LblInvOth.Location = New System.Drawing.Point(12, 353)
        Me.LblInvOth.Name = "LblInvOth"
        Me.LblInvOth.Size = New System.Drawing.Size(92, 15)
        Me.LblInvOth.TabIndex = 335
        Me.LblInvOth.Text = "first Image Path"
        '
        'TxtIPath
        '
        Me.TxtIPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtIPath.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtIPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtIPath.AllowHelp = False
        Me.TxtIPath.AllowsNegative = False
        Me.TxtIPath.AllowsSpaces = True
        Me.TxtIPath.AllowType = True
        Me.TxtIPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtIPath.CharCase = True
        Me.TxtIPath.conStr = Nothing
        Me.TxtIPath.DecimalsPlaces = CType(0, Short)
        Me.TxtIPath.Enabled = False
        Me.TxtIPath.EnableHelpButton = False
        Me.TxtIPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath.ForeColor = System.Drawing.Color.Black
        Me.TxtIPath.HasParentCntrl = True
        Me.TxtIPath.HelpFieldName = ""
        Me.TxtIPath.HelpImage = Nothing
        Me.TxtIPath.HelpKeyField = ""
        Me.TxtIPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPath.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPath.Location = New System.Drawing.Point(127, 352)
        Me.TxtIPath.MaxLength = 200
        Me.TxtIPath.MaxValue = 25.0R
        Me.TxtIPath.MinValue = CType(0, Double)
        Me.TxtIPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtIPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtIPath.Name = "TxtIPath"
        Me.TxtIPath.OpenHelpUp = False
        Me.TxtIPath.PinCode = False
        Me.TxtIPath.Size = New System.Drawing.Size(324, 20)
        Me.TxtIPath.TabIndex = 22
        Me.TxtIPath.TableName = ""
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(11, 309)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 15)
        Me.Label30.TabIndex = 332
        Me.Label30.Text = "Invoice Image"
        '
        'CboInvImg
        '
        Me.CboInvImg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvImg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvImg.FormattingEnabled = True
        Me.CboInvImg.Items.AddRange(New Object() {"None", "CA", "CS", "Advocate", "Other"})
        Me.CboInvImg.Location = New System.Drawing.Point(14, 327)
        Me.CboInvImg.Name = "CboInvImg"
        Me.CboInvImg.Size = New System.Drawing.Size(103, 23)
        Me.CboInvImg.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(221, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 15)
        Me.Label5.TabIndex = 296
        Me.Label5.Text = "Zeros"
        '
        'TxtBillPad
        '
        Me.TxtBillPad.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtBillPad.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtBillPad.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtBillPad.AllowHelp = False
        Me.TxtBillPad.AllowsNegative = False
        Me.TxtBillPad.AllowsSpaces = True
        Me.TxtBillPad.AllowType = False
        Me.TxtBillPad.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtBillPad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBillPad.CharCase = False
        Me.TxtBillPad.conStr = Nothing
        Me.TxtBillPad.DecimalsPlaces = CType(0, Short)
        Me.TxtBillPad.EnableHelpButton = False
    End Sub

End Class
End Namespace
