Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GPurcSale))
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgOCGSTRT
        '
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOCGSTRT.DefaultCellStyle = DataGridViewCellStyle89
        Me.DgOCGSTRT.HeaderText = "CGST @"
        Me.DgOCGSTRT.Name = "DgOCGSTRT"
        Me.DgOCGSTRT.ReadOnly = True
        Me.DgOCGSTRT.Width = 50
        '
        'DgOIGSTRT
        '
        Me.DgOIGSTRT.DataPropertyName = "IGSTRT"
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOIGSTRT.DefaultCellStyle = DataGridViewCellStyle90
        Me.DgOIGSTRT.HeaderText = "IGST @"
        Me.DgOIGSTRT.Name = "DgOIGSTRT"
        Me.DgOIGSTRT.ReadOnly = True
        Me.DgOIGSTRT.Width = 50
        '
        'DgOCESSRT
        '
        Me.DgOCESSRT.DataPropertyName = "CESSRT"
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOCESSRT.DefaultCellStyle = DataGridViewCellStyle91
        Me.DgOCESSRT.HeaderText = "Cess @"
        Me.DgOCESSRT.Name = "DgOCESSRT"
        Me.DgOCESSRT.ReadOnly = True
        Me.DgOCESSRT.Width = 50
        '
        'DgOREM
        '
        Me.DgOREM.DataPropertyName = "REMARK"
        Me.DgOREM.HeaderText = "Remark"
        Me.DgOREM.Name = "DgOREM"
        Me.DgOREM.ReadOnly = True
        '
        'DgOGOODS
        '
        Me.DgOGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOGOODS.DefaultCellStyle = DataGridViewCellStyle92
        Me.DgOGOODS.HeaderText = "Goods ID"
        Me.DgOGOODS.Name = "DgOGOODS"
        Me.DgOGOODS.ReadOnly = True
        Me.DgOGOODS.Visible = False
        Me.DgOGOODS.Width = 5
        '
        'DgOSRNO
        '
        Me.DgOSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOSRNO.DefaultCellStyle = DataGridViewCellStyle93
        Me.DgOSRNO.HeaderText = "Srno"
        Me.DgOSRNO.Name = "DgOSRNO"
        Me.DgOSRNO.ReadOnly = True
        Me.DgOSRNO.Width = 5
        '
        'PnlClrDetail
        '
        Me.PnlClrDetail.BackColor = System.Drawing.Color.White
        Me.PnlClrDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlClrDetail.Controls.Add(Me.Label51)
        Me.PnlClrDetail.Controls.Add(Me.PnlClrDetEntry)
        Me.PnlClrDetail.Controls.Add(Me.PnlClrDetGrid)
        Me.PnlClrDetail.Location = New System.Drawing.Point(1, 262)
        Me.PnlClrDetail.Name = "PnlClrDetail"
        Me.PnlClrDetail.Size = New System.Drawing.Size(797, 255)
        Me.PnlClrDetail.TabIndex = 412
        Me.PnlClrDetail.Visible = False
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Gainsboro
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label51.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(795, 33)
        Me.Label51.TabIndex = 148
        Me.Label51.Text = "PAYMENT CLEARANCE DETAIL"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlClrDetEntry
        '
        Me.PnlClrDetEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlClrDetEntry.Controls.Add(Me.lblBank)
        Me.PnlClrDetEntry.Controls.Add(Me.CboBank)
        Me.PnlClrDetEntry.Controls.Add(Me.TxtClrBank)
        Me.PnlClrDetEntry.Controls.Add(Me.LblChqNo)
        Me.PnlClrDetEntry.Controls.Add(Me.Panel2)
        Me.PnlClrDetEntry.Controls.Add(Me.Label52)
        Me.PnlClrDetEntry.Controls.Add(Me.TxtIRemark)
        Me.PnlClrDetEntry.Controls.Add(Me.DtIDate)
        Me.PnlClrDetEntry.Controls.Add(Me.BtnBackClrDetEnt)
        Me.PnlClrDetEntry.Controls.Add(Me.BtnClrDetSave)
        Me.PnlClrDetEntry.Controls.Add(Me.PnlClrType)
        Me.PnlClrDetEntry.Controls.Add(Me.Label53)
        Me.PnlClrDetEntry.Controls.Add(Me.Label56)
        Me.PnlClrDetEntry.Controls.Add(Me.Label57)
        Me.PnlClrDetEntry.Controls.Add(Me.Label58)
        Me.PnlClrDetEntry.Controls.Add(Me.TxtIAMOUNT)
        Me.PnlClrDetEntry.Enabled = False
        Me.PnlClrDetEntry.Location = New System.Drawing.Point(396, 40)
        Me.PnlClrDetEntry.Name = "PnlClrDetEntry"
        Me.PnlClrDetEntry.Size = New System.Drawing.Size(396, 207)
        Me.PnlClrDetEntry.TabIndex = 142
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Location = New System.Drawing.Point(15, 151)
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
        Me.CboBank.Location = New System.Drawing.Point(75, 146)
        Me.CboBank.Name = "CboBank"
        Me.CboBank.Size = New System.Drawing.Size(262, 23)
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
        Me.TxtClrBank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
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
        Me.TxtClrBank.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsACCESS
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
        Me.TxtClrBank.Location = New System.Drawing.Point(75, 174)
        Me.TxtClrBank.MaxValue = 999999999999999.0R
        Me.TxtClrBank.MinValue = 0.0R
        Me.TxtClrBank.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TXT
        Me.TxtClrBank.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.TxtClrBank.Name = "TxtClrBank"
        Me.TxtClrBank.OpenHelpUp = True
        Me.TxtClrBank.PinCode = False
        Me.TxtClrBank.ReadOnly = True
        Me.TxtClrBank.Size = New System.Drawing.Size(262, 21)
        Me.TxtClrBank.TabIndex = 7
        Me.TxtClrBank.TableName = ""
        Me.TxtClrBank.TxtSearch = Nothing
        '
        'LblChqNo
        '
        Me.LblChqNo.AutoSize = True
        Me.LblChqNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblChqNo.Location = New System.Drawing.Point(15, 178)
        Me.LblChqNo.Name = "LblChqNo"
        Me.LblChqNo.Size = New System.Drawing.Size(57, 13)
        Me.LblChqNo.TabIndex = 360
        Me.LblChqNo.Text = "Reference"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.RdCash)
        Me.Panel2.Controls.Add(Me.RdBank)
        Me.Panel2.Location = New System.Drawing.Point(102, 105)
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
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(15, 113)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(85, 13)
        Me.Label52.TabIndex = 359
        Me.Label52.Text = "Payment Source"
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
        Me.TxtIRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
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
        Me.TxtIRemark.Location = New System.Drawing.Point(102, 82)
        Me.TxtIRemark.MaxValue = 999999999999999.0R
        Me.TxtIRemark.MinValue = 0.0R
        Me.TxtIRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TXT
        Me.TxtIRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.TxtIRemark.Name = "TxtIRemark"
        Me.TxtIRemark.OpenHelpUp = False
        Me.TxtIRemark.PinCode = False
        Me.TxtIRemark.Size = New System.Drawing.Size(289, 20)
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
        Me.DtIDate.Location = New System.Drawing.Point(102, 3)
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
        Me.BtnBackClrDetEnt.Location = New System.Drawing.Point(339, 7)
        Me.BtnBackClrDetEnt.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBackClrDetEnt.Name = "BtnBackClrDetEnt"
        Me.BtnBackClrDetEnt.Size = New System.Drawing.Size(51, 23)
        Me.BtnBackClrDetEnt.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pink_White
        Me.BtnBackClrDetEnt.TabIndex = 10
        Me.BtnBackClrDetEnt.Text = "Back"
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
        Me.BtnClrDetSave.Location = New System.Drawing.Point(341, 152)
        Me.BtnClrDetSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrDetSave.Name = "BtnClrDetSave"
        Me.BtnClrDetSave.Size = New System.Drawing.Size(51, 40)
        Me.BtnClrDetSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pink_White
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
        Me.PnlClrType.Location = New System.Drawing.Point(102, 49)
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
        Me.RdOther.Visible = False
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
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(15, 86)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 13)
        Me.Label53.TabIndex = 140
        Me.Label53.Text = "Remark (F1)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(15, 56)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 13)
        Me.Label56.TabIndex = 36
        Me.Label56.Text = "Clearance Type"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(15, 7)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(81, 13)
        Me.Label57.TabIndex = 34
        Me.Label57.Text = "Clearance Date"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(15, 30)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(82, 13)
        Me.Label58.TabIndex = 32
        Me.Label58.Text = "Cleared Amount"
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
        Me.TxtIAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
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
        Me.TxtIAMOUNT.Location = New System.Drawing.Point(102, 26)
        Me.TxtIAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtIAMOUNT.MinValue = 0.0R
        Me.TxtIAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DECNUM
        Me.TxtIAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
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
        Me.PnlClrDetGrid.Controls.Add(Me.btnCrNote)
        Me.PnlClrDetGrid.Controls.Add(Me.btnDbNote)
        Me.PnlClrDetGrid.Controls.Add(Me.txtDiscVal)
        Me.PnlClrDetGrid.Controls.Add(Me.Label68)
        Me.PnlClrDetGrid.Controls.Add(Me.BtnClrNew)
        Me.PnlClrDetGrid.Controls.Add(Me.BtnClrMod)
        Me.PnlClrDetGrid.Controls.Add(Me.BtnClrRem)
        Me.PnlClrDetGrid.Controls.Add(Me.BtnBackClrDetGrid)
        Me.PnlClrDetGrid.Controls.Add(Me.DgIPaid)
        Me.PnlClrDetGrid.Location = New System.Drawing.Point(3, 40)
        Me.PnlClrDetGrid.Name = "PnlClrDetGrid"
        Me.PnlClrDetGrid.Size = New System.Drawing.Size(393, 207)
        Me.PnlClrDetGrid.TabIndex = 147
        '
        'btnCrNote
        '
        Me.btnCrNote.BackColor = System.Drawing.Color.White
        Me.btnCrNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCrNote.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCrNote.FlatAppearance.BorderSize = 2
        Me.btnCrNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCrNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCrNote.ImageKey = "(none)"
        Me.btnCrNote.Location = New System.Drawing.Point(297, 182)
        Me.btnCrNote.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCrNote.Name = "btnCrNote"
        Me.btnCrNote.Size = New System.Drawing.Size(21, 20)
        Me.btnCrNote.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pink_White
        Me.btnCrNote.TabIndex = 363
        Me.btnCrNote.Text = "C"
        Me.btnCrNote.UseVisualStyleBackColor = False
        '
        'btnDbNote
        '
        Me.btnDbNote.BackColor = System.Drawing.Color.White
        Me.btnDbNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDbNote.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnDbNote.FlatAppearance.BorderSize = 2
        Me.btnDbNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDbNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDbNote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDbNote.ImageKey = "(none)"
        Me.btnDbNote.Location = New System.Drawing.Point(297, 162)
        Me.btnDbNote.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDbNote.Name = "btnDbNote"
        Me.btnDbNote.Size = New System.Drawing.Size(21, 20)
        Me.btnDbNote.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pink_White
        Me.btnDbNote.TabIndex = 362
        Me.btnDbNote.Text = "D"
        Me.btnDbNote.UseVisualStyleBackColor = False
        '
        'txtDiscVal
        '
        Me.txtDiscVal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDiscVal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtDiscVal.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscVal.AllowHelp = False
        Me.txtDiscVal.AllowsNegative = False
        Me.txtDiscVal.AllowsSpaces = True
        Me.txtDiscVal.AllowType = False
        Me.txtDiscVal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
        Me.txtDiscVal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiscVal.CharCase = False
        Me.txtDiscVal.conStr = Nothing
        Me.txtDiscVal.DecimalsPlaces = CType(2, Short)
        Me.txtDiscVal.Enabled = False
        Me.txtDiscVal.EnableHelpButton = False
        Me.txtDiscVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscVal.ForeColor = System.Drawing.Color.Black
        Me.txtDiscVal.HasParentCntrl = True
        Me.txtDiscVal.HelpFieldName = ""
        Me.txtDiscVal.HelpImage = Nothing
        Me.txtDiscVal.HelpKeyField = ""
        Me.txtDiscVal.InActiveBackColor = System.Drawing.Color.White
        Me.txtDiscVal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtDiscVal.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscVal.Location = New System.Drawing.Point(228, 177)
        Me.txtDiscVal.MaxValue = 999999999999999.0R
        Me.txtDiscVal.MinValue = 0.0R
        Me.txtDiscVal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DECNUM
        Me.txtDiscVal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtDiscVal.Name = "txtDiscVal"
        Me.txtDiscVal.OpenHelpUp = False
        Me.txtDiscVal.PinCode = False
        Me.txtDiscVal.Size = New System.Drawing.Size(68, 22)
        Me.txtDiscVal.TabIndex = 147
        Me.txtDiscVal.TableName = ""
        Me.txtDiscVal.Text = "0"
        Me.txtDiscVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(228, 161)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(71, 15)
        Me.Label68.TabIndex = 148
        Me.Label68.Text = "Adjustment"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnClrNew
        '
        Me.BtnClrNew.Image = CType(resources.GetObject("BtnClrNew.Image"), System.Drawing.Image)
        Me.BtnClrNew.Location = New System.Drawing.Point(4, 162)
        Me.BtnClrNew.Name = "BtnClrNew"
        Me.BtnClrNew.Size = New System.Drawing.Size(61, 40)
        Me.BtnClrNew.TabIndex = 143
        Me.BtnClrNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnClrNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnClrMod
        '
        Me.BtnClrMod.Image = CType(resources.GetObject("BtnClrMod.Image"), System.Drawing.Image)
        Me.BtnClrMod.Location = New System.Drawing.Point(69, 162)
        Me.BtnClrMod.Name = "BtnClrMod"
        Me.BtnClrMod.Size = New System.Drawing.Size(71, 40)
        Me.BtnClrMod.TabIndex = 144
        Me.BtnClrMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnClrMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnClrRem
        '
        Me.BtnClrRem.Image = CType(resources.GetObject("BtnClrRem.Image"), System.Drawing.Image)
        Me.BtnClrRem.Location = New System.Drawing.Point(143, 162)
        Me.BtnClrRem.Name = "BtnClrRem"
        Me.BtnClrRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnClrRem.TabIndex = 145
        Me.BtnClrRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnClrRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'BtnBackClrDetGrid
        '
        Me.BtnBackClrDetGrid.Image = CType(resources.GetObject("BtnBackClrDetGrid.Image"), System.Drawing.Image)
        Me.BtnBackClrDetGrid.Location = New System.Drawing.Point(319, 162)
        Me.BtnBackClrDetGrid.Name = "BtnBackClrDetGrid"
        Me.BtnBackClrDetGrid.Size = New System.Drawing.Size(68, 40)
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
        Me.DgIPaid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgTYPESTR, Me.DgIDate, Me.DgIAmount, Me.DgIREMARK, Me.DgISrNo, Me.DgTYPE, Me.DgISLINK, Me.DgIFLAG, Me.DgIPARTY})
        Me.DgIPaid.Location = New System.Drawing.Point(6, 0)
        Me.DgIPaid.MultiSelect = False
        Me.DgIPaid.Name = "DgIPaid"
        Me.DgIPaid.RowHeadersWidth = 10
        Me.DgIPaid.Size = New System.Drawing.Size(380, 157)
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
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgIREMARK.DefaultCellStyle = DataGridViewCellStyle94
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
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgTYPE.DefaultCellStyle = DataGridViewCellStyle95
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
        'PnlClearance
        '
        Me.PnlClearance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlClearance.Controls.Add(Me.txtODiscAmt)
        Me.PnlClearance.Controls.Add(Me.Label63)
        Me.PnlClearance.Controls.Add(Me.Label62)
        Me.PnlClearance.Controls.Add(Me.txtPendingAmt)
        Me.PnlClearance.Controls.Add(Me.txtInvoicevalue)
        Me.PnlClearance.Controls.Add(Me.Label1)
        Me.PnlClearance.Controls.Add(Me.DtDELDATE)
        Me.PnlClearance.Controls.Add(Me.PnlClrMain)
        Me.PnlClearance.Controls.Add(Me.TxtINTEREST)
        Me.PnlClearance.Controls.Add(Me.LblINTEREST)
        Me.PnlClearance.Controls.Add(Me.TxtDISCOUNT)
        Me.PnlClearance.Controls.Add(Me.LblDISCOUNT)
        Me.PnlClearance.Controls.Add(Me.LblSTATUS)
        Me.PnlClearance.Controls.Add(Me.LblDELDATE)
        Me.PnlClearance.Controls.Add(Me.LblCLRAMT)
        Me.PnlClearance.Controls.Add(Me.TxtCLRAMT)
        Me.PnlClearance.Controls.Add(Me.Label61)
        Me.PnlClearance.Controls.Add(Me.LblPartydet)
        Me.PnlClearance.Location = New System.Drawing.Point(1, 131)
        Me.PnlClearance.Name = "PnlClearance"
        Me.PnlClearance.Size = New System.Drawing.Size(797, 132)
        Me.PnlClearance.TabIndex = 413
        Me.PnlClearance.Visible = False
        '
        'txtODiscAmt
        '
        Me.txtODiscAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtODiscAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtODiscAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtODiscAmt.AllowHelp = False
        Me.txtODiscAmt.AllowsNegative = False
        Me.txtODiscAmt.AllowsSpaces = True
        Me.txtODiscAmt.AllowType = False
        Me.txtODiscAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
        Me.txtODiscAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtODiscAmt.CharCase = False
        Me.txtODiscAmt.conStr = Nothing
        Me.txtODiscAmt.DecimalsPlaces = CType(2, Short)
        Me.txtODiscAmt.EnableHelpButton = False
        Me.txtODiscAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtODiscAmt.ForeColor = System.Drawing.Color.Black
        Me.txtODiscAmt.HasParentCntrl = True
        Me.txtODiscAmt.HelpFieldName = ""
        Me.txtODiscAmt.HelpImage = Nothing
        Me.txtODiscAmt.HelpKeyField = ""
        Me.txtODiscAmt.InActiveBackColor = System.Drawing.Color.White
        Me.txtODiscAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtODiscAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtODiscAmt.Location = New System.Drawing.Point(379, 51)
        Me.txtODiscAmt.MaxValue = 999999999999999.0R
        Me.txtODiscAmt.MinValue = 0.0R
        Me.txtODiscAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DECNUM
        Me.txtODiscAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtODiscAmt.Name = "txtODiscAmt"
        Me.txtODiscAmt.OpenHelpUp = False
        Me.txtODiscAmt.PinCode = False
        Me.txtODiscAmt.Size = New System.Drawing.Size(54, 22)
        Me.txtODiscAmt.TabIndex = 4
        Me.txtODiscAmt.TableName = ""
        Me.txtODiscAmt.Text = "0"
        Me.txtODiscAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(380, 33)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(54, 15)
        Me.Label63.TabIndex = 156
        Me.Label63.Text = "Other +/-"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(549, 33)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(74, 15)
        Me.Label62.TabIndex = 154
        Me.Label62.Text = "Due Amount"
        '
        'txtPendingAmt
        '
        Me.txtPendingAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPendingAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPendingAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPendingAmt.AllowHelp = False
        Me.txtPendingAmt.AllowsNegative = False
        Me.txtPendingAmt.AllowsSpaces = True
        Me.txtPendingAmt.AllowType = False
        Me.txtPendingAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
        Me.txtPendingAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPendingAmt.CharCase = False
        Me.txtPendingAmt.conStr = Nothing
        Me.txtPendingAmt.DecimalsPlaces = CType(2, Short)
        Me.txtPendingAmt.EnableHelpButton = False
        Me.txtPendingAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPendingAmt.ForeColor = System.Drawing.Color.Black
        Me.txtPendingAmt.HasParentCntrl = True
        Me.txtPendingAmt.HelpFieldName = ""
        Me.txtPendingAmt.HelpImage = Nothing
        Me.txtPendingAmt.HelpKeyField = ""
        Me.txtPendingAmt.InActiveBackColor = System.Drawing.Color.White
        Me.txtPendingAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPendingAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPendingAmt.Location = New System.Drawing.Point(535, 51)
        Me.txtPendingAmt.MaxValue = 999999999999999.0R
        Me.txtPendingAmt.MinValue = 0.0R
        Me.txtPendingAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DECNUM
        Me.txtPendingAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtPendingAmt.Name = "txtPendingAmt"
        Me.txtPendingAmt.OpenHelpUp = False
        Me.txtPendingAmt.PinCode = False
        Me.txtPendingAmt.Size = New System.Drawing.Size(88, 22)
        Me.txtPendingAmt.TabIndex = 6
        Me.txtPendingAmt.TableName = ""
        Me.txtPendingAmt.Text = "0"
        Me.txtPendingAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInvoicevalue
        '
        Me.txtInvoicevalue.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtInvoicevalue.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtInvoicevalue.ActiveForeColor = System.Drawing.Color.Black
        Me.txtInvoicevalue.AllowHelp = False
        Me.txtInvoicevalue.AllowsNegative = False
        Me.txtInvoicevalue.AllowsSpaces = True
        Me.txtInvoicevalue.AllowType = False
        Me.txtInvoicevalue.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
        Me.txtInvoicevalue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInvoicevalue.CharCase = False
        Me.txtInvoicevalue.conStr = Nothing
        Me.txtInvoicevalue.DecimalsPlaces = CType(2, Short)
        Me.txtInvoicevalue.EnableHelpButton = False
        Me.txtInvoicevalue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoicevalue.ForeColor = System.Drawing.Color.Black
        Me.txtInvoicevalue.HasParentCntrl = True
        Me.txtInvoicevalue.HelpFieldName = ""
        Me.txtInvoicevalue.HelpImage = Nothing
        Me.txtInvoicevalue.HelpKeyField = ""
        Me.txtInvoicevalue.InActiveBackColor = System.Drawing.Color.White
        Me.txtInvoicevalue.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtInvoicevalue.InActiveForeColor = System.Drawing.Color.Black
        Me.txtInvoicevalue.Location = New System.Drawing.Point(207, 51)
        Me.txtInvoicevalue.MaxValue = 999999999999999.0R
        Me.txtInvoicevalue.MinValue = 0.0R
        Me.txtInvoicevalue.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DECNUM
        Me.txtInvoicevalue.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.txtInvoicevalue.Name = "txtInvoicevalue"
        Me.txtInvoicevalue.OpenHelpUp = False
        Me.txtInvoicevalue.PinCode = False
        Me.txtInvoicevalue.Size = New System.Drawing.Size(88, 22)
        Me.txtInvoicevalue.TabIndex = 2
        Me.txtInvoicevalue.TableName = ""
        Me.txtInvoicevalue.Text = "0"
        Me.txtInvoicevalue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(215, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 15)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Adjustment"
        '
        'DtDELDATE
        '
        Me.DtDELDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDELDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDELDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDELDATE.AllowBlank = True
        Me.DtDELDATE.CalOnUp = True
        Me.DtDELDATE.calVisible = True
        Me.DtDELDATE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDELDATE.ForeColor = System.Drawing.Color.Black
        Me.DtDELDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtDELDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDELDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDELDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDELDATE.Location = New System.Drawing.Point(710, 51)
        Me.DtDELDATE.Mask = "00/00/0000"
        Me.DtDELDATE.MaxDate = New Date(CType(0, Long))
        Me.DtDELDATE.MinDate = New Date(CType(0, Long))
        Me.DtDELDATE.Name = "DtDELDATE"
        Me.DtDELDATE.ShowCalButton = True
        Me.DtDELDATE.Size = New System.Drawing.Size(80, 22)
        Me.DtDELDATE.TabIndex = 8
        Me.DtDELDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDELDATE.ToolTipText = "Invalid Date !!"
        Me.DtDELDATE.ValidatingType = GetType(Date)
        '
        'PnlClrMain
        '
        Me.PnlClrMain.BackColor = System.Drawing.Color.Linen
        Me.PnlClrMain.Controls.Add(Me.RdFully)
        Me.PnlClrMain.Controls.Add(Me.RdPartly)
        Me.PnlClrMain.Controls.Add(Me.RdPending)
        Me.PnlClrMain.Location = New System.Drawing.Point(65, 30)
        Me.PnlClrMain.Name = "PnlClrMain"
        Me.PnlClrMain.Size = New System.Drawing.Size(137, 47)
        Me.PnlClrMain.TabIndex = 1
        '
        'RdFully
        '
        Me.RdFully.AutoSize = True
        Me.RdFully.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFully.Location = New System.Drawing.Point(9, 4)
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
        Me.RdPartly.Location = New System.Drawing.Point(9, 26)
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
        Me.RdPending.Location = New System.Drawing.Point(65, 12)
        Me.RdPending.Name = "RdPending"
        Me.RdPending.Size = New System.Drawing.Size(71, 19)
        Me.RdPending.TabIndex = 1
        Me.RdPending.TabStop = True
        Me.RdPending.Text = "Pending"
        Me.RdPending.UseVisualStyleBackColor = True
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
        Me.TxtINTEREST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
        Me.TxtINTEREST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtINTEREST.CharCase = False
        Me.TxtINTEREST.conStr = Nothing
        Me.TxtINTEREST.DecimalsPlaces = CType(2, Short)
        Me.TxtINTEREST.EnableHelpButton = False
        Me.TxtINTEREST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtINTEREST.ForeColor = System.Drawing.Color.Black
        Me.TxtINTEREST.HasParentCntrl = True
        Me.TxtINTEREST.HelpFieldName = ""
        Me.TxtINTEREST.HelpImage = Nothing
        Me.TxtINTEREST.HelpKeyField = ""
        Me.TxtINTEREST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtINTEREST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtINTEREST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtINTEREST.Location = New System.Drawing.Point(628, 51)
        Me.TxtINTEREST.MaxValue = 999999999999999.0R
        Me.TxtINTEREST.MinValue = 0.0R
        Me.TxtINTEREST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DECNUM
        Me.TxtINTEREST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.TxtINTEREST.Name = "TxtINTEREST"
        Me.TxtINTEREST.OpenHelpUp = False
        Me.TxtINTEREST.PinCode = False
        Me.TxtINTEREST.Size = New System.Drawing.Size(68, 22)
        Me.TxtINTEREST.TabIndex = 7
        Me.TxtINTEREST.TableName = ""
        Me.TxtINTEREST.Text = "0"
        Me.TxtINTEREST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblINTEREST
        '
        Me.LblINTEREST.AutoSize = True
        Me.LblINTEREST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblINTEREST.Location = New System.Drawing.Point(644, 33)
        Me.LblINTEREST.Name = "LblINTEREST"
        Me.LblINTEREST.Size = New System.Drawing.Size(48, 15)
        Me.LblINTEREST.TabIndex = 106
        Me.LblINTEREST.Text = "Interest"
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
        Me.TxtDISCOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NOCHANGE
        Me.TxtDISCOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDISCOUNT.CharCase = False
        Me.TxtDISCOUNT.conStr = Nothing
        Me.TxtDISCOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtDISCOUNT.EnableHelpButton = False
        Me.TxtDISCOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDISCOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtDISCOUNT.HasParentCntrl = True
        Me.TxtDISCOUNT.HelpFieldName = ""
        Me.TxtDISCOUNT.HelpImage = Nothing
        Me.TxtDISCOUNT.HelpKeyField = ""
        Me.TxtDISCOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDISCOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDISCOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDISCOUNT.Location = New System.Drawing.Point(299, 51)
        Me.TxtDISCOUNT.MaxValue = 999999999999999.0R
        Me.TxtDISCOUNT.MinValue = 0.0R
        Me.TxtDISCOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.DECNUM
        Me.TxtDISCOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.PhoneNo
        Me.TxtDISCOUNT.Name = "TxtDISCOUNT"
        Me.TxtDISCOUNT.OpenHelpUp = False
        Me.TxtDISCOUNT.PinCode = False
        Me.TxtDISCOUNT.Size = New System.Drawing.Size(72, 22)
        Me.TxtDISCOUNT.TabIndex = 3
        Me.TxtDISCOUNT.TableName = ""
        Me.TxtDISCOUNT.Text = "0"
        Me.TxtDISCOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblDISCOUNT
        '
        Me.LblDISCOUNT.AutoSize = True
        Me.LblDISCOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCOUNT.Location = New System.Drawing.Point(315, 33)
        Me.LblDISCOUNT.Name = "LblDISCOUNT"
        Me.LblDISCOUNT.Size = New System.Drawing.Size(56, 15)
        Me.LblDISCOUNT.TabIndex = 108
        Me.LblDISCOUNT.Text = "Discount"
        '
        'LblSTATUS
        '
        Me.LblSTATUS.AutoSize = True
        Me.LblSTATUS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTATUS.Location = New System.Drawing.Point(1, 31)
        Me.LblSTATUS.Name = "LblSTATUS"
        Me.LblSTATUS.Size = New System.Drawing.Size(64, 15)
        Me.LblSTATUS.TabIndex = 36
        Me.LblSTATUS.Text = "Clearance"
    End Sub

End Class
End Namespace
