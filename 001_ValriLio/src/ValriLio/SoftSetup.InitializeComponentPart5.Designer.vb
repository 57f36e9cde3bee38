Namespace ValriLio
Partial Class SoftSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoftSetup))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnUDel.Location = New System.Drawing.Point(669, 205)
        Me.BtnUDel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUDel.Name = "BtnUDel"
        Me.BtnUDel.Size = New System.Drawing.Size(84, 27)
        Me.BtnUDel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnUDel.TabIndex = 286
        Me.BtnUDel.Text = "F4. Remove"
        Me.BtnUDel.UseVisualStyleBackColor = False
        Me.BtnUView.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnUView.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUView.FlatAppearance.BorderSize = 2
        Me.BtnUView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUView.ImageKey = "(none)"
        Me.BtnUView.Location = New System.Drawing.Point(444, 205)
        Me.BtnUView.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUView.Name = "BtnUView"
        Me.BtnUView.Size = New System.Drawing.Size(92, 27)
        Me.BtnUView.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnUView.TabIndex = 284
        Me.BtnUView.Text = "F5. View/Edit"
        Me.BtnUView.UseVisualStyleBackColor = False
        '
        'DgUForm
        '
        Me.DgUForm.AllowUserToAddRows = False
        Me.DgUForm.AllowUserToResizeRows = False
        Me.DgUForm.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgUForm.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DgUForm.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgUForm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DgUForm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgFormNm, Me.DgDesc, Me.DgFileNm, Me.DgCopyFrom, Me.DgDSrno})
        Me.DgUForm.Location = New System.Drawing.Point(1, 2)
        Me.DgUForm.MultiSelect = False
        Me.DgUForm.Name = "DgUForm"
        Me.DgUForm.ReadOnly = True
        Me.DgUForm.RowHeadersWidth = 10
        Me.DgUForm.RowTemplate.Height = 18
        Me.DgUForm.Size = New System.Drawing.Size(754, 197)
        Me.DgUForm.TabIndex = 103
        '
        'DgFormNm
        '
        Me.DgFormNm.HeaderText = "Format Name"
        Me.DgFormNm.Name = "DgFormNm"
        Me.DgFormNm.ReadOnly = True
        Me.DgFormNm.Width = 150
        '
        'DgDesc
        '
        Me.DgDesc.HeaderText = "Description"
        Me.DgDesc.Name = "DgDesc"
        Me.DgDesc.ReadOnly = True
        Me.DgDesc.Width = 450
        '
        'DgFileNm
        '
        Me.DgFileNm.HeaderText = "File Name"
        Me.DgFileNm.Name = "DgFileNm"
        Me.DgFileNm.ReadOnly = True
        '
        'DgCopyFrom
        '
        Me.DgCopyFrom.HeaderText = "Copy From"
        Me.DgCopyFrom.Name = "DgCopyFrom"
        Me.DgCopyFrom.ReadOnly = True
        Me.DgCopyFrom.Width = 40
        '
        'DgDSrno
        '
        Me.DgDSrno.HeaderText = "Srno"
        Me.DgDSrno.Name = "DgDSrno"
        Me.DgDSrno.ReadOnly = True
        Me.DgDSrno.Width = 30
        '
        'BtnUBack
        '
        Me.BtnUBack.BackColor = System.Drawing.Color.White
        Me.BtnUBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnUBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUBack.FlatAppearance.BorderSize = 0
        Me.BtnUBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnUBack.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUBack.ForeColor = System.Drawing.Color.Red
        Me.BtnUBack.Location = New System.Drawing.Point(770, 1)
        Me.BtnUBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUBack.Name = "BtnUBack"
        Me.BtnUBack.Size = New System.Drawing.Size(25, 25)
        Me.BtnUBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnUBack.TabIndex = 105
        Me.BtnUBack.TabStop = False
        Me.BtnUBack.Text = "X"
        Me.BtnUBack.UseVisualStyleBackColor = False
        Me.BtnUBack.Visible = False
        '
        'LblDetText
        '
        Me.LblDetText.BackColor = System.Drawing.Color.Gainsboro
        Me.LblDetText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblDetText.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDetText.Location = New System.Drawing.Point(0, 0)
        Me.LblDetText.Name = "LblDetText"
        Me.LblDetText.Size = New System.Drawing.Size(798, 27)
        Me.LblDetText.TabIndex = 104
        Me.LblDetText.Text = "USER BILL FORMAT"
        Me.LblDetText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlBillhelp
        '
        Me.PnlBillhelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlBillhelp.Controls.Add(Me.BtnBCopy)
        Me.PnlBillhelp.Controls.Add(Me.BtnBillBack)
        Me.PnlBillhelp.Controls.Add(Me.Label66)
        Me.PnlBillhelp.Controls.Add(Me.DgBM)
        Me.PnlBillhelp.Location = New System.Drawing.Point(74, 34)
        Me.PnlBillhelp.Name = "PnlBillhelp"
        Me.PnlBillhelp.Size = New System.Drawing.Size(652, 481)
        Me.PnlBillhelp.TabIndex = 364
        Me.PnlBillhelp.Visible = False
        '
        'BtnBCopy
        '
        Me.BtnBCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBCopy.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBCopy.FlatAppearance.BorderSize = 2
        Me.BtnBCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBCopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBCopy.ImageKey = "(none)"
        Me.BtnBCopy.Location = New System.Drawing.Point(549, -2)
        Me.BtnBCopy.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBCopy.Name = "BtnBCopy"
        Me.BtnBCopy.Size = New System.Drawing.Size(50, 27)
        Me.BtnBCopy.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnBCopy.TabIndex = 289
        Me.BtnBCopy.Text = "Copy"
        Me.BtnBCopy.UseVisualStyleBackColor = False
        '
        'BtnBillBack
        '
        Me.BtnBillBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBillBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBillBack.FlatAppearance.BorderSize = 2
        Me.BtnBillBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBillBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBillBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBillBack.ImageKey = "(none)"
        Me.BtnBillBack.Location = New System.Drawing.Point(602, -2)
        Me.BtnBillBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBillBack.Name = "BtnBillBack"
        Me.BtnBillBack.Size = New System.Drawing.Size(50, 27)
        Me.BtnBillBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnBillBack.TabIndex = 286
        Me.BtnBillBack.Text = "Back"
        Me.BtnBillBack.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label66.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(0, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(650, 25)
        Me.Label66.TabIndex = 287
        Me.Label66.Text = "BILL MACRO HELP"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgBM
        '
        Me.DgBM.AllowUserToAddRows = False
        Me.DgBM.AllowUserToResizeRows = False
        Me.DgBM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgBM.BackgroundColor = System.Drawing.Color.Honeydew
        Me.DgBM.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgBM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DgBM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgBMacNm, Me.DgBMacDes})
        Me.DgBM.Location = New System.Drawing.Point(7, 29)
        Me.DgBM.MultiSelect = False
        Me.DgBM.Name = "DgBM"
        Me.DgBM.ReadOnly = True
        Me.DgBM.RowHeadersWidth = 10
        Me.DgBM.RowTemplate.Height = 18
        Me.DgBM.Size = New System.Drawing.Size(636, 447)
        Me.DgBM.TabIndex = 103
        '
        'DgBMacNm
        '
        Me.DgBMacNm.HeaderText = "Macro Name"
        Me.DgBMacNm.Name = "DgBMacNm"
        Me.DgBMacNm.ReadOnly = True
        '
        'DgBMacDes
        '
        Me.DgBMacDes.HeaderText = "Macro Description"
        Me.DgBMacDes.Name = "DgBMacDes"
        Me.DgBMacDes.ReadOnly = True
        Me.DgBMacDes.Width = 500
        '
        'pnlPath
        '
        Me.pnlPath.BackColor = System.Drawing.Color.Lavender
        Me.pnlPath.Controls.Add(Me.Label28)
        Me.pnlPath.Controls.Add(Me.txtIEPath)
        Me.pnlPath.Controls.Add(Me.btnIeBrw)
        Me.pnlPath.Controls.Add(Me.bankPath)
        Me.pnlPath.Controls.Add(Me.Label24)
        Me.pnlPath.Controls.Add(Me.txtPdfPath)
        Me.pnlPath.Controls.Add(Me.btnPBrw)
        Me.pnlPath.Controls.Add(Me.Label22)
        Me.pnlPath.Controls.Add(Me.txtWPath)
        Me.pnlPath.Controls.Add(Me.btnWBrw)
        Me.pnlPath.Controls.Add(Me.Label17)
        Me.pnlPath.Controls.Add(Me.txtXLSPath)
        Me.pnlPath.Controls.Add(Me.BtnXBrw)
        Me.pnlPath.Location = New System.Drawing.Point(0, 30)
        Me.pnlPath.Name = "pnlPath"
        Me.pnlPath.Size = New System.Drawing.Size(800, 487)
        Me.pnlPath.TabIndex = 365
        Me.pnlPath.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(86, 186)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 13)
        Me.Label28.TabIndex = 403
        Me.Label28.Text = "IE Path"
        '
        'txtIEPath
        '
        Me.txtIEPath.BackColor = System.Drawing.Color.White
        Me.txtIEPath.ForeColor = System.Drawing.Color.Gray
        Me.txtIEPath.Location = New System.Drawing.Point(154, 183)
        Me.txtIEPath.Name = "txtIEPath"
        Me.txtIEPath.Size = New System.Drawing.Size(520, 19)
        Me.txtIEPath.TabIndex = 402
        '
        'btnIeBrw
        '
        Me.btnIeBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.btnIeBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIeBrw.FlatAppearance.BorderSize = 3
        Me.btnIeBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIeBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnIeBrw.Location = New System.Drawing.Point(680, 182)
        Me.btnIeBrw.Name = "btnIeBrw"
        Me.btnIeBrw.Size = New System.Drawing.Size(26, 20)
        Me.btnIeBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnIeBrw.TabIndex = 401
        Me.btnIeBrw.TabStop = False
        Me.btnIeBrw.Text = "..."
        Me.btnIeBrw.UseVisualStyleBackColor = True
        '
        'bankPath
        '
        Me.bankPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bankPath.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.bankPath.FlatAppearance.BorderSize = 2
        Me.bankPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankPath.ForeColor = System.Drawing.Color.Maroon
        Me.bankPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bankPath.ImageKey = "(none)"
        Me.bankPath.Location = New System.Drawing.Point(721, 18)
        Me.bankPath.Margin = New System.Windows.Forms.Padding(0)
        Me.bankPath.Name = "bankPath"
        Me.bankPath.Size = New System.Drawing.Size(52, 22)
        Me.bankPath.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.bankPath.TabIndex = 400
        Me.bankPath.Text = "Back"
        Me.bankPath.UseVisualStyleBackColor = False
        Me.bankPath.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(86, 153)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 13)
        Me.Label24.TabIndex = 399
        Me.Label24.Text = "PDF Path"
        '
        'txtPdfPath
        '
        Me.txtPdfPath.BackColor = System.Drawing.Color.White
        Me.txtPdfPath.ForeColor = System.Drawing.Color.Gray
        Me.txtPdfPath.Location = New System.Drawing.Point(154, 150)
        Me.txtPdfPath.Name = "txtPdfPath"
        Me.txtPdfPath.Size = New System.Drawing.Size(520, 19)
        Me.txtPdfPath.TabIndex = 398
        '
        'btnPBrw
        '
        Me.btnPBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.btnPBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPBrw.FlatAppearance.BorderSize = 3
        Me.btnPBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPBrw.Location = New System.Drawing.Point(680, 149)
        Me.btnPBrw.Name = "btnPBrw"
        Me.btnPBrw.Size = New System.Drawing.Size(26, 20)
        Me.btnPBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnPBrw.TabIndex = 397
        Me.btnPBrw.TabStop = False
        Me.btnPBrw.Text = "..."
        Me.btnPBrw.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(86, 121)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 13)
        Me.Label22.TabIndex = 396
        Me.Label22.Text = "Word Path"
        '
        'txtWPath
        '
        Me.txtWPath.BackColor = System.Drawing.Color.White
        Me.txtWPath.ForeColor = System.Drawing.Color.Gray
        Me.txtWPath.Location = New System.Drawing.Point(154, 118)
        Me.txtWPath.Name = "txtWPath"
        Me.txtWPath.Size = New System.Drawing.Size(520, 19)
        Me.txtWPath.TabIndex = 395
        '
        'btnWBrw
        '
        Me.btnWBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.btnWBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWBrw.FlatAppearance.BorderSize = 3
        Me.btnWBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWBrw.Location = New System.Drawing.Point(680, 117)
        Me.btnWBrw.Name = "btnWBrw"
        Me.btnWBrw.Size = New System.Drawing.Size(26, 20)
        Me.btnWBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnWBrw.TabIndex = 394
        Me.btnWBrw.TabStop = False
        Me.btnWBrw.Text = "..."
        Me.btnWBrw.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(86, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 393
        Me.Label17.Text = "Excel Path"
        '
        'txtXLSPath
        '
        Me.txtXLSPath.BackColor = System.Drawing.Color.White
        Me.txtXLSPath.ForeColor = System.Drawing.Color.Gray
        Me.txtXLSPath.Location = New System.Drawing.Point(154, 84)
        Me.txtXLSPath.Name = "txtXLSPath"
        Me.txtXLSPath.Size = New System.Drawing.Size(520, 19)
        Me.txtXLSPath.TabIndex = 392
        '
        'BtnXBrw
        '
        Me.BtnXBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnXBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnXBrw.FlatAppearance.BorderSize = 3
        Me.BtnXBrw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnXBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnXBrw.Location = New System.Drawing.Point(680, 83)
        Me.BtnXBrw.Name = "BtnXBrw"
        Me.BtnXBrw.Size = New System.Drawing.Size(26, 20)
        Me.BtnXBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnXBrw.TabIndex = 391
        Me.BtnXBrw.TabStop = False
        Me.BtnXBrw.Text = "..."
        Me.BtnXBrw.UseVisualStyleBackColor = True
        '
        'OpenFilePath
        '
        Me.OpenFilePath.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.OldLace
        Me.Panel1.Controls.Add(Me.chkDelJV)
        Me.Panel1.Controls.Add(Me.ChkManual)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.RdFRepI)
        Me.Panel1.Controls.Add(Me.PnlAClStock)
        Me.Panel1.Controls.Add(Me.RdFRepA)
        Me.Panel1.Location = New System.Drawing.Point(408, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(381, 126)
        Me.Panel1.TabIndex = 1
        '
        'chkDelJV
        '
        Me.chkDelJV.AutoSize = True
        Me.chkDelJV.Checked = True
        Me.chkDelJV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDelJV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDelJV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkDelJV.Location = New System.Drawing.Point(193, 76)
        Me.chkDelJV.Name = "chkDelJV"
        Me.chkDelJV.Size = New System.Drawing.Size(185, 18)
        Me.chkDelJV.TabIndex = 247
        Me.chkDelJV.TabStop = False
        Me.chkDelJV.Text = "Delete JV related to final account"
        Me.chkDelJV.UseVisualStyleBackColor = True
        '
        'ChkManual
        '
        Me.ChkManual.AutoSize = True
        Me.ChkManual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkManual.ForeColor = System.Drawing.Color.Teal
        Me.ChkManual.Location = New System.Drawing.Point(170, 3)
        Me.ChkManual.Name = "ChkManual"
        Me.ChkManual.Size = New System.Drawing.Size(206, 18)
        Me.ChkManual.TabIndex = 246
        Me.ChkManual.TabStop = False
        Me.ChkManual.Text = "Manually adjust value of Profit or loss"
        Me.ChkManual.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.btnDbNote)
        Me.Panel4.Controls.Add(Me.TxtNProf)
        Me.Panel4.Controls.Add(Me.TxtGProf)
        Me.Panel4.Controls.Add(Me.LblNProf)
        Me.Panel4.Controls.Add(Me.LblClBal)
        Me.Panel4.Controls.Add(Me.LblGProf)
        Me.Panel4.Controls.Add(Me.TxtClBal)
        Me.Panel4.Location = New System.Drawing.Point(26, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(352, 44)
        Me.Panel4.TabIndex = 221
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
        Me.btnDbNote.Location = New System.Drawing.Point(94, 1)
        Me.btnDbNote.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDbNote.Name = "btnDbNote"
        Me.btnDbNote.Size = New System.Drawing.Size(22, 17)
        Me.btnDbNote.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnDbNote.TabIndex = 363
        Me.btnDbNote.Text = "B"
        Me.btnDbNote.UseCompatibleTextRendering = True
        Me.btnDbNote.UseVisualStyleBackColor = True
        '
        'TxtNProf
        '
        Me.TxtNProf.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNProf.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNProf.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNProf.AllowHelp = False
        Me.TxtNProf.AllowsNegative = True
        Me.TxtNProf.AllowsSpaces = True
        Me.TxtNProf.AllowType = False
        Me.TxtNProf.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtNProf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNProf.CharCase = False
        Me.TxtNProf.conStr = Nothing
        Me.TxtNProf.DecimalsPlaces = CType(2, Short)
        Me.TxtNProf.EnableHelpButton = False
        Me.TxtNProf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNProf.ForeColor = System.Drawing.Color.Black
        Me.TxtNProf.HasParentCntrl = True
        Me.TxtNProf.HelpFieldName = ""
        Me.TxtNProf.HelpImage = Nothing
        Me.TxtNProf.HelpKeyField = ""
        Me.TxtNProf.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNProf.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNProf.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNProf.Location = New System.Drawing.Point(235, 18)
        Me.TxtNProf.MaxValue = 999999999999999.0R
        Me.TxtNProf.MinValue = 0.0R
        Me.TxtNProf.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtNProf.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtNProf.Name = "TxtNProf"
        Me.TxtNProf.OpenHelpUp = False
        Me.TxtNProf.PinCode = False
        Me.TxtNProf.Size = New System.Drawing.Size(109, 21)
        Me.TxtNProf.TabIndex = 216
        Me.TxtNProf.TableName = ""
        Me.TxtNProf.Text = "0"
        Me.TxtNProf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGProf
        '
        Me.TxtGProf.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGProf.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGProf.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGProf.AllowHelp = False
        Me.TxtGProf.AllowsNegative = True
        Me.TxtGProf.AllowsSpaces = True
        Me.TxtGProf.AllowType = False
        Me.TxtGProf.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtGProf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGProf.CharCase = False
        Me.TxtGProf.conStr = Nothing
        Me.TxtGProf.DecimalsPlaces = CType(2, Short)
        Me.TxtGProf.EnableHelpButton = False
        Me.TxtGProf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGProf.ForeColor = System.Drawing.Color.Black
        Me.TxtGProf.HasParentCntrl = True
        Me.TxtGProf.HelpFieldName = ""
        Me.TxtGProf.HelpImage = Nothing
        Me.TxtGProf.HelpKeyField = ""
        Me.TxtGProf.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGProf.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGProf.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGProf.Location = New System.Drawing.Point(122, 18)
        Me.TxtGProf.MaxValue = 999999999999999.0R
        Me.TxtGProf.MinValue = 0.0R
        Me.TxtGProf.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtGProf.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGProf.Name = "TxtGProf"
        Me.TxtGProf.OpenHelpUp = False
        Me.TxtGProf.PinCode = False
        Me.TxtGProf.Size = New System.Drawing.Size(109, 21)
        Me.TxtGProf.TabIndex = 215
        Me.TxtGProf.TableName = ""
        Me.TxtGProf.Text = "0"
        Me.TxtGProf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblNProf
        '
        Me.LblNProf.AutoSize = True
        Me.LblNProf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNProf.Location = New System.Drawing.Point(237, 3)
        Me.LblNProf.Name = "LblNProf"
        Me.LblNProf.Size = New System.Drawing.Size(94, 15)
        Me.LblNProf.TabIndex = 220
        Me.LblNProf.Text = "Net Profit / Loss"
        '
        'LblClBal
        '
        Me.LblClBal.AutoSize = True
        Me.LblClBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClBal.Location = New System.Drawing.Point(6, 3)
        Me.LblClBal.Name = "LblClBal"
        Me.LblClBal.Size = New System.Drawing.Size(83, 15)
        Me.LblClBal.TabIndex = 218
        Me.LblClBal.Text = "Closing Stock"
        '
        'LblGProf
        '
        Me.LblGProf.AutoSize = True
        Me.LblGProf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGProf.Location = New System.Drawing.Point(120, 3)
        Me.LblGProf.Name = "LblGProf"
        Me.LblGProf.Size = New System.Drawing.Size(109, 15)
        Me.LblGProf.TabIndex = 219
        Me.LblGProf.Text = "Gross Profit / Loss"
        '
        'TxtClBal
        '
        Me.TxtClBal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtClBal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClBal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtClBal.AllowHelp = False
        Me.TxtClBal.AllowsNegative = False
        Me.TxtClBal.AllowsSpaces = True
        Me.TxtClBal.AllowType = False
        Me.TxtClBal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtClBal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtClBal.CharCase = False
        Me.TxtClBal.conStr = Nothing
        Me.TxtClBal.DecimalsPlaces = CType(2, Short)
        Me.TxtClBal.EnableHelpButton = False
        Me.TxtClBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClBal.ForeColor = System.Drawing.Color.Black
        Me.TxtClBal.HasParentCntrl = True
        Me.TxtClBal.HelpFieldName = ""
        Me.TxtClBal.HelpImage = Nothing
        Me.TxtClBal.HelpKeyField = ""
        Me.TxtClBal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtClBal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtClBal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtClBal.Location = New System.Drawing.Point(9, 18)
        Me.TxtClBal.MaxValue = 999999999999999.0R
        Me.TxtClBal.MinValue = 0.0R
        Me.TxtClBal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtClBal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtClBal.Name = "TxtClBal"
        Me.TxtClBal.OpenHelpUp = False
        Me.TxtClBal.PinCode = False
        Me.TxtClBal.Size = New System.Drawing.Size(109, 21)
        Me.TxtClBal.TabIndex = 214
        Me.TxtClBal.TableName = ""
        Me.TxtClBal.Text = "0"
        Me.TxtClBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdFRepI
        '
        Me.RdFRepI.AutoSize = True
        Me.RdFRepI.Checked = True
        Me.RdFRepI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFRepI.Location = New System.Drawing.Point(6, 3)
        Me.RdFRepI.Name = "RdFRepI"
        Me.RdFRepI.Size = New System.Drawing.Size(148, 19)
        Me.RdFRepI.TabIndex = 1
        Me.RdFRepI.TabStop = True
        Me.RdFRepI.Text = "Prepare final accounts"
        Me.RdFRepI.UseVisualStyleBackColor = True
        '
        'PnlAClStock
        '
        Me.PnlAClStock.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlAClStock.Controls.Add(Me.btnStockSummary)
        Me.PnlAClStock.Controls.Add(Me.btnCollectCLStock)
        Me.PnlAClStock.Controls.Add(Me.Label69)
        Me.PnlAClStock.Controls.Add(Me.TxtAClBal)
        Me.PnlAClStock.Location = New System.Drawing.Point(24, 94)
        Me.PnlAClStock.Name = "PnlAClStock"
        Me.PnlAClStock.Size = New System.Drawing.Size(355, 28)
        Me.PnlAClStock.TabIndex = 527
        Me.PnlAClStock.Visible = False
        '
        'btnStockSummary
        '
        Me.btnStockSummary.BackColor = System.Drawing.Color.White
        Me.btnStockSummary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnStockSummary.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnStockSummary.FlatAppearance.BorderSize = 2
        Me.btnStockSummary.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStockSummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnStockSummary.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStockSummary.ImageKey = "(none)"
        Me.btnStockSummary.Location = New System.Drawing.Point(260, 5)
        Me.btnStockSummary.Margin = New System.Windows.Forms.Padding(0)
        Me.btnStockSummary.Name = "btnStockSummary"
        Me.btnStockSummary.Size = New System.Drawing.Size(92, 19)
        Me.btnStockSummary.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnStockSummary.TabIndex = 365
        Me.btnStockSummary.Text = "Stock Summary"
        Me.btnStockSummary.UseCompatibleTextRendering = True
        Me.btnStockSummary.UseVisualStyleBackColor = True
        '
        'btnCollectCLStock
        '
        Me.btnCollectCLStock.BackColor = System.Drawing.Color.White
        Me.btnCollectCLStock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCollectCLStock.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnCollectCLStock.FlatAppearance.BorderSize = 2
        Me.btnCollectCLStock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCollectCLStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCollectCLStock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCollectCLStock.ImageKey = "(none)"
        Me.btnCollectCLStock.Location = New System.Drawing.Point(200, 5)
        Me.btnCollectCLStock.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCollectCLStock.Name = "btnCollectCLStock"
        Me.btnCollectCLStock.Size = New System.Drawing.Size(60, 19)
        Me.btnCollectCLStock.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnCollectCLStock.TabIndex = 364
        Me.btnCollectCLStock.Text = "CL-Stock"
        Me.btnCollectCLStock.UseCompatibleTextRendering = True
        Me.btnCollectCLStock.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 7)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(83, 15)
        Me.Label69.TabIndex = 218
        Me.Label69.Text = "Closing Stock"
        '
        'TxtAClBal
        '
        Me.TxtAClBal.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAClBal.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAClBal.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAClBal.AllowHelp = False
        Me.TxtAClBal.AllowsNegative = False
        Me.TxtAClBal.AllowsSpaces = True
        Me.TxtAClBal.AllowType = False
        Me.TxtAClBal.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Caps
        Me.TxtAClBal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAClBal.CharCase = False
        Me.TxtAClBal.conStr = Nothing
        Me.TxtAClBal.DecimalsPlaces = CType(2, Short)
        Me.TxtAClBal.EnableHelpButton = False
        Me.TxtAClBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAClBal.ForeColor = System.Drawing.Color.Black
        Me.TxtAClBal.HasParentCntrl = True
        Me.TxtAClBal.HelpFieldName = ""
        Me.TxtAClBal.HelpImage = Nothing
        Me.TxtAClBal.HelpKeyField = ""
        Me.TxtAClBal.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAClBal.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAClBal.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAClBal.Location = New System.Drawing.Point(101, 4)
        Me.TxtAClBal.MaxValue = 999999999999999.0R
        Me.TxtAClBal.MinValue = 0.0R
        Me.TxtAClBal.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.TxtAClBal.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAClBal.Name = "TxtAClBal"
        Me.TxtAClBal.OpenHelpUp = False
        Me.TxtAClBal.PinCode = False
        Me.TxtAClBal.Size = New System.Drawing.Size(93, 21)
        Me.TxtAClBal.TabIndex = 214
        Me.TxtAClBal.TableName = ""
        Me.TxtAClBal.Text = "0"
        Me.TxtAClBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdFRepA
        '
        Me.RdFRepA.AutoSize = True
        Me.RdFRepA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdFRepA.Location = New System.Drawing.Point(8, 73)
        Me.RdFRepA.Name = "RdFRepA"
        Me.RdFRepA.Size = New System.Drawing.Size(137, 19)
        Me.RdFRepA.TabIndex = 2
        Me.RdFRepA.Text = "Actual final accounts"
        Me.RdFRepA.UseVisualStyleBackColor = True
        '
        'BtnDefAcBack
        '
        Me.BtnDefAcBack.BackColor = System.Drawing.Color.White
        Me.BtnDefAcBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnDefAcBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDefAcBack.FlatAppearance.BorderSize = 2
        Me.BtnDefAcBack.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDefAcBack.ForeColor = System.Drawing.Color.Red
        Me.BtnDefAcBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDefAcBack.ImageKey = "(none)"
        Me.BtnDefAcBack.Location = New System.Drawing.Point(768, 0)
        Me.BtnDefAcBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDefAcBack.Name = "BtnDefAcBack"
        Me.BtnDefAcBack.Size = New System.Drawing.Size(30, 28)
        Me.BtnDefAcBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnDefAcBack.TabIndex = 21
        Me.BtnDefAcBack.Text = "X"
        Me.BtnDefAcBack.UseVisualStyleBackColor = False
        '
        'PnlActual
        '
        Me.PnlActual.BackColor = System.Drawing.Color.White
        Me.PnlActual.Controls.Add(Me.ChkAutoCapJV)
        Me.PnlActual.Controls.Add(Me.CboClStAcc)
        Me.PnlActual.Controls.Add(Me.Label67)
        Me.PnlActual.Controls.Add(Me.CboGrClStAc)
        Me.PnlActual.Controls.Add(Me.Label65)
        Me.PnlActual.Controls.Add(Me.BtnClrJV)
        Me.PnlActual.Controls.Add(Me.BtnJV)
        Me.PnlActual.Controls.Add(Me.BtnJVAcc)
        Me.PnlActual.Controls.Add(Me.CboGrProfAc1)
        Me.PnlActual.Controls.Add(Me.Label54)
        Me.PnlActual.Controls.Add(Me.Label55)
        Me.PnlActual.Controls.Add(Me.CboPnlAcc)
        Me.PnlActual.Controls.Add(Me.Label56)
        Me.PnlActual.Controls.Add(Me.Label61)
        Me.PnlActual.Controls.Add(Me.Label60)
        Me.PnlActual.Controls.Add(Me.CboPLNtProfAc)
        Me.PnlActual.Controls.Add(Me.Label57)
        Me.PnlActual.Controls.Add(Me.CboGrProfAc)
        Me.PnlActual.Controls.Add(Me.Label58)
        Me.PnlActual.Location = New System.Drawing.Point(10, 11)
        Me.PnlActual.Name = "PnlActual"
        Me.PnlActual.Size = New System.Drawing.Size(392, 390)
        Me.PnlActual.TabIndex = 11
        Me.PnlActual.Visible = False
        '
        'ChkAutoCapJV
        '
        Me.ChkAutoCapJV.AutoSize = True
        Me.ChkAutoCapJV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAutoCapJV.ForeColor = System.Drawing.Color.Black
        Me.ChkAutoCapJV.Location = New System.Drawing.Point(133, 262)
        Me.ChkAutoCapJV.Name = "ChkAutoCapJV"
        Me.ChkAutoCapJV.Size = New System.Drawing.Size(179, 18)
        Me.ChkAutoCapJV.TabIndex = 529
        Me.ChkAutoCapJV.TabStop = False
        Me.ChkAutoCapJV.Text = "Transfer Profit/Loss to Partners"
        Me.ChkAutoCapJV.UseVisualStyleBackColor = True
        '
        'CboClStAcc
        '
        Me.CboClStAcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboClStAcc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboClStAcc.FormattingEnabled = True
        Me.CboClStAcc.Location = New System.Drawing.Point(134, 230)
        Me.CboClStAcc.Name = "CboClStAcc"
        Me.CboClStAcc.Size = New System.Drawing.Size(250, 23)
        Me.CboClStAcc.TabIndex = 525
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Snow
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(13, 234)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(85, 15)
        Me.Label67.TabIndex = 528
        Me.Label67.Text = "Stock-in-Hand"
        Me.Label67.UseMnemonic = False
        '
        'CboGrClStAc
        '
        Me.CboGrClStAc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGrClStAc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGrClStAc.FormattingEnabled = True
        Me.CboGrClStAc.Location = New System.Drawing.Point(134, 64)
        Me.CboGrClStAc.Name = "CboGrClStAc"
        Me.CboGrClStAc.Size = New System.Drawing.Size(250, 23)
        Me.CboGrClStAc.TabIndex = 524
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Snow
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(13, 68)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(100, 15)
        Me.Label65.TabIndex = 526
        Me.Label65.Text = "Closing Stock A/c"
        '
        'BtnClrJV
        '
        Me.BtnClrJV.BackColor = System.Drawing.Color.White
        Me.BtnClrJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrJV.FlatAppearance.BorderSize = 2
        Me.BtnClrJV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrJV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClrJV.Image = CType(resources.GetObject("BtnClrJV.Image"), System.Drawing.Image)
        Me.BtnClrJV.Location = New System.Drawing.Point(295, 300)
        Me.BtnClrJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrJV.Name = "BtnClrJV"
        Me.BtnClrJV.Size = New System.Drawing.Size(82, 85)
        Me.BtnClrJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnClrJV.TabIndex = 244
        Me.BtnClrJV.TabStop = False
        Me.BtnClrJV.Text = "Clear" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AUTO JV" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entry"
        Me.BtnClrJV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnClrJV.UseVisualStyleBackColor = False
        '
        'BtnJV
        '
        Me.BtnJV.BackColor = System.Drawing.Color.LavenderBlush
        Me.BtnJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJV.FlatAppearance.BorderSize = 2
        Me.BtnJV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJV.ForeColor = System.Drawing.Color.Maroon
        Me.BtnJV.Image = CType(resources.GetObject("BtnJV.Image"), System.Drawing.Image)
        Me.BtnJV.Location = New System.Drawing.Point(12, 300)
        Me.BtnJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJV.Name = "BtnJV"
        Me.BtnJV.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.BtnJV.Size = New System.Drawing.Size(82, 85)
        Me.BtnJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnJV.TabIndex = 243
        Me.BtnJV.TabStop = False
        Me.BtnJV.Text = "JV Entry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Module"
        Me.BtnJV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnJV.UseVisualStyleBackColor = False
        '
        'BtnJVAcc
        '
        Me.BtnJVAcc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnJVAcc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJVAcc.FlatAppearance.BorderSize = 2
        Me.BtnJVAcc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJVAcc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJVAcc.Image = CType(resources.GetObject("BtnJVAcc.Image"), System.Drawing.Image)
        Me.BtnJVAcc.Location = New System.Drawing.Point(129, 305)
        Me.BtnJVAcc.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJVAcc.Name = "BtnJVAcc"
        Me.BtnJVAcc.Size = New System.Drawing.Size(134, 77)
        Me.BtnJVAcc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.BtnJVAcc.TabIndex = 5
        Me.BtnJVAcc.Text = "Auto JV entry for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Annual accounts"
        Me.BtnJVAcc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnJVAcc.UseVisualStyleBackColor = False
        '
        'CboGrProfAc1
        '
        Me.CboGrProfAc1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGrProfAc1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGrProfAc1.FormattingEnabled = True
        Me.CboGrProfAc1.Location = New System.Drawing.Point(134, 119)
        Me.CboGrProfAc1.Name = "CboGrProfAc1"
        Me.CboGrProfAc1.Size = New System.Drawing.Size(250, 23)
        Me.CboGrProfAc1.TabIndex = 2
        Me.CboGrProfAc1.TabStop = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Snow
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(13, 123)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(118, 15)
        Me.Label54.TabIndex = 242
        Me.Label54.Text = "Gross Profit/Loss A/c"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(13, 177)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(371, 18)
        Me.Label55.TabIndex = 240
        Me.Label55.Text = "BALANCE SHEET"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboPnlAcc
        '
        Me.CboPnlAcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPnlAcc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPnlAcc.FormattingEnabled = True
        Me.CboPnlAcc.Location = New System.Drawing.Point(134, 201)
        Me.CboPnlAcc.Name = "CboPnlAcc"
        Me.CboPnlAcc.Size = New System.Drawing.Size(250, 23)
        Me.CboPnlAcc.TabIndex = 4
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Snow
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(13, 205)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(94, 15)
        Me.Label56.TabIndex = 239
        Me.Label56.Text = "Profit & Loss A/c"
        Me.Label56.UseMnemonic = False
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(13, 93)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(371, 18)
        Me.Label61.TabIndex = 237
        Me.Label61.Text = "PROFIT AND LOSS ACCOUNT"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
End Namespace
