Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.chkOCLR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOCLR.Location = New System.Drawing.Point(489, 54)
        Me.chkOCLR.Name = "chkOCLR"
        Me.chkOCLR.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.chkOCLR.Size = New System.Drawing.Size(92, 19)
        Me.chkOCLR.TabIndex = 219
        Me.chkOCLR.Text = "Office CLR"
        Me.chkOCLR.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Thistle
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(384, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 15)
        Me.Label17.TabIndex = 218
        Me.Label17.Text = "EV"
        '
        'txtvSrNo
        '
        Me.txtvSrNo.AutoSize = True
        Me.txtvSrNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtvSrNo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvSrNo.Location = New System.Drawing.Point(408, 26)
        Me.txtvSrNo.Name = "txtvSrNo"
        Me.txtvSrNo.Size = New System.Drawing.Size(68, 24)
        Me.txtvSrNo.TabIndex = 217
        Me.txtvSrNo.Text = "vSrNo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Thistle
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 15)
        Me.Label16.TabIndex = 199
        Me.Label16.Text = "EO"
        '
        'txtSrNo
        '
        Me.txtSrNo.AutoSize = True
        Me.txtSrNo.BackColor = System.Drawing.Color.White
        Me.txtSrNo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSrNo.Location = New System.Drawing.Point(38, 26)
        Me.txtSrNo.Name = "txtSrNo"
        Me.txtSrNo.Size = New System.Drawing.Size(69, 24)
        Me.txtSrNo.TabIndex = 199
        Me.txtSrNo.Text = "oSrNo"
        '
        'pT
        '
        Me.pT.BackgroundImage = My.Resources.Resources.Ok
        Me.pT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pT.Location = New System.Drawing.Point(7, 79)
        Me.pT.Name = "pT"
        Me.pT.Size = New System.Drawing.Size(18, 17)
        Me.pT.TabIndex = 216
        Me.pT.TabStop = False
        Me.pT.Visible = False
        '
        'pE
        '
        Me.pE.BackgroundImage = My.Resources.Resources.Ok
        Me.pE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pE.Location = New System.Drawing.Point(7, 55)
        Me.pE.Name = "pE"
        Me.pE.Size = New System.Drawing.Size(18, 17)
        Me.pE.TabIndex = 215
        Me.pE.TabStop = False
        Me.pE.Visible = False
        '
        'pA
        '
        Me.pA.BackgroundImage = My.Resources.Resources.Ok
        Me.pA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pA.Location = New System.Drawing.Point(118, 55)
        Me.pA.Name = "pA"
        Me.pA.Size = New System.Drawing.Size(18, 17)
        Me.pA.TabIndex = 214
        Me.pA.TabStop = False
        Me.pA.Visible = False
        '
        'pS
        '
        Me.pS.BackgroundImage = My.Resources.Resources.Ok
        Me.pS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pS.Location = New System.Drawing.Point(118, 79)
        Me.pS.Name = "pS"
        Me.pS.Size = New System.Drawing.Size(18, 17)
        Me.pS.TabIndex = 213
        Me.pS.TabStop = False
        Me.pS.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Thistle
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(489, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 15)
        Me.Label14.TabIndex = 193
        Me.Label14.Text = "Amount"
        '
        'pC
        '
        Me.pC.BackgroundImage = My.Resources.Resources.Ok
        Me.pC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pC.Location = New System.Drawing.Point(663, 56)
        Me.pC.Name = "pC"
        Me.pC.Size = New System.Drawing.Size(18, 17)
        Me.pC.TabIndex = 211
        Me.pC.TabStop = False
        Me.pC.Visible = False
        '
        'pV
        '
        Me.pV.BackgroundImage = My.Resources.Resources.Ok
        Me.pV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pV.Location = New System.Drawing.Point(367, 55)
        Me.pV.Name = "pV"
        Me.pV.Size = New System.Drawing.Size(18, 17)
        Me.pV.TabIndex = 210
        Me.pV.TabStop = False
        Me.pV.Visible = False
        '
        'pX
        '
        Me.pX.BackgroundImage = My.Resources.Resources.Ok
        Me.pX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pX.Location = New System.Drawing.Point(248, 55)
        Me.pX.Name = "pX"
        Me.pX.Size = New System.Drawing.Size(18, 17)
        Me.pX.TabIndex = 209
        Me.pX.TabStop = False
        Me.pX.Visible = False
        '
        'btnGenRunkey
        '
        Me.btnGenRunkey.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGenRunkey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenRunkey.ForeColor = System.Drawing.Color.White
        Me.btnGenRunkey.Location = New System.Drawing.Point(682, 44)
        Me.btnGenRunkey.Name = "btnGenRunkey"
        Me.btnGenRunkey.Size = New System.Drawing.Size(94, 56)
        Me.btnGenRunkey.TabIndex = 197
        Me.btnGenRunkey.Text = "F7. &Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&& Next"
        Me.btnGenRunkey.UseVisualStyleBackColor = False
        '
        'rchkeXbrl
        '
        Me.rchkeXbrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rchkeXbrl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rchkeXbrl.Location = New System.Drawing.Point(270, 54)
        Me.rchkeXbrl.Name = "rchkeXbrl"
        Me.rchkeXbrl.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rchkeXbrl.Size = New System.Drawing.Size(91, 19)
        Me.rchkeXbrl.TabIndex = 206
        Me.rchkeXbrl.Text = "ValriLio"
        Me.rchkeXbrl.UseVisualStyleBackColor = False
        '
        'rChkECma
        '
        Me.rChkECma.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkECma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkECma.Location = New System.Drawing.Point(138, 78)
        Me.rChkECma.Name = "rChkECma"
        Me.rChkECma.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkECma.Size = New System.Drawing.Size(91, 19)
        Me.rChkECma.TabIndex = 204
        Me.rChkECma.Text = "EasyCMA"
        Me.rChkECma.UseVisualStyleBackColor = False
        '
        'rChkEROC
        '
        Me.rChkEROC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkEROC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkEROC.Location = New System.Drawing.Point(269, 78)
        Me.rChkEROC.Name = "rChkEROC"
        Me.rChkEROC.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkEROC.Size = New System.Drawing.Size(91, 19)
        Me.rChkEROC.TabIndex = 203
        Me.rChkEROC.Text = "EasyGST"
        Me.rChkEROC.UseVisualStyleBackColor = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckBox5.Enabled = False
        Me.CheckBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(388, 78)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox5.TabIndex = 208
        Me.CheckBox5.Text = "EINVEST"
        Me.CheckBox5.UseVisualStyleBackColor = False
        Me.CheckBox5.Visible = False
        '
        'rChkEAudit
        '
        Me.rChkEAudit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkEAudit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkEAudit.Location = New System.Drawing.Point(138, 54)
        Me.rChkEAudit.Name = "rChkEAudit"
        Me.rChkEAudit.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkEAudit.Size = New System.Drawing.Size(91, 19)
        Me.rChkEAudit.TabIndex = 201
        Me.rChkEAudit.Text = "EasyAUDIT"
        Me.rChkEAudit.UseVisualStyleBackColor = False
        '
        'rChkETds
        '
        Me.rChkETds.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkETds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkETds.Location = New System.Drawing.Point(28, 78)
        Me.rChkETds.Name = "rChkETds"
        Me.rChkETds.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkETds.Size = New System.Drawing.Size(79, 19)
        Me.rChkETds.TabIndex = 200
        Me.rChkETds.Text = "eTDSR"
        Me.rChkETds.UseVisualStyleBackColor = False
        '
        'rChkEVat
        '
        Me.rChkEVat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rChkEVat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkEVat.Location = New System.Drawing.Point(386, 54)
        Me.rChkEVat.Name = "rChkEVat"
        Me.rChkEVat.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkEVat.Size = New System.Drawing.Size(91, 19)
        Me.rChkEVat.TabIndex = 207
        Me.rChkEVat.Text = "EASYVAT"
        Me.rChkEVat.UseVisualStyleBackColor = False
        '
        'rChkETax
        '
        Me.rChkETax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkETax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkETax.Location = New System.Drawing.Point(28, 54)
        Me.rChkETax.Name = "rChkETax"
        Me.rChkETax.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkETax.Size = New System.Drawing.Size(79, 19)
        Me.rChkETax.TabIndex = 199
        Me.rChkETax.Text = "EasyTAX"
        Me.rChkETax.UseVisualStyleBackColor = False
        '
        'pR
        '
        Me.pR.BackgroundImage = My.Resources.Resources.Ok
        Me.pR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pR.Location = New System.Drawing.Point(248, 77)
        Me.pR.Name = "pR"
        Me.pR.Size = New System.Drawing.Size(18, 17)
        Me.pR.TabIndex = 212
        Me.pR.TabStop = False
        Me.pR.Visible = False
        '
        'rChkSTax
        '
        Me.rChkSTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rChkSTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rChkSTax.Location = New System.Drawing.Point(658, 54)
        Me.rChkSTax.Name = "rChkSTax"
        Me.rChkSTax.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.rChkSTax.Size = New System.Drawing.Size(15, 19)
        Me.rChkSTax.TabIndex = 202
        Me.rChkSTax.Text = "EasyGST"
        Me.rChkSTax.UseVisualStyleBackColor = False
        Me.rChkSTax.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Lavender
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(784, 21)
        Me.Label9.TabIndex = 186
        Me.Label9.Text = "PAYMENT TYPE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlInvoice
        '
        Me.pnlInvoice.BackColor = System.Drawing.Color.AliceBlue
        Me.pnlInvoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInvoice.Controls.Add(Me.Button9)
        Me.pnlInvoice.Controls.Add(Me.Button8)
        Me.pnlInvoice.Controls.Add(Me.btnBillRemark)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt7)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt7)
        Me.pnlInvoice.Controls.Add(Me.Label50)
        Me.pnlInvoice.Controls.Add(Me.Label49)
        Me.pnlInvoice.Controls.Add(Me.txtQty7)
        Me.pnlInvoice.Controls.Add(Me.txtRate7)
        Me.pnlInvoice.Controls.Add(Me.txtGCat7)
        Me.pnlInvoice.Controls.Add(Me.Button7)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm7)
        Me.pnlInvoice.Controls.Add(Me.txtAmt7)
        Me.pnlInvoice.Controls.Add(Me.InvoiceDate)
        Me.pnlInvoice.Controls.Add(Me.Label39)
        Me.pnlInvoice.Controls.Add(Me.chkInvPrepare)
        Me.pnlInvoice.Controls.Add(Me.txtTotTax)
        Me.pnlInvoice.Controls.Add(Me.txtGLess)
        Me.pnlInvoice.Controls.Add(Me.txtAfterDisc)
        Me.pnlInvoice.Controls.Add(Me.txtGAdd)
        Me.pnlInvoice.Controls.Add(Me.txtDiscount)
        Me.pnlInvoice.Controls.Add(Me.txtGross)
        Me.pnlInvoice.Controls.Add(Me.cboRndType)
        Me.pnlInvoice.Controls.Add(Me.txtGCat6)
        Me.pnlInvoice.Controls.Add(Me.txtGCat5)
        Me.pnlInvoice.Controls.Add(Me.txtGCat4)
        Me.pnlInvoice.Controls.Add(Me.txtGCat3)
        Me.pnlInvoice.Controls.Add(Me.txtGCat2)
        Me.pnlInvoice.Controls.Add(Me.txtGCat1)
        Me.pnlInvoice.Controls.Add(Me.txtAVat)
        Me.pnlInvoice.Controls.Add(Me.txtVat)
        Me.pnlInvoice.Controls.Add(Me.txtSShe)
        Me.pnlInvoice.Controls.Add(Me.txtSCess)
        Me.pnlInvoice.Controls.Add(Me.txtStax)
        Me.pnlInvoice.Controls.Add(Me.Label38)
        Me.pnlInvoice.Controls.Add(Me.Label37)
        Me.pnlInvoice.Controls.Add(Me.Label36)
        Me.pnlInvoice.Controls.Add(Me.Label35)
        Me.pnlInvoice.Controls.Add(Me.Label34)
        Me.pnlInvoice.Controls.Add(Me.Label33)
        Me.pnlInvoice.Controls.Add(Me.Label32)
        Me.pnlInvoice.Controls.Add(Me.Label31)
        Me.pnlInvoice.Controls.Add(Me.Button1)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt6)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm6)
        Me.pnlInvoice.Controls.Add(Me.txtAmt6)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt6)
        Me.pnlInvoice.Controls.Add(Me.Label30)
        Me.pnlInvoice.Controls.Add(Me.btnExitInvoice)
        Me.pnlInvoice.Controls.Add(Me.btnSaveInvData)
        Me.pnlInvoice.Controls.Add(Me.Button6)
        Me.pnlInvoice.Controls.Add(Me.Button5)
        Me.pnlInvoice.Controls.Add(Me.Button4)
        Me.pnlInvoice.Controls.Add(Me.Button3)
        Me.pnlInvoice.Controls.Add(Me.Button2)
        Me.pnlInvoice.Controls.Add(Me.btnPrepareInvoice)
        Me.pnlInvoice.Controls.Add(Me.Label29)
        Me.pnlInvoice.Controls.Add(Me.Label28)
        Me.pnlInvoice.Controls.Add(Me.Label27)
        Me.pnlInvoice.Controls.Add(Me.Label26)
        Me.pnlInvoice.Controls.Add(Me.txtNet)
        Me.pnlInvoice.Controls.Add(Me.txtRndOff)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt5)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm5)
        Me.pnlInvoice.Controls.Add(Me.txtAmt5)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt5)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt4)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm4)
        Me.pnlInvoice.Controls.Add(Me.txtAmt4)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt4)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt3)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm3)
        Me.pnlInvoice.Controls.Add(Me.txtAmt3)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt3)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt2)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm2)
        Me.pnlInvoice.Controls.Add(Me.txtAmt2)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt2)
        Me.pnlInvoice.Controls.Add(Me.txtTaxAmt1)
        Me.pnlInvoice.Controls.Add(Me.TxtGoodsNm1)
        Me.pnlInvoice.Controls.Add(Me.txtAmt1)
        Me.pnlInvoice.Controls.Add(Me.txtTotAmt1)
        Me.pnlInvoice.Controls.Add(Me.chkBillVerify)
        Me.pnlInvoice.Controls.Add(Me.Label48)
        Me.pnlInvoice.Location = New System.Drawing.Point(10, 158)
        Me.pnlInvoice.Name = "pnlInvoice"
        Me.pnlInvoice.Size = New System.Drawing.Size(775, 176)
        Me.pnlInvoice.TabIndex = 232
        Me.pnlInvoice.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(303, 76)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 23)
        Me.Button9.TabIndex = 305
        Me.Button9.Text = "AUpt"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(303, 53)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(30, 23)
        Me.Button8.TabIndex = 304
        Me.Button8.Text = "GUpt"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'btnBillRemark
        '
        Me.btnBillRemark.BackColor = System.Drawing.Color.FloralWhite
        Me.btnBillRemark.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBillRemark.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBillRemark.Location = New System.Drawing.Point(531, 150)
        Me.btnBillRemark.Name = "btnBillRemark"
        Me.btnBillRemark.Size = New System.Drawing.Size(147, 21)
        Me.btnBillRemark.TabIndex = 303
        Me.btnBillRemark.Text = "Bill Remark"
        Me.btnBillRemark.UseCompatibleTextRendering = True
        Me.btnBillRemark.UseVisualStyleBackColor = False
        '
        'txtTaxAmt7
        '
        Me.txtTaxAmt7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTaxAmt7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt7.AllowHelp = False
        Me.txtTaxAmt7.AllowsNegative = False
        Me.txtTaxAmt7.AllowsSpaces = True
        Me.txtTaxAmt7.AllowType = False
        Me.txtTaxAmt7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtTaxAmt7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxAmt7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTaxAmt7.CharCase = False
        Me.txtTaxAmt7.conStr = Nothing
        Me.txtTaxAmt7.DecimalsPlaces = CType(2, Short)
        Me.txtTaxAmt7.EnableHelpButton = False
        Me.txtTaxAmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmt7.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt7.HasParentCntrl = True
        Me.txtTaxAmt7.HelpFieldName = ""
        Me.txtTaxAmt7.HelpImage = Nothing
        Me.txtTaxAmt7.HelpKeyField = ""
        Me.txtTaxAmt7.InActiveBackColor = System.Drawing.Color.White
        Me.txtTaxAmt7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxAmt7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTaxAmt7.Location = New System.Drawing.Point(690, 145)
        Me.txtTaxAmt7.MaxValue = 999999999999999.0R
        Me.txtTaxAmt7.MinValue = 0R
        Me.txtTaxAmt7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtTaxAmt7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTaxAmt7.Name = "txtTaxAmt7"
        Me.txtTaxAmt7.OpenHelpUp = False
        Me.txtTaxAmt7.PinCode = False
        Me.txtTaxAmt7.ReadOnly = True
        Me.txtTaxAmt7.Size = New System.Drawing.Size(42, 21)
        Me.txtTaxAmt7.TabIndex = 302
        Me.txtTaxAmt7.TableName = ""
        Me.txtTaxAmt7.Text = "0"
        Me.txtTaxAmt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotAmt7
        '
        Me.txtTotAmt7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotAmt7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt7.AllowHelp = False
        Me.txtTotAmt7.AllowsNegative = False
        Me.txtTotAmt7.AllowsSpaces = True
        Me.txtTotAmt7.AllowType = False
        Me.txtTotAmt7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtTotAmt7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotAmt7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotAmt7.CharCase = False
        Me.txtTotAmt7.conStr = Nothing
        Me.txtTotAmt7.DecimalsPlaces = CType(2, Short)
        Me.txtTotAmt7.EnableHelpButton = False
        Me.txtTotAmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotAmt7.ForeColor = System.Drawing.Color.Black
        Me.txtTotAmt7.HasParentCntrl = True
        Me.txtTotAmt7.HelpFieldName = ""
        Me.txtTotAmt7.HelpImage = Nothing
        Me.txtTotAmt7.HelpKeyField = ""
        Me.txtTotAmt7.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotAmt7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotAmt7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotAmt7.Location = New System.Drawing.Point(732, 145)
        Me.txtTotAmt7.MaxValue = 999999999999999.0R
        Me.txtTotAmt7.MinValue = 0R
        Me.txtTotAmt7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtTotAmt7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTotAmt7.Name = "txtTotAmt7"
        Me.txtTotAmt7.OpenHelpUp = False
        Me.txtTotAmt7.PinCode = False
        Me.txtTotAmt7.ReadOnly = True
        Me.txtTotAmt7.Size = New System.Drawing.Size(39, 21)
        Me.txtTotAmt7.TabIndex = 301
        Me.txtTotAmt7.TableName = ""
        Me.txtTotAmt7.Text = "0"
        Me.txtTotAmt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Gainsboro
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(389, 146)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(10, 21)
        Me.Label50.TabIndex = 300
        Me.Label50.Text = "X"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Gainsboro
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(443, 146)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(10, 21)
        Me.Label49.TabIndex = 299
        Me.Label49.Text = ")"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQty7
        '
        Me.txtQty7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtQty7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtQty7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtQty7.AllowHelp = False
        Me.txtQty7.AllowsNegative = False
        Me.txtQty7.AllowsSpaces = True
        Me.txtQty7.AllowType = False
        Me.txtQty7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtQty7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQty7.CharCase = False
        Me.txtQty7.conStr = Nothing
        Me.txtQty7.DecimalsPlaces = CType(2, Short)
        Me.txtQty7.EnableHelpButton = False
        Me.txtQty7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty7.ForeColor = System.Drawing.Color.Black
        Me.txtQty7.HasParentCntrl = True
        Me.txtQty7.HelpFieldName = ""
        Me.txtQty7.HelpImage = Nothing
        Me.txtQty7.HelpKeyField = ""
        Me.txtQty7.InActiveBackColor = System.Drawing.Color.White
        Me.txtQty7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtQty7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtQty7.Location = New System.Drawing.Point(350, 146)
        Me.txtQty7.MaxValue = 999999999999999.0R
        Me.txtQty7.MinValue = 0R
        Me.txtQty7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtQty7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtQty7.Name = "txtQty7"
        Me.txtQty7.OpenHelpUp = False
        Me.txtQty7.PinCode = False
        Me.txtQty7.Size = New System.Drawing.Size(38, 21)
        Me.txtQty7.TabIndex = 296
        Me.txtQty7.TableName = ""
        Me.txtQty7.Text = "0"
        Me.txtQty7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRate7
        '
        Me.txtRate7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtRate7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtRate7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRate7.AllowHelp = False
        Me.txtRate7.AllowsNegative = False
        Me.txtRate7.AllowsSpaces = True
        Me.txtRate7.AllowType = False
        Me.txtRate7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtRate7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRate7.CharCase = False
        Me.txtRate7.conStr = Nothing
        Me.txtRate7.DecimalsPlaces = CType(2, Short)
        Me.txtRate7.EnableHelpButton = False
        Me.txtRate7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate7.ForeColor = System.Drawing.Color.Black
        Me.txtRate7.HasParentCntrl = True
        Me.txtRate7.HelpFieldName = ""
        Me.txtRate7.HelpImage = Nothing
        Me.txtRate7.HelpKeyField = ""
        Me.txtRate7.InActiveBackColor = System.Drawing.Color.White
        Me.txtRate7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtRate7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRate7.Location = New System.Drawing.Point(399, 146)
        Me.txtRate7.MaxValue = 999999999999999.0R
        Me.txtRate7.MinValue = 0R
        Me.txtRate7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtRate7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtRate7.Name = "txtRate7"
        Me.txtRate7.OpenHelpUp = False
        Me.txtRate7.PinCode = False
        Me.txtRate7.Size = New System.Drawing.Size(43, 21)
        Me.txtRate7.TabIndex = 297
        Me.txtRate7.TableName = ""
        Me.txtRate7.Text = "0"
        Me.txtRate7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGCat7
        '
        Me.txtGCat7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGCat7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat7.AllowHelp = False
        Me.txtGCat7.AllowsNegative = False
        Me.txtGCat7.AllowsSpaces = True
        Me.txtGCat7.AllowType = False
        Me.txtGCat7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtGCat7.CharCase = True
        Me.txtGCat7.conStr = Nothing
        Me.txtGCat7.DecimalsPlaces = CType(0, Short)
        Me.txtGCat7.EnableHelpButton = False
        Me.txtGCat7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGCat7.ForeColor = System.Drawing.Color.Black
        Me.txtGCat7.HasParentCntrl = True
        Me.txtGCat7.HelpFieldName = ""
        Me.txtGCat7.HelpImage = Nothing
        Me.txtGCat7.HelpKeyField = ""
        Me.txtGCat7.InActiveBackColor = System.Drawing.Color.White
        Me.txtGCat7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGCat7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGCat7.Location = New System.Drawing.Point(148, 147)
        Me.txtGCat7.MaxValue = 999999999999999.0R
        Me.txtGCat7.MinValue = 0R
        Me.txtGCat7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Char
        Me.txtGCat7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGCat7.Name = "txtGCat7"
        Me.txtGCat7.OpenHelpUp = False
        Me.txtGCat7.PinCode = False
        Me.txtGCat7.Size = New System.Drawing.Size(75, 21)
        Me.txtGCat7.TabIndex = 293
        Me.txtGCat7.TableName = ""
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(276, 147)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(39, 23)
        Me.Button7.TabIndex = 295
        Me.Button7.Text = "DSC"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'TxtGoodsNm7
        '
        Me.TxtGoodsNm7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm7.AllowHelp = False
        Me.TxtGoodsNm7.AllowsNegative = False
        Me.TxtGoodsNm7.AllowsSpaces = True
        Me.TxtGoodsNm7.AllowType = False
        Me.TxtGoodsNm7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtGoodsNm7.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm7.BlankRowAdd = True
        Me.TxtGoodsNm7.CharCase = True
        Me.TxtGoodsNm7.ChkAll = Nothing
        Me.TxtGoodsNm7.conStr = Nothing
        Me.TxtGoodsNm7.DbCondition = ""
        Me.TxtGoodsNm7.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm7.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm7.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm7.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm7.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm7.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCESS
        Me.TxtGoodsNm7.DbTableName = "GGOODS"
        Me.TxtGoodsNm7.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm7.EnableHelpButton = False
        Me.TxtGoodsNm7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm7.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm7.GrdHlp = Nothing
        Me.TxtGoodsNm7.GridAllowSorted = True
        Me.TxtGoodsNm7.HasParentCntrl = True
        Me.TxtGoodsNm7.HelpFieldName = ""
        Me.TxtGoodsNm7.HelpImage = Nothing
        Me.TxtGoodsNm7.HelpKeyField = ""
        Me.TxtGoodsNm7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm7.Location = New System.Drawing.Point(8, 147)
        Me.TxtGoodsNm7.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm7.MinValue = 0R
        Me.TxtGoodsNm7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Char
        Me.TxtGoodsNm7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGoodsNm7.Name = "TxtGoodsNm7"
        Me.TxtGoodsNm7.OpenHelpUp = False
        Me.TxtGoodsNm7.PinCode = False
        Me.TxtGoodsNm7.ReadOnly = True
        Me.TxtGoodsNm7.Size = New System.Drawing.Size(136, 21)
        Me.TxtGoodsNm7.TabIndex = 292
        Me.TxtGoodsNm7.TableName = ""
        Me.TxtGoodsNm7.TxtSearch = Nothing
        '
        'txtAmt7
        '
        Me.txtAmt7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAmt7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt7.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt7.AllowHelp = False
        Me.txtAmt7.AllowsNegative = False
        Me.txtAmt7.AllowsSpaces = True
        Me.txtAmt7.AllowType = False
        Me.txtAmt7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtAmt7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmt7.CharCase = False
        Me.txtAmt7.conStr = Nothing
        Me.txtAmt7.DecimalsPlaces = CType(2, Short)
        Me.txtAmt7.EnableHelpButton = False
        Me.txtAmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmt7.ForeColor = System.Drawing.Color.Black
        Me.txtAmt7.HasParentCntrl = True
        Me.txtAmt7.HelpFieldName = ""
        Me.txtAmt7.HelpImage = Nothing
        Me.txtAmt7.HelpKeyField = ""
        Me.txtAmt7.InActiveBackColor = System.Drawing.Color.White
        Me.txtAmt7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAmt7.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAmt7.Location = New System.Drawing.Point(227, 147)
        Me.txtAmt7.MaxValue = 999999999999999.0R
        Me.txtAmt7.MinValue = 0R
        Me.txtAmt7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtAmt7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAmt7.Name = "txtAmt7"
        Me.txtAmt7.OpenHelpUp = False
        Me.txtAmt7.PinCode = False
        Me.txtAmt7.Size = New System.Drawing.Size(44, 21)
        Me.txtAmt7.TabIndex = 294
        Me.txtAmt7.TableName = ""
        Me.txtAmt7.Text = "0"
        Me.txtAmt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InvoiceDate
        '
        Me.InvoiceDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.InvoiceDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.InvoiceDate.ActiveForeColor = System.Drawing.Color.Red
        Me.InvoiceDate.AllowBlank = True
        Me.InvoiceDate.CalOnUp = False
        Me.InvoiceDate.calVisible = True
        Me.InvoiceDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceDate.ForeColor = System.Drawing.Color.Black
        Me.InvoiceDate.InActiveBackColor = System.Drawing.Color.White
        Me.InvoiceDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.InvoiceDate.InActiveForeColor = System.Drawing.Color.Black
        Me.InvoiceDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.InvoiceDate.Location = New System.Drawing.Point(597, 55)
        Me.InvoiceDate.Mask = "00/00/0000"
        Me.InvoiceDate.MaxDate = New Date(CType(0, Long))
        Me.InvoiceDate.MinDate = New Date(CType(0, Long))
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.ShowCalButton = True
        Me.InvoiceDate.Size = New System.Drawing.Size(65, 21)
        Me.InvoiceDate.TabIndex = 290
        Me.InvoiceDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.InvoiceDate.ToolTipText = "Invalid Date !!"
        Me.InvoiceDate.ValidatingType = GetType(Date)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(541, 58)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 15)
        Me.Label39.TabIndex = 291
        Me.Label39.Text = "Bill Date"
        '
        'chkInvPrepare
        '
        Me.chkInvPrepare.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkInvPrepare.BackColor = System.Drawing.Color.White
        Me.chkInvPrepare.Enabled = False
        Me.chkInvPrepare.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInvPrepare.Location = New System.Drawing.Point(531, 102)
        Me.chkInvPrepare.Name = "chkInvPrepare"
        Me.chkInvPrepare.Size = New System.Drawing.Size(26, 45)
        Me.chkInvPrepare.TabIndex = 35
        Me.chkInvPrepare.Text = "I P"
        Me.chkInvPrepare.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkInvPrepare.UseVisualStyleBackColor = False
        '
        'txtTotTax
        '
        Me.txtTotTax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTotTax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotTax.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTotTax.AllowHelp = False
        Me.txtTotTax.AllowsNegative = False
        Me.txtTotTax.AllowsSpaces = True
        Me.txtTotTax.AllowType = False
        Me.txtTotTax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtTotTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotTax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotTax.CharCase = False
        Me.txtTotTax.conStr = Nothing
        Me.txtTotTax.DecimalsPlaces = CType(2, Short)
        Me.txtTotTax.EnableHelpButton = False
        Me.txtTotTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotTax.ForeColor = System.Drawing.Color.Black
        Me.txtTotTax.HasParentCntrl = True
        Me.txtTotTax.HelpFieldName = ""
        Me.txtTotTax.HelpImage = Nothing
        Me.txtTotTax.HelpKeyField = ""
        Me.txtTotTax.InActiveBackColor = System.Drawing.Color.White
        Me.txtTotTax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotTax.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTotTax.Location = New System.Drawing.Point(376, 75)
        Me.txtTotTax.MaxValue = 999999999999999.0R
        Me.txtTotTax.MinValue = 0R
        Me.txtTotTax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtTotTax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtTotTax.Name = "txtTotTax"
        Me.txtTotTax.OpenHelpUp = False
        Me.txtTotTax.PinCode = False
        Me.txtTotTax.ReadOnly = True
        Me.txtTotTax.Size = New System.Drawing.Size(66, 21)
        Me.txtTotTax.TabIndex = 273
        Me.txtTotTax.TableName = ""
        Me.txtTotTax.Text = "0"
        Me.txtTotTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGLess
        '
        Me.txtGLess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGLess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGLess.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGLess.AllowHelp = False
        Me.txtGLess.AllowsNegative = False
        Me.txtGLess.AllowsSpaces = True
        Me.txtGLess.AllowType = False
        Me.txtGLess.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtGLess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGLess.CharCase = False
        Me.txtGLess.conStr = Nothing
        Me.txtGLess.DecimalsPlaces = CType(2, Short)
        Me.txtGLess.EnableHelpButton = False
        Me.txtGLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGLess.ForeColor = System.Drawing.Color.Black
        Me.txtGLess.HasParentCntrl = True
        Me.txtGLess.HelpFieldName = ""
        Me.txtGLess.HelpImage = Nothing
        Me.txtGLess.HelpKeyField = ""
        Me.txtGLess.InActiveBackColor = System.Drawing.Color.White
        Me.txtGLess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGLess.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGLess.Location = New System.Drawing.Point(376, 99)
        Me.txtGLess.MaxValue = 999999999999999.0R
        Me.txtGLess.MinValue = 0R
        Me.txtGLess.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtGLess.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGLess.Name = "txtGLess"
        Me.txtGLess.OpenHelpUp = False
        Me.txtGLess.PinCode = False
        Me.txtGLess.Size = New System.Drawing.Size(66, 21)
        Me.txtGLess.TabIndex = 28
        Me.txtGLess.TableName = ""
        Me.txtGLess.Text = "0"
        Me.txtGLess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAfterDisc
        '
        Me.txtAfterDisc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAfterDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAfterDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAfterDisc.AllowHelp = False
        Me.txtAfterDisc.AllowsNegative = False
        Me.txtAfterDisc.AllowsSpaces = True
        Me.txtAfterDisc.AllowType = False
        Me.txtAfterDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtAfterDisc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAfterDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAfterDisc.CharCase = False
        Me.txtAfterDisc.conStr = Nothing
        Me.txtAfterDisc.DecimalsPlaces = CType(2, Short)
        Me.txtAfterDisc.EnableHelpButton = False
        Me.txtAfterDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAfterDisc.ForeColor = System.Drawing.Color.Black
        Me.txtAfterDisc.HasParentCntrl = True
        Me.txtAfterDisc.HelpFieldName = ""
        Me.txtAfterDisc.HelpImage = Nothing
        Me.txtAfterDisc.HelpKeyField = ""
        Me.txtAfterDisc.InActiveBackColor = System.Drawing.Color.White
        Me.txtAfterDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAfterDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAfterDisc.Location = New System.Drawing.Point(376, 53)
        Me.txtAfterDisc.MaxValue = 999999999999999.0R
        Me.txtAfterDisc.MinValue = 0R
        Me.txtAfterDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtAfterDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtAfterDisc.Name = "txtAfterDisc"
        Me.txtAfterDisc.OpenHelpUp = False
        Me.txtAfterDisc.PinCode = False
        Me.txtAfterDisc.ReadOnly = True
        Me.txtAfterDisc.Size = New System.Drawing.Size(66, 21)
        Me.txtAfterDisc.TabIndex = 269
        Me.txtAfterDisc.TableName = ""
        Me.txtAfterDisc.Text = "0"
        Me.txtAfterDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGAdd
        '
        Me.txtGAdd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGAdd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGAdd.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGAdd.AllowHelp = False
        Me.txtGAdd.AllowsNegative = False
        Me.txtGAdd.AllowsSpaces = True
        Me.txtGAdd.AllowType = False
        Me.txtGAdd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtGAdd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGAdd.CharCase = False
        Me.txtGAdd.conStr = Nothing
        Me.txtGAdd.DecimalsPlaces = CType(2, Short)
        Me.txtGAdd.EnableHelpButton = False
        Me.txtGAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGAdd.ForeColor = System.Drawing.Color.Black
        Me.txtGAdd.HasParentCntrl = True
        Me.txtGAdd.HelpFieldName = ""
        Me.txtGAdd.HelpImage = Nothing
        Me.txtGAdd.HelpKeyField = ""
        Me.txtGAdd.InActiveBackColor = System.Drawing.Color.White
        Me.txtGAdd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtGAdd.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGAdd.Location = New System.Drawing.Point(376, 122)
        Me.txtGAdd.MaxValue = 999999999999999.0R
        Me.txtGAdd.MinValue = 0R
        Me.txtGAdd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtGAdd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtGAdd.Name = "txtGAdd"
        Me.txtGAdd.OpenHelpUp = False
        Me.txtGAdd.PinCode = False
        Me.txtGAdd.Size = New System.Drawing.Size(66, 21)
        Me.txtGAdd.TabIndex = 29
        Me.txtGAdd.TableName = ""
        Me.txtGAdd.Text = "0"
        Me.txtGAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDiscount
        '
        Me.txtDiscount.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtDiscount.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiscount.ActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.AllowHelp = False
        Me.txtDiscount.AllowsNegative = False
        Me.txtDiscount.AllowsSpaces = True
        Me.txtDiscount.AllowType = False
        Me.txtDiscount.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtDiscount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiscount.CharCase = False
        Me.txtDiscount.conStr = Nothing
        Me.txtDiscount.DecimalsPlaces = CType(2, Short)
        Me.txtDiscount.EnableHelpButton = False
        Me.txtDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount.HasParentCntrl = True
        Me.txtDiscount.HelpFieldName = ""
        Me.txtDiscount.HelpImage = Nothing
        Me.txtDiscount.HelpKeyField = ""
        Me.txtDiscount.InActiveBackColor = System.Drawing.Color.White
        Me.txtDiscount.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDiscount.InActiveForeColor = System.Drawing.Color.Black
        Me.txtDiscount.Location = New System.Drawing.Point(376, 29)
        Me.txtDiscount.MaxValue = 999999999999999.0R
        Me.txtDiscount.MinValue = 0R
        Me.txtDiscount.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Amount
        Me.txtDiscount.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.OpenHelpUp = False
        Me.txtDiscount.PinCode = False
    End Sub

End Class
End Namespace
