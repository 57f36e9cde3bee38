Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GTAXREG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PnlLedgAcc = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.rdAll = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdSemi = New System.Windows.Forms.RadioButton()
        Me.RdDetail = New System.Windows.Forms.RadioButton()
        Me.RdSummary = New System.Windows.Forms.RadioButton()
        Me.PnlOthInOut = New System.Windows.Forms.Panel()
        Me.ChkCash = New System.Windows.Forms.CheckBox()
        Me.ChkBank = New System.Windows.Forms.CheckBox()
        Me.RdIOPaid = New System.Windows.Forms.RadioButton()
        Me.RdIOReceived = New System.Windows.Forms.RadioButton()
        Me.RdOthInOut = New System.Windows.Forms.RadioButton()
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
        Me.RdCExp = New System.Windows.Forms.RadioButton()
        Me.RdExp = New System.Windows.Forms.RadioButton()
        Me.RdAdvPaid = New System.Windows.Forms.RadioButton()
        Me.RdAdvRec = New System.Windows.Forms.RadioButton()
        Me.RdCNote = New System.Windows.Forms.RadioButton()
        Me.RdDNote = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdSALE = New System.Windows.Forms.RadioButton()
        Me.rdPurchase = New System.Windows.Forms.RadioButton()
        Me.ChkGrAmtDs = New System.Windows.Forms.CheckBox()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.ChkUpdtLock = New System.Windows.Forms.CheckBox()
        Me.PnlLedgAcc.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlOthInOut.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlLedgAcc
        '
        Me.PnlLedgAcc.BackColor = System.Drawing.Color.White
        Me.PnlLedgAcc.Controls.Add(Me.ChkUpdtLock)
        Me.PnlLedgAcc.Controls.Add(Me.rdAll)
        Me.PnlLedgAcc.Controls.Add(Me.Panel1)
        Me.PnlLedgAcc.Controls.Add(Me.PnlOthInOut)
        Me.PnlLedgAcc.Controls.Add(Me.RdOthInOut)
        Me.PnlLedgAcc.Controls.Add(Me.Panel3)
        Me.PnlLedgAcc.Controls.Add(Me.Label291)
        Me.PnlLedgAcc.Controls.Add(Me.RdCExp)
        Me.PnlLedgAcc.Controls.Add(Me.RdExp)
        Me.PnlLedgAcc.Controls.Add(Me.RdAdvPaid)
        Me.PnlLedgAcc.Controls.Add(Me.RdAdvRec)
        Me.PnlLedgAcc.Controls.Add(Me.RdCNote)
        Me.PnlLedgAcc.Controls.Add(Me.RdDNote)
        Me.PnlLedgAcc.Controls.Add(Me.Label2)
        Me.PnlLedgAcc.Controls.Add(Me.rdSALE)
        Me.PnlLedgAcc.Controls.Add(Me.rdPurchase)
        Me.PnlLedgAcc.Controls.Add(Me.ChkGrAmtDs)
        Me.PnlLedgAcc.Controls.Add(Me.BtnProceed)
        Me.PnlLedgAcc.DbFieldNames = Nothing
        Me.PnlLedgAcc.DbPassword = ""
        Me.PnlLedgAcc.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.PnlLedgAcc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ADODB
        Me.PnlLedgAcc.DbTableName = ""
        Me.PnlLedgAcc.DesignChngOn = False
        Me.PnlLedgAcc.Location = New System.Drawing.Point(2, 34)
        Me.PnlLedgAcc.Name = "PnlLedgAcc"
        Me.PnlLedgAcc.SetDbFldToQry = False
        Me.PnlLedgAcc.Size = New System.Drawing.Size(797, 483)
        Me.PnlLedgAcc.TabIndex = 102
        '
        'rdAll
        '
        Me.rdAll.AutoSize = True
        Me.rdAll.Location = New System.Drawing.Point(185, 231)
        Me.rdAll.Name = "rdAll"
        Me.rdAll.Size = New System.Drawing.Size(83, 17)
        Me.rdAll.TabIndex = 550
        Me.rdAll.Text = "ALL ABOVE"
        Me.rdAll.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.RdSemi)
        Me.Panel1.Controls.Add(Me.RdDetail)
        Me.Panel1.Controls.Add(Me.RdSummary)
        Me.Panel1.Location = New System.Drawing.Point(369, 179)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 79)
        Me.Panel1.TabIndex = 547
        Me.Panel1.Visible = False
        '
        'RdSemi
        '
        Me.RdSemi.AutoSize = True
        Me.RdSemi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSemi.Location = New System.Drawing.Point(8, 31)
        Me.RdSemi.Name = "RdSemi"
        Me.RdSemi.Size = New System.Drawing.Size(90, 19)
        Me.RdSemi.TabIndex = 4
        Me.RdSemi.Text = "Semi-Detail"
        Me.RdSemi.UseVisualStyleBackColor = True
        '
        'RdDetail
        '
        Me.RdDetail.AutoSize = True
        Me.RdDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDetail.Location = New System.Drawing.Point(8, 57)
        Me.RdDetail.Name = "RdDetail"
        Me.RdDetail.Size = New System.Drawing.Size(57, 19)
        Me.RdDetail.TabIndex = 2
        Me.RdDetail.Text = "Detail"
        Me.RdDetail.UseVisualStyleBackColor = True
        '
        'RdSummary
        '
        Me.RdSummary.AutoSize = True
        Me.RdSummary.Checked = True
        Me.RdSummary.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSummary.Location = New System.Drawing.Point(8, 5)
        Me.RdSummary.Name = "RdSummary"
        Me.RdSummary.Size = New System.Drawing.Size(78, 19)
        Me.RdSummary.TabIndex = 1
        Me.RdSummary.TabStop = True
        Me.RdSummary.Text = "Summary"
        Me.RdSummary.UseVisualStyleBackColor = True
        '
        'PnlOthInOut
        '
        Me.PnlOthInOut.BackColor = System.Drawing.Color.FloralWhite
        Me.PnlOthInOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlOthInOut.Controls.Add(Me.ChkCash)
        Me.PnlOthInOut.Controls.Add(Me.ChkBank)
        Me.PnlOthInOut.Controls.Add(Me.RdIOPaid)
        Me.PnlOthInOut.Controls.Add(Me.RdIOReceived)
        Me.PnlOthInOut.Location = New System.Drawing.Point(480, 179)
        Me.PnlOthInOut.Name = "PnlOthInOut"
        Me.PnlOthInOut.Size = New System.Drawing.Size(135, 80)
        Me.PnlOthInOut.TabIndex = 549
        Me.PnlOthInOut.Visible = False
        '
        'ChkCash
        '
        Me.ChkCash.AutoSize = True
        Me.ChkCash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCash.Location = New System.Drawing.Point(72, 54)
        Me.ChkCash.Name = "ChkCash"
        Me.ChkCash.Size = New System.Drawing.Size(56, 19)
        Me.ChkCash.TabIndex = 4
        Me.ChkCash.Text = "Cash"
        Me.ChkCash.UseVisualStyleBackColor = True
        '
        'ChkBank
        '
        Me.ChkBank.AutoSize = True
        Me.ChkBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBank.Location = New System.Drawing.Point(9, 54)
        Me.ChkBank.Name = "ChkBank"
        Me.ChkBank.Size = New System.Drawing.Size(54, 19)
        Me.ChkBank.TabIndex = 3
        Me.ChkBank.Text = "Bank"
        Me.ChkBank.UseVisualStyleBackColor = True
        '
        'RdIOPaid
        '
        Me.RdIOPaid.AutoSize = True
        Me.RdIOPaid.Checked = True
        Me.RdIOPaid.Location = New System.Drawing.Point(9, 8)
        Me.RdIOPaid.Name = "RdIOPaid"
        Me.RdIOPaid.Size = New System.Drawing.Size(84, 17)
        Me.RdIOPaid.TabIndex = 1
        Me.RdIOPaid.TabStop = True
        Me.RdIOPaid.Text = "PAYMENTS"
        Me.RdIOPaid.UseVisualStyleBackColor = True
        '
        'RdIOReceived
        '
        Me.RdIOReceived.AutoSize = True
        Me.RdIOReceived.Location = New System.Drawing.Point(9, 31)
        Me.RdIOReceived.Name = "RdIOReceived"
        Me.RdIOReceived.Size = New System.Drawing.Size(78, 17)
        Me.RdIOReceived.TabIndex = 2
        Me.RdIOReceived.Text = "RECEIPTS"
        Me.RdIOReceived.UseVisualStyleBackColor = True
        '
        'RdOthInOut
        '
        Me.RdOthInOut.AutoSize = True
        Me.RdOthInOut.Location = New System.Drawing.Point(184, 208)
        Me.RdOthInOut.Name = "RdOthInOut"
        Me.RdOthInOut.Size = New System.Drawing.Size(179, 17)
        Me.RdOthInOut.TabIndex = 548
        Me.RdOthInOut.Text = "OTHER INWARD / OUTWARD"
        Me.RdOthInOut.UseVisualStyleBackColor = True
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
        Me.Panel3.Location = New System.Drawing.Point(184, 271)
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
        Me.Label291.Location = New System.Drawing.Point(119, 271)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(43, 15)
        Me.Label291.TabIndex = 467
        Me.Label291.Text = "Period"
        '
        'RdCExp
        '
        Me.RdCExp.AutoSize = True
        Me.RdCExp.Location = New System.Drawing.Point(184, 185)
        Me.RdCExp.Name = "RdCExp"
        Me.RdCExp.Size = New System.Drawing.Size(149, 17)
        Me.RdCExp.TabIndex = 290
        Me.RdCExp.Text = "CAPITAL EXPENDITURE"
        Me.RdCExp.UseVisualStyleBackColor = True
        '
        'RdExp
        '
        Me.RdExp.AutoSize = True
        Me.RdExp.Location = New System.Drawing.Point(184, 162)
        Me.RdExp.Name = "RdExp"
        Me.RdExp.Size = New System.Drawing.Size(102, 17)
        Me.RdExp.TabIndex = 289
        Me.RdExp.Text = "EXPENDITURE"
        Me.RdExp.UseVisualStyleBackColor = True
        '
        'RdAdvPaid
        '
        Me.RdAdvPaid.AutoSize = True
        Me.RdAdvPaid.Location = New System.Drawing.Point(184, 139)
        Me.RdAdvPaid.Name = "RdAdvPaid"
        Me.RdAdvPaid.Size = New System.Drawing.Size(131, 17)
        Me.RdAdvPaid.TabIndex = 288
        Me.RdAdvPaid.Text = "ADVANCE PAYMENT"
        Me.RdAdvPaid.UseVisualStyleBackColor = True
        '
        'RdAdvRec
        '
        Me.RdAdvRec.AutoSize = True
        Me.RdAdvRec.Location = New System.Drawing.Point(184, 116)
        Me.RdAdvRec.Name = "RdAdvRec"
        Me.RdAdvRec.Size = New System.Drawing.Size(133, 17)
        Me.RdAdvRec.TabIndex = 287
        Me.RdAdvRec.Text = "ADVANCE RECEIVED"
        Me.RdAdvRec.UseVisualStyleBackColor = True
        '
        'RdCNote
        '
        Me.RdCNote.AutoSize = True
        Me.RdCNote.Location = New System.Drawing.Point(184, 93)
        Me.RdCNote.Name = "RdCNote"
        Me.RdCNote.Size = New System.Drawing.Size(98, 17)
        Me.RdCNote.TabIndex = 4
        Me.RdCNote.Text = "CREDIT NOTE"
        Me.RdCNote.UseVisualStyleBackColor = True
        '
        'RdDNote
        '
        Me.RdDNote.AutoSize = True
        Me.RdDNote.Location = New System.Drawing.Point(184, 70)
        Me.RdDNote.Name = "RdDNote"
        Me.RdDNote.Size = New System.Drawing.Size(90, 17)
        Me.RdDNote.TabIndex = 3
        Me.RdDNote.Text = "DEBIT NOTE"
        Me.RdDNote.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(119, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 286
        Me.Label2.Text = "TYPE"
        '
        'rdSALE
        '
        Me.rdSALE.AutoSize = True
        Me.rdSALE.Checked = True
        Me.rdSALE.Location = New System.Drawing.Point(184, 24)
        Me.rdSALE.Name = "rdSALE"
        Me.rdSALE.Size = New System.Drawing.Size(59, 17)
        Me.rdSALE.TabIndex = 1
        Me.rdSALE.TabStop = True
        Me.rdSALE.Text = "SALES"
        Me.rdSALE.UseVisualStyleBackColor = True
        '
        'rdPurchase
        '
        Me.rdPurchase.AutoSize = True
        Me.rdPurchase.Location = New System.Drawing.Point(184, 47)
        Me.rdPurchase.Name = "rdPurchase"
        Me.rdPurchase.Size = New System.Drawing.Size(84, 17)
        Me.rdPurchase.TabIndex = 2
        Me.rdPurchase.Text = "PURCHASE"
        Me.rdPurchase.UseVisualStyleBackColor = True
        '
        'ChkGrAmtDs
        '
        Me.ChkGrAmtDs.AutoSize = True
        Me.ChkGrAmtDs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGrAmtDs.Location = New System.Drawing.Point(122, 406)
        Me.ChkGrAmtDs.Name = "ChkGrAmtDs"
        Me.ChkGrAmtDs.Size = New System.Drawing.Size(355, 19)
        Me.ChkGrAmtDs.TabIndex = 8
        Me.ChkGrAmtDs.Text = "Print Gross Amount, Discount, Additional charges columns ?"
        Me.ChkGrAmtDs.UseVisualStyleBackColor = True
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(664, 387)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 20
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PROCEED"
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
        Me.btn_exit.Location = New System.Drawing.Point(768, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style_No_Gradient_Rounded
        Me.btn_exit.TabIndex = 104
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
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
        Me.LblTitle.TabIndex = 103
        Me.LblTitle.Text = "GST TAX REGISTER"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkUpdtLock
        '
        Me.ChkUpdtLock.AutoSize = True
        Me.ChkUpdtLock.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkUpdtLock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUpdtLock.ForeColor = System.Drawing.Color.Maroon
        Me.ChkUpdtLock.Location = New System.Drawing.Point(490, 308)
        Me.ChkUpdtLock.Name = "ChkUpdtLock"
        Me.ChkUpdtLock.Size = New System.Drawing.Size(109, 48)
        Me.ChkUpdtLock.TabIndex = 551
        Me.ChkUpdtLock.Text = "Lock Entries for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected period  ?"
        Me.ChkUpdtLock.UseVisualStyleBackColor = True
        '
        'GTAXREG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlLedgAcc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GTAXREG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GTAXREG"
        Me.PnlLedgAcc.ResumeLayout(False)
        Me.PnlLedgAcc.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlOthInOut.ResumeLayout(False)
        Me.PnlOthInOut.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlLedgAcc As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
End Class
End Namespace
