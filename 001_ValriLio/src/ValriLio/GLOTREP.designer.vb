Namespace ValriLio
Partial Class GLOTREP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtGoods = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.RdGSelected = New System.Windows.Forms.RadioButton()
        Me.RdGAll = New System.Windows.Forms.RadioButton()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdLIN = New System.Windows.Forms.RadioButton()
        Me.RdLBalance = New System.Windows.Forms.RadioButton()
        Me.RdLOut = New System.Windows.Forms.RadioButton()
        Me.RdLAll = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.RdPeriod = New System.Windows.Forms.RadioButton()
        Me.RdAnnaul = New System.Windows.Forms.RadioButton()
        Me.CboQrt = New System.Windows.Forms.ComboBox()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.RdQtr = New System.Windows.Forms.RadioButton()
        Me.RdMonthly = New System.Windows.Forms.RadioButton()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RdPSelected = New System.Windows.Forms.RadioButton()
        Me.RdPAll = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DgLotDet = New System.Windows.Forms.DataGridView()
        Me.DgLGdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINVDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgLINVNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLOUTQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLT2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLT3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLGSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlOption = New System.Windows.Forms.Panel()
        Me.BtnHLotDesc = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtHLotDesc = New System.Windows.Forms.TextBox()
        Me.LblBatch = New System.Windows.Forms.Label()
        Me.TxtPartyNm = New System.Windows.Forms.TextBox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkOp = New System.Windows.Forms.CheckBox()
        Me.ChkCons = New System.Windows.Forms.CheckBox()
        Me.ChkProd = New System.Windows.Forms.CheckBox()
        Me.ChkSale = New System.Windows.Forms.CheckBox()
        Me.ChkPurc = New System.Windows.Forms.CheckBox()
        Me.ChkPageBreak = New System.Windows.Forms.CheckBox()
        Me.ChkLotwise = New System.Windows.Forms.CheckBox()
        Me.BtnGrid = New System.Windows.Forms.Button()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlLotHelp = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.LblSelLot = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnLotAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnLotQ = New System.Windows.Forms.Button()
        Me.ChkLotAll = New System.Windows.Forms.CheckBox()
        Me.BtnLotBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtLotF = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DgLot = New System.Windows.Forms.DataGridView()
        Me.DgHLTick = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgHLQDESC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHLQVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHLQCLR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHLQBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHT2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHT3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHLGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgHLsrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOption.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLotHelp.SuspendLayout()
        CType(Me.DgLot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtGoods
        '
        Me.TxtGoods.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoods.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoods.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoods.AllowHelp = False
        Me.TxtGoods.AllowsNegative = False
        Me.TxtGoods.AllowsSpaces = True
        Me.TxtGoods.AllowType = False
        Me.TxtGoods.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtGoods.BackColor = System.Drawing.Color.White
        Me.TxtGoods.BlankRowAdd = False
        Me.TxtGoods.CharCase = True
        Me.TxtGoods.ChkAll = Nothing
        Me.TxtGoods.conStr = Nothing
        Me.TxtGoods.DbCondition = "GTYPE=0"
        Me.TxtGoods.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoods.DbFieldWidth = New Integer() {300, 100, 100, 50, 150, 50, 50, 50}
        Me.TxtGoods.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST @", "Detail", "Type", "UType", "Srno"}
        Me.TxtGoods.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoods.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleDbAccess97
        Me.TxtGoods.DbTableName = "GGOODS"
        Me.TxtGoods.DecimalsPlaces = CType(0, Short)
        Me.TxtGoods.Enabled = False
        Me.TxtGoods.EnableHelpButton = False
        Me.TxtGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoods.ForeColor = System.Drawing.Color.Black
        Me.TxtGoods.GrdHlp = Nothing
        Me.TxtGoods.GridAllowSorted = True
        Me.TxtGoods.HasParentCntrl = True
        Me.TxtGoods.HelpFieldName = ""
        Me.TxtGoods.HelpImage = Nothing
        Me.TxtGoods.HelpKeyField = ""
        Me.TxtGoods.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoods.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoods.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoods.Location = New System.Drawing.Point(269, 31)
        Me.TxtGoods.MaxValue = 999999999999999.0R
        Me.TxtGoods.MinValue = 0R
        Me.TxtGoods.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NonDate
        Me.TxtGoods.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NonPhone
        Me.TxtGoods.Name = "TxtGoods"
        Me.TxtGoods.OpenHelpUp = False
        Me.TxtGoods.PinCode = False
        Me.TxtGoods.ReadOnly = True
        Me.TxtGoods.Size = New System.Drawing.Size(457, 21)
        Me.TxtGoods.TabIndex = 2
        Me.TxtGoods.TableName = ""
        Me.TxtGoods.TxtSearch = Nothing
        '
        'RdGSelected
        '
        Me.RdGSelected.AutoSize = True
        Me.RdGSelected.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGSelected.Location = New System.Drawing.Point(51, 7)
        Me.RdGSelected.Name = "RdGSelected"
        Me.RdGSelected.Size = New System.Drawing.Size(73, 19)
        Me.RdGSelected.TabIndex = 9
        Me.RdGSelected.Text = "Selected"
        Me.RdGSelected.UseVisualStyleBackColor = True
        '
        'RdGAll
        '
        Me.RdGAll.AutoSize = True
        Me.RdGAll.Checked = True
        Me.RdGAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGAll.Location = New System.Drawing.Point(8, 7)
        Me.RdGAll.Name = "RdGAll"
        Me.RdGAll.Size = New System.Drawing.Size(38, 19)
        Me.RdGAll.TabIndex = 8
        Me.RdGAll.TabStop = True
        Me.RdGAll.Text = "All"
        Me.RdGAll.UseVisualStyleBackColor = True
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.Location = New System.Drawing.Point(635, 397)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(91, 52)
        Me.BtnProceed.TabIndex = 11
        Me.BtnProceed.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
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
        Me.btn_exit.Location = New System.Drawing.Point(772, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
        Me.btn_exit.TabIndex = 109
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
        Me.LblTitle.TabIndex = 108
        Me.LblTitle.Text = "GST LOT DETAIL"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.RdLIN)
        Me.Panel1.Controls.Add(Me.RdLBalance)
        Me.Panel1.Controls.Add(Me.RdLOut)
        Me.Panel1.Controls.Add(Me.RdLAll)
        Me.Panel1.Location = New System.Drawing.Point(139, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(80, 108)
        Me.Panel1.TabIndex = 5
        '
        'RdLIN
        '
        Me.RdLIN.AutoSize = True
        Me.RdLIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLIN.Location = New System.Drawing.Point(8, 32)
        Me.RdLIN.Name = "RdLIN"
        Me.RdLIN.Size = New System.Drawing.Size(62, 19)
        Me.RdLIN.TabIndex = 2
        Me.RdLIN.Text = "Inward"
        Me.RdLIN.UseVisualStyleBackColor = True
        '
        'RdLBalance
        '
        Me.RdLBalance.AutoSize = True
        Me.RdLBalance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLBalance.Location = New System.Drawing.Point(8, 82)
        Me.RdLBalance.Name = "RdLBalance"
        Me.RdLBalance.Size = New System.Drawing.Size(70, 19)
        Me.RdLBalance.TabIndex = 4
        Me.RdLBalance.Text = "Balance"
        Me.RdLBalance.UseVisualStyleBackColor = True
        '
        'RdLOut
        '
        Me.RdLOut.AutoSize = True
        Me.RdLOut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLOut.Location = New System.Drawing.Point(8, 57)
        Me.RdLOut.Name = "RdLOut"
        Me.RdLOut.Size = New System.Drawing.Size(71, 19)
        Me.RdLOut.TabIndex = 3
        Me.RdLOut.Text = "Outward"
        Me.RdLOut.UseVisualStyleBackColor = True
        '
        'RdLAll
        '
        Me.RdLAll.AutoSize = True
        Me.RdLAll.Checked = True
        Me.RdLAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLAll.Location = New System.Drawing.Point(8, 7)
        Me.RdLAll.Name = "RdLAll"
        Me.RdLAll.Size = New System.Drawing.Size(38, 19)
        Me.RdLAll.TabIndex = 1
        Me.RdLAll.TabStop = True
        Me.RdLAll.Text = "All"
        Me.RdLAll.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.LblTODate)
        Me.Panel4.Controls.Add(Me.RdPeriod)
        Me.Panel4.Controls.Add(Me.RdAnnaul)
        Me.Panel4.Controls.Add(Me.CboQrt)
        Me.Panel4.Controls.Add(Me.CboMonth)
        Me.Panel4.Controls.Add(Me.RdQtr)
        Me.Panel4.Controls.Add(Me.RdMonthly)
        Me.Panel4.Controls.Add(Me.DtTo)
        Me.Panel4.Controls.Add(Me.DtFrom)
        Me.Panel4.Location = New System.Drawing.Point(139, 220)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(264, 111)
        Me.Panel4.TabIndex = 7
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(170, 83)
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
        Me.RdPeriod.Location = New System.Drawing.Point(7, 82)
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
        Me.RdAnnaul.Location = New System.Drawing.Point(8, 57)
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
        Me.CboQrt.Location = New System.Drawing.Point(98, 31)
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
        Me.CboMonth.Location = New System.Drawing.Point(98, 6)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(112, 23)
        Me.CboMonth.TabIndex = 7
        Me.CboMonth.Visible = False
        '
        'RdQtr
        '
        Me.RdQtr.AutoSize = True
        Me.RdQtr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQtr.Location = New System.Drawing.Point(8, 32)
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
        Me.RdMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(8, 7)
        Me.RdMonthly.Name = "RdMonthly"
        Me.RdMonthly.Size = New System.Drawing.Size(66, 19)
        Me.RdMonthly.TabIndex = 6
        Me.RdMonthly.Text = "Monthly"
        Me.RdMonthly.UseVisualStyleBackColor = True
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
        Me.DtTo.Location = New System.Drawing.Point(187, 80)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(0L)
        Me.DtTo.MinDate = New Date(0L)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 6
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
        Me.DtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(98, 80)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(0L)
        Me.DtFrom.MinDate = New Date(0L)
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 5
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(74, 229)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 298
        Me.Label291.Text = "Period"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(74, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 15)
        Me.Label1.TabIndex = 302
        Me.Label1.Text = "Goods"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(74, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 15)
        Me.Label2.TabIndex = 311
        Me.Label2.Text = "Lot"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(74, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 313
        Me.Label3.Text = "Party"
        '
        'RdPSelected
        '
        Me.RdPSelected.AutoSize = True
        Me.RdPSelected.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPSelected.Location = New System.Drawing.Point(51, 5)
        Me.RdPSelected.Name = "RdPSelected"
        Me.RdPSelected.Size = New System.Drawing.Size(73, 19)
        Me.RdPSelected.TabIndex = 315
        Me.RdPSelected.Text = "Selected"
        Me.RdPSelected.UseVisualStyleBackColor = True
        '
        'RdPAll
        '
        Me.RdPAll.AutoSize = True
        Me.RdPAll.Checked = True
        Me.RdPAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdPAll.Location = New System.Drawing.Point(8, 5)
        Me.RdPAll.Name = "RdPAll"
        Me.RdPAll.Size = New System.Drawing.Size(38, 19)
        Me.RdPAll.TabIndex = 314
        Me.RdPAll.TabStop = True
        Me.RdPAll.Text = "All"
        Me.RdPAll.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RdPSelected)
        Me.Panel2.Controls.Add(Me.RdPAll)
        Me.Panel2.Location = New System.Drawing.Point(139, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(127, 31)
        Me.Panel2.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RdGSelected)
        Me.Panel3.Controls.Add(Me.RdGAll)
        Me.Panel3.Location = New System.Drawing.Point(139, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(127, 31)
        Me.Panel3.TabIndex = 1
        '
        'DgLotDet
        '
        Me.DgLotDet.AllowUserToAddRows = False
        Me.DgLotDet.BackgroundColor = System.Drawing.Color.White
        Me.DgLotDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgLGdName, Me.DgLDesc, Me.DgLINVDATE, Me.dgLINVNO, Me.DgLParty, Me.DgLINQty, Me.DgLOUTQty, Me.DgLClr, Me.DgLBal, Me.DgLT1, Me.DgLT2, Me.DgLT3, Me.DgLN1, Me.DgLGSrno, Me.DgLSrno})
        Me.DgLotDet.Location = New System.Drawing.Point(12, 1)
        Me.DgLotDet.MultiSelect = False
        Me.DgLotDet.Name = "DgLotDet"
        Me.DgLotDet.RowHeadersWidth = 5
        Me.DgLotDet.RowTemplate.Height = 18
        Me.DgLotDet.Size = New System.Drawing.Size(776, 432)
        Me.DgLotDet.TabIndex = 314
        '
        'DgLGdName
        '
        Me.DgLGdName.HeaderText = "Goods"
        Me.DgLGdName.Name = "DgLGdName"
        Me.DgLGdName.ReadOnly = True
        '
        'DgLDesc
        '
        Me.DgLDesc.DataPropertyName = "QDESC"
        Me.DgLDesc.HeaderText = "Description"
        Me.DgLDesc.Name = "DgLDesc"
        Me.DgLDesc.ReadOnly = True
        Me.DgLDesc.Width = 150
        '
        'DgLINVDATE
        '
        Me.DgLINVDATE.DataPropertyName = "INVDATE"
        Me.DgLINVDATE.HeaderText = "Date"
        Me.DgLINVDATE.Name = "DgLINVDATE"
        Me.DgLINVDATE.ReadOnly = True
        Me.DgLINVDATE.Width = 70
        '
        'dgLINVNO
        '
        Me.dgLINVNO.DataPropertyName = "INVNO"
        Me.dgLINVNO.HeaderText = "Invoice No."
        Me.dgLINVNO.Name = "dgLINVNO"
        Me.dgLINVNO.ReadOnly = True
        Me.dgLINVNO.Width = 80
        '
        'DgLParty
        '
        Me.DgLParty.DataPropertyName = "PARTYNM"
        Me.DgLParty.HeaderText = "Party"
        Me.DgLParty.Name = "DgLParty"
        Me.DgLParty.ReadOnly = True
        Me.DgLParty.Width = 130
        '
        'DgLINQty
        '
        Me.DgLINQty.DataPropertyName = "QVAL"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLINQty.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgLINQty.HeaderText = "Inward"
        Me.DgLINQty.Name = "DgLINQty"
        Me.DgLINQty.ReadOnly = True
        Me.DgLINQty.Width = 70
        '
        'DgLOUTQty
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLOUTQty.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgLOUTQty.HeaderText = "Outward"
        Me.DgLOUTQty.Name = "DgLOUTQty"
        Me.DgLOUTQty.ReadOnly = True
        Me.DgLOUTQty.Width = 70
        '
        'DgLClr
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLClr.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgLClr.HeaderText = "Cleared"
        Me.DgLClr.Name = "DgLClr"
        Me.DgLClr.ReadOnly = True
        Me.DgLClr.Visible = False
        Me.DgLClr.Width = 70
        '
        'DgLBal
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLBal.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgLBal.HeaderText = "Balance"
        Me.DgLBal.Name = "DgLBal"
        Me.DgLBal.ReadOnly = True
        Me.DgLBal.Visible = False
        Me.DgLBal.Width = 70
        '
        'DgLT1
        '
        Me.DgLT1.HeaderText = "T1"
        Me.DgLT1.Name = "DgLT1"
        Me.DgLT1.ReadOnly = True
        '
        'DgLT2
        '
        Me.DgLT2.HeaderText = "T2"
        Me.DgLT2.Name = "DgLT2"
        Me.DgLT2.ReadOnly = True
        '
        'DgLT3
        '
        Me.DgLT3.HeaderText = "T3"
        Me.DgLT3.Name = "DgLT3"
        Me.DgLT3.ReadOnly = True
        '
        'DgLN1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLN1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgLN1.HeaderText = "N1"
        Me.DgLN1.Name = "DgLN1"
        Me.DgLN1.ReadOnly = True
        '
        'DgLGSrno
        '
        Me.DgLGSrno.DataPropertyName = "GSrno"
        Me.DgLGSrno.HeaderText = "GSrno"
        Me.DgLGSrno.Name = "DgLGSrno"
        Me.DgLGSrno.ReadOnly = True
        Me.DgLGSrno.Width = 5
        '
        'DgLSrno
        '
        Me.DgLSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLSrno.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgLSrno.HeaderText = "Srno"
        Me.DgLSrno.Name = "DgLSrno"
        Me.DgLSrno.ReadOnly = True
        Me.DgLSrno.Width = 5
        '
        'PnlOption
        '
        Me.PnlOption.Controls.Add(Me.BtnHLotDesc)
        Me.PnlOption.Controls.Add(Me.TxtHLotDesc)
        Me.PnlOption.Controls.Add(Me.LblBatch)
        Me.PnlOption.Controls.Add(Me.TxtPartyNm)
        Me.PnlOption.Controls.Add(Me.BtnPartyHelp)
        Me.PnlOption.Controls.Add(Me.ChkOp)
        Me.PnlOption.Controls.Add(Me.ChkCons)
        Me.PnlOption.Controls.Add(Me.ChkProd)
        Me.PnlOption.Controls.Add(Me.ChkSale)
        Me.PnlOption.Controls.Add(Me.ChkPurc)
        Me.PnlOption.Controls.Add(Me.ChkPageBreak)
        Me.PnlOption.Controls.Add(Me.ChkLotwise)
        Me.PnlOption.Controls.Add(Me.BtnGrid)
        Me.PnlOption.Controls.Add(Me.Panel3)
        Me.PnlOption.Controls.Add(Me.Label3)
        Me.PnlOption.Controls.Add(Me.Label2)
        Me.PnlOption.Controls.Add(Me.Label1)
        Me.PnlOption.Controls.Add(Me.Panel4)
        Me.PnlOption.Controls.Add(Me.Panel1)
        Me.PnlOption.Controls.Add(Me.Label291)
        Me.PnlOption.Controls.Add(Me.TxtGoods)
        Me.PnlOption.Controls.Add(Me.BtnProceed)
        Me.PnlOption.Controls.Add(Me.Panel2)
        Me.PnlOption.Location = New System.Drawing.Point(0, 33)
        Me.PnlOption.Name = "PnlOption"
        Me.PnlOption.Size = New System.Drawing.Size(800, 484)
        Me.PnlOption.TabIndex = 315
        '
        'BtnHLotDesc
        '
        Me.BtnHLotDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnHLotDesc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnHLotDesc.FlatAppearance.BorderSize = 2
        Me.BtnHLotDesc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHLotDesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnHLotDesc.ImageKey = "(none)"
        Me.BtnHLotDesc.Location = New System.Drawing.Point(728, 100)
        Me.BtnHLotDesc.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnHLotDesc.Name = "BtnHLotDesc"
        Me.BtnHLotDesc.Size = New System.Drawing.Size(36, 21)
        Me.BtnHLotDesc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
        Me.BtnHLotDesc.TabIndex = 673
        Me.BtnHLotDesc.TabStop = False
        Me.BtnHLotDesc.Text = "Help"
        Me.BtnHLotDesc.UseVisualStyleBackColor = False
        '
        'TxtHLotDesc
        '
        Me.TxtHLotDesc.BackColor = System.Drawing.Color.White
        Me.TxtHLotDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHLotDesc.Location = New System.Drawing.Point(269, 100)
        Me.TxtHLotDesc.Name = "TxtHLotDesc"
        Me.TxtHLotDesc.ReadOnly = True
        Me.TxtHLotDesc.Size = New System.Drawing.Size(457, 21)
        Me.TxtHLotDesc.TabIndex = 672
        '
        'LblBatch
        '
        Me.LblBatch.BackColor = System.Drawing.Color.Transparent
        Me.LblBatch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBatch.Location = New System.Drawing.Point(199, 103)
        Me.LblBatch.Name = "LblBatch"
        Me.LblBatch.Size = New System.Drawing.Size(67, 15)
        Me.LblBatch.TabIndex = 671
        Me.LblBatch.Text = "Lot"
        Me.LblBatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPartyNm
        '
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.Enabled = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.Location = New System.Drawing.Point(269, 66)
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(457, 21)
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
        Me.BtnPartyHelp.Location = New System.Drawing.Point(728, 66)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
        Me.BtnPartyHelp.TabIndex = 627
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'ChkOp
        '
        Me.ChkOp.AutoSize = True
        Me.ChkOp.Checked = True
        Me.ChkOp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOp.Location = New System.Drawing.Point(635, 211)
        Me.ChkOp.Name = "ChkOp"
        Me.ChkOp.Size = New System.Drawing.Size(73, 19)
        Me.ChkOp.TabIndex = 625
        Me.ChkOp.Text = "Opening"
        Me.ChkOp.UseVisualStyleBackColor = True
        '
        'ChkCons
        '
        Me.ChkCons.AutoSize = True
        Me.ChkCons.Checked = True
        Me.ChkCons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCons.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCons.Location = New System.Drawing.Point(635, 310)
        Me.ChkCons.Name = "ChkCons"
        Me.ChkCons.Size = New System.Drawing.Size(101, 19)
        Me.ChkCons.TabIndex = 624
        Me.ChkCons.Text = "Consumption"
        Me.ChkCons.UseVisualStyleBackColor = True
        '
        'ChkProd
        '
        Me.ChkProd.AutoSize = True
        Me.ChkProd.Checked = True
        Me.ChkProd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkProd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProd.Location = New System.Drawing.Point(635, 285)
        Me.ChkProd.Name = "ChkProd"
        Me.ChkProd.Size = New System.Drawing.Size(85, 19)
        Me.ChkProd.TabIndex = 623
        Me.ChkProd.Text = "Production"
        Me.ChkProd.UseVisualStyleBackColor = True
        '
        'ChkSale
        '
        Me.ChkSale.AutoSize = True
        Me.ChkSale.Checked = True
        Me.ChkSale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSale.Location = New System.Drawing.Point(635, 260)
        Me.ChkSale.Name = "ChkSale"
        Me.ChkSale.Size = New System.Drawing.Size(58, 19)
        Me.ChkSale.TabIndex = 622
        Me.ChkSale.Text = "Sales"
        Me.ChkSale.UseVisualStyleBackColor = True
        '
        'ChkPurc
        '
        Me.ChkPurc.AutoSize = True
        Me.ChkPurc.Checked = True
        Me.ChkPurc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPurc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPurc.Location = New System.Drawing.Point(635, 235)
        Me.ChkPurc.Name = "ChkPurc"
        Me.ChkPurc.Size = New System.Drawing.Size(79, 19)
        Me.ChkPurc.TabIndex = 621
        Me.ChkPurc.Text = "Purchase"
        Me.ChkPurc.UseVisualStyleBackColor = True
        '
        'ChkPageBreak
        '
        Me.ChkPageBreak.AutoSize = True
        Me.ChkPageBreak.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPageBreak.Location = New System.Drawing.Point(426, 191)
        Me.ChkPageBreak.Name = "ChkPageBreak"
        Me.ChkPageBreak.Size = New System.Drawing.Size(96, 19)
        Me.ChkPageBreak.TabIndex = 316
        Me.ChkPageBreak.Text = "Pagebreak ?"
        Me.ChkPageBreak.UseVisualStyleBackColor = True
        Me.ChkPageBreak.Visible = False
        '
        'ChkLotwise
        '
        Me.ChkLotwise.AutoSize = True
        Me.ChkLotwise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLotwise.Location = New System.Drawing.Point(287, 191)
        Me.ChkLotwise.Name = "ChkLotwise"
        Me.ChkLotwise.Size = New System.Drawing.Size(109, 19)
        Me.ChkLotwise.TabIndex = 315
        Me.ChkLotwise.Text = "Lotwise Report"
        Me.ChkLotwise.UseVisualStyleBackColor = True
        '
        'BtnGrid
        '
        Me.BtnGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGrid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGrid.Location = New System.Drawing.Point(139, 397)
        Me.BtnGrid.Name = "BtnGrid"
        Me.BtnGrid.Size = New System.Drawing.Size(95, 52)
        Me.BtnGrid.TabIndex = 314
        Me.BtnGrid.Text = "LOT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Analysis"
        Me.BtnGrid.UseVisualStyleBackColor = False
        '
        'PnlGrid
        '
        Me.PnlGrid.BackColor = System.Drawing.Color.White
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.Controls.Add(Me.BtnPrnt)
        Me.PnlGrid.Controls.Add(Me.DgLotDet)
        Me.PnlGrid.Controls.Add(Me.Label8)
        Me.PnlGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleDbAccess2000
        Me.PnlGrid.DbTableName = "GQTYDET"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DgLotDet
        Me.PnlGrid.Location = New System.Drawing.Point(0, 33)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(800, 484)
        Me.PnlGrid.TabIndex = 316
        Me.PnlGrid.TabStop = True
        Me.PnlGrid.TxtSearch = Me.TxtGSearch
        Me.PnlGrid.Visible = False
        '
        'BtnPrnt
        '
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.BtnPrnt.Location = New System.Drawing.Point(741, 435)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(47, 43)
        Me.BtnPrnt.TabIndex = 316
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 437)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSearch.Location = New System.Drawing.Point(12, 453)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(94, 21)
        Me.TxtGSearch.TabIndex = 8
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
        Me.PnlParty.Controls.Add(Me.Label4)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleDbAccess2000
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(139, 132)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(639, 378)
        Me.PnlParty.TabIndex = 529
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
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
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
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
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
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPTick, Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgParty.Location = New System.Drawing.Point(-1, 25)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle8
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
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle9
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(637, 25)
        Me.Label4.TabIndex = 551
        Me.Label4.Text = "Select Party A/c"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlLotHelp
        '
        Me.PnlLotHelp.BackColor = System.Drawing.Color.White
        Me.PnlLotHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlLotHelp.Controls.Add(Me.LblSelLot)
        Me.PnlLotHelp.Controls.Add(Me.Label5)
        Me.PnlLotHelp.Controls.Add(Me.BtnLotAll)
        Me.PnlLotHelp.Controls.Add(Me.BtnLotQ)
        Me.PnlLotHelp.Controls.Add(Me.ChkLotAll)
        Me.PnlLotHelp.Controls.Add(Me.BtnLotBack)
        Me.PnlLotHelp.Controls.Add(Me.TxtLotF)
        Me.PnlLotHelp.Controls.Add(Me.Label10)
        Me.PnlLotHelp.Controls.Add(Me.DgLot)
        Me.PnlLotHelp.Controls.Add(Me.Label13)
        Me.PnlLotHelp.DbFieldNames = Nothing
        Me.PnlLotHelp.DbPassword = ""
        Me.PnlLotHelp.DbSourceFile = ""
        Me.PnlLotHelp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.OleDbAccess2000
        Me.PnlLotHelp.DbTableName = "Balance"
        Me.PnlLotHelp.DesignChngOn = False
        Me.PnlLotHelp.DGrdLst = Me.DgLot
        Me.PnlLotHelp.Location = New System.Drawing.Point(269, 153)
        Me.PnlLotHelp.Name = "PnlLotHelp"
        Me.PnlLotHelp.SetDbFldToQry = False
        Me.PnlLotHelp.Size = New System.Drawing.Size(457, 364)
        Me.PnlLotHelp.TabIndex = 669
        Me.PnlLotHelp.TxtSearch = Me.TxtLotF
        Me.PnlLotHelp.Visible = False
        '
        'LblSelLot
        '
        Me.LblSelLot.AutoSize = True
        Me.LblSelLot.ForeColor = System.Drawing.Color.Blue
        Me.LblSelLot.Location = New System.Drawing.Point(323, 344)
        Me.LblSelLot.Name = "LblSelLot"
        Me.LblSelLot.Size = New System.Drawing.Size(13, 13)
        Me.LblSelLot.TabIndex = 559
        Me.LblSelLot.Text = "0"
        Me.LblSelLot.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(263, 344)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 560
        Me.Label5.Text = "Selected :"
        Me.Label5.Visible = False
        '
        'BtnLotAll
        '
        Me.BtnLotAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnLotAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLotAll.Location = New System.Drawing.Point(223, 339)
        Me.BtnLotAll.Name = "BtnLotAll"
        Me.BtnLotAll.Size = New System.Drawing.Size(33, 22)
        Me.BtnLotAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
        Me.BtnLotAll.TabIndex = 556
        Me.BtnLotAll.Text = "All"
        Me.BtnLotAll.UseVisualStyleBackColor = False
        '
        'BtnLotQ
        '
        Me.BtnLotQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnLotQ.Location = New System.Drawing.Point(177, 338)
        Me.BtnLotQ.Name = "BtnLotQ"
        Me.BtnLotQ.Size = New System.Drawing.Size(44, 24)
        Me.BtnLotQ.TabIndex = 555
        Me.BtnLotQ.Text = "Query"
        Me.BtnLotQ.UseVisualStyleBackColor = False
        '
        'ChkLotAll
        '
        Me.ChkLotAll.AutoSize = True
        Me.ChkLotAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkLotAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkLotAll.Location = New System.Drawing.Point(412, 342)
        Me.ChkLotAll.Name = "ChkLotAll"
        Me.ChkLotAll.Size = New System.Drawing.Size(37, 17)
        Me.ChkLotAll.TabIndex = 552
        Me.ChkLotAll.Text = "All"
        Me.ChkLotAll.UseVisualStyleBackColor = True
        '
        'BtnLotBack
        '
        Me.BtnLotBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLotBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnLotBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLotBack.FlatAppearance.BorderSize = 2
        Me.BtnLotBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLotBack.ForeColor = System.Drawing.Color.Black
        Me.BtnLotBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLotBack.ImageKey = "(none)"
        Me.BtnLotBack.Location = New System.Drawing.Point(414, -1)
        Me.BtnLotBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLotBack.Name = "BtnLotBack"
        Me.BtnLotBack.Size = New System.Drawing.Size(41, 21)
        Me.BtnLotBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style8
        Me.BtnLotBack.TabIndex = 114
        Me.BtnLotBack.Text = "Back"
        Me.BtnLotBack.UseVisualStyleBackColor = False
        '
        'TxtLotF
        '
        Me.TxtLotF.Location = New System.Drawing.Point(55, 340)
        Me.TxtLotF.Name = "TxtLotF"
        Me.TxtLotF.Size = New System.Drawing.Size(116, 20)
        Me.TxtLotF.TabIndex = 113
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 344)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 112
        Me.Label10.Text = "Search"
        '
        'DgLot
        '
        Me.DgLot.AllowUserToAddRows = False
        Me.DgLot.AllowUserToResizeRows = False
        Me.DgLot.BackgroundColor = System.Drawing.Color.White
        Me.DgLot.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgLot.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DgLot.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgHLTick, Me.DgHLQDESC, Me.DgHLQVAL, Me.DgHLQCLR, Me.DgHLQBAL, Me.DgHT1, Me.DgHT2, Me.DgHT3, Me.DgHN1, Me.DgHLGSRNO, Me.DgHLsrno})
        Me.DgLot.Location = New System.Drawing.Point(3, 21)
        Me.DgLot.MultiSelect = False
        Me.DgLot.Name = "DgLot"
        Me.DgLot.RowHeadersVisible = False
        Me.DgLot.RowHeadersWidth = 10
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgLot.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DgLot.Size = New System.Drawing.Size(450, 313)
        Me.DgLot.TabIndex = 6
        '
        'DgHLTick
        '
        Me.DgHLTick.HeaderText = "S"
        Me.DgHLTick.Name = "DgHLTick"
        Me.DgHLTick.Width = 30
        '
        'DgHLQDESC
        '
        Me.DgHLQDESC.DataPropertyName = "QDESC"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHLQDESC.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgHLQDESC.HeaderText = "Lot No."
        Me.DgHLQDESC.Name = "DgHLQDESC"
        Me.DgHLQDESC.ReadOnly = True
        Me.DgHLQDESC.Width = 70
        '
        'DgHLQVAL
        '
        Me.DgHLQVAL.DataPropertyName = "QVAL"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHLQVAL.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgHLQVAL.HeaderText = "Lot Qty."
        Me.DgHLQVAL.Name = "DgHLQVAL"
        Me.DgHLQVAL.ReadOnly = True
        Me.DgHLQVAL.Width = 60
        '
        'DgHLQCLR
        '
        Me.DgHLQCLR.DataPropertyName = "QCLR"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHLQCLR.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgHLQCLR.HeaderText = "Cleared Qty."
        Me.DgHLQCLR.Name = "DgHLQCLR"
        Me.DgHLQCLR.ReadOnly = True
        Me.DgHLQCLR.Width = 50
        '
        'DgHLQBAL
        '
        Me.DgHLQBAL.DataPropertyName = "QBAL"
        Me.DgHLQBAL.HeaderText = "Balance Qty."
        Me.DgHLQBAL.Name = "DgHLQBAL"
        Me.DgHLQBAL.ReadOnly = True
        Me.DgHLQBAL.Width = 50
        '
        'DgHT1
        '
        Me.DgHT1.DataPropertyName = "T1"
        Me.DgHT1.HeaderText = "T1"
        Me.DgHT1.Name = "DgHT1"
        Me.DgHT1.ReadOnly = True
        Me.DgHT1.Width = 40
        '
        'DgHT2
        '
        Me.DgHT2.DataPropertyName = "T2"
        Me.DgHT2.HeaderText = "T2"
        Me.DgHT2.Name = "DgHT2"
        Me.DgHT2.ReadOnly = True
        Me.DgHT2.Width = 40
        '
        'DgHT3
        '
        Me.DgHT3.DataPropertyName = "T3"
        Me.DgHT3.HeaderText = "T3"
        Me.DgHT3.Name = "DgHT3"
        Me.DgHT3.ReadOnly = True
        Me.DgHT3.Width = 40
        '
        'DgHN1
        '
        Me.DgHN1.DataPropertyName = "N1"
        Me.DgHN1.HeaderText = "N1"
        Me.DgHN1.Name = "DgHN1"
        Me.DgHN1.ReadOnly = True
        Me.DgHN1.Width = 70
        '
        'DgHLGSRNO
        '
        Me.DgHLGSRNO.DataPropertyName = "GSRNO"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHLGSRNO.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgHLGSRNO.HeaderText = "Goods id"
        Me.DgHLGSRNO.Name = "DgHLGSRNO"
        Me.DgHLGSRNO.ReadOnly = True
        Me.DgHLGSRNO.Visible = False
        Me.DgHLGSRNO.Width = 20
        '
        'DgHLsrno
        '
        Me.DgHLsrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHLsrno.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgHLsrno.HeaderText = "SrNo"
        Me.DgHLsrno.Name = "DgHLsrno"
        Me.DgHLsrno.ReadOnly = True
        Me.DgHLsrno.Visible = False
        Me.DgHLsrno.Width = 20
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(455, 19)
        Me.Label13.TabIndex = 551
        Me.Label13.Text = "Select Lot"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GLOTREP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlLotHelp)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlOption)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GLOTREP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GLOTREP"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOption.ResumeLayout(False)
        Me.PnlOption.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLotHelp.ResumeLayout(False)
        Me.PnlLotHelp.PerformLayout()
        CType(Me.DgLot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
