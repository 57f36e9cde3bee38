Namespace ValriLio
Partial Class GPAYCLR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtPAgDed.TabIndex = 3
        Me.TxtPAgDed.TableName = ""
        Me.TxtPAgDed.Text = "0"
        Me.TxtPAgDed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LblCLRAMT.AutoSize = True
        Me.LblCLRAMT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCLRAMT.Location = New System.Drawing.Point(184, 63)
        Me.LblCLRAMT.Name = "LblCLRAMT"
        Me.LblCLRAMT.Size = New System.Drawing.Size(95, 15)
        Me.LblCLRAMT.TabIndex = 160
        Me.LblCLRAMT.Text = "Cleared Amount"
        Me.TxtPCLRAMT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPCLRAMT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPCLRAMT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPCLRAMT.AllowHelp = False
        Me.TxtPCLRAMT.AllowsNegative = False
        Me.TxtPCLRAMT.AllowsSpaces = True
        Me.TxtPCLRAMT.AllowType = False
        Me.TxtPCLRAMT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.myUpper
        Me.TxtPCLRAMT.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtPCLRAMT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPCLRAMT.CharCase = False
        Me.TxtPCLRAMT.conStr = Nothing
        Me.TxtPCLRAMT.DecimalsPlaces = CType(2, Short)
        Me.TxtPCLRAMT.Enabled = False
        Me.TxtPCLRAMT.EnableHelpButton = False
        Me.TxtPCLRAMT.ForeColor = System.Drawing.Color.Black
        Me.TxtPCLRAMT.HasParentCntrl = True
        Me.TxtPCLRAMT.HelpFieldName = ""
        Me.TxtPCLRAMT.HelpImage = Nothing
        Me.TxtPCLRAMT.HelpKeyField = ""
        Me.TxtPCLRAMT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPCLRAMT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPCLRAMT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPCLRAMT.Location = New System.Drawing.Point(184, 83)
        Me.TxtPCLRAMT.MaxValue = 999999999999999.0R
        Me.TxtPCLRAMT.MinValue = 0R
        Me.TxtPCLRAMT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myCount
        Me.TxtPCLRAMT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoLimit
        Me.TxtPCLRAMT.Name = "TxtPCLRAMT"
        Me.TxtPCLRAMT.OpenHelpUp = False
        Me.TxtPCLRAMT.PinCode = False
        Me.TxtPCLRAMT.Size = New System.Drawing.Size(100, 20)
        Me.TxtPCLRAMT.TabIndex = 159
        Me.TxtPCLRAMT.TableName = ""
        Me.TxtPCLRAMT.Text = "0"
        Me.TxtPCLRAMT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPendingAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPendingAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPendingAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPendingAmt.AllowHelp = False
        Me.TxtPendingAmt.AllowsNegative = False
        Me.TxtPendingAmt.AllowsSpaces = True
        Me.TxtPendingAmt.AllowType = False
        Me.TxtPendingAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.myUpper
        Me.TxtPendingAmt.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtPendingAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPendingAmt.CharCase = False
        Me.TxtPendingAmt.conStr = Nothing
        Me.TxtPendingAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtPendingAmt.Enabled = False
        Me.TxtPendingAmt.EnableHelpButton = False
        Me.TxtPendingAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtPendingAmt.HasParentCntrl = True
        Me.TxtPendingAmt.HelpFieldName = ""
        Me.TxtPendingAmt.HelpImage = Nothing
        Me.TxtPendingAmt.HelpKeyField = ""
        Me.TxtPendingAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPendingAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPendingAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPendingAmt.Location = New System.Drawing.Point(288, 83)
        Me.TxtPendingAmt.MaxValue = 999999999999999.0R
        Me.TxtPendingAmt.MinValue = 0R
        Me.TxtPendingAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myCount
        Me.TxtPendingAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoLimit
        Me.TxtPendingAmt.Name = "TxtPendingAmt"
        Me.TxtPendingAmt.OpenHelpUp = False
        Me.TxtPendingAmt.PinCode = False
        Me.TxtPendingAmt.Size = New System.Drawing.Size(100, 20)
        Me.TxtPendingAmt.TabIndex = 157
        Me.TxtPendingAmt.TableName = ""
        Me.TxtPendingAmt.Text = "0"
        Me.TxtPendingAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(288, 63)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(97, 15)
        Me.Label81.TabIndex = 158
        Me.Label81.Text = "Pending Amount"
        Me.TxtAgCommAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgCommAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgCommAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgCommAmt.AllowHelp = False
        Me.TxtAgCommAmt.AllowsNegative = False
        Me.TxtAgCommAmt.AllowsSpaces = True
        Me.TxtAgCommAmt.AllowType = False
        Me.TxtAgCommAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.myUpper
        Me.TxtAgCommAmt.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtAgCommAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAgCommAmt.CharCase = False
        Me.TxtAgCommAmt.conStr = Nothing
        Me.TxtAgCommAmt.DecimalsPlaces = CType(2, Short)
        Me.TxtAgCommAmt.Enabled = False
        Me.TxtAgCommAmt.EnableHelpButton = False
        Me.TxtAgCommAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtAgCommAmt.HasParentCntrl = True
        Me.TxtAgCommAmt.HelpFieldName = ""
        Me.TxtAgCommAmt.HelpImage = Nothing
        Me.TxtAgCommAmt.HelpKeyField = ""
        Me.TxtAgCommAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgCommAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgCommAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgCommAmt.Location = New System.Drawing.Point(11, 83)
        Me.TxtAgCommAmt.MaxValue = 999999999999999.0R
        Me.TxtAgCommAmt.MinValue = 0R
        Me.TxtAgCommAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myCount
        Me.TxtAgCommAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoLimit
        Me.TxtAgCommAmt.Name = "TxtAgCommAmt"
        Me.TxtAgCommAmt.OpenHelpUp = False
        Me.TxtAgCommAmt.PinCode = False
        Me.TxtAgCommAmt.Size = New System.Drawing.Size(92, 20)
        Me.TxtAgCommAmt.TabIndex = 155
        Me.TxtAgCommAmt.TableName = ""
        Me.TxtAgCommAmt.Text = "0"
        Me.TxtAgCommAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(11, 63)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(79, 15)
        Me.Label80.TabIndex = 156
        Me.Label80.Text = "Commission"
        Me.PnlClrMain.BackColor = System.Drawing.Color.Linen
        Me.PnlClrMain.Controls.Add(Me.RdFully)
        Me.PnlClrMain.Controls.Add(Me.RdPartly)
        Me.PnlClrMain.Controls.Add(Me.RdPending)
        Me.PnlClrMain.Enabled = False
        Me.PnlClrMain.Location = New System.Drawing.Point(85, 27)
        Me.PnlClrMain.Name = "PnlClrMain"
        Me.PnlClrMain.Size = New System.Drawing.Size(204, 30)
        Me.PnlClrMain.TabIndex = 4
        Me.RdFully.AutoSize = True
        Me.RdFully.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFully.Location = New System.Drawing.Point(146, 4)
        Me.RdFully.Name = "RdFully"
        Me.RdFully.Size = New System.Drawing.Size(50, 19)
        Me.RdFully.TabIndex = 3
        Me.RdFully.Text = "Fully"
        Me.RdFully.UseVisualStyleBackColor = True
        Me.RdPartly.AutoSize = True
        Me.RdPartly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPartly.Location = New System.Drawing.Point(86, 4)
        Me.RdPartly.Name = "RdPartly"
        Me.RdPartly.Size = New System.Drawing.Size(55, 19)
        Me.RdPartly.TabIndex = 2
        Me.RdPartly.Text = "Partly"
        Me.RdPartly.UseVisualStyleBackColor = True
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
        Me.LblSTATUS.AutoSize = True
        Me.LblSTATUS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTATUS.Location = New System.Drawing.Point(11, 35)
        Me.LblSTATUS.Name = "LblSTATUS"
        Me.LblSTATUS.Size = New System.Drawing.Size(64, 15)
        Me.LblSTATUS.TabIndex = 150
        Me.LblSTATUS.Text = "Clearance"
        Me.Label50.BackColor = System.Drawing.Color.Gainsboro
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label50.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(0, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(408, 22)
        Me.Label50.TabIndex = 148
        Me.Label50.Text = "PAYMENT CLEARANCE DETAIL"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PnlClrVchrEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlClrVchrEntry.Controls.Add(Me.Label20)
        Me.PnlClrVchrEntry.Controls.Add(Me.CboBank)
        Me.PnlClrVchrEntry.Controls.Add(Me.TxtClrBank)
        Me.PnlClrVchrEntry.Controls.Add(Me.Label23)
        Me.PnlClrVchrEntry.Controls.Add(Me.Panel2)
        Me.PnlClrVchrEntry.Controls.Add(Me.Label51)
        Me.PnlClrVchrEntry.Controls.Add(Me.TxtIRemark)
        Me.PnlClrVchrEntry.Controls.Add(Me.DtIDate)
        Me.PnlClrVchrEntry.Controls.Add(Me.BtnBackpClrDetEnt)
        Me.PnlClrVchrEntry.Controls.Add(Me.BtnpClrDetSave)
        Me.PnlClrVchrEntry.Controls.Add(Me.Label52)
        Me.PnlClrVchrEntry.Controls.Add(Me.Label24)
        Me.PnlClrVchrEntry.Controls.Add(Me.Label25)
        Me.PnlClrVchrEntry.Controls.Add(Me.TxtIAMOUNT)
        Me.PnlClrVchrEntry.Enabled = False
        Me.PnlClrVchrEntry.Location = New System.Drawing.Point(6, 290)
        Me.PnlClrVchrEntry.Name = "PnlClrVchrEntry"
        Me.PnlClrVchrEntry.Size = New System.Drawing.Size(396, 195)
        Me.PnlClrVchrEntry.TabIndex = 2
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 13)
        Me.Label20.TabIndex = 361
        Me.Label20.Text = "Bank A/c"
        Me.CboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBank.FormattingEnabled = True
        Me.CboBank.Location = New System.Drawing.Point(75, 103)
        Me.CboBank.Name = "CboBank"
        Me.CboBank.Size = New System.Drawing.Size(195, 23)
        Me.CboBank.TabIndex = 6
        Me.TxtClrBank.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtClrBank.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClrBank.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtClrBank.AllowHelp = False
        Me.TxtClrBank.AllowsNegative = False
        Me.TxtClrBank.AllowsSpaces = True
        Me.TxtClrBank.AllowType = False
        Me.TxtClrBank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.myUpper
        Me.TxtClrBank.BackColor = System.Drawing.Color.White
        Me.TxtClrBank.BlankRowAdd = True
        Me.TxtClrBank.CharCase = True
        Me.TxtClrBank.ChkAll = Nothing
        Me.TxtClrBank.conStr = Nothing
        Me.TxtClrBank.DbCondition = "FLG=1"
        Me.TxtClrBank.DbFieldNames = New String() {"CHQNO", "DATE", "PAMOUNT", "REMARK", "SRNO"}
        Me.TxtClrBank.DbFieldWidth = New Integer() {70, 80, 80, 100, 1}
        Me.TxtClrBank.DbGridHeadText = New String() {"Cheque No.", "Date", "Amount", "Remark", "S"}
        Me.TxtClrBank.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtClrBank.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtClrBank.DbSourceType = mySWTOOL.melraRel.DbSrcTy.myAccess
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
        Me.TxtClrBank.Location = New System.Drawing.Point(75, 129)
        Me.TxtClrBank.MaxValue = 999999999999999.0R
        Me.TxtClrBank.MinValue = 0R
        Me.TxtClrBank.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNormal
        Me.TxtClrBank.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoLimit
        Me.TxtClrBank.Name = "TxtClrBank"
        Me.TxtClrBank.OpenHelpUp = True
        Me.TxtClrBank.PinCode = False
        Me.TxtClrBank.ReadOnly = True
        Me.TxtClrBank.Size = New System.Drawing.Size(261, 21)
        Me.TxtClrBank.TabIndex = 7
        Me.TxtClrBank.TableName = ""
        Me.TxtClrBank.TxtSearch = Nothing
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(15, 133)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 13)
        Me.Label23.TabIndex = 360
        Me.Label23.Text = "Chq. No."
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.RdCash)
        Me.Panel2.Controls.Add(Me.RdBank)
        Me.Panel2.Location = New System.Drawing.Point(75, 71)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(135, 28)
        Me.Panel2.TabIndex = 5
        Me.RdCash.AutoSize = True
        Me.RdCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCash.Location = New System.Drawing.Point(73, 5)
        Me.RdCash.Name = "RdCash"
        Me.RdCash.Size = New System.Drawing.Size(53, 19)
        Me.RdCash.TabIndex = 2
        Me.RdCash.Text = "Cash"
        Me.RdCash.UseVisualStyleBackColor = True
        Me.RdBank.AutoSize = True
        Me.RdBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBank.Location = New System.Drawing.Point(9, 5)
        Me.RdBank.Name = "RdBank"
        Me.RdBank.Size = New System.Drawing.Size(53, 19)
        Me.RdBank.TabIndex = 1
        Me.RdBank.Text = "Bank"
        Me.RdBank.UseVisualStyleBackColor = True
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(15, 79)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 13)
        Me.Label51.TabIndex = 359
        Me.Label51.Text = "Source"
        Me.TxtIRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRemark.AllowHelp = False
        Me.TxtIRemark.AllowsNegative = False
        Me.TxtIRemark.AllowsSpaces = True
        Me.TxtIRemark.AllowType = False
        Me.TxtIRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.myUpper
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
        Me.TxtIRemark.Location = New System.Drawing.Point(75, 48)
        Me.TxtIRemark.MaxValue = 999999999999999.0R
        Me.TxtIRemark.MinValue = 0R
        Me.TxtIRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNormal
        Me.TxtIRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoLimit
        Me.TxtIRemark.Name = "TxtIRemark"
        Me.TxtIRemark.OpenHelpUp = False
        Me.TxtIRemark.PinCode = False
        Me.TxtIRemark.Size = New System.Drawing.Size(316, 20)
        Me.TxtIRemark.TabIndex = 4
        Me.TxtIRemark.TableName = ""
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
        Me.DtIDate.MaxDate = New Date(0)
        Me.DtIDate.MinDate = New Date(0)
        Me.DtIDate.Name = "DtIDate"
        Me.DtIDate.ShowCalButton = True
        Me.DtIDate.Size = New System.Drawing.Size(69, 20)
        Me.DtIDate.TabIndex = 1
        Me.DtIDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtIDate.ToolTipText = "Invalid Date !!"
        Me.DtIDate.ValidatingType = GetType(Date)
        Me.BtnBackpClrDetEnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBackpClrDetEnt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBackpClrDetEnt.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBackpClrDetEnt.FlatAppearance.BorderSize = 2
        Me.BtnBackpClrDetEnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBackpClrDetEnt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBackpClrDetEnt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBackpClrDetEnt.ImageKey = "(none)"
        Me.BtnBackpClrDetEnt.Location = New System.Drawing.Point(10, 153)
        Me.BtnBackpClrDetEnt.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackpClrDetEnt.Name = "BtnBackpClrDetEnt"
        Me.BtnBackpClrDetEnt.Size = New System.Drawing.Size(49, 39)
        Me.BtnBackpClrDetEnt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.mySave
        Me.BtnBackpClrDetEnt.TabIndex = 10
        Me.BtnBackpClrDetEnt.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnBackpClrDetEnt.UseVisualStyleBackColor = False
        Me.BtnpClrDetSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnpClrDetSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnpClrDetSave.FlatAppearance.BorderSize = 2
        Me.BtnpClrDetSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnpClrDetSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnpClrDetSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnpClrDetSave.ImageKey = "(none)"
        Me.BtnpClrDetSave.Location = New System.Drawing.Point(339, 151)
        Me.BtnpClrDetSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnpClrDetSave.Name = "BtnpClrDetSave"
        Me.BtnpClrDetSave.Size = New System.Drawing.Size(47, 40)
        Me.BtnpClrDetSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.mySave
        Me.BtnpClrDetSave.TabIndex = 9
        Me.BtnpClrDetSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnpClrDetSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnpClrDetSave.UseVisualStyleBackColor = False
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(15, 52)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(44, 13)
        Me.Label52.TabIndex = 140
        Me.Label52.Text = "Remark"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 13)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Date"
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(15, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(43, 13)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "Amount"
        Me.TxtIAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAMOUNT.AllowHelp = False
        Me.TxtIAMOUNT.AllowsNegative = False
        Me.TxtIAMOUNT.AllowsSpaces = True
        Me.TxtIAMOUNT.AllowType = False
        Me.TxtIAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.myUpper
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
        Me.TxtIAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtIAMOUNT.MinValue = 0R
        Me.TxtIAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myCount
        Me.TxtIAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoLimit
        Me.TxtIAMOUNT.Name = "TxtIAMOUNT"
        Me.TxtIAMOUNT.OpenHelpUp = False
        Me.TxtIAMOUNT.PinCode = False
        Me.TxtIAMOUNT.Size = New System.Drawing.Size(100, 20)
        Me.TxtIAMOUNT.TabIndex = 2
        Me.TxtIAMOUNT.TableName = ""
        Me.TxtIAMOUNT.Text = "0"
        Me.TxtIAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PnlClrVchrGrid.Controls.Add(Me.BtnpClrNew)
        Me.PnlClrVchrGrid.Controls.Add(Me.BtnpClrMod)
        Me.PnlClrVchrGrid.Controls.Add(Me.BtnpClrRem)
        Me.PnlClrVchrGrid.Controls.Add(Me.BtnBackpClrDetGrid)
        Me.PnlClrVchrGrid.Controls.Add(Me.DgIPaid)
        Me.PnlClrVchrGrid.Location = New System.Drawing.Point(0, 106)
        Me.PnlClrVchrGrid.Name = "PnlClrVchrGrid"
        Me.PnlClrVchrGrid.Size = New System.Drawing.Size(406, 184)
        Me.PnlClrVchrGrid.TabIndex = 1
        Me.BtnpClrNew.Location = New System.Drawing.Point(102, 141)
        Me.BtnpClrNew.Name = "BtnpClrNew"
        Me.BtnpClrNew.Size = New System.Drawing.Size(65, 40)
        Me.BtnpClrNew.TabIndex = 143
        Me.BtnpClrNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnpClrNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnpClrMod.Location = New System.Drawing.Point(171, 141)
        Me.BtnpClrMod.Name = "BtnpClrMod"
        Me.BtnpClrMod.Size = New System.Drawing.Size(70, 40)
        Me.BtnpClrMod.TabIndex = 144
        Me.BtnpClrMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnpClrMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnpClrRem.Location = New System.Drawing.Point(245, 141)
        Me.BtnpClrRem.Name = "BtnpClrRem"
        Me.BtnpClrRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnpClrRem.TabIndex = 145
        Me.BtnpClrRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnpClrRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBackpClrDetGrid.Location = New System.Drawing.Point(330, 141)
        Me.BtnBackpClrDetGrid.Name = "BtnBackpClrDetGrid"
        Me.BtnBackpClrDetGrid.Size = New System.Drawing.Size(73, 40)
        Me.BtnBackpClrDetGrid.TabIndex = 146
        Me.BtnBackpClrDetGrid.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Back"
        Me.BtnBackpClrDetGrid.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.DgIPaid.AllowUserToAddRows = False
        Me.DgIPaid.AllowUserToResizeRows = False
        Me.DgIPaid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgIPaid.BackgroundColor = System.Drawing.Color.Ivory
        Me.DgIPaid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgIPaid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgIDate, Me.DgIAmount, Me.DgIREMARK, Me.DgISrNo, Me.DgISLINK, Me.DgIFLAG})
        Me.DgIPaid.Location = New System.Drawing.Point(3, 1)
        Me.DgIPaid.MultiSelect = False
        Me.DgIPaid.Name = "DgIPaid"
        Me.DgIPaid.ReadOnly = True
        Me.DgIPaid.RowHeadersWidth = 10
        Me.DgIPaid.Size = New System.Drawing.Size(400, 138)
        Me.DgIPaid.TabIndex = 141
        Me.DgIDate.HeaderText = "Date"
        Me.DgIDate.Name = "DgIDate"
        Me.DgIDate.ReadOnly = True
        Me.DgIDate.Width = 75
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIAmount.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgIAmount.HeaderText = "Paid Amount"
        Me.DgIAmount.Name = "DgIAmount"
        Me.DgIAmount.ReadOnly = True
        Me.DgIREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgIREMARK.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgIREMARK.HeaderText = "Remark"
        Me.DgIREMARK.Name = "DgIREMARK"
        Me.DgIREMARK.ReadOnly = True
        Me.DgIREMARK.Width = 220
        Me.DgISrNo.DataPropertyName = "SRNO"
        Me.DgISrNo.HeaderText = "SrNo"
        Me.DgISrNo.Name = "DgISrNo"
        Me.DgISrNo.ReadOnly = True
        Me.DgISrNo.Visible = False
        Me.DgISLINK.DataPropertyName = "SLINK"
        Me.DgISLINK.HeaderText = "SLINK"
        Me.DgISLINK.Name = "DgISLINK"
        Me.DgISLINK.ReadOnly = True
        Me.DgISLINK.Visible = False
        Me.DgIFLAG.DataPropertyName = "FLAG"
        Me.DgIFLAG.HeaderText = "FLAG"
        Me.DgIFLAG.Name = "DgIFLAG"
        Me.DgIFLAG.ReadOnly = True
        Me.DgIFLAG.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlClrEntry)
        Me.Controls.Add(Me.PnlClrDetGrid)
        Me.Controls.Add(Me.PnlInv)
        Me.Controls.Add(Me.PnlClrDetail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GPAYCLR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GPAYCLR"
        Me.PnlClrEntry.ResumeLayout(False)
        Me.PnlClrEntry.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlRetGoods.ResumeLayout(False)
        Me.PnlRetGoods.PerformLayout()
        Me.PnlInvDetGrid.ResumeLayout(False)
        Me.PnlInvDetGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlClrDetGrid.ResumeLayout(False)
        Me.PnlClrDetGrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlInv.ResumeLayout(False)
        Me.PnlInv.PerformLayout()
        CType(Me.DgInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlClrDetail.ResumeLayout(False)
        Me.PnlClrDetail.PerformLayout()
        Me.PnlClrMain.ResumeLayout(False)
        Me.PnlClrMain.PerformLayout()
        Me.PnlClrVchrEntry.ResumeLayout(False)
        Me.PnlClrVchrEntry.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlClrVchrGrid.ResumeLayout(False)
        CType(Me.DgIPaid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
