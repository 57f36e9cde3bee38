Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GGEXPORT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GGEXPORT))
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlView = New System.Windows.Forms.Panel()
        Me.btnFileLoc = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblFileDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblFileNm = New System.Windows.Forms.Label()
        Me.BtnViewFile = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.Chkexp = New System.Windows.Forms.CheckBox()
        Me.Chkb2b = New System.Windows.Forms.CheckBox()
        Me.Chkb2cl = New System.Windows.Forms.CheckBox()
        Me.Chkb2cs = New System.Windows.Forms.CheckBox()
        Me.Chkexmp = New System.Windows.Forms.CheckBox()
        Me.ChkHSN = New System.Windows.Forms.CheckBox()
        Me.ChkAT = New System.Windows.Forms.CheckBox()
        Me.ChkDoc = New System.Windows.Forms.CheckBox()
        Me.Chkcdr = New System.Windows.Forms.CheckBox()
        Me.Chkcdur = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RdCSV = New System.Windows.Forms.RadioButton()
        Me.RdExcel = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlGST1 = New System.Windows.Forms.Panel()
        Me.ChkHSNRatewise = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkPreINV = New System.Windows.Forms.CheckBox()
        Me.btnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnImport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGST2 = New System.Windows.Forms.Panel()
        Me.BtnExport2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkImpg2 = New System.Windows.Forms.CheckBox()
        Me.Chkcdr2 = New System.Windows.Forms.CheckBox()
        Me.Chkcdur2 = New System.Windows.Forms.CheckBox()
        Me.ChkAT2 = New System.Windows.Forms.CheckBox()
        Me.Chkexmp2 = New System.Windows.Forms.CheckBox()
        Me.ChkHSN2 = New System.Windows.Forms.CheckBox()
        Me.ChkAll2 = New System.Windows.Forms.CheckBox()
        Me.ChkImps2 = New System.Windows.Forms.CheckBox()
        Me.Chkb2b2 = New System.Windows.Forms.CheckBox()
        Me.Chkb2bur2 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.RdPeriod = New System.Windows.Forms.RadioButton()
        Me.RdAnnaul = New System.Windows.Forms.RadioButton()
        Me.CboQrt = New System.Windows.Forms.ComboBox()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.RdQtr = New System.Windows.Forms.RadioButton()
        Me.RdMonthly = New System.Windows.Forms.RadioButton()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.chkClubCharge = New System.Windows.Forms.CheckBox()
        Me.btnGENJson = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlView.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlGST1.SuspendLayout()
        Me.PnlGST2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.btn_exit.Location = New System.Drawing.Point(765, 5)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.red
        Me.btn_exit.TabIndex = 302
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 36)
        Me.LblTitle.TabIndex = 301
        Me.LblTitle.Text = "EXPORT GSTR-1 DATA"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlView
        '
        Me.PnlView.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlView.Controls.Add(Me.btnFileLoc)
        Me.PnlView.Controls.Add(Me.LblFileDate)
        Me.PnlView.Controls.Add(Me.Label1)
        Me.PnlView.Controls.Add(Me.LblFileNm)
        Me.PnlView.Controls.Add(Me.BtnViewFile)
        Me.PnlView.Location = New System.Drawing.Point(42, 379)
        Me.PnlView.Name = "PnlView"
        Me.PnlView.Size = New System.Drawing.Size(716, 65)
        Me.PnlView.TabIndex = 300
        Me.PnlView.Visible = False
        '
        'btnFileLoc
        '
        Me.btnFileLoc.BackColor = System.Drawing.Color.White
        Me.btnFileLoc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnFileLoc.FlatAppearance.BorderSize = 2
        Me.btnFileLoc.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFileLoc.ForeColor = System.Drawing.Color.Black
        Me.btnFileLoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileLoc.ImageKey = "(none)"
        Me.btnFileLoc.Location = New System.Drawing.Point(621, 34)
        Me.btnFileLoc.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFileLoc.Name = "btnFileLoc"
        Me.btnFileLoc.Size = New System.Drawing.Size(77, 25)
        Me.btnFileLoc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.red
        Me.btnFileLoc.TabIndex = 304
        Me.btnFileLoc.Text = "Location"
        Me.btnFileLoc.UseVisualStyleBackColor = False
        '
        'LblFileDate
        '
        Me.LblFileDate.AutoSize = True
        Me.LblFileDate.BackColor = System.Drawing.Color.Transparent
        Me.LblFileDate.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Label1.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 302
        Me.Label1.Text = "File Path"
        '
        'LblFileNm
        '
        Me.LblFileNm.BackColor = System.Drawing.Color.Gainsboro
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
        Me.BtnViewFile.BackColor = System.Drawing.Color.White
        Me.BtnViewFile.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnViewFile.FlatAppearance.BorderSize = 2
        Me.BtnViewFile.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewFile.ForeColor = System.Drawing.Color.Black
        Me.BtnViewFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnViewFile.ImageKey = "(none)"
        Me.BtnViewFile.Location = New System.Drawing.Point(621, 5)
        Me.BtnViewFile.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnViewFile.Name = "BtnViewFile"
        Me.BtnViewFile.Size = New System.Drawing.Size(77, 25)
        Me.BtnViewFile.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.red
        Me.BtnViewFile.TabIndex = 300
        Me.BtnViewFile.Text = "View File"
        Me.BtnViewFile.UseVisualStyleBackColor = False
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Checked = True
        Me.ChkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAll.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAll.ForeColor = System.Drawing.Color.Black
        Me.ChkAll.Location = New System.Drawing.Point(17, 25)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(47, 19)
        Me.ChkAll.TabIndex = 1
        Me.ChkAll.Text = "ALL"
        Me.ChkAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'Chkexp
        '
        Me.Chkexp.AutoSize = True
        Me.Chkexp.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkexp.ForeColor = System.Drawing.Color.Black
        Me.Chkexp.Location = New System.Drawing.Point(131, 74)
        Me.Chkexp.Name = "Chkexp"
        Me.Chkexp.Size = New System.Drawing.Size(60, 19)
        Me.Chkexp.TabIndex = 7
        Me.Chkexp.Text = "Export"
        Me.Chkexp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkexp.UseVisualStyleBackColor = True
        '
        'Chkb2b
        '
        Me.Chkb2b.AutoSize = True
        Me.Chkb2b.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2b.ForeColor = System.Drawing.Color.Black
        Me.Chkb2b.Location = New System.Drawing.Point(17, 50)
        Me.Chkb2b.Name = "Chkb2b"
        Me.Chkb2b.Size = New System.Drawing.Size(49, 19)
        Me.Chkb2b.TabIndex = 2
        Me.Chkb2b.Text = "B2B"
        Me.Chkb2b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkb2b.UseVisualStyleBackColor = True
        '
        'Chkb2cl
        '
        Me.Chkb2cl.AutoSize = True
        Me.Chkb2cl.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2cl.ForeColor = System.Drawing.Color.Black
        Me.Chkb2cl.Location = New System.Drawing.Point(17, 75)
        Me.Chkb2cl.Name = "Chkb2cl"
        Me.Chkb2cl.Size = New System.Drawing.Size(93, 19)
        Me.Chkb2cl.TabIndex = 3
        Me.Chkb2cl.Text = "B2C (Large)"
        Me.Chkb2cl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkb2cl.UseVisualStyleBackColor = True
        '
        'Chkb2cs
        '
        Me.Chkb2cs.AutoSize = True
        Me.Chkb2cs.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2cs.ForeColor = System.Drawing.Color.Black
        Me.Chkb2cs.Location = New System.Drawing.Point(17, 100)
        Me.Chkb2cs.Name = "Chkb2cs"
        Me.Chkb2cs.Size = New System.Drawing.Size(93, 19)
        Me.Chkb2cs.TabIndex = 4
        Me.Chkb2cs.Text = "B2C (Small)"
        Me.Chkb2cs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkb2cs.UseVisualStyleBackColor = True
        '
        'Chkexmp
        '
        Me.Chkexmp.AutoSize = True
        Me.Chkexmp.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkexmp.ForeColor = System.Drawing.Color.Black
        Me.Chkexmp.Location = New System.Drawing.Point(353, 25)
        Me.Chkexmp.Name = "Chkexmp"
        Me.Chkexmp.Size = New System.Drawing.Size(184, 19)
        Me.Chkexmp.TabIndex = 9
        Me.Chkexmp.Text = "Nil rated/Exempted/Non-GST"
        Me.Chkexmp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkexmp.UseVisualStyleBackColor = True
        '
        'ChkHSN
        '
        Me.ChkHSN.AutoSize = True
        Me.ChkHSN.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHSN.ForeColor = System.Drawing.Color.Black
        Me.ChkHSN.Location = New System.Drawing.Point(353, 50)
        Me.ChkHSN.Name = "ChkHSN"
        Me.ChkHSN.Size = New System.Drawing.Size(52, 19)
        Me.ChkHSN.TabIndex = 10
        Me.ChkHSN.Text = "HSN"
        Me.ChkHSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkHSN.UseVisualStyleBackColor = True
        '
        'ChkAT
        '
        Me.ChkAT.AutoSize = True
        Me.ChkAT.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAT.ForeColor = System.Drawing.Color.Black
        Me.ChkAT.Location = New System.Drawing.Point(131, 99)
        Me.ChkAT.Name = "ChkAT"
        Me.ChkAT.Size = New System.Drawing.Size(126, 19)
        Me.ChkAT.TabIndex = 8
        Me.ChkAT.Text = "Advance Received"
        Me.ChkAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAT.UseVisualStyleBackColor = True
        '
        'ChkDoc
        '
        Me.ChkDoc.AutoSize = True
        Me.ChkDoc.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDoc.ForeColor = System.Drawing.Color.Black
        Me.ChkDoc.Location = New System.Drawing.Point(353, 76)
        Me.ChkDoc.Name = "ChkDoc"
        Me.ChkDoc.Size = New System.Drawing.Size(90, 19)
        Me.ChkDoc.TabIndex = 11
        Me.ChkDoc.Text = "Documents"
        Me.ChkDoc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkDoc.UseVisualStyleBackColor = True
        '
        'Chkcdr
        '
        Me.Chkcdr.AutoSize = True
        Me.Chkcdr.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkcdr.ForeColor = System.Drawing.Color.Black
        Me.Chkcdr.Location = New System.Drawing.Point(132, 25)
        Me.Chkcdr.Name = "Chkcdr"
        Me.Chkcdr.Size = New System.Drawing.Size(192, 19)
        Me.Chkcdr.TabIndex = 5
        Me.Chkcdr.Text = "Credit/Debit Note (Registered)"
        Me.Chkcdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkcdr.UseVisualStyleBackColor = True
        '
        'Chkcdur
        '
        Me.Chkcdur.AutoSize = True
        Me.Chkcdur.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkcdur.ForeColor = System.Drawing.Color.Black
        Me.Chkcdur.Location = New System.Drawing.Point(132, 49)
        Me.Chkcdur.Name = "Chkcdur"
        Me.Chkcdur.Size = New System.Drawing.Size(203, 19)
        Me.Chkcdur.TabIndex = 6
        Me.Chkcdur.Text = "Credit/Debit Note (Unregistered)"
        Me.Chkcdur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkcdur.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Panel2.Controls.Add(Me.RdCSV)
        Me.Panel2.Controls.Add(Me.RdExcel)
        Me.Panel2.Location = New System.Drawing.Point(115, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(131, 56)
        Me.Panel2.TabIndex = 12
        '
        'RdCSV
        '
        Me.RdCSV.AutoSize = True
        Me.RdCSV.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCSV.Location = New System.Drawing.Point(16, 32)
        Me.RdCSV.Name = "RdCSV"
        Me.RdCSV.Size = New System.Drawing.Size(87, 19)
        Me.RdCSV.TabIndex = 10
        Me.RdCSV.Text = "CSV format"
        Me.RdCSV.UseVisualStyleBackColor = True
        '
        'RdExcel
        '
        Me.RdExcel.AutoSize = True
        Me.RdExcel.Checked = True
        Me.RdExcel.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdExcel.Location = New System.Drawing.Point(16, 6)
        Me.RdExcel.Name = "RdExcel"
        Me.RdExcel.Size = New System.Drawing.Size(92, 19)
        Me.RdExcel.TabIndex = 9
        Me.RdExcel.TabStop = True
        Me.RdExcel.Text = "Excel format"
        Me.RdExcel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 265)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 15)
        Me.Label2.TabIndex = 304
        Me.Label2.Text = "PERIOD"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 307
        Me.Label3.Text = "DATA"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(48, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 15)
        Me.Label4.TabIndex = 308
        Me.Label4.Text = "PERIOD"
        '
        'pnlGST1
        '
        Me.pnlGST1.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.pnlGST1.Controls.Add(Me.ChkHSNRatewise)
        Me.pnlGST1.Controls.Add(Me.Chkcdr)
        Me.pnlGST1.Controls.Add(Me.Chkcdur)
        Me.pnlGST1.Controls.Add(Me.ChkDoc)
        Me.pnlGST1.Controls.Add(Me.ChkAT)
        Me.pnlGST1.Controls.Add(Me.Chkexmp)
        Me.pnlGST1.Controls.Add(Me.ChkHSN)
        Me.pnlGST1.Controls.Add(Me.ChkAll)
        Me.pnlGST1.Controls.Add(Me.Chkexp)
        Me.pnlGST1.Controls.Add(Me.Chkb2b)
        Me.pnlGST1.Controls.Add(Me.Chkb2cl)
        Me.pnlGST1.Controls.Add(Me.Chkb2cs)
        Me.pnlGST1.Location = New System.Drawing.Point(115, 110)
        Me.pnlGST1.Name = "pnlGST1"
        Me.pnlGST1.Size = New System.Drawing.Size(554, 144)
        Me.pnlGST1.TabIndex = 309
        '
        'ChkHSNRatewise
        '
        Me.ChkHSNRatewise.AutoSize = True
        Me.ChkHSNRatewise.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHSNRatewise.ForeColor = System.Drawing.Color.Maroon
        Me.ChkHSNRatewise.Location = New System.Drawing.Point(353, 118)
        Me.ChkHSNRatewise.Name = "ChkHSNRatewise"
        Me.ChkHSNRatewise.Size = New System.Drawing.Size(177, 19)
        Me.ChkHSNRatewise.TabIndex = 502
        Me.ChkHSNRatewise.Text = "HSN Detail (GST Ratewise)"
        Me.ChkHSNRatewise.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkHSNRatewise.UseVisualStyleBackColor = True
        Me.ChkHSNRatewise.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Honeydew
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label5.Location = New System.Drawing.Point(0, 457)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(800, 60)
        Me.Label5.TabIndex = 311
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPreINV
        '
        Me.chkPreINV.AutoSize = True
        Me.chkPreINV.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkPreINV.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreINV.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.chkPreINV.Location = New System.Drawing.Point(685, 42)
        Me.chkPreINV.Name = "chkPreINV"
        Me.chkPreINV.Size = New System.Drawing.Size(103, 63)
        Me.chkPreINV.TabIndex = 312
        Me.chkPreINV.Text = "Invoice No. with " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prefix & Postfix " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "set in GST Setup"
        Me.chkPreINV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPreINV.UseMnemonic = False
        Me.chkPreINV.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Honeydew
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPrint.FlatAppearance.BorderSize = 2
        Me.btnPrint.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Image = My.Resources.Resources.Hardware_Printer_Green_icon
        Me.btnPrint.Location = New System.Drawing.Point(417, 314)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(101, 54)
        Me.btnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.red
        Me.btnPrint.TabIndex = 313
        Me.btnPrint.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR-1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Summary"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnImport.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnImport.FlatAppearance.BorderSize = 2
        Me.BtnImport.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.ForeColor = System.Drawing.Color.Maroon
        Me.BtnImport.Image = My.Resources.Resources.GovtExcel
        Me.BtnImport.Location = New System.Drawing.Point(628, 269)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(130, 99)
        Me.BtnImport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.red
        Me.BtnImport.TabIndex = 14
        Me.BtnImport.Text = "EXPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnImport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'PnlGST2
        '
        Me.PnlGST2.BackColor = System.Drawing.Color.White
        Me.PnlGST2.Controls.Add(Me.BtnExport2)
        Me.PnlGST2.Controls.Add(Me.ChkImpg2)
        Me.PnlGST2.Controls.Add(Me.Chkcdr2)
        Me.PnlGST2.Controls.Add(Me.Chkcdur2)
        Me.PnlGST2.Controls.Add(Me.ChkAT2)
        Me.PnlGST2.Controls.Add(Me.Chkexmp2)
        Me.PnlGST2.Controls.Add(Me.ChkHSN2)
        Me.PnlGST2.Controls.Add(Me.ChkAll2)
        Me.PnlGST2.Controls.Add(Me.ChkImps2)
        Me.PnlGST2.Controls.Add(Me.Chkb2b2)
        Me.PnlGST2.Controls.Add(Me.Chkb2bur2)
        Me.PnlGST2.Location = New System.Drawing.Point(115, 110)
        Me.PnlGST2.Name = "PnlGST2"
        Me.PnlGST2.Size = New System.Drawing.Size(554, 144)
        Me.PnlGST2.TabIndex = 499
        Me.PnlGST2.Visible = False
        '
        'BtnExport2
        '
        Me.BtnExport2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExport2.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExport2.FlatAppearance.BorderSize = 2
        Me.BtnExport2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExport2.ForeColor = System.Drawing.Color.Maroon
        Me.BtnExport2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExport2.ImageKey = "(none)"
        Me.BtnExport2.Location = New System.Drawing.Point(394, 172)
        Me.BtnExport2.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExport2.Name = "BtnExport2"
        Me.BtnExport2.Size = New System.Drawing.Size(77, 44)
        Me.BtnExport2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.red
        Me.BtnExport2.TabIndex = 301
        Me.BtnExport2.Text = "Export" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnExport2.UseVisualStyleBackColor = False
        '
        'ChkImpg2
        '
        Me.ChkImpg2.AutoSize = True
        Me.ChkImpg2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkImpg2.ForeColor = System.Drawing.Color.Black
        Me.ChkImpg2.Location = New System.Drawing.Point(258, 39)
        Me.ChkImpg2.Name = "ChkImpg2"
        Me.ChkImpg2.Size = New System.Drawing.Size(109, 19)
        Me.ChkImpg2.TabIndex = 11
        Me.ChkImpg2.Text = "Import (Goods)"
        Me.ChkImpg2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkImpg2.UseVisualStyleBackColor = True
        '
        'Chkcdr2
        '
        Me.Chkcdr2.AutoSize = True
        Me.Chkcdr2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkcdr2.ForeColor = System.Drawing.Color.Black
        Me.Chkcdr2.Location = New System.Drawing.Point(17, 93)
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
        Me.Chkcdur2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkcdur2.ForeColor = System.Drawing.Color.Black
        Me.Chkcdur2.Location = New System.Drawing.Point(17, 119)
        Me.Chkcdur2.Name = "Chkcdur2"
        Me.Chkcdur2.Size = New System.Drawing.Size(203, 19)
        Me.Chkcdur2.TabIndex = 6
        Me.Chkcdur2.Text = "Credit/Debit Note (Unregistered)"
        Me.Chkcdur2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkcdur2.UseVisualStyleBackColor = True
        '
        'ChkAT2
        '
        Me.ChkAT2.AutoSize = True
        Me.ChkAT2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAT2.ForeColor = System.Drawing.Color.Black
        Me.ChkAT2.Location = New System.Drawing.Point(258, 66)
        Me.ChkAT2.Name = "ChkAT2"
        Me.ChkAT2.Size = New System.Drawing.Size(100, 19)
        Me.ChkAT2.TabIndex = 8
        Me.ChkAT2.Text = "Advance Paid"
        Me.ChkAT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAT2.UseVisualStyleBackColor = True
        '
        'Chkexmp2
        '
        Me.Chkexmp2.AutoSize = True
        Me.Chkexmp2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkexmp2.ForeColor = System.Drawing.Color.Black
        Me.Chkexmp2.Location = New System.Drawing.Point(258, 93)
        Me.Chkexmp2.Name = "Chkexmp2"
        Me.Chkexmp2.Size = New System.Drawing.Size(258, 19)
        Me.Chkexmp2.TabIndex = 9
        Me.Chkexmp2.Text = "Composition/Nil rated/Exempted/Non-GST"
        Me.Chkexmp2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkexmp2.UseVisualStyleBackColor = True
        '
        'ChkHSN2
        '
        Me.ChkHSN2.AutoSize = True
        Me.ChkHSN2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHSN2.ForeColor = System.Drawing.Color.Black
        Me.ChkHSN2.Location = New System.Drawing.Point(258, 119)
        Me.ChkHSN2.Name = "ChkHSN2"
        Me.ChkHSN2.Size = New System.Drawing.Size(52, 19)
        Me.ChkHSN2.TabIndex = 10
        Me.ChkHSN2.Text = "HSN"
        Me.ChkHSN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkHSN2.UseVisualStyleBackColor = True
        '
        'ChkAll2
        '
        Me.ChkAll2.AutoSize = True
        Me.ChkAll2.Checked = True
        Me.ChkAll2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAll2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAll2.ForeColor = System.Drawing.Color.Black
        Me.ChkAll2.Location = New System.Drawing.Point(17, 12)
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
        Me.ChkImps2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkImps2.ForeColor = System.Drawing.Color.Black
        Me.ChkImps2.Location = New System.Drawing.Point(258, 12)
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
        Me.Chkb2b2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2b2.ForeColor = System.Drawing.Color.Black
        Me.Chkb2b2.Location = New System.Drawing.Point(17, 39)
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
        Me.Chkb2bur2.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2bur2.ForeColor = System.Drawing.Color.Black
        Me.Chkb2bur2.Location = New System.Drawing.Point(17, 66)
        Me.Chkb2bur2.Name = "Chkb2bur2"
        Me.Chkb2bur2.Size = New System.Drawing.Size(132, 19)
        Me.Chkb2bur2.TabIndex = 3
        Me.Chkb2bur2.Text = "B2B (Unregistered)"
        Me.Chkb2bur2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkb2bur2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Panel3.Controls.Add(Me.LblTODate)
        Me.Panel3.Controls.Add(Me.RdPeriod)
        Me.Panel3.Controls.Add(Me.RdAnnaul)
        Me.Panel3.Controls.Add(Me.CboQrt)
        Me.Panel3.Controls.Add(Me.CboMonth)
        Me.Panel3.Controls.Add(Me.RdQtr)
        Me.Panel3.Controls.Add(Me.RdMonthly)
        Me.Panel3.Controls.Add(Me.DtFrom)
        Me.Panel3.Controls.Add(Me.DtTo)
        Me.Panel3.Location = New System.Drawing.Point(115, 263)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(274, 105)
        Me.Panel3.TabIndex = 500
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(177, 82)
        Me.LblTODate.Name = "LblTODate"
        Me.LblTODate.Size = New System.Drawing.Size(11, 15)
        Me.LblTODate.TabIndex = 301
        Me.LblTODate.Text = "-"
        '
        'RdPeriod
        '
        Me.RdPeriod.AutoSize = True
        Me.RdPeriod.Checked = True
        Me.RdPeriod.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPeriod.Location = New System.Drawing.Point(14, 81)
        Me.RdPeriod.Name = "RdPeriod"
        Me.RdPeriod.Size = New System.Drawing.Size(64, 19)
        Me.RdPeriod.TabIndex = 11
        Me.RdPeriod.TabStop = True
        Me.RdPeriod.Text = "Default"
        Me.RdPeriod.UseVisualStyleBackColor = True
        '
        'RdAnnaul
        '
        Me.RdAnnaul.AutoSize = True
        Me.RdAnnaul.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAnnaul.Location = New System.Drawing.Point(15, 56)
        Me.RdAnnaul.Name = "RdAnnaul"
        Me.RdAnnaul.Size = New System.Drawing.Size(63, 19)
        Me.RdAnnaul.TabIndex = 10
        Me.RdAnnaul.Text = "Annual"
        Me.RdAnnaul.UseVisualStyleBackColor = True
        '
        'CboQrt
        '
        Me.CboQrt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboQrt.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboQrt.FormattingEnabled = True
        Me.CboQrt.Items.AddRange(New Object() {"First", "Second", "Third", "Fourth"})
        Me.CboQrt.Location = New System.Drawing.Point(105, 30)
        Me.CboQrt.Name = "CboQrt"
        Me.CboQrt.Size = New System.Drawing.Size(112, 23)
        Me.CboQrt.TabIndex = 9
        Me.CboQrt.Visible = False
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(105, 5)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(112, 23)
        Me.CboMonth.TabIndex = 7
        Me.CboMonth.Visible = False
        '
        'RdQtr
        '
        Me.RdQtr.AutoSize = True
        Me.RdQtr.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQtr.Location = New System.Drawing.Point(15, 31)
        Me.RdQtr.Name = "RdQtr"
        Me.RdQtr.Size = New System.Drawing.Size(74, 19)
        Me.RdQtr.TabIndex = 8
        Me.RdQtr.Text = "Quarterly"
        Me.RdQtr.UseVisualStyleBackColor = True
        '
        'RdMonthly
        '
        Me.RdMonthly.AutoSize = True
        Me.RdMonthly.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(15, 6)
        Me.RdMonthly.Name = "RdMonthly"
        Me.RdMonthly.Size = New System.Drawing.Size(66, 19)
        Me.RdMonthly.TabIndex = 6
        Me.RdMonthly.Text = "Monthly"
        Me.RdMonthly.UseVisualStyleBackColor = True
        '
        'DtFrom
        '
        Me.DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtFrom.AllowBlank = True
        Me.DtFrom.CalOnUp = False
        Me.DtFrom.calVisible = True
        Me.DtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(105, 79)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(0L)
        Me.DtFrom.MinDate = New Date(0L)
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 6
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(194, 79)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(0L)
        Me.DtTo.MinDate = New Date(0L)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 7
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'chkClubCharge
        '
        Me.chkClubCharge.AutoSize = True
        Me.chkClubCharge.Checked = True
        Me.chkClubCharge.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClubCharge.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClubCharge.ForeColor = System.Drawing.Color.Black
        Me.chkClubCharge.Location = New System.Drawing.Point(396, 268)
        Me.chkClubCharge.Name = "chkClubCharge"
        Me.chkClubCharge.Size = New System.Drawing.Size(207, 19)
        Me.chkClubCharge.TabIndex = 501
        Me.chkClubCharge.Text = "Club Charges in same GST Rate"
        Me.chkClubCharge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkClubCharge.UseVisualStyleBackColor = True
        Me.chkClubCharge.Visible = False
        '
        'btnGENJson
        '
        Me.btnGENJson.BackColor = System.Drawing.Color.White
        Me.btnGENJson.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGENJson.FlatAppearance.BorderSize = 2
        Me.btnGENJson.Font = New System.Drawing.Font("Arial", CType(9.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGENJson.ForeColor = System.Drawing.Color.Black
        Me.btnGENJson.Image = CType(resources.GetObject("btnGENJson.Image"), System.Drawing.Image)
        Me.btnGENJson.Location = New System.Drawing.Point(525, 314)
        Me.btnGENJson.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGENJson.Name = "btnGENJson"
        Me.btnGENJson.Size = New System.Drawing.Size(96, 54)
        Me.btnGENJson.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.red
        Me.btnGENJson.TabIndex = 502
        Me.btnGENJson.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON"
        Me.btnGENJson.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnGENJson.UseVisualStyleBackColor = False
        '
        'GGEXPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnGENJson)
        Me.Controls.Add(Me.chkClubCharge)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.chkPreINV)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnImport)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PnlView)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.pnlGST1)
        Me.Controls.Add(Me.PnlGST2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GGEXPORT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlView.ResumeLayout(False)
        Me.PnlView.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlGST1.ResumeLayout(False)
        Me.pnlGST1.PerformLayout()
        Me.PnlGST2.ResumeLayout(False)
        Me.PnlGST2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
