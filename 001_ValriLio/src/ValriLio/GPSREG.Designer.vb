Namespace ValriLio
Partial Class GPSREG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlEnt = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RdPSSel = New System.Windows.Forms.RadioButton()
        Me.TxtPartyNm = New System.Windows.Forms.TextBox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdPSAll = New System.Windows.Forms.RadioButton()
        Me.PnlWOTax = New System.Windows.Forms.Panel()
        Me.rdWOTax = New System.Windows.Forms.RadioButton()
        Me.RdWTax = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTradAcNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RdSortParty = New System.Windows.Forms.RadioButton()
        Me.RdSortDate = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.TxtIntDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtIntrRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.LblTRADACC = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkPrintServQ = New System.Windows.Forms.CheckBox()
        Me.ChkPrevDue = New System.Windows.Forms.CheckBox()
        Me.chkTDSTCS = New System.Windows.Forms.CheckBox()
        Me.ChkAgentCitywise = New System.Windows.Forms.CheckBox()
        Me.ChkPagebreak = New System.Windows.Forms.CheckBox()
        Me.CboRepType = New System.Windows.Forms.ComboBox()
        Me.RdSemiDet = New System.Windows.Forms.RadioButton()
        Me.RdInvPay = New System.Windows.Forms.RadioButton()
        Me.RdInvDue = New System.Windows.Forms.RadioButton()
        Me.RdDetail = New System.Windows.Forms.RadioButton()
        Me.RdSummary = New System.Windows.Forms.RadioButton()
        Me.pnlTDS = New System.Windows.Forms.Panel()
        Me.chkRevChrg = New System.Windows.Forms.CheckBox()
        Me.chkTCS = New System.Windows.Forms.CheckBox()
        Me.chkTDS = New System.Windows.Forms.CheckBox()
        Me.PnlDueLetter = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.TxtDParty = New System.Windows.Forms.TextBox()
        Me.BtnDPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkBankDet = New System.Windows.Forms.CheckBox()
        Me.ChkPrevDueLtr = New System.Windows.Forms.CheckBox()
        Me.RdSingleP = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtDAgent = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.DtDTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtDFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.BtnPrintDue = New System.Windows.Forms.Button()
        Me.ChkAgent = New System.Windows.Forms.CheckBox()
        Me.RdAllP = New System.Windows.Forms.RadioButton()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnfilter = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkSelAll = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.CmbPCate = New System.Windows.Forms.ComboBox()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.DgParty = New System.Windows.Forms.DataGridView()
        Me.DgPTick = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PnlMSME = New System.Windows.Forms.Panel()
        Me.RdMSME = New System.Windows.Forms.RadioButton()
        Me.RdAllMSME = New System.Windows.Forms.RadioButton()
        Me.LblMSMEason = New System.Windows.Forms.Label()
        Me.dtMSMEason = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.pnlEnt.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlWOTax.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlTDS.SuspendLayout()
        Me.PnlDueLetter.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMSME.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "GST - PURCHASE REGISTER"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btn_exit.Location = New System.Drawing.Point(768, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OrangeWeb
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'pnlEnt
        '
        Me.pnlEnt.BackColor = System.Drawing.Color.Beige
        Me.pnlEnt.Controls.Add(Me.Panel4)
        Me.pnlEnt.Controls.Add(Me.PnlWOTax)
        Me.pnlEnt.Controls.Add(Me.Label5)
        Me.pnlEnt.Controls.Add(Me.Label6)
        Me.pnlEnt.Controls.Add(Me.Panel3)
        Me.pnlEnt.Controls.Add(Me.Label3)
        Me.pnlEnt.Controls.Add(Me.TxtTradAcNm)
        Me.pnlEnt.Controls.Add(Me.TxtAgentNm)
        Me.pnlEnt.Controls.Add(Me.Panel2)
        Me.pnlEnt.Controls.Add(Me.Label4)
        Me.pnlEnt.Controls.Add(Me.Label291)
        Me.pnlEnt.Controls.Add(Me.TxtIntDay)
        Me.pnlEnt.Controls.Add(Me.Label1)
        Me.pnlEnt.Controls.Add(Me.TxtIntrRate)
        Me.pnlEnt.Controls.Add(Me.Label2)
        Me.pnlEnt.Controls.Add(Me.LblPARTY)
        Me.pnlEnt.Controls.Add(Me.LblAGENT)
        Me.pnlEnt.Controls.Add(Me.LblTRADACC)
        Me.pnlEnt.Controls.Add(Me.BtnProceed)
        Me.pnlEnt.Controls.Add(Me.Panel1)
        Me.pnlEnt.Controls.Add(Me.pnlTDS)
        Me.pnlEnt.DbFieldNames = Nothing
        Me.pnlEnt.DbPassword = ""
        Me.pnlEnt.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.pnlEnt.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleDb
        Me.pnlEnt.DbTableName = ""
        Me.pnlEnt.DesignChngOn = False
        Me.pnlEnt.Location = New System.Drawing.Point(3, 34)
        Me.pnlEnt.Name = "pnlEnt"
        Me.pnlEnt.SetDbFldToQry = False
        Me.pnlEnt.Size = New System.Drawing.Size(797, 483)
        Me.pnlEnt.TabIndex = 101
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.RdPSSel)
        Me.Panel4.Controls.Add(Me.TxtPartyNm)
        Me.Panel4.Controls.Add(Me.BtnPartyHelp)
        Me.Panel4.Controls.Add(Me.RdPSAll)
        Me.Panel4.Location = New System.Drawing.Point(128, 37)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(639, 55)
        Me.Panel4.TabIndex = 2
        '
        'RdPSSel
        '
        Me.RdPSSel.AutoSize = True
        Me.RdPSSel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPSSel.Location = New System.Drawing.Point(14, 30)
        Me.RdPSSel.Name = "RdPSSel"
        Me.RdPSSel.Size = New System.Drawing.Size(73, 19)
        Me.RdPSSel.TabIndex = 3
        Me.RdPSSel.Text = "Selected"
        Me.RdPSSel.UseVisualStyleBackColor = True
        '
        'TxtPartyNm
        '
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.Enabled = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.Location = New System.Drawing.Point(93, 29)
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(498, 21)
        Me.TxtPartyNm.TabIndex = 4
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPartyHelp.Enabled = False
        Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyHelp.ImageKey = "(none)"
        Me.BtnPartyHelp.Location = New System.Drawing.Point(594, 29)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OrangeWeb
        Me.BtnPartyHelp.TabIndex = 521
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'RdPSAll
        '
        Me.RdPSAll.AutoSize = True
        Me.RdPSAll.Checked = True
        Me.RdPSAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPSAll.Location = New System.Drawing.Point(14, 5)
        Me.RdPSAll.Name = "RdPSAll"
        Me.RdPSAll.Size = New System.Drawing.Size(38, 19)
        Me.RdPSAll.TabIndex = 2
        Me.RdPSAll.TabStop = True
        Me.RdPSAll.Text = "All"
        Me.RdPSAll.UseVisualStyleBackColor = True
        '
        'PnlWOTax
        '
        Me.PnlWOTax.BackColor = System.Drawing.Color.White
        Me.PnlWOTax.Controls.Add(Me.rdWOTax)
        Me.PnlWOTax.Controls.Add(Me.RdWTax)
        Me.PnlWOTax.Location = New System.Drawing.Point(426, 315)
        Me.PnlWOTax.Name = "PnlWOTax"
        Me.PnlWOTax.Size = New System.Drawing.Size(98, 61)
        Me.PnlWOTax.TabIndex = 572
        Me.PnlWOTax.Visible = False
        '
        'rdWOTax
        '
        Me.rdWOTax.AutoSize = True
        Me.rdWOTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdWOTax.Location = New System.Drawing.Point(7, 35)
        Me.rdWOTax.Name = "rdWOTax"
        Me.rdWOTax.Size = New System.Drawing.Size(84, 19)
        Me.rdWOTax.TabIndex = 375
        Me.rdWOTax.Text = "Without tax"
        Me.rdWOTax.UseVisualStyleBackColor = True
        '
        'RdWTax
        '
        Me.RdWTax.AutoSize = True
        Me.RdWTax.Checked = True
        Me.RdWTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdWTax.Location = New System.Drawing.Point(7, 8)
        Me.RdWTax.Name = "RdWTax"
        Me.RdWTax.Size = New System.Drawing.Size(67, 19)
        Me.RdWTax.TabIndex = 374
        Me.RdWTax.TabStop = True
        Me.RdWTax.Text = "With tax"
        Me.RdWTax.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(645, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 15)
        Me.Label5.TabIndex = 466
        Me.Label5.Text = "Additional Column"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(563, 173)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 15)
        Me.Label6.TabIndex = 292
        Me.Label6.Text = "Sorted on"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.LblTODate)
        Me.Panel3.Controls.Add(Me.RdPeriod)
        Me.Panel3.Controls.Add(Me.RdAnnaul)
        Me.Panel3.Controls.Add(Me.CboQrt)
        Me.Panel3.Controls.Add(Me.CboMonth)
        Me.Panel3.Controls.Add(Me.RdQtr)
        Me.Panel3.Controls.Add(Me.RdMonthly)
        Me.Panel3.Controls.Add(Me.DtFrom)
        Me.Panel3.Controls.Add(Me.DtTo)
        Me.Panel3.Location = New System.Drawing.Point(129, 315)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(289, 111)
        Me.Panel3.TabIndex = 464
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(177, 85)
        Me.LblTODate.Name = "LblTODate"
        Me.LblTODate.Size = New System.Drawing.Size(11, 15)
        Me.LblTODate.TabIndex = 301
        Me.LblTODate.Text = "-"
        '
        'RdPeriod
        '
        Me.RdPeriod.AutoSize = True
        Me.RdPeriod.Checked = True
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
        Me.RdQtr.Text = "Quarterly"
        Me.RdQtr.UseVisualStyleBackColor = True
        '
        'RdMonthly
        '
        Me.RdMonthly.AutoSize = True
        Me.RdMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(15, 9)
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
        Me.DtFrom.Location = New System.Drawing.Point(105, 82)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(CType(0, Long))
        Me.DtFrom.MinDate = New Date(CType(0, Long))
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
        Me.DtTo.Location = New System.Drawing.Point(194, 82)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(CType(0, Long))
        Me.DtTo.MinDate = New Date(CType(0, Long))
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 7
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 293
        Me.Label3.Text = "Report Option"
        '
        'TxtTradAcNm
        '
        Me.TxtTradAcNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTradAcNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.AllowHelp = False
        Me.TxtTradAcNm.AllowsNegative = False
        Me.TxtTradAcNm.AllowsSpaces = True
        Me.TxtTradAcNm.AllowType = False
        Me.TxtTradAcNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalFirstCharEveryWord
        Me.TxtTradAcNm.BackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.BlankRowAdd = False
        Me.TxtTradAcNm.CharCase = True
        Me.TxtTradAcNm.ChkAll = Nothing
        Me.TxtTradAcNm.conStr = Nothing
        Me.TxtTradAcNm.DbCondition = ""
        Me.TxtTradAcNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtTradAcNm.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTradAcNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTradAcNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtTradAcNm.DbTableName = "BALANCE"
        Me.TxtTradAcNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTradAcNm.EnableHelpButton = False
        Me.TxtTradAcNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTradAcNm.ForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.GrdHlp = Nothing
        Me.TxtTradAcNm.GridAllowSorted = True
        Me.TxtTradAcNm.HasParentCntrl = True
        Me.TxtTradAcNm.HelpFieldName = ""
        Me.TxtTradAcNm.HelpImage = Nothing
        Me.TxtTradAcNm.HelpKeyField = ""
        Me.TxtTradAcNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.Location = New System.Drawing.Point(129, 11)
        Me.TxtTradAcNm.MaxValue = 999999999999999.0R
        Me.TxtTradAcNm.MinValue = 0R
        Me.TxtTradAcNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.N
        Me.TxtTradAcNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtTradAcNm.Name = "TxtTradAcNm"
        Me.TxtTradAcNm.OpenHelpUp = False
        Me.TxtTradAcNm.PinCode = False
        Me.TxtTradAcNm.ReadOnly = True
        Me.TxtTradAcNm.Size = New System.Drawing.Size(638, 21)
        Me.TxtTradAcNm.TabIndex = 1
        Me.TxtTradAcNm.TableName = ""
        Me.TxtTradAcNm.TxtSearch = Nothing
        '
        'TxtAgentNm
        '
        Me.TxtAgentNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgentNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.AllowHelp = False
        Me.TxtAgentNm.AllowsNegative = False
        Me.TxtAgentNm.AllowsSpaces = True
        Me.TxtAgentNm.AllowType = False
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalFirstCharEveryWord
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = True
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.ChkAll = Nothing
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = ""
        Me.TxtAgentNm.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtAgentNm.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = "SRNO"
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(129, 103)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.N
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = False
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(634, 21)
        Me.TxtAgentNm.TabIndex = 3
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.RdSortParty)
        Me.Panel2.Controls.Add(Me.RdSortDate)
        Me.Panel2.Location = New System.Drawing.Point(563, 191)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(66, 75)
        Me.Panel2.TabIndex = 9
        '
        'RdSortParty
        '
        Me.RdSortParty.AutoSize = True
        Me.RdSortParty.Location = New System.Drawing.Point(12, 44)
        Me.RdSortParty.Name = "RdSortParty"
        Me.RdSortParty.Size = New System.Drawing.Size(49, 17)
        Me.RdSortParty.TabIndex = 2
        Me.RdSortParty.Text = "Party"
        Me.RdSortParty.UseVisualStyleBackColor = True
        '
        'RdSortDate
        '
        Me.RdSortDate.AutoSize = True
        Me.RdSortDate.Checked = True
        Me.RdSortDate.Location = New System.Drawing.Point(12, 17)
        Me.RdSortDate.Name = "RdSortDate"
        Me.RdSortDate.Size = New System.Drawing.Size(48, 17)
        Me.RdSortDate.TabIndex = 1
        Me.RdSortDate.TabStop = True
        Me.RdSortDate.Text = "Date"
        Me.RdSortDate.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(201, 283)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 15)
        Me.Label4.TabIndex = 288
        Me.Label4.Text = "on days"
        Me.Label4.Visible = False
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(48, 323)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 298
        Me.Label291.Text = "Period"
        '
        'TxtIntDay
        '
        Me.TxtIntDay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntDay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntDay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.AllowHelp = False
        Me.TxtIntDay.AllowsNegative = False
        Me.TxtIntDay.AllowsSpaces = True
        Me.TxtIntDay.AllowType = False
        Me.TxtIntDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalFirstCharEveryWord
        Me.TxtIntDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntDay.CharCase = False
        Me.TxtIntDay.conStr = Nothing
        Me.TxtIntDay.DecimalsPlaces = CType(0, Short)
        Me.TxtIntDay.EnableHelpButton = False
        Me.TxtIntDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntDay.ForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.HasParentCntrl = True
        Me.TxtIntDay.HelpFieldName = ""
        Me.TxtIntDay.HelpImage = Nothing
        Me.TxtIntDay.HelpKeyField = ""
        Me.TxtIntDay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntDay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntDay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.Location = New System.Drawing.Point(251, 280)
        Me.TxtIntDay.MaxLength = 3
        Me.TxtIntDay.MaxValue = 999999999999999.0R
        Me.TxtIntDay.MinValue = 0R
        Me.TxtIntDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Double
        Me.TxtIntDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtIntDay.Name = "TxtIntDay"
        Me.TxtIntDay.OpenHelpUp = False
        Me.TxtIntDay.PinCode = False
        Me.TxtIntDay.Size = New System.Drawing.Size(39, 21)
        Me.TxtIntDay.TabIndex = 6
        Me.TxtIntDay.TableName = ""
        Me.TxtIntDay.Text = "0"
        Me.TxtIntDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtIntDay.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(182, 283)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 286
        Me.Label1.Text = "%"
        Me.Label1.Visible = False
        '
        'TxtIntrRate
        '
        Me.TxtIntrRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntrRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.AllowHelp = False
        Me.TxtIntrRate.AllowsNegative = False
        Me.TxtIntrRate.AllowsSpaces = True
        Me.TxtIntrRate.AllowType = False
        Me.TxtIntrRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalFirstCharEveryWord
        Me.TxtIntrRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrRate.CharCase = False
        Me.TxtIntrRate.conStr = Nothing
        Me.TxtIntrRate.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrRate.EnableHelpButton = False
        Me.TxtIntrRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrRate.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.HasParentCntrl = True
        Me.TxtIntrRate.HelpFieldName = ""
        Me.TxtIntrRate.HelpImage = Nothing
        Me.TxtIntrRate.HelpKeyField = ""
        Me.TxtIntrRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntrRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.Location = New System.Drawing.Point(130, 280)
        Me.TxtIntrRate.MaxLength = 5
        Me.TxtIntrRate.MaxValue = 999999999999999.0R
        Me.TxtIntrRate.MinValue = 0R
        Me.TxtIntrRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Double
        Me.TxtIntrRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtIntrRate.Name = "TxtIntrRate"
        Me.TxtIntrRate.OpenHelpUp = False
        Me.TxtIntrRate.PinCode = False
        Me.TxtIntrRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtIntrRate.TabIndex = 5
        Me.TxtIntrRate.TableName = ""
        Me.TxtIntrRate.Text = "0"
        Me.TxtIntrRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtIntrRate.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 282)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 15)
        Me.Label2.TabIndex = 285
        Me.Label2.Text = "Interest Rate"
        Me.Label2.Visible = False
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(43, 44)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 281
        Me.LblPARTY.Text = "Party"
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Location = New System.Drawing.Point(43, 107)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(35, 13)
        Me.LblAGENT.TabIndex = 282
        Me.LblAGENT.Text = "Agent"
        '
        'LblTRADACC
        '
        Me.LblTRADACC.AutoSize = True
        Me.LblTRADACC.Location = New System.Drawing.Point(43, 15)
        Me.LblTRADACC.Name = "LblTRADACC"
        Me.LblTRADACC.Size = New System.Drawing.Size(73, 13)
        Me.LblTRADACC.TabIndex = 283
        Me.LblTRADACC.Text = "Purchase A/c"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(666, 366)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(99, 60)
        Me.BtnProceed.TabIndex = 10
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.ChkPrintServQ)
        Me.Panel1.Controls.Add(Me.ChkPrevDue)
        Me.Panel1.Controls.Add(Me.chkTDSTCS)
        Me.Panel1.Controls.Add(Me.ChkAgentCitywise)
        Me.Panel1.Controls.Add(Me.ChkPagebreak)
        Me.Panel1.Controls.Add(Me.CboRepType)
        Me.Panel1.Controls.Add(Me.RdSemiDet)
        Me.Panel1.Controls.Add(Me.RdInvPay)
        Me.Panel1.Controls.Add(Me.RdInvDue)
        Me.Panel1.Controls.Add(Me.RdDetail)
        Me.Panel1.Controls.Add(Me.RdSummary)
        Me.Panel1.Location = New System.Drawing.Point(129, 128)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(395, 138)
        Me.Panel1.TabIndex = 4
        '
        'ChkPrintServQ
        '
        Me.ChkPrintServQ.AutoSize = True
        Me.ChkPrintServQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrintServQ.Location = New System.Drawing.Point(259, 38)
        Me.ChkPrintServQ.Name = "ChkPrintServQ"
        Me.ChkPrintServQ.Size = New System.Drawing.Size(116, 17)
        Me.ChkPrintServQ.TabIndex = 476
        Me.ChkPrintServQ.Text = "Print Qty in Service"
        Me.ChkPrintServQ.UseVisualStyleBackColor = True
        Me.ChkPrintServQ.Visible = False
        '
        'ChkPrevDue
        '
        Me.ChkPrevDue.AutoSize = True
        Me.ChkPrevDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrevDue.Location = New System.Drawing.Point(259, 63)
        Me.ChkPrevDue.Name = "ChkPrevDue"
        Me.ChkPrevDue.Size = New System.Drawing.Size(124, 17)
        Me.ChkPrevDue.TabIndex = 475
        Me.ChkPrevDue.Text = "Previous Year Due ?"
        Me.ChkPrevDue.UseVisualStyleBackColor = True
        Me.ChkPrevDue.Visible = False
        '
        'chkTDSTCS
        '
        Me.chkTDSTCS.AutoSize = True
        Me.chkTDSTCS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTDSTCS.Location = New System.Drawing.Point(259, 87)
        Me.chkTDSTCS.Name = "chkTDSTCS"
        Me.chkTDSTCS.Size = New System.Drawing.Size(74, 17)
        Me.chkTDSTCS.TabIndex = 474
        Me.chkTDSTCS.Text = "TDS/TCS"
        Me.chkTDSTCS.UseVisualStyleBackColor = True
        Me.chkTDSTCS.Visible = False
        '
        'ChkAgentCitywise
        '
        Me.ChkAgentCitywise.AutoSize = True
        Me.ChkAgentCitywise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAgentCitywise.Location = New System.Drawing.Point(148, 110)
        Me.ChkAgentCitywise.Name = "ChkAgentCitywise"
        Me.ChkAgentCitywise.Size = New System.Drawing.Size(85, 19)
        Me.ChkAgentCitywise.TabIndex = 470
        Me.ChkAgentCitywise.Text = "City wise ?"
        Me.ChkAgentCitywise.UseVisualStyleBackColor = True
        Me.ChkAgentCitywise.Visible = False
        '
        'ChkPagebreak
        '
        Me.ChkPagebreak.AutoSize = True
        Me.ChkPagebreak.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPagebreak.Location = New System.Drawing.Point(259, 110)
        Me.ChkPagebreak.Name = "ChkPagebreak"
        Me.ChkPagebreak.Size = New System.Drawing.Size(96, 19)
        Me.ChkPagebreak.TabIndex = 294
        Me.ChkPagebreak.Text = "Pagebreak ?"
        Me.ChkPagebreak.UseVisualStyleBackColor = True
        '
        'CboRepType
        '
        Me.CboRepType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboRepType.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboRepType.FormattingEnabled = True
        Me.CboRepType.Items.AddRange(New Object() {"Regular", "Agent wise", "Party wise", "Date wise", "City wise"})
        Me.CboRepType.Location = New System.Drawing.Point(15, 106)
        Me.CboRepType.Name = "CboRepType"
        Me.CboRepType.Size = New System.Drawing.Size(105, 23)
        Me.CboRepType.TabIndex = 294
        Me.CboRepType.Visible = False
        '
        'RdSemiDet
        '
        Me.RdSemiDet.AutoSize = True
        Me.RdSemiDet.Location = New System.Drawing.Point(15, 31)
        Me.RdSemiDet.Name = "RdSemiDet"
        Me.RdSemiDet.Size = New System.Drawing.Size(90, 17)
        Me.RdSemiDet.TabIndex = 275
        Me.RdSemiDet.Text = "Semi-Detailed"
        Me.RdSemiDet.UseVisualStyleBackColor = True
        '
        'RdInvPay
        '
        Me.RdInvPay.AutoSize = True
        Me.RdInvPay.Location = New System.Drawing.Point(15, 145)
        Me.RdInvPay.Name = "RdInvPay"
        Me.RdInvPay.Size = New System.Drawing.Size(123, 17)
        Me.RdInvPay.TabIndex = 4
        Me.RdInvPay.Text = "Invoice Payment List"
        Me.RdInvPay.UseVisualStyleBackColor = True
        Me.RdInvPay.Visible = False
        '
        'RdInvDue
        '
        Me.RdInvDue.AutoSize = True
        Me.RdInvDue.Location = New System.Drawing.Point(15, 81)
        Me.RdInvDue.Name = "RdInvDue"
        Me.RdInvDue.Size = New System.Drawing.Size(122, 17)
        Me.RdInvDue.TabIndex = 3
        Me.RdInvDue.Text = "Invoice Due Amount"
        Me.RdInvDue.UseVisualStyleBackColor = True
        '
        'RdDetail
        '
        Me.RdDetail.AutoSize = True
        Me.RdDetail.Location = New System.Drawing.Point(15, 56)
        Me.RdDetail.Name = "RdDetail"
        Me.RdDetail.Size = New System.Drawing.Size(184, 17)
        Me.RdDetail.TabIndex = 2
        Me.RdDetail.Text = "Detailed [With Goods Information]"
        Me.RdDetail.UseVisualStyleBackColor = True
        '
        'RdSummary
        '
        Me.RdSummary.AutoSize = True
        Me.RdSummary.Checked = True
        Me.RdSummary.Location = New System.Drawing.Point(15, 6)
        Me.RdSummary.Name = "RdSummary"
        Me.RdSummary.Size = New System.Drawing.Size(68, 17)
        Me.RdSummary.TabIndex = 1
        Me.RdSummary.TabStop = True
        Me.RdSummary.Text = "Summary"
        Me.RdSummary.UseVisualStyleBackColor = True
        '
        'pnlTDS
        '
        Me.pnlTDS.BackColor = System.Drawing.Color.White
        Me.pnlTDS.Controls.Add(Me.chkRevChrg)
        Me.pnlTDS.Controls.Add(Me.chkTCS)
        Me.pnlTDS.Controls.Add(Me.chkTDS)
        Me.pnlTDS.Location = New System.Drawing.Point(642, 191)
        Me.pnlTDS.Name = "pnlTDS"
        Me.pnlTDS.Size = New System.Drawing.Size(121, 75)
        Me.pnlTDS.TabIndex = 465
        '
        'chkRevChrg
        '
        Me.chkRevChrg.AutoSize = True
        Me.chkRevChrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRevChrg.Location = New System.Drawing.Point(11, 6)
        Me.chkRevChrg.Name = "chkRevChrg"
        Me.chkRevChrg.Size = New System.Drawing.Size(103, 17)
        Me.chkRevChrg.TabIndex = 473
        Me.chkRevChrg.Text = "Reverse Charge"
        Me.chkRevChrg.UseVisualStyleBackColor = True
        '
        'chkTCS
        '
        Me.chkTCS.AutoSize = True
        Me.chkTCS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTCS.Location = New System.Drawing.Point(11, 54)
        Me.chkTCS.Name = "chkTCS"
        Me.chkTCS.Size = New System.Drawing.Size(47, 17)
        Me.chkTCS.TabIndex = 472
        Me.chkTCS.Text = "TCS"
        Me.chkTCS.UseVisualStyleBackColor = True
        '
        'chkTDS
        '
        Me.chkTDS.AutoSize = True
        Me.chkTDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTDS.Location = New System.Drawing.Point(11, 29)
        Me.chkTDS.Name = "chkTDS"
        Me.chkTDS.Size = New System.Drawing.Size(48, 17)
        Me.chkTDS.TabIndex = 471
        Me.chkTDS.Text = "TDS"
        Me.chkTDS.UseVisualStyleBackColor = True
        '
        'PnlDueLetter
        '
        Me.PnlDueLetter.BackColor = System.Drawing.Color.Ivory
        Me.PnlDueLetter.Controls.Add(Me.LblMSMEason)
        Me.PnlDueLetter.Controls.Add(Me.dtMSMEason)
        Me.PnlDueLetter.Controls.Add(Me.PnlMSME)
        Me.PnlDueLetter.Controls.Add(Me.TxtDParty)
        Me.PnlDueLetter.Controls.Add(Me.BtnDPartyHelp)
        Me.PnlDueLetter.Controls.Add(Me.chkBankDet)
        Me.PnlDueLetter.Controls.Add(Me.ChkPrevDueLtr)
        Me.PnlDueLetter.Controls.Add(Me.RdSingleP)
        Me.PnlDueLetter.Controls.Add(Me.Label7)
        Me.PnlDueLetter.Controls.Add(Me.Label14)
        Me.PnlDueLetter.Controls.Add(Me.TxtDAgent)
        Me.PnlDueLetter.Controls.Add(Me.DtDTo)
        Me.PnlDueLetter.Controls.Add(Me.DtDFrom)
        Me.PnlDueLetter.Controls.Add(Me.BtnPrintDue)
        Me.PnlDueLetter.Controls.Add(Me.ChkAgent)
        Me.PnlDueLetter.Controls.Add(Me.RdAllP)
        Me.PnlDueLetter.DbFieldNames = Nothing
        Me.PnlDueLetter.DbPassword = ""
        Me.PnlDueLetter.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.PnlDueLetter.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleDb
        Me.PnlDueLetter.DbTableName = ""
        Me.PnlDueLetter.DesignChngOn = False
        Me.PnlDueLetter.Location = New System.Drawing.Point(2, 33)
        Me.PnlDueLetter.Name = "PnlDueLetter"
        Me.PnlDueLetter.SetDbFldToQry = False
        Me.PnlDueLetter.Size = New System.Drawing.Size(797, 483)
        Me.PnlDueLetter.TabIndex = 525
        Me.PnlDueLetter.Visible = False
        '
        'TxtDParty
        '
        Me.TxtDParty.BackColor = System.Drawing.Color.White
        Me.TxtDParty.Enabled = False
        Me.TxtDParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDParty.Location = New System.Drawing.Point(124, 113)
        Me.TxtDParty.Name = "TxtDParty"
        Me.TxtDParty.ReadOnly = True
        Me.TxtDParty.Size = New System.Drawing.Size(596, 21)
        Me.TxtDParty.TabIndex = 5
        '
        'BtnDPartyHelp
        '
        Me.BtnDPartyHelp.BackColor = System.Drawing.Color.White
        Me.BtnDPartyHelp.Enabled = False
        Me.BtnDPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnDPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDPartyHelp.ImageKey = "(none)"
        Me.BtnDPartyHelp.Location = New System.Drawing.Point(722, 113)
        Me.BtnDPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDPartyHelp.Name = "BtnDPartyHelp"
        Me.BtnDPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnDPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OrangeWeb
        Me.BtnDPartyHelp.TabIndex = 523
        Me.BtnDPartyHelp.TabStop = False
        Me.BtnDPartyHelp.Text = "Help"
        Me.BtnDPartyHelp.UseVisualStyleBackColor = False
        '
        'chkBankDet
        '
        Me.chkBankDet.AutoSize = True
        Me.chkBankDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBankDet.ForeColor = System.Drawing.Color.Black
        Me.chkBankDet.Location = New System.Drawing.Point(39, 206)
        Me.chkBankDet.Name = "chkBankDet"
        Me.chkBankDet.Size = New System.Drawing.Size(117, 19)
        Me.chkBankDet.TabIndex = 6
        Me.chkBankDet.Text = "Print Bank Detail"
        Me.chkBankDet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkBankDet.UseVisualStyleBackColor = True
        '
        'ChkPrevDueLtr
        '
        Me.ChkPrevDueLtr.AutoSize = True
        Me.ChkPrevDueLtr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrevDueLtr.Location = New System.Drawing.Point(39, 235)
        Me.ChkPrevDueLtr.Name = "ChkPrevDueLtr"
        Me.ChkPrevDueLtr.Size = New System.Drawing.Size(165, 19)
        Me.ChkPrevDueLtr.TabIndex = 7
        Me.ChkPrevDueLtr.Text = "Print Previous Year Due ?"
        Me.ChkPrevDueLtr.UseVisualStyleBackColor = True
        Me.ChkPrevDueLtr.Visible = False
        '
        'RdSingleP
        '
        Me.RdSingleP.AutoSize = True
        Me.RdSingleP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSingleP.Location = New System.Drawing.Point(39, 114)
        Me.RdSingleP.Name = "RdSingleP"
        Me.RdSingleP.Size = New System.Drawing.Size(73, 19)
        Me.RdSingleP.TabIndex = 4
        Me.RdSingleP.Text = "Selected"
        Me.RdSingleP.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(39, 279)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 15)
        Me.Label7.TabIndex = 298
        Me.Label7.Text = "Period"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(198, 279)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 15)
        Me.Label14.TabIndex = 301
        Me.Label14.Text = "-"
        '
        'TxtDAgent
        '
        Me.TxtDAgent.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDAgent.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDAgent.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDAgent.AllowHelp = False
        Me.TxtDAgent.AllowsNegative = False
        Me.TxtDAgent.AllowsSpaces = True
        Me.TxtDAgent.AllowType = False
        Me.TxtDAgent.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.CapitalFirstCharEveryWord
        Me.TxtDAgent.BackColor = System.Drawing.Color.White
        Me.TxtDAgent.BlankRowAdd = True
        Me.TxtDAgent.CharCase = True
        Me.TxtDAgent.ChkAll = Nothing
        Me.TxtDAgent.conStr = Nothing
        Me.TxtDAgent.DbCondition = ""
        Me.TxtDAgent.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtDAgent.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtDAgent.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtDAgent.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtDAgent.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtDAgent.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtDAgent.DbTableName = "BALANCE"
        Me.TxtDAgent.DecimalsPlaces = CType(0, Short)
        Me.TxtDAgent.Enabled = False
        Me.TxtDAgent.EnableHelpButton = False
        Me.TxtDAgent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDAgent.ForeColor = System.Drawing.Color.Black
        Me.TxtDAgent.GrdHlp = Nothing
        Me.TxtDAgent.GridAllowSorted = True
        Me.TxtDAgent.HasParentCntrl = True
        Me.TxtDAgent.HelpFieldName = "SRNO"
        Me.TxtDAgent.HelpImage = Nothing
        Me.TxtDAgent.HelpKeyField = ""
        Me.TxtDAgent.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDAgent.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDAgent.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDAgent.Location = New System.Drawing.Point(124, 61)
        Me.TxtDAgent.MaxValue = 999999999999999.0R
        Me.TxtDAgent.MinValue = 0R
        Me.TxtDAgent.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.N
        Me.TxtDAgent.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Number
        Me.TxtDAgent.Name = "TxtDAgent"
        Me.TxtDAgent.OpenHelpUp = False
        Me.TxtDAgent.PinCode = False
        Me.TxtDAgent.ReadOnly = True
        Me.TxtDAgent.Size = New System.Drawing.Size(634, 21)
        Me.TxtDAgent.TabIndex = 2
        Me.TxtDAgent.TableName = ""
        Me.TxtDAgent.TxtSearch = Nothing
        '
        'DtDTo
        '
        Me.DtDTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDTo.AllowBlank = True
        Me.DtDTo.CalOnUp = False
        Me.DtDTo.calVisible = True
        Me.DtDTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDTo.ForeColor = System.Drawing.Color.Black
        Me.DtDTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtDTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDTo.Location = New System.Drawing.Point(216, 276)
        Me.DtDTo.Mask = "00/00/0000"
        Me.DtDTo.MaxDate = New Date(CType(0, Long))
        Me.DtDTo.MinDate = New Date(CType(0, Long))
        Me.DtDTo.Name = "DtDTo"
        Me.DtDTo.ShowCalButton = True
        Me.DtDTo.Size = New System.Drawing.Size(65, 21)
        Me.DtDTo.TabIndex = 9
        Me.DtDTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDTo.ToolTipText = "Invalid Date !!"
        Me.DtDTo.ValidatingType = GetType(Date)
        '
        'DtDFrom
        '
        Me.DtDFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDFrom.AllowBlank = True
        Me.DtDFrom.CalOnUp = False
        Me.DtDFrom.calVisible = True
        Me.DtDFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDFrom.ForeColor = System.Drawing.Color.Black
        Me.DtDFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtDFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDFrom.Location = New System.Drawing.Point(126, 276)
        Me.DtDFrom.Mask = "00/00/0000"
        Me.DtDFrom.MaxDate = New Date(CType(0, Long))
        Me.DtDFrom.MinDate = New Date(CType(0, Long))
        Me.DtDFrom.Name = "DtDFrom"
        Me.DtDFrom.ShowCalButton = True
        Me.DtDFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtDFrom.TabIndex = 8
        Me.DtDFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDFrom.ToolTipText = "Invalid Date !!"
        Me.DtDFrom.ValidatingType = GetType(Date)
        '
        'BtnPrintDue
        '
        Me.BtnPrintDue.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrintDue.Location = New System.Drawing.Point(672, 275)
        Me.BtnPrintDue.Name = "BtnPrintDue"
        Me.BtnPrintDue.Size = New System.Drawing.Size(80, 52)
        Me.BtnPrintDue.TabIndex = 10
        Me.BtnPrintDue.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnPrintDue.UseVisualStyleBackColor = False
        '
        'ChkAgent
        '
        Me.ChkAgent.AutoSize = True
        Me.ChkAgent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAgent.ForeColor = System.Drawing.Color.Black
        Me.ChkAgent.Location = New System.Drawing.Point(39, 62)
        Me.ChkAgent.Name = "ChkAgent"
        Me.ChkAgent.Size = New System.Drawing.Size(57, 19)
        Me.ChkAgent.TabIndex = 1
        Me.ChkAgent.Text = "Agent"
        Me.ChkAgent.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkAgent.UseVisualStyleBackColor = True
        '
        'RdAllP
        '
        Me.RdAllP.AutoSize = True
        Me.RdAllP.Checked = True
        Me.RdAllP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllP.Location = New System.Drawing.Point(39, 91)
        Me.RdAllP.Name = "RdAllP"
        Me.RdAllP.Size = New System.Drawing.Size(68, 19)
        Me.RdAllP.TabIndex = 3
        Me.RdAllP.TabStop = True
        Me.RdAllP.Text = "All Party"
        Me.RdAllP.UseVisualStyleBackColor = True
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.White
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.ChkSelAll)
        Me.PnlParty.Controls.Add(Me.Label58)
        Me.PnlParty.Controls.Add(Me.CmbPCate)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label50)
        Me.PnlParty.Controls.Add(Me.DgParty)
        Me.PnlParty.Controls.Add(Me.Label8)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(131, 124)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(639, 378)
        Me.PnlParty.TabIndex = 526
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(375, 349)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(77, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OrangeWeb
        Me.btnAll.TabIndex = 571
        Me.btnAll.Text = "All Records"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(322, 349)
        Me.btnfilter.Name = "btnfilter"
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OrangeWeb
        Me.btnfilter.TabIndex = 570
        Me.btnfilter.Text = "Query"
        Me.btnfilter.UseVisualStyleBackColor = False
        '
        'ChkSelAll
        '
        Me.ChkSelAll.AutoSize = True
        Me.ChkSelAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkSelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkSelAll.Location = New System.Drawing.Point(5, 352)
        Me.ChkSelAll.Name = "ChkSelAll"
        Me.ChkSelAll.Size = New System.Drawing.Size(70, 17)
        Me.ChkSelAll.TabIndex = 552
        Me.ChkSelAll.Text = "Select All"
        Me.ChkSelAll.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(468, 353)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 15)
        Me.Label58.TabIndex = 550
        Me.Label58.Text = "Category"
        '
        'CmbPCate
        '
        Me.CmbPCate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPCate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPCate.FormattingEnabled = True
        Me.CmbPCate.Items.AddRange(New Object() {"All", "Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs", "TDS", "EPF", "PT", "Fixed Asset", "e-Commerce operator", "Capital A/c", "Trade Expense", "Job Expense"})
        Me.CmbPCate.Location = New System.Drawing.Point(527, 349)
        Me.CmbPCate.Name = "CmbPCate"
        Me.CmbPCate.Size = New System.Drawing.Size(102, 23)
        Me.CmbPCate.TabIndex = 549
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
        Me.BtnPartyBack.Location = New System.Drawing.Point(590, 1)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 22)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.OrangeWeb
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(138, 350)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(178, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(97, 354)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 13)
        Me.Label50.TabIndex = 112
        Me.Label50.Text = "Search"
        '
        'DgParty
        '
        Me.DgParty.AllowUserToAddRows = False
        Me.DgParty.AllowUserToResizeRows = False
        Me.DgParty.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPTick, Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgParty.Location = New System.Drawing.Point(-1, 25)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DgParty.Size = New System.Drawing.Size(634, 318)
        Me.DgParty.TabIndex = 6
        '
        'DgPTick
        '
        Me.DgPTick.HeaderText = "S"
        Me.DgPTick.Name = "DgPTick"
        Me.DgPTick.Width = 30
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Width = 250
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
        '
        'DgPGSTNO
        '
        Me.DgPGSTNO.DataPropertyName = "GSTNO"
        Me.DgPGSTNO.HeaderText = "GST No."
        Me.DgPGSTNO.Name = "DgPGSTNO"
        Me.DgPGSTNO.ReadOnly = True
        Me.DgPGSTNO.Width = 150
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle4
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(637, 25)
        Me.Label8.TabIndex = 551
        Me.Label8.Text = "Select Ledger A/c"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlMSME
        '
        Me.PnlMSME.BackColor = System.Drawing.Color.White
        Me.PnlMSME.Controls.Add(Me.RdMSME)
        Me.PnlMSME.Controls.Add(Me.RdAllMSME)
        Me.PnlMSME.Location = New System.Drawing.Point(125, 152)
        Me.PnlMSME.Name = "PnlMSME"
        Me.PnlMSME.Size = New System.Drawing.Size(124, 32)
        Me.PnlMSME.TabIndex = 578
        Me.PnlMSME.Visible = False
        '
        'RdMSME
        '
        Me.RdMSME.AutoSize = True
        Me.RdMSME.Location = New System.Drawing.Point(57, 8)
        Me.RdMSME.Name = "RdMSME"
        Me.RdMSME.Size = New System.Drawing.Size(57, 17)
        Me.RdMSME.TabIndex = 2
        Me.RdMSME.Text = "MSME"
        Me.RdMSME.UseVisualStyleBackColor = True
        '
        'RdAllMSME
        '
        Me.RdAllMSME.AutoSize = True
        Me.RdAllMSME.Checked = True
        Me.RdAllMSME.Location = New System.Drawing.Point(10, 7)
        Me.RdAllMSME.Name = "RdAllMSME"
        Me.RdAllMSME.Size = New System.Drawing.Size(36, 17)
        Me.RdAllMSME.TabIndex = 1
        Me.RdAllMSME.TabStop = True
        Me.RdAllMSME.Text = "All"
        Me.RdAllMSME.UseVisualStyleBackColor = True
        '
        'LblMSMEason
        '
        Me.LblMSMEason.AutoSize = True
        Me.LblMSMEason.BackColor = System.Drawing.Color.Transparent
        Me.LblMSMEason.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMSMEason.Location = New System.Drawing.Point(39, 327)
        Me.LblMSMEason.Name = "LblMSMEason"
        Me.LblMSMEason.Size = New System.Drawing.Size(78, 15)
        Me.LblMSMEason.TabIndex = 581
        Me.LblMSMEason.Text = "Report as on"
        Me.LblMSMEason.Visible = False
        '
        'dtMSMEason
        '
        Me.dtMSMEason.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtMSMEason.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtMSMEason.ActiveForeColor = System.Drawing.Color.Red
        Me.dtMSMEason.AllowBlank = True
        Me.dtMSMEason.CalOnUp = False
        Me.dtMSMEason.calVisible = True
        Me.dtMSMEason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtMSMEason.ForeColor = System.Drawing.Color.Black
        Me.dtMSMEason.InActiveBackColor = System.Drawing.Color.White
        Me.dtMSMEason.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtMSMEason.InActiveForeColor = System.Drawing.Color.Black
        Me.dtMSMEason.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtMSMEason.Location = New System.Drawing.Point(126, 324)
        Me.dtMSMEason.Mask = "00/00/0000"
        Me.dtMSMEason.MaxDate = New Date(CType(0, Long))
        Me.dtMSMEason.MinDate = New Date(CType(0, Long))
        Me.dtMSMEason.Name = "dtMSMEason"
        Me.dtMSMEason.ShowCalButton = True
        Me.dtMSMEason.Size = New System.Drawing.Size(65, 21)
        Me.dtMSMEason.TabIndex = 580
        Me.dtMSMEason.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtMSMEason.ToolTipText = "Invalid Date !!"
        Me.dtMSMEason.ValidatingType = GetType(Date)
        Me.dtMSMEason.Visible = False
        '
        'GPSREG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlDueLetter)
        Me.Controls.Add(Me.pnlEnt)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GPSREG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlEnt.ResumeLayout(False)
        Me.pnlEnt.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PnlWOTax.ResumeLayout(False)
        Me.PnlWOTax.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlTDS.ResumeLayout(False)
        Me.pnlTDS.PerformLayout()
        Me.PnlDueLetter.ResumeLayout(False)
        Me.PnlDueLetter.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMSME.ResumeLayout(False)
        Me.PnlMSME.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
