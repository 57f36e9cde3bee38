Namespace App
Partial Class Cmp08ReportForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btMininmize = New System.Windows.Forms.Button()
        Me.lblTitel = New System.Windows.Forms.Label()
        Me.pnlFields = New System.Windows.Forms.Panel()
        Me.LblIif2 = New System.Windows.Forms.Label()
        Me.LblIif1 = New System.Windows.Forms.Label()
        Me.LblIif11 = New System.Windows.Forms.Label()
        Me.LblIif10 = New System.Windows.Forms.Label()
        Me.LblIif8 = New System.Windows.Forms.Label()
        Me.LblIif7 = New System.Windows.Forms.Label()
        Me.LblIif5 = New System.Windows.Forms.Label()
        Me.LblIif4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdMonthly = New System.Windows.Forms.RadioButton()
        Me.RdQuarterly = New System.Windows.Forms.RadioButton()
        Me.LblPeriodAtSiteQ4 = New System.Windows.Forms.Label()
        Me.LblPeriodAtSiteQ3 = New System.Windows.Forms.Label()
        Me.LblPeriodAtSiteQ2 = New System.Windows.Forms.Label()
        Me.LblPeriodAtSiteQ1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnShow = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.dtQtr4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtQtr3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtQtr2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtQtr1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblQtrHeader = New System.Windows.Forms.Label()
        Me.dtDateB12 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB11 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB10 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB9 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB8 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB7 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB6 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB5 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtAnnualExtra = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtAnnual = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA12 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA11 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA10 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA9 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA8 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA7 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA6 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA5 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateB1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtDateA1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblMonthHeader = New System.Windows.Forms.Label()
        Me.lblDateBHeader = New System.Windows.Forms.Label()
        Me.lblAnnualExtra = New System.Windows.Forms.Label()
        Me.lblAnnual = New System.Windows.Forms.Label()
        Me.lblMonth12 = New System.Windows.Forms.Label()
        Me.lblMonth11 = New System.Windows.Forms.Label()
        Me.lblMonth10 = New System.Windows.Forms.Label()
        Me.lblMonth9 = New System.Windows.Forms.Label()
        Me.lblDateAHeader = New System.Windows.Forms.Label()
        Me.lblMonth8 = New System.Windows.Forms.Label()
        Me.lblMonth7 = New System.Windows.Forms.Label()
        Me.lblMonth5 = New System.Windows.Forms.Label()
        Me.lblMonth4 = New System.Windows.Forms.Label()
        Me.lblMonth3 = New System.Windows.Forms.Label()
        Me.lblMonth2 = New System.Windows.Forms.Label()
        Me.lblMonth1 = New System.Windows.Forms.Label()
        Me.lblMonth6 = New System.Windows.Forms.Label()
        Me.btnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlStartUp = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboMode = New System.Windows.Forms.ComboBox()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtPartyState = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPartyName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPartyGstin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.DtCmp08Anl = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtCmp08DueQ1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DtCmp08DueQ2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DtCmp08DueQ3 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DtCmp08DueQ4 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CompositePanel = New System.Windows.Forms.Panel()
        Me.pnlFields.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlStartUp.SuspendLayout()
        Me.CompositePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(766, 4)
        Me.btnClose.Name = Localization.StringTable.DecodedText3049()
        Me.btnClose.Size = New System.Drawing.Size(25, 22)
        Me.btnClose.TabIndex = 544
        Me.btnClose.TabStop = False
        Me.btnClose.Text = Localization.StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btMininmize
        '
        Me.btMininmize.BackColor = System.Drawing.Color.White
        Me.btMininmize.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btMininmize.FlatAppearance.BorderSize = 0
        Me.btMininmize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btMininmize.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMininmize.ForeColor = System.Drawing.Color.Red
        Me.btMininmize.Location = New System.Drawing.Point(4, 2)
        Me.btMininmize.Name = Localization.StringTable.GetString9184()
        Me.btMininmize.Size = New System.Drawing.Size(25, 22)
        Me.btMininmize.TabIndex = 543
        Me.btMininmize.TabStop = False
        Me.btMininmize.Text = Localization.StringTable.GetString5029()
        Me.btMininmize.UseVisualStyleBackColor = False
        Me.btMininmize.Visible = False
        '
        'lblTitel
        '
        Me.lblTitel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitel.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.ForeColor = System.Drawing.Color.Black
        Me.lblTitel.Location = New System.Drawing.Point(0, 0)
        Me.lblTitel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitel.Name = Localization.StringTable.GetString9185()
        Me.lblTitel.Size = New System.Drawing.Size(796, 29)
        Me.lblTitel.TabIndex = 542
        Me.lblTitel.Text = Localization.StringTable.GetString9186()
        Me.lblTitel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitel.UseMnemonic = False
        '
        'pnlFields
        '
        Me.pnlFields.BackColor = System.Drawing.Color.White
        Me.pnlFields.Controls.Add(Me.LblIif2)
        Me.pnlFields.Controls.Add(Me.LblIif1)
        Me.pnlFields.Controls.Add(Me.LblIif11)
        Me.pnlFields.Controls.Add(Me.LblIif10)
        Me.pnlFields.Controls.Add(Me.LblIif8)
        Me.pnlFields.Controls.Add(Me.LblIif7)
        Me.pnlFields.Controls.Add(Me.LblIif5)
        Me.pnlFields.Controls.Add(Me.LblIif4)
        Me.pnlFields.Controls.Add(Me.Label15)
        Me.pnlFields.Controls.Add(Me.Label14)
        Me.pnlFields.Controls.Add(Me.Panel1)
        Me.pnlFields.Controls.Add(Me.LblPeriodAtSiteQ4)
        Me.pnlFields.Controls.Add(Me.LblPeriodAtSiteQ3)
        Me.pnlFields.Controls.Add(Me.LblPeriodAtSiteQ2)
        Me.pnlFields.Controls.Add(Me.LblPeriodAtSiteQ1)
        Me.pnlFields.Controls.Add(Me.Label9)
        Me.pnlFields.Controls.Add(Me.Label2)
        Me.pnlFields.Controls.Add(Me.Label5)
        Me.pnlFields.Controls.Add(Me.Label6)
        Me.pnlFields.Controls.Add(Me.Label8)
        Me.pnlFields.Controls.Add(Me.btnShow)
        Me.pnlFields.Controls.Add(Me.dtQtr4)
        Me.pnlFields.Controls.Add(Me.dtQtr3)
        Me.pnlFields.Controls.Add(Me.dtQtr2)
        Me.pnlFields.Controls.Add(Me.dtQtr1)
        Me.pnlFields.Controls.Add(Me.lblQtrHeader)
        Me.pnlFields.Controls.Add(Me.dtDateB12)
        Me.pnlFields.Controls.Add(Me.dtDateB11)
        Me.pnlFields.Controls.Add(Me.dtDateB10)
        Me.pnlFields.Controls.Add(Me.dtDateB9)
        Me.pnlFields.Controls.Add(Me.dtDateB8)
        Me.pnlFields.Controls.Add(Me.dtDateB7)
        Me.pnlFields.Controls.Add(Me.dtDateB6)
        Me.pnlFields.Controls.Add(Me.dtDateB5)
        Me.pnlFields.Controls.Add(Me.dtDateB4)
        Me.pnlFields.Controls.Add(Me.dtDateB3)
        Me.pnlFields.Controls.Add(Me.dtAnnualExtra)
        Me.pnlFields.Controls.Add(Me.dtAnnual)
        Me.pnlFields.Controls.Add(Me.dtDateA12)
        Me.pnlFields.Controls.Add(Me.dtDateA11)
        Me.pnlFields.Controls.Add(Me.dtDateA10)
        Me.pnlFields.Controls.Add(Me.dtDateA9)
        Me.pnlFields.Controls.Add(Me.dtDateA8)
        Me.pnlFields.Controls.Add(Me.dtDateA7)
        Me.pnlFields.Controls.Add(Me.dtDateA6)
        Me.pnlFields.Controls.Add(Me.dtDateA5)
        Me.pnlFields.Controls.Add(Me.dtDateA4)
        Me.pnlFields.Controls.Add(Me.dtDateA3)
        Me.pnlFields.Controls.Add(Me.dtDateB2)
        Me.pnlFields.Controls.Add(Me.dtDateB1)
        Me.pnlFields.Controls.Add(Me.dtDateA2)
        Me.pnlFields.Controls.Add(Me.dtDateA1)
        Me.pnlFields.Controls.Add(Me.lblMonthHeader)
        Me.pnlFields.Controls.Add(Me.lblDateBHeader)
        Me.pnlFields.Controls.Add(Me.lblAnnualExtra)
        Me.pnlFields.Controls.Add(Me.lblAnnual)
        Me.pnlFields.Controls.Add(Me.lblMonth12)
        Me.pnlFields.Controls.Add(Me.lblMonth11)
        Me.pnlFields.Controls.Add(Me.lblMonth10)
        Me.pnlFields.Controls.Add(Me.lblMonth9)
        Me.pnlFields.Controls.Add(Me.lblDateAHeader)
        Me.pnlFields.Controls.Add(Me.lblMonth8)
        Me.pnlFields.Controls.Add(Me.lblMonth7)
        Me.pnlFields.Controls.Add(Me.lblMonth5)
        Me.pnlFields.Controls.Add(Me.lblMonth4)
        Me.pnlFields.Controls.Add(Me.lblMonth3)
        Me.pnlFields.Controls.Add(Me.lblMonth2)
        Me.pnlFields.Controls.Add(Me.lblMonth1)
        Me.pnlFields.Controls.Add(Me.lblMonth6)
        Me.pnlFields.Location = New System.Drawing.Point(-1, 86)
        Me.pnlFields.Name = Localization.StringTable.GetString9187()
        Me.pnlFields.Size = New System.Drawing.Size(798, 385)
        Me.pnlFields.TabIndex = 551
        Me.pnlFields.Visible = False
        '
        'LblIif2
        '
        Me.LblIif2.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif2.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif2.Location = New System.Drawing.Point(277, 280)
        Me.LblIif2.Name = Localization.StringTable.GetString9188()
        Me.LblIif2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif2.Size = New System.Drawing.Size(30, 20)
        Me.LblIif2.TabIndex = 671
        Me.LblIif2.Text = Localization.StringTable.GetString5008()
        Me.LblIif2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif2.Visible = False
        '
        'LblIif1
        '
        Me.LblIif1.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif1.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif1.Location = New System.Drawing.Point(277, 256)
        Me.LblIif1.Name = Localization.StringTable.GetString9189()
        Me.LblIif1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif1.Size = New System.Drawing.Size(30, 20)
        Me.LblIif1.TabIndex = 670
        Me.LblIif1.Text = Localization.StringTable.GetString5008()
        Me.LblIif1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif1.Visible = False
        '
        'LblIif11
        '
        Me.LblIif11.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif11.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif11.Location = New System.Drawing.Point(277, 208)
        Me.LblIif11.Name = Localization.StringTable.GetString9190()
        Me.LblIif11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif11.Size = New System.Drawing.Size(30, 20)
        Me.LblIif11.TabIndex = 669
        Me.LblIif11.Text = Localization.StringTable.GetString5008()
        Me.LblIif11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif11.Visible = False
        '
        'LblIif10
        '
        Me.LblIif10.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif10.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif10.Location = New System.Drawing.Point(277, 184)
        Me.LblIif10.Name = Localization.StringTable.GetString9191()
        Me.LblIif10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif10.Size = New System.Drawing.Size(30, 20)
        Me.LblIif10.TabIndex = 668
        Me.LblIif10.Text = Localization.StringTable.GetString5008()
        Me.LblIif10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif10.Visible = False
        '
        'LblIif8
        '
        Me.LblIif8.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif8.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif8.Location = New System.Drawing.Point(277, 136)
        Me.LblIif8.Name = Localization.StringTable.GetString9192()
        Me.LblIif8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif8.Size = New System.Drawing.Size(30, 20)
        Me.LblIif8.TabIndex = 667
        Me.LblIif8.Text = Localization.StringTable.GetString5008()
        Me.LblIif8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif8.Visible = False
        '
        'LblIif7
        '
        Me.LblIif7.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif7.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif7.Location = New System.Drawing.Point(277, 112)
        Me.LblIif7.Name = Localization.StringTable.GetString9193()
        Me.LblIif7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif7.Size = New System.Drawing.Size(30, 20)
        Me.LblIif7.TabIndex = 666
        Me.LblIif7.Text = Localization.StringTable.GetString5008()
        Me.LblIif7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif7.Visible = False
        '
        'LblIif5
        '
        Me.LblIif5.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif5.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif5.Location = New System.Drawing.Point(277, 64)
        Me.LblIif5.Name = Localization.StringTable.GetString9194()
        Me.LblIif5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif5.Size = New System.Drawing.Size(30, 20)
        Me.LblIif5.TabIndex = 665
        Me.LblIif5.Text = Localization.StringTable.GetString5008()
        Me.LblIif5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif5.Visible = False
        '
        'LblIif4
        '
        Me.LblIif4.BackColor = System.Drawing.Color.MistyRose
        Me.LblIif4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.LblIif4.Location = New System.Drawing.Point(277, 40)
        Me.LblIif4.Name = Localization.StringTable.GetString9195()
        Me.LblIif4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblIif4.Size = New System.Drawing.Size(30, 20)
        Me.LblIif4.TabIndex = 664
        Me.LblIif4.Text = Localization.StringTable.GetString5008()
        Me.LblIif4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblIif4.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(407, 20)
        Me.Label15.Name = Localization.StringTable.Label15Name()
        Me.Label15.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label15.Size = New System.Drawing.Size(95, 14)
        Me.Label15.TabIndex = 663
        Me.Label15.Text = Localization.StringTable.GetString9196()
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(323, 12)
        Me.Label14.Name = Localization.StringTable.CachedString507()
        Me.Label14.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label14.Size = New System.Drawing.Size(60, 22)
        Me.Label14.TabIndex = 662
        Me.Label14.Text = Localization.StringTable.GetString5200()
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.RdMonthly)
        Me.Panel1.Controls.Add(Me.RdQuarterly)
        Me.Panel1.Location = New System.Drawing.Point(410, 41)
        Me.Panel1.Name = Localization.StringTable.Panel1Name()
        Me.Panel1.Size = New System.Drawing.Size(90, 50)
        Me.Panel1.TabIndex = 661
        '
        'RdMonthly
        '
        Me.RdMonthly.AutoSize = True
        Me.RdMonthly.Checked = True
        Me.RdMonthly.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdMonthly.Location = New System.Drawing.Point(8, 5)
        Me.RdMonthly.Name = Localization.StringTable.GetString9197()
        Me.RdMonthly.Size = New System.Drawing.Size(66, 19)
        Me.RdMonthly.TabIndex = 353
        Me.RdMonthly.TabStop = True
        Me.RdMonthly.Text = Localization.StringTable.GetString9198()
        Me.RdMonthly.UseVisualStyleBackColor = True
        '
        'RdQuarterly
        '
        Me.RdQuarterly.AutoSize = True
        Me.RdQuarterly.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdQuarterly.Location = New System.Drawing.Point(8, 26)
        Me.RdQuarterly.Name = Localization.StringTable.GetString9199()
        Me.RdQuarterly.Size = New System.Drawing.Size(74, 19)
        Me.RdQuarterly.TabIndex = 352
        Me.RdQuarterly.Text = Localization.StringTable.GetString9200()
        Me.RdQuarterly.UseVisualStyleBackColor = True
        '
        'LblPeriodAtSiteQ4
        '
        Me.LblPeriodAtSiteQ4.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodAtSiteQ4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodAtSiteQ4.Location = New System.Drawing.Point(323, 258)
        Me.LblPeriodAtSiteQ4.Name = Localization.StringTable.GetString9201()
        Me.LblPeriodAtSiteQ4.Size = New System.Drawing.Size(60, 66)
        Me.LblPeriodAtSiteQ4.TabIndex = 660
        Me.LblPeriodAtSiteQ4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodAtSiteQ3
        '
        Me.LblPeriodAtSiteQ3.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodAtSiteQ3.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodAtSiteQ3.Location = New System.Drawing.Point(323, 184)
        Me.LblPeriodAtSiteQ3.Name = Localization.StringTable.GetString9202()
        Me.LblPeriodAtSiteQ3.Size = New System.Drawing.Size(60, 68)
        Me.LblPeriodAtSiteQ3.TabIndex = 659
        Me.LblPeriodAtSiteQ3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodAtSiteQ2
        '
        Me.LblPeriodAtSiteQ2.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodAtSiteQ2.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodAtSiteQ2.Location = New System.Drawing.Point(323, 112)
        Me.LblPeriodAtSiteQ2.Name = Localization.StringTable.GetString9203()
        Me.LblPeriodAtSiteQ2.Size = New System.Drawing.Size(60, 66)
        Me.LblPeriodAtSiteQ2.TabIndex = 658
        Me.LblPeriodAtSiteQ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPeriodAtSiteQ1
        '
        Me.LblPeriodAtSiteQ1.BackColor = System.Drawing.Color.Lavender
        Me.LblPeriodAtSiteQ1.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 16.0!, System.Drawing.FontStyle.Bold)
        Me.LblPeriodAtSiteQ1.Location = New System.Drawing.Point(323, 42)
        Me.LblPeriodAtSiteQ1.Name = Localization.StringTable.GetString9204()
        Me.LblPeriodAtSiteQ1.Size = New System.Drawing.Size(60, 64)
        Me.LblPeriodAtSiteQ1.TabIndex = 657
        Me.LblPeriodAtSiteQ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(595, 12)
        Me.Label9.Name = Localization.StringTable.CachedString523()
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label9.Size = New System.Drawing.Size(71, 22)
        Me.Label9.TabIndex = 215
        Me.Label9.Text = Localization.StringTable.GetString9205()
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(591, 114)
        Me.Label2.Name = Localization.StringTable.Label2Name()
        Me.Label2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 213
        Me.Label2.Text = Localization.StringTable.GetString9206()
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(591, 90)
        Me.Label5.Name = Localization.StringTable.Label5Name()
        Me.Label5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(79, 16)
        Me.Label5.TabIndex = 214
        Me.Label5.Text = Localization.StringTable.GetString9207()
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(591, 66)
        Me.Label6.Name = Localization.StringTable.Label6Name()
        Me.Label6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(79, 16)
        Me.Label6.TabIndex = 211
        Me.Label6.Text = Localization.StringTable.GetString9208()
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(591, 42)
        Me.Label8.Name = Localization.StringTable.CachedString411()
        Me.Label8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(79, 16)
        Me.Label8.TabIndex = 212
        Me.Label8.Text = Localization.StringTable.GetString9209()
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.LightCyan
        Me.btnShow.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.Location = New System.Drawing.Point(134, 328)
        Me.btnShow.Name = Localization.StringTable.GetString9210()
        Me.btnShow.Size = New System.Drawing.Size(249, 45)
        Me.btnShow.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnShow.TabIndex = 202
        Me.btnShow.Text = Localization.StringTable.GetString9211()
        Me.btnShow.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'dtQtr4
        '
        Me.dtQtr4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtQtr4.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtQtr4.ActiveForeColor = System.Drawing.Color.Red
        Me.dtQtr4.AllowBlank = True
        Me.dtQtr4.BackColor = System.Drawing.Color.White
        Me.dtQtr4.CalOnUp = False
        Me.dtQtr4.calVisible = False
        Me.dtQtr4.ForeColor = System.Drawing.Color.Black
        Me.dtQtr4.InActiveBackColor = System.Drawing.Color.White
        Me.dtQtr4.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtQtr4.InActiveForeColor = System.Drawing.Color.Black
        Me.dtQtr4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtQtr4.Location = New System.Drawing.Point(689, 112)
        Me.dtQtr4.Mask = Localization.StringTable.DateMask()
        Me.dtQtr4.MaxDate = New Date(CType(0, Long))
        Me.dtQtr4.MinDate = New Date(CType(0, Long))
        Me.dtQtr4.Name = Localization.StringTable.GetString9212()
        Me.dtQtr4.ShowCalButton = False
        Me.dtQtr4.Size = New System.Drawing.Size(62, 20)
        Me.dtQtr4.TabIndex = 210
        Me.dtQtr4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtQtr4.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtQtr4.ValidatingType = GetType(Date)
        '
        'dtQtr3
        '
        Me.dtQtr3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtQtr3.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtQtr3.ActiveForeColor = System.Drawing.Color.Red
        Me.dtQtr3.AllowBlank = True
        Me.dtQtr3.BackColor = System.Drawing.Color.White
        Me.dtQtr3.CalOnUp = False
        Me.dtQtr3.calVisible = False
        Me.dtQtr3.ForeColor = System.Drawing.Color.Black
        Me.dtQtr3.InActiveBackColor = System.Drawing.Color.White
        Me.dtQtr3.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtQtr3.InActiveForeColor = System.Drawing.Color.Black
        Me.dtQtr3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtQtr3.Location = New System.Drawing.Point(689, 88)
        Me.dtQtr3.Mask = Localization.StringTable.DateMask()
        Me.dtQtr3.MaxDate = New Date(CType(0, Long))
        Me.dtQtr3.MinDate = New Date(CType(0, Long))
        Me.dtQtr3.Name = Localization.StringTable.GetString9213()
        Me.dtQtr3.ShowCalButton = False
        Me.dtQtr3.Size = New System.Drawing.Size(62, 20)
        Me.dtQtr3.TabIndex = 208
        Me.dtQtr3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtQtr3.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtQtr3.ValidatingType = GetType(Date)
        '
        'dtQtr2
        '
        Me.dtQtr2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtQtr2.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtQtr2.ActiveForeColor = System.Drawing.Color.Red
        Me.dtQtr2.AllowBlank = True
        Me.dtQtr2.BackColor = System.Drawing.Color.White
        Me.dtQtr2.CalOnUp = False
        Me.dtQtr2.calVisible = False
        Me.dtQtr2.ForeColor = System.Drawing.Color.Black
        Me.dtQtr2.InActiveBackColor = System.Drawing.Color.White
        Me.dtQtr2.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtQtr2.InActiveForeColor = System.Drawing.Color.Black
        Me.dtQtr2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtQtr2.Location = New System.Drawing.Point(689, 64)
        Me.dtQtr2.Mask = Localization.StringTable.DateMask()
        Me.dtQtr2.MaxDate = New Date(CType(0, Long))
        Me.dtQtr2.MinDate = New Date(CType(0, Long))
        Me.dtQtr2.Name = Localization.StringTable.GetString9214()
        Me.dtQtr2.ShowCalButton = False
        Me.dtQtr2.Size = New System.Drawing.Size(62, 20)
        Me.dtQtr2.TabIndex = 207
        Me.dtQtr2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtQtr2.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtQtr2.ValidatingType = GetType(Date)
        '
        'dtQtr1
        '
        Me.dtQtr1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtQtr1.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtQtr1.ActiveForeColor = System.Drawing.Color.Red
        Me.dtQtr1.AllowBlank = True
        Me.dtQtr1.BackColor = System.Drawing.Color.White
        Me.dtQtr1.CalOnUp = False
        Me.dtQtr1.calVisible = False
        Me.dtQtr1.ForeColor = System.Drawing.Color.Black
        Me.dtQtr1.InActiveBackColor = System.Drawing.Color.White
        Me.dtQtr1.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtQtr1.InActiveForeColor = System.Drawing.Color.Black
        Me.dtQtr1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtQtr1.Location = New System.Drawing.Point(689, 40)
        Me.dtQtr1.Mask = Localization.StringTable.DateMask()
        Me.dtQtr1.MaxDate = New Date(CType(0, Long))
        Me.dtQtr1.MinDate = New Date(CType(0, Long))
        Me.dtQtr1.Name = Localization.StringTable.GetString9215()
        Me.dtQtr1.ShowCalButton = False
        Me.dtQtr1.Size = New System.Drawing.Size(62, 20)
        Me.dtQtr1.TabIndex = 206
        Me.dtQtr1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtQtr1.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtQtr1.ValidatingType = GetType(Date)
        '
        'lblQtrHeader
        '
        Me.lblQtrHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblQtrHeader.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtrHeader.Location = New System.Drawing.Point(689, 12)
        Me.lblQtrHeader.Name = Localization.StringTable.QtrHeaderName()
        Me.lblQtrHeader.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblQtrHeader.Size = New System.Drawing.Size(62, 22)
        Me.lblQtrHeader.TabIndex = 209
        Me.lblQtrHeader.Text = Localization.StringTable.GetString9216()
        Me.lblQtrHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtDateB12
        '
        Me.dtDateB12.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB12.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB12.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB12.AllowBlank = True
        Me.dtDateB12.BackColor = System.Drawing.Color.White
        Me.dtDateB12.CalOnUp = False
        Me.dtDateB12.calVisible = False
        Me.dtDateB12.ForeColor = System.Drawing.Color.Black
        Me.dtDateB12.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB12.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB12.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB12.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB12.Location = New System.Drawing.Point(209, 304)
        Me.dtDateB12.Mask = Localization.StringTable.DateMask()
        Me.dtDateB12.MaxDate = New Date(CType(0, Long))
        Me.dtDateB12.MinDate = New Date(CType(0, Long))
        Me.dtDateB12.Name = Localization.StringTable.GetString9217()
        Me.dtDateB12.ShowCalButton = False
        Me.dtDateB12.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB12.TabIndex = 117
        Me.dtDateB12.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB12.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB12.ValidatingType = GetType(Date)
        '
        'dtDateB11
        '
        Me.dtDateB11.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB11.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB11.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB11.AllowBlank = True
        Me.dtDateB11.BackColor = System.Drawing.Color.White
        Me.dtDateB11.CalOnUp = False
        Me.dtDateB11.calVisible = False
        Me.dtDateB11.ForeColor = System.Drawing.Color.Black
        Me.dtDateB11.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB11.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB11.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB11.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB11.Location = New System.Drawing.Point(209, 280)
        Me.dtDateB11.Mask = Localization.StringTable.DateMask()
        Me.dtDateB11.MaxDate = New Date(CType(0, Long))
        Me.dtDateB11.MinDate = New Date(CType(0, Long))
        Me.dtDateB11.Name = Localization.StringTable.GetString9218()
        Me.dtDateB11.ShowCalButton = False
        Me.dtDateB11.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB11.TabIndex = 107
        Me.dtDateB11.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB11.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB11.ValidatingType = GetType(Date)
        '
        'dtDateB10
        '
        Me.dtDateB10.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB10.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB10.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB10.AllowBlank = True
        Me.dtDateB10.BackColor = System.Drawing.Color.White
        Me.dtDateB10.CalOnUp = False
        Me.dtDateB10.calVisible = False
        Me.dtDateB10.ForeColor = System.Drawing.Color.Black
        Me.dtDateB10.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB10.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB10.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB10.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB10.Location = New System.Drawing.Point(209, 256)
        Me.dtDateB10.Mask = Localization.StringTable.DateMask()
        Me.dtDateB10.MaxDate = New Date(CType(0, Long))
        Me.dtDateB10.MinDate = New Date(CType(0, Long))
        Me.dtDateB10.Name = Localization.StringTable.GetString9219()
        Me.dtDateB10.ShowCalButton = False
        Me.dtDateB10.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB10.TabIndex = 97
        Me.dtDateB10.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB10.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB10.ValidatingType = GetType(Date)
        '
        'dtDateB9
        '
        Me.dtDateB9.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB9.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB9.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB9.AllowBlank = True
        Me.dtDateB9.BackColor = System.Drawing.Color.White
        Me.dtDateB9.CalOnUp = False
        Me.dtDateB9.calVisible = False
        Me.dtDateB9.ForeColor = System.Drawing.Color.Black
        Me.dtDateB9.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB9.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB9.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB9.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB9.Location = New System.Drawing.Point(209, 232)
        Me.dtDateB9.Mask = Localization.StringTable.DateMask()
        Me.dtDateB9.MaxDate = New Date(CType(0, Long))
        Me.dtDateB9.MinDate = New Date(CType(0, Long))
        Me.dtDateB9.Name = Localization.StringTable.GetString9220()
        Me.dtDateB9.ShowCalButton = False
        Me.dtDateB9.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB9.TabIndex = 87
        Me.dtDateB9.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB9.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB9.ValidatingType = GetType(Date)
        '
        'dtDateB8
        '
        Me.dtDateB8.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB8.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB8.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB8.AllowBlank = True
        Me.dtDateB8.BackColor = System.Drawing.Color.White
        Me.dtDateB8.CalOnUp = False
        Me.dtDateB8.calVisible = False
        Me.dtDateB8.ForeColor = System.Drawing.Color.Black
        Me.dtDateB8.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB8.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB8.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB8.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB8.Location = New System.Drawing.Point(209, 208)
        Me.dtDateB8.Mask = Localization.StringTable.DateMask()
        Me.dtDateB8.MaxDate = New Date(CType(0, Long))
        Me.dtDateB8.MinDate = New Date(CType(0, Long))
        Me.dtDateB8.Name = Localization.StringTable.GetString9221()
        Me.dtDateB8.ShowCalButton = False
        Me.dtDateB8.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB8.TabIndex = 77
        Me.dtDateB8.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB8.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB8.ValidatingType = GetType(Date)
        '
        'dtDateB7
        '
        Me.dtDateB7.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB7.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB7.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB7.AllowBlank = True
        Me.dtDateB7.BackColor = System.Drawing.Color.White
        Me.dtDateB7.CalOnUp = False
        Me.dtDateB7.calVisible = False
        Me.dtDateB7.ForeColor = System.Drawing.Color.Black
        Me.dtDateB7.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB7.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB7.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB7.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB7.Location = New System.Drawing.Point(209, 184)
        Me.dtDateB7.Mask = Localization.StringTable.DateMask()
        Me.dtDateB7.MaxDate = New Date(CType(0, Long))
        Me.dtDateB7.MinDate = New Date(CType(0, Long))
        Me.dtDateB7.Name = Localization.StringTable.GetString9222()
        Me.dtDateB7.ShowCalButton = False
        Me.dtDateB7.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB7.TabIndex = 67
        Me.dtDateB7.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB7.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB7.ValidatingType = GetType(Date)
        '
        'dtDateB6
        '
        Me.dtDateB6.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB6.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB6.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB6.AllowBlank = True
        Me.dtDateB6.BackColor = System.Drawing.Color.White
        Me.dtDateB6.CalOnUp = False
        Me.dtDateB6.calVisible = False
        Me.dtDateB6.ForeColor = System.Drawing.Color.Black
        Me.dtDateB6.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB6.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB6.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB6.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB6.Location = New System.Drawing.Point(209, 160)
        Me.dtDateB6.Mask = Localization.StringTable.DateMask()
        Me.dtDateB6.MaxDate = New Date(CType(0, Long))
        Me.dtDateB6.MinDate = New Date(CType(0, Long))
        Me.dtDateB6.Name = Localization.StringTable.GetString9223()
        Me.dtDateB6.ShowCalButton = False
        Me.dtDateB6.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB6.TabIndex = 57
        Me.dtDateB6.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB6.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB6.ValidatingType = GetType(Date)
        '
        'dtDateB5
        '
        Me.dtDateB5.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB5.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB5.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB5.AllowBlank = True
        Me.dtDateB5.BackColor = System.Drawing.Color.White
        Me.dtDateB5.CalOnUp = False
        Me.dtDateB5.calVisible = False
        Me.dtDateB5.ForeColor = System.Drawing.Color.Black
        Me.dtDateB5.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB5.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB5.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB5.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB5.Location = New System.Drawing.Point(209, 136)
        Me.dtDateB5.Mask = Localization.StringTable.DateMask()
        Me.dtDateB5.MaxDate = New Date(CType(0, Long))
        Me.dtDateB5.MinDate = New Date(CType(0, Long))
        Me.dtDateB5.Name = Localization.StringTable.GetString9224()
        Me.dtDateB5.ShowCalButton = False
        Me.dtDateB5.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB5.TabIndex = 47
        Me.dtDateB5.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB5.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB5.ValidatingType = GetType(Date)
        '
        'dtDateB4
        '
        Me.dtDateB4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB4.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB4.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB4.AllowBlank = True
        Me.dtDateB4.BackColor = System.Drawing.Color.White
        Me.dtDateB4.CalOnUp = False
        Me.dtDateB4.calVisible = False
        Me.dtDateB4.ForeColor = System.Drawing.Color.Black
        Me.dtDateB4.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB4.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB4.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB4.Location = New System.Drawing.Point(209, 112)
        Me.dtDateB4.Mask = Localization.StringTable.DateMask()
        Me.dtDateB4.MaxDate = New Date(CType(0, Long))
        Me.dtDateB4.MinDate = New Date(CType(0, Long))
        Me.dtDateB4.Name = Localization.StringTable.GetString9225()
        Me.dtDateB4.ShowCalButton = False
        Me.dtDateB4.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB4.TabIndex = 37
        Me.dtDateB4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB4.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB4.ValidatingType = GetType(Date)
        '
        'dtDateB3
        '
        Me.dtDateB3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB3.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB3.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB3.AllowBlank = True
        Me.dtDateB3.BackColor = System.Drawing.Color.White
        Me.dtDateB3.CalOnUp = False
        Me.dtDateB3.calVisible = False
        Me.dtDateB3.ForeColor = System.Drawing.Color.Black
        Me.dtDateB3.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB3.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB3.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB3.Location = New System.Drawing.Point(209, 88)
        Me.dtDateB3.Mask = Localization.StringTable.DateMask()
        Me.dtDateB3.MaxDate = New Date(CType(0, Long))
        Me.dtDateB3.MinDate = New Date(CType(0, Long))
        Me.dtDateB3.Name = Localization.StringTable.GetString9226()
        Me.dtDateB3.ShowCalButton = False
        Me.dtDateB3.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB3.TabIndex = 27
        Me.dtDateB3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB3.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB3.ValidatingType = GetType(Date)
        '
        'dtAnnualExtra
        '
        Me.dtAnnualExtra.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtAnnualExtra.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtAnnualExtra.ActiveForeColor = System.Drawing.Color.Red
        Me.dtAnnualExtra.AllowBlank = True
        Me.dtAnnualExtra.BackColor = System.Drawing.Color.White
        Me.dtAnnualExtra.CalOnUp = False
        Me.dtAnnualExtra.calVisible = False
        Me.dtAnnualExtra.ForeColor = System.Drawing.Color.Black
        Me.dtAnnualExtra.InActiveBackColor = System.Drawing.Color.White
        Me.dtAnnualExtra.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAnnualExtra.InActiveForeColor = System.Drawing.Color.Black
        Me.dtAnnualExtra.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtAnnualExtra.Location = New System.Drawing.Point(487, 302)
        Me.dtAnnualExtra.Mask = Localization.StringTable.DateMask()
        Me.dtAnnualExtra.MaxDate = New Date(CType(0, Long))
        Me.dtAnnualExtra.MinDate = New Date(CType(0, Long))
        Me.dtAnnualExtra.Name = Localization.StringTable.GetString9227()
        Me.dtAnnualExtra.ShowCalButton = False
        Me.dtAnnualExtra.Size = New System.Drawing.Size(62, 20)
        Me.dtAnnualExtra.TabIndex = 131
        Me.dtAnnualExtra.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtAnnualExtra.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtAnnualExtra.ValidatingType = GetType(Date)
        '
        'dtAnnual
        '
        Me.dtAnnual.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtAnnual.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtAnnual.ActiveForeColor = System.Drawing.Color.Red
        Me.dtAnnual.AllowBlank = True
        Me.dtAnnual.BackColor = System.Drawing.Color.White
        Me.dtAnnual.CalOnUp = False
        Me.dtAnnual.calVisible = False
        Me.dtAnnual.ForeColor = System.Drawing.Color.Black
        Me.dtAnnual.InActiveBackColor = System.Drawing.Color.White
        Me.dtAnnual.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAnnual.InActiveForeColor = System.Drawing.Color.Black
        Me.dtAnnual.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtAnnual.Location = New System.Drawing.Point(487, 278)
        Me.dtAnnual.Mask = Localization.StringTable.DateMask()
        Me.dtAnnual.MaxDate = New Date(CType(0, Long))
        Me.dtAnnual.MinDate = New Date(CType(0, Long))
        Me.dtAnnual.Name = Localization.StringTable.GetString9228()
        Me.dtAnnual.ShowCalButton = False
        Me.dtAnnual.Size = New System.Drawing.Size(62, 20)
        Me.dtAnnual.TabIndex = 121
        Me.dtAnnual.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtAnnual.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtAnnual.ValidatingType = GetType(Date)
        '
        'dtDateA12
        '
        Me.dtDateA12.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA12.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA12.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA12.AllowBlank = True
        Me.dtDateA12.BackColor = System.Drawing.Color.White
        Me.dtDateA12.CalOnUp = False
        Me.dtDateA12.calVisible = False
        Me.dtDateA12.ForeColor = System.Drawing.Color.Black
        Me.dtDateA12.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA12.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA12.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA12.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA12.Location = New System.Drawing.Point(134, 304)
        Me.dtDateA12.Mask = Localization.StringTable.DateMask()
        Me.dtDateA12.MaxDate = New Date(CType(0, Long))
        Me.dtDateA12.MinDate = New Date(CType(0, Long))
        Me.dtDateA12.Name = Localization.StringTable.GetString9229()
        Me.dtDateA12.ShowCalButton = False
        Me.dtDateA12.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA12.TabIndex = 111
        Me.dtDateA12.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA12.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA12.ValidatingType = GetType(Date)
        '
        'dtDateA11
        '
        Me.dtDateA11.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA11.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA11.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA11.AllowBlank = True
        Me.dtDateA11.BackColor = System.Drawing.Color.White
        Me.dtDateA11.CalOnUp = False
        Me.dtDateA11.calVisible = False
        Me.dtDateA11.ForeColor = System.Drawing.Color.Black
        Me.dtDateA11.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA11.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA11.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA11.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA11.Location = New System.Drawing.Point(134, 280)
        Me.dtDateA11.Mask = Localization.StringTable.DateMask()
        Me.dtDateA11.MaxDate = New Date(CType(0, Long))
        Me.dtDateA11.MinDate = New Date(CType(0, Long))
        Me.dtDateA11.Name = Localization.StringTable.GetString9230()
        Me.dtDateA11.ShowCalButton = False
        Me.dtDateA11.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA11.TabIndex = 101
        Me.dtDateA11.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA11.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA11.ValidatingType = GetType(Date)
        '
        'dtDateA10
        '
        Me.dtDateA10.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA10.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA10.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA10.AllowBlank = True
        Me.dtDateA10.BackColor = System.Drawing.Color.White
        Me.dtDateA10.CalOnUp = False
        Me.dtDateA10.calVisible = False
        Me.dtDateA10.ForeColor = System.Drawing.Color.Black
        Me.dtDateA10.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA10.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA10.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA10.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA10.Location = New System.Drawing.Point(134, 256)
        Me.dtDateA10.Mask = Localization.StringTable.DateMask()
        Me.dtDateA10.MaxDate = New Date(CType(0, Long))
        Me.dtDateA10.MinDate = New Date(CType(0, Long))
        Me.dtDateA10.Name = Localization.StringTable.GetString9231()
        Me.dtDateA10.ShowCalButton = False
        Me.dtDateA10.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA10.TabIndex = 91
        Me.dtDateA10.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA10.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA10.ValidatingType = GetType(Date)
        '
        'dtDateA9
        '
        Me.dtDateA9.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA9.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA9.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA9.AllowBlank = True
        Me.dtDateA9.BackColor = System.Drawing.Color.White
        Me.dtDateA9.CalOnUp = False
        Me.dtDateA9.calVisible = False
        Me.dtDateA9.ForeColor = System.Drawing.Color.Black
        Me.dtDateA9.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA9.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA9.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA9.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA9.Location = New System.Drawing.Point(134, 232)
        Me.dtDateA9.Mask = Localization.StringTable.DateMask()
        Me.dtDateA9.MaxDate = New Date(CType(0, Long))
        Me.dtDateA9.MinDate = New Date(CType(0, Long))
        Me.dtDateA9.Name = Localization.StringTable.GetString9232()
        Me.dtDateA9.ShowCalButton = False
        Me.dtDateA9.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA9.TabIndex = 81
        Me.dtDateA9.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA9.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA9.ValidatingType = GetType(Date)
        '
        'dtDateA8
        '
        Me.dtDateA8.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA8.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA8.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA8.AllowBlank = True
        Me.dtDateA8.BackColor = System.Drawing.Color.White
        Me.dtDateA8.CalOnUp = False
        Me.dtDateA8.calVisible = False
        Me.dtDateA8.ForeColor = System.Drawing.Color.Black
        Me.dtDateA8.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA8.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA8.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA8.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA8.Location = New System.Drawing.Point(134, 208)
        Me.dtDateA8.Mask = Localization.StringTable.DateMask()
        Me.dtDateA8.MaxDate = New Date(CType(0, Long))
        Me.dtDateA8.MinDate = New Date(CType(0, Long))
        Me.dtDateA8.Name = Localization.StringTable.GetString9233()
        Me.dtDateA8.ShowCalButton = False
        Me.dtDateA8.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA8.TabIndex = 71
        Me.dtDateA8.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA8.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA8.ValidatingType = GetType(Date)
        '
        'dtDateA7
        '
        Me.dtDateA7.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA7.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA7.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA7.AllowBlank = True
        Me.dtDateA7.BackColor = System.Drawing.Color.White
        Me.dtDateA7.CalOnUp = False
        Me.dtDateA7.calVisible = False
        Me.dtDateA7.ForeColor = System.Drawing.Color.Black
        Me.dtDateA7.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA7.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA7.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA7.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA7.Location = New System.Drawing.Point(134, 184)
        Me.dtDateA7.Mask = Localization.StringTable.DateMask()
        Me.dtDateA7.MaxDate = New Date(CType(0, Long))
        Me.dtDateA7.MinDate = New Date(CType(0, Long))
        Me.dtDateA7.Name = Localization.StringTable.GetString9234()
        Me.dtDateA7.ShowCalButton = False
        Me.dtDateA7.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA7.TabIndex = 61
        Me.dtDateA7.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA7.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA7.ValidatingType = GetType(Date)
        '
        'dtDateA6
        '
        Me.dtDateA6.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA6.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA6.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA6.AllowBlank = True
        Me.dtDateA6.BackColor = System.Drawing.Color.White
        Me.dtDateA6.CalOnUp = False
        Me.dtDateA6.calVisible = False
        Me.dtDateA6.ForeColor = System.Drawing.Color.Black
        Me.dtDateA6.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA6.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA6.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA6.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA6.Location = New System.Drawing.Point(134, 160)
        Me.dtDateA6.Mask = Localization.StringTable.DateMask()
        Me.dtDateA6.MaxDate = New Date(CType(0, Long))
        Me.dtDateA6.MinDate = New Date(CType(0, Long))
        Me.dtDateA6.Name = Localization.StringTable.GetString9235()
        Me.dtDateA6.ShowCalButton = False
        Me.dtDateA6.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA6.TabIndex = 51
        Me.dtDateA6.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA6.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA6.ValidatingType = GetType(Date)
        '
        'dtDateA5
        '
        Me.dtDateA5.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA5.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA5.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA5.AllowBlank = True
        Me.dtDateA5.BackColor = System.Drawing.Color.White
        Me.dtDateA5.CalOnUp = False
        Me.dtDateA5.calVisible = False
        Me.dtDateA5.ForeColor = System.Drawing.Color.Black
        Me.dtDateA5.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA5.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA5.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA5.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA5.Location = New System.Drawing.Point(134, 136)
        Me.dtDateA5.Mask = Localization.StringTable.DateMask()
        Me.dtDateA5.MaxDate = New Date(CType(0, Long))
        Me.dtDateA5.MinDate = New Date(CType(0, Long))
        Me.dtDateA5.Name = Localization.StringTable.GetString9236()
        Me.dtDateA5.ShowCalButton = False
        Me.dtDateA5.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA5.TabIndex = 41
        Me.dtDateA5.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA5.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA5.ValidatingType = GetType(Date)
        '
        'dtDateA4
        '
        Me.dtDateA4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA4.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA4.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA4.AllowBlank = True
        Me.dtDateA4.BackColor = System.Drawing.Color.White
        Me.dtDateA4.CalOnUp = False
        Me.dtDateA4.calVisible = False
        Me.dtDateA4.ForeColor = System.Drawing.Color.Black
        Me.dtDateA4.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA4.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA4.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA4.Location = New System.Drawing.Point(134, 112)
        Me.dtDateA4.Mask = Localization.StringTable.DateMask()
        Me.dtDateA4.MaxDate = New Date(CType(0, Long))
        Me.dtDateA4.MinDate = New Date(CType(0, Long))
        Me.dtDateA4.Name = Localization.StringTable.GetString9237()
        Me.dtDateA4.ShowCalButton = False
        Me.dtDateA4.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA4.TabIndex = 31
        Me.dtDateA4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA4.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA4.ValidatingType = GetType(Date)
        '
        'dtDateA3
        '
        Me.dtDateA3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA3.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA3.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA3.AllowBlank = True
        Me.dtDateA3.BackColor = System.Drawing.Color.White
        Me.dtDateA3.CalOnUp = False
        Me.dtDateA3.calVisible = False
        Me.dtDateA3.ForeColor = System.Drawing.Color.Black
        Me.dtDateA3.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA3.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA3.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA3.Location = New System.Drawing.Point(134, 88)
        Me.dtDateA3.Mask = Localization.StringTable.DateMask()
        Me.dtDateA3.MaxDate = New Date(CType(0, Long))
        Me.dtDateA3.MinDate = New Date(CType(0, Long))
        Me.dtDateA3.Name = Localization.StringTable.GetString9238()
        Me.dtDateA3.ShowCalButton = False
        Me.dtDateA3.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA3.TabIndex = 21
        Me.dtDateA3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA3.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA3.ValidatingType = GetType(Date)
        '
        'dtDateB2
        '
        Me.dtDateB2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB2.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB2.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB2.AllowBlank = True
        Me.dtDateB2.BackColor = System.Drawing.Color.White
        Me.dtDateB2.CalOnUp = False
        Me.dtDateB2.calVisible = False
        Me.dtDateB2.ForeColor = System.Drawing.Color.Black
        Me.dtDateB2.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB2.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB2.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB2.Location = New System.Drawing.Point(209, 64)
        Me.dtDateB2.Mask = Localization.StringTable.DateMask()
        Me.dtDateB2.MaxDate = New Date(CType(0, Long))
        Me.dtDateB2.MinDate = New Date(CType(0, Long))
        Me.dtDateB2.Name = Localization.StringTable.GetString9239()
        Me.dtDateB2.ShowCalButton = False
        Me.dtDateB2.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB2.TabIndex = 17
        Me.dtDateB2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB2.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB2.ValidatingType = GetType(Date)
        '
        'dtDateB1
        '
        Me.dtDateB1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateB1.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateB1.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateB1.AllowBlank = True
        Me.dtDateB1.BackColor = System.Drawing.Color.White
        Me.dtDateB1.CalOnUp = False
        Me.dtDateB1.calVisible = False
        Me.dtDateB1.ForeColor = System.Drawing.Color.Black
        Me.dtDateB1.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateB1.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateB1.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateB1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateB1.Location = New System.Drawing.Point(209, 40)
        Me.dtDateB1.Mask = Localization.StringTable.DateMask()
        Me.dtDateB1.MaxDate = New Date(CType(0, Long))
        Me.dtDateB1.MinDate = New Date(CType(0, Long))
        Me.dtDateB1.Name = Localization.StringTable.GetString9240()
        Me.dtDateB1.ShowCalButton = False
        Me.dtDateB1.Size = New System.Drawing.Size(62, 20)
        Me.dtDateB1.TabIndex = 7
        Me.dtDateB1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateB1.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateB1.ValidatingType = GetType(Date)
        '
        'dtDateA2
        '
        Me.dtDateA2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA2.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA2.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA2.AllowBlank = True
        Me.dtDateA2.BackColor = System.Drawing.Color.White
        Me.dtDateA2.CalOnUp = False
        Me.dtDateA2.calVisible = False
        Me.dtDateA2.ForeColor = System.Drawing.Color.Black
        Me.dtDateA2.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA2.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA2.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA2.Location = New System.Drawing.Point(134, 64)
        Me.dtDateA2.Mask = Localization.StringTable.DateMask()
        Me.dtDateA2.MaxDate = New Date(CType(0, Long))
        Me.dtDateA2.MinDate = New Date(CType(0, Long))
        Me.dtDateA2.Name = Localization.StringTable.GetString9241()
        Me.dtDateA2.ShowCalButton = False
        Me.dtDateA2.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA2.TabIndex = 11
        Me.dtDateA2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA2.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA2.ValidatingType = GetType(Date)
        '
        'dtDateA1
        '
        Me.dtDateA1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDateA1.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.dtDateA1.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDateA1.AllowBlank = True
        Me.dtDateA1.BackColor = System.Drawing.Color.White
        Me.dtDateA1.CalOnUp = False
        Me.dtDateA1.calVisible = False
        Me.dtDateA1.ForeColor = System.Drawing.Color.Black
        Me.dtDateA1.InActiveBackColor = System.Drawing.Color.White
        Me.dtDateA1.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDateA1.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDateA1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDateA1.Location = New System.Drawing.Point(134, 40)
        Me.dtDateA1.Mask = Localization.StringTable.DateMask()
        Me.dtDateA1.MaxDate = New Date(CType(0, Long))
        Me.dtDateA1.MinDate = New Date(CType(0, Long))
        Me.dtDateA1.Name = Localization.StringTable.GetString9242()
        Me.dtDateA1.ShowCalButton = False
        Me.dtDateA1.Size = New System.Drawing.Size(62, 20)
        Me.dtDateA1.TabIndex = 1
        Me.dtDateA1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDateA1.ToolTipText = Localization.StringTable.DateToolTip()
        Me.dtDateA1.ValidatingType = GetType(Date)
        '
        'lblMonthHeader
        '
        Me.lblMonthHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMonthHeader.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthHeader.Location = New System.Drawing.Point(48, 12)
        Me.lblMonthHeader.Name = Localization.StringTable.CachedString606()
        Me.lblMonthHeader.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonthHeader.Size = New System.Drawing.Size(71, 22)
        Me.lblMonthHeader.TabIndex = 23
        Me.lblMonthHeader.Text = Localization.StringTable.GetString9243()
        Me.lblMonthHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateBHeader
        '
        Me.lblDateBHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDateBHeader.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateBHeader.Location = New System.Drawing.Point(209, 12)
        Me.lblDateBHeader.Name = Localization.StringTable.DateBHeaderName()
        Me.lblDateBHeader.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblDateBHeader.Size = New System.Drawing.Size(62, 22)
        Me.lblDateBHeader.TabIndex = 23
        Me.lblDateBHeader.Text = Localization.StringTable.GetString9244()
        Me.lblDateBHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnnualExtra
        '
        Me.lblAnnualExtra.BackColor = System.Drawing.Color.White
        Me.lblAnnualExtra.Location = New System.Drawing.Point(401, 304)
        Me.lblAnnualExtra.Name = Localization.StringTable.AnnualExtraLabelName()
        Me.lblAnnualExtra.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblAnnualExtra.Size = New System.Drawing.Size(71, 16)
        Me.lblAnnualExtra.TabIndex = 35
        Me.lblAnnualExtra.Text = Localization.StringTable.GetString9245()
        Me.lblAnnualExtra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAnnual
        '
        Me.lblAnnual.BackColor = System.Drawing.Color.White
        Me.lblAnnual.Location = New System.Drawing.Point(401, 280)
        Me.lblAnnual.Name = Localization.StringTable.CachedString497()
        Me.lblAnnual.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblAnnual.Size = New System.Drawing.Size(71, 16)
        Me.lblAnnual.TabIndex = 35
        Me.lblAnnual.Text = Localization.StringTable.GetString9246()
        Me.lblAnnual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth12
        '
        Me.lblMonth12.BackColor = System.Drawing.Color.White
        Me.lblMonth12.Location = New System.Drawing.Point(48, 306)
        Me.lblMonth12.Name = Localization.StringTable.GetString9247()
        Me.lblMonth12.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth12.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth12.TabIndex = 35
        Me.lblMonth12.Text = Localization.StringTable.DecodedText3128()
        Me.lblMonth12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth11
        '
        Me.lblMonth11.BackColor = System.Drawing.Color.White
        Me.lblMonth11.Location = New System.Drawing.Point(48, 282)
        Me.lblMonth11.Name = Localization.StringTable.GetString9248()
        Me.lblMonth11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth11.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth11.TabIndex = 34
        Me.lblMonth11.Text = Localization.StringTable.DecodedText3127()
        Me.lblMonth11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth10
        '
        Me.lblMonth10.BackColor = System.Drawing.Color.White
        Me.lblMonth10.Location = New System.Drawing.Point(48, 258)
        Me.lblMonth10.Name = Localization.StringTable.GetString9249()
        Me.lblMonth10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth10.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth10.TabIndex = 33
        Me.lblMonth10.Text = Localization.StringTable.DecodedText3126()
        Me.lblMonth10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth9
        '
        Me.lblMonth9.BackColor = System.Drawing.Color.White
        Me.lblMonth9.Location = New System.Drawing.Point(48, 234)
        Me.lblMonth9.Name = Localization.StringTable.GetString9250()
        Me.lblMonth9.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth9.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth9.TabIndex = 32
        Me.lblMonth9.Text = Localization.StringTable.DecodedText3125()
        Me.lblMonth9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateAHeader
        '
        Me.lblDateAHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDateAHeader.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateAHeader.Location = New System.Drawing.Point(134, 12)
        Me.lblDateAHeader.Name = Localization.StringTable.GetString831()
        Me.lblDateAHeader.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblDateAHeader.Size = New System.Drawing.Size(62, 22)
        Me.lblDateAHeader.TabIndex = 23
        Me.lblDateAHeader.Text = Localization.StringTable.GetString9251()
        Me.lblDateAHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth8
        '
        Me.lblMonth8.BackColor = System.Drawing.Color.White
        Me.lblMonth8.Location = New System.Drawing.Point(48, 210)
        Me.lblMonth8.Name = Localization.StringTable.GetString9252()
        Me.lblMonth8.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth8.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth8.TabIndex = 31
        Me.lblMonth8.Text = Localization.StringTable.DecodedText3124()
        Me.lblMonth8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth7
        '
        Me.lblMonth7.BackColor = System.Drawing.Color.White
        Me.lblMonth7.Location = New System.Drawing.Point(48, 186)
        Me.lblMonth7.Name = Localization.StringTable.GetString9253()
        Me.lblMonth7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth7.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth7.TabIndex = 30
        Me.lblMonth7.Text = Localization.StringTable.DecodedText3123()
        Me.lblMonth7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth5
        '
        Me.lblMonth5.BackColor = System.Drawing.Color.White
        Me.lblMonth5.Location = New System.Drawing.Point(48, 138)
        Me.lblMonth5.Name = Localization.StringTable.GetString9254()
        Me.lblMonth5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth5.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth5.TabIndex = 28
        Me.lblMonth5.Text = Localization.StringTable.DecodedText3121()
        Me.lblMonth5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth4
        '
        Me.lblMonth4.BackColor = System.Drawing.Color.White
        Me.lblMonth4.Location = New System.Drawing.Point(48, 114)
        Me.lblMonth4.Name = Localization.StringTable.GetString9255()
        Me.lblMonth4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth4.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth4.TabIndex = 27
        Me.lblMonth4.Text = Localization.StringTable.DecodedText3120()
        Me.lblMonth4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth3
        '
        Me.lblMonth3.BackColor = System.Drawing.Color.White
        Me.lblMonth3.Location = New System.Drawing.Point(48, 90)
        Me.lblMonth3.Name = Localization.StringTable.GetString9256()
        Me.lblMonth3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth3.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth3.TabIndex = 26
        Me.lblMonth3.Text = Localization.StringTable.DecodedText3119()
        Me.lblMonth3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth2
        '
        Me.lblMonth2.BackColor = System.Drawing.Color.White
        Me.lblMonth2.Location = New System.Drawing.Point(48, 66)
        Me.lblMonth2.Name = Localization.StringTable.GetString9257()
        Me.lblMonth2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth2.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth2.TabIndex = 36
        Me.lblMonth2.Text = Localization.StringTable.DecodedText3118()
        Me.lblMonth2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth1
        '
        Me.lblMonth1.BackColor = System.Drawing.Color.White
        Me.lblMonth1.Location = New System.Drawing.Point(48, 42)
        Me.lblMonth1.Name = Localization.StringTable.GetString9258()
        Me.lblMonth1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth1.Size = New System.Drawing.Size(71, 17)
        Me.lblMonth1.TabIndex = 25
        Me.lblMonth1.Text = Localization.StringTable.DecodedText3117()
        Me.lblMonth1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMonth6
        '
        Me.lblMonth6.BackColor = System.Drawing.Color.White
        Me.lblMonth6.Location = New System.Drawing.Point(48, 162)
        Me.lblMonth6.Name = Localization.StringTable.GetString9259()
        Me.lblMonth6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblMonth6.Size = New System.Drawing.Size(71, 16)
        Me.lblMonth6.TabIndex = 29
        Me.lblMonth6.Text = Localization.StringTable.DecodedText3122()
        Me.lblMonth6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSave.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(689, 474)
        Me.btnSave.Name = Localization.StringTable.GetString9260()
        Me.btnSave.Size = New System.Drawing.Size(79, 33)
        Me.btnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat
        Me.btnSave.TabIndex = 201
        Me.btnSave.Text = Localization.StringTable.GetString9261()
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'pnlStartUp
        '
        Me.pnlStartUp.BackColor = System.Drawing.Color.Snow
        Me.pnlStartUp.Controls.Add(Me.Label11)
        Me.pnlStartUp.Controls.Add(Me.cboMode)
        Me.pnlStartUp.Controls.Add(Me.lblMode)
        Me.pnlStartUp.Controls.Add(Me.Label12)
        Me.pnlStartUp.Controls.Add(Me.Label13)
        Me.pnlStartUp.Controls.Add(Me.TxtPartyState)
        Me.pnlStartUp.Controls.Add(Me.TxtPartyName)
        Me.pnlStartUp.Controls.Add(Me.TxtPartyGstin)
        Me.pnlStartUp.Location = New System.Drawing.Point(2, 32)
        Me.pnlStartUp.Name = Localization.StringTable.GetString9262()
        Me.pnlStartUp.Size = New System.Drawing.Size(793, 55)
        Me.pnlStartUp.TabIndex = 554
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(500, 9)
        Me.Label11.Name = Localization.StringTable.CachedString401()
        Me.Label11.Size = New System.Drawing.Size(38, 14)
        Me.Label11.TabIndex = 858
        Me.Label11.Text = Localization.StringTable.Label11Text()
        '
        'cboMode
        '
        Me.cboMode.BackColor = System.Drawing.Color.SeaShell
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.ForeColor = System.Drawing.Color.Maroon
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.Items.AddRange(New Object() {Localization.StringTable.CachedString539(), Localization.StringTable.DecodedText3239(), Localization.StringTable.CachedString561()})
        Me.cboMode.Location = New System.Drawing.Point(631, 26)
        Me.cboMode.Name = Localization.StringTable.GetString9263()
        Me.cboMode.Size = New System.Drawing.Size(151, 23)
        Me.cboMode.TabIndex = 1
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Location = New System.Drawing.Point(631, 9)
        Me.lblMode.Name = Localization.StringTable.ModeLabelName()
        Me.lblMode.Size = New System.Drawing.Size(90, 14)
        Me.lblMode.TabIndex = 1
        Me.lblMode.Text = Localization.StringTable.GetString9264()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(364, 9)
        Me.Label12.Name = Localization.StringTable.CachedString400()
        Me.Label12.Size = New System.Drawing.Size(37, 14)
        Me.Label12.TabIndex = 857
        Me.Label12.Text = Localization.StringTable.Label12Text()
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(9, 9)
        Me.Label13.Name = Localization.StringTable.CachedString399()
        Me.Label13.Size = New System.Drawing.Size(93, 14)
        Me.Label13.TabIndex = 854
        Me.Label13.Text = Localization.StringTable.GetString9265()
        '
        'TxtPartyState
        '
        Me.TxtPartyState.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyState.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyState.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyState.AllowHelp = False
        Me.TxtPartyState.AllowsNegative = False
        Me.TxtPartyState.AllowsSpaces = True
        Me.TxtPartyState.AllowType = False
        Me.TxtPartyState.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtPartyState.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPartyState.CharCase = True
        Me.TxtPartyState.conStr = Nothing
        Me.TxtPartyState.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyState.Enabled = False
        Me.TxtPartyState.EnableHelpButton = False
        Me.TxtPartyState.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyState.HasParentCntrl = True
        Me.TxtPartyState.HelpFieldName = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyState.HelpImage = Nothing
        Me.TxtPartyState.HelpKeyField = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyState.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyState.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.TxtPartyState.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyState.Location = New System.Drawing.Point(500, 27)
        Me.TxtPartyState.MaxValue = 999999999999999.0R
        Me.TxtPartyState.MinValue = 0.0R
        Me.TxtPartyState.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPartyState.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPartyState.Name = Localization.StringTable.GetString9266()
        Me.TxtPartyState.OpenHelpUp = False
        Me.TxtPartyState.PinCode = False
        Me.TxtPartyState.Size = New System.Drawing.Size(123, 20)
        Me.TxtPartyState.TabIndex = 856
        Me.TxtPartyState.TableName = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPartyName
        '
        Me.TxtPartyName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyName.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyName.AllowHelp = False
        Me.TxtPartyName.AllowsNegative = False
        Me.TxtPartyName.AllowsSpaces = True
        Me.TxtPartyName.AllowType = False
        Me.TxtPartyName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtPartyName.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPartyName.CharCase = True
        Me.TxtPartyName.conStr = Nothing
        Me.TxtPartyName.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyName.Enabled = False
        Me.TxtPartyName.EnableHelpButton = False
        Me.TxtPartyName.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyName.HasParentCntrl = True
        Me.TxtPartyName.HelpFieldName = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyName.HelpImage = Nothing
        Me.TxtPartyName.HelpKeyField = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyName.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.TxtPartyName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyName.Location = New System.Drawing.Point(9, 27)
        Me.TxtPartyName.MaxValue = 999999999999999.0R
        Me.TxtPartyName.MinValue = 0.0R
        Me.TxtPartyName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPartyName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPartyName.Name = Localization.StringTable.GetString9267()
        Me.TxtPartyName.OpenHelpUp = False
        Me.TxtPartyName.PinCode = False
        Me.TxtPartyName.Size = New System.Drawing.Size(350, 20)
        Me.TxtPartyName.TabIndex = 852
        Me.TxtPartyName.TableName = Localization.StringTable.DefaultHelpField()
        '
        'TxtPartyGstin
        '
        Me.TxtPartyGstin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyGstin.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyGstin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyGstin.AllowHelp = False
        Me.TxtPartyGstin.AllowsNegative = False
        Me.TxtPartyGstin.AllowsSpaces = True
        Me.TxtPartyGstin.AllowType = False
        Me.TxtPartyGstin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtPartyGstin.BackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyGstin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPartyGstin.CharCase = True
        Me.TxtPartyGstin.conStr = Nothing
        Me.TxtPartyGstin.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyGstin.Enabled = False
        Me.TxtPartyGstin.EnableHelpButton = False
        Me.TxtPartyGstin.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyGstin.HasParentCntrl = True
        Me.TxtPartyGstin.HelpFieldName = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyGstin.HelpImage = Nothing
        Me.TxtPartyGstin.HelpKeyField = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyGstin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyGstin.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.TxtPartyGstin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyGstin.Location = New System.Drawing.Point(364, 27)
        Me.TxtPartyGstin.MaxValue = 999999999999999.0R
        Me.TxtPartyGstin.MinValue = 0.0R
        Me.TxtPartyGstin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPartyGstin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPartyGstin.Name = Localization.StringTable.GetString9268()
        Me.TxtPartyGstin.OpenHelpUp = False
        Me.TxtPartyGstin.PinCode = False
        Me.TxtPartyGstin.Size = New System.Drawing.Size(131, 20)
        Me.TxtPartyGstin.TabIndex = 853
        Me.TxtPartyGstin.TableName = Localization.StringTable.DefaultHelpField()
        Me.TxtPartyGstin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(368, 77)
        Me.Label41.Name = Localization.StringTable.CachedString664()
        Me.Label41.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label41.Size = New System.Drawing.Size(62, 28)
        Me.Label41.TabIndex = 55
        Me.Label41.Text = Localization.StringTable.GetString9269()
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtCmp08Anl
        '
        Me.DtCmp08Anl.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCmp08Anl.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08Anl.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCmp08Anl.AllowBlank = True
        Me.DtCmp08Anl.BackColor = System.Drawing.Color.White
        Me.DtCmp08Anl.CalOnUp = False
        Me.DtCmp08Anl.calVisible = False
        Me.DtCmp08Anl.ForeColor = System.Drawing.Color.Black
        Me.DtCmp08Anl.InActiveBackColor = System.Drawing.Color.White
        Me.DtCmp08Anl.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08Anl.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCmp08Anl.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCmp08Anl.Location = New System.Drawing.Point(368, 215)
        Me.DtCmp08Anl.Mask = Localization.StringTable.DateMask()
        Me.DtCmp08Anl.MaxDate = New Date(CType(0, Long))
        Me.DtCmp08Anl.MinDate = New Date(CType(0, Long))
        Me.DtCmp08Anl.Name = Localization.StringTable.GetString9270()
        Me.DtCmp08Anl.ShowCalButton = False
        Me.DtCmp08Anl.Size = New System.Drawing.Size(62, 20)
        Me.DtCmp08Anl.TabIndex = 208
        Me.DtCmp08Anl.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCmp08Anl.ToolTipText = Localization.StringTable.DateToolTip()
        Me.DtCmp08Anl.ValidatingType = GetType(Date)
        '
        'DtCmp08DueQ1
        '
        Me.DtCmp08DueQ1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCmp08DueQ1.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ1.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCmp08DueQ1.AllowBlank = True
        Me.DtCmp08DueQ1.BackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ1.CalOnUp = False
        Me.DtCmp08DueQ1.calVisible = False
        Me.DtCmp08DueQ1.ForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ1.InActiveBackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ1.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCmp08DueQ1.Location = New System.Drawing.Point(368, 111)
        Me.DtCmp08DueQ1.Mask = Localization.StringTable.DateMask()
        Me.DtCmp08DueQ1.MaxDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ1.MinDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ1.Name = Localization.StringTable.GetString9271()
        Me.DtCmp08DueQ1.ShowCalButton = False
        Me.DtCmp08DueQ1.Size = New System.Drawing.Size(62, 20)
        Me.DtCmp08DueQ1.TabIndex = 204
        Me.DtCmp08DueQ1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCmp08DueQ1.ToolTipText = Localization.StringTable.DateToolTip()
        Me.DtCmp08DueQ1.ValidatingType = GetType(Date)
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(282, 113)
        Me.Label19.Name = Localization.StringTable.Label19Name()
        Me.Label19.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label19.Size = New System.Drawing.Size(79, 16)
        Me.Label19.TabIndex = 209
        Me.Label19.Text = Localization.StringTable.GetString9209()
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtCmp08DueQ2
        '
        Me.DtCmp08DueQ2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCmp08DueQ2.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ2.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCmp08DueQ2.AllowBlank = True
        Me.DtCmp08DueQ2.BackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ2.CalOnUp = False
        Me.DtCmp08DueQ2.calVisible = False
        Me.DtCmp08DueQ2.ForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ2.InActiveBackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ2.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCmp08DueQ2.Location = New System.Drawing.Point(368, 137)
        Me.DtCmp08DueQ2.Mask = Localization.StringTable.DateMask()
        Me.DtCmp08DueQ2.MaxDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ2.MinDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ2.Name = Localization.StringTable.GetString9272()
        Me.DtCmp08DueQ2.ShowCalButton = False
        Me.DtCmp08DueQ2.Size = New System.Drawing.Size(62, 20)
        Me.DtCmp08DueQ2.TabIndex = 205
        Me.DtCmp08DueQ2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCmp08DueQ2.ToolTipText = Localization.StringTable.DateToolTip()
        Me.DtCmp08DueQ2.ValidatingType = GetType(Date)
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(282, 139)
        Me.Label20.Name = Localization.StringTable.Label20Name()
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label20.Size = New System.Drawing.Size(79, 16)
        Me.Label20.TabIndex = 211
        Me.Label20.Text = Localization.StringTable.GetString9208()
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtCmp08DueQ3
        '
        Me.DtCmp08DueQ3.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCmp08DueQ3.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ3.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCmp08DueQ3.AllowBlank = True
        Me.DtCmp08DueQ3.BackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ3.CalOnUp = False
        Me.DtCmp08DueQ3.calVisible = False
        Me.DtCmp08DueQ3.ForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ3.InActiveBackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ3.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ3.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCmp08DueQ3.Location = New System.Drawing.Point(368, 163)
        Me.DtCmp08DueQ3.Mask = Localization.StringTable.DateMask()
        Me.DtCmp08DueQ3.MaxDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ3.MinDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ3.Name = Localization.StringTable.GetString9273()
        Me.DtCmp08DueQ3.ShowCalButton = False
        Me.DtCmp08DueQ3.Size = New System.Drawing.Size(62, 20)
        Me.DtCmp08DueQ3.TabIndex = 206
        Me.DtCmp08DueQ3.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCmp08DueQ3.ToolTipText = Localization.StringTable.DateToolTip()
        Me.DtCmp08DueQ3.ValidatingType = GetType(Date)
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(282, 165)
        Me.Label21.Name = Localization.StringTable.Label21Name()
        Me.Label21.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label21.Size = New System.Drawing.Size(79, 16)
        Me.Label21.TabIndex = 212
        Me.Label21.Text = Localization.StringTable.GetString9207()
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DtCmp08DueQ4
        '
        Me.DtCmp08DueQ4.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCmp08DueQ4.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ4.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCmp08DueQ4.AllowBlank = True
        Me.DtCmp08DueQ4.BackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ4.CalOnUp = False
        Me.DtCmp08DueQ4.calVisible = False
        Me.DtCmp08DueQ4.ForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ4.InActiveBackColor = System.Drawing.Color.White
        Me.DtCmp08DueQ4.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.DtCmp08DueQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCmp08DueQ4.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCmp08DueQ4.Location = New System.Drawing.Point(368, 189)
        Me.DtCmp08DueQ4.Mask = Localization.StringTable.DateMask()
        Me.DtCmp08DueQ4.MaxDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ4.MinDate = New Date(CType(0, Long))
        Me.DtCmp08DueQ4.Name = Localization.StringTable.GetString9274()
        Me.DtCmp08DueQ4.ShowCalButton = False
        Me.DtCmp08DueQ4.Size = New System.Drawing.Size(62, 20)
        Me.DtCmp08DueQ4.TabIndex = 207
        Me.DtCmp08DueQ4.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCmp08DueQ4.ToolTipText = Localization.StringTable.DateToolTip()
        Me.DtCmp08DueQ4.ValidatingType = GetType(Date)
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(282, 191)
        Me.Label22.Name = Localization.StringTable.Label22Name()
        Me.Label22.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label22.Size = New System.Drawing.Size(79, 16)
        Me.Label22.TabIndex = 210
        Me.Label22.Text = Localization.StringTable.GetString9206()
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(282, 217)
        Me.Label7.Name = Localization.StringTable.Label7Name()
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(79, 16)
        Me.Label7.TabIndex = 213
        Me.Label7.Text = Localization.StringTable.GetString9246()
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(282, 77)
        Me.Label10.Name = Localization.StringTable.Label10Name()
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label10.Size = New System.Drawing.Size(71, 28)
        Me.Label10.TabIndex = 216
        Me.Label10.Text = Localization.StringTable.GetString9205()
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CompositePanel
        '
        Me.CompositePanel.BackColor = System.Drawing.Color.White
        Me.CompositePanel.Controls.Add(Me.Label10)
        Me.CompositePanel.Controls.Add(Me.Label7)
        Me.CompositePanel.Controls.Add(Me.Label22)
        Me.CompositePanel.Controls.Add(Me.DtCmp08DueQ4)
        Me.CompositePanel.Controls.Add(Me.Label21)
        Me.CompositePanel.Controls.Add(Me.DtCmp08DueQ3)
        Me.CompositePanel.Controls.Add(Me.Label20)
        Me.CompositePanel.Controls.Add(Me.DtCmp08DueQ2)
        Me.CompositePanel.Controls.Add(Me.Label19)
        Me.CompositePanel.Controls.Add(Me.DtCmp08DueQ1)
        Me.CompositePanel.Controls.Add(Me.DtCmp08Anl)
        Me.CompositePanel.Controls.Add(Me.Label41)
        Me.CompositePanel.Location = New System.Drawing.Point(-1, 86)
        Me.CompositePanel.Name = Localization.StringTable.GetString9275()
        Me.CompositePanel.Size = New System.Drawing.Size(798, 385)
        Me.CompositePanel.TabIndex = 552
        Me.CompositePanel.Visible = False
        '
        'Cmp08ReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 513)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlStartUp)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btMininmize)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.pnlFields)
        Me.Controls.Add(Me.CompositePanel)
        Me.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Localization.StringTable.GetString9276()
        Me.pnlFields.ResumeLayout(False)
        Me.pnlFields.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlStartUp.ResumeLayout(False)
        Me.pnlStartUp.PerformLayout()
        Me.CompositePanel.ResumeLayout(False)
        Me.CompositePanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
