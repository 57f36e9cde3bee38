Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GEXPORTG4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RdCSV = New System.Windows.Forms.RadioButton()
        Me.RdExcel = New System.Windows.Forms.RadioButton()
        Me.PnlView = New System.Windows.Forms.Panel()
        Me.btnFileLoc = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblFileDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblFileNm = New System.Windows.Forms.Label()
        Me.BtnViewFile = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.CboQuarter = New System.Windows.Forms.ComboBox()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.PnlGST4 = New System.Windows.Forms.Panel()
        Me.BtnExport4 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkAT2 = New System.Windows.Forms.CheckBox()
        Me.ChkTXOS = New System.Windows.Forms.CheckBox()
        Me.ChkAll2 = New System.Windows.Forms.CheckBox()
        Me.ChkImps2 = New System.Windows.Forms.CheckBox()
        Me.Chkb2b2 = New System.Windows.Forms.CheckBox()
        Me.Chkb2bur2 = New System.Windows.Forms.CheckBox()
        Me.Chkcdr2 = New System.Windows.Forms.CheckBox()
        Me.Chkcdur2 = New System.Windows.Forms.CheckBox()
        Me.PnlJW4 = New System.Windows.Forms.Panel()
        Me.BtnExpJW4 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkAllJW = New System.Windows.Forms.CheckBox()
        Me.ChkMfgToJW = New System.Windows.Forms.CheckBox()
        Me.ChkJWToMfg = New System.Windows.Forms.CheckBox()
        Me.pnlRate = New System.Windows.Forms.Panel()
        Me.rdPurchaseRate = New System.Windows.Forms.RadioButton()
        Me.rdJobRate = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.PnlView.SuspendLayout()
        Me.PnlGST4.SuspendLayout()
        Me.PnlJW4.SuspendLayout()
        Me.pnlRate.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.RdCSV)
        Me.Panel2.Controls.Add(Me.RdExcel)
        Me.Panel2.Location = New System.Drawing.Point(585, 88)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(131, 63)
        Me.Panel2.TabIndex = 307
        '
        'RdCSV
        '
        Me.RdCSV.AutoSize = True
        Me.RdCSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCSV.Location = New System.Drawing.Point(16, 35)
        Me.RdCSV.Name = "RdCSV"
        Me.RdCSV.Size = New System.Drawing.Size(87, 19)
        Me.RdCSV.TabIndex = 10
        Me.RdCSV.TabStop = True
        Me.RdCSV.Text = "CSV format"
        Me.RdCSV.UseVisualStyleBackColor = True
        '
        'RdExcel
        '
        Me.RdExcel.AutoSize = True
        Me.RdExcel.Checked = True
        Me.RdExcel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdExcel.Location = New System.Drawing.Point(16, 10)
        Me.RdExcel.Name = "RdExcel"
        Me.RdExcel.Size = New System.Drawing.Size(92, 19)
        Me.RdExcel.TabIndex = 9
        Me.RdExcel.TabStop = True
        Me.RdExcel.Text = "Excel format"
        Me.RdExcel.UseVisualStyleBackColor = True
        '
        'PnlView
        '
        Me.PnlView.BackColor = System.Drawing.Color.White
        Me.PnlView.Controls.Add(Me.btnFileLoc)
        Me.PnlView.Controls.Add(Me.LblFileDate)
        Me.PnlView.Controls.Add(Me.Label1)
        Me.PnlView.Controls.Add(Me.LblFileNm)
        Me.PnlView.Controls.Add(Me.BtnViewFile)
        Me.PnlView.Location = New System.Drawing.Point(40, 316)
        Me.PnlView.Name = "PnlView"
        Me.PnlView.Size = New System.Drawing.Size(716, 65)
        Me.PnlView.TabIndex = 309
        Me.PnlView.Visible = False
        '
        'btnFileLoc
        '
        Me.btnFileLoc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnFileLoc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnFileLoc.FlatAppearance.BorderSize = 2
        Me.btnFileLoc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFileLoc.ForeColor = System.Drawing.Color.Black
        Me.btnFileLoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileLoc.ImageKey = "(none)"
        Me.btnFileLoc.Location = New System.Drawing.Point(621, 34)
        Me.btnFileLoc.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFileLoc.Name = "btnFileLoc"
        Me.btnFileLoc.Size = New System.Drawing.Size(77, 25)
        Me.btnFileLoc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleTwo
        Me.btnFileLoc.TabIndex = 304
        Me.btnFileLoc.Text = "Location"
        Me.btnFileLoc.UseVisualStyleBackColor = False
        '
        'LblFileDate
        '
        Me.LblFileDate.AutoSize = True
        Me.LblFileDate.BackColor = System.Drawing.Color.Transparent
        Me.LblFileDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFileDate.Location = New System.Drawing.Point(86, 37)
        Me.LblFileDate.Name = "LblFileDate"
        Me.LblFileDate.Size = New System.Drawing.Size(33, 15)
        Me.LblFileDate.TabIndex = 303
        Me.LblFileDate.Text = "Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 302
        Me.Label1.Text = "File Path"
        '
        'LblFileNm
        '
        Me.LblFileNm.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblFileNm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFileNm.Location = New System.Drawing.Point(86, 8)
        Me.LblFileNm.Name = "LblFileNm"
        Me.LblFileNm.Size = New System.Drawing.Size(522, 19)
        Me.LblFileNm.TabIndex = 301
        Me.LblFileNm.Text = "C:\"
        Me.LblFileNm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnViewFile
        '
        Me.BtnViewFile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnViewFile.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnViewFile.FlatAppearance.BorderSize = 2
        Me.BtnViewFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewFile.ForeColor = System.Drawing.Color.Black
        Me.BtnViewFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnViewFile.ImageKey = "(none)"
        Me.BtnViewFile.Location = New System.Drawing.Point(621, 5)
        Me.BtnViewFile.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnViewFile.Name = "BtnViewFile"
        Me.BtnViewFile.Size = New System.Drawing.Size(77, 25)
        Me.BtnViewFile.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleTwo
        Me.BtnViewFile.TabIndex = 300
        Me.BtnViewFile.Text = "View File"
        Me.BtnViewFile.UseVisualStyleBackColor = False
        '
        'CboQuarter
        '
        Me.CboQuarter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboQuarter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboQuarter.FormattingEnabled = True
        Me.CboQuarter.Items.AddRange(New Object() {"Apr-Jun", "July-Sep", "Oct-Dec", "Jan-Mar"})
        Me.CboQuarter.Location = New System.Drawing.Point(638, 157)
        Me.CboQuarter.Name = "CboQuarter"
        Me.CboQuarter.Size = New System.Drawing.Size(112, 23)
        Me.CboQuarter.TabIndex = 308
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
        Me.btn_exit.Location = New System.Drawing.Point(770, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleTwo
        Me.btn_exit.TabIndex = 311
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 310
        Me.LblTitle.Text = "EXPORT GSTR4 DATA"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(586, 161)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(48, 15)
        Me.Label291.TabIndex = 312
        Me.Label291.Text = "Quarter"
        '
        'PnlGST4
        '
        Me.PnlGST4.Controls.Add(Me.BtnExport4)
        Me.PnlGST4.Controls.Add(Me.ChkAT2)
        Me.PnlGST4.Controls.Add(Me.ChkTXOS)
        Me.PnlGST4.Controls.Add(Me.ChkAll2)
        Me.PnlGST4.Controls.Add(Me.ChkImps2)
        Me.PnlGST4.Controls.Add(Me.Chkb2b2)
        Me.PnlGST4.Controls.Add(Me.Chkb2bur2)
        Me.PnlGST4.Controls.Add(Me.Chkcdr2)
        Me.PnlGST4.Controls.Add(Me.Chkcdur2)
        Me.PnlGST4.Location = New System.Drawing.Point(37, 72)
        Me.PnlGST4.Name = "PnlGST4"
        Me.PnlGST4.Size = New System.Drawing.Size(493, 225)
        Me.PnlGST4.TabIndex = 314
        '
        'BtnExport4
        '
        Me.BtnExport4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExport4.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExport4.FlatAppearance.BorderSize = 2
        Me.BtnExport4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport4.ForeColor = System.Drawing.Color.Maroon
        Me.BtnExport4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExport4.ImageKey = "(none)"
        Me.BtnExport4.Location = New System.Drawing.Point(394, 172)
        Me.BtnExport4.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExport4.Name = "BtnExport4"
        Me.BtnExport4.Size = New System.Drawing.Size(77, 44)
        Me.BtnExport4.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleTwo
        Me.BtnExport4.TabIndex = 301
        Me.BtnExport4.Text = "Export" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnExport4.UseVisualStyleBackColor = False
        '
        'ChkAT2
        '
        Me.ChkAT2.AutoSize = True
        Me.ChkAT2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAT2.ForeColor = System.Drawing.Color.Black
        Me.ChkAT2.Location = New System.Drawing.Point(196, 97)
        Me.ChkAT2.Name = "ChkAT2"
        Me.ChkAT2.Size = New System.Drawing.Size(100, 19)
        Me.ChkAT2.TabIndex = 8
        Me.ChkAT2.Text = "Advance Paid"
        Me.ChkAT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAT2.UseVisualStyleBackColor = True
        '
        'ChkTXOS
        '
        Me.ChkTXOS.AutoSize = True
        Me.ChkTXOS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTXOS.ForeColor = System.Drawing.Color.Black
        Me.ChkTXOS.Location = New System.Drawing.Point(196, 70)
        Me.ChkTXOS.Name = "ChkTXOS"
        Me.ChkTXOS.Size = New System.Drawing.Size(159, 19)
        Me.ChkTXOS.TabIndex = 9
        Me.ChkTXOS.Text = "Tax on outward supplies"
        Me.ChkTXOS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkTXOS.UseVisualStyleBackColor = True
        '
        'ChkAll2
        '
        Me.ChkAll2.AutoSize = True
        Me.ChkAll2.Checked = True
        Me.ChkAll2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAll2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAll2.ForeColor = System.Drawing.Color.Black
        Me.ChkAll2.Location = New System.Drawing.Point(20, 16)
        Me.ChkAll2.Name = "ChkAll2"
        Me.ChkAll2.Size = New System.Drawing.Size(47, 19)
        Me.ChkAll2.TabIndex = 1
        Me.ChkAll2.Text = "ALL"
        Me.ChkAll2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAll2.UseVisualStyleBackColor = True
        '
        'ChkImps2
        '
        Me.ChkImps2.AutoSize = True
        Me.ChkImps2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkImps2.ForeColor = System.Drawing.Color.Black
        Me.ChkImps2.Location = New System.Drawing.Point(20, 97)
        Me.ChkImps2.Name = "ChkImps2"
        Me.ChkImps2.Size = New System.Drawing.Size(112, 19)
        Me.ChkImps2.TabIndex = 7
        Me.ChkImps2.Text = "Import (Service)"
        Me.ChkImps2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkImps2.UseVisualStyleBackColor = True
        '
        'Chkb2b2
        '
        Me.Chkb2b2.AutoSize = True
        Me.Chkb2b2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2b2.ForeColor = System.Drawing.Color.Black
        Me.Chkb2b2.Location = New System.Drawing.Point(20, 43)
        Me.Chkb2b2.Name = "Chkb2b2"
        Me.Chkb2b2.Size = New System.Drawing.Size(121, 19)
        Me.Chkb2b2.TabIndex = 2
        Me.Chkb2b2.Text = "B2B (Registered)"
        Me.Chkb2b2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkb2b2.UseVisualStyleBackColor = True
        '
        'Chkb2bur2
        '
        Me.Chkb2bur2.AutoSize = True
        Me.Chkb2bur2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2bur2.ForeColor = System.Drawing.Color.Black
        Me.Chkb2bur2.Location = New System.Drawing.Point(20, 70)
        Me.Chkb2bur2.Name = "Chkb2bur2"
        Me.Chkb2bur2.Size = New System.Drawing.Size(132, 19)
        Me.Chkb2bur2.TabIndex = 3
        Me.Chkb2bur2.Text = "B2B (Unregistered)"
        Me.Chkb2bur2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkb2bur2.UseVisualStyleBackColor = True
        '
        'Chkcdr2
        '
        Me.Chkcdr2.AutoSize = True
        Me.Chkcdr2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkcdr2.ForeColor = System.Drawing.Color.Black
        Me.Chkcdr2.Location = New System.Drawing.Point(196, 16)
        Me.Chkcdr2.Name = "Chkcdr2"
        Me.Chkcdr2.Size = New System.Drawing.Size(192, 19)
        Me.Chkcdr2.TabIndex = 5
        Me.Chkcdr2.Text = "Credit/Debit Note (Registered)"
        Me.Chkcdr2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkcdr2.UseVisualStyleBackColor = True
        '
        'Chkcdur2
        '
        Me.Chkcdur2.AutoSize = True
        Me.Chkcdur2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkcdur2.ForeColor = System.Drawing.Color.Black
        Me.Chkcdur2.Location = New System.Drawing.Point(196, 43)
        Me.Chkcdur2.Name = "Chkcdur2"
        Me.Chkcdur2.Size = New System.Drawing.Size(203, 19)
        Me.Chkcdur2.TabIndex = 6
        Me.Chkcdur2.Text = "Credit/Debit Note (Unregistered)"
        Me.Chkcdur2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkcdur2.UseVisualStyleBackColor = True
        '
        'PnlJW4
        '
        Me.PnlJW4.Controls.Add(Me.pnlRate)
        Me.PnlJW4.Controls.Add(Me.BtnExpJW4)
        Me.PnlJW4.Controls.Add(Me.ChkAllJW)
        Me.PnlJW4.Controls.Add(Me.ChkMfgToJW)
        Me.PnlJW4.Controls.Add(Me.ChkJWToMfg)
        Me.PnlJW4.Location = New System.Drawing.Point(37, 72)
        Me.PnlJW4.Name = "PnlJW4"
        Me.PnlJW4.Size = New System.Drawing.Size(493, 225)
        Me.PnlJW4.TabIndex = 529
        Me.PnlJW4.Visible = False
        '
        'BtnExpJW4
        '
        Me.BtnExpJW4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExpJW4.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExpJW4.FlatAppearance.BorderSize = 2
        Me.BtnExpJW4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExpJW4.ForeColor = System.Drawing.Color.Maroon
        Me.BtnExpJW4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExpJW4.ImageKey = "(none)"
        Me.BtnExpJW4.Location = New System.Drawing.Point(394, 172)
        Me.BtnExpJW4.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExpJW4.Name = "BtnExpJW4"
        Me.BtnExpJW4.Size = New System.Drawing.Size(77, 44)
        Me.BtnExpJW4.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleTwo
        Me.BtnExpJW4.TabIndex = 301
        Me.BtnExpJW4.Text = "Export" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnExpJW4.UseVisualStyleBackColor = False
        '
        'ChkAllJW
        '
        Me.ChkAllJW.AutoSize = True
        Me.ChkAllJW.Checked = True
        Me.ChkAllJW.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAllJW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAllJW.ForeColor = System.Drawing.Color.Black
        Me.ChkAllJW.Location = New System.Drawing.Point(20, 16)
        Me.ChkAllJW.Name = "ChkAllJW"
        Me.ChkAllJW.Size = New System.Drawing.Size(47, 19)
        Me.ChkAllJW.TabIndex = 1
        Me.ChkAllJW.Text = "ALL"
        Me.ChkAllJW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAllJW.UseVisualStyleBackColor = True
        '
        'ChkMfgToJW
        '
        Me.ChkMfgToJW.AutoSize = True
        Me.ChkMfgToJW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMfgToJW.ForeColor = System.Drawing.Color.Black
        Me.ChkMfgToJW.Location = New System.Drawing.Point(20, 43)
        Me.ChkMfgToJW.Name = "ChkMfgToJW"
        Me.ChkMfgToJW.Size = New System.Drawing.Size(173, 19)
        Me.ChkMfgToJW.TabIndex = 2
        Me.ChkMfgToJW.Text = "Manufacturer to Job worker"
        Me.ChkMfgToJW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkMfgToJW.UseVisualStyleBackColor = True
        '
        'ChkJWToMfg
        '
        Me.ChkJWToMfg.AutoSize = True
        Me.ChkJWToMfg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkJWToMfg.ForeColor = System.Drawing.Color.Black
        Me.ChkJWToMfg.Location = New System.Drawing.Point(20, 70)
        Me.ChkJWToMfg.Name = "ChkJWToMfg"
        Me.ChkJWToMfg.Size = New System.Drawing.Size(173, 19)
        Me.ChkJWToMfg.TabIndex = 3
        Me.ChkJWToMfg.Text = "Job worker to Manufacturer"
        Me.ChkJWToMfg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkJWToMfg.UseVisualStyleBackColor = True
        '
        'pnlRate
        '
        Me.pnlRate.BackColor = System.Drawing.Color.White
        Me.pnlRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRate.Controls.Add(Me.Label2)
        Me.pnlRate.Controls.Add(Me.rdJobRate)
        Me.pnlRate.Controls.Add(Me.rdPurchaseRate)
        Me.pnlRate.Location = New System.Drawing.Point(196, 122)
        Me.pnlRate.Name = "pnlRate"
        Me.pnlRate.Size = New System.Drawing.Size(159, 80)
        Me.pnlRate.TabIndex = 308
        '
        'rdPurchaseRate
        '
        Me.rdPurchaseRate.AutoSize = True
        Me.rdPurchaseRate.Checked = True
        Me.rdPurchaseRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPurchaseRate.Location = New System.Drawing.Point(16, 26)
        Me.rdPurchaseRate.Name = "rdPurchaseRate"
        Me.rdPurchaseRate.Size = New System.Drawing.Size(101, 18)
        Me.rdPurchaseRate.TabIndex = 10
        Me.rdPurchaseRate.TabStop = True
        Me.rdPurchaseRate.Text = "Purchase Value"
        Me.rdPurchaseRate.UseVisualStyleBackColor = True
        '
        'rdJobRate
        '
        Me.rdJobRate.AutoSize = True
        Me.rdJobRate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdJobRate.Location = New System.Drawing.Point(16, 52)
        Me.rdJobRate.Name = "rdJobRate"
        Me.rdJobRate.Size = New System.Drawing.Size(75, 18)
        Me.rdJobRate.TabIndex = 9
        Me.rdJobRate.Text = "JOB Value"
        Me.rdJobRate.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 20)
        Me.Label2.TabIndex = 305
        Me.Label2.Text = "JOB Expense Entry"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GEXPORTG4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlView)
        Me.Controls.Add(Me.CboQuarter)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.Label291)
        Me.Controls.Add(Me.PnlJW4)
        Me.Controls.Add(Me.PnlGST4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GEXPORTG4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GEXPORTG4"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlView.ResumeLayout(False)
        Me.PnlView.PerformLayout()
        Me.PnlGST4.ResumeLayout(False)
        Me.PnlGST4.PerformLayout()
        Me.PnlJW4.ResumeLayout(False)
        Me.PnlJW4.PerformLayout()
        Me.pnlRate.ResumeLayout(False)
        Me.pnlRate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As Panel
End Class
End Namespace
