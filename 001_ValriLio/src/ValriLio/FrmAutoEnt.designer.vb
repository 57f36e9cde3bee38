Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAutoEnt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlCashEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.LblTODate = New System.Windows.Forms.Label()
        Me.RdPeriod = New System.Windows.Forms.RadioButton()
        Me.RdAnnaul = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CboQrt = New System.Windows.Forms.ComboBox()
        Me.TxtRndOff = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RdQtr = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtVariation = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RdMonthly = New System.Windows.Forms.RadioButton()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.CboHoliday = New System.Windows.Forms.ComboBox()
        Me.TxtFrom = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtEnd = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.ChkPCash = New System.Windows.Forms.CheckBox()
        Me.CboType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboVoucType = New System.Windows.Forms.ComboBox()
        Me.TxtParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtCash = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblAcc1 = New System.Windows.Forms.Label()
        Me.DtDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblCHQNO = New System.Windows.Forms.Label()
        Me.TxtCHQNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblAcc2 = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PnlAtoInv = New System.Windows.Forms.Panel()
        Me.PnlCash = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TxtCGSTNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CboTaxes = New System.Windows.Forms.ComboBox()
        Me.PnlGoodsEnt = New System.Windows.Forms.Panel()
        Me.LblGSTRate = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblExpFormat = New System.Windows.Forms.Label()
        Me.CboExpFormat = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CboInvType = New System.Windows.Forms.ComboBox()
        Me.cboPplace = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.LblBTYPE = New System.Windows.Forms.Label()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblAccName = New System.Windows.Forms.Label()
        Me.PnlRecord = New System.Windows.Forms.Panel()
        Me.LblTotRec = New System.Windows.Forms.Label()
        Me.BtnSaveRec = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgRec = New System.Windows.Forms.DataGridView()
        Me.DgMark = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlAmtType = New System.Windows.Forms.Panel()
        Me.rdTransactionAmt = New System.Windows.Forms.RadioButton()
        Me.rdTotalAmount = New System.Windows.Forms.RadioButton()
        Me.PnlCashEntry.SuspendLayout()
        Me.PnlAtoInv.SuspendLayout()
        Me.PnlCash.SuspendLayout()
        Me.PnlGoodsEnt.SuspendLayout()
        Me.PnlRecord.SuspendLayout()
        CType(Me.DgRec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAmtType.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlCashEntry
        '
        Me.PnlCashEntry.BackColor = System.Drawing.Color.Ivory
        Me.PnlCashEntry.Controls.Add(Me.LblTODate)
        Me.PnlCashEntry.Controls.Add(Me.RdPeriod)
        Me.PnlCashEntry.Controls.Add(Me.RdAnnaul)
        Me.PnlCashEntry.Controls.Add(Me.Label8)
        Me.PnlCashEntry.Controls.Add(Me.CboQrt)
        Me.PnlCashEntry.Controls.Add(Me.TxtRndOff)
        Me.PnlCashEntry.Controls.Add(Me.CboMonth)
        Me.PnlCashEntry.Controls.Add(Me.Label9)
        Me.PnlCashEntry.Controls.Add(Me.RdQtr)
        Me.PnlCashEntry.Controls.Add(Me.Label10)
        Me.PnlCashEntry.Controls.Add(Me.TxtVariation)
        Me.PnlCashEntry.Controls.Add(Me.Label7)
        Me.PnlCashEntry.Controls.Add(Me.RdMonthly)
        Me.PnlCashEntry.Controls.Add(Me.Label291)
        Me.PnlCashEntry.Controls.Add(Me.CboHoliday)
        Me.PnlCashEntry.Controls.Add(Me.TxtFrom)
        Me.PnlCashEntry.Controls.Add(Me.DtEnd)
        Me.PnlCashEntry.Controls.Add(Me.ChkPCash)
        Me.PnlCashEntry.Controls.Add(Me.CboType)
        Me.PnlCashEntry.Controls.Add(Me.Label2)
        Me.PnlCashEntry.Controls.Add(Me.CboVoucType)
        Me.PnlCashEntry.Controls.Add(Me.TxtParty)
        Me.PnlCashEntry.Controls.Add(Me.TxtCash)
        Me.PnlCashEntry.Controls.Add(Me.Btnsave)
        Me.PnlCashEntry.Controls.Add(Me.LblAcc1)
        Me.PnlCashEntry.Controls.Add(Me.DtDate)
        Me.PnlCashEntry.Controls.Add(Me.LblCHQNO)
        Me.PnlCashEntry.Controls.Add(Me.TxtCHQNO)
        Me.PnlCashEntry.Controls.Add(Me.LblAcc2)
        Me.PnlCashEntry.Controls.Add(Me.LblAMOUNT)
        Me.PnlCashEntry.Controls.Add(Me.TxtAMOUNT)
        Me.PnlCashEntry.Controls.Add(Me.LblREMARK)
        Me.PnlCashEntry.Controls.Add(Me.TxtREMARK)
        Me.PnlCashEntry.Controls.Add(Me.Label5)
        Me.PnlCashEntry.Controls.Add(Me.PnlAtoInv)
        Me.PnlCashEntry.Controls.Add(Me.pnlAmtType)
        Me.PnlCashEntry.DataFromGrid = False
        Me.PnlCashEntry.DbFieldNames = Nothing
        Me.PnlCashEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlCashEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Acess
        Me.PnlCashEntry.DbTableName = "CBook"
        Me.PnlCashEntry.DesignChngOn = False
        Me.PnlCashEntry.Location = New System.Drawing.Point(0, 30)
        Me.PnlCashEntry.Name = "PnlCashEntry"
        Me.PnlCashEntry.Size = New System.Drawing.Size(800, 487)
        Me.PnlCashEntry.TabIndex = 0
        '
        'LblTODate
        '
        Me.LblTODate.AutoSize = True
        Me.LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTODate.Location = New System.Drawing.Point(266, 129)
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
        Me.RdPeriod.Location = New System.Drawing.Point(107, 127)
        Me.RdPeriod.Name = "RdPeriod"
        Me.RdPeriod.Size = New System.Drawing.Size(64, 19)
        Me.RdPeriod.TabIndex = 9
        Me.RdPeriod.TabStop = True
        Me.RdPeriod.Text = "Default"
        Me.RdPeriod.UseVisualStyleBackColor = True
        '
        'RdAnnaul
        '
        Me.RdAnnaul.AutoSize = True
        Me.RdAnnaul.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAnnaul.Location = New System.Drawing.Point(107, 103)
        Me.RdAnnaul.Name = "RdAnnaul"
        Me.RdAnnaul.Size = New System.Drawing.Size(63, 19)
        Me.RdAnnaul.TabIndex = 8
        Me.RdAnnaul.TabStop = True
        Me.RdAnnaul.Text = "Annual"
        Me.RdAnnaul.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(217, 303)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 15)
        Me.Label8.TabIndex = 399
        Me.Label8.Text = "Round Off"
        '
        'CboQrt
        '
        Me.CboQrt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboQrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboQrt.FormattingEnabled = True
        Me.CboQrt.Items.AddRange(New Object() {"First", "Second", "Third", "Fourth"})
        Me.CboQrt.Location = New System.Drawing.Point(190, 77)
        Me.CboQrt.Name = "CboQrt"
        Me.CboQrt.Size = New System.Drawing.Size(112, 23)
        Me.CboQrt.TabIndex = 7
        Me.CboQrt.Visible = False
        '
        'TxtRndOff
        '
        Me.TxtRndOff.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRndOff.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtRndOff.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRndOff.AllowHelp = False
        Me.TxtRndOff.AllowsNegative = False
        Me.TxtRndOff.AllowsSpaces = True
        Me.TxtRndOff.AllowType = False
        Me.TxtRndOff.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtRndOff.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRndOff.CharCase = False
        Me.TxtRndOff.conStr = Nothing
        Me.TxtRndOff.DecimalsPlaces = CType(0, Short)
        Me.TxtRndOff.EnableHelpButton = False
        Me.TxtRndOff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRndOff.ForeColor = System.Drawing.Color.Black
        Me.TxtRndOff.HasParentCntrl = True
        Me.TxtRndOff.HelpFieldName = ""
        Me.TxtRndOff.HelpImage = Nothing
        Me.TxtRndOff.HelpKeyField = ""
        Me.TxtRndOff.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRndOff.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtRndOff.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRndOff.Location = New System.Drawing.Point(287, 300)
        Me.TxtRndOff.MaxLength = 3
        Me.TxtRndOff.MaxValue = 999999999999999.0R
        Me.TxtRndOff.MinValue = 0R
        Me.TxtRndOff.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces_and_Digits_And_Numeric
        Me.TxtRndOff.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtRndOff.Name = "TxtRndOff"
        Me.TxtRndOff.OpenHelpUp = False
        Me.TxtRndOff.PinCode = False
        Me.TxtRndOff.Size = New System.Drawing.Size(25, 21)
        Me.TxtRndOff.TabIndex = 31
        Me.TxtRndOff.TableName = ""
        Me.TxtRndOff.Text = "0"
        Me.TxtRndOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(190, 53)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(112, 23)
        Me.CboMonth.TabIndex = 5
        Me.CboMonth.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(579, 206)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 15)
        Me.Label9.TabIndex = 397
        Me.Label9.Text = "%"
        '
        'RdQtr
        '
        Me.RdQtr.AutoSize = True
        Me.RdQtr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQtr.Location = New System.Drawing.Point(107, 79)
        Me.RdQtr.Name = "RdQtr"
        Me.RdQtr.Size = New System.Drawing.Size(74, 19)
        Me.RdQtr.TabIndex = 6
        Me.RdQtr.TabStop = True
        Me.RdQtr.Text = "Quarterly"
        Me.RdQtr.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(479, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 15)
        Me.Label10.TabIndex = 396
        Me.Label10.Text = "Variation"
        '
        'TxtVariation
        '
        Me.TxtVariation.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtVariation.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtVariation.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtVariation.AllowHelp = False
        Me.TxtVariation.AllowsNegative = False
        Me.TxtVariation.AllowsSpaces = True
        Me.TxtVariation.AllowType = False
        Me.TxtVariation.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtVariation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVariation.CharCase = False
        Me.TxtVariation.conStr = Nothing
        Me.TxtVariation.DecimalsPlaces = CType(2, Short)
        Me.TxtVariation.EnableHelpButton = False
        Me.TxtVariation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVariation.ForeColor = System.Drawing.Color.Black
        Me.TxtVariation.HasParentCntrl = True
        Me.TxtVariation.HelpFieldName = ""
        Me.TxtVariation.HelpImage = Nothing
        Me.TxtVariation.HelpKeyField = ""
        Me.TxtVariation.InActiveBackColor = System.Drawing.Color.White
        Me.TxtVariation.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtVariation.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtVariation.Location = New System.Drawing.Point(538, 203)
        Me.TxtVariation.MaxLength = 3
        Me.TxtVariation.MaxValue = 999999999999999.0R
        Me.TxtVariation.MinValue = 0R
        Me.TxtVariation.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces_and_Digits_And_Numeric
        Me.TxtVariation.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtVariation.Name = "TxtVariation"
        Me.TxtVariation.OpenHelpUp = False
        Me.TxtVariation.PinCode = False
        Me.TxtVariation.Size = New System.Drawing.Size(36, 21)
        Me.TxtVariation.TabIndex = 16
        Me.TxtVariation.TableName = ""
        Me.TxtVariation.Text = "0"
        Me.TxtVariation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 392
        Me.Label7.Text = "Holiday"
        '
        'RdMonthly
        '
        Me.RdMonthly.AutoSize = True
        Me.RdMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(107, 55)
        Me.RdMonthly.Name = "RdMonthly"
        Me.RdMonthly.Size = New System.Drawing.Size(66, 19)
        Me.RdMonthly.TabIndex = 4
        Me.RdMonthly.TabStop = True
        Me.RdMonthly.Text = "Monthly"
        Me.RdMonthly.UseVisualStyleBackColor = True
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.Location = New System.Drawing.Point(13, 57)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(73, 15)
        Me.Label291.TabIndex = 298
        Me.Label291.Text = "Entry Period"
        '
        'CboHoliday
        '
        Me.CboHoliday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboHoliday.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboHoliday.FormattingEnabled = True
        Me.CboHoliday.Items.AddRange(New Object() {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"})
        Me.CboHoliday.Location = New System.Drawing.Point(107, 299)
        Me.CboHoliday.MaxLength = 50
        Me.CboHoliday.Name = "CboHoliday"
        Me.CboHoliday.Size = New System.Drawing.Size(60, 23)
        Me.CboHoliday.TabIndex = 24
        '
        'TxtFrom
        '
        Me.TxtFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFrom.AllowHelp = False
        Me.TxtFrom.AllowsNegative = False
        Me.TxtFrom.AllowsSpaces = True
        Me.TxtFrom.AllowType = False
        Me.TxtFrom.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtFrom.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFrom.CharCase = False
        Me.TxtFrom.conStr = Nothing
        Me.TxtFrom.DecimalsPlaces = CType(0, Short)
        Me.TxtFrom.EnableHelpButton = False
        Me.TxtFrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFrom.ForeColor = System.Drawing.Color.Black
        Me.TxtFrom.HasParentCntrl = True
        Me.TxtFrom.HelpFieldName = ""
        Me.TxtFrom.HelpImage = Nothing
        Me.TxtFrom.HelpKeyField = ""
        Me.TxtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFrom.Location = New System.Drawing.Point(74, 275)
        Me.TxtFrom.MaxLength = 3
        Me.TxtFrom.MaxValue = 999999999999999.0R
        Me.TxtFrom.MinValue = 0R
        Me.TxtFrom.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces_and_Digits_And_Numeric
        Me.TxtFrom.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtFrom.Name = "TxtFrom"
        Me.TxtFrom.OpenHelpUp = False
        Me.TxtFrom.PinCode = False
        Me.TxtFrom.Size = New System.Drawing.Size(31, 21)
        Me.TxtFrom.TabIndex = 22
        Me.TxtFrom.TableName = ""
        Me.TxtFrom.Text = "0"
        Me.TxtFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DtEnd
        '
        Me.DtEnd.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtEnd.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtEnd.ActiveForeColor = System.Drawing.Color.Red
        Me.DtEnd.AllowBlank = True
        Me.DtEnd.CalOnUp = False
        Me.DtEnd.calVisible = True
        Me.DtEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtEnd.ForeColor = System.Drawing.Color.Black
        Me.DtEnd.InActiveBackColor = System.Drawing.Color.White
        Me.DtEnd.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtEnd.InActiveForeColor = System.Drawing.Color.Black
        Me.DtEnd.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtEnd.Location = New System.Drawing.Point(288, 126)
        Me.DtEnd.Mask = "00/00/0000"
        Me.DtEnd.MaxDate = New Date(0L)
        Me.DtEnd.MinDate = New Date(0L)
        Me.DtEnd.Name = "DtEnd"
        Me.DtEnd.ShowCalButton = True
        Me.DtEnd.Size = New System.Drawing.Size(65, 21)
        Me.DtEnd.TabIndex = 11
        Me.DtEnd.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtEnd.ToolTipText = "Invalid Date !!"
        Me.DtEnd.ValidatingType = GetType(Date)
        '
        'ChkPCash
        '
        Me.ChkPCash.AutoSize = True
        Me.ChkPCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPCash.Location = New System.Drawing.Point(267, 7)
        Me.ChkPCash.Name = "ChkPCash"
        Me.ChkPCash.Size = New System.Drawing.Size(97, 19)
        Me.ChkPCash.TabIndex = 2
        Me.ChkPCash.Text = "Cash Invoice"
        Me.ChkPCash.UseVisualStyleBackColor = True
        Me.ChkPCash.Visible = False
        '
        'CboType
        '
        Me.CboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboType.FormattingEnabled = True
        Me.CboType.Items.AddRange(New Object() {"Days", "Month", "Week"})
        Me.CboType.Location = New System.Drawing.Point(107, 274)
        Me.CboType.MaxLength = 50
        Me.CboType.Name = "CboType"
        Me.CboType.Size = New System.Drawing.Size(69, 23)
        Me.CboType.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 15)
        Me.Label2.TabIndex = 279
        Me.Label2.Text = "Voucher Type"
        '
        'CboVoucType
        '
        Me.CboVoucType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboVoucType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboVoucType.FormattingEnabled = True
        Me.CboVoucType.Items.AddRange(New Object() {"Cash Payment", "Cash Received", "Journal Voucher", "Sales Invoice"})
        Me.CboVoucType.Location = New System.Drawing.Point(107, 3)
        Me.CboVoucType.MaxLength = 50
        Me.CboVoucType.Name = "CboVoucType"
        Me.CboVoucType.Size = New System.Drawing.Size(154, 23)
        Me.CboVoucType.TabIndex = 1
        '
        'TxtParty
        '
        Me.TxtParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.AllowHelp = False
        Me.TxtParty.AllowsNegative = False
        Me.TxtParty.AllowsSpaces = True
        Me.TxtParty.AllowType = False
        Me.TxtParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtParty.BackColor = System.Drawing.Color.White
        Me.TxtParty.BlankRowAdd = False
        Me.TxtParty.CharCase = True
        Me.TxtParty.ChkAll = Nothing
        Me.TxtParty.conStr = Nothing
        Me.TxtParty.DbCondition = ""
        Me.TxtParty.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        Me.TxtParty.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        Me.TxtParty.DbGridHeadText = New String() {"Account", "A/c Type", "Balance", "Area", "Type", "Srno"}
        Me.TxtParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtParty.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Acess
        Me.TxtParty.DbTableName = "BALANCE"
        Me.TxtParty.DecimalsPlaces = CType(0, Short)
        Me.TxtParty.EnableHelpButton = False
        Me.TxtParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.ForeColor = System.Drawing.Color.Black
        Me.TxtParty.GrdHlp = Nothing
        Me.TxtParty.GridAllowSorted = True
        Me.TxtParty.HasParentCntrl = True
        Me.TxtParty.HelpFieldName = ""
        Me.TxtParty.HelpImage = Nothing
        Me.TxtParty.HelpKeyField = ""
        Me.TxtParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.Location = New System.Drawing.Point(107, 179)
        Me.TxtParty.MaxValue = 999999999999999.0R
        Me.TxtParty.MinValue = 0R
        Me.TxtParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtParty.Name = "TxtParty"
        Me.TxtParty.OpenHelpUp = False
        Me.TxtParty.PinCode = False
        Me.TxtParty.ReadOnly = True
        Me.TxtParty.Size = New System.Drawing.Size(549, 21)
        Me.TxtParty.TabIndex = 13
        Me.TxtParty.TableName = ""
        Me.TxtParty.TxtSearch = Nothing
        '
        'TxtCash
        '
        Me.TxtCash.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCash.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCash.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCash.AllowHelp = False
        Me.TxtCash.AllowsNegative = False
        Me.TxtCash.AllowsSpaces = True
        Me.TxtCash.AllowType = False
        Me.TxtCash.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtCash.BackColor = System.Drawing.Color.White
        Me.TxtCash.BlankRowAdd = False
        Me.TxtCash.CharCase = True
        Me.TxtCash.ChkAll = Nothing
        Me.TxtCash.conStr = Nothing
        Me.TxtCash.DbCondition = "TYPE=3"
        Me.TxtCash.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtCash.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
        Me.TxtCash.DbGridHeadText = New String() {"Cash A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtCash.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtCash.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtCash.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Acess
        Me.TxtCash.DbTableName = "BALANCE"
        Me.TxtCash.DecimalsPlaces = CType(0, Short)
        Me.TxtCash.EnableHelpButton = False
        Me.TxtCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCash.ForeColor = System.Drawing.Color.Black
        Me.TxtCash.GrdHlp = Nothing
        Me.TxtCash.GridAllowSorted = True
        Me.TxtCash.HasParentCntrl = True
        Me.TxtCash.HelpFieldName = ""
        Me.TxtCash.HelpImage = Nothing
        Me.TxtCash.HelpKeyField = ""
        Me.TxtCash.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCash.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCash.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCash.Location = New System.Drawing.Point(107, 155)
        Me.TxtCash.MaxValue = 999999999999999.0R
        Me.TxtCash.MinValue = 0R
        Me.TxtCash.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtCash.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCash.Name = "TxtCash"
        Me.TxtCash.OpenHelpUp = False
        Me.TxtCash.PinCode = False
        Me.TxtCash.ReadOnly = True
        Me.TxtCash.Size = New System.Drawing.Size(549, 21)
        Me.TxtCash.TabIndex = 12
        Me.TxtCash.TableName = ""
        Me.TxtCash.TxtSearch = Nothing
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(702, 256)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(74, 59)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Text_Only_With_Image
        Me.Btnsave.TabIndex = 50
        Me.Btnsave.Text = "Proceed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'LblAcc1
        '
        Me.LblAcc1.AutoSize = True
        Me.LblAcc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAcc1.Location = New System.Drawing.Point(13, 158)
        Me.LblAcc1.Name = "LblAcc1"
        Me.LblAcc1.Size = New System.Drawing.Size(83, 15)
        Me.LblAcc1.TabIndex = 0
        Me.LblAcc1.Text = "Cash Side A/c"
        '
        'DtDate
        '
        Me.DtDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDate.AllowBlank = True
        Me.DtDate.CalOnUp = False
        Me.DtDate.calVisible = True
        Me.DtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDate.ForeColor = System.Drawing.Color.Black
        Me.DtDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDate.Location = New System.Drawing.Point(190, 126)
        Me.DtDate.Mask = "00/00/0000"
        Me.DtDate.MaxDate = New Date(0L)
        Me.DtDate.MinDate = New Date(0L)
        Me.DtDate.Name = "DtDate"
        Me.DtDate.ShowCalButton = True
        Me.DtDate.Size = New System.Drawing.Size(65, 21)
        Me.DtDate.TabIndex = 10
        Me.DtDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDate.ToolTipText = "Invalid Date !!"
        Me.DtDate.ValidatingType = GetType(Date)
        '
        'LblCHQNO
        '
        Me.LblCHQNO.AutoSize = True
        Me.LblCHQNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCHQNO.Location = New System.Drawing.Point(13, 31)
        Me.LblCHQNO.Name = "LblCHQNO"
        Me.LblCHQNO.Size = New System.Drawing.Size(73, 15)
        Me.LblCHQNO.TabIndex = 4
        Me.LblCHQNO.Text = "Voucher No."
        '
        'TxtCHQNO
        '
        Me.TxtCHQNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHQNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.AllowHelp = False
        Me.TxtCHQNO.AllowsNegative = False
        Me.TxtCHQNO.AllowsSpaces = True
        Me.TxtCHQNO.AllowType = False
        Me.TxtCHQNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtCHQNO.CharCase = True
        Me.TxtCHQNO.conStr = Nothing
        Me.TxtCHQNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCHQNO.EnableHelpButton = False
        Me.TxtCHQNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCHQNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.HasParentCntrl = True
        Me.TxtCHQNO.HelpFieldName = ""
        Me.TxtCHQNO.HelpImage = Nothing
        Me.TxtCHQNO.HelpKeyField = ""
        Me.TxtCHQNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHQNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHQNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHQNO.Location = New System.Drawing.Point(107, 28)
        Me.TxtCHQNO.MaxValue = 999999999999999.0R
        Me.TxtCHQNO.MinValue = 0R
        Me.TxtCHQNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtCHQNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCHQNO.Name = "TxtCHQNO"
        Me.TxtCHQNO.OpenHelpUp = False
        Me.TxtCHQNO.PinCode = False
        Me.TxtCHQNO.Size = New System.Drawing.Size(100, 21)
        Me.TxtCHQNO.TabIndex = 3
        Me.TxtCHQNO.TableName = ""
        '
        'LblAcc2
        '
        Me.LblAcc2.AutoSize = True
        Me.LblAcc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAcc2.Location = New System.Drawing.Point(13, 182)
        Me.LblAcc2.Name = "LblAcc2"
        Me.LblAcc2.Size = New System.Drawing.Size(78, 15)
        Me.LblAcc2.TabIndex = 6
        Me.LblAcc2.Text = "Opp. Account"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(13, 206)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(49, 15)
        Me.LblAMOUNT.TabIndex = 8
        Me.LblAMOUNT.Text = "Amount"
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(0, Short)
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(107, 203)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces_and_Digits_And_Numeric
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(100, 21)
        Me.TxtAMOUNT.TabIndex = 14
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(13, 227)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 15)
        Me.LblREMARK.TabIndex = 14
        Me.LblREMARK.Text = "Remark"
        '
        'TxtREMARK
        '
        Me.TxtREMARK.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.AllowHelp = False
        Me.TxtREMARK.AllowsNegative = False
        Me.TxtREMARK.AllowsSpaces = True
        Me.TxtREMARK.AllowType = False
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtREMARK.CharCase = True
        Me.TxtREMARK.conStr = Nothing
        Me.TxtREMARK.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK.EnableHelpButton = False
        Me.TxtREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.HasParentCntrl = True
        Me.TxtREMARK.HelpFieldName = ""
        Me.TxtREMARK.HelpImage = Nothing
        Me.TxtREMARK.HelpKeyField = ""
        Me.TxtREMARK.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.Location = New System.Drawing.Point(107, 227)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0R
        Me.TxtREMARK.Multiline = True
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK.Size = New System.Drawing.Size(549, 45)
        Me.TxtREMARK.TabIndex = 17
        Me.TxtREMARK.TableName = ""
        Me.TxtREMARK.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 278)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 15)
        Me.Label5.TabIndex = 388
        Me.Label5.Text = "Duration"
        '
        'PnlAtoInv
        '
        Me.PnlAtoInv.BackColor = System.Drawing.Color.Honeydew
        Me.PnlAtoInv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAtoInv.Controls.Add(Me.PnlCash)
        Me.PnlAtoInv.Controls.Add(Me.Label14)
        Me.PnlAtoInv.Controls.Add(Me.TxtAgentNm)
        Me.PnlAtoInv.Controls.Add(Me.LblAGENT)
        Me.PnlAtoInv.Controls.Add(Me.Label3)
        Me.PnlAtoInv.Controls.Add(Me.CboTaxes)
        Me.PnlAtoInv.Controls.Add(Me.PnlGoodsEnt)
        Me.PnlAtoInv.Controls.Add(Me.LblExpFormat)
        Me.PnlAtoInv.Controls.Add(Me.CboExpFormat)
        Me.PnlAtoInv.Controls.Add(Me.Label37)
        Me.PnlAtoInv.Controls.Add(Me.CboInvType)
        Me.PnlAtoInv.Controls.Add(Me.cboPplace)
        Me.PnlAtoInv.Controls.Add(Me.Label11)
        Me.PnlAtoInv.Controls.Add(Me.Label12)
        Me.PnlAtoInv.Controls.Add(Me.LblPGstNo)
        Me.PnlAtoInv.Controls.Add(Me.LblBTYPE)
        Me.PnlAtoInv.Controls.Add(Me.CboBTYPE)
        Me.PnlAtoInv.Location = New System.Drawing.Point(0, 324)
        Me.PnlAtoInv.Name = "PnlAtoInv"
        Me.PnlAtoInv.Size = New System.Drawing.Size(800, 162)
        Me.PnlAtoInv.TabIndex = 35
        Me.PnlAtoInv.TabStop = True
        Me.PnlAtoInv.Visible = False
        '
        'PnlCash
        '
        Me.PnlCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCash.Controls.Add(Me.Label60)
        Me.PnlCash.Controls.Add(Me.Label59)
        Me.PnlCash.Controls.Add(Me.TxtCGSTNo)
        Me.PnlCash.Controls.Add(Me.TxtCParty)
        Me.PnlCash.Location = New System.Drawing.Point(5, 76)
        Me.PnlCash.Name = "PnlCash"
        Me.PnlCash.Size = New System.Drawing.Size(568, 28)
        Me.PnlCash.TabIndex = 4
        Me.PnlCash.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(281, 6)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(53, 15)
        Me.Label60.TabIndex = 368
        Me.Label60.Text = "GST No."
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(9, 6)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(71, 15)
        Me.Label59.TabIndex = 366
        Me.Label59.Text = "Party Name"
        '
        'TxtCGSTNo
        '
        Me.TxtCGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.AllowHelp = False
        Me.TxtCGSTNo.AllowsNegative = False
        Me.TxtCGSTNo.AllowsSpaces = True
        Me.TxtCGSTNo.AllowType = False
        Me.TxtCGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtCGSTNo.CharCase = True
        Me.TxtCGSTNo.conStr = Nothing
        Me.TxtCGSTNo.DecimalsPlaces = CType(0, Short)
        Me.TxtCGSTNo.EnableHelpButton = False
        Me.TxtCGSTNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGSTNo.ForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.HasParentCntrl = True
        Me.TxtCGSTNo.HelpFieldName = ""
        Me.TxtCGSTNo.HelpImage = Nothing
        Me.TxtCGSTNo.HelpKeyField = ""
        Me.TxtCGSTNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTNo.Location = New System.Drawing.Point(345, 3)
        Me.TxtCGSTNo.MaxLength = 15
        Me.TxtCGSTNo.MaxValue = 999999999999999.0R
        Me.TxtCGSTNo.MinValue = 0R
        Me.TxtCGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtCGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCGSTNo.Name = "TxtCGSTNo"
        Me.TxtCGSTNo.OpenHelpUp = False
        Me.TxtCGSTNo.PinCode = False
        Me.TxtCGSTNo.Size = New System.Drawing.Size(178, 20)
        Me.TxtCGSTNo.TabIndex = 367
        Me.TxtCGSTNo.TableName = ""
        '
        'TxtCParty
        '
        Me.TxtCParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCParty.AllowHelp = False
        Me.TxtCParty.AllowsNegative = False
        Me.TxtCParty.AllowsSpaces = True
        Me.TxtCParty.AllowType = False
        Me.TxtCParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtCParty.CharCase = True
        Me.TxtCParty.conStr = Nothing
        Me.TxtCParty.DecimalsPlaces = CType(0, Short)
        Me.TxtCParty.EnableHelpButton = False
        Me.TxtCParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCParty.ForeColor = System.Drawing.Color.Black
        Me.TxtCParty.HasParentCntrl = True
        Me.TxtCParty.HelpFieldName = ""
        Me.TxtCParty.HelpImage = Nothing
        Me.TxtCParty.HelpKeyField = ""
        Me.TxtCParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCParty.Location = New System.Drawing.Point(101, 3)
        Me.TxtCParty.MaxValue = 999999999999999.0R
        Me.TxtCParty.MinValue = 0R
        Me.TxtCParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtCParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCParty.Name = "TxtCParty"
        Me.TxtCParty.OpenHelpUp = False
        Me.TxtCParty.PinCode = False
        Me.TxtCParty.Size = New System.Drawing.Size(161, 20)
        Me.TxtCParty.TabIndex = 365
        Me.TxtCParty.TableName = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(798, 18)
        Me.Label14.TabIndex = 515
        Me.Label14.Text = "INVOICE DETAIL"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = False
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.ChkAll = Nothing
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = "TYPE=1"
        Me.TxtAgentNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtAgentNm.DbGridHeadText = New String() {"Agent A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Acess
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = ""
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(485, 25)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = True
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(162, 21)
        Me.TxtAgentNm.TabIndex = 10
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.BackColor = System.Drawing.Color.Transparent
        Me.LblAGENT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAGENT.Location = New System.Drawing.Point(439, 28)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(38, 15)
        Me.LblAGENT.TabIndex = 514
        Me.LblAGENT.Text = "Agent"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(287, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 15)
        Me.Label3.TabIndex = 512
        Me.Label3.Text = "Taxes"
        '
        'CboTaxes
        '
        Me.CboTaxes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTaxes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTaxes.FormattingEnabled = True
        Me.CboTaxes.Items.AddRange(New Object() {"Internal", "External"})
        Me.CboTaxes.Location = New System.Drawing.Point(351, 50)
        Me.CboTaxes.Name = "CboTaxes"
        Me.CboTaxes.Size = New System.Drawing.Size(71, 23)
        Me.CboTaxes.TabIndex = 9
        '
        'PnlGoodsEnt
        '
        Me.PnlGoodsEnt.BackColor = System.Drawing.Color.OldLace
        Me.PnlGoodsEnt.Controls.Add(Me.LblGSTRate)
        Me.PnlGoodsEnt.Controls.Add(Me.Label13)
        Me.PnlGoodsEnt.Controls.Add(Me.Label16)
        Me.PnlGoodsEnt.Controls.Add(Me.LblUnit)
        Me.PnlGoodsEnt.Controls.Add(Me.Label19)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodsEnt.Location = New System.Drawing.Point(0, 108)
        Me.PnlGoodsEnt.Name = "PnlGoodsEnt"
        Me.PnlGoodsEnt.Size = New System.Drawing.Size(799, 53)
        Me.PnlGoodsEnt.TabIndex = 20
        Me.PnlGoodsEnt.TabStop = True
        '
        'LblGSTRate
        '
        Me.LblGSTRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate.Location = New System.Drawing.Point(413, 27)
        Me.LblGSTRate.Name = "LblGSTRate"
        Me.LblGSTRate.Size = New System.Drawing.Size(52, 21)
        Me.LblGSTRate.TabIndex = 432
        Me.LblGSTRate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(416, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 15)
        Me.Label13.TabIndex = 431
        Me.Label13.Text = "GST @"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(500, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 15)
        Me.Label16.TabIndex = 361
        Me.Label16.Text = "Unit"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUnit
        '
        Me.LblUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.Location = New System.Drawing.Point(477, 27)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(74, 21)
        Me.LblUnit.TabIndex = 360
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 15)
        Me.Label19.TabIndex = 359
        Me.Label19.Text = "Goods Name"
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper_Case
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharCase = True
        Me.TxtGoodsNm.ChkAll = Nothing
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = ""
        Me.TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtGoodsNm.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ms_Acess2
        Me.TxtGoodsNm.DbTableName = "GGOODS"
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.GrdHlp = Nothing
        Me.TxtGoodsNm.GridAllowSorted = True
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = ""
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = ""
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(10, 27)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric_With_Spaces
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = True
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(381, 21)
        Me.TxtGoodsNm.TabIndex = 1
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
        '
        'LblExpFormat
        '
        Me.LblExpFormat.AutoSize = True
        Me.LblExpFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExpFormat.Location = New System.Drawing.Point(287, 28)
        Me.LblExpFormat.Name = "LblExpFormat"
        Me.LblExpFormat.Size = New System.Drawing.Size(46, 15)
        Me.LblExpFormat.TabIndex = 351
        Me.LblExpFormat.Text = "Format"
        '
        'CboExpFormat
        '
        Me.CboExpFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboExpFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboExpFormat.FormattingEnabled = True
        Me.CboExpFormat.Items.AddRange(New Object() {"B2B", "B2C"})
        Me.CboExpFormat.Location = New System.Drawing.Point(351, 24)
        Me.CboExpFormat.Name = "CboExpFormat"
        Me.CboExpFormat.Size = New System.Drawing.Size(71, 23)
        Me.CboExpFormat.TabIndex = 8
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 28)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 15)
        Me.Label37.TabIndex = 281
        Me.Label37.Text = "Invoice Type"
        '
        'CboInvType
        '
        Me.CboInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvType.FormattingEnabled = True
        Me.CboInvType.Items.AddRange(New Object() {"Tax Invoice", "Bill of Supply", "Export", "Deemed Export", "Nil Rated", "Non-GST", "Zero Rated", "SEZ", "Other"})
        Me.CboInvType.Location = New System.Drawing.Point(107, 24)
        Me.CboInvType.Name = "CboInvType"
        Me.CboInvType.Size = New System.Drawing.Size(132, 23)
        Me.CboInvType.TabIndex = 2
        '
        'cboPplace
        '
        Me.cboPplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPplace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPplace.FormattingEnabled = True
        Me.cboPplace.Items.AddRange(New Object() {""})
        Me.cboPplace.Location = New System.Drawing.Point(392, 80)
        Me.cboPplace.Name = "cboPplace"
        Me.cboPplace.Size = New System.Drawing.Size(171, 23)
        Me.cboPplace.TabIndex = 5
        Me.cboPplace.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(288, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 15)
        Me.Label11.TabIndex = 345
        Me.Label11.Text = "Place of supply"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 15)
        Me.Label12.TabIndex = 344
        Me.Label12.Text = "GST No."
        '
        'LblPGstNo
        '
        Me.LblPGstNo.BackColor = System.Drawing.Color.White
        Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblPGstNo.Location = New System.Drawing.Point(104, 81)
        Me.LblPGstNo.Name = "LblPGstNo"
        Me.LblPGstNo.Size = New System.Drawing.Size(120, 21)
        Me.LblPGstNo.TabIndex = 343
        Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBTYPE.Location = New System.Drawing.Point(15, 54)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(32, 15)
        Me.LblBTYPE.TabIndex = 116
        Me.LblBTYPE.Text = "Type"
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"select", "IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(107, 50)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 3
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(771, 2)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(29, 26)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Text_Only_With_Image
        Me.BtnBack.TabIndex = 51
        Me.BtnBack.Text = "X"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'LblAccName
        '
        Me.LblAccName.BackColor = System.Drawing.Color.Gainsboro
        Me.LblAccName.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAccName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAccName.Location = New System.Drawing.Point(0, 0)
        Me.LblAccName.Name = "LblAccName"
        Me.LblAccName.Size = New System.Drawing.Size(800, 29)
        Me.LblAccName.TabIndex = 99
        Me.LblAccName.Text = "Auto Entry"
        Me.LblAccName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlRecord
        '
        Me.PnlRecord.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlRecord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRecord.Controls.Add(Me.LblTotRec)
        Me.PnlRecord.Controls.Add(Me.BtnSaveRec)
        Me.PnlRecord.Controls.Add(Me.DgRec)
        Me.PnlRecord.Location = New System.Drawing.Point(533, 31)
        Me.PnlRecord.Name = "PnlRecord"
        Me.PnlRecord.Size = New System.Drawing.Size(267, 486)
        Me.PnlRecord.TabIndex = 289
        Me.PnlRecord.Visible = False
        '
        'LblTotRec
        '
        Me.LblTotRec.AutoSize = True
        Me.LblTotRec.BackColor = System.Drawing.Color.LightCyan
        Me.LblTotRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotRec.Location = New System.Drawing.Point(7, 463)
        Me.LblTotRec.Name = "LblTotRec"
        Me.LblTotRec.Size = New System.Drawing.Size(59, 15)
        Me.LblTotRec.TabIndex = 514
        Me.LblTotRec.Text = "0 records"
        '
        'BtnSaveRec
        '
        Me.BtnSaveRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSaveRec.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSaveRec.FlatAppearance.BorderSize = 2
        Me.BtnSaveRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveRec.ForeColor = System.Drawing.Color.Maroon
        Me.BtnSaveRec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSaveRec.ImageKey = "(none)"
        Me.BtnSaveRec.Location = New System.Drawing.Point(218, 456)
        Me.BtnSaveRec.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSaveRec.Name = "BtnSaveRec"
        Me.BtnSaveRec.Size = New System.Drawing.Size(45, 27)
        Me.BtnSaveRec.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Text_Only_With_Image
        Me.BtnSaveRec.TabIndex = 288
        Me.BtnSaveRec.Text = "Save"
        Me.BtnSaveRec.UseVisualStyleBackColor = False
        '
        'DgRec
        '
        Me.DgRec.AllowUserToAddRows = False
        Me.DgRec.AllowUserToResizeRows = False
        Me.DgRec.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgRec.BackgroundColor = System.Drawing.Color.Ivory
        Me.DgRec.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgRec.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgRec.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMark, Me.DgDate, Me.DgAmt})
        Me.DgRec.Location = New System.Drawing.Point(1, -1)
        Me.DgRec.MultiSelect = False
        Me.DgRec.Name = "DgRec"
        Me.DgRec.RowHeadersWidth = 10
        Me.DgRec.RowTemplate.Height = 18
        Me.DgRec.Size = New System.Drawing.Size(262, 455)
        Me.DgRec.TabIndex = 103
        '
        'DgMark
        '
        Me.DgMark.HeaderText = "S"
        Me.DgMark.Name = "DgMark"
        Me.DgMark.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgMark.Width = 30
        '
        'DgDate
        '
        Me.DgDate.DataPropertyName = "Acc"
        Me.DgDate.HeaderText = "Date"
        Me.DgDate.Name = "DgDate"
        Me.DgDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DgAmt
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAmt.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgAmt.HeaderText = "Amount"
        Me.DgAmt.Name = "DgAmt"
        Me.DgAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'pnlAmtType
        '
        Me.pnlAmtType.BackColor = System.Drawing.Color.Azure
        Me.pnlAmtType.Controls.Add(Me.rdTransactionAmt)
        Me.pnlAmtType.Controls.Add(Me.rdTotalAmount)
        Me.pnlAmtType.Location = New System.Drawing.Point(216, 199)
        Me.pnlAmtType.Name = "pnlAmtType"
        Me.pnlAmtType.Size = New System.Drawing.Size(253, 29)
        Me.pnlAmtType.TabIndex = 15
        '
        'rdTransactionAmt
        '
        Me.rdTransactionAmt.AutoSize = True
        Me.rdTransactionAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdTransactionAmt.Location = New System.Drawing.Point(114, 5)
        Me.rdTransactionAmt.Name = "rdTransactionAmt"
        Me.rdTransactionAmt.Size = New System.Drawing.Size(134, 19)
        Me.rdTransactionAmt.TabIndex = 8
        Me.rdTransactionAmt.Text = "Transaction Amount"
        Me.rdTransactionAmt.UseVisualStyleBackColor = True
        '
        'rdTotalAmount
        '
        Me.rdTotalAmount.AutoSize = True
        Me.rdTotalAmount.Checked = True
        Me.rdTotalAmount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdTotalAmount.Location = New System.Drawing.Point(16, 5)
        Me.rdTotalAmount.Name = "rdTotalAmount"
        Me.rdTotalAmount.Size = New System.Drawing.Size(95, 19)
        Me.rdTotalAmount.TabIndex = 7
        Me.rdTotalAmount.TabStop = True
        Me.rdTotalAmount.Text = "Total Amount"
        Me.rdTotalAmount.UseVisualStyleBackColor = True
        '
        'FrmAutoEnt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.LblAccName)
        Me.Controls.Add(Me.PnlCashEntry)
        Me.Controls.Add(Me.PnlRecord)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmAutoEnt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FrmAutoEnt"
        Me.PnlCashEntry.ResumeLayout(False)
        Me.PnlCashEntry.PerformLayout()
        Me.PnlAtoInv.ResumeLayout(False)
        Me.PnlAtoInv.PerformLayout()
        Me.PnlCash.ResumeLayout(False)
        Me.PnlCash.PerformLayout()
        Me.PnlGoodsEnt.ResumeLayout(False)
        Me.PnlGoodsEnt.PerformLayout()
        Me.PnlRecord.ResumeLayout(False)
        Me.PnlRecord.PerformLayout()
        CType(Me.DgRec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAmtType.ResumeLayout(False)
        Me.pnlAmtType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents LblTotRec As System.Windows.Forms.Label
    Friend WithEvents RdAnnaul As System.Windows.Forms.RadioButton
    Friend WithEvents RdPeriod As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAmtType As System.Windows.Forms.Panel
    Friend WithEvents rdTotalAmount As System.Windows.Forms.RadioButton
    Friend WithEvents rdTransactionAmt As System.Windows.Forms.RadioButton
End Class
End Namespace
