Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GAGCOMM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.pnlEnt = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RdSingleP = New System.Windows.Forms.RadioButton()
        Me.TxtPartyNm = New System.Windows.Forms.TextBox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.RdAllP = New System.Windows.Forms.RadioButton()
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
        Me.Label291 = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptCity = New System.Windows.Forms.RadioButton()
        Me.OptDate = New System.Windows.Forms.RadioButton()
        Me.OptParty = New System.Windows.Forms.RadioButton()
        Me.OptAgent = New System.Windows.Forms.RadioButton()
        Me.ChkPrnGSTNo = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkPagebreak = New System.Windows.Forms.CheckBox()
        Me.ChkAgentCitywise = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdDetail = New System.Windows.Forms.RadioButton()
        Me.RdSummary = New System.Windows.Forms.RadioButton()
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
        Me.pnlEnt.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btn_exit.Location = New System.Drawing.Point(768, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Red
        Me.btn_exit.TabIndex = 103
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.PaleTurquoise
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 102
        Me.LblTitle.Text = "GST - AGENTWISE COMMISION REPORT"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEnt
        '
        Me.pnlEnt.BackColor = System.Drawing.Color.Beige
        Me.pnlEnt.Controls.Add(Me.Panel4)
        Me.pnlEnt.Controls.Add(Me.Panel3)
        Me.pnlEnt.Controls.Add(Me.Label291)
        Me.pnlEnt.Controls.Add(Me.LblPARTY)
        Me.pnlEnt.Controls.Add(Me.Panel2)
        Me.pnlEnt.Controls.Add(Me.ChkPrnGSTNo)
        Me.pnlEnt.Controls.Add(Me.Label1)
        Me.pnlEnt.Controls.Add(Me.ChkPagebreak)
        Me.pnlEnt.Controls.Add(Me.ChkAgentCitywise)
        Me.pnlEnt.Controls.Add(Me.Label3)
        Me.pnlEnt.Controls.Add(Me.TxtAgentNm)
        Me.pnlEnt.Controls.Add(Me.LblAGENT)
        Me.pnlEnt.Controls.Add(Me.BtnProceed)
        Me.pnlEnt.Controls.Add(Me.Panel1)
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
        Me.pnlEnt.TabIndex = 104
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.RdSingleP)
        Me.Panel4.Controls.Add(Me.TxtPartyNm)
        Me.Panel4.Controls.Add(Me.BtnPartyHelp)
        Me.Panel4.Controls.Add(Me.RdAllP)
        Me.Panel4.Location = New System.Drawing.Point(129, 154)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(635, 55)
        Me.Panel4.TabIndex = 4
        '
        'RdSingleP
        '
        Me.RdSingleP.AutoSize = True
        Me.RdSingleP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSingleP.Location = New System.Drawing.Point(14, 30)
        Me.RdSingleP.Name = "RdSingleP"
        Me.RdSingleP.Size = New System.Drawing.Size(73, 19)
        Me.RdSingleP.TabIndex = 3
        Me.RdSingleP.Text = "Selected"
        Me.RdSingleP.UseVisualStyleBackColor = True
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
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Red
        Me.BtnPartyHelp.TabIndex = 521
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'RdAllP
        '
        Me.RdAllP.AutoSize = True
        Me.RdAllP.Checked = True
        Me.RdAllP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllP.Location = New System.Drawing.Point(14, 5)
        Me.RdAllP.Name = "RdAllP"
        Me.RdAllP.Size = New System.Drawing.Size(38, 19)
        Me.RdAllP.TabIndex = 2
        Me.RdAllP.TabStop = True
        Me.RdAllP.Text = "All"
        Me.RdAllP.UseVisualStyleBackColor = True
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
        Me.Panel3.Location = New System.Drawing.Point(129, 282)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(289, 111)
        Me.Panel3.TabIndex = 466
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
        Me.DtFrom.MaxDate = New Date(0)
        Me.DtFrom.MinDate = New Date(0)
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
        Me.DtTo.MaxDate = New Date(0)
        Me.DtTo.MinDate = New Date(0)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 7
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(48, 290)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 465
        Me.Label291.Text = "Period"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(38, 167)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 303
        Me.LblPARTY.Text = "Party"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.OptCity)
        Me.Panel2.Controls.Add(Me.OptDate)
        Me.Panel2.Controls.Add(Me.OptParty)
        Me.Panel2.Controls.Add(Me.OptAgent)
        Me.Panel2.Location = New System.Drawing.Point(129, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(119, 103)
        Me.Panel2.TabIndex = 1
        '
        'OptCity
        '
        Me.OptCity.AutoSize = True
        Me.OptCity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCity.Location = New System.Drawing.Point(15, 54)
        Me.OptCity.Name = "OptCity"
        Me.OptCity.Size = New System.Drawing.Size(74, 19)
        Me.OptCity.TabIndex = 6
        Me.OptCity.Text = "City wise"
        Me.OptCity.UseVisualStyleBackColor = True
        '
        'OptDate
        '
        Me.OptDate.AutoSize = True
        Me.OptDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDate.Location = New System.Drawing.Point(15, 77)
        Me.OptDate.Name = "OptDate"
        Me.OptDate.Size = New System.Drawing.Size(80, 19)
        Me.OptDate.TabIndex = 5
        Me.OptDate.Text = "Date wise"
        Me.OptDate.UseVisualStyleBackColor = True
        '
        'OptParty
        '
        Me.OptParty.AutoSize = True
        Me.OptParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptParty.Location = New System.Drawing.Point(15, 31)
        Me.OptParty.Name = "OptParty"
        Me.OptParty.Size = New System.Drawing.Size(81, 19)
        Me.OptParty.TabIndex = 2
        Me.OptParty.Text = "Party wise"
        Me.OptParty.UseVisualStyleBackColor = True
        '
        'OptAgent
        '
        Me.OptAgent.AutoSize = True
        Me.OptAgent.Checked = True
        Me.OptAgent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptAgent.Location = New System.Drawing.Point(15, 8)
        Me.OptAgent.Name = "OptAgent"
        Me.OptAgent.Size = New System.Drawing.Size(85, 19)
        Me.OptAgent.TabIndex = 1
        Me.OptAgent.TabStop = True
        Me.OptAgent.Text = "Agent wise"
        Me.OptAgent.UseVisualStyleBackColor = True
        '
        'ChkPrnGSTNo
        '
        Me.ChkPrnGSTNo.AutoSize = True
        Me.ChkPrnGSTNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrnGSTNo.Location = New System.Drawing.Point(509, 219)
        Me.ChkPrnGSTNo.Name = "ChkPrnGSTNo"
        Me.ChkPrnGSTNo.Size = New System.Drawing.Size(100, 19)
        Me.ChkPrnGSTNo.TabIndex = 8
        Me.ChkPrnGSTNo.Text = "Print GSTIN ?"
        Me.ChkPrnGSTNo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 15)
        Me.Label1.TabIndex = 300
        Me.Label1.Text = "Report Type"
        '
        'ChkPagebreak
        '
        Me.ChkPagebreak.AutoSize = True
        Me.ChkPagebreak.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPagebreak.Location = New System.Drawing.Point(509, 248)
        Me.ChkPagebreak.Name = "ChkPagebreak"
        Me.ChkPagebreak.Size = New System.Drawing.Size(96, 19)
        Me.ChkPagebreak.TabIndex = 10
        Me.ChkPagebreak.Text = "Pagebreak ?"
        Me.ChkPagebreak.UseVisualStyleBackColor = True
        '
        'ChkAgentCitywise
        '
        Me.ChkAgentCitywise.AutoSize = True
        Me.ChkAgentCitywise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAgentCitywise.Location = New System.Drawing.Point(263, 28)
        Me.ChkAgentCitywise.Name = "ChkAgentCitywise"
        Me.ChkAgentCitywise.Size = New System.Drawing.Size(85, 19)
        Me.ChkAgentCitywise.TabIndex = 2
        Me.ChkAgentCitywise.Text = "City wise ?"
        Me.ChkAgentCitywise.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 15)
        Me.Label3.TabIndex = 293
        Me.Label3.Text = "Report Option"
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
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None_Of_Them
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
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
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
        Me.TxtAgentNm.Location = New System.Drawing.Point(129, 127)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = False
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(634, 21)
        Me.TxtAgentNm.TabIndex = 3
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAGENT.Location = New System.Drawing.Point(38, 131)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(38, 15)
        Me.LblAGENT.TabIndex = 282
        Me.LblAGENT.Text = "Agent"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(683, 362)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 15
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RdDetail)
        Me.Panel1.Controls.Add(Me.RdSummary)
        Me.Panel1.Location = New System.Drawing.Point(129, 216)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 62)
        Me.Panel1.TabIndex = 5
        '
        'RdDetail
        '
        Me.RdDetail.AutoSize = True
        Me.RdDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDetail.Location = New System.Drawing.Point(15, 32)
        Me.RdDetail.Name = "RdDetail"
        Me.RdDetail.Size = New System.Drawing.Size(71, 19)
        Me.RdDetail.TabIndex = 2
        Me.RdDetail.Text = "Detailed"
        Me.RdDetail.UseVisualStyleBackColor = True
        '
        'RdSummary
        '
        Me.RdSummary.AutoSize = True
        Me.RdSummary.Checked = True
        Me.RdSummary.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSummary.Location = New System.Drawing.Point(15, 9)
        Me.RdSummary.Name = "RdSummary"
        Me.RdSummary.Size = New System.Drawing.Size(78, 19)
        Me.RdSummary.TabIndex = 1
        Me.RdSummary.TabStop = True
        Me.RdSummary.Text = "Summary"
        Me.RdSummary.UseVisualStyleBackColor = True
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
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(132, 53)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(639, 378)
        Me.PnlParty.TabIndex = 528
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
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Red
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
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Red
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
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Red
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPTick, Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgParty.Location = New System.Drawing.Point(-1, 25)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle5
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
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle6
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle1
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle2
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
        Me.Label8.Text = "Select Party A/c"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GAGCOMM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.pnlEnt)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GAGCOMM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GAGCOMM"
        Me.pnlEnt.ResumeLayout(False)
        Me.pnlEnt.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
End Namespace
