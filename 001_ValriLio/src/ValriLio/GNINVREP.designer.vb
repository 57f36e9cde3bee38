Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GNINVREP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.pnlEnt = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.pnlInterest = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtIntDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtIntrRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TxtCustGrp = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.RdASelCustGrp = New System.Windows.Forms.RadioButton()
        Me.RdASelCust = New System.Windows.Forms.RadioButton()
        Me.RdAAllCust = New System.Windows.Forms.RadioButton()
        Me.TxtCustNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlCustSlip = New System.Windows.Forms.Panel()
        Me.ChkTotTax = New System.Windows.Forms.CheckBox()
        Me.ChkTraNm = New System.Windows.Forms.CheckBox()
        Me.ChkLRDate = New System.Windows.Forms.CheckBox()
        Me.ChkGoodsAmt = New System.Windows.Forms.CheckBox()
        Me.ChkSDate = New System.Windows.Forms.CheckBox()
        Me.ChkLRNo = New System.Windows.Forms.CheckBox()
        Me.ChkTotCharge = New System.Windows.Forms.CheckBox()
        Me.ChkInvAmt = New System.Windows.Forms.CheckBox()
        Me.PnlAgComOpt = New System.Windows.Forms.Panel()
        Me.RdAgCompaid = New System.Windows.Forms.RadioButton()
        Me.RdAgComUnpaid = New System.Windows.Forms.RadioButton()
        Me.RdAgComAll = New System.Windows.Forms.RadioButton()
        Me.ChkGroupWise = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RdASelTran = New System.Windows.Forms.RadioButton()
        Me.RdAAllTran = New System.Windows.Forms.RadioButton()
        Me.txtTransNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.ChkPartyAddr = New System.Windows.Forms.CheckBox()
        Me.ChkCompAddrHdr = New System.Windows.Forms.CheckBox()
        Me.LblRepDate = New System.Windows.Forms.Label()
        Me.DtRep = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.ChkVRemark = New System.Windows.Forms.CheckBox()
        Me.ChkInvDate = New System.Windows.Forms.CheckBox()
        Me.ChkInvNo = New System.Windows.Forms.CheckBox()
        Me.ChkPlace = New System.Windows.Forms.CheckBox()
        Me.ChkGSTIN = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptDateCust = New System.Windows.Forms.RadioButton()
        Me.OptDateSup = New System.Windows.Forms.RadioButton()
        Me.OptCustNm = New System.Windows.Forms.RadioButton()
        Me.OptSupp = New System.Windows.Forms.RadioButton()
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
        Me.ChkPagebreak = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdDetail = New System.Windows.Forms.RadioButton()
        Me.RdSummary = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TxtSuppGrp = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.RdASelSupGrp = New System.Windows.Forms.RadioButton()
        Me.RdASelSup = New System.Windows.Forms.RadioButton()
        Me.RdAAllSupp = New System.Windows.Forms.RadioButton()
        Me.TxtSuppNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlCustDue = New System.Windows.Forms.Panel()
        Me.ChkDuedaysInv = New System.Windows.Forms.CheckBox()
        Me.ChkTermdays = New System.Windows.Forms.CheckBox()
        Me.ChkDuedate = New System.Windows.Forms.CheckBox()
        Me.ChkDuedaysRep = New System.Windows.Forms.CheckBox()
        Me.PnlTrans = New System.Windows.Forms.Panel()
        Me.OptDateTransNm = New System.Windows.Forms.RadioButton()
        Me.OptTransNm = New System.Windows.Forms.RadioButton()
        Me.pnlDue = New System.Windows.Forms.Panel()
        Me.RdStillOstnd = New System.Windows.Forms.RadioButton()
        Me.RdOstandOvrDue = New System.Windows.Forms.RadioButton()
        Me.RdOutStanding = New System.Windows.Forms.RadioButton()
        Me.pnlEnt.SuspendLayout()
        Me.pnlInterest.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PnlCustSlip.SuspendLayout()
        Me.PnlAgComOpt.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PnlCustDue.SuspendLayout()
        Me.PnlTrans.SuspendLayout()
        Me.pnlDue.SuspendLayout()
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.close
        Me.btn_exit.TabIndex = 106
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
        Me.LblTitle.TabIndex = 105
        Me.LblTitle.Text = "SUPPLIER INVOICE REPORT"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEnt
        '
        Me.pnlEnt.BackColor = System.Drawing.Color.White
        Me.pnlEnt.Controls.Add(Me.pnlDue)
        Me.pnlEnt.Controls.Add(Me.pnlInterest)
        Me.pnlEnt.Controls.Add(Me.Panel5)
        Me.pnlEnt.Controls.Add(Me.PnlCustSlip)
        Me.pnlEnt.Controls.Add(Me.ChkInvAmt)
        Me.pnlEnt.Controls.Add(Me.PnlAgComOpt)
        Me.pnlEnt.Controls.Add(Me.ChkGroupWise)
        Me.pnlEnt.Controls.Add(Me.Label2)
        Me.pnlEnt.Controls.Add(Me.Panel6)
        Me.pnlEnt.Controls.Add(Me.ChkPartyAddr)
        Me.pnlEnt.Controls.Add(Me.ChkCompAddrHdr)
        Me.pnlEnt.Controls.Add(Me.LblRepDate)
        Me.pnlEnt.Controls.Add(Me.DtRep)
        Me.pnlEnt.Controls.Add(Me.ChkVRemark)
        Me.pnlEnt.Controls.Add(Me.ChkInvDate)
        Me.pnlEnt.Controls.Add(Me.ChkInvNo)
        Me.pnlEnt.Controls.Add(Me.ChkPlace)
        Me.pnlEnt.Controls.Add(Me.ChkGSTIN)
        Me.pnlEnt.Controls.Add(Me.Label34)
        Me.pnlEnt.Controls.Add(Me.Label35)
        Me.pnlEnt.Controls.Add(Me.Panel2)
        Me.pnlEnt.Controls.Add(Me.Label1)
        Me.pnlEnt.Controls.Add(Me.Panel3)
        Me.pnlEnt.Controls.Add(Me.ChkPagebreak)
        Me.pnlEnt.Controls.Add(Me.Label3)
        Me.pnlEnt.Controls.Add(Me.Label291)
        Me.pnlEnt.Controls.Add(Me.BtnProceed)
        Me.pnlEnt.Controls.Add(Me.Panel1)
        Me.pnlEnt.Controls.Add(Me.Panel4)
        Me.pnlEnt.Controls.Add(Me.PnlCustDue)
        Me.pnlEnt.Controls.Add(Me.PnlTrans)
        Me.pnlEnt.DbFieldNames = Nothing
        Me.pnlEnt.DbPassword = ""
        Me.pnlEnt.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.pnlEnt.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB_JET_PWD
        Me.pnlEnt.DbTableName = ""
        Me.pnlEnt.DesignChngOn = False
        Me.pnlEnt.Location = New System.Drawing.Point(3, 34)
        Me.pnlEnt.Name = "pnlEnt"
        Me.pnlEnt.SetDbFldToQry = False
        Me.pnlEnt.Size = New System.Drawing.Size(797, 483)
        Me.pnlEnt.TabIndex = 107
        '
        'pnlInterest
        '
        Me.pnlInterest.Controls.Add(Me.Label4)
        Me.pnlInterest.Controls.Add(Me.TxtIntDay)
        Me.pnlInterest.Controls.Add(Me.Label5)
        Me.pnlInterest.Controls.Add(Me.TxtIntrRate)
        Me.pnlInterest.Controls.Add(Me.Label6)
        Me.pnlInterest.Location = New System.Drawing.Point(10, 453)
        Me.pnlInterest.Name = "pnlInterest"
        Me.pnlInterest.Size = New System.Drawing.Size(296, 29)
        Me.pnlInterest.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(180, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 15)
        Me.Label4.TabIndex = 444
        Me.Label4.Text = "on days"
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
        Me.TxtIntDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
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
        Me.TxtIntDay.Location = New System.Drawing.Point(239, 5)
        Me.TxtIntDay.MaxLength = 3
        Me.TxtIntDay.MaxValue = 999999999999999.0R
        Me.TxtIntDay.MinValue = 0.0R
        Me.TxtIntDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Qty
        Me.TxtIntDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NotSet
        Me.TxtIntDay.Name = "TxtIntDay"
        Me.TxtIntDay.OpenHelpUp = False
        Me.TxtIntDay.PinCode = False
        Me.TxtIntDay.Size = New System.Drawing.Size(39, 21)
        Me.TxtIntDay.TabIndex = 441
        Me.TxtIntDay.TableName = ""
        Me.TxtIntDay.Text = "0"
        Me.TxtIntDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(146, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 15)
        Me.Label5.TabIndex = 443
        Me.Label5.Text = "%"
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
        Me.TxtIntrRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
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
        Me.TxtIntrRate.Location = New System.Drawing.Point(87, 5)
        Me.TxtIntrRate.MaxLength = 5
        Me.TxtIntrRate.MaxValue = 999999999999999.0R
        Me.TxtIntrRate.MinValue = 0.0R
        Me.TxtIntrRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Qty
        Me.TxtIntrRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NotSet
        Me.TxtIntrRate.Name = "TxtIntrRate"
        Me.TxtIntrRate.OpenHelpUp = False
        Me.TxtIntrRate.PinCode = False
        Me.TxtIntrRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtIntrRate.TabIndex = 440
        Me.TxtIntrRate.TableName = ""
        Me.TxtIntrRate.Text = "0"
        Me.TxtIntrRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 15)
        Me.Label6.TabIndex = 442
        Me.Label6.Text = "Interest Rate"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.TxtCustGrp)
        Me.Panel5.Controls.Add(Me.RdASelCustGrp)
        Me.Panel5.Controls.Add(Me.RdASelCust)
        Me.Panel5.Controls.Add(Me.RdAAllCust)
        Me.Panel5.Controls.Add(Me.TxtCustNm)
        Me.Panel5.Location = New System.Drawing.Point(97, 217)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(652, 75)
        Me.Panel5.TabIndex = 3
        '
        'TxtCustGrp
        '
        Me.TxtCustGrp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCustGrp.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustGrp.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustGrp.AllowHelp = False
        Me.TxtCustGrp.AllowsNegative = False
        Me.TxtCustGrp.AllowsSpaces = True
        Me.TxtCustGrp.AllowType = False
        Me.TxtCustGrp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCustGrp.BackColor = System.Drawing.Color.White
        Me.TxtCustGrp.BlankRowAdd = True
        Me.TxtCustGrp.CharCase = True
        Me.TxtCustGrp.ChkAll = Nothing
        Me.TxtCustGrp.conStr = Nothing
        Me.TxtCustGrp.DbCondition = ""
        Me.TxtCustGrp.DbFieldNames = New String() {"PGROUP", "PGROUPID"}
        Me.TxtCustGrp.DbFieldWidth = New Integer() {400, 50}
        Me.TxtCustGrp.DbGridHeadText = New String() {"GROUP NAME", "GROUP ID"}
        Me.TxtCustGrp.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCustGrp.DbSourceFile = "ACCDATA.mdb"
        Me.TxtCustGrp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB_JET_DATA
        Me.TxtCustGrp.DbTableName = "PARTY"
        Me.TxtCustGrp.DecimalsPlaces = CType(0, Short)
        Me.TxtCustGrp.Enabled = False
        Me.TxtCustGrp.EnableHelpButton = False
        Me.TxtCustGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCustGrp.ForeColor = System.Drawing.Color.Black
        Me.TxtCustGrp.GrdHlp = Nothing
        Me.TxtCustGrp.GridAllowSorted = True
        Me.TxtCustGrp.HasParentCntrl = True
        Me.TxtCustGrp.HelpFieldName = "PGROUP"
        Me.TxtCustGrp.HelpImage = Nothing
        Me.TxtCustGrp.HelpKeyField = "SRNO"
        Me.TxtCustGrp.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCustGrp.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustGrp.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustGrp.Location = New System.Drawing.Point(85, 49)
        Me.TxtCustGrp.MaxValue = 999999999999999.0R
        Me.TxtCustGrp.MinValue = 0.0R
        Me.TxtCustGrp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Remarks
        Me.TxtCustGrp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NotSet
        Me.TxtCustGrp.Name = "TxtCustGrp"
        Me.TxtCustGrp.OpenHelpUp = False
        Me.TxtCustGrp.PinCode = False
        Me.TxtCustGrp.ReadOnly = True
        Me.TxtCustGrp.Size = New System.Drawing.Size(491, 21)
        Me.TxtCustGrp.TabIndex = 372
        Me.TxtCustGrp.TableName = ""
        Me.TxtCustGrp.TxtSearch = Nothing
        '
        'RdASelCustGrp
        '
        Me.RdASelCustGrp.AutoSize = True
        Me.RdASelCustGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelCustGrp.Location = New System.Drawing.Point(8, 50)
        Me.RdASelCustGrp.Name = "RdASelCustGrp"
        Me.RdASelCustGrp.Size = New System.Drawing.Size(59, 19)
        Me.RdASelCustGrp.TabIndex = 371
        Me.RdASelCustGrp.Text = "Group"
        Me.RdASelCustGrp.UseVisualStyleBackColor = True
        '
        'RdASelCust
        '
        Me.RdASelCust.AutoSize = True
        Me.RdASelCust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelCust.Location = New System.Drawing.Point(8, 25)
        Me.RdASelCust.Name = "RdASelCust"
        Me.RdASelCust.Size = New System.Drawing.Size(73, 19)
        Me.RdASelCust.TabIndex = 370
        Me.RdASelCust.Text = "Selected"
        Me.RdASelCust.UseVisualStyleBackColor = True
        '
        'RdAAllCust
        '
        Me.RdAAllCust.AutoSize = True
        Me.RdAAllCust.Checked = True
        Me.RdAAllCust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllCust.Location = New System.Drawing.Point(8, 2)
        Me.RdAAllCust.Name = "RdAAllCust"
        Me.RdAAllCust.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllCust.TabIndex = 369
        Me.RdAAllCust.TabStop = True
        Me.RdAAllCust.Text = "All"
        Me.RdAAllCust.UseVisualStyleBackColor = True
        '
        'TxtCustNm
        '
        Me.TxtCustNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCustNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustNm.AllowHelp = False
        Me.TxtCustNm.AllowsNegative = False
        Me.TxtCustNm.AllowsSpaces = True
        Me.TxtCustNm.AllowType = False
        Me.TxtCustNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtCustNm.BackColor = System.Drawing.Color.White
        Me.TxtCustNm.BlankRowAdd = True
        Me.TxtCustNm.CharCase = True
        Me.TxtCustNm.ChkAll = Nothing
        Me.TxtCustNm.conStr = Nothing
        Me.TxtCustNm.DbCondition = ""
        Me.TxtCustNm.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtCustNm.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtCustNm.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtCustNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCustNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtCustNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB_JET_YEAR
        Me.TxtCustNm.DbTableName = "BALANCE"
        Me.TxtCustNm.DecimalsPlaces = CType(0, Short)
        Me.TxtCustNm.Enabled = False
        Me.TxtCustNm.EnableHelpButton = False
        Me.TxtCustNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCustNm.ForeColor = System.Drawing.Color.Black
        Me.TxtCustNm.GrdHlp = Nothing
        Me.TxtCustNm.GridAllowSorted = True
        Me.TxtCustNm.HasParentCntrl = True
        Me.TxtCustNm.HelpFieldName = ""
        Me.TxtCustNm.HelpImage = Nothing
        Me.TxtCustNm.HelpKeyField = ""
        Me.TxtCustNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCustNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCustNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCustNm.Location = New System.Drawing.Point(85, 24)
        Me.TxtCustNm.MaxValue = 999999999999999.0R
        Me.TxtCustNm.MinValue = 0.0R
        Me.TxtCustNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Remarks
        Me.TxtCustNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NotSet
        Me.TxtCustNm.Name = "TxtCustNm"
        Me.TxtCustNm.OpenHelpUp = False
        Me.TxtCustNm.PinCode = False
        Me.TxtCustNm.ReadOnly = True
        Me.TxtCustNm.Size = New System.Drawing.Size(560, 21)
        Me.TxtCustNm.TabIndex = 4
        Me.TxtCustNm.TableName = ""
        Me.TxtCustNm.TxtSearch = Nothing
        '
        'PnlCustSlip
        '
        Me.PnlCustSlip.Controls.Add(Me.ChkTotTax)
        Me.PnlCustSlip.Controls.Add(Me.ChkTraNm)
        Me.PnlCustSlip.Controls.Add(Me.ChkLRDate)
        Me.PnlCustSlip.Controls.Add(Me.ChkGoodsAmt)
        Me.PnlCustSlip.Controls.Add(Me.ChkSDate)
        Me.PnlCustSlip.Controls.Add(Me.ChkLRNo)
        Me.PnlCustSlip.Controls.Add(Me.ChkTotCharge)
        Me.PnlCustSlip.Location = New System.Drawing.Point(492, 292)
        Me.PnlCustSlip.Name = "PnlCustSlip"
        Me.PnlCustSlip.Size = New System.Drawing.Size(120, 175)
        Me.PnlCustSlip.TabIndex = 419
        Me.PnlCustSlip.Visible = False
        '
        'ChkTotTax
        '
        Me.ChkTotTax.AutoSize = True
        Me.ChkTotTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTotTax.Location = New System.Drawing.Point(10, 53)
        Me.ChkTotTax.Name = "ChkTotTax"
        Me.ChkTotTax.Size = New System.Drawing.Size(73, 19)
        Me.ChkTotTax.TabIndex = 404
        Me.ChkTotTax.Text = "Total Tax"
        Me.ChkTotTax.UseVisualStyleBackColor = True
        '
        'ChkTraNm
        '
        Me.ChkTraNm.AutoSize = True
        Me.ChkTraNm.Checked = True
        Me.ChkTraNm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTraNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTraNm.Location = New System.Drawing.Point(10, 150)
        Me.ChkTraNm.Name = "ChkTraNm"
        Me.ChkTraNm.Size = New System.Drawing.Size(90, 19)
        Me.ChkTraNm.TabIndex = 403
        Me.ChkTraNm.Text = "Transporter"
        Me.ChkTraNm.UseVisualStyleBackColor = True
        '
        'ChkLRDate
        '
        Me.ChkLRDate.AutoSize = True
        Me.ChkLRDate.Checked = True
        Me.ChkLRDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLRDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLRDate.Location = New System.Drawing.Point(10, 127)
        Me.ChkLRDate.Name = "ChkLRDate"
        Me.ChkLRDate.Size = New System.Drawing.Size(77, 19)
        Me.ChkLRDate.TabIndex = 402
        Me.ChkLRDate.Text = "L.R. Date"
        Me.ChkLRDate.UseVisualStyleBackColor = True
        '
        'ChkGoodsAmt
        '
        Me.ChkGoodsAmt.AutoSize = True
        Me.ChkGoodsAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGoodsAmt.Location = New System.Drawing.Point(10, 29)
        Me.ChkGoodsAmt.Name = "ChkGoodsAmt"
        Me.ChkGoodsAmt.Size = New System.Drawing.Size(108, 19)
        Me.ChkGoodsAmt.TabIndex = 401
        Me.ChkGoodsAmt.Text = "Goods amount"
        Me.ChkGoodsAmt.UseVisualStyleBackColor = True
        '
        'ChkSDate
        '
        Me.ChkSDate.AutoSize = True
        Me.ChkSDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSDate.Location = New System.Drawing.Point(10, 5)
        Me.ChkSDate.Name = "ChkSDate"
        Me.ChkSDate.Size = New System.Drawing.Size(99, 19)
        Me.ChkSDate.TabIndex = 400
        Me.ChkSDate.Text = "Date of SrNo."
        Me.ChkSDate.UseVisualStyleBackColor = True
        '
        'ChkLRNo
        '
        Me.ChkLRNo.AutoSize = True
        Me.ChkLRNo.Checked = True
        Me.ChkLRNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLRNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLRNo.Location = New System.Drawing.Point(10, 103)
        Me.ChkLRNo.Name = "ChkLRNo"
        Me.ChkLRNo.Size = New System.Drawing.Size(70, 19)
        Me.ChkLRNo.TabIndex = 399
        Me.ChkLRNo.Text = "L.R. No."
        Me.ChkLRNo.UseVisualStyleBackColor = True
        '
        'ChkTotCharge
        '
        Me.ChkTotCharge.AutoSize = True
        Me.ChkTotCharge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTotCharge.Location = New System.Drawing.Point(10, 79)
        Me.ChkTotCharge.Name = "ChkTotCharge"
        Me.ChkTotCharge.Size = New System.Drawing.Size(103, 19)
        Me.ChkTotCharge.TabIndex = 398
        Me.ChkTotCharge.Text = "Total Charges"
        Me.ChkTotCharge.UseVisualStyleBackColor = True
        '
        'ChkInvAmt
        '
        Me.ChkInvAmt.AutoSize = True
        Me.ChkInvAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInvAmt.Location = New System.Drawing.Point(375, 445)
        Me.ChkInvAmt.Name = "ChkInvAmt"
        Me.ChkInvAmt.Size = New System.Drawing.Size(118, 19)
        Me.ChkInvAmt.TabIndex = 439
        Me.ChkInvAmt.Text = "Invoice Amount ?"
        Me.ChkInvAmt.UseVisualStyleBackColor = True
        Me.ChkInvAmt.Visible = False
        '
        'PnlAgComOpt
        '
        Me.PnlAgComOpt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlAgComOpt.Controls.Add(Me.RdAgCompaid)
        Me.PnlAgComOpt.Controls.Add(Me.RdAgComUnpaid)
        Me.PnlAgComOpt.Controls.Add(Me.RdAgComAll)
        Me.PnlAgComOpt.Location = New System.Drawing.Point(556, 7)
        Me.PnlAgComOpt.Name = "PnlAgComOpt"
        Me.PnlAgComOpt.Size = New System.Drawing.Size(193, 29)
        Me.PnlAgComOpt.TabIndex = 438
        Me.PnlAgComOpt.Visible = False
        '
        'RdAgCompaid
        '
        Me.RdAgCompaid.AutoSize = True
        Me.RdAgCompaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAgCompaid.Location = New System.Drawing.Point(129, 5)
        Me.RdAgCompaid.Name = "RdAgCompaid"
        Me.RdAgCompaid.Size = New System.Drawing.Size(50, 19)
        Me.RdAgCompaid.TabIndex = 3
        Me.RdAgCompaid.Text = "Paid"
        Me.RdAgCompaid.UseVisualStyleBackColor = True
        '
        'RdAgComUnpaid
        '
        Me.RdAgComUnpaid.AutoSize = True
        Me.RdAgComUnpaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAgComUnpaid.Location = New System.Drawing.Point(58, 5)
        Me.RdAgComUnpaid.Name = "RdAgComUnpaid"
        Me.RdAgComUnpaid.Size = New System.Drawing.Size(65, 19)
        Me.RdAgComUnpaid.TabIndex = 2
        Me.RdAgComUnpaid.Text = "Unpaid"
        Me.RdAgComUnpaid.UseVisualStyleBackColor = True
        '
        'RdAgComAll
        '
        Me.RdAgComAll.AutoSize = True
        Me.RdAgComAll.Checked = True
        Me.RdAgComAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAgComAll.Location = New System.Drawing.Point(14, 5)
        Me.RdAgComAll.Name = "RdAgComAll"
        Me.RdAgComAll.Size = New System.Drawing.Size(38, 19)
        Me.RdAgComAll.TabIndex = 1
        Me.RdAgComAll.TabStop = True
        Me.RdAgComAll.Text = "All"
        Me.RdAgComAll.UseVisualStyleBackColor = True
        '
        'ChkGroupWise
        '
        Me.ChkGroupWise.AutoSize = True
        Me.ChkGroupWise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGroupWise.Location = New System.Drawing.Point(97, 115)
        Me.ChkGroupWise.Name = "ChkGroupWise"
        Me.ChkGroupWise.Size = New System.Drawing.Size(131, 19)
        Me.ChkGroupWise.TabIndex = 1
        Me.ChkGroupWise.Text = "Groupwise report ?"
        Me.ChkGroupWise.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(259, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 436
        Me.Label2.Text = "Transporter"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.RdASelTran)
        Me.Panel6.Controls.Add(Me.RdAAllTran)
        Me.Panel6.Controls.Add(Me.txtTransNm)
        Me.Panel6.Location = New System.Drawing.Point(333, 79)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(416, 50)
        Me.Panel6.TabIndex = 435
        '
        'RdASelTran
        '
        Me.RdASelTran.AutoSize = True
        Me.RdASelTran.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelTran.Location = New System.Drawing.Point(8, 26)
        Me.RdASelTran.Name = "RdASelTran"
        Me.RdASelTran.Size = New System.Drawing.Size(73, 19)
        Me.RdASelTran.TabIndex = 370
        Me.RdASelTran.Text = "Selected"
        Me.RdASelTran.UseVisualStyleBackColor = True
        '
        'RdAAllTran
        '
        Me.RdAAllTran.AutoSize = True
        Me.RdAAllTran.Checked = True
        Me.RdAAllTran.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllTran.Location = New System.Drawing.Point(8, 3)
        Me.RdAAllTran.Name = "RdAAllTran"
        Me.RdAAllTran.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllTran.TabIndex = 369
        Me.RdAAllTran.TabStop = True
        Me.RdAAllTran.Text = "All"
        Me.RdAAllTran.UseVisualStyleBackColor = True
        '
        'txtTransNm
        '
        Me.txtTransNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTransNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTransNm.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTransNm.AllowHelp = False
        Me.txtTransNm.AllowsNegative = False
        Me.txtTransNm.AllowsSpaces = True
        Me.txtTransNm.AllowType = False
        Me.txtTransNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtTransNm.BackColor = System.Drawing.Color.White
        Me.txtTransNm.BlankRowAdd = False
        Me.txtTransNm.CharCase = True
        Me.txtTransNm.ChkAll = Nothing
        Me.txtTransNm.conStr = Nothing
        Me.txtTransNm.DbCondition = ""
        Me.txtTransNm.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.txtTransNm.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.txtTransNm.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.txtTransNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.txtTransNm.DbSourceFile = "ACCYEAR.mdb"
        Me.txtTransNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB_JET_YEAR
        Me.txtTransNm.DbTableName = "BALANCE"
        Me.txtTransNm.DecimalsPlaces = CType(0, Short)
        Me.txtTransNm.Enabled = False
        Me.txtTransNm.EnableHelpButton = False
        Me.txtTransNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransNm.ForeColor = System.Drawing.Color.Black
        Me.txtTransNm.GrdHlp = Nothing
        Me.txtTransNm.GridAllowSorted = True
        Me.txtTransNm.HasParentCntrl = True
        Me.txtTransNm.HelpFieldName = ""
        Me.txtTransNm.HelpImage = Nothing
        Me.txtTransNm.HelpKeyField = ""
        Me.txtTransNm.InActiveBackColor = System.Drawing.Color.White
        Me.txtTransNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtTransNm.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTransNm.Location = New System.Drawing.Point(85, 25)
        Me.txtTransNm.MaxValue = 999999999999999.0R
        Me.txtTransNm.MinValue = 0.0R
        Me.txtTransNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Remarks
        Me.txtTransNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NotSet
        Me.txtTransNm.Name = "txtTransNm"
        Me.txtTransNm.OpenHelpUp = False
        Me.txtTransNm.PinCode = False
        Me.txtTransNm.ReadOnly = True
        Me.txtTransNm.Size = New System.Drawing.Size(324, 21)
        Me.txtTransNm.TabIndex = 4
        Me.txtTransNm.TableName = ""
        Me.txtTransNm.TxtSearch = Nothing
        '
        'ChkPartyAddr
        '
        Me.ChkPartyAddr.AutoSize = True
        Me.ChkPartyAddr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPartyAddr.Location = New System.Drawing.Point(97, 434)
        Me.ChkPartyAddr.Name = "ChkPartyAddr"
        Me.ChkPartyAddr.Size = New System.Drawing.Size(165, 19)
        Me.ChkPartyAddr.TabIndex = 422
        Me.ChkPartyAddr.Text = "Print Party with address ?"
        Me.ChkPartyAddr.UseVisualStyleBackColor = True
        '
        'ChkCompAddrHdr
        '
        Me.ChkCompAddrHdr.AutoSize = True
        Me.ChkCompAddrHdr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCompAddrHdr.Location = New System.Drawing.Point(97, 413)
        Me.ChkCompAddrHdr.Name = "ChkCompAddrHdr"
        Me.ChkCompAddrHdr.Size = New System.Drawing.Size(230, 19)
        Me.ChkCompAddrHdr.TabIndex = 421
        Me.ChkCompAddrHdr.Text = "Print company header with address ?"
        Me.ChkCompAddrHdr.UseVisualStyleBackColor = True
        '
        'LblRepDate
        '
        Me.LblRepDate.AutoSize = True
        Me.LblRepDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRepDate.Location = New System.Drawing.Point(618, 405)
        Me.LblRepDate.Name = "LblRepDate"
        Me.LblRepDate.Size = New System.Drawing.Size(73, 15)
        Me.LblRepDate.TabIndex = 418
        Me.LblRepDate.Text = "Report Date"
        '
        'DtRep
        '
        Me.DtRep.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtRep.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtRep.ActiveForeColor = System.Drawing.Color.Red
        Me.DtRep.AllowBlank = True
        Me.DtRep.CalOnUp = False
        Me.DtRep.calVisible = True
        Me.DtRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtRep.ForeColor = System.Drawing.Color.Black
        Me.DtRep.InActiveBackColor = System.Drawing.Color.White
        Me.DtRep.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtRep.InActiveForeColor = System.Drawing.Color.Black
        Me.DtRep.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtRep.Location = New System.Drawing.Point(692, 401)
        Me.DtRep.Mask = "00/00/0000"
        Me.DtRep.MaxDate = New Date(0)
        Me.DtRep.MinDate = New Date(0)
        Me.DtRep.Name = "DtRep"
        Me.DtRep.ShowCalButton = True
        Me.DtRep.Size = New System.Drawing.Size(65, 21)
        Me.DtRep.TabIndex = 417
        Me.DtRep.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtRep.ToolTipText = "Invalid Date !!"
        Me.DtRep.ValidatingType = GetType(Date)
        '
        'ChkVRemark
        '
        Me.ChkVRemark.AutoSize = True
        Me.ChkVRemark.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVRemark.Location = New System.Drawing.Point(375, 347)
        Me.ChkVRemark.Name = "ChkVRemark"
        Me.ChkVRemark.Size = New System.Drawing.Size(117, 19)
        Me.ChkVRemark.TabIndex = 414
        Me.ChkVRemark.Text = "Voucher Remark"
        Me.ChkVRemark.UseVisualStyleBackColor = True
        Me.ChkVRemark.Visible = False
        '
        'ChkInvDate
        '
        Me.ChkInvDate.AutoSize = True
        Me.ChkInvDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInvDate.Location = New System.Drawing.Point(375, 323)
        Me.ChkInvDate.Name = "ChkInvDate"
        Me.ChkInvDate.Size = New System.Drawing.Size(93, 19)
        Me.ChkInvDate.TabIndex = 393
        Me.ChkInvDate.Text = "Invoice Date"
        Me.ChkInvDate.UseVisualStyleBackColor = True
        Me.ChkInvDate.Visible = False
        '
        'ChkInvNo
        '
        Me.ChkInvNo.AutoSize = True
        Me.ChkInvNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInvNo.Location = New System.Drawing.Point(375, 298)
        Me.ChkInvNo.Name = "ChkInvNo"
        Me.ChkInvNo.Size = New System.Drawing.Size(86, 19)
        Me.ChkInvNo.TabIndex = 392
        Me.ChkInvNo.Text = "Invoice No."
        Me.ChkInvNo.UseVisualStyleBackColor = True
        Me.ChkInvNo.Visible = False
        '
        'ChkPlace
        '
        Me.ChkPlace.AutoSize = True
        Me.ChkPlace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPlace.Location = New System.Drawing.Point(375, 397)
        Me.ChkPlace.Name = "ChkPlace"
        Me.ChkPlace.Size = New System.Drawing.Size(87, 19)
        Me.ChkPlace.TabIndex = 391
        Me.ChkPlace.Text = "Party Place"
        Me.ChkPlace.UseVisualStyleBackColor = True
        '
        'ChkGSTIN
        '
        Me.ChkGSTIN.AutoSize = True
        Me.ChkGSTIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSTIN.Location = New System.Drawing.Point(375, 372)
        Me.ChkGSTIN.Name = "ChkGSTIN"
        Me.ChkGSTIN.Size = New System.Drawing.Size(92, 19)
        Me.ChkGSTIN.TabIndex = 390
        Me.ChkGSTIN.Text = "Party GSTIN"
        Me.ChkGSTIN.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(30, 217)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 15)
        Me.Label34.TabIndex = 388
        Me.Label34.Text = "Customer"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(30, 139)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 15)
        Me.Label35.TabIndex = 389
        Me.Label35.Text = "Supplier"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.OptDateCust)
        Me.Panel2.Controls.Add(Me.OptDateSup)
        Me.Panel2.Controls.Add(Me.OptCustNm)
        Me.Panel2.Controls.Add(Me.OptSupp)
        Me.Panel2.Location = New System.Drawing.Point(97, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(161, 106)
        Me.Panel2.TabIndex = 0
        '
        'OptDateCust
        '
        Me.OptDateCust.AutoSize = True
        Me.OptDateCust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDateCust.Location = New System.Drawing.Point(8, 77)
        Me.OptDateCust.Name = "OptDateCust"
        Me.OptDateCust.Size = New System.Drawing.Size(142, 19)
        Me.OptDateCust.TabIndex = 6
        Me.OptDateCust.Text = "Date+Customer wise"
        Me.OptDateCust.UseVisualStyleBackColor = True
        '
        'OptDateSup
        '
        Me.OptDateSup.AutoSize = True
        Me.OptDateSup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDateSup.Location = New System.Drawing.Point(8, 54)
        Me.OptDateSup.Name = "OptDateSup"
        Me.OptDateSup.Size = New System.Drawing.Size(133, 19)
        Me.OptDateSup.TabIndex = 5
        Me.OptDateSup.Text = "Date+Supplier wise"
        Me.OptDateSup.UseVisualStyleBackColor = True
        '
        'OptCustNm
        '
        Me.OptCustNm.AutoSize = True
        Me.OptCustNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCustNm.Location = New System.Drawing.Point(8, 31)
        Me.OptCustNm.Name = "OptCustNm"
        Me.OptCustNm.Size = New System.Drawing.Size(109, 19)
        Me.OptCustNm.TabIndex = 2
        Me.OptCustNm.Text = "Customer wise"
        Me.OptCustNm.UseVisualStyleBackColor = True
        '
        'OptSupp
        '
        Me.OptSupp.AutoSize = True
        Me.OptSupp.Checked = True
        Me.OptSupp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSupp.Location = New System.Drawing.Point(8, 8)
        Me.OptSupp.Name = "OptSupp"
        Me.OptSupp.Size = New System.Drawing.Size(100, 19)
        Me.OptSupp.TabIndex = 1
        Me.OptSupp.TabStop = True
        Me.OptSupp.Text = "Supplier wise"
        Me.OptSupp.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 307
        Me.Label1.Text = "Group"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.LblTODate)
        Me.Panel3.Controls.Add(Me.RdPeriod)
        Me.Panel3.Controls.Add(Me.RdAnnaul)
        Me.Panel3.Controls.Add(Me.CboQrt)
        Me.Panel3.Controls.Add(Me.CboMonth)
        Me.Panel3.Controls.Add(Me.RdQtr)
        Me.Panel3.Controls.Add(Me.RdMonthly)
        Me.Panel3.Controls.Add(Me.DtFrom)
        Me.Panel3.Controls.Add(Me.DtTo)
        Me.Panel3.Location = New System.Drawing.Point(97, 298)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(265, 111)
        Me.Panel3.TabIndex = 5
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(170, 86)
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
        Me.RdPeriod.Location = New System.Drawing.Point(8, 85)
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
        Me.RdAnnaul.Location = New System.Drawing.Point(8, 60)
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
        Me.CboQrt.Location = New System.Drawing.Point(98, 34)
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
        Me.CboMonth.Location = New System.Drawing.Point(98, 9)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(112, 23)
        Me.CboMonth.TabIndex = 7
        Me.CboMonth.Visible = False
        '
        'RdQtr
        '
        Me.RdQtr.AutoSize = True
        Me.RdQtr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQtr.Location = New System.Drawing.Point(8, 35)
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
        Me.RdMonthly.Location = New System.Drawing.Point(8, 10)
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
        Me.DtFrom.Location = New System.Drawing.Point(98, 83)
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
        Me.DtTo.Location = New System.Drawing.Point(187, 83)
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
        'ChkPagebreak
        '
        Me.ChkPagebreak.AutoSize = True
        Me.ChkPagebreak.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPagebreak.Location = New System.Drawing.Point(375, 423)
        Me.ChkPagebreak.Name = "ChkPagebreak"
        Me.ChkPagebreak.Size = New System.Drawing.Size(96, 19)
        Me.ChkPagebreak.TabIndex = 10
        Me.ChkPagebreak.Text = "Pagebreak ?"
        Me.ChkPagebreak.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(295, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 15)
        Me.Label3.TabIndex = 293
        Me.Label3.Text = "Type"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(30, 298)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 298
        Me.Label291.Text = "Period"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(677, 425)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 16
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.RdDetail)
        Me.Panel1.Controls.Add(Me.RdSummary)
        Me.Panel1.Location = New System.Drawing.Point(333, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(201, 29)
        Me.Panel1.TabIndex = 4
        '
        'RdDetail
        '
        Me.RdDetail.AutoSize = True
        Me.RdDetail.Enabled = False
        Me.RdDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDetail.Location = New System.Drawing.Point(97, 5)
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
        Me.RdSummary.Location = New System.Drawing.Point(10, 5)
        Me.RdSummary.Name = "RdSummary"
        Me.RdSummary.Size = New System.Drawing.Size(78, 19)
        Me.RdSummary.TabIndex = 1
        Me.RdSummary.TabStop = True
        Me.RdSummary.Text = "Summary"
        Me.RdSummary.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.TxtSuppGrp)
        Me.Panel4.Controls.Add(Me.RdASelSupGrp)
        Me.Panel4.Controls.Add(Me.RdASelSup)
        Me.Panel4.Controls.Add(Me.RdAAllSupp)
        Me.Panel4.Controls.Add(Me.TxtSuppNm)
        Me.Panel4.Location = New System.Drawing.Point(97, 136)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(652, 77)
        Me.Panel4.TabIndex = 2
        '
        'TxtSuppGrp
        '
        Me.TxtSuppGrp.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSuppGrp.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppGrp.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppGrp.AllowHelp = False
        Me.TxtSuppGrp.AllowsNegative = False
        Me.TxtSuppGrp.AllowsSpaces = True
        Me.TxtSuppGrp.AllowType = False
        Me.TxtSuppGrp.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSuppGrp.BackColor = System.Drawing.Color.White
        Me.TxtSuppGrp.BlankRowAdd = True
        Me.TxtSuppGrp.CharCase = True
        Me.TxtSuppGrp.ChkAll = Nothing
        Me.TxtSuppGrp.conStr = Nothing
        Me.TxtSuppGrp.DbCondition = ""
        Me.TxtSuppGrp.DbFieldNames = New String() {"PGROUP", "PGROUPID"}
        Me.TxtSuppGrp.DbFieldWidth = New Integer() {400, 50}
        Me.TxtSuppGrp.DbGridHeadText = New String() {"GROUP NAME", "GROUP ID"}
        Me.TxtSuppGrp.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSuppGrp.DbSourceFile = "ACCDATA.mdb"
        Me.TxtSuppGrp.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB_JET_DATA
        Me.TxtSuppGrp.DbTableName = "PARTY"
        Me.TxtSuppGrp.DecimalsPlaces = CType(0, Short)
        Me.TxtSuppGrp.Enabled = False
        Me.TxtSuppGrp.EnableHelpButton = False
        Me.TxtSuppGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuppGrp.ForeColor = System.Drawing.Color.Black
        Me.TxtSuppGrp.GrdHlp = Nothing
        Me.TxtSuppGrp.GridAllowSorted = True
        Me.TxtSuppGrp.HasParentCntrl = True
        Me.TxtSuppGrp.HelpFieldName = "PGROUP"
        Me.TxtSuppGrp.HelpImage = Nothing
        Me.TxtSuppGrp.HelpKeyField = "SRNO"
        Me.TxtSuppGrp.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSuppGrp.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppGrp.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppGrp.Location = New System.Drawing.Point(85, 50)
        Me.TxtSuppGrp.MaxValue = 999999999999999.0R
        Me.TxtSuppGrp.MinValue = 0.0R
        Me.TxtSuppGrp.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Remarks
        Me.TxtSuppGrp.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NotSet
        Me.TxtSuppGrp.Name = "TxtSuppGrp"
        Me.TxtSuppGrp.OpenHelpUp = False
        Me.TxtSuppGrp.PinCode = False
        Me.TxtSuppGrp.ReadOnly = True
        Me.TxtSuppGrp.Size = New System.Drawing.Size(491, 21)
        Me.TxtSuppGrp.TabIndex = 372
        Me.TxtSuppGrp.TableName = ""
        Me.TxtSuppGrp.TxtSearch = Nothing
        '
        'RdASelSupGrp
        '
        Me.RdASelSupGrp.AutoSize = True
        Me.RdASelSupGrp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelSupGrp.Location = New System.Drawing.Point(8, 49)
        Me.RdASelSupGrp.Name = "RdASelSupGrp"
        Me.RdASelSupGrp.Size = New System.Drawing.Size(59, 19)
        Me.RdASelSupGrp.TabIndex = 371
        Me.RdASelSupGrp.Text = "Group"
        Me.RdASelSupGrp.UseVisualStyleBackColor = True
        '
        'RdASelSup
        '
        Me.RdASelSup.AutoSize = True
        Me.RdASelSup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelSup.Location = New System.Drawing.Point(8, 26)
        Me.RdASelSup.Name = "RdASelSup"
        Me.RdASelSup.Size = New System.Drawing.Size(73, 19)
        Me.RdASelSup.TabIndex = 370
        Me.RdASelSup.Text = "Selected"
        Me.RdASelSup.UseVisualStyleBackColor = True
        '
        'RdAAllSupp
        '
        Me.RdAAllSupp.AutoSize = True
        Me.RdAAllSupp.Checked = True
        Me.RdAAllSupp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllSupp.Location = New System.Drawing.Point(8, 5)
        Me.RdAAllSupp.Name = "RdAAllSupp"
        Me.RdAAllSupp.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllSupp.TabIndex = 369
        Me.RdAAllSupp.TabStop = True
        Me.RdAAllSupp.Text = "All"
        Me.RdAAllSupp.UseVisualStyleBackColor = True
        '
        'TxtSuppNm
        '
        Me.TxtSuppNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSuppNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppNm.AllowHelp = False
        Me.TxtSuppNm.AllowsNegative = False
        Me.TxtSuppNm.AllowsSpaces = True
        Me.TxtSuppNm.AllowType = False
        Me.TxtSuppNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.TxtSuppNm.BackColor = System.Drawing.Color.White
        Me.TxtSuppNm.BlankRowAdd = True
        Me.TxtSuppNm.CharCase = True
        Me.TxtSuppNm.ChkAll = Nothing
        Me.TxtSuppNm.conStr = Nothing
        Me.TxtSuppNm.DbCondition = ""
        Me.TxtSuppNm.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtSuppNm.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtSuppNm.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtSuppNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSuppNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtSuppNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB_JET_YEAR
        Me.TxtSuppNm.DbTableName = "BALANCE"
        Me.TxtSuppNm.DecimalsPlaces = CType(0, Short)
        Me.TxtSuppNm.Enabled = False
        Me.TxtSuppNm.EnableHelpButton = False
        Me.TxtSuppNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuppNm.ForeColor = System.Drawing.Color.Black
        Me.TxtSuppNm.GrdHlp = Nothing
        Me.TxtSuppNm.GridAllowSorted = True
        Me.TxtSuppNm.HasParentCntrl = True
        Me.TxtSuppNm.HelpFieldName = "SRNO"
        Me.TxtSuppNm.HelpImage = Nothing
        Me.TxtSuppNm.HelpKeyField = ""
        Me.TxtSuppNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSuppNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppNm.Location = New System.Drawing.Point(85, 25)
        Me.TxtSuppNm.MaxValue = 999999999999999.0R
        Me.TxtSuppNm.MinValue = 0.0R
        Me.TxtSuppNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Remarks
        Me.TxtSuppNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NotSet
        Me.TxtSuppNm.Name = "TxtSuppNm"
        Me.TxtSuppNm.OpenHelpUp = False
        Me.TxtSuppNm.PinCode = False
        Me.TxtSuppNm.ReadOnly = True
        Me.TxtSuppNm.Size = New System.Drawing.Size(560, 21)
        Me.TxtSuppNm.TabIndex = 3
        Me.TxtSuppNm.TableName = ""
        Me.TxtSuppNm.TxtSearch = Nothing
        '
        'PnlCustDue
        '
        Me.PnlCustDue.Controls.Add(Me.ChkDuedaysInv)
        Me.PnlCustDue.Controls.Add(Me.ChkTermdays)
        Me.PnlCustDue.Controls.Add(Me.ChkDuedate)
        Me.PnlCustDue.Controls.Add(Me.ChkDuedaysRep)
        Me.PnlCustDue.Location = New System.Drawing.Point(618, 293)
        Me.PnlCustDue.Name = "PnlCustDue"
        Me.PnlCustDue.Size = New System.Drawing.Size(131, 105)
        Me.PnlCustDue.TabIndex = 420
        Me.PnlCustDue.Visible = False
        '
        'ChkDuedaysInv
        '
        Me.ChkDuedaysInv.AutoSize = True
        Me.ChkDuedaysInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDuedaysInv.Location = New System.Drawing.Point(6, 55)
        Me.ChkDuedaysInv.Name = "ChkDuedaysInv"
        Me.ChkDuedaysInv.Size = New System.Drawing.Size(123, 19)
        Me.ChkDuedaysInv.TabIndex = 404
        Me.ChkDuedaysInv.Text = "Days from Invoice"
        Me.ChkDuedaysInv.UseVisualStyleBackColor = True
        '
        'ChkTermdays
        '
        Me.ChkTermdays.AutoSize = True
        Me.ChkTermdays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTermdays.Location = New System.Drawing.Point(6, 31)
        Me.ChkTermdays.Name = "ChkTermdays"
        Me.ChkTermdays.Size = New System.Drawing.Size(83, 19)
        Me.ChkTermdays.TabIndex = 401
        Me.ChkTermdays.Text = "Term days"
        Me.ChkTermdays.UseVisualStyleBackColor = True
        '
        'ChkDuedate
        '
        Me.ChkDuedate.AutoSize = True
        Me.ChkDuedate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDuedate.Location = New System.Drawing.Point(6, 7)
        Me.ChkDuedate.Name = "ChkDuedate"
        Me.ChkDuedate.Size = New System.Drawing.Size(78, 19)
        Me.ChkDuedate.TabIndex = 400
        Me.ChkDuedate.Text = "Due Date"
        Me.ChkDuedate.UseVisualStyleBackColor = True
        '
        'ChkDuedaysRep
        '
        Me.ChkDuedaysRep.AutoSize = True
        Me.ChkDuedaysRep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDuedaysRep.Location = New System.Drawing.Point(6, 79)
        Me.ChkDuedaysRep.Name = "ChkDuedaysRep"
        Me.ChkDuedaysRep.Size = New System.Drawing.Size(106, 19)
        Me.ChkDuedaysRep.TabIndex = 398
        Me.ChkDuedaysRep.Text = "Over Due days"
        Me.ChkDuedaysRep.UseVisualStyleBackColor = True
        '
        'PnlTrans
        '
        Me.PnlTrans.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlTrans.Controls.Add(Me.OptDateTransNm)
        Me.PnlTrans.Controls.Add(Me.OptTransNm)
        Me.PnlTrans.Location = New System.Drawing.Point(97, 6)
        Me.PnlTrans.Name = "PnlTrans"
        Me.PnlTrans.Size = New System.Drawing.Size(159, 51)
        Me.PnlTrans.TabIndex = 0
        Me.PnlTrans.Visible = False
        '
        'OptDateTransNm
        '
        Me.OptDateTransNm.AutoSize = True
        Me.OptDateTransNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDateTransNm.Location = New System.Drawing.Point(7, 27)
        Me.OptDateTransNm.Name = "OptDateTransNm"
        Me.OptDateTransNm.Size = New System.Drawing.Size(154, 19)
        Me.OptDateTransNm.TabIndex = 8
        Me.OptDateTransNm.Text = "Date wise - Transporter"
        Me.OptDateTransNm.UseVisualStyleBackColor = True
        '
        'OptTransNm
        '
        Me.OptTransNm.AutoSize = True
        Me.OptTransNm.Checked = True
        Me.OptTransNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptTransNm.Location = New System.Drawing.Point(7, 7)
        Me.OptTransNm.Name = "OptTransNm"
        Me.OptTransNm.Size = New System.Drawing.Size(118, 19)
        Me.OptTransNm.TabIndex = 7
        Me.OptTransNm.TabStop = True
        Me.OptTransNm.Text = "Transporter wise"
        Me.OptTransNm.UseVisualStyleBackColor = True
        '
        'pnlDue
        '
        Me.pnlDue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlDue.Controls.Add(Me.RdStillOstnd)
        Me.pnlDue.Controls.Add(Me.RdOstandOvrDue)
        Me.pnlDue.Controls.Add(Me.RdOutStanding)
        Me.pnlDue.Location = New System.Drawing.Point(333, 43)
        Me.pnlDue.Name = "pnlDue"
        Me.pnlDue.Size = New System.Drawing.Size(417, 29)
        Me.pnlDue.TabIndex = 439
        Me.pnlDue.Visible = False
        '
        'RdStillOstnd
        '
        Me.RdStillOstnd.AutoSize = True
        Me.RdStillOstnd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdStillOstnd.Location = New System.Drawing.Point(298, 5)
        Me.RdStillOstnd.Name = "RdStillOstnd"
        Me.RdStillOstnd.Size = New System.Drawing.Size(93, 19)
        Me.RdStillOstnd.TabIndex = 6
        Me.RdStillOstnd.Text = "Not Overdue"
        Me.RdStillOstnd.UseVisualStyleBackColor = True
        '
        'RdOstandOvrDue
        '
        Me.RdOstandOvrDue.AutoSize = True
        Me.RdOstandOvrDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOstandOvrDue.Location = New System.Drawing.Point(196, 5)
        Me.RdOstandOvrDue.Name = "RdOstandOvrDue"
        Me.RdOstandOvrDue.Size = New System.Drawing.Size(74, 19)
        Me.RdOstandOvrDue.TabIndex = 5
        Me.RdOstandOvrDue.Text = "Overdue "
        Me.RdOstandOvrDue.UseVisualStyleBackColor = True
        '
        'RdOutStanding
        '
        Me.RdOutStanding.AutoSize = True
        Me.RdOutStanding.Checked = True
        Me.RdOutStanding.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOutStanding.Location = New System.Drawing.Point(9, 5)
        Me.RdOutStanding.Name = "RdOutStanding"
        Me.RdOutStanding.Size = New System.Drawing.Size(158, 19)
        Me.RdOutStanding.TabIndex = 4
        Me.RdOutStanding.TabStop = True
        Me.RdOutStanding.Text = "All Outstanding payment"
        Me.RdOutStanding.UseVisualStyleBackColor = True
        '
        'GNINVREP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.pnlEnt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GNINVREP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GNINVREP"
        Me.pnlEnt.ResumeLayout(False)
        Me.pnlEnt.PerformLayout()
        Me.pnlInterest.ResumeLayout(False)
        Me.pnlInterest.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PnlCustSlip.ResumeLayout(False)
        Me.PnlCustSlip.PerformLayout()
        Me.PnlAgComOpt.ResumeLayout(False)
        Me.PnlAgComOpt.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PnlCustDue.ResumeLayout(False)
        Me.PnlCustDue.PerformLayout()
        Me.PnlTrans.ResumeLayout(False)
        Me.PnlTrans.PerformLayout()
        Me.pnlDue.ResumeLayout(False)
        Me.pnlDue.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
