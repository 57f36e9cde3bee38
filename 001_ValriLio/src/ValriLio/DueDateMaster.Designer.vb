Namespace ValriLio
Partial Class DueDateMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnMin = New System.Windows.Forms.Button()
        Me.LblHeader = New System.Windows.Forms.Label()
        Me.pnlRegular = New System.Windows.Forms.Panel()
        Me.lblIIF2 = New System.Windows.Forms.Label()
        Me.lblIIF1 = New System.Windows.Forms.Label()
        Me.lblIIF11 = New System.Windows.Forms.Label()
        Me.lblIIF10 = New System.Windows.Forms.Label()
        Me.lblIIF8 = New System.Windows.Forms.Label()
        Me.lblIIF7 = New System.Windows.Forms.Label()
        Me.lblIIF5 = New System.Windows.Forms.Label()
        Me.lblIIF4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdMonthly = New System.Windows.Forms.RadioButton()
        Me.RdQrt = New System.Windows.Forms.RadioButton()
        Me.LblPeriodatSiteQ4 = New System.Windows.Forms.Label()
        Me.LblPeriodatSiteQ3 = New System.Windows.Forms.Label()
        Me.LblPeriodatSiteQ2 = New System.Windows.Forms.Label()
        Me.LblPeriodatSiteQ1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAutoFillDateComposite = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.dtITC4DueQ4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtITC4DueQ3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtITC4DueQ2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtITC4DueQ1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt3BDue3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue12 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue11 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue10 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue9 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue8 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue7 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue6 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due14 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due13 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due12 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due11 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due10 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due9 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due8 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due7 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due6 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue5 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt3BDue4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due5 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dt1Due4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblMarch = New System.Windows.Forms.Label()
        Me.LblFebruary = New System.Windows.Forms.Label()
        Me.LblJanuary = New System.Windows.Forms.Label()
        Me.LblDecember = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblNovember = New System.Windows.Forms.Label()
        Me.LblOctober = New System.Windows.Forms.Label()
        Me.LblAugust = New System.Windows.Forms.Label()
        Me.LblJuly = New System.Windows.Forms.Label()
        Me.LblJune = New System.Windows.Forms.Label()
        Me.Lblmay = New System.Windows.Forms.Label()
        Me.LblApril = New System.Windows.Forms.Label()
        Me.LblSeptmber = New System.Windows.Forms.Label()
        Me.btnSaveComposite = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlAssType = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbAssType = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtPartyState = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPartyName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPartyGSTIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.dtCmp08Anl = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtCmp08DueQ1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtCmp08DueQ2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dtCmp08DueQ3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dtCmp08DueQ4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlComposite = New System.Windows.Forms.Panel()
        Me.pnlRegular.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlAssType.SuspendLayout()
        Me.pnlComposite.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.White
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(766, 4)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(W_R3B_M1_APL_O, W_R1_M1_APL_O)
        Me.BtnClose.TabIndex = 544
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
        Me.BtnMin.Location = New System.Drawing.Point(4, 2)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Size = New System.Drawing.Size(W_R3B_M1_APL_O, W_R1_M1_APL_O)
        Me.BtnMin.TabIndex = 543
        Me.BtnMin.TabStop = False
        Me.BtnMin.Text = "--"
        Me.BtnMin.UseVisualStyleBackColor = False
        Me.BtnMin.Visible = False
        '
        'LblHeader
        '
        Me.LblHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.ForeColor = System.Drawing.Color.Black
        Me.LblHeader.Location = New System.Drawing.Point(0, 0)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(796, 29)
        Me.LblHeader.TabIndex = 542
        Me.LblHeader.Text = "GST RETURN DUE DATE & RETURN PERIOD MASTER"
        Me.LblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblHeader.UseMnemonic = False
        '
        'pnlRegular
        '
        Me.pnlRegular.BackColor = System.Drawing.Color.White
        Me.pnlRegular.Controls.Add(Me.lblIIF2)
        Me.pnlRegular.Controls.Add(Me.lblIIF1)
        Me.pnlRegular.Controls.Add(Me.lblIIF11)
        Me.pnlRegular.Controls.Add(Me.lblIIF10)
        Me.pnlRegular.Controls.Add(Me.lblIIF8)
        Me.pnlRegular.Controls.Add(Me.lblIIF7)
        Me.pnlRegular.Controls.Add(Me.lblIIF5)
        Me.pnlRegular.Controls.Add(Me.lblIIF4)
        Me.pnlRegular.Controls.Add(Me.Label15)
        Me.pnlRegular.Controls.Add(Me.Label14)
        Me.pnlRegular.Controls.Add(Me.Panel1)
        Me.pnlRegular.Controls.Add(Me.LblPeriodatSiteQ4)
        Me.pnlRegular.Controls.Add(Me.LblPeriodatSiteQ3)
        Me.pnlRegular.Controls.Add(Me.LblPeriodatSiteQ2)
        Me.pnlRegular.Controls.Add(Me.LblPeriodatSiteQ1)
        Me.pnlRegular.Controls.Add(Me.Label9)
        Me.pnlRegular.Controls.Add(Me.Label2)
        Me.pnlRegular.Controls.Add(Me.Label5)
        Me.pnlRegular.Controls.Add(Me.Label6)
        Me.pnlRegular.Controls.Add(Me.Label8)
        Me.pnlRegular.Controls.Add(Me.btnAutoFillDateComposite)
        Me.pnlRegular.Controls.Add(Me.dtITC4DueQ4)
        Me.pnlRegular.Controls.Add(Me.dtITC4DueQ3)
        Me.pnlRegular.Controls.Add(Me.dtITC4DueQ2)
        Me.pnlRegular.Controls.Add(Me.dtITC4DueQ1)
        Me.pnlRegular.Controls.Add(Me.Label4)
        Me.pnlRegular.Controls.Add(Me.dt3BDue3)
        Me.pnlRegular.Controls.Add(Me.dt3BDue2)
        Me.pnlRegular.Controls.Add(Me.dt3BDue1)
        Me.pnlRegular.Controls.Add(Me.dt3BDue12)
        Me.pnlRegular.Controls.Add(Me.dt3BDue11)
        Me.pnlRegular.Controls.Add(Me.dt3BDue10)
        Me.pnlRegular.Controls.Add(Me.dt3BDue9)
        Me.pnlRegular.Controls.Add(Me.dt3BDue8)
        Me.pnlRegular.Controls.Add(Me.dt3BDue7)
        Me.pnlRegular.Controls.Add(Me.dt3BDue6)
        Me.pnlRegular.Controls.Add(Me.dt1Due14)
        Me.pnlRegular.Controls.Add(Me.dt1Due13)
        Me.pnlRegular.Controls.Add(Me.dt1Due3)
        Me.pnlRegular.Controls.Add(Me.dt1Due2)
        Me.pnlRegular.Controls.Add(Me.dt1Due1)
        Me.pnlRegular.Controls.Add(Me.dt1Due12)
        Me.pnlRegular.Controls.Add(Me.dt1Due11)
        Me.pnlRegular.Controls.Add(Me.dt1Due10)
        Me.pnlRegular.Controls.Add(Me.dt1Due9)
        Me.pnlRegular.Controls.Add(Me.dt1Due8)
        Me.pnlRegular.Controls.Add(Me.dt1Due7)
        Me.pnlRegular.Controls.Add(Me.dt1Due6)
        Me.pnlRegular.Controls.Add(Me.dt3BDue5)
        Me.pnlRegular.Controls.Add(Me.dt3BDue4)
        Me.pnlRegular.Controls.Add(Me.dt1Due5)
        Me.pnlRegular.Controls.Add(Me.dt1Due4)
        Me.pnlRegular.Controls.Add(Me.Label3)
        Me.pnlRegular.Controls.Add(Me.Label23)
        Me.pnlRegular.Controls.Add(Me.Label18)
        Me.pnlRegular.Controls.Add(Me.Label17)
        Me.pnlRegular.Controls.Add(Me.LblMarch)
        Me.pnlRegular.Controls.Add(Me.LblFebruary)
        Me.pnlRegular.Controls.Add(Me.LblJanuary)
        Me.pnlRegular.Controls.Add(Me.LblDecember)
        Me.pnlRegular.Controls.Add(Me.Label1)
        Me.pnlRegular.Controls.Add(Me.LblNovember)
        Me.pnlRegular.Controls.Add(Me.LblOctober)
        Me.pnlRegular.Controls.Add(Me.LblAugust)
        Me.pnlRegular.Controls.Add(Me.LblJuly)
        Me.pnlRegular.Controls.Add(Me.LblJune)
        Me.pnlRegular.Controls.Add(Me.Lblmay)
        Me.pnlRegular.Controls.Add(Me.LblApril)
        Me.pnlRegular.Controls.Add(Me.LblSeptmber)
        Me.pnlRegular.Location = New System.Drawing.Point(-1, 86)
        Me.pnlRegular.Name = "pnlRegular"
        Me.pnlRegular.Size = New System.Drawing.Size(798, 385)
        Me.pnlRegular.TabIndex = 551
        Me.pnlRegular.Visible = False
        '
        'lblIIF2
        '
        Me.lblIIF2.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF2.Location = New System.Drawing.Point(277, 280)
        Me.lblIIF2.Name = "lblIIF2"
        Me.lblIIF2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF2.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF2.TabIndex = 671
        Me.lblIIF2.Text = "IFF"
        Me.lblIIF2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF2.Visible = False
        '
        'lblIIF1
        '
        Me.lblIIF1.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF1.Location = New System.Drawing.Point(277, 256)
        Me.lblIIF1.Name = "lblIIF1"
        Me.lblIIF1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF1.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF1.TabIndex = 670
        Me.lblIIF1.Text = "IFF"
        Me.lblIIF1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF1.Visible = False
        '
        'lblIIF11
        '
        Me.lblIIF11.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF11.Location = New System.Drawing.Point(277, 208)
        Me.lblIIF11.Name = "lblIIF11"
        Me.lblIIF11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF11.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF11.TabIndex = 669
        Me.lblIIF11.Text = "IFF"
        Me.lblIIF11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF11.Visible = False
        '
        'lblIIF10
        '
        Me.lblIIF10.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF10.Location = New System.Drawing.Point(277, 184)
        Me.lblIIF10.Name = "lblIIF10"
        Me.lblIIF10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF10.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF10.TabIndex = 668
        Me.lblIIF10.Text = "IFF"
        Me.lblIIF10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF10.Visible = False
        '
        'lblIIF8
        '
        Me.lblIIF8.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF8.Location = New System.Drawing.Point(277, 136)
        Me.lblIIF8.Name = "lblIIF8"
        Me.lblIIF8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF8.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF8.TabIndex = 667
        Me.lblIIF8.Text = "IFF"
        Me.lblIIF8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF8.Visible = False
        '
        'lblIIF7
        '
        Me.lblIIF7.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF7.Location = New System.Drawing.Point(277, 112)
        Me.lblIIF7.Name = "lblIIF7"
        Me.lblIIF7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF7.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF7.TabIndex = 666
        Me.lblIIF7.Text = "IFF"
        Me.lblIIF7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF7.Visible = False
        '
        'lblIIF5
        '
        Me.lblIIF5.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF5.Location = New System.Drawing.Point(277, 64)
        Me.lblIIF5.Name = "lblIIF5"
        Me.lblIIF5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF5.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF5.TabIndex = 665
        Me.lblIIF5.Text = "IFF"
        Me.lblIIF5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF5.Visible = False
        '
        'lblIIF4
        '
        Me.lblIIF4.BackColor = System.Drawing.Color.MistyRose
        Me.lblIIF4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIIF4.Location = New System.Drawing.Point(277, 40)
        Me.lblIIF4.Name = "lblIIF4"
        Me.lblIIF4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblIIF4.Size = New System.Drawing.Size(30, W_R3B_M2_APL)
        Me.lblIIF4.TabIndex = 664
        Me.lblIIF4.Text = "IFF"
        Me.lblIIF4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIIF4.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(407, W_R3B_M2_APL)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label15.Size = New System.Drawing.Size(95, W_R3B_M2_DD_O)
        Me.Label15.TabIndex = 663
        Me.Label15.Text = "DEFAULT PERIOD"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(323, W_R1_M3_DD_O)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label14.Size = New System.Drawing.Size(60, W_R1_M1_APL_O)
        Me.Label14.TabIndex = 662
        Me.Label14.Text = "PERIOD"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.RdMonthly)
        Me.Panel1.Controls.Add(Me.RdQrt)
        Me.Panel1.Location = New System.Drawing.Point(410, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(90, 50)
        Me.Panel1.TabIndex = 661
        '
        'RdMonthly
        '
        Me.RdMonthly.AutoSize = True
        Me.RdMonthly.Checked = True
        Me.RdMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(8, 5)
        Me.RdMonthly.Name = "RdMonthly"
        Me.RdMonthly.Size = New System.Drawing.Size(66, W_R3B_M1_APL)
        Me.RdMonthly.TabIndex = 353
        Me.RdMonthly.TabStop = True
        Me.RdMonthly.Text = "Monthly"
        Me.RdMonthly.UseVisualStyleBackColor = True
        '
        'RdQrt
        '
        Me.RdQrt.AutoSize = True
        Me.RdQrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQrt.Location = New System.Drawing.Point(8, W_R3B_M2_APL_O)
        Me.RdQrt.Name = "RdQrt"
        Me.RdQrt.Size = New System.Drawing.Size(74, W_R3B_M1_APL)
        Me.RdQrt.TabIndex = 352
        Me.RdQrt.Text = "Quarterly"
        Me.RdQrt.UseVisualStyleBackColor = True
        '
        'LblPeriodatSiteQ4
        '
        Me.LblPeriodatSiteQ4.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ4.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodatSiteQ4.Location = New System.Drawing.Point(323, 258)
        Me.LblPeriodatSiteQ4.Name = "LblPeriodatSiteQ4"
        Me.LblPeriodatSiteQ4.Size = New System.Drawing.Size(60, 66)
        Me.LblPeriodatSiteQ4.TabIndex = 660
        Me.LblPeriodatSiteQ4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodatSiteQ3
        '
        Me.LblPeriodatSiteQ3.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ3.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodatSiteQ3.Location = New System.Drawing.Point(323, 184)
        Me.LblPeriodatSiteQ3.Name = "LblPeriodatSiteQ3"
        Me.LblPeriodatSiteQ3.Size = New System.Drawing.Size(60, 68)
        Me.LblPeriodatSiteQ3.TabIndex = 659
        Me.LblPeriodatSiteQ3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodatSiteQ2
        '
        Me.LblPeriodatSiteQ2.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ2.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodatSiteQ2.Location = New System.Drawing.Point(323, 112)
        Me.LblPeriodatSiteQ2.Name = "LblPeriodatSiteQ2"
        Me.LblPeriodatSiteQ2.Size = New System.Drawing.Size(60, 66)
        Me.LblPeriodatSiteQ2.TabIndex = 658
        Me.LblPeriodatSiteQ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodatSiteQ1
        '
        Me.LblPeriodatSiteQ1.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodatSiteQ1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodatSiteQ1.Location = New System.Drawing.Point(323, 42)
        Me.LblPeriodatSiteQ1.Name = "LblPeriodatSiteQ1"
        Me.LblPeriodatSiteQ1.Size = New System.Drawing.Size(60, 64)
        Me.LblPeriodatSiteQ1.TabIndex = 657
        Me.LblPeriodatSiteQ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(595, W_R1_M3_DD_O)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label9.Size = New System.Drawing.Size(71, W_R1_M1_APL_O)
        Me.Label9.TabIndex = 215
        Me.Label9.Text = "QUARTER"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(591, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 213
        Me.Label2.Text = "QUARTER-4"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(591, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(79, 16)
        Me.Label5.TabIndex = 214
        Me.Label5.Text = "QUARTER-3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(591, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(79, 16)
        Me.Label6.TabIndex = 211
        Me.Label6.Text = "QUARTER-2"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(591, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(79, 16)
        Me.Label8.TabIndex = 212
        Me.Label8.Text = "QUARTER-1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAutoFillDateComposite
        '
        Me.btnAutoFillDateComposite.BackColor = System.Drawing.Color.LightCyan
        Me.btnAutoFillDateComposite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoFillDateComposite.Location = New System.Drawing.Point(134, 328)
        Me.btnAutoFillDateComposite.Name = "btnAutoFillDateComposite"
        Me.btnAutoFillDateComposite.Size = New System.Drawing.Size(249, 45)
        Me.btnAutoFillDateComposite.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MacOS
        Me.btnAutoFillDateComposite.TabIndex = 202
        Me.btnAutoFillDateComposite.Text = "COLLECT ONLINE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Due Dates && " &
    "Return Period"
        Me.btnAutoFillDateComposite.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnAutoFillDateComposite.UseVisualStyleBackColor = False
        '
        'dtITC4DueQ4
        '
        Me.dtITC4DueQ4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtITC4DueQ4.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtITC4DueQ4.ActiveForeColor = System.Drawing.Color.Red
        Me.dtITC4DueQ4.AllowBlank = True
        Me.dtITC4DueQ4.BackColor = System.Drawing.Color.White
        Me.dtITC4DueQ4.CalOnUp = False
        Me.dtITC4DueQ4.calVisible = False
        Me.dtITC4DueQ4.ForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ4.InActiveBackColor = System.Drawing.Color.White
        Me.dtITC4DueQ4.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtITC4DueQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtITC4DueQ4.Location = New System.Drawing.Point(689, 112)
        Me.dtITC4DueQ4.Mask = "00/00/0000"
        Me.dtITC4DueQ4.MaxDate = New Date(CType(0, Long))
        Me.dtITC4DueQ4.MinDate = New Date(CType(0, Long))
        Me.dtITC4DueQ4.Name = "dtITC4DueQ4"
        Me.dtITC4DueQ4.ShowCalButton = False
        Me.dtITC4DueQ4.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtITC4DueQ4.TabIndex = 210
        Me.dtITC4DueQ4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtITC4DueQ4.ToolTipText = "Invalid Date !!"
        Me.dtITC4DueQ4.ValidatingType = GetType(Date)
        '
        'dtITC4DueQ3
        '
        Me.dtITC4DueQ3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtITC4DueQ3.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtITC4DueQ3.ActiveForeColor = System.Drawing.Color.Red
        Me.dtITC4DueQ3.AllowBlank = True
        Me.dtITC4DueQ3.BackColor = System.Drawing.Color.White
        Me.dtITC4DueQ3.CalOnUp = False
        Me.dtITC4DueQ3.calVisible = False
        Me.dtITC4DueQ3.ForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ3.InActiveBackColor = System.Drawing.Color.White
        Me.dtITC4DueQ3.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtITC4DueQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtITC4DueQ3.Location = New System.Drawing.Point(689, 88)
        Me.dtITC4DueQ3.Mask = "00/00/0000"
        Me.dtITC4DueQ3.MaxDate = New Date(CType(0, Long))
        Me.dtITC4DueQ3.MinDate = New Date(CType(0, Long))
        Me.dtITC4DueQ3.Name = "dtITC4DueQ3"
        Me.dtITC4DueQ3.ShowCalButton = False
        Me.dtITC4DueQ3.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtITC4DueQ3.TabIndex = 208
        Me.dtITC4DueQ3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtITC4DueQ3.ToolTipText = "Invalid Date !!"
        Me.dtITC4DueQ3.ValidatingType = GetType(Date)
        '
        'dtITC4DueQ2
        '
        Me.dtITC4DueQ2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtITC4DueQ2.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtITC4DueQ2.ActiveForeColor = System.Drawing.Color.Red
        Me.dtITC4DueQ2.AllowBlank = True
        Me.dtITC4DueQ2.BackColor = System.Drawing.Color.White
        Me.dtITC4DueQ2.CalOnUp = False
        Me.dtITC4DueQ2.calVisible = False
        Me.dtITC4DueQ2.ForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ2.InActiveBackColor = System.Drawing.Color.White
        Me.dtITC4DueQ2.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtITC4DueQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtITC4DueQ2.Location = New System.Drawing.Point(689, 64)
        Me.dtITC4DueQ2.Mask = "00/00/0000"
        Me.dtITC4DueQ2.MaxDate = New Date(CType(0, Long))
        Me.dtITC4DueQ2.MinDate = New Date(CType(0, Long))
        Me.dtITC4DueQ2.Name = "dtITC4DueQ2"
        Me.dtITC4DueQ2.ShowCalButton = False
        Me.dtITC4DueQ2.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtITC4DueQ2.TabIndex = 207
        Me.dtITC4DueQ2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtITC4DueQ2.ToolTipText = "Invalid Date !!"
        Me.dtITC4DueQ2.ValidatingType = GetType(Date)
        '
        'dtITC4DueQ1
        '
        Me.dtITC4DueQ1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtITC4DueQ1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtITC4DueQ1.ActiveForeColor = System.Drawing.Color.Red
        Me.dtITC4DueQ1.AllowBlank = True
        Me.dtITC4DueQ1.BackColor = System.Drawing.Color.White
        Me.dtITC4DueQ1.CalOnUp = False
        Me.dtITC4DueQ1.calVisible = False
        Me.dtITC4DueQ1.ForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ1.InActiveBackColor = System.Drawing.Color.White
        Me.dtITC4DueQ1.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtITC4DueQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.dtITC4DueQ1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtITC4DueQ1.Location = New System.Drawing.Point(689, 40)
        Me.dtITC4DueQ1.Mask = "00/00/0000"
        Me.dtITC4DueQ1.MaxDate = New Date(CType(0, Long))
        Me.dtITC4DueQ1.MinDate = New Date(CType(0, Long))
        Me.dtITC4DueQ1.Name = "dtITC4DueQ1"
        Me.dtITC4DueQ1.ShowCalButton = False
        Me.dtITC4DueQ1.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtITC4DueQ1.TabIndex = 206
        Me.dtITC4DueQ1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtITC4DueQ1.ToolTipText = "Invalid Date !!"
        Me.dtITC4DueQ1.ValidatingType = GetType(Date)
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(689, W_R1_M3_DD_O)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(62, W_R1_M1_APL_O)
        Me.Label4.TabIndex = 209
        Me.Label4.Text = "ITC4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dt3BDue3
        '
        Me.dt3BDue3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue3.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue3.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue3.AllowBlank = True
        Me.dt3BDue3.BackColor = System.Drawing.Color.White
        Me.dt3BDue3.CalOnUp = False
        Me.dt3BDue3.calVisible = False
        Me.dt3BDue3.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue3.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue3.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue3.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue3.Location = New System.Drawing.Point(209, 304)
        Me.dt3BDue3.Mask = "00/00/0000"
        Me.dt3BDue3.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue3.MinDate = New Date(CType(0, Long))
        Me.dt3BDue3.Name = "dt3BDue3"
        Me.dt3BDue3.ShowCalButton = False
        Me.dt3BDue3.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue3.TabIndex = 117
        Me.dt3BDue3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue3.ToolTipText = "Invalid Date !!"
        Me.dt3BDue3.ValidatingType = GetType(Date)
        '
        'dt3BDue2
        '
        Me.dt3BDue2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue2.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue2.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue2.AllowBlank = True
        Me.dt3BDue2.BackColor = System.Drawing.Color.White
        Me.dt3BDue2.CalOnUp = False
        Me.dt3BDue2.calVisible = False
        Me.dt3BDue2.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue2.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue2.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue2.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue2.Location = New System.Drawing.Point(209, 280)
        Me.dt3BDue2.Mask = "00/00/0000"
        Me.dt3BDue2.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue2.MinDate = New Date(CType(0, Long))
        Me.dt3BDue2.Name = "dt3BDue2"
        Me.dt3BDue2.ShowCalButton = False
        Me.dt3BDue2.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue2.TabIndex = 107
        Me.dt3BDue2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue2.ToolTipText = "Invalid Date !!"
        Me.dt3BDue2.ValidatingType = GetType(Date)
        '
        'dt3BDue1
        '
        Me.dt3BDue1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue1.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue1.AllowBlank = True
        Me.dt3BDue1.BackColor = System.Drawing.Color.White
        Me.dt3BDue1.CalOnUp = False
        Me.dt3BDue1.calVisible = False
        Me.dt3BDue1.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue1.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue1.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue1.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue1.Location = New System.Drawing.Point(209, 256)
        Me.dt3BDue1.Mask = "00/00/0000"
        Me.dt3BDue1.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue1.MinDate = New Date(CType(0, Long))
        Me.dt3BDue1.Name = "dt3BDue1"
        Me.dt3BDue1.ShowCalButton = False
        Me.dt3BDue1.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue1.TabIndex = 97
        Me.dt3BDue1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue1.ToolTipText = "Invalid Date !!"
        Me.dt3BDue1.ValidatingType = GetType(Date)
        '
        'dt3BDue12
        '
        Me.dt3BDue12.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue12.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue12.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue12.AllowBlank = True
        Me.dt3BDue12.BackColor = System.Drawing.Color.White
        Me.dt3BDue12.CalOnUp = False
        Me.dt3BDue12.calVisible = False
        Me.dt3BDue12.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue12.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue12.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue12.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue12.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue12.Location = New System.Drawing.Point(209, 232)
        Me.dt3BDue12.Mask = "00/00/0000"
        Me.dt3BDue12.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue12.MinDate = New Date(CType(0, Long))
        Me.dt3BDue12.Name = "dt3BDue12"
        Me.dt3BDue12.ShowCalButton = False
        Me.dt3BDue12.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue12.TabIndex = 87
        Me.dt3BDue12.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue12.ToolTipText = "Invalid Date !!"
        Me.dt3BDue12.ValidatingType = GetType(Date)
        '
        'dt3BDue11
        '
        Me.dt3BDue11.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue11.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue11.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue11.AllowBlank = True
        Me.dt3BDue11.BackColor = System.Drawing.Color.White
        Me.dt3BDue11.CalOnUp = False
        Me.dt3BDue11.calVisible = False
        Me.dt3BDue11.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue11.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue11.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue11.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue11.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue11.Location = New System.Drawing.Point(209, 208)
        Me.dt3BDue11.Mask = "00/00/0000"
        Me.dt3BDue11.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue11.MinDate = New Date(CType(0, Long))
        Me.dt3BDue11.Name = "dt3BDue11"
        Me.dt3BDue11.ShowCalButton = False
        Me.dt3BDue11.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue11.TabIndex = 77
        Me.dt3BDue11.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue11.ToolTipText = "Invalid Date !!"
        Me.dt3BDue11.ValidatingType = GetType(Date)
        '
        'dt3BDue10
        '
        Me.dt3BDue10.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue10.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue10.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue10.AllowBlank = True
        Me.dt3BDue10.BackColor = System.Drawing.Color.White
        Me.dt3BDue10.CalOnUp = False
        Me.dt3BDue10.calVisible = False
        Me.dt3BDue10.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue10.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue10.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue10.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue10.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue10.Location = New System.Drawing.Point(209, 184)
        Me.dt3BDue10.Mask = "00/00/0000"
        Me.dt3BDue10.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue10.MinDate = New Date(CType(0, Long))
        Me.dt3BDue10.Name = "dt3BDue10"
        Me.dt3BDue10.ShowCalButton = False
        Me.dt3BDue10.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue10.TabIndex = 67
        Me.dt3BDue10.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue10.ToolTipText = "Invalid Date !!"
        Me.dt3BDue10.ValidatingType = GetType(Date)
        '
        'dt3BDue9
        '
        Me.dt3BDue9.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue9.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue9.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue9.AllowBlank = True
        Me.dt3BDue9.BackColor = System.Drawing.Color.White
        Me.dt3BDue9.CalOnUp = False
        Me.dt3BDue9.calVisible = False
        Me.dt3BDue9.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue9.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue9.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue9.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue9.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue9.Location = New System.Drawing.Point(209, 160)
        Me.dt3BDue9.Mask = "00/00/0000"
        Me.dt3BDue9.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue9.MinDate = New Date(CType(0, Long))
        Me.dt3BDue9.Name = "dt3BDue9"
        Me.dt3BDue9.ShowCalButton = False
        Me.dt3BDue9.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue9.TabIndex = 57
        Me.dt3BDue9.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue9.ToolTipText = "Invalid Date !!"
        Me.dt3BDue9.ValidatingType = GetType(Date)
        '
        'dt3BDue8
        '
        Me.dt3BDue8.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue8.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue8.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue8.AllowBlank = True
        Me.dt3BDue8.BackColor = System.Drawing.Color.White
        Me.dt3BDue8.CalOnUp = False
        Me.dt3BDue8.calVisible = False
        Me.dt3BDue8.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue8.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue8.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue8.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue8.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue8.Location = New System.Drawing.Point(209, 136)
        Me.dt3BDue8.Mask = "00/00/0000"
        Me.dt3BDue8.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue8.MinDate = New Date(CType(0, Long))
        Me.dt3BDue8.Name = "dt3BDue8"
        Me.dt3BDue8.ShowCalButton = False
        Me.dt3BDue8.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue8.TabIndex = 47
        Me.dt3BDue8.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue8.ToolTipText = "Invalid Date !!"
        Me.dt3BDue8.ValidatingType = GetType(Date)
        '
        'dt3BDue7
        '
        Me.dt3BDue7.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue7.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue7.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue7.AllowBlank = True
        Me.dt3BDue7.BackColor = System.Drawing.Color.White
        Me.dt3BDue7.CalOnUp = False
        Me.dt3BDue7.calVisible = False
        Me.dt3BDue7.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue7.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue7.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue7.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue7.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue7.Location = New System.Drawing.Point(209, 112)
        Me.dt3BDue7.Mask = "00/00/0000"
        Me.dt3BDue7.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue7.MinDate = New Date(CType(0, Long))
        Me.dt3BDue7.Name = "dt3BDue7"
        Me.dt3BDue7.ShowCalButton = False
        Me.dt3BDue7.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue7.TabIndex = 37
        Me.dt3BDue7.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue7.ToolTipText = "Invalid Date !!"
        Me.dt3BDue7.ValidatingType = GetType(Date)
        '
        'dt3BDue6
        '
        Me.dt3BDue6.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue6.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue6.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue6.AllowBlank = True
        Me.dt3BDue6.BackColor = System.Drawing.Color.White
        Me.dt3BDue6.CalOnUp = False
        Me.dt3BDue6.calVisible = False
        Me.dt3BDue6.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue6.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue6.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue6.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue6.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue6.Location = New System.Drawing.Point(209, 88)
        Me.dt3BDue6.Mask = "00/00/0000"
        Me.dt3BDue6.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue6.MinDate = New Date(CType(0, Long))
        Me.dt3BDue6.Name = "dt3BDue6"
        Me.dt3BDue6.ShowCalButton = False
        Me.dt3BDue6.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue6.TabIndex = 27
        Me.dt3BDue6.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue6.ToolTipText = "Invalid Date !!"
        Me.dt3BDue6.ValidatingType = GetType(Date)
        '
        'dt1Due14
        '
        Me.dt1Due14.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due14.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due14.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due14.AllowBlank = True
        Me.dt1Due14.BackColor = System.Drawing.Color.White
        Me.dt1Due14.CalOnUp = False
        Me.dt1Due14.calVisible = False
        Me.dt1Due14.ForeColor = System.Drawing.Color.Black
        Me.dt1Due14.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due14.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due14.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due14.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due14.Location = New System.Drawing.Point(487, 302)
        Me.dt1Due14.Mask = "00/00/0000"
        Me.dt1Due14.MaxDate = New Date(CType(0, Long))
        Me.dt1Due14.MinDate = New Date(CType(0, Long))
        Me.dt1Due14.Name = "dt1Due14"
        Me.dt1Due14.ShowCalButton = False
        Me.dt1Due14.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due14.TabIndex = 131
        Me.dt1Due14.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due14.ToolTipText = "Invalid Date !!"
        Me.dt1Due14.ValidatingType = GetType(Date)
        '
        'dt1Due13
        '
        Me.dt1Due13.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due13.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due13.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due13.AllowBlank = True
        Me.dt1Due13.BackColor = System.Drawing.Color.White
        Me.dt1Due13.CalOnUp = False
        Me.dt1Due13.calVisible = False
        Me.dt1Due13.ForeColor = System.Drawing.Color.Black
        Me.dt1Due13.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due13.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due13.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due13.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due13.Location = New System.Drawing.Point(487, 278)
        Me.dt1Due13.Mask = "00/00/0000"
        Me.dt1Due13.MaxDate = New Date(CType(0, Long))
        Me.dt1Due13.MinDate = New Date(CType(0, Long))
        Me.dt1Due13.Name = "dt1Due13"
        Me.dt1Due13.ShowCalButton = False
        Me.dt1Due13.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due13.TabIndex = 121
        Me.dt1Due13.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due13.ToolTipText = "Invalid Date !!"
        Me.dt1Due13.ValidatingType = GetType(Date)
        '
        'dt1Due3
        '
        Me.dt1Due3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due3.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due3.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due3.AllowBlank = True
        Me.dt1Due3.BackColor = System.Drawing.Color.White
        Me.dt1Due3.CalOnUp = False
        Me.dt1Due3.calVisible = False
        Me.dt1Due3.ForeColor = System.Drawing.Color.Black
        Me.dt1Due3.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due3.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due3.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due3.Location = New System.Drawing.Point(134, 304)
        Me.dt1Due3.Mask = "00/00/0000"
        Me.dt1Due3.MaxDate = New Date(CType(0, Long))
        Me.dt1Due3.MinDate = New Date(CType(0, Long))
        Me.dt1Due3.Name = "dt1Due3"
        Me.dt1Due3.ShowCalButton = False
        Me.dt1Due3.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due3.TabIndex = 111
        Me.dt1Due3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due3.ToolTipText = "Invalid Date !!"
        Me.dt1Due3.ValidatingType = GetType(Date)
        '
        'dt1Due2
        '
        Me.dt1Due2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due2.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due2.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due2.AllowBlank = True
        Me.dt1Due2.BackColor = System.Drawing.Color.White
        Me.dt1Due2.CalOnUp = False
        Me.dt1Due2.calVisible = False
        Me.dt1Due2.ForeColor = System.Drawing.Color.Black
        Me.dt1Due2.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due2.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due2.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due2.Location = New System.Drawing.Point(134, 280)
        Me.dt1Due2.Mask = "00/00/0000"
        Me.dt1Due2.MaxDate = New Date(CType(0, Long))
        Me.dt1Due2.MinDate = New Date(CType(0, Long))
        Me.dt1Due2.Name = "dt1Due2"
        Me.dt1Due2.ShowCalButton = False
        Me.dt1Due2.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due2.TabIndex = 101
        Me.dt1Due2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due2.ToolTipText = "Invalid Date !!"
        Me.dt1Due2.ValidatingType = GetType(Date)
        '
        'dt1Due1
        '
        Me.dt1Due1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due1.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due1.AllowBlank = True
        Me.dt1Due1.BackColor = System.Drawing.Color.White
        Me.dt1Due1.CalOnUp = False
        Me.dt1Due1.calVisible = False
        Me.dt1Due1.ForeColor = System.Drawing.Color.Black
        Me.dt1Due1.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due1.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due1.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due1.Location = New System.Drawing.Point(134, 256)
        Me.dt1Due1.Mask = "00/00/0000"
        Me.dt1Due1.MaxDate = New Date(CType(0, Long))
        Me.dt1Due1.MinDate = New Date(CType(0, Long))
        Me.dt1Due1.Name = "dt1Due1"
        Me.dt1Due1.ShowCalButton = False
        Me.dt1Due1.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due1.TabIndex = 91
        Me.dt1Due1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due1.ToolTipText = "Invalid Date !!"
        Me.dt1Due1.ValidatingType = GetType(Date)
        '
        'dt1Due12
        '
        Me.dt1Due12.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due12.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due12.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due12.AllowBlank = True
        Me.dt1Due12.BackColor = System.Drawing.Color.White
        Me.dt1Due12.CalOnUp = False
        Me.dt1Due12.calVisible = False
        Me.dt1Due12.ForeColor = System.Drawing.Color.Black
        Me.dt1Due12.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due12.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due12.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due12.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due12.Location = New System.Drawing.Point(134, 232)
        Me.dt1Due12.Mask = "00/00/0000"
        Me.dt1Due12.MaxDate = New Date(CType(0, Long))
        Me.dt1Due12.MinDate = New Date(CType(0, Long))
        Me.dt1Due12.Name = "dt1Due12"
        Me.dt1Due12.ShowCalButton = False
        Me.dt1Due12.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due12.TabIndex = 81
        Me.dt1Due12.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due12.ToolTipText = "Invalid Date !!"
        Me.dt1Due12.ValidatingType = GetType(Date)
        '
        'dt1Due11
        '
        Me.dt1Due11.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due11.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due11.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due11.AllowBlank = True
        Me.dt1Due11.BackColor = System.Drawing.Color.White
        Me.dt1Due11.CalOnUp = False
        Me.dt1Due11.calVisible = False
        Me.dt1Due11.ForeColor = System.Drawing.Color.Black
        Me.dt1Due11.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due11.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due11.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due11.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due11.Location = New System.Drawing.Point(134, 208)
        Me.dt1Due11.Mask = "00/00/0000"
        Me.dt1Due11.MaxDate = New Date(CType(0, Long))
        Me.dt1Due11.MinDate = New Date(CType(0, Long))
        Me.dt1Due11.Name = "dt1Due11"
        Me.dt1Due11.ShowCalButton = False
        Me.dt1Due11.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due11.TabIndex = 71
        Me.dt1Due11.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due11.ToolTipText = "Invalid Date !!"
        Me.dt1Due11.ValidatingType = GetType(Date)
        '
        'dt1Due10
        '
        Me.dt1Due10.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due10.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due10.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due10.AllowBlank = True
        Me.dt1Due10.BackColor = System.Drawing.Color.White
        Me.dt1Due10.CalOnUp = False
        Me.dt1Due10.calVisible = False
        Me.dt1Due10.ForeColor = System.Drawing.Color.Black
        Me.dt1Due10.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due10.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due10.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due10.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due10.Location = New System.Drawing.Point(134, 184)
        Me.dt1Due10.Mask = "00/00/0000"
        Me.dt1Due10.MaxDate = New Date(CType(0, Long))
        Me.dt1Due10.MinDate = New Date(CType(0, Long))
        Me.dt1Due10.Name = "dt1Due10"
        Me.dt1Due10.ShowCalButton = False
        Me.dt1Due10.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due10.TabIndex = 61
        Me.dt1Due10.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due10.ToolTipText = "Invalid Date !!"
        Me.dt1Due10.ValidatingType = GetType(Date)
        '
        'dt1Due9
        '
        Me.dt1Due9.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due9.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due9.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due9.AllowBlank = True
        Me.dt1Due9.BackColor = System.Drawing.Color.White
        Me.dt1Due9.CalOnUp = False
        Me.dt1Due9.calVisible = False
        Me.dt1Due9.ForeColor = System.Drawing.Color.Black
        Me.dt1Due9.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due9.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due9.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due9.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due9.Location = New System.Drawing.Point(134, 160)
        Me.dt1Due9.Mask = "00/00/0000"
        Me.dt1Due9.MaxDate = New Date(CType(0, Long))
        Me.dt1Due9.MinDate = New Date(CType(0, Long))
        Me.dt1Due9.Name = "dt1Due9"
        Me.dt1Due9.ShowCalButton = False
        Me.dt1Due9.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due9.TabIndex = 51
        Me.dt1Due9.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due9.ToolTipText = "Invalid Date !!"
        Me.dt1Due9.ValidatingType = GetType(Date)
        '
        'dt1Due8
        '
        Me.dt1Due8.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due8.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due8.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due8.AllowBlank = True
        Me.dt1Due8.BackColor = System.Drawing.Color.White
        Me.dt1Due8.CalOnUp = False
        Me.dt1Due8.calVisible = False
        Me.dt1Due8.ForeColor = System.Drawing.Color.Black
        Me.dt1Due8.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due8.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due8.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due8.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due8.Location = New System.Drawing.Point(134, 136)
        Me.dt1Due8.Mask = "00/00/0000"
        Me.dt1Due8.MaxDate = New Date(CType(0, Long))
        Me.dt1Due8.MinDate = New Date(CType(0, Long))
        Me.dt1Due8.Name = "dt1Due8"
        Me.dt1Due8.ShowCalButton = False
        Me.dt1Due8.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due8.TabIndex = 41
        Me.dt1Due8.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due8.ToolTipText = "Invalid Date !!"
        Me.dt1Due8.ValidatingType = GetType(Date)
        '
        'dt1Due7
        '
        Me.dt1Due7.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due7.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due7.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due7.AllowBlank = True
        Me.dt1Due7.BackColor = System.Drawing.Color.White
        Me.dt1Due7.CalOnUp = False
        Me.dt1Due7.calVisible = False
        Me.dt1Due7.ForeColor = System.Drawing.Color.Black
        Me.dt1Due7.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due7.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due7.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due7.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due7.Location = New System.Drawing.Point(134, 112)
        Me.dt1Due7.Mask = "00/00/0000"
        Me.dt1Due7.MaxDate = New Date(CType(0, Long))
        Me.dt1Due7.MinDate = New Date(CType(0, Long))
        Me.dt1Due7.Name = "dt1Due7"
        Me.dt1Due7.ShowCalButton = False
        Me.dt1Due7.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due7.TabIndex = 31
        Me.dt1Due7.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due7.ToolTipText = "Invalid Date !!"
        Me.dt1Due7.ValidatingType = GetType(Date)
        '
        'dt1Due6
        '
        Me.dt1Due6.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due6.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due6.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due6.AllowBlank = True
        Me.dt1Due6.BackColor = System.Drawing.Color.White
        Me.dt1Due6.CalOnUp = False
        Me.dt1Due6.calVisible = False
        Me.dt1Due6.ForeColor = System.Drawing.Color.Black
        Me.dt1Due6.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due6.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due6.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due6.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due6.Location = New System.Drawing.Point(134, 88)
        Me.dt1Due6.Mask = "00/00/0000"
        Me.dt1Due6.MaxDate = New Date(CType(0, Long))
        Me.dt1Due6.MinDate = New Date(CType(0, Long))
        Me.dt1Due6.Name = "dt1Due6"
        Me.dt1Due6.ShowCalButton = False
        Me.dt1Due6.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due6.TabIndex = W_R3B_M3_APL
        Me.dt1Due6.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due6.ToolTipText = "Invalid Date !!"
        Me.dt1Due6.ValidatingType = GetType(Date)
        '
        'dt3BDue5
        '
        Me.dt3BDue5.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue5.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue5.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue5.AllowBlank = True
        Me.dt3BDue5.BackColor = System.Drawing.Color.White
        Me.dt3BDue5.CalOnUp = False
        Me.dt3BDue5.calVisible = False
        Me.dt3BDue5.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue5.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue5.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue5.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue5.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue5.Location = New System.Drawing.Point(209, 64)
        Me.dt3BDue5.Mask = "00/00/0000"
        Me.dt3BDue5.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue5.MinDate = New Date(CType(0, Long))
        Me.dt3BDue5.Name = "dt3BDue5"
        Me.dt3BDue5.ShowCalButton = False
        Me.dt3BDue5.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue5.TabIndex = W_R1_M2_APL
        Me.dt3BDue5.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue5.ToolTipText = "Invalid Date !!"
        Me.dt3BDue5.ValidatingType = GetType(Date)
        '
        'dt3BDue4
        '
        Me.dt3BDue4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt3BDue4.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt3BDue4.ActiveForeColor = System.Drawing.Color.Red
        Me.dt3BDue4.AllowBlank = True
        Me.dt3BDue4.BackColor = System.Drawing.Color.White
        Me.dt3BDue4.CalOnUp = False
        Me.dt3BDue4.calVisible = False
        Me.dt3BDue4.ForeColor = System.Drawing.Color.Black
        Me.dt3BDue4.InActiveBackColor = System.Drawing.Color.White
        Me.dt3BDue4.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt3BDue4.InActiveForeColor = System.Drawing.Color.Black
        Me.dt3BDue4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt3BDue4.Location = New System.Drawing.Point(209, 40)
        Me.dt3BDue4.Mask = "00/00/0000"
        Me.dt3BDue4.MaxDate = New Date(CType(0, Long))
        Me.dt3BDue4.MinDate = New Date(CType(0, Long))
        Me.dt3BDue4.Name = "dt3BDue4"
        Me.dt3BDue4.ShowCalButton = False
        Me.dt3BDue4.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt3BDue4.TabIndex = 7
        Me.dt3BDue4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt3BDue4.ToolTipText = "Invalid Date !!"
        Me.dt3BDue4.ValidatingType = GetType(Date)
        '
        'dt1Due5
        '
        Me.dt1Due5.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due5.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due5.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due5.AllowBlank = True
        Me.dt1Due5.BackColor = System.Drawing.Color.White
        Me.dt1Due5.CalOnUp = False
        Me.dt1Due5.calVisible = False
        Me.dt1Due5.ForeColor = System.Drawing.Color.Black
        Me.dt1Due5.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due5.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due5.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due5.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due5.Location = New System.Drawing.Point(134, 64)
        Me.dt1Due5.Mask = "00/00/0000"
        Me.dt1Due5.MaxDate = New Date(CType(0, Long))
        Me.dt1Due5.MinDate = New Date(CType(0, Long))
        Me.dt1Due5.Name = "dt1Due5"
        Me.dt1Due5.ShowCalButton = False
        Me.dt1Due5.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due5.TabIndex = W_R1_M2_DD_O
        Me.dt1Due5.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due5.ToolTipText = "Invalid Date !!"
        Me.dt1Due5.ValidatingType = GetType(Date)
        '
        'dt1Due4
        '
        Me.dt1Due4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dt1Due4.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dt1Due4.ActiveForeColor = System.Drawing.Color.Red
        Me.dt1Due4.AllowBlank = True
        Me.dt1Due4.BackColor = System.Drawing.Color.White
        Me.dt1Due4.CalOnUp = False
        Me.dt1Due4.calVisible = False
        Me.dt1Due4.ForeColor = System.Drawing.Color.Black
        Me.dt1Due4.InActiveBackColor = System.Drawing.Color.White
        Me.dt1Due4.InActiveFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt1Due4.InActiveForeColor = System.Drawing.Color.Black
        Me.dt1Due4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dt1Due4.Location = New System.Drawing.Point(134, 40)
        Me.dt1Due4.Mask = "00/00/0000"
        Me.dt1Due4.MaxDate = New Date(CType(0, Long))
        Me.dt1Due4.MinDate = New Date(CType(0, Long))
        Me.dt1Due4.Name = "dt1Due4"
        Me.dt1Due4.ShowCalButton = False
        Me.dt1Due4.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dt1Due4.TabIndex = 1
        Me.dt1Due4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dt1Due4.ToolTipText = "Invalid Date !!"
        Me.dt1Due4.ValidatingType = GetType(Date)
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, W_R1_M3_DD_O)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(71, W_R1_M1_APL_O)
        Me.Label3.TabIndex = W_R1_M2_APL_O
        Me.Label3.Text = "MONTH"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(209, W_R1_M3_DD_O)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label23.Size = New System.Drawing.Size(62, W_R1_M1_APL_O)
        Me.Label23.TabIndex = W_R1_M2_APL_O
        Me.Label23.Text = "GSTR3B"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(401, 304)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label18.Size = New System.Drawing.Size(71, 16)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "AUDIT"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(401, 280)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(71, 16)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "ANNUAL"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMarch
        '
        Me.LblMarch.BackColor = System.Drawing.Color.White
        Me.LblMarch.Location = New System.Drawing.Point(48, 306)
        Me.LblMarch.Name = "LblMarch"
        Me.LblMarch.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblMarch.Size = New System.Drawing.Size(71, 16)
        Me.LblMarch.TabIndex = 35
        Me.LblMarch.Text = "MARCH"
        Me.LblMarch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFebruary
        '
        Me.LblFebruary.BackColor = System.Drawing.Color.White
        Me.LblFebruary.Location = New System.Drawing.Point(48, 282)
        Me.LblFebruary.Name = "LblFebruary"
        Me.LblFebruary.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblFebruary.Size = New System.Drawing.Size(71, 16)
        Me.LblFebruary.TabIndex = 34
        Me.LblFebruary.Text = "FEBRUARY"
        Me.LblFebruary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblJanuary
        '
        Me.LblJanuary.BackColor = System.Drawing.Color.White
        Me.LblJanuary.Location = New System.Drawing.Point(48, 258)
        Me.LblJanuary.Name = "LblJanuary"
        Me.LblJanuary.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblJanuary.Size = New System.Drawing.Size(71, 16)
        Me.LblJanuary.TabIndex = 33
        Me.LblJanuary.Text = "JANUARY"
        Me.LblJanuary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDecember
        '
        Me.LblDecember.BackColor = System.Drawing.Color.White
        Me.LblDecember.Location = New System.Drawing.Point(48, 234)
        Me.LblDecember.Name = "LblDecember"
        Me.LblDecember.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblDecember.Size = New System.Drawing.Size(71, 16)
        Me.LblDecember.TabIndex = 32
        Me.LblDecember.Text = "DECEMBER"
        Me.LblDecember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(134, W_R1_M3_DD_O)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(62, W_R1_M1_APL_O)
        Me.Label1.TabIndex = W_R1_M2_APL_O
        Me.Label1.Text = "GSTR1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblNovember
        '
        Me.LblNovember.BackColor = System.Drawing.Color.White
        Me.LblNovember.Location = New System.Drawing.Point(48, 210)
        Me.LblNovember.Name = "LblNovember"
        Me.LblNovember.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblNovember.Size = New System.Drawing.Size(71, 16)
        Me.LblNovember.TabIndex = 31
        Me.LblNovember.Text = "NOVEMBER"
        Me.LblNovember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOctober
        '
        Me.LblOctober.BackColor = System.Drawing.Color.White
        Me.LblOctober.Location = New System.Drawing.Point(48, 186)
        Me.LblOctober.Name = "LblOctober"
        Me.LblOctober.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblOctober.Size = New System.Drawing.Size(71, 16)
        Me.LblOctober.TabIndex = 30
        Me.LblOctober.Text = "OCTOBER"
        Me.LblOctober.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAugust
        '
        Me.LblAugust.BackColor = System.Drawing.Color.White
        Me.LblAugust.Location = New System.Drawing.Point(48, 138)
        Me.LblAugust.Name = "LblAugust"
        Me.LblAugust.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblAugust.Size = New System.Drawing.Size(71, 16)
        Me.LblAugust.TabIndex = 28
        Me.LblAugust.Text = "AUGUST"
        Me.LblAugust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblJuly
        '
        Me.LblJuly.BackColor = System.Drawing.Color.White
        Me.LblJuly.Location = New System.Drawing.Point(48, 114)
        Me.LblJuly.Name = "LblJuly"
        Me.LblJuly.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblJuly.Size = New System.Drawing.Size(71, 16)
        Me.LblJuly.TabIndex = 27
        Me.LblJuly.Text = "JULY"
        Me.LblJuly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblJune
        '
        Me.LblJune.BackColor = System.Drawing.Color.White
        Me.LblJune.Location = New System.Drawing.Point(48, 90)
        Me.LblJune.Name = "LblJune"
        Me.LblJune.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblJune.Size = New System.Drawing.Size(71, 16)
        Me.LblJune.TabIndex = W_R3B_M2_APL_O
        Me.LblJune.Text = "JUNE"
        Me.LblJune.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblmay
        '
        Me.Lblmay.BackColor = System.Drawing.Color.White
        Me.Lblmay.Location = New System.Drawing.Point(48, 66)
        Me.Lblmay.Name = "Lblmay"
        Me.Lblmay.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Lblmay.Size = New System.Drawing.Size(71, 16)
        Me.Lblmay.TabIndex = 36
        Me.Lblmay.Text = "MAY"
        Me.Lblmay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApril
        '
        Me.LblApril.BackColor = System.Drawing.Color.White
        Me.LblApril.Location = New System.Drawing.Point(48, 42)
        Me.LblApril.Name = "LblApril"
        Me.LblApril.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblApril.Size = New System.Drawing.Size(71, W_R1_M2_APL)
        Me.LblApril.TabIndex = W_R3B_M1_APL_O
        Me.LblApril.Text = "APRIL"
        Me.LblApril.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSeptmber
        '
        Me.LblSeptmber.BackColor = System.Drawing.Color.White
        Me.LblSeptmber.Location = New System.Drawing.Point(48, 162)
        Me.LblSeptmber.Name = "LblSeptmber"
        Me.LblSeptmber.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblSeptmber.Size = New System.Drawing.Size(71, 16)
        Me.LblSeptmber.TabIndex = 29
        Me.LblSeptmber.Text = "SEPTEMBER"
        Me.LblSeptmber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSaveComposite
        '
        Me.btnSaveComposite.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSaveComposite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveComposite.Location = New System.Drawing.Point(689, 474)
        Me.btnSaveComposite.Name = "btnSaveComposite"
        Me.btnSaveComposite.Size = New System.Drawing.Size(79, 33)
        Me.btnSaveComposite.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.MacOS
        Me.btnSaveComposite.TabIndex = 201
        Me.btnSaveComposite.Text = "F10 &Save"
        Me.btnSaveComposite.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSaveComposite.UseVisualStyleBackColor = False
        '
        'pnlAssType
        '
        Me.pnlAssType.BackColor = System.Drawing.Color.Snow
        Me.pnlAssType.Controls.Add(Me.Label11)
        Me.pnlAssType.Controls.Add(Me.cmbAssType)
        Me.pnlAssType.Controls.Add(Me.Label31)
        Me.pnlAssType.Controls.Add(Me.Label12)
        Me.pnlAssType.Controls.Add(Me.Label13)
        Me.pnlAssType.Controls.Add(Me.TxtPartyState)
        Me.pnlAssType.Controls.Add(Me.txtPartyName)
        Me.pnlAssType.Controls.Add(Me.txtPartyGSTIN)
        Me.pnlAssType.Location = New System.Drawing.Point(2, 32)
        Me.pnlAssType.Name = "pnlAssType"
        Me.pnlAssType.Size = New System.Drawing.Size(793, 55)
        Me.pnlAssType.TabIndex = 554
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(500, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, W_R3B_M2_DD_O)
        Me.Label11.TabIndex = 858
        Me.Label11.Text = "STATE"
        '
        'cmbAssType
        '
        Me.cmbAssType.BackColor = System.Drawing.Color.SeaShell
        Me.cmbAssType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAssType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAssType.ForeColor = System.Drawing.Color.Maroon
        Me.cmbAssType.FormattingEnabled = True
        Me.cmbAssType.Items.AddRange(New Object() {"select", "Regular", "Composite"})
        Me.cmbAssType.Location = New System.Drawing.Point(631, W_R3B_M2_APL_O)
        Me.cmbAssType.Name = "cmbAssType"
        Me.cmbAssType.Size = New System.Drawing.Size(151, W_R1_M2_APL_O)
        Me.cmbAssType.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(364, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, W_R3B_M2_DD_O)
        Me.Label12.TabIndex = 857
        Me.Label12.Text = "GSTIN"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(631, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, W_R3B_M2_DD_O)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "ASSESSEE TYPE"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(9, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, W_R3B_M2_DD_O)
        Me.Label13.TabIndex = 854
        Me.Label13.Text = "ASSESSEE NAME"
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
        Me.TxtPartyState.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mixed
        Me.TxtPartyState.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPartyState.CharCase = True
        Me.TxtPartyState.conStr = Nothing
        Me.TxtPartyState.DecimalsPlaces = CType(0, Short)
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
        Me.TxtPartyState.Location = New System.Drawing.Point(500, 27)
        Me.TxtPartyState.MaxValue = 999999999999999.0R
        Me.TxtPartyState.MinValue = 0R
        Me.TxtPartyState.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Float
        Me.TxtPartyState.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Local
        Me.TxtPartyState.Name = "TxtPartyState"
        Me.TxtPartyState.OpenHelpUp = False
        Me.TxtPartyState.PinCode = False
        Me.TxtPartyState.Size = New System.Drawing.Size(123, W_R3B_M2_APL)
        Me.TxtPartyState.TabIndex = 856
        Me.TxtPartyState.TableName = ""
        Me.TxtPartyState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.txtPartyName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mixed
        Me.txtPartyName.BackColor = System.Drawing.Color.LightYellow
        Me.txtPartyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPartyName.CharCase = True
        Me.txtPartyName.conStr = Nothing
        Me.txtPartyName.DecimalsPlaces = CType(0, Short)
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
        Me.txtPartyName.Location = New System.Drawing.Point(9, 27)
        Me.txtPartyName.MaxValue = 999999999999999.0R
        Me.txtPartyName.MinValue = 0R
        Me.txtPartyName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Float
        Me.txtPartyName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Local
        Me.txtPartyName.Name = "txtPartyName"
        Me.txtPartyName.OpenHelpUp = False
        Me.txtPartyName.PinCode = False
        Me.txtPartyName.Size = New System.Drawing.Size(350, W_R3B_M2_APL)
        Me.txtPartyName.TabIndex = 852
        Me.txtPartyName.TableName = ""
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
        Me.txtPartyGSTIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mixed
        Me.txtPartyGSTIN.BackColor = System.Drawing.Color.LightYellow
        Me.txtPartyGSTIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPartyGSTIN.CharCase = True
        Me.txtPartyGSTIN.conStr = Nothing
        Me.txtPartyGSTIN.DecimalsPlaces = CType(0, Short)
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
        Me.txtPartyGSTIN.Location = New System.Drawing.Point(364, 27)
        Me.txtPartyGSTIN.MaxValue = 999999999999999.0R
        Me.txtPartyGSTIN.MinValue = 0R
        Me.txtPartyGSTIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Float
        Me.txtPartyGSTIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Local
        Me.txtPartyGSTIN.Name = "txtPartyGSTIN"
        Me.txtPartyGSTIN.OpenHelpUp = False
        Me.txtPartyGSTIN.PinCode = False
        Me.txtPartyGSTIN.Size = New System.Drawing.Size(131, W_R3B_M2_APL)
        Me.txtPartyGSTIN.TabIndex = 853
        Me.txtPartyGSTIN.TableName = ""
        Me.txtPartyGSTIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(368, 77)
        Me.Label41.Name = "Label41"
        Me.Label41.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label41.Size = New System.Drawing.Size(62, 28)
        Me.Label41.TabIndex = 55
        Me.Label41.Text = "CMP-08"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtCmp08Anl
        '
        Me.dtCmp08Anl.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtCmp08Anl.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08Anl.ActiveForeColor = System.Drawing.Color.Red
        Me.dtCmp08Anl.AllowBlank = True
        Me.dtCmp08Anl.BackColor = System.Drawing.Color.White
        Me.dtCmp08Anl.CalOnUp = False
        Me.dtCmp08Anl.calVisible = False
        Me.dtCmp08Anl.ForeColor = System.Drawing.Color.Black
        Me.dtCmp08Anl.InActiveBackColor = System.Drawing.Color.White
        Me.dtCmp08Anl.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08Anl.InActiveForeColor = System.Drawing.Color.Black
        Me.dtCmp08Anl.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtCmp08Anl.Location = New System.Drawing.Point(368, 215)
        Me.dtCmp08Anl.Mask = "00/00/0000"
        Me.dtCmp08Anl.MaxDate = New Date(CType(0, Long))
        Me.dtCmp08Anl.MinDate = New Date(CType(0, Long))
        Me.dtCmp08Anl.Name = "dtCmp08Anl"
        Me.dtCmp08Anl.ShowCalButton = False
        Me.dtCmp08Anl.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtCmp08Anl.TabIndex = 208
        Me.dtCmp08Anl.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtCmp08Anl.ToolTipText = "Invalid Date !!"
        Me.dtCmp08Anl.ValidatingType = GetType(Date)
        '
        'dtCmp08DueQ1
        '
        Me.dtCmp08DueQ1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtCmp08DueQ1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ1.ActiveForeColor = System.Drawing.Color.Red
        Me.dtCmp08DueQ1.AllowBlank = True
        Me.dtCmp08DueQ1.BackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ1.CalOnUp = False
        Me.dtCmp08DueQ1.calVisible = False
        Me.dtCmp08DueQ1.ForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ1.InActiveBackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ1.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtCmp08DueQ1.Location = New System.Drawing.Point(368, 111)
        Me.dtCmp08DueQ1.Mask = "00/00/0000"
        Me.dtCmp08DueQ1.MaxDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ1.MinDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ1.Name = "dtCmp08DueQ1"
        Me.dtCmp08DueQ1.ShowCalButton = False
        Me.dtCmp08DueQ1.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtCmp08DueQ1.TabIndex = 204
        Me.dtCmp08DueQ1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtCmp08DueQ1.ToolTipText = "Invalid Date !!"
        Me.dtCmp08DueQ1.ValidatingType = GetType(Date)
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(282, 113)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label19.Size = New System.Drawing.Size(79, 16)
        Me.Label19.TabIndex = 209
        Me.Label19.Text = "QUARTER-1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtCmp08DueQ2
        '
        Me.dtCmp08DueQ2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtCmp08DueQ2.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ2.ActiveForeColor = System.Drawing.Color.Red
        Me.dtCmp08DueQ2.AllowBlank = True
        Me.dtCmp08DueQ2.BackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ2.CalOnUp = False
        Me.dtCmp08DueQ2.calVisible = False
        Me.dtCmp08DueQ2.ForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ2.InActiveBackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ2.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtCmp08DueQ2.Location = New System.Drawing.Point(368, 137)
        Me.dtCmp08DueQ2.Mask = "00/00/0000"
        Me.dtCmp08DueQ2.MaxDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ2.MinDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ2.Name = "dtCmp08DueQ2"
        Me.dtCmp08DueQ2.ShowCalButton = False
        Me.dtCmp08DueQ2.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtCmp08DueQ2.TabIndex = 205
        Me.dtCmp08DueQ2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtCmp08DueQ2.ToolTipText = "Invalid Date !!"
        Me.dtCmp08DueQ2.ValidatingType = GetType(Date)
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(282, 139)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label20.Size = New System.Drawing.Size(79, 16)
        Me.Label20.TabIndex = 211
        Me.Label20.Text = "QUARTER-2"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtCmp08DueQ3
        '
        Me.dtCmp08DueQ3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtCmp08DueQ3.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ3.ActiveForeColor = System.Drawing.Color.Red
        Me.dtCmp08DueQ3.AllowBlank = True
        Me.dtCmp08DueQ3.BackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ3.CalOnUp = False
        Me.dtCmp08DueQ3.calVisible = False
        Me.dtCmp08DueQ3.ForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ3.InActiveBackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ3.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtCmp08DueQ3.Location = New System.Drawing.Point(368, 163)
        Me.dtCmp08DueQ3.Mask = "00/00/0000"
        Me.dtCmp08DueQ3.MaxDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ3.MinDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ3.Name = "dtCmp08DueQ3"
        Me.dtCmp08DueQ3.ShowCalButton = False
        Me.dtCmp08DueQ3.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtCmp08DueQ3.TabIndex = 206
        Me.dtCmp08DueQ3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtCmp08DueQ3.ToolTipText = "Invalid Date !!"
        Me.dtCmp08DueQ3.ValidatingType = GetType(Date)
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(282, 165)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label21.Size = New System.Drawing.Size(79, 16)
        Me.Label21.TabIndex = 212
        Me.Label21.Text = "QUARTER-3"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtCmp08DueQ4
        '
        Me.dtCmp08DueQ4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtCmp08DueQ4.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ4.ActiveForeColor = System.Drawing.Color.Red
        Me.dtCmp08DueQ4.AllowBlank = True
        Me.dtCmp08DueQ4.BackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ4.CalOnUp = False
        Me.dtCmp08DueQ4.calVisible = False
        Me.dtCmp08DueQ4.ForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ4.InActiveBackColor = System.Drawing.Color.White
        Me.dtCmp08DueQ4.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtCmp08DueQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.dtCmp08DueQ4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtCmp08DueQ4.Location = New System.Drawing.Point(368, 189)
        Me.dtCmp08DueQ4.Mask = "00/00/0000"
        Me.dtCmp08DueQ4.MaxDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ4.MinDate = New Date(CType(0, Long))
        Me.dtCmp08DueQ4.Name = "dtCmp08DueQ4"
        Me.dtCmp08DueQ4.ShowCalButton = False
        Me.dtCmp08DueQ4.Size = New System.Drawing.Size(62, W_R3B_M2_APL)
        Me.dtCmp08DueQ4.TabIndex = 207
        Me.dtCmp08DueQ4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtCmp08DueQ4.ToolTipText = "Invalid Date !!"
        Me.dtCmp08DueQ4.ValidatingType = GetType(Date)
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(282, 191)
        Me.Label22.Name = "Label22"
        Me.Label22.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label22.Size = New System.Drawing.Size(79, 16)
        Me.Label22.TabIndex = 210
        Me.Label22.Text = "QUARTER-4"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(282, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(79, 16)
        Me.Label7.TabIndex = 213
        Me.Label7.Text = "ANNUAL"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(282, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label10.Size = New System.Drawing.Size(71, 28)
        Me.Label10.TabIndex = 216
        Me.Label10.Text = "QUARTER"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlComposite
        '
        Me.pnlComposite.BackColor = System.Drawing.Color.White
        Me.pnlComposite.Controls.Add(Me.Label10)
        Me.pnlComposite.Controls.Add(Me.Label7)
        Me.pnlComposite.Controls.Add(Me.Label22)
        Me.pnlComposite.Controls.Add(Me.dtCmp08DueQ4)
        Me.pnlComposite.Controls.Add(Me.Label21)
        Me.pnlComposite.Controls.Add(Me.dtCmp08DueQ3)
        Me.pnlComposite.Controls.Add(Me.Label20)
        Me.pnlComposite.Controls.Add(Me.dtCmp08DueQ2)
        Me.pnlComposite.Controls.Add(Me.Label19)
        Me.pnlComposite.Controls.Add(Me.dtCmp08DueQ1)
        Me.pnlComposite.Controls.Add(Me.dtCmp08Anl)
        Me.pnlComposite.Controls.Add(Me.Label41)
        Me.pnlComposite.Location = New System.Drawing.Point(-1, 86)
        Me.pnlComposite.Name = "pnlComposite"
        Me.pnlComposite.Size = New System.Drawing.Size(798, 385)
        Me.pnlComposite.TabIndex = 552
        Me.pnlComposite.Visible = False
        '
        'DueDateMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 513)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlAssType)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnMin)
        Me.Controls.Add(Me.LblHeader)
        Me.Controls.Add(Me.btnSaveComposite)
        Me.Controls.Add(Me.pnlRegular)
        Me.Controls.Add(Me.pnlComposite)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DueDateMaster"
        Me.pnlRegular.ResumeLayout(False)
        Me.pnlRegular.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlAssType.ResumeLayout(False)
        Me.pnlAssType.PerformLayout()
        Me.pnlComposite.ResumeLayout(False)
        Me.pnlComposite.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
