Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataRectify
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnRectify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdInvoiceClearance = New System.Windows.Forms.RadioButton()
        Me.rdVerifyDataSet = New System.Windows.Forms.RadioButton()
        Me.rdLedger = New System.Windows.Forms.RadioButton()
        Me.RdAll = New System.Windows.Forms.RadioButton()
        Me.RdInventory = New System.Windows.Forms.RadioButton()
        Me.RdMaster = New System.Windows.Forms.RadioButton()
        Me.RdBalance = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblOpt = New System.Windows.Forms.Label()
        Me.lblcount = New System.Windows.Forms.Label()
        Me.PnlLedgOpt = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkLBal = New System.Windows.Forms.CheckBox()
        Me.ChkLClosBal = New System.Windows.Forms.CheckBox()
        Me.ChkLInvRndOff = New System.Windows.Forms.CheckBox()
        Me.ChkLAdvance = New System.Windows.Forms.CheckBox()
        Me.ChkLExpend = New System.Windows.Forms.CheckBox()
        Me.ChkLTDS = New System.Windows.Forms.CheckBox()
        Me.ChkLInvClrnce = New System.Windows.Forms.CheckBox()
        Me.ChkLCNote = New System.Windows.Forms.CheckBox()
        Me.ChkLDNote = New System.Windows.Forms.CheckBox()
        Me.ChkLSale = New System.Windows.Forms.CheckBox()
        Me.ChkLPurc = New System.Windows.Forms.CheckBox()
        Me.ChkLJour = New System.Windows.Forms.CheckBox()
        Me.ChkLCash = New System.Windows.Forms.CheckBox()
        Me.ChkLBank = New System.Windows.Forms.CheckBox()
        Me.ChkLOpBal = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.PnlLedgOpt.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 33)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "DATA RECTIFIER"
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
        Me.btn_exit.Location = New System.Drawing.Point(770, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'BtnRectify
        '
        Me.BtnRectify.BackColor = System.Drawing.Color.Honeydew
        Me.BtnRectify.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnRectify.FlatAppearance.BorderSize = 2
        Me.BtnRectify.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRectify.ForeColor = System.Drawing.Color.Black
        Me.BtnRectify.ImageKey = "(none)"
        Me.BtnRectify.Location = New System.Drawing.Point(282, 374)
        Me.BtnRectify.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRectify.Name = "BtnRectify"
        Me.BtnRectify.Size = New System.Drawing.Size(224, 59)
        Me.BtnRectify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnRectify.TabIndex = 2
        Me.BtnRectify.Text = "Rectify Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnRectify.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRectify.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Snow
        Me.Panel1.Controls.Add(Me.rdInvoiceClearance)
        Me.Panel1.Controls.Add(Me.rdVerifyDataSet)
        Me.Panel1.Controls.Add(Me.rdLedger)
        Me.Panel1.Controls.Add(Me.RdAll)
        Me.Panel1.Controls.Add(Me.RdInventory)
        Me.Panel1.Controls.Add(Me.RdMaster)
        Me.Panel1.Controls.Add(Me.RdBalance)
        Me.Panel1.Location = New System.Drawing.Point(282, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 233)
        Me.Panel1.TabIndex = 1
        '
        'rdInvoiceClearance
        '
        Me.rdInvoiceClearance.AutoSize = True
        Me.rdInvoiceClearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdInvoiceClearance.ForeColor = System.Drawing.Color.Black
        Me.rdInvoiceClearance.Location = New System.Drawing.Point(24, 123)
        Me.rdInvoiceClearance.Name = "rdInvoiceClearance"
        Me.rdInvoiceClearance.Size = New System.Drawing.Size(178, 19)
        Me.rdInvoiceClearance.TabIndex = 7
        Me.rdInvoiceClearance.Text = "GST Invoice Clearance Data"
        Me.rdInvoiceClearance.UseVisualStyleBackColor = True
        '
        'rdVerifyDataSet
        '
        Me.rdVerifyDataSet.AutoSize = True
        Me.rdVerifyDataSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdVerifyDataSet.ForeColor = System.Drawing.Color.Black
        Me.rdVerifyDataSet.Location = New System.Drawing.Point(24, 189)
        Me.rdVerifyDataSet.Name = "rdVerifyDataSet"
        Me.rdVerifyDataSet.Size = New System.Drawing.Size(141, 19)
        Me.rdVerifyDataSet.TabIndex = 6
        Me.rdVerifyDataSet.Text = "Database Verification"
        Me.rdVerifyDataSet.UseVisualStyleBackColor = True
        '
        'rdLedger
        '
        Me.rdLedger.AutoSize = True
        Me.rdLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdLedger.ForeColor = System.Drawing.Color.Black
        Me.rdLedger.Location = New System.Drawing.Point(24, 72)
        Me.rdLedger.Name = "rdLedger"
        Me.rdLedger.Size = New System.Drawing.Size(93, 19)
        Me.rdLedger.TabIndex = 5
        Me.rdLedger.Text = "Ledger Data"
        Me.rdLedger.UseVisualStyleBackColor = True
        '
        'RdAll
        '
        Me.RdAll.AutoSize = True
        Me.RdAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAll.Location = New System.Drawing.Point(24, 148)
        Me.RdAll.Name = "RdAll"
        Me.RdAll.Size = New System.Drawing.Size(67, 19)
        Me.RdAll.TabIndex = 4
        Me.RdAll.Text = "All Data"
        Me.RdAll.UseVisualStyleBackColor = True
        '
        'RdInventory
        '
        Me.RdInventory.AutoSize = True
        Me.RdInventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdInventory.ForeColor = System.Drawing.Color.Black
        Me.RdInventory.Location = New System.Drawing.Point(24, 99)
        Me.RdInventory.Name = "RdInventory"
        Me.RdInventory.Size = New System.Drawing.Size(102, 19)
        Me.RdInventory.TabIndex = 3
        Me.RdInventory.Text = "Inventory Data"
        Me.RdInventory.UseVisualStyleBackColor = True
        '
        'RdMaster
        '
        Me.RdMaster.AutoSize = True
        Me.RdMaster.Checked = True
        Me.RdMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMaster.ForeColor = System.Drawing.Color.Black
        Me.RdMaster.Location = New System.Drawing.Point(24, 18)
        Me.RdMaster.Name = "RdMaster"
        Me.RdMaster.Size = New System.Drawing.Size(92, 19)
        Me.RdMaster.TabIndex = 1
        Me.RdMaster.TabStop = True
        Me.RdMaster.Text = "Master Data"
        Me.RdMaster.UseVisualStyleBackColor = True
        '
        'RdBalance
        '
        Me.RdBalance.AutoSize = True
        Me.RdBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBalance.ForeColor = System.Drawing.Color.Black
        Me.RdBalance.Location = New System.Drawing.Point(24, 45)
        Me.RdBalance.Name = "RdBalance"
        Me.RdBalance.Size = New System.Drawing.Size(122, 19)
        Me.RdBalance.TabIndex = 2
        Me.RdBalance.Text = "Account Balances"
        Me.RdBalance.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(64, 474)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(673, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 536
        Me.ProgressBar1.Visible = False
        '
        'LblOpt
        '
        Me.LblOpt.BackColor = System.Drawing.Color.LightYellow
        Me.LblOpt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOpt.Location = New System.Drawing.Point(282, 446)
        Me.LblOpt.Name = "LblOpt"
        Me.LblOpt.Size = New System.Drawing.Size(224, 23)
        Me.LblOpt.TabIndex = 535
        Me.LblOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblOpt.Visible = False
        '
        'lblcount
        '
        Me.lblcount.BackColor = System.Drawing.Color.MintCream
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.Location = New System.Drawing.Point(616, 446)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(121, 23)
        Me.lblcount.TabIndex = 537
        Me.lblcount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlLedgOpt
        '
        Me.PnlLedgOpt.BackColor = System.Drawing.Color.White
        Me.PnlLedgOpt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlLedgOpt.Controls.Add(Me.Label1)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLBal)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLClosBal)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLInvRndOff)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLAdvance)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLExpend)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLTDS)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLInvClrnce)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLCNote)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLDNote)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLSale)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLPurc)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLJour)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLCash)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLBank)
        Me.PnlLedgOpt.Controls.Add(Me.ChkLOpBal)
        Me.PnlLedgOpt.Location = New System.Drawing.Point(512, 55)
        Me.PnlLedgOpt.Name = "PnlLedgOpt"
        Me.PnlLedgOpt.Size = New System.Drawing.Size(155, 378)
        Me.PnlLedgOpt.TabIndex = 538
        Me.PnlLedgOpt.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 19)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "OPTION"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkLBal
        '
        Me.ChkLBal.AutoSize = True
        Me.ChkLBal.Checked = True
        Me.ChkLBal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLBal.Location = New System.Drawing.Point(16, 49)
        Me.ChkLBal.Name = "ChkLBal"
        Me.ChkLBal.Size = New System.Drawing.Size(113, 19)
        Me.ChkLBal.TabIndex = 14
        Me.ChkLBal.Text = "Ledger Balance"
        Me.ChkLBal.UseVisualStyleBackColor = True
        '
        'ChkLClosBal
        '
        Me.ChkLClosBal.AutoSize = True
        Me.ChkLClosBal.Checked = True
        Me.ChkLClosBal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLClosBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLClosBal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChkLClosBal.Location = New System.Drawing.Point(16, 348)
        Me.ChkLClosBal.Name = "ChkLClosBal"
        Me.ChkLClosBal.Size = New System.Drawing.Size(114, 19)
        Me.ChkLClosBal.TabIndex = 13
        Me.ChkLClosBal.Text = "Closing balance"
        Me.ChkLClosBal.UseVisualStyleBackColor = True
        '
        'ChkLInvRndOff
        '
        Me.ChkLInvRndOff.AutoSize = True
        Me.ChkLInvRndOff.Checked = True
        Me.ChkLInvRndOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLInvRndOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLInvRndOff.Location = New System.Drawing.Point(16, 325)
        Me.ChkLInvRndOff.Name = "ChkLInvRndOff"
        Me.ChkLInvRndOff.Size = New System.Drawing.Size(117, 19)
        Me.ChkLInvRndOff.TabIndex = 12
        Me.ChkLInvRndOff.Text = "Invoice Roundoff"
        Me.ChkLInvRndOff.UseVisualStyleBackColor = True
        '
        'ChkLAdvance
        '
        Me.ChkLAdvance.AutoSize = True
        Me.ChkLAdvance.Checked = True
        Me.ChkLAdvance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLAdvance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLAdvance.Location = New System.Drawing.Point(16, 302)
        Me.ChkLAdvance.Name = "ChkLAdvance"
        Me.ChkLAdvance.Size = New System.Drawing.Size(72, 19)
        Me.ChkLAdvance.TabIndex = 11
        Me.ChkLAdvance.Text = "Advance"
        Me.ChkLAdvance.UseVisualStyleBackColor = True
        '
        'ChkLExpend
        '
        Me.ChkLExpend.AutoSize = True
        Me.ChkLExpend.Checked = True
        Me.ChkLExpend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLExpend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLExpend.Location = New System.Drawing.Point(16, 279)
        Me.ChkLExpend.Name = "ChkLExpend"
        Me.ChkLExpend.Size = New System.Drawing.Size(92, 19)
        Me.ChkLExpend.TabIndex = 10
        Me.ChkLExpend.Text = "Expenditure"
        Me.ChkLExpend.UseVisualStyleBackColor = True
        '
        'ChkLTDS
        '
        Me.ChkLTDS.AutoSize = True
        Me.ChkLTDS.Checked = True
        Me.ChkLTDS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLTDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLTDS.Location = New System.Drawing.Point(16, 256)
        Me.ChkLTDS.Name = "ChkLTDS"
        Me.ChkLTDS.Size = New System.Drawing.Size(83, 19)
        Me.ChkLTDS.TabIndex = 9
        Me.ChkLTDS.Text = "TDS detail"
        Me.ChkLTDS.UseVisualStyleBackColor = True
        '
        'ChkLInvClrnce
        '
        Me.ChkLInvClrnce.AutoSize = True
        Me.ChkLInvClrnce.Checked = True
        Me.ChkLInvClrnce.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLInvClrnce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLInvClrnce.Location = New System.Drawing.Point(16, 233)
        Me.ChkLInvClrnce.Name = "ChkLInvClrnce"
        Me.ChkLInvClrnce.Size = New System.Drawing.Size(82, 19)
        Me.ChkLInvClrnce.TabIndex = 8
        Me.ChkLInvClrnce.Text = "Clearance"
        Me.ChkLInvClrnce.UseVisualStyleBackColor = True
        '
        'ChkLCNote
        '
        Me.ChkLCNote.AutoSize = True
        Me.ChkLCNote.Checked = True
        Me.ChkLCNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLCNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLCNote.Location = New System.Drawing.Point(16, 210)
        Me.ChkLCNote.Name = "ChkLCNote"
        Me.ChkLCNote.Size = New System.Drawing.Size(87, 19)
        Me.ChkLCNote.TabIndex = 7
        Me.ChkLCNote.Text = "Credit Note"
        Me.ChkLCNote.UseVisualStyleBackColor = True
        '
        'ChkLDNote
        '
        Me.ChkLDNote.AutoSize = True
        Me.ChkLDNote.Checked = True
        Me.ChkLDNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLDNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLDNote.Location = New System.Drawing.Point(16, 187)
        Me.ChkLDNote.Name = "ChkLDNote"
        Me.ChkLDNote.Size = New System.Drawing.Size(84, 19)
        Me.ChkLDNote.TabIndex = 6
        Me.ChkLDNote.Text = "Debit Note"
        Me.ChkLDNote.UseVisualStyleBackColor = True
        '
        'ChkLSale
        '
        Me.ChkLSale.AutoSize = True
        Me.ChkLSale.Checked = True
        Me.ChkLSale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLSale.Location = New System.Drawing.Point(16, 164)
        Me.ChkLSale.Name = "ChkLSale"
        Me.ChkLSale.Size = New System.Drawing.Size(57, 19)
        Me.ChkLSale.TabIndex = 5
        Me.ChkLSale.Text = "Sales"
        Me.ChkLSale.UseVisualStyleBackColor = True
        '
        'ChkLPurc
        '
        Me.ChkLPurc.AutoSize = True
        Me.ChkLPurc.Checked = True
        Me.ChkLPurc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLPurc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLPurc.Location = New System.Drawing.Point(16, 141)
        Me.ChkLPurc.Name = "ChkLPurc"
        Me.ChkLPurc.Size = New System.Drawing.Size(78, 19)
        Me.ChkLPurc.TabIndex = 4
        Me.ChkLPurc.Text = "Purchase"
        Me.ChkLPurc.UseVisualStyleBackColor = True
        '
        'ChkLJour
        '
        Me.ChkLJour.AutoSize = True
        Me.ChkLJour.Checked = True
        Me.ChkLJour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLJour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLJour.Location = New System.Drawing.Point(16, 118)
        Me.ChkLJour.Name = "ChkLJour"
        Me.ChkLJour.Size = New System.Drawing.Size(113, 19)
        Me.ChkLJour.TabIndex = 3
        Me.ChkLJour.Text = "Journal voucher"
        Me.ChkLJour.UseVisualStyleBackColor = True
        '
        'ChkLCash
        '
        Me.ChkLCash.AutoSize = True
        Me.ChkLCash.Checked = True
        Me.ChkLCash.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLCash.Location = New System.Drawing.Point(16, 95)
        Me.ChkLCash.Name = "ChkLCash"
        Me.ChkLCash.Size = New System.Drawing.Size(54, 19)
        Me.ChkLCash.TabIndex = 2
        Me.ChkLCash.Text = "Cash"
        Me.ChkLCash.UseVisualStyleBackColor = True
        '
        'ChkLBank
        '
        Me.ChkLBank.AutoSize = True
        Me.ChkLBank.Checked = True
        Me.ChkLBank.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLBank.Location = New System.Drawing.Point(16, 72)
        Me.ChkLBank.Name = "ChkLBank"
        Me.ChkLBank.Size = New System.Drawing.Size(54, 19)
        Me.ChkLBank.TabIndex = 1
        Me.ChkLBank.Text = "Bank"
        Me.ChkLBank.UseVisualStyleBackColor = True
        '
        'ChkLOpBal
        '
        Me.ChkLOpBal.AutoSize = True
        Me.ChkLOpBal.Checked = True
        Me.ChkLOpBal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLOpBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ChkLOpBal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChkLOpBal.Location = New System.Drawing.Point(16, 26)
        Me.ChkLOpBal.Name = "ChkLOpBal"
        Me.ChkLOpBal.Size = New System.Drawing.Size(120, 19)
        Me.ChkLOpBal.TabIndex = 0
        Me.ChkLOpBal.Text = "Opening balance"
        Me.ChkLOpBal.UseVisualStyleBackColor = True
        '
        'DataRectify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlLedgOpt)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.LblOpt)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnRectify)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "DataRectify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlLedgOpt.ResumeLayout(False)
        Me.PnlLedgOpt.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblTitle As Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnRectify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents RdMaster As Windows.Forms.RadioButton
    Friend WithEvents RdBalance As Windows.Forms.RadioButton
    Friend WithEvents RdAll As Windows.Forms.RadioButton
End Class
End Namespace
