Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RGLEDGER
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlLedgAcc = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.ChkPGSTN = New System.Windows.Forms.CheckBox()
        Me.ChkCGSTN = New System.Windows.Forms.CheckBox()
        Me.ChkPPan = New System.Windows.Forms.CheckBox()
        Me.ChkCPAN = New System.Windows.Forms.CheckBox()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.ChkPrintCAddr = New System.Windows.Forms.CheckBox()
        Me.ChkPcode = New System.Windows.Forms.CheckBox()
        Me.ChkPrintPAddr = New System.Windows.Forms.CheckBox()
        Me.lblLedgCnt = New System.Windows.Forms.Label()
        Me.TxtParty = New System.Windows.Forms.TextBox()
        Me.BtnPartyHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkClubGroup = New System.Windows.Forms.CheckBox()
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
        Me.TxtAccSch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ChkBankCash = New System.Windows.Forms.CheckBox()
        Me.ChkPurSal = New System.Windows.Forms.CheckBox()
        Me.LblLedgAcc = New System.Windows.Forms.Label()
        Me.TxtAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtRefNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPart = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblStYrday = New System.Windows.Forms.Label()
        Me.ChkIndexPG = New System.Windows.Forms.CheckBox()
        Me.ChkRemark = New System.Windows.Forms.CheckBox()
        Me.ChkSepAcc = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdAllAcc = New System.Windows.Forms.RadioButton()
        Me.RdHaveCrBal = New System.Windows.Forms.RadioButton()
        Me.RdHaveDBal = New System.Windows.Forms.RadioButton()
        Me.RdHavingClBal = New System.Windows.Forms.RadioButton()
        Me.CboSchedule = New System.Windows.Forms.ComboBox()
        Me.LblCash = New System.Windows.Forms.Label()
        Me.CboLedgAcc = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlParty = New mySWTOOL.melraRel.MyPnlDGrdLst()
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
        Me.btnConfirmationLetter = New System.Windows.Forms.Button()
        Me.PnlLedgAcc.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.LblTitle.Text = "GENERAL LEDGER BOOK"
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.[Default]
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlLedgAcc
        '
        Me.PnlLedgAcc.BackColor = System.Drawing.Color.Beige
        Me.PnlLedgAcc.Controls.Add(Me.btnConfirmationLetter)
        Me.PnlLedgAcc.Controls.Add(Me.ChkPGSTN)
        Me.PnlLedgAcc.Controls.Add(Me.ChkCGSTN)
        Me.PnlLedgAcc.Controls.Add(Me.ChkPPan)
        Me.PnlLedgAcc.Controls.Add(Me.ChkCPAN)
        Me.PnlLedgAcc.Controls.Add(Me.BtnProceed)
        Me.PnlLedgAcc.Controls.Add(Me.ChkPrintCAddr)
        Me.PnlLedgAcc.Controls.Add(Me.ChkPcode)
        Me.PnlLedgAcc.Controls.Add(Me.ChkPrintPAddr)
        Me.PnlLedgAcc.Controls.Add(Me.lblLedgCnt)
        Me.PnlLedgAcc.Controls.Add(Me.TxtParty)
        Me.PnlLedgAcc.Controls.Add(Me.BtnPartyHelp)
        Me.PnlLedgAcc.Controls.Add(Me.chkClubGroup)
        Me.PnlLedgAcc.Controls.Add(Me.Panel3)
        Me.PnlLedgAcc.Controls.Add(Me.Label291)
        Me.PnlLedgAcc.Controls.Add(Me.Label3)
        Me.PnlLedgAcc.Controls.Add(Me.TxtAccSch)
        Me.PnlLedgAcc.Controls.Add(Me.ChkBankCash)
        Me.PnlLedgAcc.Controls.Add(Me.ChkPurSal)
        Me.PnlLedgAcc.Controls.Add(Me.LblLedgAcc)
        Me.PnlLedgAcc.Controls.Add(Me.TxtAmt)
        Me.PnlLedgAcc.Controls.Add(Me.Label2)
        Me.PnlLedgAcc.Controls.Add(Me.TxtRefNo)
        Me.PnlLedgAcc.Controls.Add(Me.Label1)
        Me.PnlLedgAcc.Controls.Add(Me.TxtPart)
        Me.PnlLedgAcc.Controls.Add(Me.LblStYrday)
        Me.PnlLedgAcc.Controls.Add(Me.ChkIndexPG)
        Me.PnlLedgAcc.Controls.Add(Me.ChkRemark)
        Me.PnlLedgAcc.Controls.Add(Me.ChkSepAcc)
        Me.PnlLedgAcc.Controls.Add(Me.Panel1)
        Me.PnlLedgAcc.Controls.Add(Me.CboSchedule)
        Me.PnlLedgAcc.Controls.Add(Me.LblCash)
        Me.PnlLedgAcc.Controls.Add(Me.CboLedgAcc)
        Me.PnlLedgAcc.Controls.Add(Me.Label4)
        Me.PnlLedgAcc.DbFieldNames = Nothing
        Me.PnlLedgAcc.DbPassword = ""
        Me.PnlLedgAcc.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.PnlLedgAcc.DbSourceType = CType(2, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlLedgAcc.DbTableName = ""
        Me.PnlLedgAcc.DesignChngOn = False
        Me.PnlLedgAcc.Location = New System.Drawing.Point(3, 34)
        Me.PnlLedgAcc.Name = "PnlLedgAcc"
        Me.PnlLedgAcc.SetDbFldToQry = False
        Me.PnlLedgAcc.Size = New System.Drawing.Size(797, 483)
        Me.PnlLedgAcc.TabIndex = 101
        '
        'ChkPGSTN
        '
        Me.ChkPGSTN.AutoSize = True
        Me.ChkPGSTN.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkPGSTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkPGSTN.ForeColor = System.Drawing.Color.Purple
        Me.ChkPGSTN.Location = New System.Drawing.Point(467, 142)
        Me.ChkPGSTN.Name = "ChkPGSTN"
        Me.ChkPGSTN.Size = New System.Drawing.Size(83, 17)
        Me.ChkPGSTN.TabIndex = 632
        Me.ChkPGSTN.Text = "Party GSTN"
        Me.ChkPGSTN.UseVisualStyleBackColor = True
        '
        'ChkCGSTN
        '
        Me.ChkCGSTN.AutoSize = True
        Me.ChkCGSTN.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkCGSTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkCGSTN.ForeColor = System.Drawing.Color.Purple
        Me.ChkCGSTN.Location = New System.Drawing.Point(640, 142)
        Me.ChkCGSTN.Name = "ChkCGSTN"
        Me.ChkCGSTN.Size = New System.Drawing.Size(103, 17)
        Me.ChkCGSTN.TabIndex = 631
        Me.ChkCGSTN.Text = "Company GSTN"
        Me.ChkCGSTN.UseVisualStyleBackColor = True
        '
        'ChkPPan
        '
        Me.ChkPPan.AutoSize = True
        Me.ChkPPan.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkPPan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkPPan.ForeColor = System.Drawing.Color.Purple
        Me.ChkPPan.Location = New System.Drawing.Point(467, 119)
        Me.ChkPPan.Name = "ChkPPan"
        Me.ChkPPan.Size = New System.Drawing.Size(75, 17)
        Me.ChkPPan.TabIndex = 630
        Me.ChkPPan.Text = "Party PAN"
        Me.ChkPPan.UseVisualStyleBackColor = True
        '
        'ChkCPAN
        '
        Me.ChkCPAN.AutoSize = True
        Me.ChkCPAN.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkCPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkCPAN.ForeColor = System.Drawing.Color.Purple
        Me.ChkCPAN.Location = New System.Drawing.Point(640, 119)
        Me.ChkCPAN.Name = "ChkCPAN"
        Me.ChkCPAN.Size = New System.Drawing.Size(95, 17)
        Me.ChkCPAN.TabIndex = 629
        Me.ChkCPAN.Text = "Company PAN"
        Me.ChkCPAN.UseVisualStyleBackColor = True
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(683, 289)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 12
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'ChkPrintCAddr
        '
        Me.ChkPrintCAddr.AutoSize = True
        Me.ChkPrintCAddr.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkPrintCAddr.ForeColor = System.Drawing.Color.Purple
        Me.ChkPrintCAddr.Location = New System.Drawing.Point(640, 96)
        Me.ChkPrintCAddr.Name = "ChkPrintCAddr"
        Me.ChkPrintCAddr.Size = New System.Drawing.Size(144, 17)
        Me.ChkPrintCAddr.TabIndex = 523
        Me.ChkPrintCAddr.Text = "Print Company Address ?"
        Me.ChkPrintCAddr.UseVisualStyleBackColor = True
        '
        'ChkPcode
        '
        Me.ChkPcode.AutoSize = True
        Me.ChkPcode.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkPcode.Location = New System.Drawing.Point(467, 324)
        Me.ChkPcode.Name = "ChkPcode"
        Me.ChkPcode.Size = New System.Drawing.Size(172, 17)
        Me.ChkPcode.TabIndex = 522
        Me.ChkPcode.Text = "Print Party Code for Grouping ?"
        Me.ChkPcode.UseVisualStyleBackColor = False
        Me.ChkPcode.Visible = False
        '
        'ChkPrintPAddr
        '
        Me.ChkPrintPAddr.AutoSize = True
        Me.ChkPrintPAddr.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkPrintPAddr.ForeColor = System.Drawing.Color.Purple
        Me.ChkPrintPAddr.Location = New System.Drawing.Point(467, 96)
        Me.ChkPrintPAddr.Name = "ChkPrintPAddr"
        Me.ChkPrintPAddr.Size = New System.Drawing.Size(166, 17)
        Me.ChkPrintPAddr.TabIndex = 521
        Me.ChkPrintPAddr.Text = "Print Address of Ledger A/c ?"
        Me.ChkPrintPAddr.UseVisualStyleBackColor = True
        '
        'lblLedgCnt
        '
        Me.lblLedgCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLedgCnt.Location = New System.Drawing.Point(539, 32)
        Me.lblLedgCnt.Name = "lblLedgCnt"
        Me.lblLedgCnt.Size = New System.Drawing.Size(165, 15)
        Me.lblLedgCnt.TabIndex = 520
        Me.lblLedgCnt.Text = "Total Selected Account : 0"
        Me.lblLedgCnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLedgCnt.Visible = False
        '
        'TxtParty
        '
        Me.TxtParty.BackColor = System.Drawing.Color.White
        Me.TxtParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.Location = New System.Drawing.Point(111, 51)
        Me.TxtParty.Name = "TxtParty"
        Me.TxtParty.ReadOnly = True
        Me.TxtParty.Size = New System.Drawing.Size(593, 21)
        Me.TxtParty.TabIndex = 2
        '
        'BtnPartyHelp
        '
        Me.BtnPartyHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPartyHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyHelp.FlatAppearance.BorderSize = 2
        Me.BtnPartyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyHelp.ImageKey = "(none)"
        Me.BtnPartyHelp.Location = New System.Drawing.Point(707, 51)
        Me.BtnPartyHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyHelp.Name = "BtnPartyHelp"
        Me.BtnPartyHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnPartyHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.[Default]
        Me.BtnPartyHelp.TabIndex = 519
        Me.BtnPartyHelp.TabStop = False
        Me.BtnPartyHelp.Text = "Help"
        Me.BtnPartyHelp.UseVisualStyleBackColor = False
        '
        'chkClubGroup
        '
        Me.chkClubGroup.AutoSize = True
        Me.chkClubGroup.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkClubGroup.Location = New System.Drawing.Point(467, 301)
        Me.chkClubGroup.Name = "chkClubGroup"
        Me.chkClubGroup.Size = New System.Drawing.Size(132, 17)
        Me.chkClubGroup.TabIndex = 469
        Me.chkClubGroup.Text = "Club ledger of Group ?"
        Me.chkClubGroup.UseVisualStyleBackColor = True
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
        Me.Panel3.Location = New System.Drawing.Point(110, 219)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(289, 111)
        Me.Panel3.TabIndex = 468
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
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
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
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.[Overwrite]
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
        Me.Label291.Location = New System.Drawing.Point(39, 219)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 467
        Me.Label291.Text = "Period"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(39, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 15)
        Me.Label3.TabIndex = 280
        Me.Label3.Text = "Options"
        '
        'TxtAccSch
        '
        Me.TxtAccSch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAccSch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAccSch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAccSch.AllowHelp = False
        Me.TxtAccSch.AllowsNegative = False
        Me.TxtAccSch.AllowsSpaces = True
        Me.TxtAccSch.AllowType = False
        Me.TxtAccSch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAccSch.BackColor = System.Drawing.Color.White
        Me.TxtAccSch.BlankRowAdd = False
        Me.TxtAccSch.CharCase = True
        Me.TxtAccSch.ChkAll = Nothing
        Me.TxtAccSch.conStr = Nothing
        Me.TxtAccSch.DbCondition = ""
        Me.TxtAccSch.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.TxtAccSch.DbFieldWidth = New Integer() {300, 160, 1}
        Me.TxtAccSch.DbGridHeadText = New String() {"NAME", "HEAD", "SRNO"}
        Me.TxtAccSch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAccSch.DbSourceFile = "ACCDATA.mdb"
        Me.TxtAccSch.DbSourceType = CType(2, mySWTOOL.melraRel.DbSrcTy)
        Me.TxtAccSch.DbTableName = "ACCOUNT"
        Me.TxtAccSch.DecimalsPlaces = CType(0, Short)
        Me.TxtAccSch.EnableHelpButton = False
        Me.TxtAccSch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAccSch.ForeColor = System.Drawing.Color.Black
        Me.TxtAccSch.GrdHlp = Nothing
        Me.TxtAccSch.GridAllowSorted = True
        Me.TxtAccSch.HasParentCntrl = True
        Me.TxtAccSch.HelpFieldName = ""
        Me.TxtAccSch.HelpImage = Nothing
        Me.TxtAccSch.HelpKeyField = ""
        Me.TxtAccSch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAccSch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAccSch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAccSch.Location = New System.Drawing.Point(110, 25)
        Me.TxtAccSch.MaxValue = 999999999999999.0R
        Me.TxtAccSch.MinValue = 0.0R
        Me.TxtAccSch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gflag
        Me.TxtAccSch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Mail
        Me.TxtAccSch.Name = "TxtAccSch"
        Me.TxtAccSch.OpenHelpUp = False
        Me.TxtAccSch.PinCode = False
        Me.TxtAccSch.ReadOnly = True
        Me.TxtAccSch.Size = New System.Drawing.Size(404, 21)
        Me.TxtAccSch.TabIndex = 1
        Me.TxtAccSch.TableName = ""
        Me.TxtAccSch.TxtSearch = Nothing
        '
        'ChkBankCash
        '
        Me.ChkBankCash.AutoSize = True
        Me.ChkBankCash.Checked = True
        Me.ChkBankCash.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBankCash.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBankCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkBankCash.Location = New System.Drawing.Point(467, 246)
        Me.ChkBankCash.Name = "ChkBankCash"
        Me.ChkBankCash.Size = New System.Drawing.Size(169, 17)
        Me.ChkBankCash.TabIndex = 4
        Me.ChkBankCash.Text = "Exclude Bank and Cash a/c ?"
        Me.ChkBankCash.UseVisualStyleBackColor = True
        '
        'ChkPurSal
        '
        Me.ChkPurSal.AutoSize = True
        Me.ChkPurSal.Checked = True
        Me.ChkPurSal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkPurSal.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkPurSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkPurSal.Location = New System.Drawing.Point(467, 269)
        Me.ChkPurSal.Name = "ChkPurSal"
        Me.ChkPurSal.Size = New System.Drawing.Size(191, 17)
        Me.ChkPurSal.TabIndex = 5
        Me.ChkPurSal.Text = "Exclude Purchase and Sales a/c ?"
        Me.ChkPurSal.UseVisualStyleBackColor = True
        '
        'LblLedgAcc
        '
        Me.LblLedgAcc.AutoSize = True
        Me.LblLedgAcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLedgAcc.Location = New System.Drawing.Point(39, 58)
        Me.LblLedgAcc.Name = "LblLedgAcc"
        Me.LblLedgAcc.Size = New System.Drawing.Size(65, 15)
        Me.LblLedgAcc.TabIndex = 279
        Me.LblLedgAcc.Text = "Ledger A/c"
        '
        'TxtAmt
        '
        Me.TxtAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.AllowHelp = False
        Me.TxtAmt.AllowsNegative = False
        Me.TxtAmt.AllowsSpaces = True
        Me.TxtAmt.AllowType = False
        Me.TxtAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmt.CharCase = False
        Me.TxtAmt.conStr = Nothing
        Me.TxtAmt.DecimalsPlaces = CType(0, Short)
        Me.TxtAmt.EnableHelpButton = False
        Me.TxtAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtAmt.HasParentCntrl = True
        Me.TxtAmt.HelpFieldName = ""
        Me.TxtAmt.HelpImage = Nothing
        Me.TxtAmt.HelpKeyField = ""
        Me.TxtAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.Location = New System.Drawing.Point(396, 182)
        Me.TxtAmt.MaxLength = 2
        Me.TxtAmt.MaxValue = 999999999999999.0R
        Me.TxtAmt.MinValue = 0.0R
        Me.TxtAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nflag
        Me.TxtAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Mail
        Me.TxtAmt.Name = "TxtAmt"
        Me.TxtAmt.OpenHelpUp = False
        Me.TxtAmt.PinCode = False
        Me.TxtAmt.Size = New System.Drawing.Size(39, 21)
        Me.TxtAmt.TabIndex = 8
        Me.TxtAmt.TableName = ""
        Me.TxtAmt.Text = "0"
        Me.TxtAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(319, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 277
        Me.Label2.Text = "Amount"
        '
        'TxtRefNo
        '
        Me.TxtRefNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRefNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRefNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRefNo.AllowHelp = False
        Me.TxtRefNo.AllowsNegative = False
        Me.TxtRefNo.AllowsSpaces = True
        Me.TxtRefNo.AllowType = False
        Me.TxtRefNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtRefNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRefNo.CharCase = False
        Me.TxtRefNo.conStr = Nothing
        Me.TxtRefNo.DecimalsPlaces = CType(0, Short)
        Me.TxtRefNo.EnableHelpButton = False
        Me.TxtRefNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefNo.ForeColor = System.Drawing.Color.Black
        Me.TxtRefNo.HasParentCntrl = True
        Me.TxtRefNo.HelpFieldName = ""
        Me.TxtRefNo.HelpImage = Nothing
        Me.TxtRefNo.HelpKeyField = ""
        Me.TxtRefNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRefNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRefNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRefNo.Location = New System.Drawing.Point(396, 155)
        Me.TxtRefNo.MaxLength = 2
        Me.TxtRefNo.MaxValue = 999999999999999.0R
        Me.TxtRefNo.MinValue = 0.0R
        Me.TxtRefNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nflag
        Me.TxtRefNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Mail
        Me.TxtRefNo.Name = "TxtRefNo"
        Me.TxtRefNo.OpenHelpUp = False
        Me.TxtRefNo.PinCode = False
        Me.TxtRefNo.Size = New System.Drawing.Size(39, 21)
        Me.TxtRefNo.TabIndex = 7
        Me.TxtRefNo.TableName = ""
        Me.TxtRefNo.Text = "0"
        Me.TxtRefNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(319, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 15)
        Me.Label1.TabIndex = 275
        Me.Label1.Text = "Reference #"
        '
        'TxtPart
        '
        Me.TxtPart.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPart.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPart.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPart.AllowHelp = False
        Me.TxtPart.AllowsNegative = False
        Me.TxtPart.AllowsSpaces = True
        Me.TxtPart.AllowType = False
        Me.TxtPart.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPart.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPart.CharCase = False
        Me.TxtPart.conStr = Nothing
        Me.TxtPart.DecimalsPlaces = CType(0, Short)
        Me.TxtPart.EnableHelpButton = False
        Me.TxtPart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPart.ForeColor = System.Drawing.Color.Black
        Me.TxtPart.HasParentCntrl = True
        Me.TxtPart.HelpFieldName = ""
        Me.TxtPart.HelpImage = Nothing
        Me.TxtPart.HelpKeyField = ""
        Me.TxtPart.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPart.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPart.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPart.Location = New System.Drawing.Point(396, 128)
        Me.TxtPart.MaxLength = 2
        Me.TxtPart.MaxValue = 999999999999999.0R
        Me.TxtPart.MinValue = 0.0R
        Me.TxtPart.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nflag
        Me.TxtPart.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.E_Mail
        Me.TxtPart.Name = "TxtPart"
        Me.TxtPart.OpenHelpUp = False
        Me.TxtPart.PinCode = False
        Me.TxtPart.Size = New System.Drawing.Size(39, 21)
        Me.TxtPart.TabIndex = 6
        Me.TxtPart.TableName = ""
        Me.TxtPart.Text = "0"
        Me.TxtPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblStYrday
        '
        Me.LblStYrday.AutoSize = True
        Me.LblStYrday.BackColor = System.Drawing.Color.White
        Me.LblStYrday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStYrday.Location = New System.Drawing.Point(319, 131)
        Me.LblStYrday.Name = "LblStYrday"
        Me.LblStYrday.Size = New System.Drawing.Size(59, 15)
        Me.LblStYrday.TabIndex = 273
        Me.LblStYrday.Text = "Particular"
        '
        'ChkIndexPG
        '
        Me.ChkIndexPG.AutoSize = True
        Me.ChkIndexPG.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkIndexPG.Location = New System.Drawing.Point(467, 223)
        Me.ChkIndexPG.Name = "ChkIndexPG"
        Me.ChkIndexPG.Size = New System.Drawing.Size(113, 17)
        Me.ChkIndexPG.TabIndex = 11
        Me.ChkIndexPG.Text = "Print Index Page ?"
        Me.ChkIndexPG.UseVisualStyleBackColor = True
        '
        'ChkRemark
        '
        Me.ChkRemark.AutoSize = True
        Me.ChkRemark.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkRemark.Location = New System.Drawing.Point(467, 177)
        Me.ChkRemark.Name = "ChkRemark"
        Me.ChkRemark.Size = New System.Drawing.Size(101, 17)
        Me.ChkRemark.TabIndex = 9
        Me.ChkRemark.Text = "Print Remarks ?"
        Me.ChkRemark.UseVisualStyleBackColor = True
        '
        'ChkSepAcc
        '
        Me.ChkSepAcc.AutoSize = True
        Me.ChkSepAcc.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkSepAcc.Location = New System.Drawing.Point(467, 200)
        Me.ChkSepAcc.Name = "ChkSepAcc"
        Me.ChkSepAcc.Size = New System.Drawing.Size(191, 17)
        Me.ChkSepAcc.TabIndex = 10
        Me.ChkSepAcc.Text = "Separate Page for each Account ?"
        Me.ChkSepAcc.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RdAllAcc)
        Me.Panel1.Controls.Add(Me.RdHaveCrBal)
        Me.Panel1.Controls.Add(Me.RdHaveDBal)
        Me.Panel1.Controls.Add(Me.RdHavingClBal)
        Me.Panel1.Location = New System.Drawing.Point(110, 94)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(199, 115)
        Me.Panel1.TabIndex = 3
        '
        'RdAllAcc
        '
        Me.RdAllAcc.AutoSize = True
        Me.RdAllAcc.Checked = True
        Me.RdAllAcc.Location = New System.Drawing.Point(30, 83)
        Me.RdAllAcc.Name = "RdAllAcc"
        Me.RdAllAcc.Size = New System.Drawing.Size(84, 17)
        Me.RdAllAcc.TabIndex = 4
        Me.RdAllAcc.TabStop = True
        Me.RdAllAcc.Text = "All Accounts"
        Me.RdAllAcc.UseVisualStyleBackColor = True
        '
        'RdHaveCrBal
        '
        Me.RdHaveCrBal.AutoSize = True
        Me.RdHaveCrBal.Location = New System.Drawing.Point(30, 60)
        Me.RdHaveCrBal.Name = "RdHaveCrBal"
        Me.RdHaveCrBal.Size = New System.Drawing.Size(131, 17)
        Me.RdHaveCrBal.TabIndex = 3
        Me.RdHaveCrBal.Text = "Having Credit Balance"
        Me.RdHaveCrBal.UseVisualStyleBackColor = True
        '
        'RdHaveDBal
        '
        Me.RdHaveDBal.AutoSize = True
        Me.RdHaveDBal.Location = New System.Drawing.Point(30, 37)
        Me.RdHaveDBal.Name = "RdHaveDBal"
        Me.RdHaveDBal.Size = New System.Drawing.Size(129, 17)
        Me.RdHaveDBal.TabIndex = 2
        Me.RdHaveDBal.Text = "Having Debit Balance"
        Me.RdHaveDBal.UseVisualStyleBackColor = True
        '
        'RdHavingClBal
        '
        Me.RdHavingClBal.AutoSize = True
        Me.RdHavingClBal.Location = New System.Drawing.Point(30, 14)
        Me.RdHavingClBal.Name = "RdHavingClBal"
        Me.RdHavingClBal.Size = New System.Drawing.Size(138, 17)
        Me.RdHavingClBal.TabIndex = 1
        Me.RdHavingClBal.Text = "Having Closing Balance"
        Me.RdHavingClBal.UseVisualStyleBackColor = True
        '
        'CboSchedule
        '
        Me.CboSchedule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSchedule.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSchedule.FormattingEnabled = True
        Me.CboSchedule.Location = New System.Drawing.Point(106, 435)
        Me.CboSchedule.Name = "CboSchedule"
        Me.CboSchedule.Size = New System.Drawing.Size(636, 23)
        Me.CboSchedule.TabIndex = 1
        Me.CboSchedule.Visible = False
        '
        'LblCash
        '
        Me.LblCash.AutoSize = True
        Me.LblCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCash.Location = New System.Drawing.Point(39, 27)
        Me.LblCash.Name = "LblCash"
        Me.LblCash.Size = New System.Drawing.Size(59, 15)
        Me.LblCash.TabIndex = 80
        Me.LblCash.Text = "Schedule"
        '
        'CboLedgAcc
        '
        Me.CboLedgAcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboLedgAcc.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboLedgAcc.FormattingEnabled = True
        Me.CboLedgAcc.Location = New System.Drawing.Point(106, 406)
        Me.CboLedgAcc.Name = "CboLedgAcc"
        Me.CboLedgAcc.Size = New System.Drawing.Size(636, 23)
        Me.CboLedgAcc.TabIndex = 2
        Me.CboLedgAcc.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(314, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(138, 115)
        Me.Label4.TabIndex = 281
        Me.Label4.Text = "Column width"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.White
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.PnlParty.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(113, 107)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(634, 405)
        Me.PnlParty.TabIndex = 105
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'ChkSelAll
        '
        Me.ChkSelAll.AutoSize = True
        Me.ChkSelAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkSelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChkSelAll.Location = New System.Drawing.Point(173, 379)
        Me.ChkSelAll.Name = "ChkSelAll"
        Me.ChkSelAll.Size = New System.Drawing.Size(37, 17)
        Me.ChkSelAll.TabIndex = 552
        Me.ChkSelAll.Text = "All"
        Me.ChkSelAll.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(225, 380)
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
        Me.CmbPCate.Location = New System.Drawing.Point(284, 376)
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
        Me.BtnPartyBack.Location = New System.Drawing.Point(588, 1)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 22)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.[Default]
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(48, 377)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(116, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 381)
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPTick, Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgParty.Location = New System.Drawing.Point(-1, 25)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = "DgParty"
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DgParty.Size = New System.Drawing.Size(634, 348)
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle11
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
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle12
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
        Me.Label6.Size = New System.Drawing.Size(632, 25)
        Me.Label6.TabIndex = 551
        Me.Label6.Text = "Select Ledger A/c"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnConfirmationLetter
        '
        Me.btnConfirmationLetter.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnConfirmationLetter.Location = New System.Drawing.Point(106, 348)
        Me.btnConfirmationLetter.Name = "btnConfirmationLetter"
        Me.btnConfirmationLetter.Size = New System.Drawing.Size(82, 52)
        Me.btnConfirmationLetter.TabIndex = 633
        Me.btnConfirmationLetter.Text = "Confirmation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Letter"
        Me.btnConfirmationLetter.UseVisualStyleBackColor = False
        '
        'RGLEDGER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlLedgAcc)
        Me.Controls.Add(Me.PnlParty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "RGLEDGER"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlLedgAcc.ResumeLayout(False)
        Me.PnlLedgAcc.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkCGSTN As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCPAN As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPGSTN As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPPan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPcode As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPrintCAddr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPrintPAddr As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtParty As System.Windows.Forms.TextBox
    Friend WithEvents btnConfirmationLetter As System.Windows.Forms.Button
    Friend WithEvents lblLedgCnt As System.Windows.Forms.Label
End Class
End Namespace
