Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlClrDet.Controls.Add(Me.btnTransSave)
        Me.PnlClrDet.Controls.Add(Me.BtnClrBank)
        Me.PnlClrDet.Controls.Add(Me.Label148)
        Me.PnlClrDet.Location = New System.Drawing.Point(0, 174)
        Me.PnlClrDet.Name = "PnlClrDet"
        Me.PnlClrDet.Size = New System.Drawing.Size(800, 342)
        Me.PnlClrDet.TabIndex = 657
        Me.PnlClrDet.Visible = False
        '
        'pnlBankCash
        '
        Me.pnlBankCash.Controls.Add(Me.Label151)
        Me.pnlBankCash.Controls.Add(Me.txtclrRem)
        Me.pnlBankCash.Controls.Add(Me.Label150)
        Me.pnlBankCash.Controls.Add(Me.Label149)
        Me.pnlBankCash.Controls.Add(Me.TxtClrAmt1)
        Me.pnlBankCash.Controls.Add(Me.Label132)
        Me.pnlBankCash.Controls.Add(Me.RdNCash)
        Me.pnlBankCash.Controls.Add(Me.RdNBank)
        Me.pnlBankCash.Controls.Add(Me.TxtClrBank1)
        Me.pnlBankCash.Controls.Add(Me.TxtOBANK)
        Me.pnlBankCash.Controls.Add(Me.cboOcity)
        Me.pnlBankCash.Controls.Add(Me.LblNCHQNO)
        Me.pnlBankCash.Controls.Add(Me.TxtCHQNO)
        Me.pnlBankCash.Controls.Add(Me.LblOBANK)
        Me.pnlBankCash.Controls.Add(Me.LblOCITY)
        Me.pnlBankCash.Enabled = False
        Me.pnlBankCash.Location = New System.Drawing.Point(34, 71)
        Me.pnlBankCash.Name = "pnlBankCash"
        Me.pnlBankCash.Size = New System.Drawing.Size(656, 252)
        Me.pnlBankCash.TabIndex = 2
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(24, 187)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(51, 15)
        Me.Label151.TabIndex = 496
        Me.Label151.Text = "Remark"
        '
        'txtclrRem
        '
        Me.txtclrRem.ActiveBackColor = System.Drawing.Color.White
        Me.txtclrRem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtclrRem.ActiveForeColor = System.Drawing.Color.Black
        Me.txtclrRem.AllowHelp = False
        Me.txtclrRem.AllowsNegative = False
        Me.txtclrRem.AllowsSpaces = True
        Me.txtclrRem.AllowType = False
        Me.txtclrRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MixedCase
        Me.txtclrRem.BackColor = System.Drawing.Color.White
        Me.txtclrRem.CharCase = True
        Me.txtclrRem.conStr = Nothing
        Me.txtclrRem.DecimalsPlaces = CType(0, Short)
        Me.txtclrRem.EnableHelpButton = False
        Me.txtclrRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtclrRem.ForeColor = System.Drawing.Color.Black
        Me.txtclrRem.HasParentCntrl = True
        Me.txtclrRem.HelpFieldName = ""
        Me.txtclrRem.HelpImage = Nothing
        Me.txtclrRem.HelpKeyField = ""
        Me.txtclrRem.InActiveBackColor = System.Drawing.Color.White
        Me.txtclrRem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtclrRem.InActiveForeColor = System.Drawing.Color.Black
        Me.txtclrRem.Location = New System.Drawing.Point(139, 182)
        Me.txtclrRem.MaxValue = 999999999999999.0R
        Me.txtclrRem.MinValue = 0R
        Me.txtclrRem.Multiline = True
        Me.txtclrRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.File_UPPERCASE
        Me.txtclrRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No_
        Me.txtclrRem.Name = "txtclrRem"
        Me.txtclrRem.OpenHelpUp = False
        Me.txtclrRem.PinCode = False
        Me.txtclrRem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtclrRem.Size = New System.Drawing.Size(497, 57)
        Me.txtclrRem.TabIndex = 495
        Me.txtclrRem.TableName = ""
        Me.txtclrRem.TabStop = False
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(22, 14)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(100, 15)
        Me.Label150.TabIndex = 158
        Me.Label150.Text = "Transaction Type"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(21, 41)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(41, 15)
        Me.Label149.TabIndex = 157
        Me.Label149.Text = "Name"
        '
        'TxtClrAmt1
        '
        Me.TxtClrAmt1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtClrAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrAmt1.AllowHelp = False
        Me.TxtClrAmt1.AllowsNegative = False
        Me.TxtClrAmt1.AllowsSpaces = True
        Me.TxtClrAmt1.AllowType = False
        Me.TxtClrAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MixedCase
        Me.TxtClrAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtClrAmt1.CharCase = False
        Me.TxtClrAmt1.conStr = Nothing
        Me.TxtClrAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtClrAmt1.EnableHelpButton = False
        Me.TxtClrAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtClrAmt1.HasParentCntrl = True
        Me.TxtClrAmt1.HelpFieldName = ""
        Me.TxtClrAmt1.HelpImage = Nothing
        Me.TxtClrAmt1.HelpKeyField = ""
        Me.TxtClrAmt1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtClrAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrAmt1.Location = New System.Drawing.Point(139, 154)
        Me.TxtClrAmt1.MaxValue = 999999999999999.0R
        Me.TxtClrAmt1.MinValue = 0R
        Me.TxtClrAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.TxtClrAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No_
        Me.TxtClrAmt1.Name = "TxtClrAmt1"
        Me.TxtClrAmt1.OpenHelpUp = False
        Me.TxtClrAmt1.PinCode = False
        Me.TxtClrAmt1.Size = New System.Drawing.Size(100, 20)
        Me.TxtClrAmt1.TabIndex = 7
        Me.TxtClrAmt1.TableName = ""
        Me.TxtClrAmt1.Text = "0"
        Me.TxtClrAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(22, 157)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(49, 15)
        Me.Label132.TabIndex = 156
        Me.Label132.Text = "Amount"
        '
        'RdNCash
        '
        Me.RdNCash.AutoSize = True
        Me.RdNCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNCash.Location = New System.Drawing.Point(204, 12)
        Me.RdNCash.Name = "RdNCash"
        Me.RdNCash.Size = New System.Drawing.Size(55, 19)
        Me.RdNCash.TabIndex = 2
        Me.RdNCash.Text = "Cash"
        Me.RdNCash.UseVisualStyleBackColor = True
        '
        'RdNBank
        '
        Me.RdNBank.AutoSize = True
        Me.RdNBank.Checked = True
        Me.RdNBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNBank.Location = New System.Drawing.Point(140, 12)
        Me.RdNBank.Name = "RdNBank"
        Me.RdNBank.Size = New System.Drawing.Size(53, 19)
        Me.RdNBank.TabIndex = 1
        Me.RdNBank.TabStop = True
        Me.RdNBank.Text = "Bank"
        Me.RdNBank.UseVisualStyleBackColor = True
        '
        'TxtClrBank1
        '
        Me.TxtClrBank1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtClrBank1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrBank1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrBank1.AllowHelp = False
        Me.TxtClrBank1.AllowsNegative = False
        Me.TxtClrBank1.AllowsSpaces = True
        Me.TxtClrBank1.AllowType = False
        Me.TxtClrBank1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MixedCase
        Me.TxtClrBank1.BackColor = System.Drawing.Color.White
        Me.TxtClrBank1.BlankRowAdd = False
        Me.TxtClrBank1.CharCase = True
        Me.TxtClrBank1.ChkAll = Nothing
        Me.TxtClrBank1.conStr = Nothing
        Me.TxtClrBank1.DbCondition = "TYPE=2"
        Me.TxtClrBank1.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtClrBank1.DbFieldWidth = New Integer() {500, 150, 120, 0, 0}
        Me.TxtClrBank1.DbGridHeadText = New String() {"Bank A/c", "A/c TYPE", "Balance", "Type", "Srno"}
        Me.TxtClrBank1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtClrBank1.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtClrBank1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtClrBank1.DbTableName = "BALANCE"
        Me.TxtClrBank1.DecimalsPlaces = CType(0, Short)
        Me.TxtClrBank1.EnableHelpButton = False
        Me.TxtClrBank1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClrBank1.ForeColor = System.Drawing.Color.Black
        Me.TxtClrBank1.GrdHlp = Nothing
        Me.TxtClrBank1.GridAllowSorted = True
        Me.TxtClrBank1.HasParentCntrl = True
        Me.TxtClrBank1.HelpFieldName = ""
        Me.TxtClrBank1.HelpImage = Nothing
        Me.TxtClrBank1.HelpKeyField = ""
        Me.TxtClrBank1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtClrBank1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrBank1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrBank1.Location = New System.Drawing.Point(139, 40)
        Me.TxtClrBank1.MaxValue = 999999999999999.0R
        Me.TxtClrBank1.MinValue = 0R
        Me.TxtClrBank1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.File_UPPERCASE
        Me.TxtClrBank1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No_
        Me.TxtClrBank1.Name = "TxtClrBank1"
        Me.TxtClrBank1.OpenHelpUp = True
        Me.TxtClrBank1.PinCode = False
        Me.TxtClrBank1.ReadOnly = True
        Me.TxtClrBank1.Size = New System.Drawing.Size(498, 21)
        Me.TxtClrBank1.TabIndex = 3
        Me.TxtClrBank1.TableName = ""
        Me.TxtClrBank1.TxtSearch = Nothing
        '
        'TxtOBANK
        '
        Me.TxtOBANK.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.TxtOBANK.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtOBANK.BackColor = System.Drawing.Color.White
        Me.TxtOBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOBANK.FormattingEnabled = True
        Me.TxtOBANK.Location = New System.Drawing.Point(139, 97)
        Me.TxtOBANK.MaxLength = 50
        Me.TxtOBANK.Name = "TxtOBANK"
        Me.TxtOBANK.Size = New System.Drawing.Size(311, 23)
        Me.TxtOBANK.TabIndex = 5
        '
        'cboOcity
        '
        Me.cboOcity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboOcity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboOcity.BackColor = System.Drawing.Color.White
        Me.cboOcity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOcity.FormattingEnabled = True
        Me.cboOcity.Location = New System.Drawing.Point(139, 126)
        Me.cboOcity.MaxLength = 50
        Me.cboOcity.Name = "cboOcity"
        Me.cboOcity.Size = New System.Drawing.Size(311, 23)
        Me.cboOcity.TabIndex = 6
        '
        'LblNCHQNO
        '
        Me.LblNCHQNO.AutoSize = True
        Me.LblNCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNCHQNO.Location = New System.Drawing.Point(22, 72)
        Me.LblNCHQNO.Name = "LblNCHQNO"
        Me.LblNCHQNO.Size = New System.Drawing.Size(72, 15)
        Me.LblNCHQNO.TabIndex = 32
        Me.LblNCHQNO.Text = "Cheque No."
        '
        'TxtCHQNO
        '
        Me.TxtCHQNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHQNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.AllowHelp = False
        Me.TxtCHQNO.AllowsNegative = False
        Me.TxtCHQNO.AllowsSpaces = True
        Me.TxtCHQNO.AllowType = False
        Me.TxtCHQNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MixedCase
        Me.TxtCHQNO.CharCase = True
        Me.TxtCHQNO.conStr = Nothing
        Me.TxtCHQNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCHQNO.EnableHelpButton = False
        Me.TxtCHQNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCHQNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.HasParentCntrl = True
        Me.TxtCHQNO.HelpFieldName = ""
        Me.TxtCHQNO.HelpImage = Nothing
        Me.TxtCHQNO.HelpKeyField = ""
        Me.TxtCHQNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHQNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.Location = New System.Drawing.Point(139, 69)
        Me.TxtCHQNO.MaxValue = 999999999999999.0R
        Me.TxtCHQNO.MinValue = 0R
        Me.TxtCHQNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.File_UPPERCASE
        Me.TxtCHQNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No_
        Me.TxtCHQNO.Name = "TxtCHQNO"
        Me.TxtCHQNO.OpenHelpUp = False
        Me.TxtCHQNO.PinCode = False
        Me.TxtCHQNO.Size = New System.Drawing.Size(78, 21)
        Me.TxtCHQNO.TabIndex = 4
        Me.TxtCHQNO.TableName = ""
        '
        'LblOBANK
        '
        Me.LblOBANK.AutoSize = True
        Me.LblOBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBANK.Location = New System.Drawing.Point(22, 100)
        Me.LblOBANK.Name = "LblOBANK"
        Me.LblOBANK.Size = New System.Drawing.Size(35, 15)
        Me.LblOBANK.TabIndex = 33
        Me.LblOBANK.Text = "Bank"
        '
        'LblOCITY
        '
        Me.LblOCITY.AutoSize = True
        Me.LblOCITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOCITY.Location = New System.Drawing.Point(22, 127)
        Me.LblOCITY.Name = "LblOCITY"
        Me.LblOCITY.Size = New System.Drawing.Size(46, 15)
        Me.LblOCITY.TabIndex = 34
        Me.LblOCITY.Text = "Branch"
        '
        'chkRemoveRecord
        '
        Me.chkRemoveRecord.AutoSize = True
        Me.chkRemoveRecord.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkRemoveRecord.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemoveRecord.Location = New System.Drawing.Point(700, 190)
        Me.chkRemoveRecord.Name = "chkRemoveRecord"
        Me.chkRemoveRecord.Size = New System.Drawing.Size(98, 48)
        Me.chkRemoveRecord.TabIndex = 3
        Me.chkRemoveRecord.Text = "Remove record " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from Bank entry"
        Me.chkRemoveRecord.UseVisualStyleBackColor = True
        Me.chkRemoveRecord.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(59, 42)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(207, 19)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Cleared payment of this Invoice ?"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'btnTransSave
        '
        Me.btnTransSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTransSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnTransSave.FlatAppearance.BorderSize = 2
        Me.btnTransSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransSave.ForeColor = System.Drawing.Color.Maroon
        Me.btnTransSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTransSave.ImageKey = "(none)"
        Me.btnTransSave.Location = New System.Drawing.Point(725, 261)
        Me.btnTransSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTransSave.Name = "btnTransSave"
        Me.btnTransSave.Size = New System.Drawing.Size(59, 62)
        Me.btnTransSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Better
        Me.btnTransSave.TabIndex = 4
        Me.btnTransSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.btnTransSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnTransSave.UseVisualStyleBackColor = False
        '
        'BtnClrBank
        '
        Me.BtnClrBank.BackColor = System.Drawing.Color.Gainsboro
        Me.BtnClrBank.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrBank.FlatAppearance.BorderSize = 2
        Me.BtnClrBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrBank.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClrBank.ImageKey = "(none)"
        Me.BtnClrBank.Location = New System.Drawing.Point(725, 42)
        Me.BtnClrBank.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrBank.Name = "BtnClrBank"
        Me.BtnClrBank.Size = New System.Drawing.Size(59, 45)
        Me.BtnClrBank.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Better
        Me.BtnClrBank.TabIndex = 5
        Me.BtnClrBank.Text = "Esc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Exit"
        Me.BtnClrBank.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnClrBank.UseVisualStyleBackColor = False
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Gainsboro
        Me.Label148.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(0, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(798, 31)
        Me.Label148.TabIndex = 97
        Me.Label148.Text = "PAYMENT DETAIL"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlJWOutGdet
        '
        Me.PnlJWOutGdet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlJWOutGdet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlJWOutGdet.Controls.Add(Me.LblJEChalDet)
        Me.PnlJWOutGdet.Controls.Add(Me.BtnJWGDetBack)
        Me.PnlJWOutGdet.Controls.Add(Me.DgJWGDet)
        Me.PnlJWOutGdet.Controls.Add(Me.LblJWGDetTitle)
        Me.PnlJWOutGdet.DbFieldNames = Nothing
        Me.PnlJWOutGdet.DbPassword = ""
        Me.PnlJWOutGdet.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlJWOutGdet.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PnlJWOutGdet.DbTableName = "Ggooddet"
        Me.PnlJWOutGdet.DesignChngOn = False
        Me.PnlJWOutGdet.DGrdLst = Me.DgJWGDet
        Me.PnlJWOutGdet.Location = New System.Drawing.Point(181, 264)
        Me.PnlJWOutGdet.Name = "PnlJWOutGdet"
        Me.PnlJWOutGdet.SetDbFldToQry = False
        Me.PnlJWOutGdet.Size = New System.Drawing.Size(493, 198)
        Me.PnlJWOutGdet.TabIndex = 664
        Me.PnlJWOutGdet.TabStop = True
        Me.PnlJWOutGdet.Visible = False
        '
        'LblJEChalDet
        '
        Me.LblJEChalDet.BackColor = System.Drawing.Color.LightYellow
        Me.LblJEChalDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJEChalDet.Location = New System.Drawing.Point(12, 42)
        Me.LblJEChalDet.Name = "LblJEChalDet"
        Me.LblJEChalDet.Size = New System.Drawing.Size(473, 15)
        Me.LblJEChalDet.TabIndex = 101
        Me.LblJEChalDet.Text = ".."
        Me.LblJEChalDet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnJWGDetBack
        '
        Me.BtnJWGDetBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnJWGDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWGDetBack.FlatAppearance.BorderSize = 2
        Me.BtnJWGDetBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWGDetBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnJWGDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnJWGDetBack.ImageKey = "(none)"
        Me.BtnJWGDetBack.Location = New System.Drawing.Point(438, 7)
        Me.BtnJWGDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWGDetBack.Name = "BtnJWGDetBack"
        Me.BtnJWGDetBack.Size = New System.Drawing.Size(47, 24)
        Me.BtnJWGDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Better
        Me.BtnJWGDetBack.TabIndex = 99
        Me.BtnJWGDetBack.Text = "Back"
        Me.BtnJWGDetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnJWGDetBack.UseVisualStyleBackColor = False
        '
        'DgJWGDet
        '
        Me.DgJWGDet.AllowUserToAddRows = False
        Me.DgJWGDet.AllowUserToResizeRows = False
        Me.DgJWGDet.BackgroundColor = System.Drawing.Color.White
        Me.DgJWGDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgJWSel, Me.DgJWGoodsnm, Me.DgJWQty, Me.DgJWRate, Me.DgJWGTot, Me.DgJWGoods, Me.DgJWGSrno})
        Me.DgJWGDet.Location = New System.Drawing.Point(9, 62)
        Me.DgJWGDet.MultiSelect = False
        Me.DgJWGDet.Name = "DgJWGDet"
        Me.DgJWGDet.RowHeadersWidth = 5
        Me.DgJWGDet.RowTemplate.Height = 18
        Me.DgJWGDet.Size = New System.Drawing.Size(476, 128)
        Me.DgJWGDet.TabIndex = 7
        '
        'DgJWSel
        '
        Me.DgJWSel.HeaderText = "S"
        Me.DgJWSel.Name = "DgJWSel"
        Me.DgJWSel.Width = 20
        '
        'DgJWGoodsnm
        '
        Me.DgJWGoodsnm.DataPropertyName = "GNAME"
        Me.DgJWGoodsnm.HeaderText = "Goods/Service Name"
        Me.DgJWGoodsnm.Name = "DgJWGoodsnm"
        Me.DgJWGoodsnm.ReadOnly = True
        Me.DgJWGoodsnm.Width = 200
        '
        'DgJWQty
        '
        Me.DgJWQty.DataPropertyName = "QTY"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWQty.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgJWQty.HeaderText = "Quantity"
        Me.DgJWQty.Name = "DgJWQty"
        Me.DgJWQty.ReadOnly = True
        Me.DgJWQty.Width = 60
        '
        'DgJWRate
        '
        Me.DgJWRate.DataPropertyName = "RATEWOTAX"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWRate.DefaultCellStyle = DataGridViewCellStyle28
        Me.DgJWRate.HeaderText = "Rate"
        Me.DgJWRate.Name = "DgJWRate"
        Me.DgJWRate.ReadOnly = True
        Me.DgJWRate.Width = 60
        '
        'DgJWGTot
        '
        Me.DgJWGTot.DataPropertyName = "GTOT1"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWGTot.DefaultCellStyle = DataGridViewCellStyle29
        Me.DgJWGTot.HeaderText = "Gross Value"
        Me.DgJWGTot.Name = "DgJWGTot"
        Me.DgJWGTot.ReadOnly = True
        '
        'DgJWGoods
        '
        Me.DgJWGoods.DataPropertyName = "GOODS"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWGoods.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgJWGoods.HeaderText = "Goods ID"
        Me.DgJWGoods.Name = "DgJWGoods"
        Me.DgJWGoods.ReadOnly = True
        Me.DgJWGoods.Visible = False
        Me.DgJWGoods.Width = 5
        '
        'DgJWGSrno
        '
        Me.DgJWGSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWGSrno.DefaultCellStyle = DataGridViewCellStyle31
        Me.DgJWGSrno.HeaderText = "Srno"
        Me.DgJWGSrno.Name = "DgJWGSrno"
        Me.DgJWGSrno.ReadOnly = True
        Me.DgJWGSrno.Width = 5
        '
        'LblJWGDetTitle
        '
        Me.LblJWGDetTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblJWGDetTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblJWGDetTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJWGDetTitle.ForeColor = System.Drawing.Color.Black
        Me.LblJWGDetTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblJWGDetTitle.Name = "LblJWGDetTitle"
        Me.LblJWGDetTitle.Size = New System.Drawing.Size(491, 37)
        Me.LblJWGDetTitle.TabIndex = 100
        Me.LblJWGDetTitle.Text = "JOBWORK GOODS DETAIL"
        Me.LblJWGDetTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnULed1
        '
        Me.btnULed1.BackColor = System.Drawing.Color.Gainsboro
        Me.btnULed1.FlatAppearance.BorderSize = 0
        Me.btnULed1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnULed1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnULed1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.Location = New System.Drawing.Point(141, -2)
        Me.btnULed1.Name = "btnULed1"
        Me.btnULed1.Size = New System.Drawing.Size(57, 36)
        Me.btnULed1.TabIndex = 1003
        Me.btnULed1.TabStop = False
        Me.btnULed1.Text = "PARTY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LEDGER"
        Me.btnULed1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULed1.UseVisualStyleBackColor = False
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.LightCyan
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.Label188)
        Me.PnlParty.Controls.Add(Me.Lblqdymreg)
        Me.PnlParty.Controls.Add(Me.btnrefBal)
        Me.PnlParty.Controls.Add(Me.btnPartyExpand)
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.CboGRegType)
        Me.PnlParty.Controls.Add(Me.LblGRegType)
        Me.PnlParty.Controls.Add(Me.BtnPMBack)
        Me.PnlParty.Controls.Add(Me.TxtPMSearch)
        Me.PnlParty.Controls.Add(Me.Label157)
        Me.PnlParty.Controls.Add(Me.BtnPMNew)
        Me.PnlParty.Controls.Add(Me.BtnPMMod)
        Me.PnlParty.Controls.Add(Me.DgPartyMast)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgPartyMast
        Me.PnlParty.Location = New System.Drawing.Point(384, 30)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(416, 487)
        Me.PnlParty.TabIndex = 1004
        Me.PnlParty.TxtSearch = Me.TxtPMSearch
        Me.PnlParty.Visible = False
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(4, 414)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(84, 14)
        Me.Label188.TabIndex = 492
        Me.Label188.Text = "Udyam Reg. No."
        '
        'Lblqdymreg
        '
        Me.Lblqdymreg.BackColor = System.Drawing.Color.White
        Me.Lblqdymreg.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblqdymreg.ForeColor = System.Drawing.Color.Maroon
        Me.Lblqdymreg.Location = New System.Drawing.Point(88, 414)
        Me.Lblqdymreg.Name = "Lblqdymreg"
        Me.Lblqdymreg.Size = New System.Drawing.Size(241, 14)
        Me.Lblqdymreg.TabIndex = 491
        Me.Lblqdymreg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnrefBal
        '
        Me.btnrefBal.BackColor = System.Drawing.Color.Honeydew
        Me.btnrefBal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefBal.Location = New System.Drawing.Point(332, 431)
        Me.btnrefBal.Name = "btnrefBal"
        Me.btnrefBal.Size = New System.Drawing.Size(79, 22)
        Me.btnrefBal.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Better
        Me.btnrefBal.TabIndex = 490
        Me.btnrefBal.Text = "Refresh Bal"
        Me.btnrefBal.UseVisualStyleBackColor = False
        '
        'btnPartyExpand
        '
        Me.btnPartyExpand.BackColor = System.Drawing.Color.White
        Me.btnPartyExpand.Location = New System.Drawing.Point(243, 456)
        Me.btnPartyExpand.Name = "btnPartyExpand"
        Me.btnPartyExpand.Size = New System.Drawing.Size(55, 24)
        Me.btnPartyExpand.TabIndex = 489
        Me.btnPartyExpand.Text = "Expand"
        Me.btnPartyExpand.UseVisualStyleBackColor = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(295, 431)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Better
        Me.btnAll.TabIndex = 488
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(242, 431)
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Better
        Me.btnfilter.TabIndex = 487
        Me.btnfilter.Text = "Query"
        Me.btnfilter.UseVisualStyleBackColor = False
        '
        'CboGRegType
        '
        Me.CboGRegType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGRegType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGRegType.FormattingEnabled = True
        Me.CboGRegType.Items.AddRange(New Object() {"All", "Unknown", "Regular", "Consumer", "Unregistered", "Composite", "ISD", "UIN Holder"})
        Me.CboGRegType.Location = New System.Drawing.Point(122, 456)
        Me.CboGRegType.Name = "CboGRegType"
        Me.CboGRegType.Size = New System.Drawing.Size(113, 23)
        Me.CboGRegType.TabIndex = 407
        '
        'LblGRegType
        '
        Me.LblGRegType.AutoSize = True
        Me.LblGRegType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGRegType.Location = New System.Drawing.Point(60, 460)
        Me.LblGRegType.Name = "LblGRegType"
        Me.LblGRegType.Size = New System.Drawing.Size(59, 15)
        Me.LblGRegType.TabIndex = 408
        Me.LblGRegType.Text = "GST Type"
        '
        'BtnPMBack
        '
        Me.BtnPMBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPMBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPMBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPMBack.FlatAppearance.BorderSize = 2
        Me.BtnPMBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPMBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPMBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPMBack.ImageKey = "(none)"
        Me.BtnPMBack.Location = New System.Drawing.Point(9, 457)
        Me.BtnPMBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPMBack.Name = "BtnPMBack"
        Me.BtnPMBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnPMBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Better
        Me.BtnPMBack.TabIndex = 114
        Me.BtnPMBack.Text = "Back"
        Me.BtnPMBack.UseVisualStyleBackColor = False
        '
        'TxtPMSearch
        '
        Me.TxtPMSearch.Location = New System.Drawing.Point(54, 432)
        Me.TxtPMSearch.Name = "TxtPMSearch"
        Me.TxtPMSearch.Size = New System.Drawing.Size(182, 20)
        Me.TxtPMSearch.TabIndex = 113
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label157.Location = New System.Drawing.Point(4, 435)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(46, 15)
        Me.Label157.TabIndex = 112
        Me.Label157.Text = "Search"
        '
        'BtnPMNew
        '
        Me.BtnPMNew.BackColor = System.Drawing.Color.White
        Me.BtnPMNew.Location = New System.Drawing.Point(300, 456)
        Me.BtnPMNew.Name = "BtnPMNew"
        Me.BtnPMNew.Size = New System.Drawing.Size(55, 24)
        Me.BtnPMNew.TabIndex = 110
        Me.BtnPMNew.Text = "New"
        Me.BtnPMNew.UseCompatibleTextRendering = True
        Me.BtnPMNew.UseVisualStyleBackColor = False
        '
        'BtnPMMod
        '
        Me.BtnPMMod.BackColor = System.Drawing.Color.White
        Me.BtnPMMod.Location = New System.Drawing.Point(356, 456)
        Me.BtnPMMod.Name = "BtnPMMod"
        Me.BtnPMMod.Size = New System.Drawing.Size(55, 24)
        Me.BtnPMMod.TabIndex = 111
        Me.BtnPMMod.Text = "Modify"
        Me.BtnPMMod.UseVisualStyleBackColor = False
        '
        'DgPartyMast
        '
        Me.DgPartyMast.AllowUserToAddRows = False
        Me.DgPartyMast.AllowUserToResizeRows = False
        Me.DgPartyMast.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPartyMast.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.DgPartyMast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPMGSTNo, Me.DgPCLBAL, Me.DgPUDYMREGNO, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgPartyMast.DefaultCellStyle = DataGridViewCellStyle33
        Me.DgPartyMast.Location = New System.Drawing.Point(-1, 1)
        Me.DgPartyMast.MultiSelect = False
        Me.DgPartyMast.Name = "DgPartyMast"
        Me.DgPartyMast.ReadOnly = True
        Me.DgPartyMast.RowHeadersVisible = False
        Me.DgPartyMast.RowHeadersWidth = 10
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgPartyMast.RowsDefaultCellStyle = DataGridViewCellStyle34
        Me.DgPartyMast.Size = New System.Drawing.Size(415, 410)
        Me.DgPartyMast.TabIndex = 6
        '
        'PnlCourierDet
        '
        Me.PnlCourierDet.BackColor = System.Drawing.Color.White
        Me.PnlCourierDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCourierDet.Controls.Add(Me.Label160)
        Me.PnlCourierDet.Controls.Add(Me.TxtCPCs)
        Me.PnlCourierDet.Controls.Add(Me.Label161)
        Me.PnlCourierDet.Controls.Add(Me.TxtCProd)
        Me.PnlCourierDet.Controls.Add(Me.Label162)
        Me.PnlCourierDet.Controls.Add(Me.TxtCRemark)
        Me.PnlCourierDet.Controls.Add(Me.Panel1)
        Me.PnlCourierDet.Controls.Add(Me.Label169)
        Me.PnlCourierDet.Controls.Add(Me.BtnCourierF1)
        Me.PnlCourierDet.Controls.Add(Me.TxtCGSTRt)
        Me.PnlCourierDet.Controls.Add(Me.Label170)
        Me.PnlCourierDet.Controls.Add(Me.BtnCSave)
        Me.PnlCourierDet.Controls.Add(Me.BtnCBack)
        Me.PnlCourierDet.Controls.Add(Me.Label171)
        Me.PnlCourierDet.Controls.Add(Me.TxtCWeight)
        Me.PnlCourierDet.Controls.Add(Me.Label172)
        Me.PnlCourierDet.Controls.Add(Me.TxtCCharges)
        Me.PnlCourierDet.Controls.Add(Me.Label173)
        Me.PnlCourierDet.Controls.Add(Me.TxtCDestin)
        Me.PnlCourierDet.Controls.Add(Me.Label174)
        Me.PnlCourierDet.Controls.Add(Me.TxtCCourierNm)
        Me.PnlCourierDet.Controls.Add(Me.DtCDate)
        Me.PnlCourierDet.Controls.Add(Me.Label175)
        Me.PnlCourierDet.Controls.Add(Me.Label176)
        Me.PnlCourierDet.Controls.Add(Me.TxtCDocNo)
        Me.PnlCourierDet.Controls.Add(Me.Label177)
        Me.PnlCourierDet.Controls.Add(Me.TxtCPartyNm)
        Me.PnlCourierDet.Controls.Add(Me.Label178)
        Me.PnlCourierDet.Location = New System.Drawing.Point(0, 241)
        Me.PnlCourierDet.Name = "PnlCourierDet"
        Me.PnlCourierDet.Size = New System.Drawing.Size(800, 276)
        Me.PnlCourierDet.TabIndex = 1005
        Me.PnlCourierDet.Visible = False
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(18, 183)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(34, 15)
        Me.Label160.TabIndex = 519
        Me.Label160.Text = "PCs."
        '
        'TxtCPCs
        '
        Me.TxtCPCs.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCPCs.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCPCs.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCPCs.AllowHelp = False
        Me.TxtCPCs.AllowsNegative = False
        Me.TxtCPCs.AllowsSpaces = True
        Me.TxtCPCs.AllowType = False
        Me.TxtCPCs.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MixedCase
        Me.TxtCPCs.CharCase = True
        Me.TxtCPCs.conStr = Nothing
        Me.TxtCPCs.DecimalsPlaces = CType(0, Short)
        Me.TxtCPCs.EnableHelpButton = False
        Me.TxtCPCs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCPCs.ForeColor = System.Drawing.Color.Black
        Me.TxtCPCs.HasParentCntrl = True
        Me.TxtCPCs.HelpFieldName = ""
        Me.TxtCPCs.HelpImage = Nothing
        Me.TxtCPCs.HelpKeyField = ""
        Me.TxtCPCs.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCPCs.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCPCs.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCPCs.Location = New System.Drawing.Point(115, 180)
        Me.TxtCPCs.MaxValue = 999999999999999.0R
        Me.TxtCPCs.MinValue = 0R
        Me.TxtCPCs.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.File_UPPERCASE
        Me.TxtCPCs.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No_
        Me.TxtCPCs.Name = "TxtCPCs"
        Me.TxtCPCs.OpenHelpUp = False
        Me.TxtCPCs.PinCode = False
        Me.TxtCPCs.Size = New System.Drawing.Size(108, 21)
        Me.TxtCPCs.TabIndex = 7
        Me.TxtCPCs.TableName = ""
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(18, 159)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(36, 15)
        Me.Label161.TabIndex = 517
        Me.Label161.Text = "Prod."
        '
        'TxtCProd
        '
        Me.TxtCProd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCProd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCProd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCProd.AllowHelp = False
        Me.TxtCProd.AllowsNegative = False
        Me.TxtCProd.AllowsSpaces = True
        Me.TxtCProd.AllowType = False
        Me.TxtCProd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MixedCase
        Me.TxtCProd.CharCase = True
        Me.TxtCProd.conStr = Nothing
        Me.TxtCProd.DecimalsPlaces = CType(0, Short)
        Me.TxtCProd.EnableHelpButton = False
        Me.TxtCProd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCProd.ForeColor = System.Drawing.Color.Black
        Me.TxtCProd.HasParentCntrl = True
        Me.TxtCProd.HelpFieldName = ""
        Me.TxtCProd.HelpImage = Nothing
        Me.TxtCProd.HelpKeyField = ""
        Me.TxtCProd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCProd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCProd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCProd.Location = New System.Drawing.Point(115, 156)
        Me.TxtCProd.MaxValue = 999999999999999.0R
        Me.TxtCProd.MinValue = 0R
        Me.TxtCProd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.File_UPPERCASE
        Me.TxtCProd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No_
        Me.TxtCProd.Name = "TxtCProd"
        Me.TxtCProd.OpenHelpUp = False
        Me.TxtCProd.PinCode = False
        Me.TxtCProd.Size = New System.Drawing.Size(108, 21)
        Me.TxtCProd.TabIndex = 6
        Me.TxtCProd.TableName = ""
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(560, 92)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(58, 15)
        Me.Label162.TabIndex = 514
        Me.Label162.Text = "Remarks"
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
        Me.TxtCRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MixedCase
        Me.TxtCRemark.CharCase = True
        Me.TxtCRemark.conStr = Nothing
        Me.TxtCRemark.DecimalsPlaces = CType(0, Short)
        Me.TxtCRemark.EnableHelpButton = False
        Me.TxtCRemark.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCRemark.ForeColor = System.Drawing.Color.Black
        Me.TxtCRemark.HasParentCntrl = True
        Me.TxtCRemark.HelpFieldName = ""
        Me.TxtCRemark.HelpImage = Nothing
        Me.TxtCRemark.HelpKeyField = ""
        Me.TxtCRemark.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRemark.Location = New System.Drawing.Point(558, 109)
        Me.TxtCRemark.MaxValue = 999999999999999.0R
        Me.TxtCRemark.MinValue = 0R
        Me.TxtCRemark.Multiline = True
        Me.TxtCRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.File_UPPERCASE
        Me.TxtCRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No_
        Me.TxtCRemark.Name = "TxtCRemark"
        Me.TxtCRemark.OpenHelpUp = False
        Me.TxtCRemark.PinCode = False
        Me.TxtCRemark.Size = New System.Drawing.Size(228, 108)
        Me.TxtCRemark.TabIndex = 12
        Me.TxtCRemark.TableName = ""
        Me.TxtCRemark.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label163)
        Me.Panel1.Controls.Add(Me.Label164)
        Me.Panel1.Controls.Add(Me.Label165)
        Me.Panel1.Controls.Add(Me.TxtCCGSTAmt)
        Me.Panel1.Controls.Add(Me.TxtCSGSTAmt)
        Me.Panel1.Controls.Add(Me.TxtCIGSTAmt)
        Me.Panel1.Controls.Add(Me.TxtCIGSTRt)
        Me.Panel1.Controls.Add(Me.TxtCSGSTRt)
        Me.Panel1.Controls.Add(Me.TxtCCGSTRt)
        Me.Panel1.Controls.Add(Me.Label166)
        Me.Panel1.Controls.Add(Me.Label167)
        Me.Panel1.Controls.Add(Me.Label168)
        Me.Panel1.Location = New System.Drawing.Point(231, 178)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(215, 73)
        Me.Panel1.TabIndex = 11
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(6, 53)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(34, 15)
        Me.Label163.TabIndex = 342
        Me.Label163.Text = "IGST"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(6, 30)
    End Sub

End Class
End Namespace
