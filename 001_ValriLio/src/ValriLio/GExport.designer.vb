Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GExport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.ChkAdvRec = New System.Windows.Forms.CheckBox()
        Me.ChkOutward = New System.Windows.Forms.CheckBox()
        Me.ChkInward = New System.Windows.Forms.CheckBox()
        Me.ChkDbCr = New System.Windows.Forms.CheckBox()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.RdPeriod = New System.Windows.Forms.RadioButton()
        Me.RdAnnaul = New System.Windows.Forms.RadioButton()
        Me.CboQrt = New System.Windows.Forms.ComboBox()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.RdQtr = New System.Windows.Forms.RadioButton()
        Me.RdMonthly = New System.Windows.Forms.RadioButton()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.BtnViewFile = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblFileNm = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlView = New System.Windows.Forms.Panel()
        Me.btnFileLoc = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblFileDate = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RdCSV = New System.Windows.Forms.RadioButton()
        Me.RdExcel = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkPreINV = New System.Windows.Forms.CheckBox()
        Me.BtnImport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkPrintServQ = New System.Windows.Forms.CheckBox()
        Me.PnlView.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Me.btn_exit.Location = New System.Drawing.Point(770, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.btn_exit.TabIndex = 108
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
        Me.LblTitle.TabIndex = 107
        Me.LblTitle.Text = "EXPORT DATA"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkAdvRec
        '
        Me.ChkAdvRec.AutoSize = True
        Me.ChkAdvRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAdvRec.ForeColor = System.Drawing.Color.Black
        Me.ChkAdvRec.Location = New System.Drawing.Point(14, 100)
        Me.ChkAdvRec.Name = "ChkAdvRec"
        Me.ChkAdvRec.Size = New System.Drawing.Size(145, 19)
        Me.ChkAdvRec.TabIndex = 5
        Me.ChkAdvRec.Text = "ADVANCE RECEIVED"
        Me.ChkAdvRec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAdvRec.UseVisualStyleBackColor = True
        '
        'ChkOutward
        '
        Me.ChkOutward.AutoSize = True
        Me.ChkOutward.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOutward.ForeColor = System.Drawing.Color.Black
        Me.ChkOutward.Location = New System.Drawing.Point(14, 31)
        Me.ChkOutward.Name = "ChkOutward"
        Me.ChkOutward.Size = New System.Drawing.Size(136, 19)
        Me.ChkOutward.TabIndex = 2
        Me.ChkOutward.Text = "OUTWARD SUPPLY"
        Me.ChkOutward.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkOutward.UseVisualStyleBackColor = True
        '
        'ChkInward
        '
        Me.ChkInward.AutoSize = True
        Me.ChkInward.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInward.ForeColor = System.Drawing.Color.Black
        Me.ChkInward.Location = New System.Drawing.Point(14, 54)
        Me.ChkInward.Name = "ChkInward"
        Me.ChkInward.Size = New System.Drawing.Size(123, 19)
        Me.ChkInward.TabIndex = 3
        Me.ChkInward.Text = "INWARD SUPPLY"
        Me.ChkInward.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkInward.UseVisualStyleBackColor = True
        '
        'ChkDbCr
        '
        Me.ChkDbCr.AutoSize = True
        Me.ChkDbCr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDbCr.ForeColor = System.Drawing.Color.Black
        Me.ChkDbCr.Location = New System.Drawing.Point(14, 77)
        Me.ChkDbCr.Name = "ChkDbCr"
        Me.ChkDbCr.Size = New System.Drawing.Size(187, 19)
        Me.ChkDbCr.TabIndex = 4
        Me.ChkDbCr.Text = "DEBIT NOTE / CREDIT NOTE"
        Me.ChkDbCr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkDbCr.UseVisualStyleBackColor = True
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Checked = True
        Me.ChkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAll.ForeColor = System.Drawing.Color.Black
        Me.ChkAll.Location = New System.Drawing.Point(14, 8)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(47, 19)
        Me.ChkAll.TabIndex = 1
        Me.ChkAll.Text = "ALL"
        Me.ChkAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'RdPeriod
        '
        Me.RdPeriod.AutoSize = True
        Me.RdPeriod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPeriod.Location = New System.Drawing.Point(14, 84)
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
        Me.RdAnnaul.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAnnaul.Location = New System.Drawing.Point(15, 59)
        Me.RdAnnaul.Name = "RdAnnaul"
        Me.RdAnnaul.Size = New System.Drawing.Size(63, 19)
        Me.RdAnnaul.TabIndex = 10
        Me.RdAnnaul.TabStop = True
        Me.RdAnnaul.Text = "Annual"
        Me.RdAnnaul.UseVisualStyleBackColor = True
        '
        'CboQrt
        '
        Me.CboQrt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboQrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboQrt.FormattingEnabled = True
        Me.CboQrt.Items.AddRange(New Object() {"First", "Second", "Third", "Fourth"})
        Me.CboQrt.Location = New System.Drawing.Point(105, 33)
        Me.CboQrt.Name = "CboQrt"
        Me.CboQrt.Size = New System.Drawing.Size(112, 23)
        Me.CboQrt.TabIndex = 9
        Me.CboQrt.Visible = False
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(105, 8)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(112, 23)
        Me.CboMonth.TabIndex = 7
        Me.CboMonth.Visible = False
        '
        'RdQtr
        '
        Me.RdQtr.AutoSize = True
        Me.RdQtr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQtr.Location = New System.Drawing.Point(15, 34)
        Me.RdQtr.Name = "RdQtr"
        Me.RdQtr.Size = New System.Drawing.Size(74, 19)
        Me.RdQtr.TabIndex = 8
        Me.RdQtr.TabStop = True
        Me.RdQtr.Text = "Quarterly"
        Me.RdQtr.UseVisualStyleBackColor = True
        '
        'RdMonthly
        '
        Me.RdMonthly.AutoSize = True
        Me.RdMonthly.Checked = True
        Me.RdMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(15, 9)
        Me.RdMonthly.Name = "RdMonthly"
        Me.RdMonthly.Size = New System.Drawing.Size(66, 19)
        Me.RdMonthly.TabIndex = 6
        Me.RdMonthly.TabStop = True
        Me.RdMonthly.Text = "Monthly"
        Me.RdMonthly.UseVisualStyleBackColor = True
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(129, 272)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(53, 15)
        Me.Label291.TabIndex = 298
        Me.Label291.Text = "PERIOD"
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(242, 83)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(0L)
        Me.DtTo.MinDate = New Date(0L)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 13
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'DtFrom
        '
        Me.DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtFrom.AllowBlank = True
        Me.DtFrom.CalOnUp = False
        Me.DtFrom.calVisible = True
        Me.DtFrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(144, 83)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(0L)
        Me.DtFrom.MinDate = New Date(0L)
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 12
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(102, 86)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(36, 15)
        Me.LblDATE.TabIndex = 297
        Me.LblDATE.Text = "From"
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(215, 86)
        Me.LblTODate.Name = "LblTODate"
        Me.LblTODate.Size = New System.Drawing.Size(20, 15)
        Me.LblTODate.TabIndex = 299
        Me.LblTODate.Text = "To"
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
        Me.BtnViewFile.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnViewFile.TabIndex = 300
        Me.BtnViewFile.Text = "View File"
        Me.BtnViewFile.UseVisualStyleBackColor = False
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
        'PnlView
        '
        Me.PnlView.BackColor = System.Drawing.Color.White
        Me.PnlView.Controls.Add(Me.btnFileLoc)
        Me.PnlView.Controls.Add(Me.LblFileDate)
        Me.PnlView.Controls.Add(Me.Label1)
        Me.PnlView.Controls.Add(Me.LblFileNm)
        Me.PnlView.Controls.Add(Me.BtnViewFile)
        Me.PnlView.Location = New System.Drawing.Point(45, 395)
        Me.PnlView.Name = "PnlView"
        Me.PnlView.Size = New System.Drawing.Size(716, 65)
        Me.PnlView.TabIndex = 303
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
        Me.btnFileLoc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LblTODate)
        Me.Panel1.Controls.Add(Me.RdPeriod)
        Me.Panel1.Controls.Add(Me.RdAnnaul)
        Me.Panel1.Controls.Add(Me.CboQrt)
        Me.Panel1.Controls.Add(Me.CboMonth)
        Me.Panel1.Controls.Add(Me.RdQtr)
        Me.Panel1.Controls.Add(Me.RdMonthly)
        Me.Panel1.Controls.Add(Me.DtTo)
        Me.Panel1.Controls.Add(Me.DtFrom)
        Me.Panel1.Controls.Add(Me.LblDATE)
        Me.Panel1.Location = New System.Drawing.Point(189, 264)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(327, 111)
        Me.Panel1.TabIndex = 304
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.RdCSV)
        Me.Panel2.Controls.Add(Me.RdExcel)
        Me.Panel2.Location = New System.Drawing.Point(189, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(89, 63)
        Me.Panel2.TabIndex = 305
        '
        'RdCSV
        '
        Me.RdCSV.AutoSize = True
        Me.RdCSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdCSV.Location = New System.Drawing.Point(15, 33)
        Me.RdCSV.Name = "RdCSV"
        Me.RdCSV.Size = New System.Drawing.Size(49, 19)
        Me.RdCSV.TabIndex = 10
        Me.RdCSV.TabStop = True
        Me.RdCSV.Text = "CSV"
        Me.RdCSV.UseVisualStyleBackColor = True
        '
        'RdExcel
        '
        Me.RdExcel.AutoSize = True
        Me.RdExcel.Checked = True
        Me.RdExcel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdExcel.Location = New System.Drawing.Point(15, 8)
        Me.RdExcel.Name = "RdExcel"
        Me.RdExcel.Size = New System.Drawing.Size(54, 19)
        Me.RdExcel.TabIndex = 9
        Me.RdExcel.TabStop = True
        Me.RdExcel.Text = "Excel"
        Me.RdExcel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(129, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 300
        Me.Label2.Text = "FORMAT"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(129, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 306
        Me.Label3.Text = "DATA"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.chkPreINV)
        Me.Panel3.Controls.Add(Me.ChkAll)
        Me.Panel3.Controls.Add(Me.ChkAdvRec)
        Me.Panel3.Controls.Add(Me.ChkOutward)
        Me.Panel3.Controls.Add(Me.ChkInward)
        Me.Panel3.Controls.Add(Me.ChkDbCr)
        Me.Panel3.Location = New System.Drawing.Point(189, 110)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(327, 147)
        Me.Panel3.TabIndex = 307
        '
        'chkPreINV
        '
        Me.chkPreINV.AutoSize = True
        Me.chkPreINV.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkPreINV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreINV.ForeColor = System.Drawing.Color.Teal
        Me.chkPreINV.Location = New System.Drawing.Point(216, 77)
        Me.chkPreINV.Name = "chkPreINV"
        Me.chkPreINV.Size = New System.Drawing.Size(103, 63)
        Me.chkPreINV.TabIndex = 6
        Me.chkPreINV.Text = "Invoice No. with " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prefix & Postfix " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "set in GST Setup"
        Me.chkPreINV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPreINV.UseMnemonic = False
        Me.chkPreINV.UseVisualStyleBackColor = True
        '
        'BtnImport
        '
        Me.BtnImport.BackColor = System.Drawing.Color.White
        Me.BtnImport.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnImport.FlatAppearance.BorderSize = 2
        Me.BtnImport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImport.ForeColor = System.Drawing.Color.Maroon
        Me.BtnImport.Image = My.Resources.Resources.CSV0001
        Me.BtnImport.Location = New System.Drawing.Point(566, 298)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(118, 77)
        Me.BtnImport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010
        Me.BtnImport.TabIndex = 13
        Me.BtnImport.Text = "EXPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnImport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnImport.UseVisualStyleBackColor = False
        '
        'ChkPrintServQ
        '
        Me.ChkPrintServQ.AutoSize = True
        Me.ChkPrintServQ.Checked = True
        Me.ChkPrintServQ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPrintServQ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrintServQ.ForeColor = System.Drawing.Color.Black
        Me.ChkPrintServQ.Location = New System.Drawing.Point(538, 238)
        Me.ChkPrintServQ.Name = "ChkPrintServQ"
        Me.ChkPrintServQ.Size = New System.Drawing.Size(166, 19)
        Me.ChkPrintServQ.TabIndex = 308
        Me.ChkPrintServQ.Text = "Print quantity for Service ?"
        Me.ChkPrintServQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPrintServQ.UseVisualStyleBackColor = True
        '
        'GExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ChkPrintServQ)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlView)
        Me.Controls.Add(Me.BtnImport)
        Me.Controls.Add(Me.Label291)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GExport"
        Me.PnlView.ResumeLayout(False)
        Me.PnlView.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
