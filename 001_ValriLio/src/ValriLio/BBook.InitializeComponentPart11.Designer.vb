Namespace ValriLio
Partial Class BBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim DataGridViewCellStyle405 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle406 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle407 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle408 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle409 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle410 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle411 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle412 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle413 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle414 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle415 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle416 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle417 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle418 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle419 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle420 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle421 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(653, 96)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(64, 15)
        Me.Label75.TabIndex = 389
        Me.Label75.Text = "Cleared in"
        '
        'RdAAllParty
        '
        Me.RdAAllParty.AutoSize = True
        Me.RdAAllParty.Checked = True
        Me.RdAAllParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllParty.Location = New System.Drawing.Point(6, 69)
        Me.RdAAllParty.Name = "RdAAllParty"
        Me.RdAAllParty.Size = New System.Drawing.Size(37, 18)
        Me.RdAAllParty.TabIndex = 384
        Me.RdAAllParty.TabStop = True
        Me.RdAAllParty.Text = "All"
        Me.RdAAllParty.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(434, 96)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(43, 15)
        Me.Label74.TabIndex = 382
        Me.Label74.Text = "Period"
        '
        'BtnBClr
        '
        Me.BtnBClr.BackColor = System.Drawing.Color.Honeydew
        Me.BtnBClr.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBClr.FlatAppearance.BorderSize = 2
        Me.BtnBClr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBClr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBClr.Location = New System.Drawing.Point(294, 2)
        Me.BtnBClr.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBClr.Name = "BtnBClr"
        Me.BtnBClr.Size = New System.Drawing.Size(73, 40)
        Me.BtnBClr.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.BtnBClr.TabIndex = 116
        Me.BtnBClr.Text = "GST Invoice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clearance"
        Me.BtnBClr.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnBClr.UseVisualStyleBackColor = False
        '
        'BtnPrintRec
        '
        Me.BtnPrintRec.BackColor = System.Drawing.Color.Linen
        Me.BtnPrintRec.Image = My.Resources.Resources.Hardware_Printer_Green_icon
        Me.BtnPrintRec.Location = New System.Drawing.Point(368, 2)
        Me.BtnPrintRec.Name = "BtnPrintRec"
        Me.BtnPrintRec.Size = New System.Drawing.Size(52, 63)
        Me.BtnPrintRec.TabIndex = 15
        Me.BtnPrintRec.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Receipt"
        Me.BtnPrintRec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnPrintRec.UseVisualStyleBackColor = False
        '
        'btnSlipPrint
        '
        Me.btnSlipPrint.BackColor = System.Drawing.Color.Lavender
        Me.btnSlipPrint.Image = My.Resources.Resources.application_view_list_icon
        Me.btnSlipPrint.Location = New System.Drawing.Point(422, 2)
        Me.btnSlipPrint.Name = "btnSlipPrint"
        Me.btnSlipPrint.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnSlipPrint.Size = New System.Drawing.Size(64, 63)
        Me.btnSlipPrint.TabIndex = 13
        Me.btnSlipPrint.Text = "Pay-in-&Slip" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print"
        Me.btnSlipPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSlipPrint.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Image = My.Resources.Resources._erase
        Me.BtnRem.Location = New System.Drawing.Point(589, 2)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BtnRem.Size = New System.Drawing.Size(57, 63)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Image = My.Resources.Resources.add
        Me.BtnNew.Location = New System.Drawing.Point(488, 2)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BtnNew.Size = New System.Drawing.Size(45, 63)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMBack
        '
        Me.BtnMBack.BackColor = System.Drawing.Color.White
        Me.BtnMBack.Location = New System.Drawing.Point(742, 2)
        Me.BtnMBack.Name = "BtnMBack"
        Me.BtnMBack.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BtnMBack.Size = New System.Drawing.Size(45, 63)
        Me.BtnMBack.TabIndex = 8
        Me.BtnMBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Back"
        Me.BtnMBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnMBack.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Image = My.Resources.Resources._001_45
        Me.BtnMod.Location = New System.Drawing.Point(535, 2)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BtnMod.Size = New System.Drawing.Size(52, 63)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'lblSelectRec
        '
        Me.lblSelectRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSelectRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectRec.Location = New System.Drawing.Point(72, 4)
        Me.lblSelectRec.Name = "lblSelectRec"
        Me.lblSelectRec.Size = New System.Drawing.Size(26, 15)
        Me.lblSelectRec.TabIndex = 17
        Me.lblSelectRec.Text = "0"
        Me.lblSelectRec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "Apr-Jun", "Jul-Sep", "Oct-Dec", "Jan-Mar"})
        Me.CboMonth.Location = New System.Drawing.Point(477, 92)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(81, 22)
        Me.CboMonth.TabIndex = 381
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(557, 96)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(51, 15)
        Me.Label73.TabIndex = 387
        Me.Label73.Text = "Cleared"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 68)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(353, 20)
        Me.ProgressBar1.TabIndex = 668
        Me.ProgressBar1.Visible = False
        '
        'pnlClearance
        '
        Me.pnlClearance.BackColor = System.Drawing.Color.Ivory
        Me.pnlClearance.Controls.Add(Me.Label83)
        Me.pnlClearance.Controls.Add(Me.DtClrDate)
        Me.pnlClearance.Controls.Add(Me.LblClrDate)
        Me.pnlClearance.Location = New System.Drawing.Point(9, 399)
        Me.pnlClearance.Name = "pnlClearance"
        Me.pnlClearance.Size = New System.Drawing.Size(783, 61)
        Me.pnlClearance.TabIndex = 9
        Me.pnlClearance.Visible = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(478, 23)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(147, 14)
        Me.Label83.TabIndex = 13
        Me.Label83.Text = "(Date as per bank statement)"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtClrDate
        '
        Me.DtClrDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtClrDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtClrDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtClrDate.AllowBlank = True
        Me.DtClrDate.CalOnUp = True
        Me.DtClrDate.calVisible = True
        Me.DtClrDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtClrDate.ForeColor = System.Drawing.Color.Black
        Me.DtClrDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtClrDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtClrDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtClrDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtClrDate.Location = New System.Drawing.Point(359, 19)
        Me.DtClrDate.Mask = "00/00/0000"
        Me.DtClrDate.MaxDate = New Date(CType(0, Long))
        Me.DtClrDate.MinDate = New Date(CType(0, Long))
        Me.DtClrDate.Name = "DtClrDate"
        Me.DtClrDate.ShowCalButton = False
        Me.DtClrDate.Size = New System.Drawing.Size(65, 21)
        Me.DtClrDate.TabIndex = 9
        Me.DtClrDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtClrDate.ToolTipText = "Invalid Date !!"
        Me.DtClrDate.ValidatingType = GetType(Date)
        '
        'LblClrDate
        '
        Me.LblClrDate.AutoSize = True
        Me.LblClrDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClrDate.ForeColor = System.Drawing.Color.Blue
        Me.LblClrDate.Location = New System.Drawing.Point(259, 23)
        Me.LblClrDate.Name = "LblClrDate"
        Me.LblClrDate.Size = New System.Drawing.Size(94, 14)
        Me.LblClrDate.TabIndex = 12
        Me.LblClrDate.Text = "Date of Clearance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblClrDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDscRcpt
        '
        Me.btnDscRcpt.BackColor = System.Drawing.Color.White
        Me.btnDscRcpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDscRcpt.Location = New System.Drawing.Point(185, 3)
        Me.btnDscRcpt.Name = "btnDscRcpt"
        Me.btnDscRcpt.Size = New System.Drawing.Size(30, 20)
        Me.btnDscRcpt.TabIndex = 1000
        Me.btnDscRcpt.TabStop = False
        Me.btnDscRcpt.Text = "DSC"
        Me.btnDscRcpt.UseVisualStyleBackColor = False
        Me.btnDscRcpt.Visible = False
        '
        'btnGoforRun
        '
        Me.btnGoforRun.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGoforRun.BackColor = System.Drawing.Color.White
        Me.btnGoforRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoforRun.ForeColor = System.Drawing.Color.Black
        Me.btnGoforRun.Location = New System.Drawing.Point(165, 3)
        Me.btnGoforRun.Name = "btnGoforRun"
        Me.btnGoforRun.Size = New System.Drawing.Size(24, 20)
        Me.btnGoforRun.TabIndex = 999
        Me.btnGoforRun.TabStop = False
        Me.btnGoforRun.Text = "RK"
        Me.btnGoforRun.UseVisualStyleBackColor = False
        Me.btnGoforRun.Visible = False
        '
        'pnlBRemark
        '
        Me.pnlBRemark.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlBRemark.Controls.Add(Me.btnrmarkback)
        Me.pnlBRemark.Controls.Add(Me.txtBillRemark)
        Me.pnlBRemark.Location = New System.Drawing.Point(351, 234)
        Me.pnlBRemark.Name = "pnlBRemark"
        Me.pnlBRemark.Size = New System.Drawing.Size(433, 163)
        Me.pnlBRemark.TabIndex = 303
        Me.pnlBRemark.Visible = False
        '
        'btnrmarkback
        '
        Me.btnrmarkback.BackColor = System.Drawing.Color.Snow
        Me.btnrmarkback.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrmarkback.Location = New System.Drawing.Point(369, 138)
        Me.btnrmarkback.Name = "btnrmarkback"
        Me.btnrmarkback.Size = New System.Drawing.Size(52, 21)
        Me.btnrmarkback.TabIndex = 185
        Me.btnrmarkback.Text = "Back"
        Me.btnrmarkback.UseCompatibleTextRendering = True
        Me.btnrmarkback.UseVisualStyleBackColor = False
        '
        'txtBillRemark
        '
        Me.txtBillRemark.Location = New System.Drawing.Point(12, 12)
        Me.txtBillRemark.Multiline = True
        Me.txtBillRemark.Name = "txtBillRemark"
        Me.txtBillRemark.Size = New System.Drawing.Size(408, 122)
        Me.txtBillRemark.TabIndex = 1
        '
        'PnlMNew
        '
        Me.PnlMNew.BackColor = System.Drawing.Color.Snow
        Me.PnlMNew.Controls.Add(Me.btnRemark)
        Me.PnlMNew.Controls.Add(Me.BtnMEMod)
        Me.PnlMNew.Controls.Add(Me.BtnMENew)
        Me.PnlMNew.Controls.Add(Me.BtnMERem)
        Me.PnlMNew.Controls.Add(Me.BtnMEBack)
        Me.PnlMNew.Controls.Add(Me.Label79)
        Me.PnlMNew.Controls.Add(Me.LblTotal)
        Me.PnlMNew.Controls.Add(Me.BtnMESave)
        Me.PnlMNew.Controls.Add(Me.DgNew)
        Me.PnlMNew.Location = New System.Drawing.Point(0, 67)
        Me.PnlMNew.Name = "PnlMNew"
        Me.PnlMNew.Size = New System.Drawing.Size(800, 446)
        Me.PnlMNew.TabIndex = 497
        Me.PnlMNew.Visible = False
        '
        'btnRemark
        '
        Me.btnRemark.Location = New System.Drawing.Point(374, 411)
        Me.btnRemark.Name = "btnRemark"
        Me.btnRemark.Size = New System.Drawing.Size(102, 29)
        Me.btnRemark.TabIndex = 112
        Me.btnRemark.Text = "F8. Remark"
        '
        'BtnMEMod
        '
        Me.BtnMEMod.Location = New System.Drawing.Point(548, 411)
        Me.BtnMEMod.Name = "BtnMEMod"
        Me.BtnMEMod.Size = New System.Drawing.Size(62, 29)
        Me.BtnMEMod.TabIndex = 111
        Me.BtnMEMod.Text = "Modify"
        Me.BtnMEMod.Visible = False
        '
        'BtnMENew
        '
        Me.BtnMENew.Location = New System.Drawing.Point(486, 411)
        Me.BtnMENew.Name = "BtnMENew"
        Me.BtnMENew.Size = New System.Drawing.Size(56, 29)
        Me.BtnMENew.TabIndex = 110
        Me.BtnMENew.Text = "New"
        Me.BtnMENew.Visible = False
        '
        'BtnMERem
        '
        Me.BtnMERem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMERem.Location = New System.Drawing.Point(616, 411)
        Me.BtnMERem.Name = "BtnMERem"
        Me.BtnMERem.Size = New System.Drawing.Size(77, 29)
        Me.BtnMERem.TabIndex = 109
        Me.BtnMERem.Text = "F4. Remove"
        Me.BtnMERem.UseVisualStyleBackColor = False
        '
        'BtnMEBack
        '
        Me.BtnMEBack.BackColor = System.Drawing.Color.MistyRose
        Me.BtnMEBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnMEBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMEBack.FlatAppearance.BorderSize = 2
        Me.BtnMEBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMEBack.ForeColor = System.Drawing.Color.Black
        Me.BtnMEBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMEBack.ImageKey = "(none)"
        Me.BtnMEBack.Location = New System.Drawing.Point(14, 411)
        Me.BtnMEBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMEBack.Name = "BtnMEBack"
        Me.BtnMEBack.Size = New System.Drawing.Size(64, 29)
        Me.BtnMEBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.BtnMEBack.TabIndex = 68
        Me.BtnMEBack.Text = "Esc. Back"
        Me.BtnMEBack.UseVisualStyleBackColor = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(181, 418)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(77, 15)
        Me.Label79.TabIndex = 67
        Me.Label79.Text = "Total Amount"
        '
        'LblTotal
        '
        Me.LblTotal.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTotal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.Color.Blue
        Me.LblTotal.Location = New System.Drawing.Point(264, 414)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(87, 23)
        Me.LblTotal.TabIndex = 66
        Me.LblTotal.Text = "0"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnMESave
        '
        Me.BtnMESave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnMESave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMESave.FlatAppearance.BorderSize = 2
        Me.BtnMESave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMESave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnMESave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMESave.ImageKey = "(none)"
        Me.BtnMESave.Location = New System.Drawing.Point(699, 411)
        Me.BtnMESave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMESave.Name = "BtnMESave"
        Me.BtnMESave.Size = New System.Drawing.Size(87, 29)
        Me.BtnMESave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.BtnMESave.TabIndex = 6
        Me.BtnMESave.Text = "F10. Save" & Global.Microsoft.VisualBasic.ChrW(13)
        Me.BtnMESave.UseVisualStyleBackColor = False
        '
        'DgNew
        '
        Me.DgNew.AllowUserToResizeRows = False
        Me.DgNew.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle405.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle405.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle405.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle405.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle405.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle405.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle405.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgNew.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle405
        Me.DgNew.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgNDate, Me.DgNChqNo, Me.DgNParty, Me.DgNAmt, Me.DgNOBank, Me.DgNOBranch, Me.DgNRem, Me.DgNGType, Me.DgNPlace, Me.DgNPType, Me.DgNPTypeStr, Me.DgNPartyId, Me.DgNSrno})
        DataGridViewCellStyle406.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle406.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle406.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle406.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle406.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle406.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle406.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgNew.DefaultCellStyle = DataGridViewCellStyle406
        Me.DgNew.Location = New System.Drawing.Point(14, 10)
        Me.DgNew.MultiSelect = False
        Me.DgNew.Name = "DgNew"
        Me.DgNew.RowHeadersWidth = 10
        Me.DgNew.RowTemplate.Height = 18
        Me.DgNew.Size = New System.Drawing.Size(773, 396)
        Me.DgNew.TabIndex = 5
        '
        'DgNDate
        '
        Me.DgNDate.DataPropertyName = "Date"
        Me.DgNDate.HeaderText = "Date"
        Me.DgNDate.Name = "DgNDate"
        Me.DgNDate.Width = 75
        '
        'DgNChqNo
        '
        Me.DgNChqNo.DataPropertyName = "CHQNO"
        DataGridViewCellStyle407.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNChqNo.DefaultCellStyle = DataGridViewCellStyle407
        Me.DgNChqNo.HeaderText = "Cheque/DD #"
        Me.DgNChqNo.Name = "DgNChqNo"
        Me.DgNChqNo.Width = 90
        '
        'DgNParty
        '
        Me.DgNParty.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle408.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNParty.DefaultCellStyle = DataGridViewCellStyle408
        Me.DgNParty.HeaderText = "Account"
        Me.DgNParty.Name = "DgNParty"
        Me.DgNParty.ReadOnly = True
        Me.DgNParty.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgNParty.Width = 170
        '
        'DgNAmt
        '
        Me.DgNAmt.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle409.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNAmt.DefaultCellStyle = DataGridViewCellStyle409
        Me.DgNAmt.HeaderText = "Amount"
        Me.DgNAmt.Name = "DgNAmt"
        Me.DgNAmt.Width = 80
        '
        'DgNOBank
        '
        Me.DgNOBank.DataPropertyName = "OBank"
        Me.DgNOBank.HeaderText = "Bank"
        Me.DgNOBank.Name = "DgNOBank"
        '
        'DgNOBranch
        '
        Me.DgNOBranch.DataPropertyName = "OBranch"
        Me.DgNOBranch.HeaderText = "Branch"
        Me.DgNOBranch.Name = "DgNOBranch"
        Me.DgNOBranch.Width = 90
        '
        'DgNRem
        '
        Me.DgNRem.DataPropertyName = "REMARK"
        DataGridViewCellStyle410.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNRem.DefaultCellStyle = DataGridViewCellStyle410
        Me.DgNRem.HeaderText = "Remark"
        Me.DgNRem.Name = "DgNRem"
        Me.DgNRem.Width = 150
        '
        'DgNGType
        '
        Me.DgNGType.HeaderText = "GST Type"
        Me.DgNGType.Name = "DgNGType"
        Me.DgNGType.ReadOnly = True
        '
        'DgNPlace
        '
        Me.DgNPlace.HeaderText = "Supply Type"
        Me.DgNPlace.Name = "DgNPlace"
        Me.DgNPlace.ReadOnly = True
        '
        'DgNPType
        '
        Me.DgNPType.HeaderText = "PType"
        Me.DgNPType.Name = "DgNPType"
        Me.DgNPType.Visible = False
        '
        'DgNPTypeStr
        '
        Me.DgNPTypeStr.HeaderText = "PTypeStr"
        Me.DgNPTypeStr.Name = "DgNPTypeStr"
        Me.DgNPTypeStr.Visible = False
        '
        'DgNPartyId
        '
        Me.DgNPartyId.HeaderText = "PartyID"
        Me.DgNPartyId.Name = "DgNPartyId"
        Me.DgNPartyId.Visible = False
        '
        'DgNSrno
        '
        Me.DgNSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle411.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgNSrno.DefaultCellStyle = DataGridViewCellStyle411
        Me.DgNSrno.HeaderText = "SrNo"
        Me.DgNSrno.Name = "DgNSrno"
        Me.DgNSrno.ReadOnly = True
        Me.DgNSrno.Visible = False
        Me.DgNSrno.Width = 56
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.LightCyan
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnrefBal)
        Me.PnlParty.Controls.Add(Me.Label84)
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.cmbPcat)
        Me.PnlParty.Controls.Add(Me.DgParty)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label80)
        Me.PnlParty.Controls.Add(Me.BtnPNew)
        Me.PnlParty.Controls.Add(Me.BtnPMod)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Acces
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(259, 65)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(541, 448)
        Me.PnlParty.TabIndex = 526
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnrefBal
        '
        Me.btnrefBal.BackColor = System.Drawing.Color.Honeydew
        Me.btnrefBal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefBal.Location = New System.Drawing.Point(478, 397)
        Me.btnrefBal.Name = "btnrefBal"
        Me.btnrefBal.Size = New System.Drawing.Size(58, 44)
        Me.btnrefBal.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.btnrefBal.TabIndex = 571
        Me.btnrefBal.Text = "Refresh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Balance"
        Me.btnrefBal.UseVisualStyleBackColor = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(327, 401)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(31, 13)
        Me.Label84.TabIndex = 570
        Me.Label84.Text = "Type"
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(277, 419)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.btnAll.TabIndex = 569
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(224, 419)
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.btnfilter.TabIndex = 568
        Me.btnfilter.Text = "Query"
        Me.btnfilter.UseVisualStyleBackColor = False
        '
        'cmbPcat
        '
        Me.cmbPcat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPcat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPcat.FormattingEnabled = True
        Me.cmbPcat.Items.AddRange(New Object() {"All", "Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs", "TDS", "EPF", "PT", "Fixed Asset", "e-Commerce operator", "Capital A/c", "Trade Expense", "Job Expense"})
        Me.cmbPcat.Location = New System.Drawing.Point(329, 419)
        Me.cmbPcat.Name = "cmbPcat"
        Me.cmbPcat.Size = New System.Drawing.Size(87, 22)
        Me.cmbPcat.TabIndex = 567
        '
        'DgParty
        '
        Me.DgParty.AllowUserToAddRows = False
        Me.DgParty.AllowUserToResizeRows = False
        Me.DgParty.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle412.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle412.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle412.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle412.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle412.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle412.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle412.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle412
        Me.DgParty.ColumnHeadersHeight = 25
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        DataGridViewCellStyle413.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle413.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle413.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle413.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle413.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle413.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle413.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgParty.DefaultCellStyle = DataGridViewCellStyle413
        Me.DgParty.Location = New System.Drawing.Point(-1, -2)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.ReadOnly = True
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle414.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle414
        Me.DgParty.Size = New System.Drawing.Size(541, 394)
        Me.DgParty.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle415.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle415
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 225
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        Me.DgPTypeStr.Width = 75
        '
        'DgPGSTNO
        '
        Me.DgPGSTNO.DataPropertyName = "GSTNO"
        Me.DgPGSTNO.HeaderText = "GST No."
        Me.DgPGSTNO.Name = "DgPGSTNO"
        Me.DgPGSTNO.ReadOnly = True
        Me.DgPGSTNO.Width = 130
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle416.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle416
        Me.DgPCLBAL.HeaderText = "Balance"
        Me.DgPCLBAL.Name = "DgPCLBAL"
        Me.DgPCLBAL.ReadOnly = True
        '
        'DgPArea
        '
        Me.DgPArea.DataPropertyName = "PArea"
        Me.DgPArea.HeaderText = "Area"
        Me.DgPArea.Name = "DgPArea"
        Me.DgPArea.ReadOnly = True
        '
        'DgPCity
        '
        Me.DgPCity.DataPropertyName = "PCity"
        Me.DgPCity.HeaderText = "City"
        Me.DgPCity.Name = "DgPCity"
        Me.DgPCity.ReadOnly = True
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle417.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle417
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'BtnPartyBack
        '
        Me.BtnPartyBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyBack.FlatAppearance.BorderSize = 2
        Me.BtnPartyBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyBack.ImageKey = "(none)"
        Me.BtnPartyBack.Location = New System.Drawing.Point(48, 420)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 21)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(107, 420)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(115, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(106, 400)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 13)
        Me.Label80.TabIndex = 112
        Me.Label80.Text = "Search"
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPNew.Location = New System.Drawing.Point(427, 397)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(48, 21)
        Me.BtnPNew.TabIndex = 110
        Me.BtnPNew.Text = "New"
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPMod.Location = New System.Drawing.Point(427, 420)
        Me.BtnPMod.Name = "BtnPMod"
        Me.BtnPMod.Size = New System.Drawing.Size(48, 21)
        Me.BtnPMod.TabIndex = 111
        Me.BtnPMod.Text = "Modify"
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'DgPlaceHelp
        '
        Me.DgPlaceHelp.AllowUserToAddRows = False
        Me.DgPlaceHelp.AllowUserToResizeRows = False
        Me.DgPlaceHelp.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle418.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle418.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle418.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle418.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle418.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle418.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle418.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPlaceHelp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle418
        Me.DgPlaceHelp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgCPlace})
        DataGridViewCellStyle419.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle419.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle419.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle419.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle419.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle419.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle419.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgPlaceHelp.DefaultCellStyle = DataGridViewCellStyle419
        Me.DgPlaceHelp.Location = New System.Drawing.Point(703, 77)
        Me.DgPlaceHelp.MultiSelect = False
        Me.DgPlaceHelp.Name = "DgPlaceHelp"
        Me.DgPlaceHelp.RowHeadersVisible = False
        Me.DgPlaceHelp.RowHeadersWidth = 10
        Me.DgPlaceHelp.RowTemplate.Height = 18
        Me.DgPlaceHelp.Size = New System.Drawing.Size(84, 93)
        Me.DgPlaceHelp.TabIndex = 540
        Me.DgPlaceHelp.Visible = False
        '
        'DgCPlace
        '
        Me.DgCPlace.HeaderText = "Place Type"
        Me.DgCPlace.Name = "DgCPlace"
        Me.DgCPlace.ReadOnly = True
        Me.DgCPlace.Width = 80
        '
        'DgGTypeHelp
        '
        Me.DgGTypeHelp.AllowUserToAddRows = False
        Me.DgGTypeHelp.AllowUserToResizeRows = False
        Me.DgGTypeHelp.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle420.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle420.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle420.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle420.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle420.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle420.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle420.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGTypeHelp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle420
        Me.DgGTypeHelp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGTypeStr})
        DataGridViewCellStyle421.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle421.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle421.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle421.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle421.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle421.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle421.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgGTypeHelp.DefaultCellStyle = DataGridViewCellStyle421
        Me.DgGTypeHelp.Location = New System.Drawing.Point(664, 77)
        Me.DgGTypeHelp.MultiSelect = False
        Me.DgGTypeHelp.Name = "DgGTypeHelp"
        Me.DgGTypeHelp.RowHeadersVisible = False
        Me.DgGTypeHelp.RowHeadersWidth = 10
        Me.DgGTypeHelp.RowTemplate.Height = 18
        Me.DgGTypeHelp.Size = New System.Drawing.Size(123, 124)
        Me.DgGTypeHelp.TabIndex = 539
        Me.DgGTypeHelp.Visible = False
        '
        'DgGTypeStr
        '
        Me.DgGTypeStr.HeaderText = "GST Type"
        Me.DgGTypeStr.Name = "DgGTypeStr"
        Me.DgGTypeStr.ReadOnly = True
        Me.DgGTypeStr.Width = 120
        '
        'PnlViewRem
        '
        Me.PnlViewRem.BackColor = System.Drawing.Color.MintCream
        Me.PnlViewRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlViewRem.Controls.Add(Me.Label121)
        Me.PnlViewRem.Controls.Add(Me.TxtGRemarkE)
        Me.PnlViewRem.Controls.Add(Me.BtnRemBack)
        Me.PnlViewRem.Controls.Add(Me.Label103)
        Me.PnlViewRem.Location = New System.Drawing.Point(0, 222)
        Me.PnlViewRem.Name = "PnlViewRem"
        Me.PnlViewRem.Size = New System.Drawing.Size(800, 136)
        Me.PnlViewRem.TabIndex = 541
        Me.PnlViewRem.Visible = False
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.MintCream
        Me.Label121.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(31, 114)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(708, 19)
        Me.Label121.TabIndex = 494
        Me.Label121.Text = "Press 'Enter' for new line. Press 'TAB' to move on back button."
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtGRemarkE
        '
        Me.TxtGRemarkE.ActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemarkE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.AllowHelp = False
        Me.TxtGRemarkE.AllowsNegative = False
        Me.TxtGRemarkE.AllowsSpaces = True
        Me.TxtGRemarkE.AllowType = False
        Me.TxtGRemarkE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.ProperCase
        Me.TxtGRemarkE.BackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.CharCase = True
        Me.TxtGRemarkE.conStr = Nothing
        Me.TxtGRemarkE.DecimalsPlaces = CType(0, Short)
        Me.TxtGRemarkE.EnableHelpButton = False
        Me.TxtGRemarkE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGRemarkE.ForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.HasParentCntrl = True
        Me.TxtGRemarkE.HelpFieldName = ""
        Me.TxtGRemarkE.HelpImage = Nothing
        Me.TxtGRemarkE.HelpKeyField = ""
        Me.TxtGRemarkE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemarkE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.Location = New System.Drawing.Point(29, 41)
        Me.TxtGRemarkE.MaxValue = 999999999999999.0R
        Me.TxtGRemarkE.MinValue = 0.0R
        Me.TxtGRemarkE.Multiline = True
        Me.TxtGRemarkE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Negative
        Me.TxtGRemarkE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.phone
        Me.TxtGRemarkE.Name = "TxtGRemarkE"
        Me.TxtGRemarkE.OpenHelpUp = False
        Me.TxtGRemarkE.PinCode = False
        Me.TxtGRemarkE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGRemarkE.Size = New System.Drawing.Size(705, 72)
        Me.TxtGRemarkE.TabIndex = 1
        Me.TxtGRemarkE.TableName = ""
        '
        'BtnRemBack
        '
        Me.BtnRemBack.BackColor = System.Drawing.Color.White
        Me.BtnRemBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRemBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnRemBack.FlatAppearance.BorderSize = 0
        Me.BtnRemBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnRemBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnRemBack.Location = New System.Drawing.Point(742, 89)
        Me.BtnRemBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRemBack.Name = "BtnRemBack"
        Me.BtnRemBack.Size = New System.Drawing.Size(42, 26)
        Me.BtnRemBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.DesignFit
        Me.BtnRemBack.TabIndex = 2
        Me.BtnRemBack.Text = "Back"
        Me.BtnRemBack.UseVisualStyleBackColor = False
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Gainsboro
        Me.Label103.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label103.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(0, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(798, 31)
        Me.Label103.TabIndex = 101
        Me.Label103.Text = "REMARK"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUpdateGrid
        '
        Me.lblUpdateGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblUpdateGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateGrid.ForeColor = System.Drawing.Color.Blue
        Me.lblUpdateGrid.Location = New System.Drawing.Point(513, 5)
        Me.lblUpdateGrid.Name = "lblUpdateGrid"
        Me.lblUpdateGrid.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblUpdateGrid.Size = New System.Drawing.Size(254, 19)
        Me.lblUpdateGrid.TabIndex = 576
        Me.lblUpdateGrid.Text = "update"
        Me.lblUpdateGrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUpdateGrid.Visible = False
        '
        'btnULed1
        '
        Me.btnULed1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.FlatAppearance.BorderSize = 0
        Me.btnULed1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnULed1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnULed1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnULed1.Location = New System.Drawing.Point(4, 1)
        Me.btnULed1.Name = "btnULed1"
        Me.btnULed1.Size = New System.Drawing.Size(94, 22)
        Me.btnULed1.TabIndex = 1002
        Me.btnULed1.TabStop = False
        Me.btnULed1.Text = "PARTY LEDGER"
        Me.btnULed1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnULed1.UseVisualStyleBackColor = False
        Me.btnULed1.Visible = False
        '
        'btnUL1
        '
        Me.btnUL1.BackColor = System.Drawing.Color.White
        Me.btnUL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUL1.Location = New System.Drawing.Point(3, 3)
        Me.btnUL1.Name = "btnUL1"
        Me.btnUL1.Size = New System.Drawing.Size(27, 20)
        Me.btnUL1.TabIndex = 1001
        Me.btnUL1.TabStop = False
        Me.btnUL1.Text = "A20"
        Me.btnUL1.UseVisualStyleBackColor = False
        Me.btnUL1.Visible = False
        '
        'btnUAGst
        '
        Me.btnUAGst.BackColor = System.Drawing.Color.White
        Me.btnUAGst.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUAGst.Location = New System.Drawing.Point(30, 3)
        Me.btnUAGst.Name = "btnUAGst"
        Me.btnUAGst.Size = New System.Drawing.Size(27, 20)
        Me.btnUAGst.TabIndex = 1003
        Me.btnUAGst.TabStop = False
        Me.btnUAGst.Text = "G20"
    End Sub

End Class
End Namespace
