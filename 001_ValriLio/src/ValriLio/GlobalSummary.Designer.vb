Namespace ValriLio
Partial Class GlobalSummary
    Inherits System.Windows.Forms.Form


    'The Windows Form Designer needs the following procedure
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GlobalSummary))
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlReturnBord = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnMin = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlHeader = New System.Windows.Forms.Panel()
        Me.cmbAssType = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmbMonthly = New System.Windows.Forms.ComboBox()
        Me.LblRPeriod = New System.Windows.Forms.Label()
        Me.BtnProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlReturnModify = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPartyState = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.btnRetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtPartyGSTIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPartyName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlAnnualEdit = New System.Windows.Forms.Panel()
        Me.PnlAnl9edit = New System.Windows.Forms.Panel()
        Me.txtARNG9C = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dt9C = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cmbGSTR9C = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cmbGSTR9 = New System.Windows.Forms.ComboBox()
        Me.txtARNG9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dt9 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.txtARNG9A = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.cmbGSTR9A = New System.Windows.Forms.ComboBox()
        Me.dt9A = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.pnlRegularEdit = New System.Windows.Forms.Panel()
        Me.txtARNITC4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dtITC4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cmbITC4 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtARNG3B = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtARNG1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dt1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3B = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cmbGSTR3B = New System.Windows.Forms.ComboBox()
        Me.cmbGSTR1 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.pnlCompositeEdit = New System.Windows.Forms.Panel()
        Me.txtARNCITC4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dtCITC4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.cmbCITC4 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbGSTR4 = New System.Windows.Forms.ComboBox()
        Me.txtARNG4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dt4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.pnlProgressbar = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.PrgLbl = New System.Windows.Forms.Label()
        Me.PnlAllData = New System.Windows.Forms.Panel()
        Me.pnlRegularChk = New System.Windows.Forms.Panel()
        Me.chkRegAll = New System.Windows.Forms.CheckBox()
        Me.ChkGSTR2 = New System.Windows.Forms.CheckBox()
        Me.ChkGSTR2A = New System.Windows.Forms.CheckBox()
        Me.ChkGSTR1A = New System.Windows.Forms.CheckBox()
        Me.ChkGSTR3B = New System.Windows.Forms.CheckBox()
        Me.ChkGSTR1 = New System.Windows.Forms.CheckBox()
        Me.ChkGSTR3 = New System.Windows.Forms.CheckBox()
        Me.BtnReset = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnQSumm2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnExcelSummary = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnViewGReturn22 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnBulkRetUpdate = New System.Windows.Forms.Button()
        Me.cmbMQ = New System.Windows.Forms.ComboBox()
        Me.lblQ = New System.Windows.Forms.Label()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.btnRS2 = New System.Windows.Forms.Button()
        Me.DgASSDetail = New System.Windows.Forms.DataGridView()
        Me.DgAllData = New System.Windows.Forms.DataGridView()
        Me.lblCancelDt = New System.Windows.Forms.Label()
        Me.MyButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtSearchAss = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.btnUpdtGSTRReturn = New System.Windows.Forms.Button()
        Me.lblTotAss = New System.Windows.Forms.Label()
        Me.BtnAModify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnAssback = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblAllData = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.btnDataProceed = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnRefAss = New System.Windows.Forms.Button()
        Me.lblRegDt = New System.Windows.Forms.Label()
        Me.PnlReturnBord.SuspendLayout()
        Me.PnlHeader.SuspendLayout()
        Me.pnlReturnModify.SuspendLayout()
        Me.PnlAnnualEdit.SuspendLayout()
        Me.PnlAnl9edit.SuspendLayout()
        Me.pnlRegularEdit.SuspendLayout()
        Me.pnlCompositeEdit.SuspendLayout()
        Me.pnlProgressbar.SuspendLayout()
        Me.PnlAllData.SuspendLayout()
        Me.pnlRegularChk.SuspendLayout()
        CType(Me.DgASSDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgAllData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlReturnBord
        '
        Me.PnlReturnBord.BackColor = System.Drawing.Color.White
        Me.PnlReturnBord.Controls.Add(Me.BtnClose)
        Me.PnlReturnBord.Controls.Add(Me.BtnMin)
        Me.PnlReturnBord.Controls.Add(Me.Label3)
        Me.PnlReturnBord.Controls.Add(Me.PnlHeader)
        Me.PnlReturnBord.Controls.Add(Me.pnlReturnModify)
        Me.PnlReturnBord.Location = New System.Drawing.Point(1, 1)
        Me.PnlReturnBord.Name = "PnlReturnBord"
        Me.PnlReturnBord.Size = New System.Drawing.Size(797, 512)
        Me.PnlReturnBord.TabIndex = 446
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.White
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(769, 4)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(25, 22)
        Me.BtnClose.TabIndex = 505
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = "X"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'BtnMin
        '
        Me.BtnMin.BackColor = System.Drawing.Color.White
        Me.BtnMin.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnMin.FlatAppearance.BorderSize = 0
        Me.BtnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMin.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMin.ForeColor = System.Drawing.Color.Red
        Me.BtnMin.Location = New System.Drawing.Point(8, 4)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Size = New System.Drawing.Size(25, 22)
        Me.BtnMin.TabIndex = 506
        Me.BtnMin.TabStop = False
        Me.BtnMin.Text = "-"
        Me.BtnMin.UseVisualStyleBackColor = False
        Me.BtnMin.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(796, 32)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "GST RETURN STATUS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlHeader
        '
        Me.PnlHeader.BackColor = System.Drawing.Color.White
        Me.PnlHeader.Controls.Add(Me.cmbAssType)
        Me.PnlHeader.Controls.Add(Me.Label31)
        Me.PnlHeader.Controls.Add(Me.cmbMonthly)
        Me.PnlHeader.Controls.Add(Me.LblRPeriod)
        Me.PnlHeader.Controls.Add(Me.BtnProceed)
        Me.PnlHeader.Location = New System.Drawing.Point(0, 33)
        Me.PnlHeader.Name = "PnlHeader"
        Me.PnlHeader.Size = New System.Drawing.Size(797, 42)
        Me.PnlHeader.TabIndex = 450
        '
        'cmbAssType
        '
        Me.cmbAssType.BackColor = System.Drawing.Color.SeaShell
        Me.cmbAssType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAssType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAssType.ForeColor = System.Drawing.Color.Maroon
        Me.cmbAssType.FormattingEnabled = True
        Me.cmbAssType.Items.AddRange(New Object() {"select", "Regular", "Composite", "TDS", "TCS", "ISD", "UID"})
        Me.cmbAssType.Location = New System.Drawing.Point(344, 9)
        Me.cmbAssType.Name = "cmbAssType"
        Me.cmbAssType.Size = New System.Drawing.Size(121, 23)
        Me.cmbAssType.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(249, 13)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 14)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "ASSESSEE TYPE"
        '
        'cmbMonthly
        '
        Me.cmbMonthly.BackColor = System.Drawing.Color.SeaShell
        Me.cmbMonthly.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMonthly.ForeColor = System.Drawing.Color.Maroon
        Me.cmbMonthly.FormattingEnabled = True
        Me.cmbMonthly.Items.AddRange(New Object() {"select", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "Annual"})
        Me.cmbMonthly.Location = New System.Drawing.Point(560, 9)
        Me.cmbMonthly.Name = "cmbMonthly"
        Me.cmbMonthly.Size = New System.Drawing.Size(121, 23)
        Me.cmbMonthly.TabIndex = 2
        '
        'LblRPeriod
        '
        Me.LblRPeriod.AutoSize = True
        Me.LblRPeriod.Location = New System.Drawing.Point(471, 13)
        Me.LblRPeriod.Name = "LblRPeriod"
        Me.LblRPeriod.Size = New System.Drawing.Size(86, 14)
        Me.LblRPeriod.TabIndex = 1
        Me.LblRPeriod.Text = "RETURN PERIOD"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.MintCream
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.Location = New System.Drawing.Point(685, 7)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(100, 27)
        Me.BtnProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.BtnProceed.TabIndex = 3
        Me.BtnProceed.Text = "PROCEED"
        Me.BtnProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'pnlReturnModify
        '
        Me.pnlReturnModify.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlReturnModify.Controls.Add(Me.Label7)
        Me.pnlReturnModify.Controls.Add(Me.Label2)
        Me.pnlReturnModify.Controls.Add(Me.Label1)
        Me.pnlReturnModify.Controls.Add(Me.TxtPartyState)
        Me.pnlReturnModify.Controls.Add(Me.lblPeriod)
        Me.pnlReturnModify.Controls.Add(Me.btnRetBack)
        Me.pnlReturnModify.Controls.Add(Me.BtnSave)
        Me.pnlReturnModify.Controls.Add(Me.txtPartyGSTIN)
        Me.pnlReturnModify.Controls.Add(Me.txtPartyName)
        Me.pnlReturnModify.Controls.Add(Me.Label4)
        Me.pnlReturnModify.Controls.Add(Me.PnlAnnualEdit)
        Me.pnlReturnModify.Controls.Add(Me.pnlRegularEdit)
        Me.pnlReturnModify.Controls.Add(Me.pnlCompositeEdit)
        Me.pnlReturnModify.Location = New System.Drawing.Point(0, 73)
        Me.pnlReturnModify.Name = "pnlReturnModify"
        Me.pnlReturnModify.Size = New System.Drawing.Size(797, 439)
        Me.pnlReturnModify.TabIndex = 0
        Me.pnlReturnModify.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(618, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 14)
        Me.Label7.TabIndex = 851
        Me.Label7.Text = "STATE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(448, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 14)
        Me.Label2.TabIndex = 850
        Me.Label2.Text = "GSTIN"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "ASSESSEE NAME"
        '
        'TxtPartyState
        '
        Me.TxtPartyState.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyState.ActiveFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyState.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyState.AllowHelp = False
        Me.TxtPartyState.AllowsNegative = False
        Me.TxtPartyState.AllowsSpaces = True
        Me.TxtPartyState.AllowType = False
        Me.TxtPartyState.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtPartyState.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPartyState.CharCase = True
        Me.TxtPartyState.conStr = Nothing
        Me.TxtPartyState.DecimalsPlaces = CType(0US, Short)
        Me.TxtPartyState.Enabled = False
        Me.TxtPartyState.EnableHelpButton = False
        Me.TxtPartyState.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyState.HasParentCntrl = True
        Me.TxtPartyState.HelpFieldName = ""
        Me.TxtPartyState.HelpImage = Nothing
        Me.TxtPartyState.HelpKeyField = ""
        Me.TxtPartyState.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyState.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtPartyState.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyState.Location = New System.Drawing.Point(618, 28)
        Me.TxtPartyState.MaxValue = 999999999999999.0R
        Me.TxtPartyState.MinValue = 0R
        Me.TxtPartyState.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.TxtPartyState.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.TxtPartyState.Name = "TxtPartyState"
        Me.TxtPartyState.OpenHelpUp = False
        Me.TxtPartyState.PinCode = False
        Me.TxtPartyState.Size = New System.Drawing.Size(164, 20)
        Me.TxtPartyState.TabIndex = 849
        Me.TxtPartyState.TableName = ""
        Me.TxtPartyState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPeriod
        '
        Me.lblPeriod.BackColor = System.Drawing.Color.LightYellow
        Me.lblPeriod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPeriod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.Location = New System.Drawing.Point(157, 83)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(482, 29)
        Me.lblPeriod.TabIndex = 776
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRetBack
        '
        Me.btnRetBack.BackColor = System.Drawing.Color.White
        Me.btnRetBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetBack.Location = New System.Drawing.Point(45, 348)
        Me.btnRetBack.Name = "btnRetBack"
        Me.btnRetBack.Size = New System.Drawing.Size(84, 56)
        Me.btnRetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.btnRetBack.TabIndex = 21
        Me.btnRetBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnRetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRetBack.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(668, 350)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(84, 56)
        Me.BtnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.BtnSave.TabIndex = 20
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'txtPartyGSTIN
        '
        Me.txtPartyGSTIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPartyGSTIN.ActiveFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartyGSTIN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPartyGSTIN.AllowHelp = False
        Me.txtPartyGSTIN.AllowsNegative = False
        Me.txtPartyGSTIN.AllowsSpaces = True
        Me.txtPartyGSTIN.AllowType = False
        Me.txtPartyGSTIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtPartyGSTIN.BackColor = System.Drawing.Color.LightYellow
        Me.txtPartyGSTIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPartyGSTIN.CharCase = True
        Me.txtPartyGSTIN.conStr = Nothing
        Me.txtPartyGSTIN.DecimalsPlaces = CType(0US, Short)
        Me.txtPartyGSTIN.Enabled = False
        Me.txtPartyGSTIN.EnableHelpButton = False
        Me.txtPartyGSTIN.ForeColor = System.Drawing.Color.Black
        Me.txtPartyGSTIN.HasParentCntrl = True
        Me.txtPartyGSTIN.HelpFieldName = ""
        Me.txtPartyGSTIN.HelpImage = Nothing
        Me.txtPartyGSTIN.HelpKeyField = ""
        Me.txtPartyGSTIN.InActiveBackColor = System.Drawing.Color.White
        Me.txtPartyGSTIN.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPartyGSTIN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPartyGSTIN.Location = New System.Drawing.Point(448, 28)
        Me.txtPartyGSTIN.MaxValue = 999999999999999.0R
        Me.txtPartyGSTIN.MinValue = 0R
        Me.txtPartyGSTIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtPartyGSTIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtPartyGSTIN.Name = "txtPartyGSTIN"
        Me.txtPartyGSTIN.OpenHelpUp = False
        Me.txtPartyGSTIN.PinCode = False
        Me.txtPartyGSTIN.Size = New System.Drawing.Size(164, 20)
        Me.txtPartyGSTIN.TabIndex = 2
        Me.txtPartyGSTIN.TableName = ""
        Me.txtPartyGSTIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPartyName
        '
        Me.txtPartyName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPartyName.ActiveFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartyName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPartyName.AllowHelp = False
        Me.txtPartyName.AllowsNegative = False
        Me.txtPartyName.AllowsSpaces = True
        Me.txtPartyName.AllowType = False
        Me.txtPartyName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtPartyName.BackColor = System.Drawing.Color.LightYellow
        Me.txtPartyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPartyName.CharCase = True
        Me.txtPartyName.conStr = Nothing
        Me.txtPartyName.DecimalsPlaces = CType(0US, Short)
        Me.txtPartyName.Enabled = False
        Me.txtPartyName.EnableHelpButton = False
        Me.txtPartyName.ForeColor = System.Drawing.Color.Black
        Me.txtPartyName.HasParentCntrl = True
        Me.txtPartyName.HelpFieldName = ""
        Me.txtPartyName.HelpImage = Nothing
        Me.txtPartyName.HelpKeyField = ""
        Me.txtPartyName.InActiveBackColor = System.Drawing.Color.White
        Me.txtPartyName.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPartyName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPartyName.Location = New System.Drawing.Point(8, 28)
        Me.txtPartyName.MaxValue = 999999999999999.0R
        Me.txtPartyName.MinValue = 0R
        Me.txtPartyName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtPartyName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtPartyName.Name = "txtPartyName"
        Me.txtPartyName.OpenHelpUp = False
        Me.txtPartyName.PinCode = False
        Me.txtPartyName.Size = New System.Drawing.Size(434, 20)
        Me.txtPartyName.TabIndex = 1
        Me.txtPartyName.TableName = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(795, 64)
        Me.Label4.TabIndex = 454
        '
        'PnlAnnualEdit
        '
        Me.PnlAnnualEdit.Controls.Add(Me.PnlAnl9edit)
        Me.PnlAnnualEdit.Controls.Add(Me.txtARNG9A)
        Me.PnlAnnualEdit.Controls.Add(Me.Label82)
        Me.PnlAnnualEdit.Controls.Add(Me.Label84)
        Me.PnlAnnualEdit.Controls.Add(Me.Label85)
        Me.PnlAnnualEdit.Controls.Add(Me.Label86)
        Me.PnlAnnualEdit.Controls.Add(Me.Label87)
        Me.PnlAnnualEdit.Controls.Add(Me.Label88)
        Me.PnlAnnualEdit.Controls.Add(Me.cmbGSTR9A)
        Me.PnlAnnualEdit.Controls.Add(Me.dt9A)
        Me.PnlAnnualEdit.Location = New System.Drawing.Point(157, 113)
        Me.PnlAnnualEdit.Name = "PnlAnnualEdit"
        Me.PnlAnnualEdit.Size = New System.Drawing.Size(481, 286)
        Me.PnlAnnualEdit.TabIndex = 844
        Me.PnlAnnualEdit.Visible = False
        '
        'PnlAnl9edit
        '
        Me.PnlAnl9edit.Controls.Add(Me.txtARNG9C)
        Me.PnlAnl9edit.Controls.Add(Me.dt9C)
        Me.PnlAnl9edit.Controls.Add(Me.cmbGSTR9C)
        Me.PnlAnl9edit.Controls.Add(Me.Label67)
        Me.PnlAnl9edit.Controls.Add(Me.Label83)
        Me.PnlAnl9edit.Controls.Add(Me.cmbGSTR9)
        Me.PnlAnl9edit.Controls.Add(Me.txtARNG9)
        Me.PnlAnl9edit.Controls.Add(Me.dt9)
        Me.PnlAnl9edit.Location = New System.Drawing.Point(30, 47)
        Me.PnlAnl9edit.Name = "PnlAnl9edit"
        Me.PnlAnl9edit.Size = New System.Drawing.Size(425, 67)
        Me.PnlAnl9edit.TabIndex = 597
        '
        'txtARNG9C
        '
        Me.txtARNG9C.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNG9C.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG9C.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG9C.AllowHelp = False
        Me.txtARNG9C.AllowsNegative = False
        Me.txtARNG9C.AllowsSpaces = True
        Me.txtARNG9C.AllowType = False
        Me.txtARNG9C.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNG9C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNG9C.CharCase = True
        Me.txtARNG9C.conStr = Nothing
        Me.txtARNG9C.DecimalsPlaces = CType(0US, Short)
        Me.txtARNG9C.Enabled = False
        Me.txtARNG9C.EnableHelpButton = False
        Me.txtARNG9C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG9C.ForeColor = System.Drawing.Color.Black
        Me.txtARNG9C.HasParentCntrl = True
        Me.txtARNG9C.HelpFieldName = ""
        Me.txtARNG9C.HelpImage = Nothing
        Me.txtARNG9C.HelpKeyField = ""
        Me.txtARNG9C.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNG9C.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNG9C.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG9C.Location = New System.Drawing.Point(292, 37)
        Me.txtARNG9C.MaxValue = 999999999999999.0R
        Me.txtARNG9C.MinValue = 0R
        Me.txtARNG9C.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNG9C.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNG9C.Name = "txtARNG9C"
        Me.txtARNG9C.OpenHelpUp = False
        Me.txtARNG9C.PinCode = False
        Me.txtARNG9C.Size = New System.Drawing.Size(118, 20)
        Me.txtARNG9C.TabIndex = 595
        Me.txtARNG9C.TableName = ""
        '
        'dt9C
        '
        Me.dt9C.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt9C.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt9C.ActiveForeColor = System.Drawing.Color.Red
        Me.dt9C.AllowBlank = True
        Me.dt9C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt9C.CalOnUp = False
        Me.dt9C.calVisible = False
        Me.dt9C.Enabled = False
        Me.dt9C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt9C.ForeColor = System.Drawing.Color.Black
        Me.dt9C.InActiveBackColor = System.Drawing.Color.White
        Me.dt9C.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt9C.InActiveForeColor = System.Drawing.Color.Black
        Me.dt9C.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt9C.Location = New System.Drawing.Point(201, 37)
        Me.dt9C.Mask = "00/00/0000"
        Me.dt9C.MaxDate = New Date(0)
        Me.dt9C.MinDate = New Date(0)
        Me.dt9C.Name = "dt9C"
        Me.dt9C.ShowCalButton = True
        Me.dt9C.Size = New System.Drawing.Size(73, 20)
        Me.dt9C.TabIndex = 594
        Me.dt9C.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt9C.ToolTipText = "Invalid Date !!"
        Me.dt9C.ValidatingType = GetType(Date)
        '
        'cmbGSTR9C
        '
        Me.cmbGSTR9C.BackColor = System.Drawing.Color.White
        Me.cmbGSTR9C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR9C.FormattingEnabled = True
        Me.cmbGSTR9C.Items.AddRange(New Object() {"Pending", "Prepared", "Filed", "NA"})
        Me.cmbGSTR9C.Location = New System.Drawing.Point(81, 36)
        Me.cmbGSTR9C.Name = "cmbGSTR9C"
        Me.cmbGSTR9C.Size = New System.Drawing.Size(85, 22)
        Me.cmbGSTR9C.TabIndex = 593
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(7, 40)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(60, 15)
        Me.Label67.TabIndex = 596
        Me.Label67.Text = "GSTR-9C"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(7, 12)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(51, 15)
        Me.Label83.TabIndex = 88
        Me.Label83.Text = "GSTR-9"
        '
        'cmbGSTR9
        '
        Me.cmbGSTR9.BackColor = System.Drawing.Color.White
        Me.cmbGSTR9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR9.FormattingEnabled = True
        Me.cmbGSTR9.Items.AddRange(New Object() {"Pending", "Prepared", "Filed", "NA"})
        Me.cmbGSTR9.Location = New System.Drawing.Point(81, 8)
        Me.cmbGSTR9.Name = "cmbGSTR9"
        Me.cmbGSTR9.Size = New System.Drawing.Size(85, 22)
        Me.cmbGSTR9.TabIndex = 4
        '
        'txtARNG9
        '
        Me.txtARNG9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNG9.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG9.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG9.AllowHelp = False
        Me.txtARNG9.AllowsNegative = False
        Me.txtARNG9.AllowsSpaces = True
        Me.txtARNG9.AllowType = False
        Me.txtARNG9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNG9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNG9.CharCase = True
        Me.txtARNG9.conStr = Nothing
        Me.txtARNG9.DecimalsPlaces = CType(0US, Short)
        Me.txtARNG9.Enabled = False
        Me.txtARNG9.EnableHelpButton = False
        Me.txtARNG9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG9.ForeColor = System.Drawing.Color.Black
        Me.txtARNG9.HasParentCntrl = True
        Me.txtARNG9.HelpFieldName = ""
        Me.txtARNG9.HelpImage = Nothing
        Me.txtARNG9.HelpKeyField = ""
        Me.txtARNG9.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNG9.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNG9.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG9.Location = New System.Drawing.Point(292, 9)
        Me.txtARNG9.MaxValue = 999999999999999.0R
        Me.txtARNG9.MinValue = 0R
        Me.txtARNG9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNG9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNG9.Name = "txtARNG9"
        Me.txtARNG9.OpenHelpUp = False
        Me.txtARNG9.PinCode = False
        Me.txtARNG9.Size = New System.Drawing.Size(118, 20)
        Me.txtARNG9.TabIndex = 6
        Me.txtARNG9.TableName = ""
        '
        'dt9
        '
        Me.dt9.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt9.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt9.ActiveForeColor = System.Drawing.Color.Red
        Me.dt9.AllowBlank = True
        Me.dt9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt9.CalOnUp = False
        Me.dt9.calVisible = False
        Me.dt9.Enabled = False
        Me.dt9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt9.ForeColor = System.Drawing.Color.Black
        Me.dt9.InActiveBackColor = System.Drawing.Color.White
        Me.dt9.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt9.InActiveForeColor = System.Drawing.Color.Black
        Me.dt9.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt9.Location = New System.Drawing.Point(201, 9)
        Me.dt9.Mask = "00/00/0000"
        Me.dt9.MaxDate = New Date(0)
        Me.dt9.MinDate = New Date(0)
        Me.dt9.Name = "dt9"
        Me.dt9.ShowCalButton = True
        Me.dt9.Size = New System.Drawing.Size(73, 20)
        Me.dt9.TabIndex = 5
        Me.dt9.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt9.ToolTipText = "Invalid Date !!"
        Me.dt9.ValidatingType = GetType(Date)
        '
        'txtARNG9A
        '
        Me.txtARNG9A.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNG9A.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG9A.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG9A.AllowHelp = False
        Me.txtARNG9A.AllowsNegative = False
        Me.txtARNG9A.AllowsSpaces = True
        Me.txtARNG9A.AllowType = False
        Me.txtARNG9A.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNG9A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNG9A.CharCase = True
        Me.txtARNG9A.conStr = Nothing
        Me.txtARNG9A.DecimalsPlaces = CType(0US, Short)
        Me.txtARNG9A.Enabled = False
        Me.txtARNG9A.EnableHelpButton = False
        Me.txtARNG9A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG9A.ForeColor = System.Drawing.Color.Black
        Me.txtARNG9A.HasParentCntrl = True
        Me.txtARNG9A.HelpFieldName = ""
        Me.txtARNG9A.HelpImage = Nothing
        Me.txtARNG9A.HelpKeyField = ""
        Me.txtARNG9A.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNG9A.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNG9A.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG9A.Location = New System.Drawing.Point(322, 56)
        Me.txtARNG9A.MaxValue = 999999999999999.0R
        Me.txtARNG9A.MinValue = 0R
        Me.txtARNG9A.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNG9A.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNG9A.Name = "txtARNG9A"
        Me.txtARNG9A.OpenHelpUp = False
        Me.txtARNG9A.PinCode = False
        Me.txtARNG9A.Size = New System.Drawing.Size(118, 20)
        Me.txtARNG9A.TabIndex = 592
        Me.txtARNG9A.TableName = ""
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(361, 20)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(32, 15)
        Me.Label82.TabIndex = 591
        Me.Label82.Text = "ARN"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(52, 20)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(36, 15)
        Me.Label84.TabIndex = 589
        Me.Label84.Text = "Form"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(126, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(42, 15)
        Me.Label85.TabIndex = 588
        Me.Label85.Text = "Status"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(234, 20)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(71, 15)
        Me.Label86.TabIndex = 587
        Me.Label86.Text = "Status Date"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(26, 15)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(429, 25)
        Me.Label87.TabIndex = 590
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(37, 59)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(58, 15)
        Me.Label88.TabIndex = 88
        Me.Label88.Text = "GSTR-9A"
        '
        'cmbGSTR9A
        '
        Me.cmbGSTR9A.BackColor = System.Drawing.Color.White
        Me.cmbGSTR9A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR9A.FormattingEnabled = True
        Me.cmbGSTR9A.Items.AddRange(New Object() {"Pending", "Prepared", "Filed", "NA"})
        Me.cmbGSTR9A.Location = New System.Drawing.Point(111, 55)
        Me.cmbGSTR9A.Name = "cmbGSTR9A"
        Me.cmbGSTR9A.Size = New System.Drawing.Size(85, 22)
        Me.cmbGSTR9A.TabIndex = 7
        '
        'dt9A
        '
        Me.dt9A.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt9A.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt9A.ActiveForeColor = System.Drawing.Color.Red
        Me.dt9A.AllowBlank = True
        Me.dt9A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt9A.CalOnUp = False
        Me.dt9A.calVisible = False
        Me.dt9A.Enabled = False
        Me.dt9A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt9A.ForeColor = System.Drawing.Color.Black
        Me.dt9A.InActiveBackColor = System.Drawing.Color.White
        Me.dt9A.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt9A.InActiveForeColor = System.Drawing.Color.Black
        Me.dt9A.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt9A.Location = New System.Drawing.Point(231, 56)
        Me.dt9A.Mask = "00/00/0000"
        Me.dt9A.MaxDate = New Date(0)
        Me.dt9A.MinDate = New Date(0)
        Me.dt9A.Name = "dt9A"
        Me.dt9A.ShowCalButton = True
        Me.dt9A.Size = New System.Drawing.Size(73, 20)
        Me.dt9A.TabIndex = 8
        Me.dt9A.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt9A.ToolTipText = "Invalid Date !!"
        Me.dt9A.ValidatingType = GetType(Date)
        '
        'pnlRegularEdit
        '
        Me.pnlRegularEdit.Controls.Add(Me.txtARNITC4)
        Me.pnlRegularEdit.Controls.Add(Me.dtITC4)
        Me.pnlRegularEdit.Controls.Add(Me.cmbITC4)
        Me.pnlRegularEdit.Controls.Add(Me.Label42)
        Me.pnlRegularEdit.Controls.Add(Me.Label5)
        Me.pnlRegularEdit.Controls.Add(Me.txtARNG3B)
        Me.pnlRegularEdit.Controls.Add(Me.txtARNG1)
        Me.pnlRegularEdit.Controls.Add(Me.Label24)
        Me.pnlRegularEdit.Controls.Add(Me.Label23)
        Me.pnlRegularEdit.Controls.Add(Me.Label22)
        Me.pnlRegularEdit.Controls.Add(Me.dt1)
        Me.pnlRegularEdit.Controls.Add(Me.dt3B)
        Me.pnlRegularEdit.Controls.Add(Me.cmbGSTR3B)
        Me.pnlRegularEdit.Controls.Add(Me.cmbGSTR1)
        Me.pnlRegularEdit.Controls.Add(Me.Label11)
        Me.pnlRegularEdit.Controls.Add(Me.Label6)
        Me.pnlRegularEdit.Controls.Add(Me.Label25)
        Me.pnlRegularEdit.Location = New System.Drawing.Point(157, 113)
        Me.pnlRegularEdit.Name = "pnlRegularEdit"
        Me.pnlRegularEdit.Size = New System.Drawing.Size(481, 286)
        Me.pnlRegularEdit.TabIndex = 587
        '
        'txtARNITC4
        '
        Me.txtARNITC4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNITC4.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNITC4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNITC4.AllowHelp = False
        Me.txtARNITC4.AllowsNegative = False
        Me.txtARNITC4.AllowsSpaces = True
        Me.txtARNITC4.AllowType = False
        Me.txtARNITC4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNITC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNITC4.CharCase = True
        Me.txtARNITC4.conStr = Nothing
        Me.txtARNITC4.DecimalsPlaces = CType(0US, Short)
        Me.txtARNITC4.EnableHelpButton = False
        Me.txtARNITC4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNITC4.ForeColor = System.Drawing.Color.Black
        Me.txtARNITC4.HasParentCntrl = True
        Me.txtARNITC4.HelpFieldName = ""
        Me.txtARNITC4.HelpImage = Nothing
        Me.txtARNITC4.HelpKeyField = ""
        Me.txtARNITC4.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNITC4.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNITC4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNITC4.Location = New System.Drawing.Point(337, 111)
        Me.txtARNITC4.MaxValue = 999999999999999.0R
        Me.txtARNITC4.MinValue = 0R
        Me.txtARNITC4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNITC4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNITC4.Name = "txtARNITC4"
        Me.txtARNITC4.OpenHelpUp = False
        Me.txtARNITC4.PinCode = False
        Me.txtARNITC4.Size = New System.Drawing.Size(118, 20)
        Me.txtARNITC4.TabIndex = 774
        Me.txtARNITC4.TableName = ""
        '
        'dtITC4
        '
        Me.dtITC4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtITC4.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtITC4.ActiveForeColor = System.Drawing.Color.Red
        Me.dtITC4.AllowBlank = True
        Me.dtITC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dtITC4.CalOnUp = False
        Me.dtITC4.calVisible = False
        Me.dtITC4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtITC4.ForeColor = System.Drawing.Color.Black
        Me.dtITC4.InActiveBackColor = System.Drawing.Color.White
        Me.dtITC4.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtITC4.InActiveForeColor = System.Drawing.Color.Black
        Me.dtITC4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtITC4.Location = New System.Drawing.Point(234, 111)
        Me.dtITC4.Mask = "00/00/0000"
        Me.dtITC4.MaxDate = New Date(0)
        Me.dtITC4.MinDate = New Date(0)
        Me.dtITC4.Name = "dtITC4"
        Me.dtITC4.ShowCalButton = True
        Me.dtITC4.Size = New System.Drawing.Size(73, 20)
        Me.dtITC4.TabIndex = 773
        Me.dtITC4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtITC4.ToolTipText = "Invalid Date !!"
        Me.dtITC4.ValidatingType = GetType(Date)
        '
        'cmbITC4
        '
        Me.cmbITC4.BackColor = System.Drawing.Color.White
        Me.cmbITC4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbITC4.FormattingEnabled = True
        Me.cmbITC4.Items.AddRange(New Object() {"Pending", "Data Received", "Uploaded", "Submitted", "Filed", "NA"})
        Me.cmbITC4.Location = New System.Drawing.Point(126, 110)
        Me.cmbITC4.Name = "cmbITC4"
        Me.cmbITC4.Size = New System.Drawing.Size(85, 22)
        Me.cmbITC4.TabIndex = 772
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(52, 114)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(37, 15)
        Me.Label42.TabIndex = 775
        Me.Label42.Text = "ITC-4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(337, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 15)
        Me.Label5.TabIndex = 586
        Me.Label5.Text = "ARN"
        '
        'txtARNG3B
        '
        Me.txtARNG3B.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNG3B.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG3B.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG3B.AllowHelp = False
        Me.txtARNG3B.AllowsNegative = False
        Me.txtARNG3B.AllowsSpaces = True
        Me.txtARNG3B.AllowType = False
        Me.txtARNG3B.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNG3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNG3B.CharCase = True
        Me.txtARNG3B.conStr = Nothing
        Me.txtARNG3B.DecimalsPlaces = CType(0US, Short)
        Me.txtARNG3B.EnableHelpButton = False
        Me.txtARNG3B.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG3B.ForeColor = System.Drawing.Color.Black
        Me.txtARNG3B.HasParentCntrl = True
        Me.txtARNG3B.HelpFieldName = ""
        Me.txtARNG3B.HelpImage = Nothing
        Me.txtARNG3B.HelpKeyField = ""
        Me.txtARNG3B.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNG3B.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNG3B.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG3B.Location = New System.Drawing.Point(337, 47)
        Me.txtARNG3B.MaxValue = 999999999999999.0R
        Me.txtARNG3B.MinValue = 0R
        Me.txtARNG3B.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNG3B.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNG3B.Name = "txtARNG3B"
        Me.txtARNG3B.OpenHelpUp = False
        Me.txtARNG3B.PinCode = False
        Me.txtARNG3B.Size = New System.Drawing.Size(118, 20)
        Me.txtARNG3B.TabIndex = 5
        Me.txtARNG3B.TableName = ""
        '
        'txtARNG1
        '
        Me.txtARNG1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNG1.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG1.AllowHelp = False
        Me.txtARNG1.AllowsNegative = False
        Me.txtARNG1.AllowsSpaces = True
        Me.txtARNG1.AllowType = False
        Me.txtARNG1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNG1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNG1.CharCase = True
        Me.txtARNG1.conStr = Nothing
        Me.txtARNG1.DecimalsPlaces = CType(0US, Short)
        Me.txtARNG1.EnableHelpButton = False
        Me.txtARNG1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG1.ForeColor = System.Drawing.Color.Black
        Me.txtARNG1.HasParentCntrl = True
        Me.txtARNG1.HelpFieldName = ""
        Me.txtARNG1.HelpImage = Nothing
        Me.txtARNG1.HelpKeyField = ""
        Me.txtARNG1.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNG1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNG1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG1.Location = New System.Drawing.Point(337, 79)
        Me.txtARNG1.MaxValue = 999999999999999.0R
        Me.txtARNG1.MinValue = 0R
        Me.txtARNG1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNG1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNG1.Name = "txtARNG1"
        Me.txtARNG1.OpenHelpUp = False
        Me.txtARNG1.PinCode = False
        Me.txtARNG1.Size = New System.Drawing.Size(118, 20)
        Me.txtARNG1.TabIndex = 8
        Me.txtARNG1.TableName = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(52, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 15)
        Me.Label24.TabIndex = 452
        Me.Label24.Text = "Form"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(126, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 15)
        Me.Label23.TabIndex = 451
        Me.Label23.Text = "Status"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(234, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 15)
        Me.Label22.TabIndex = 450
        Me.Label22.Text = "Status Date"
        '
        'dt1
        '
        Me.dt1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1.AllowBlank = True
        Me.dt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt1.CalOnUp = False
        Me.dt1.calVisible = False
        Me.dt1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1.ForeColor = System.Drawing.Color.Black
        Me.dt1.InActiveBackColor = System.Drawing.Color.White
        Me.dt1.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1.Location = New System.Drawing.Point(234, 79)
        Me.dt1.Mask = "00/00/0000"
        Me.dt1.MaxDate = New Date(0)
        Me.dt1.MinDate = New Date(0)
        Me.dt1.Name = "dt1"
        Me.dt1.ShowCalButton = True
        Me.dt1.Size = New System.Drawing.Size(73, 20)
        Me.dt1.TabIndex = 7
        Me.dt1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1.ToolTipText = "Invalid Date !!"
        Me.dt1.ValidatingType = GetType(Date)
        '
        'dt3B
        '
        Me.dt3B.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3B.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3B.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3B.AllowBlank = True
        Me.dt3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt3B.CalOnUp = False
        Me.dt3B.calVisible = False
        Me.dt3B.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3B.ForeColor = System.Drawing.Color.Black
        Me.dt3B.InActiveBackColor = System.Drawing.Color.White
        Me.dt3B.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3B.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3B.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3B.Location = New System.Drawing.Point(234, 47)
        Me.dt3B.Mask = "00/00/0000"
        Me.dt3B.MaxDate = New Date(0)
        Me.dt3B.MinDate = New Date(0)
        Me.dt3B.Name = "dt3B"
        Me.dt3B.ShowCalButton = True
        Me.dt3B.Size = New System.Drawing.Size(73, 20)
        Me.dt3B.TabIndex = 4
        Me.dt3B.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3B.ToolTipText = "Invalid Date !!"
        Me.dt3B.ValidatingType = GetType(Date)
        '
        'cmbGSTR3B
        '
        Me.cmbGSTR3B.BackColor = System.Drawing.Color.White
        Me.cmbGSTR3B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR3B.FormattingEnabled = True
        Me.cmbGSTR3B.Items.AddRange(New Object() {"Pending", "Data Received", "Uploaded", "Submitted", "Filed", "NA"})
        Me.cmbGSTR3B.Location = New System.Drawing.Point(126, 46)
        Me.cmbGSTR3B.Name = "cmbGSTR3B"
        Me.cmbGSTR3B.Size = New System.Drawing.Size(85, 22)
        Me.cmbGSTR3B.TabIndex = 3
        '
        'cmbGSTR1
        '
        Me.cmbGSTR1.BackColor = System.Drawing.Color.White
        Me.cmbGSTR1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR1.FormattingEnabled = True
        Me.cmbGSTR1.Items.AddRange(New Object() {"Pending", "Data Received", "Uploaded", "Submitted", "Filed", "NA"})
        Me.cmbGSTR1.Location = New System.Drawing.Point(126, 78)
        Me.cmbGSTR1.Name = "cmbGSTR1"
        Me.cmbGSTR1.Size = New System.Drawing.Size(85, 22)
        Me.cmbGSTR1.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(52, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 15)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "GSTR-3B"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(52, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 15)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "GSTR-1"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(26, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(429, 25)
        Me.Label25.TabIndex = 453
        '
        'pnlCompositeEdit
        '
        Me.pnlCompositeEdit.Controls.Add(Me.txtARNCITC4)
        Me.pnlCompositeEdit.Controls.Add(Me.dtCITC4)
        Me.pnlCompositeEdit.Controls.Add(Me.cmbCITC4)
        Me.pnlCompositeEdit.Controls.Add(Me.Label62)
        Me.pnlCompositeEdit.Controls.Add(Me.Label34)
        Me.pnlCompositeEdit.Controls.Add(Me.Label35)
        Me.pnlCompositeEdit.Controls.Add(Me.Label37)
        Me.pnlCompositeEdit.Controls.Add(Me.Label38)
        Me.pnlCompositeEdit.Controls.Add(Me.Label39)
        Me.pnlCompositeEdit.Controls.Add(Me.Label32)
        Me.pnlCompositeEdit.Controls.Add(Me.cmbGSTR4)
        Me.pnlCompositeEdit.Controls.Add(Me.txtARNG4)
        Me.pnlCompositeEdit.Controls.Add(Me.dt4)
        Me.pnlCompositeEdit.Location = New System.Drawing.Point(157, 113)
        Me.pnlCompositeEdit.Name = "pnlCompositeEdit"
        Me.pnlCompositeEdit.Size = New System.Drawing.Size(481, 286)
        Me.pnlCompositeEdit.TabIndex = 589
        Me.pnlCompositeEdit.Visible = False
        '
        'txtARNCITC4
        '
        Me.txtARNCITC4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNCITC4.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNCITC4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNCITC4.AllowHelp = False
        Me.txtARNCITC4.AllowsNegative = False
        Me.txtARNCITC4.AllowsSpaces = True
        Me.txtARNCITC4.AllowType = False
        Me.txtARNCITC4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNCITC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNCITC4.CharCase = True
        Me.txtARNCITC4.conStr = Nothing
        Me.txtARNCITC4.DecimalsPlaces = CType(0US, Short)
        Me.txtARNCITC4.EnableHelpButton = False
        Me.txtARNCITC4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNCITC4.ForeColor = System.Drawing.Color.Black
        Me.txtARNCITC4.HasParentCntrl = True
        Me.txtARNCITC4.HelpFieldName = ""
        Me.txtARNCITC4.HelpImage = Nothing
        Me.txtARNCITC4.HelpKeyField = ""
        Me.txtARNCITC4.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNCITC4.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNCITC4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNCITC4.Location = New System.Drawing.Point(314, 99)
        Me.txtARNCITC4.MaxValue = 999999999999999.0R
        Me.txtARNCITC4.MinValue = 0R
        Me.txtARNCITC4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNCITC4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNCITC4.Name = "txtARNCITC4"
        Me.txtARNCITC4.OpenHelpUp = False
        Me.txtARNCITC4.PinCode = False
        Me.txtARNCITC4.Size = New System.Drawing.Size(118, 20)
        Me.txtARNCITC4.TabIndex = 595
        Me.txtARNCITC4.TableName = ""
        '
        'dtCITC4
        '
        Me.dtCITC4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtCITC4.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCITC4.ActiveForeColor = System.Drawing.Color.Red
        Me.dtCITC4.AllowBlank = True
        Me.dtCITC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dtCITC4.CalOnUp = False
        Me.dtCITC4.calVisible = False
        Me.dtCITC4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCITC4.ForeColor = System.Drawing.Color.Black
        Me.dtCITC4.InActiveBackColor = System.Drawing.Color.White
        Me.dtCITC4.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCITC4.InActiveForeColor = System.Drawing.Color.Black
        Me.dtCITC4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtCITC4.Location = New System.Drawing.Point(211, 99)
        Me.dtCITC4.Mask = "00/00/0000"
        Me.dtCITC4.MaxDate = New Date(0)
        Me.dtCITC4.MinDate = New Date(0)
        Me.dtCITC4.Name = "dtCITC4"
        Me.dtCITC4.ShowCalButton = True
        Me.dtCITC4.Size = New System.Drawing.Size(73, 20)
        Me.dtCITC4.TabIndex = 594
        Me.dtCITC4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtCITC4.ToolTipText = "Invalid Date !!"
        Me.dtCITC4.ValidatingType = GetType(Date)
        '
        'cmbCITC4
        '
        Me.cmbCITC4.BackColor = System.Drawing.Color.White
        Me.cmbCITC4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCITC4.FormattingEnabled = True
        Me.cmbCITC4.Items.AddRange(New Object() {"Pending", "Data Received", "Uploaded", "Submitted", "Filed", "NA"})
        Me.cmbCITC4.Location = New System.Drawing.Point(103, 98)
        Me.cmbCITC4.Name = "cmbCITC4"
        Me.cmbCITC4.Size = New System.Drawing.Size(85, 22)
        Me.cmbCITC4.TabIndex = 593
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(29, 102)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(37, 15)
        Me.Label62.TabIndex = 596
        Me.Label62.Text = "ITC-4"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(314, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 15)
        Me.Label34.TabIndex = 591
        Me.Label34.Text = "ARN"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(29, 27)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(36, 15)
        Me.Label35.TabIndex = 589
        Me.Label35.Text = "Form"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(103, 27)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(42, 15)
        Me.Label37.TabIndex = 588
        Me.Label37.Text = "Status"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(211, 27)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 15)
        Me.Label38.TabIndex = 587
        Me.Label38.Text = "Status Date"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(429, 25)
        Me.Label39.TabIndex = 590
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(29, 69)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 15)
        Me.Label32.TabIndex = 88
        Me.Label32.Text = "CMP-08"
        '
        'cmbGSTR4
        '
        Me.cmbGSTR4.BackColor = System.Drawing.Color.White
        Me.cmbGSTR4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGSTR4.FormattingEnabled = True
        Me.cmbGSTR4.Items.AddRange(New Object() {"Pending", "Data Received", "Uploaded", "Submitted", "Filed", "NA"})
        Me.cmbGSTR4.Location = New System.Drawing.Point(103, 65)
        Me.cmbGSTR4.Name = "cmbGSTR4"
        Me.cmbGSTR4.Size = New System.Drawing.Size(85, 22)
        Me.cmbGSTR4.TabIndex = 4
        '
        'txtARNG4
        '
        Me.txtARNG4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtARNG4.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG4.ActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG4.AllowHelp = False
        Me.txtARNG4.AllowsNegative = False
        Me.txtARNG4.AllowsSpaces = True
        Me.txtARNG4.AllowType = False
        Me.txtARNG4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtARNG4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtARNG4.CharCase = True
        Me.txtARNG4.conStr = Nothing
        Me.txtARNG4.DecimalsPlaces = CType(0US, Short)
        Me.txtARNG4.EnableHelpButton = False
        Me.txtARNG4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARNG4.ForeColor = System.Drawing.Color.Black
        Me.txtARNG4.HasParentCntrl = True
        Me.txtARNG4.HelpFieldName = ""
        Me.txtARNG4.HelpImage = Nothing
        Me.txtARNG4.HelpKeyField = ""
        Me.txtARNG4.InActiveBackColor = System.Drawing.Color.White
        Me.txtARNG4.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtARNG4.InActiveForeColor = System.Drawing.Color.Black
        Me.txtARNG4.Location = New System.Drawing.Point(314, 66)
        Me.txtARNG4.MaxValue = 999999999999999.0R
        Me.txtARNG4.MinValue = 0R
        Me.txtARNG4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtARNG4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtARNG4.Name = "txtARNG4"
        Me.txtARNG4.OpenHelpUp = False
        Me.txtARNG4.PinCode = False
        Me.txtARNG4.Size = New System.Drawing.Size(118, 20)
        Me.txtARNG4.TabIndex = 6
        Me.txtARNG4.TableName = ""
        '
        'dt4
        '
        Me.dt4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt4.ActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt4.ActiveForeColor = System.Drawing.Color.Red
        Me.dt4.AllowBlank = True
        Me.dt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dt4.CalOnUp = False
        Me.dt4.calVisible = False
        Me.dt4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt4.ForeColor = System.Drawing.Color.Black
        Me.dt4.InActiveBackColor = System.Drawing.Color.White
        Me.dt4.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt4.InActiveForeColor = System.Drawing.Color.Black
        Me.dt4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt4.Location = New System.Drawing.Point(211, 66)
        Me.dt4.Mask = "00/00/0000"
        Me.dt4.MaxDate = New Date(0)
        Me.dt4.MinDate = New Date(0)
        Me.dt4.Name = "dt4"
        Me.dt4.ShowCalButton = True
        Me.dt4.Size = New System.Drawing.Size(73, 20)
        Me.dt4.TabIndex = 5
        Me.dt4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt4.ToolTipText = "Invalid Date !!"
        Me.dt4.ValidatingType = GetType(Date)
        '
        'pnlProgressbar
        '
        Me.pnlProgressbar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProgressbar.Controls.Add(Me.ProgressBar1)
        Me.pnlProgressbar.Controls.Add(Me.PrgLbl)
        Me.pnlProgressbar.Location = New System.Drawing.Point(115, 271)
        Me.pnlProgressbar.Name = "pnlProgressbar"
        Me.pnlProgressbar.Size = New System.Drawing.Size(569, 111)
        Me.pnlProgressbar.TabIndex = 511
        Me.pnlProgressbar.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 70)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(567, 39)
        Me.ProgressBar1.TabIndex = 591
        Me.ProgressBar1.UseWaitCursor = True
        '
        'PrgLbl
        '
        Me.PrgLbl.BackColor = System.Drawing.Color.LightYellow
        Me.PrgLbl.Dock = System.Windows.Forms.DockStyle.Top
        Me.PrgLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrgLbl.ForeColor = System.Drawing.Color.Blue
        Me.PrgLbl.Location = New System.Drawing.Point(0, 0)
        Me.PrgLbl.Name = "PrgLbl"
        Me.PrgLbl.Size = New System.Drawing.Size(567, 70)
        Me.PrgLbl.TabIndex = 592
        Me.PrgLbl.Text = "Please Wait ..."
        Me.PrgLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PrgLbl.UseWaitCursor = True
        Me.PrgLbl.Visible = False
        '
        'PnlAllData
        '
        Me.PnlAllData.BackColor = System.Drawing.Color.White
        Me.PnlAllData.Controls.Add(Me.pnlRegularChk)
        Me.PnlAllData.Controls.Add(Me.BtnReset)
        Me.PnlAllData.Controls.Add(Me.btnQSumm2)
        Me.PnlAllData.Controls.Add(Me.btnExcelSummary)
        Me.PnlAllData.Controls.Add(Me.BtnViewGReturn22)
        Me.PnlAllData.Controls.Add(Me.btnBulkRetUpdate)
        Me.PnlAllData.Controls.Add(Me.cmbMQ)
        Me.PnlAllData.Controls.Add(Me.lblQ)
        Me.PnlAllData.Controls.Add(Me.chkSelectAll)
        Me.PnlAllData.Controls.Add(Me.btnRS2)
        Me.PnlAllData.Controls.Add(Me.DgASSDetail)
        Me.PnlAllData.Controls.Add(Me.DgAllData)
        Me.PnlAllData.Controls.Add(Me.lblCancelDt)
        Me.PnlAllData.Controls.Add(Me.MyButton2)
        Me.PnlAllData.Controls.Add(Me.txtSearchAss)
        Me.PnlAllData.Controls.Add(Me.Label54)
        Me.PnlAllData.Controls.Add(Me.btnUpdtGSTRReturn)
        Me.PnlAllData.Controls.Add(Me.lblTotAss)
        Me.PnlAllData.Controls.Add(Me.BtnAModify)
        Me.PnlAllData.Controls.Add(Me.BtnAssback)
        Me.PnlAllData.Controls.Add(Me.LblAllData)
        Me.PnlAllData.Controls.Add(Me.Label180)
        Me.PnlAllData.Controls.Add(Me.Label181)
        Me.PnlAllData.Controls.Add(Me.btnDataProceed)
        Me.PnlAllData.Controls.Add(Me.btnRefAss)
        Me.PnlAllData.Controls.Add(Me.lblRegDt)
        Me.PnlAllData.Location = New System.Drawing.Point(0, 35)
        Me.PnlAllData.Name = "PnlAllData"
        Me.PnlAllData.Size = New System.Drawing.Size(798, 480)
        Me.PnlAllData.TabIndex = 512
        Me.PnlAllData.Visible = False
        '
        'pnlRegularChk
        '
        Me.pnlRegularChk.BackColor = System.Drawing.Color.White
        Me.pnlRegularChk.Controls.Add(Me.chkRegAll)
        Me.pnlRegularChk.Controls.Add(Me.ChkGSTR2)
        Me.pnlRegularChk.Controls.Add(Me.ChkGSTR2A)
        Me.pnlRegularChk.Controls.Add(Me.ChkGSTR1A)
        Me.pnlRegularChk.Controls.Add(Me.ChkGSTR3B)
        Me.pnlRegularChk.Controls.Add(Me.ChkGSTR1)
        Me.pnlRegularChk.Controls.Add(Me.ChkGSTR3)
        Me.pnlRegularChk.Location = New System.Drawing.Point(406, 421)
        Me.pnlRegularChk.Name = "pnlRegularChk"
        Me.pnlRegularChk.Size = New System.Drawing.Size(174, 23)
        Me.pnlRegularChk.TabIndex = 543
        Me.pnlRegularChk.Visible = False
        '
        'chkRegAll
        '
        Me.chkRegAll.AutoSize = True
        Me.chkRegAll.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.chkRegAll.Location = New System.Drawing.Point(8, 3)
        Me.chkRegAll.Name = "chkRegAll"
        Me.chkRegAll.Size = New System.Drawing.Size(40, 16)
        Me.chkRegAll.TabIndex = 542
        Me.chkRegAll.Text = "ALL"
        Me.chkRegAll.UseVisualStyleBackColor = True
        '
        'ChkGSTR2
        '
        Me.ChkGSTR2.AutoSize = True
        Me.ChkGSTR2.Location = New System.Drawing.Point(272, 7)
        Me.ChkGSTR2.Name = "ChkGSTR2"
        Me.ChkGSTR2.Size = New System.Drawing.Size(64, 18)
        Me.ChkGSTR2.TabIndex = 542
        Me.ChkGSTR2.Text = "GSTR-2"
        Me.ChkGSTR2.UseVisualStyleBackColor = True
        '
        'ChkGSTR2A
        '
        Me.ChkGSTR2A.AutoSize = True
        Me.ChkGSTR2A.Location = New System.Drawing.Point(146, 33)
        Me.ChkGSTR2A.Name = "ChkGSTR2A"
        Me.ChkGSTR2A.Size = New System.Drawing.Size(72, 18)
        Me.ChkGSTR2A.TabIndex = 542
        Me.ChkGSTR2A.Text = "GSTR-2A"
        Me.ChkGSTR2A.UseVisualStyleBackColor = True
        Me.ChkGSTR2A.Visible = False
        '
        'ChkGSTR1A
        '
        Me.ChkGSTR1A.AutoSize = True
        Me.ChkGSTR1A.Location = New System.Drawing.Point(407, 7)
        Me.ChkGSTR1A.Name = "ChkGSTR1A"
        Me.ChkGSTR1A.Size = New System.Drawing.Size(72, 18)
        Me.ChkGSTR1A.TabIndex = 542
        Me.ChkGSTR1A.Text = "GSTR-1A"
        Me.ChkGSTR1A.UseVisualStyleBackColor = True
        Me.ChkGSTR1A.Visible = False
        '
        'ChkGSTR3B
        '
        Me.ChkGSTR3B.AutoSize = True
        Me.ChkGSTR3B.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.ChkGSTR3B.Location = New System.Drawing.Point(49, 3)
        Me.ChkGSTR3B.Name = "ChkGSTR3B"
        Me.ChkGSTR3B.Size = New System.Drawing.Size(63, 16)
        Me.ChkGSTR3B.TabIndex = 542
        Me.ChkGSTR3B.Text = "GSTR-3B"
        Me.ChkGSTR3B.UseVisualStyleBackColor = True
        '
        'ChkGSTR1
        '
        Me.ChkGSTR1.AutoSize = True
        Me.ChkGSTR1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSTR1.Location = New System.Drawing.Point(114, 3)
        Me.ChkGSTR1.Name = "ChkGSTR1"
        Me.ChkGSTR1.Size = New System.Drawing.Size(57, 16)
        Me.ChkGSTR1.TabIndex = 542
        Me.ChkGSTR1.Text = "GSTR-1"
        Me.ChkGSTR1.UseVisualStyleBackColor = True
        '
        'ChkGSTR3
        '
        Me.ChkGSTR3.AutoSize = True
        Me.ChkGSTR3.Location = New System.Drawing.Point(271, 7)
        Me.ChkGSTR3.Name = "ChkGSTR3"
        Me.ChkGSTR3.Size = New System.Drawing.Size(64, 18)
        Me.ChkGSTR3.TabIndex = 542
        Me.ChkGSTR3.Text = "GSTR-3"
        Me.ChkGSTR3.UseVisualStyleBackColor = True
        Me.ChkGSTR3.Visible = False
        '
        'BtnReset
        '
        Me.BtnReset.BackColor = System.Drawing.Color.Snow
        Me.BtnReset.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.BtnReset.ForeColor = System.Drawing.Color.Indigo
        Me.BtnReset.Location = New System.Drawing.Point(293, 7)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(62, 21)
        Me.BtnReset.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.BtnReset.TabIndex = 860
        Me.BtnReset.Text = "Reset"
        Me.BtnReset.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnReset.UseVisualStyleBackColor = False
        '
        'btnQSumm2
        '
        Me.btnQSumm2.BackColor = System.Drawing.Color.White
        Me.btnQSumm2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnQSumm2.ForeColor = System.Drawing.Color.Navy
        Me.btnQSumm2.Location = New System.Drawing.Point(357, 9)
        Me.btnQSumm2.Name = "btnQSumm2"
        Me.btnQSumm2.Size = New System.Drawing.Size(41, 31)
        Me.btnQSumm2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.btnQSumm2.TabIndex = 859
        Me.btnQSumm2.Text = "Quick Refresh"
        Me.btnQSumm2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnQSumm2.UseVisualStyleBackColor = False
        '
        'btnExcelSummary
        '
        Me.btnExcelSummary.BackColor = System.Drawing.Color.White
        Me.btnExcelSummary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExcelSummary.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.btnExcelSummary.Location = New System.Drawing.Point(17, 10)
        Me.btnExcelSummary.Name = "btnExcelSummary"
        Me.btnExcelSummary.Size = New System.Drawing.Size(28, 31)
        Me.btnExcelSummary.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.btnExcelSummary.TabIndex = 857
        Me.btnExcelSummary.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnExcelSummary.UseVisualStyleBackColor = False
        '
        'BtnViewGReturn22
        '
        Me.BtnViewGReturn22.BackColor = System.Drawing.Color.Snow
        Me.BtnViewGReturn22.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.BtnViewGReturn22.ForeColor = System.Drawing.Color.Indigo
        Me.BtnViewGReturn22.Location = New System.Drawing.Point(250, 421)
        Me.BtnViewGReturn22.Name = "BtnViewGReturn22"
        Me.BtnViewGReturn22.Size = New System.Drawing.Size(62, 37)
        Me.BtnViewGReturn22.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.BtnViewGReturn22.TabIndex = 856
        Me.BtnViewGReturn22.Text = "Quick" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Summary"
        Me.BtnViewGReturn22.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnViewGReturn22.UseVisualStyleBackColor = False
        '
        'btnBulkRetUpdate
        '
        Me.btnBulkRetUpdate.BackColor = System.Drawing.Color.LightYellow
        Me.btnBulkRetUpdate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBulkRetUpdate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnBulkRetUpdate.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.btnBulkRetUpdate.Location = New System.Drawing.Point(315, 421)
        Me.btnBulkRetUpdate.Name = "btnBulkRetUpdate"
        Me.btnBulkRetUpdate.Size = New System.Drawing.Size(84, 51)
        Me.btnBulkRetUpdate.TabIndex = 852
        Me.btnBulkRetUpdate.Text = "Collect Return" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Status Online" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BU" & _
    "LK"
        Me.btnBulkRetUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnBulkRetUpdate.UseMnemonic = False
        Me.btnBulkRetUpdate.UseVisualStyleBackColor = False
        '
        'cmbMQ
        '
        Me.cmbMQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMQ.FormattingEnabled = True
        Me.cmbMQ.Items.AddRange(New Object() {"All", "M", "Q"})
        Me.cmbMQ.Location = New System.Drawing.Point(200, 435)
        Me.cmbMQ.Name = "cmbMQ"
        Me.cmbMQ.Size = New System.Drawing.Size(39, 22)
        Me.cmbMQ.TabIndex = 855
        Me.cmbMQ.Visible = False
        '
        'lblQ
        '
        Me.lblQ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQ.Location = New System.Drawing.Point(198, 419)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(42, 14)
        Me.lblQ.TabIndex = 854
        Me.lblQ.Text = "Search"
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblQ.Visible = False
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(104, 418)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(70, 18)
        Me.chkSelectAll.TabIndex = 853
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = False
        '
        'btnRS2
        '
        Me.btnRS2.BackColor = System.Drawing.Color.White
        Me.btnRS2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRS2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.btnRS2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRS2.Location = New System.Drawing.Point(582, 452)
        Me.btnRS2.Name = "btnRS2"
        Me.btnRS2.Size = New System.Drawing.Size(27, 20)
        Me.btnRS2.TabIndex = 850
        Me.btnRS2.Text = "URS2"
        Me.btnRS2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnRS2.UseVisualStyleBackColor = False
        '
        'DgASSDetail
        '
        Me.DgASSDetail.AllowUserToAddRows = False
        Me.DgASSDetail.AllowUserToDeleteRows = False
        Me.DgASSDetail.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgASSDetail.BackgroundColor = System.Drawing.Color.Snow
        Me.DgASSDetail.ColumnHeadersHeight = 30
        Me.DgASSDetail.Location = New System.Drawing.Point(406, 46)
        Me.DgASSDetail.MultiSelect = False
        Me.DgASSDetail.Name = "DgASSDetail"
        Me.DgASSDetail.ReadOnly = True
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle102.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle102.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle102.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle102.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle102.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle102.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgASSDetail.RowHeadersDefaultCellStyle = DataGridViewCellStyle102
        Me.DgASSDetail.RowHeadersWidth = 20
        Me.DgASSDetail.Size = New System.Drawing.Size(381, 369)
        Me.DgASSDetail.TabIndex = 2
        Me.DgASSDetail.Visible = False
        '
        'DgAllData
        '
        Me.DgAllData.AllowUserToAddRows = False
        Me.DgAllData.AllowUserToDeleteRows = False
        Me.DgAllData.AllowUserToResizeColumns = False
        Me.DgAllData.AllowUserToResizeRows = False
        Me.DgAllData.BackgroundColor = System.Drawing.Color.White
        Me.DgAllData.ColumnHeadersHeight = 24
        Me.DgAllData.Location = New System.Drawing.Point(11, 46)
        Me.DgAllData.MultiSelect = False
        Me.DgAllData.Name = "DgAllData"
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle103.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle103.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle103.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle103.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle103.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle103.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgAllData.RowHeadersDefaultCellStyle = DataGridViewCellStyle103
        Me.DgAllData.RowHeadersWidth = 20
        Me.DgAllData.Size = New System.Drawing.Size(392, 369)
        Me.DgAllData.TabIndex = 2
        Me.DgAllData.Visible = False
        '
        'lblCancelDt
        '
        Me.lblCancelDt.BackColor = System.Drawing.Color.MistyRose
        Me.lblCancelDt.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCancelDt.ForeColor = System.Drawing.Color.Blue
        Me.lblCancelDt.Location = New System.Drawing.Point(407, 447)
        Me.lblCancelDt.Name = "lblCancelDt"
        Me.lblCancelDt.Size = New System.Drawing.Size(174, 11)
        Me.lblCancelDt.TabIndex = 847
        Me.lblCancelDt.Text = "BBBBB"
        Me.lblCancelDt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCancelDt.Visible = False
        '
        'MyButton2
        '
        Me.MyButton2.BackColor = System.Drawing.Color.White
        Me.MyButton2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.MyButton2.Location = New System.Drawing.Point(610, 421)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(46, 51)
        Me.MyButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.MyButton2.TabIndex = 841
        Me.MyButton2.Text = "Report"
        Me.MyButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MyButton2.UseVisualStyleBackColor = False
        '
        'txtSearchAss
        '
        Me.txtSearchAss.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtSearchAss.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSearchAss.ActiveForeColor = System.Drawing.Color.Black
        Me.txtSearchAss.AllowHelp = False
        Me.txtSearchAss.AllowsNegative = False
        Me.txtSearchAss.AllowsSpaces = True
        Me.txtSearchAss.AllowType = False
        Me.txtSearchAss.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtSearchAss.BackColor = System.Drawing.Color.Ivory
        Me.txtSearchAss.CharCase = True
        Me.txtSearchAss.conStr = Nothing
        Me.txtSearchAss.DecimalsPlaces = CType(0US, Short)
        Me.txtSearchAss.EnableHelpButton = False
        Me.txtSearchAss.ForeColor = System.Drawing.Color.Black
        Me.txtSearchAss.HasParentCntrl = True
        Me.txtSearchAss.HelpFieldName = ""
        Me.txtSearchAss.HelpImage = Nothing
        Me.txtSearchAss.HelpKeyField = ""
        Me.txtSearchAss.InActiveBackColor = System.Drawing.Color.White
        Me.txtSearchAss.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSearchAss.InActiveForeColor = System.Drawing.Color.Black
        Me.txtSearchAss.Location = New System.Drawing.Point(10, 436)
        Me.txtSearchAss.MaxValue = 999999999999999.0R
        Me.txtSearchAss.MinValue = 0R
        Me.txtSearchAss.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.uppercase
        Me.txtSearchAss.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.unknown
        Me.txtSearchAss.Name = "txtSearchAss"
        Me.txtSearchAss.OpenHelpUp = False
        Me.txtSearchAss.PinCode = False
        Me.txtSearchAss.Size = New System.Drawing.Size(86, 20)
        Me.txtSearchAss.TabIndex = 840
        Me.txtSearchAss.TableName = ""
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(7, 419)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(42, 14)
        Me.Label54.TabIndex = 839
        Me.Label54.Text = "Search"
        '
        'btnUpdtGSTRReturn
        '
        Me.btnUpdtGSTRReturn.BackColor = System.Drawing.Color.Honeydew
        Me.btnUpdtGSTRReturn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnUpdtGSTRReturn.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.btnUpdtGSTRReturn.ForeColor = System.Drawing.Color.Purple
        Me.btnUpdtGSTRReturn.Location = New System.Drawing.Point(658, 421)
        Me.btnUpdtGSTRReturn.Name = "btnUpdtGSTRReturn"
        Me.btnUpdtGSTRReturn.Size = New System.Drawing.Size(82, 51)
        Me.btnUpdtGSTRReturn.TabIndex = 838
        Me.btnUpdtGSTRReturn.Text = "Collect Return" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Status Online" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Assessee"
        Me.btnUpdtGSTRReturn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnUpdtGSTRReturn.UseMnemonic = False
        Me.btnUpdtGSTRReturn.UseVisualStyleBackColor = False
        '
        'lblTotAss
        '
        Me.lblTotAss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotAss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAss.ForeColor = System.Drawing.Color.Navy
        Me.lblTotAss.Location = New System.Drawing.Point(104, 437)
        Me.lblTotAss.Name = "lblTotAss"
        Me.lblTotAss.Size = New System.Drawing.Size(70, 19)
        Me.lblTotAss.TabIndex = 4
        Me.lblTotAss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnAModify
        '
        Me.BtnAModify.BackColor = System.Drawing.Color.White
        Me.BtnAModify.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.BtnAModify.Location = New System.Drawing.Point(742, 421)
        Me.BtnAModify.Name = "BtnAModify"
        Me.BtnAModify.Size = New System.Drawing.Size(48, 51)
        Me.BtnAModify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.BtnAModify.TabIndex = 541
        Me.BtnAModify.Text = "Modify" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Status"
        Me.BtnAModify.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnAModify.UseVisualStyleBackColor = False
        Me.BtnAModify.Visible = False
        '
        'BtnAssback
        '
        Me.BtnAssback.BackColor = System.Drawing.Color.White
        Me.BtnAssback.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAssback.Location = New System.Drawing.Point(750, 6)
        Me.BtnAssback.Name = "BtnAssback"
        Me.BtnAssback.Size = New System.Drawing.Size(34, 37)
        Me.BtnAssback.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.BtnAssback.TabIndex = 506
        Me.BtnAssback.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnAssback.UseVisualStyleBackColor = False
        '
        'LblAllData
        '
        Me.LblAllData.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAllData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAllData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAllData.ForeColor = System.Drawing.Color.Navy
        Me.LblAllData.Location = New System.Drawing.Point(406, 5)
        Me.LblAllData.Name = "LblAllData"
        Me.LblAllData.Size = New System.Drawing.Size(381, 43)
        Me.LblAllData.TabIndex = 3
        Me.LblAllData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblAllData.Visible = False
        '
        'Label180
        '
        Me.Label180.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label180.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label180.Location = New System.Drawing.Point(11, 5)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(392, 43)
        Me.Label180.TabIndex = 848
        Me.Label180.Text = "ASSESSEE MASTER"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Blue
        Me.Label181.Location = New System.Drawing.Point(14, 461)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(280, 14)
        Me.Label181.TabIndex = 849
        Me.Label181.Text = "Press 'ENTER' key to view Status of particular Assessee"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDataProceed
        '
        Me.btnDataProceed.BackColor = System.Drawing.Color.Honeydew
        Me.btnDataProceed.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnDataProceed.ForeColor = System.Drawing.Color.Black
        Me.btnDataProceed.Location = New System.Drawing.Point(315, 421)
        Me.btnDataProceed.Name = "btnDataProceed"
        Me.btnDataProceed.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnDataProceed.Size = New System.Drawing.Size(84, 51)
        Me.btnDataProceed.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Two
        Me.btnDataProceed.TabIndex = 4
        Me.btnDataProceed.Text = "Click to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "show GSTR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Status"
        Me.btnDataProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDataProceed.UseVisualStyleBackColor = False
        Me.btnDataProceed.Visible = False
        '
        'btnRefAss
        '
        Me.btnRefAss.BackColor = System.Drawing.Color.White
        Me.btnRefAss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefAss.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefAss.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefAss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRefAss.Location = New System.Drawing.Point(582, 420)
        Me.btnRefAss.Name = "btnRefAss"
        Me.btnRefAss.Size = New System.Drawing.Size(26, 24)
        Me.btnRefAss.TabIndex = 851
        Me.btnRefAss.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRefAss.UseCompatibleTextRendering = True
        Me.btnRefAss.UseVisualStyleBackColor = False
        '
        'lblRegDt
        '
        Me.lblRegDt.BackColor = System.Drawing.Color.LightCyan
        Me.lblRegDt.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegDt.ForeColor = System.Drawing.Color.Blue
        Me.lblRegDt.Location = New System.Drawing.Point(407, 461)
        Me.lblRegDt.Name = "lblRegDt"
        Me.lblRegDt.Size = New System.Drawing.Size(174, 11)
        Me.lblRegDt.TabIndex = 846
        Me.lblRegDt.Text = "AAAAA"
        Me.lblRegDt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRegDt.Visible = False
        '
        'GlobalSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 515)
        Me.Controls.Add(Me.PnlReturnBord)
        Me.Controls.Add(Me.pnlProgressbar)
        Me.Controls.Add(Me.PnlAllData)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GlobalSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GlobalSummary"
        Me.PnlReturnBord.ResumeLayout(False)
        Me.PnlHeader.ResumeLayout(False)
        Me.PnlHeader.PerformLayout()
        Me.pnlReturnModify.ResumeLayout(False)
        Me.pnlReturnModify.PerformLayout()
        Me.PnlAnnualEdit.ResumeLayout(False)
        Me.PnlAnnualEdit.PerformLayout()
        Me.PnlAnl9edit.ResumeLayout(False)
        Me.PnlAnl9edit.PerformLayout()
        Me.pnlRegularEdit.ResumeLayout(False)
        Me.pnlRegularEdit.PerformLayout()
        Me.pnlCompositeEdit.ResumeLayout(False)
        Me.pnlCompositeEdit.PerformLayout()
        Me.pnlProgressbar.ResumeLayout(False)
        Me.PnlAllData.ResumeLayout(False)
        Me.PnlAllData.PerformLayout()
        Me.pnlRegularChk.ResumeLayout(False)
        Me.pnlRegularChk.PerformLayout()
        CType(Me.DgASSDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgAllData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
