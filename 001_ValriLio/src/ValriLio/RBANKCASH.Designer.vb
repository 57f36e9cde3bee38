Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RBANKCASH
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
        Me.MyPnlDGrdLst1 = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBank = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ChkRemarks = New System.Windows.Forms.CheckBox()
        Me.ChkRunBal = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdC2B = New System.Windows.Forms.RadioButton()
        Me.rdB2C = New System.Windows.Forms.RadioButton()
        Me.RdBankReCon = New System.Windows.Forms.RadioButton()
        Me.RdDaySum = New System.Windows.Forms.RadioButton()
        Me.RdPSlip = New System.Windows.Forms.RadioButton()
        Me.RdCheque = New System.Windows.Forms.RadioButton()
        Me.RdBankStat = New System.Windows.Forms.RadioButton()
        Me.RdDailyBBook = New System.Windows.Forms.RadioButton()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.LblBANK = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RdSingleP = New System.Windows.Forms.RadioButton()
        Me.TxtParty = New System.Windows.Forms.TextBox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MyPnlDGrdLst1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "BANK BOOK"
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
        Me.btn_exit.Location = New System.Drawing.Point(771, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Base_on_ProBar
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'MyPnlDGrdLst1
        '
        Me.MyPnlDGrdLst1.BackColor = System.Drawing.Color.LightYellow
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label1)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel3)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label291)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label3)
        Me.MyPnlDGrdLst1.Controls.Add(Me.txtBank)
        Me.MyPnlDGrdLst1.Controls.Add(Me.ChkRemarks)
        Me.MyPnlDGrdLst1.Controls.Add(Me.ChkRunBal)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel1)
        Me.MyPnlDGrdLst1.Controls.Add(Me.BtnProceed)
        Me.MyPnlDGrdLst1.Controls.Add(Me.LblBANK)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel4)
        Me.MyPnlDGrdLst1.DbFieldNames = Nothing
        Me.MyPnlDGrdLst1.DbPassword = ""
        Me.MyPnlDGrdLst1.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.MyPnlDGrdLst1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MSAccess
        Me.MyPnlDGrdLst1.DbTableName = ""
        Me.MyPnlDGrdLst1.DesignChngOn = False
        Me.MyPnlDGrdLst1.Location = New System.Drawing.Point(4, 33)
        Me.MyPnlDGrdLst1.Name = "MyPnlDGrdLst1"
        Me.MyPnlDGrdLst1.SetDbFldToQry = False
        Me.MyPnlDGrdLst1.Size = New System.Drawing.Size(796, 484)
        Me.MyPnlDGrdLst1.TabIndex = 101
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 522
        Me.Label1.Text = "Ledger A/c"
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
        Me.Panel3.Location = New System.Drawing.Point(123, 300)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(289, 111)
        Me.Panel3.TabIndex = 6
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
        Me.DtTo.Location = New System.Drawing.Point(194, 82)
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
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(33, 308)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 465
        Me.Label291.Text = "Period"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(33, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 15)
        Me.Label3.TabIndex = 79
        Me.Label3.Text = "Options"
        '
        'txtBank
        '
        Me.txtBank.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBank.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBank.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBank.AllowHelp = False
        Me.txtBank.AllowsNegative = False
        Me.txtBank.AllowsSpaces = True
        Me.txtBank.AllowType = False
        Me.txtBank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtBank.BackColor = System.Drawing.Color.White
        Me.txtBank.BlankRowAdd = False
        Me.txtBank.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBank.CharCase = False
        Me.txtBank.ChkAll = Nothing
        Me.txtBank.conStr = Nothing
        Me.txtBank.DbCondition = "TYPE=2"
        Me.txtBank.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.txtBank.DbFieldWidth = New Integer() {400, 150, 120, 1, 1}
        Me.txtBank.DbGridHeadText = New String() {"BANK A/C", "A/C TYPE", "BALANCE", "TYPE", "SRNO"}
        Me.txtBank.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.txtBank.DbSourceFile = "ACCYEAR.mdb"
        Me.txtBank.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCYEAR
        Me.txtBank.DbTableName = "BALANCE"
        Me.txtBank.DecimalsPlaces = CType(0, Short)
        Me.txtBank.EnableHelpButton = False
        Me.txtBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBank.ForeColor = System.Drawing.Color.Black
        Me.txtBank.GrdHlp = Nothing
        Me.txtBank.GridAllowSorted = True
        Me.txtBank.HasParentCntrl = True
        Me.txtBank.HelpFieldName = ""
        Me.txtBank.HelpImage = Nothing
        Me.txtBank.HelpKeyField = ""
        Me.txtBank.InActiveBackColor = System.Drawing.Color.White
        Me.txtBank.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBank.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBank.Location = New System.Drawing.Point(123, 14)
        Me.txtBank.MaxValue = 999999999999999.0R
        Me.txtBank.MinValue = 0.0R
        Me.txtBank.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Order
        Me.txtBank.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtBank.Name = "txtBank"
        Me.txtBank.OpenHelpUp = False
        Me.txtBank.PinCode = False
        Me.txtBank.ReadOnly = True
        Me.txtBank.Size = New System.Drawing.Size(634, 21)
        Me.txtBank.TabIndex = 1
        Me.txtBank.TableName = ""
        Me.txtBank.TxtSearch = Nothing
        '
        'ChkRemarks
        '
        Me.ChkRemarks.AutoSize = True
        Me.ChkRemarks.Location = New System.Drawing.Point(343, 262)
        Me.ChkRemarks.Name = "ChkRemarks"
        Me.ChkRemarks.Size = New System.Drawing.Size(101, 17)
        Me.ChkRemarks.TabIndex = 8
        Me.ChkRemarks.Text = "Print Remarks ?"
        Me.ChkRemarks.UseVisualStyleBackColor = True
        '
        'ChkRunBal
        '
        Me.ChkRunBal.AutoSize = True
        Me.ChkRunBal.Location = New System.Drawing.Point(343, 238)
        Me.ChkRunBal.Name = "ChkRunBal"
        Me.ChkRunBal.Size = New System.Drawing.Size(141, 17)
        Me.ChkRunBal.TabIndex = 7
        Me.ChkRunBal.Text = "Print Running Balance ?"
        Me.ChkRunBal.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.RdBankReCon)
        Me.Panel1.Controls.Add(Me.RdDaySum)
        Me.Panel1.Controls.Add(Me.RdPSlip)
        Me.Panel1.Controls.Add(Me.RdCheque)
        Me.Panel1.Controls.Add(Me.RdBankStat)
        Me.Panel1.Controls.Add(Me.RdDailyBBook)
        Me.Panel1.Location = New System.Drawing.Point(123, 111)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 180)
        Me.Panel1.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdC2B)
        Me.Panel2.Controls.Add(Me.rdB2C)
        Me.Panel2.Location = New System.Drawing.Point(53, 147)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(131, 26)
        Me.Panel2.TabIndex = 9
        Me.Panel2.Visible = False
        '
        'rdC2B
        '
        Me.rdC2B.AutoSize = True
        Me.rdC2B.Location = New System.Drawing.Point(71, 4)
        Me.rdC2B.Name = "rdC2B"
        Me.rdC2B.Size = New System.Drawing.Size(51, 17)
        Me.rdC2B.TabIndex = 8
        Me.rdC2B.Text = "C 2 B"
        Me.rdC2B.UseVisualStyleBackColor = True
        '
        'rdB2C
        '
        Me.rdB2C.AutoSize = True
        Me.rdB2C.Checked = True
        Me.rdB2C.Location = New System.Drawing.Point(14, 4)
        Me.rdB2C.Name = "rdB2C"
        Me.rdB2C.Size = New System.Drawing.Size(51, 17)
        Me.rdB2C.TabIndex = 7
        Me.rdB2C.TabStop = True
        Me.rdB2C.Text = "B 2 C"
        Me.rdB2C.UseVisualStyleBackColor = True
        '
        'RdBankReCon
        '
        Me.RdBankReCon.AutoSize = True
        Me.RdBankReCon.Location = New System.Drawing.Point(15, 128)
        Me.RdBankReCon.Name = "RdBankReCon"
        Me.RdBankReCon.Size = New System.Drawing.Size(120, 17)
        Me.RdBankReCon.TabIndex = 6
        Me.RdBankReCon.Text = "Bank Reconciliation"
        Me.RdBankReCon.UseVisualStyleBackColor = True
        '
        'RdDaySum
        '
        Me.RdDaySum.AutoSize = True
        Me.RdDaySum.Location = New System.Drawing.Point(15, 105)
        Me.RdDaySum.Name = "RdDaySum"
        Me.RdDaySum.Size = New System.Drawing.Size(141, 17)
        Me.RdDaySum.TabIndex = 5
        Me.RdDaySum.Text = "Day Summary Statement"
        Me.RdDaySum.UseVisualStyleBackColor = True
        '
        'RdPSlip
        '
        Me.RdPSlip.AutoSize = True
        Me.RdPSlip.Location = New System.Drawing.Point(15, 82)
        Me.RdPSlip.Name = "RdPSlip"
        Me.RdPSlip.Size = New System.Drawing.Size(101, 17)
        Me.RdPSlip.TabIndex = 4
        Me.RdPSlip.Text = "Only Pay-in-slips"
        Me.RdPSlip.UseVisualStyleBackColor = True
        '
        'RdCheque
        '
        Me.RdCheque.AutoSize = True
        Me.RdCheque.Location = New System.Drawing.Point(15, 59)
        Me.RdCheque.Name = "RdCheque"
        Me.RdCheque.Size = New System.Drawing.Size(91, 17)
        Me.RdCheque.TabIndex = 3
        Me.RdCheque.Text = "Only Cheques"
        Me.RdCheque.UseVisualStyleBackColor = True
        '
        'RdBankStat
        '
        Me.RdBankStat.AutoSize = True
        Me.RdBankStat.Location = New System.Drawing.Point(15, 36)
        Me.RdBankStat.Name = "RdBankStat"
        Me.RdBankStat.Size = New System.Drawing.Size(101, 17)
        Me.RdBankStat.TabIndex = 2
        Me.RdBankStat.Text = "Bank Statement"
        Me.RdBankStat.UseVisualStyleBackColor = True
        '
        'RdDailyBBook
        '
        Me.RdDailyBBook.AutoSize = True
        Me.RdDailyBBook.Checked = True
        Me.RdDailyBBook.Location = New System.Drawing.Point(15, 13)
        Me.RdDailyBBook.Name = "RdDailyBBook"
        Me.RdDailyBBook.Size = New System.Drawing.Size(104, 17)
        Me.RdDailyBBook.TabIndex = 1
        Me.RdDailyBBook.TabStop = True
        Me.RdDailyBBook.Text = "Daily Bank Book"
        Me.RdDailyBBook.UseVisualStyleBackColor = True
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(664, 333)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(98, 78)
        Me.BtnProceed.TabIndex = 10
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'LblBANK
        '
        Me.LblBANK.AutoSize = True
        Me.LblBANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBANK.Location = New System.Drawing.Point(33, 16)
        Me.LblBANK.Name = "LblBANK"
        Me.LblBANK.Size = New System.Drawing.Size(54, 15)
        Me.LblBANK.TabIndex = 63
        Me.LblBANK.Text = "Bank A/c"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.RdSingleP)
        Me.Panel4.Controls.Add(Me.TxtParty)
        Me.Panel4.Controls.Add(Me.BtnPartyHelp)
        Me.Panel4.Controls.Add(Me.RdAllP)
        Me.Panel4.Location = New System.Drawing.Point(123, 46)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(635, 55)
        Me.Panel4.TabIndex = 2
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
        'TxtParty
        '
        Me.TxtParty.BackColor = System.Drawing.Color.White
        Me.TxtParty.Enabled = False
        Me.TxtParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.Location = New System.Drawing.Point(93, 29)
        Me.TxtParty.Name = "TxtParty"
        Me.TxtParty.ReadOnly = True
        Me.TxtParty.Size = New System.Drawing.Size(498, 21)
        Me.TxtParty.TabIndex = 4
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
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Base_on_ProBar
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
        Me.PnlParty.Controls.Add(Me.Label6)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCYEAR
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(127, 133)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(639, 378)
        Me.PnlParty.TabIndex = 106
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
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Base_on_ProBar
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
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Base_on_ProBar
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
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Base_on_ProBar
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
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(637, 25)
        Me.Label6.TabIndex = 551
        Me.Label6.Text = "Select Ledger A/c"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBANKCASH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.MyPnlDGrdLst1)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "RBANKCASH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MyPnlDGrdLst1.ResumeLayout(False)
        Me.MyPnlDGrdLst1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
