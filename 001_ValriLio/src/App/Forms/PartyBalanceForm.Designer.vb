Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartyBalanceForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Dg = New System.Windows.Forms.DataGridView()
        Me.DgDbAcNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDbAcType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLedgBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgClBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcTypeid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOpBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDbBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCrBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnView = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BtnLedger = New System.Windows.Forms.Button()
        Me.LblTotDBBal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblTotCrBal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblTotClBal = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblTotOpBal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.PnlChkLedgBal = New System.Windows.Forms.Panel()
        Me.PnlSelAcc = New System.Windows.Forms.Panel()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.DgLedgerErr = New System.Windows.Forms.DataGridView()
        Me.DgEntType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgAcDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDbAcAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCrAcAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLAcId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnBankHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblBANK = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.CboBank = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlParty = New mySWTOOL.melraRel.PanelGridList()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.btnAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnfilter = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbPcat = New System.Windows.Forms.ComboBox()
        Me.DgParty = New System.Windows.Forms.DataGridView()
        Me.DgPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnPartyBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMSearch = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.lblBalanceFromLedger = New System.Windows.Forms.Label()
        CType(Me.Dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlChkLedgBal.SuspendLayout()
        Me.PnlSelAcc.SuspendLayout()
        CType(Me.DgLedgerErr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlParty.SuspendLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.LavenderBlush
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = Localization.StringTable.NameLblTitle
        Me.LblTitle.Size = New System.Drawing.Size(800, 38)
        Me.LblTitle.TabIndex = 143
        Me.LblTitle.Text = Localization.StringTable.StringAt33126
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dg
        '
        Me.Dg.AllowUserToAddRows = False
        Me.Dg.AllowUserToResizeRows = False
        Me.Dg.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Dg.BackgroundColor = System.Drawing.Color.Ivory
        Me.Dg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Dg.ColumnHeadersHeight = 40
        Me.Dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgDbAcNm, Me.DgDbAcType, Me.DgLedgBal, Me.DgClBal, Me.DgAcTypeid, Me.DgOpBal, Me.DgDbBal, Me.DgCrBal, Me.DgAcid})
        Me.Dg.Location = New System.Drawing.Point(17, 49)
        Me.Dg.MultiSelect = False
        Me.Dg.Name = Localization.StringTable.StringAt32816
        Me.Dg.RowHeadersVisible = False
        Me.Dg.RowHeadersWidth = 5
        Me.Dg.Size = New System.Drawing.Size(749, 329)
        Me.Dg.StandardTab = True
        Me.Dg.TabIndex = 145
        '
        'DgDbAcNm
        '
        Me.DgDbAcNm.HeaderText = Localization.StringTable.StringAt33127
        Me.DgDbAcNm.Name = Localization.StringTable.LookupString28583
        Me.DgDbAcNm.ReadOnly = True
        Me.DgDbAcNm.Width = 375
        '
        'DgDbAcType
        '
        Me.DgDbAcType.DataPropertyName = Localization.StringTable.LookupString28586
        Me.DgDbAcType.HeaderText = Localization.StringTable.HeaderType
        Me.DgDbAcType.Name = Localization.StringTable.LookupString28587
        Me.DgDbAcType.ReadOnly = True
        Me.DgDbAcType.Width = 150
        '
        'DgLedgBal
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLedgBal.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgLedgBal.HeaderText = Localization.StringTable.ResourceString14148
        Me.DgLedgBal.Name = Localization.StringTable.StringAt33128
        Me.DgLedgBal.ReadOnly = True
        '
        'DgClBal
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgClBal.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgClBal.HeaderText = Localization.StringTable.LookupString17173
        Me.DgClBal.Name = Localization.StringTable.StringAt33129
        Me.DgClBal.ReadOnly = True
        '
        'DgAcTypeid
        '
        Me.DgAcTypeid.HeaderText = Localization.StringTable.StringAt33130
        Me.DgAcTypeid.Name = Localization.StringTable.LookupString23398
        Me.DgAcTypeid.ReadOnly = True
        Me.DgAcTypeid.Visible = False
        '
        'DgOpBal
        '
        Me.DgOpBal.HeaderText = Localization.StringTable.LookupString15297
        Me.DgOpBal.Name = Localization.StringTable.StringAt33131
        Me.DgOpBal.ReadOnly = True
        '
        'DgDbBal
        '
        Me.DgDbBal.HeaderText = Localization.StringTable.StringAt33132
        Me.DgDbBal.Name = Localization.StringTable.StringAt33133
        Me.DgDbBal.ReadOnly = True
        '
        'DgCrBal
        '
        Me.DgCrBal.HeaderText = Localization.StringTable.StringAt33134
        Me.DgCrBal.Name = Localization.StringTable.StringAt33135
        Me.DgCrBal.ReadOnly = True
        '
        'DgAcid
        '
        Me.DgAcid.HeaderText = Localization.StringTable.StringAt33136
        Me.DgAcid.Name = Localization.StringTable.StringAt33137
        Me.DgAcid.ReadOnly = True
        Me.DgAcid.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.Red
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.White
        Me.BtnExit.Location = New System.Drawing.Point(765, 7)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = Localization.StringTable.NameBtnExit
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2007
        Me.BtnExit.TabIndex = 144
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = Localization.StringTable.TextBtnExit
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'BtnView
        '
        Me.BtnView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnView.Location = New System.Drawing.Point(17, 411)
        Me.BtnView.Name = Localization.StringTable.StringAt20145
        Me.BtnView.Size = New System.Drawing.Size(84, 23)
        Me.BtnView.TabIndex = 142
        Me.BtnView.Text = Localization.StringTable.TextBtnView
        Me.BtnView.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 445)
        Me.ProgressBar1.Name = Localization.StringTable.GetString911
        Me.ProgressBar1.Size = New System.Drawing.Size(746, 23)
        Me.ProgressBar1.TabIndex = 146
        '
        'BtnLedger
        '
        Me.BtnLedger.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnLedger.Location = New System.Drawing.Point(17, 387)
        Me.BtnLedger.Name = Localization.StringTable.StringAt24059
        Me.BtnLedger.Size = New System.Drawing.Size(84, 23)
        Me.BtnLedger.TabIndex = 147
        Me.BtnLedger.Text = Localization.StringTable.StringAt33138
        Me.BtnLedger.UseVisualStyleBackColor = False
        '
        'LblTotDBBal
        '
        Me.LblTotDBBal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotDBBal.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotDBBal.Location = New System.Drawing.Point(504, 412)
        Me.LblTotDBBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotDBBal.Name = Localization.StringTable.LookupString28691
        Me.LblTotDBBal.Size = New System.Drawing.Size(82, 22)
        Me.LblTotDBBal.TabIndex = 165
        Me.LblTotDBBal.Text = Localization.StringTable.ZeroText
        Me.LblTotDBBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(520, 396)
        Me.Label5.Name = Localization.StringTable.NameLabel5
        Me.Label5.Size = New System.Drawing.Size(66, 15)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = Localization.StringTable.LookupString28692
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotCrBal
        '
        Me.LblTotCrBal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotCrBal.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotCrBal.Location = New System.Drawing.Point(594, 412)
        Me.LblTotCrBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotCrBal.Name = Localization.StringTable.LookupString28693
        Me.LblTotCrBal.Size = New System.Drawing.Size(82, 22)
        Me.LblTotCrBal.TabIndex = 163
        Me.LblTotCrBal.Text = Localization.StringTable.ZeroText
        Me.LblTotCrBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(607, 396)
        Me.Label7.Name = Localization.StringTable.NameLabel7
        Me.Label7.Size = New System.Drawing.Size(69, 15)
        Me.Label7.TabIndex = 162
        Me.Label7.Text = Localization.StringTable.LookupString28673
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotClBal
        '
        Me.LblTotClBal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotClBal.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotClBal.Location = New System.Drawing.Point(684, 412)
        Me.LblTotClBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotClBal.Name = Localization.StringTable.LookupString28674
        Me.LblTotClBal.Size = New System.Drawing.Size(82, 22)
        Me.LblTotClBal.TabIndex = 161
        Me.LblTotClBal.Text = Localization.StringTable.ZeroText
        Me.LblTotClBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(718, 396)
        Me.Label11.Name = Localization.StringTable.CachedString401
        Me.Label11.Size = New System.Drawing.Size(48, 15)
        Me.Label11.TabIndex = 160
        Me.Label11.Text = Localization.StringTable.StringAt22921
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotOpBal
        '
        Me.LblTotOpBal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotOpBal.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotOpBal.Location = New System.Drawing.Point(414, 412)
        Me.LblTotOpBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotOpBal.Name = Localization.StringTable.LookupString28684
        Me.LblTotOpBal.Size = New System.Drawing.Size(82, 22)
        Me.LblTotOpBal.TabIndex = 159
        Me.LblTotOpBal.Text = Localization.StringTable.ZeroText
        Me.LblTotOpBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(442, 396)
        Me.Label2.Name = Localization.StringTable.NameLabel2
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 158
        Me.Label2.Text = Localization.StringTable.LookupString15297
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(17, 30)
        Me.Label1.Name = Localization.StringTable.GetString831
        Me.Label1.Size = New System.Drawing.Size(749, 14)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = Localization.StringTable.StringAt33139
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPartyName
        '
        Me.lblPartyName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPartyName.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyName.Location = New System.Drawing.Point(107, 391)
        Me.lblPartyName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPartyName.Name = Localization.StringTable.NameLblPartyName
        Me.lblPartyName.Size = New System.Drawing.Size(298, 43)
        Me.lblPartyName.TabIndex = 167
        Me.lblPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlChkLedgBal
        '
        Me.PnlChkLedgBal.Controls.Add(Me.lblBalanceFromLedger)
        Me.PnlChkLedgBal.Controls.Add(Me.lblPartyName)
        Me.PnlChkLedgBal.Controls.Add(Me.Label1)
        Me.PnlChkLedgBal.Controls.Add(Me.LblTotDBBal)
        Me.PnlChkLedgBal.Controls.Add(Me.LblTotOpBal)
        Me.PnlChkLedgBal.Controls.Add(Me.BtnLedger)
        Me.PnlChkLedgBal.Controls.Add(Me.ProgressBar1)
        Me.PnlChkLedgBal.Controls.Add(Me.BtnView)
        Me.PnlChkLedgBal.Controls.Add(Me.LblTotCrBal)
        Me.PnlChkLedgBal.Controls.Add(Me.LblTotClBal)
        Me.PnlChkLedgBal.Controls.Add(Me.Dg)
        Me.PnlChkLedgBal.Controls.Add(Me.Label5)
        Me.PnlChkLedgBal.Controls.Add(Me.Label7)
        Me.PnlChkLedgBal.Controls.Add(Me.Label11)
        Me.PnlChkLedgBal.Controls.Add(Me.Label2)
        Me.PnlChkLedgBal.Location = New System.Drawing.Point(5, 40)
        Me.PnlChkLedgBal.Name = Localization.StringTable.StringAt33140
        Me.PnlChkLedgBal.Size = New System.Drawing.Size(785, 473)
        Me.PnlChkLedgBal.TabIndex = 168
        '
        'PnlSelAcc
        '
        Me.PnlSelAcc.BackColor = System.Drawing.Color.White
        Me.PnlSelAcc.Controls.Add(Me.ProgressBar2)
        Me.PnlSelAcc.Controls.Add(Me.DgLedgerErr)
        Me.PnlSelAcc.Controls.Add(Me.BtnBankHelp)
        Me.PnlSelAcc.Controls.Add(Me.LblBANK)
        Me.PnlSelAcc.Controls.Add(Me.BtnProceed)
        Me.PnlSelAcc.Controls.Add(Me.CboBank)
        Me.PnlSelAcc.Location = New System.Drawing.Point(0, 42)
        Me.PnlSelAcc.Name = Localization.StringTable.StringAt33141
        Me.PnlSelAcc.Size = New System.Drawing.Size(795, 473)
        Me.PnlSelAcc.TabIndex = 169
        Me.PnlSelAcc.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(63, 451)
        Me.ProgressBar2.Name = Localization.StringTable.GetString4558
        Me.ProgressBar2.Size = New System.Drawing.Size(692, 11)
        Me.ProgressBar2.TabIndex = 143
        Me.ProgressBar2.Visible = False
        '
        'DgLedgerErr
        '
        Me.DgLedgerErr.AllowUserToAddRows = False
        Me.DgLedgerErr.AllowUserToResizeRows = False
        Me.DgLedgerErr.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgLedgerErr.BackgroundColor = System.Drawing.Color.Ivory
        Me.DgLedgerErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgLedgerErr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgEntType, Me.DgRefNo, Me.DDgAcDt, Me.DgAcname, Me.DgDbAcAmt, Me.DgCrAcAmt, Me.DgRemark, Me.DgLAcId, Me.DgAcDt, Me.DgLINK, Me.DgAcType})
        Me.DgLedgerErr.Location = New System.Drawing.Point(63, 98)
        Me.DgLedgerErr.MultiSelect = False
        Me.DgLedgerErr.Name = Localization.StringTable.StringAt33142
        Me.DgLedgerErr.RowHeadersVisible = False
        Me.DgLedgerErr.RowHeadersWidth = 5
        Me.DgLedgerErr.Size = New System.Drawing.Size(692, 347)
        Me.DgLedgerErr.StandardTab = True
        Me.DgLedgerErr.TabIndex = 142
        Me.DgLedgerErr.Visible = False
        '
        'DgEntType
        '
        Me.DgEntType.HeaderText = Localization.StringTable.HeaderType
        Me.DgEntType.Name = Localization.StringTable.StringAt33143
        Me.DgEntType.ReadOnly = True
        '
        'DgRefNo
        '
        Me.DgRefNo.HeaderText = Localization.StringTable.GetString14502
        Me.DgRefNo.Name = Localization.StringTable.StringAt33144
        Me.DgRefNo.ReadOnly = True
        '
        'DDgAcDt
        '
        DataGridViewCellStyle3.Format = Localization.StringTable.CachedString721
        Me.DDgAcDt.DefaultCellStyle = DataGridViewCellStyle3
        Me.DDgAcDt.HeaderText = Localization.StringTable.HeaderDate
        Me.DDgAcDt.Name = Localization.StringTable.StringAt33145
        Me.DDgAcDt.ReadOnly = True
        Me.DDgAcDt.Width = 65
        '
        'DgAcname
        '
        Me.DgAcname.HeaderText = Localization.StringTable.GetString942
        Me.DgAcname.Name = Localization.StringTable.StringAt33146
        Me.DgAcname.ReadOnly = True
        Me.DgAcname.Width = 210
        '
        'DgDbAcAmt
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDbAcAmt.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgDbAcAmt.HeaderText = Localization.StringTable.StringAt33147
        Me.DgDbAcAmt.Name = Localization.StringTable.LookupString28584
        Me.DgDbAcAmt.ReadOnly = True
        '
        'DgCrAcAmt
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCrAcAmt.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgCrAcAmt.HeaderText = Localization.StringTable.StringAt33148
        Me.DgCrAcAmt.Name = Localization.StringTable.LookupString28569
        Me.DgCrAcAmt.ReadOnly = True
        '
        'DgRemark
        '
        Me.DgRemark.HeaderText = Localization.StringTable.RemarkText
        Me.DgRemark.Name = Localization.StringTable.LookupString23462
        Me.DgRemark.ReadOnly = True
        Me.DgRemark.Visible = False
        Me.DgRemark.Width = 200
        '
        'DgLAcId
        '
        Me.DgLAcId.HeaderText = Localization.StringTable.LookupString28576
        Me.DgLAcId.Name = Localization.StringTable.StringAt33149
        Me.DgLAcId.ReadOnly = True
        Me.DgLAcId.Visible = False
        '
        'DgAcDt
        '
        Me.DgAcDt.HeaderText = Localization.StringTable.HeaderDate
        Me.DgAcDt.Name = Localization.StringTable.StringAt33150
        Me.DgAcDt.ReadOnly = True
        Me.DgAcDt.Visible = False
        Me.DgAcDt.Width = 65
        '
        'DgLINK
        '
        Me.DgLINK.HeaderText = Localization.StringTable.LookupString28628
        Me.DgLINK.Name = Localization.StringTable.CachedString792
        Me.DgLINK.Visible = False
        '
        'DgAcType
        '
        Me.DgAcType.DataPropertyName = Localization.StringTable.LookupString28586
        Me.DgAcType.HeaderText = Localization.StringTable.HeaderAcType
        Me.DgAcType.Name = Localization.StringTable.StringAt33151
        Me.DgAcType.ReadOnly = True
        Me.DgAcType.Visible = False
        '
        'BtnBankHelp
        '
        Me.BtnBankHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnBankHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBankHelp.FlatAppearance.BorderSize = 2
        Me.BtnBankHelp.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBankHelp.ImageKey = Localization.StringTable.ImageKeyNone
        Me.BtnBankHelp.Location = New System.Drawing.Point(623, 72)
        Me.BtnBankHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBankHelp.Name = Localization.StringTable.StringAt33152
        Me.BtnBankHelp.Size = New System.Drawing.Size(36, 21)
        Me.BtnBankHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2007
        Me.BtnBankHelp.TabIndex = 64
        Me.BtnBankHelp.TabStop = False
        Me.BtnBankHelp.Text = Localization.StringTable.CachedString534
        Me.BtnBankHelp.UseVisualStyleBackColor = False
        '
        'LblBANK
        '
        Me.LblBANK.AutoSize = True
        Me.LblBANK.Font = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBANK.Location = New System.Drawing.Point(62, 54)
        Me.LblBANK.Name = Localization.StringTable.CachedString697
        Me.LblBANK.Size = New System.Drawing.Size(65, 15)
        Me.LblBANK.TabIndex = 63
        Me.LblBANK.Text = Localization.StringTable.LazyStringAt32223
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(675, 54)
        Me.BtnProceed.Name = Localization.StringTable.CachedString695
        Me.BtnProceed.Size = New System.Drawing.Size(80, 37)
        Me.BtnProceed.TabIndex = 66
        Me.BtnProceed.Text = Localization.StringTable.CachedString696
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'CboBank
        '
        Me.CboBank.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.CboBank.ActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!)
        Me.CboBank.ActiveForeColor = System.Drawing.Color.Black
        Me.CboBank.AllowHelp = False
        Me.CboBank.AllowsNegative = False
        Me.CboBank.AllowsSpaces = True
        Me.CboBank.AllowType = False
        Me.CboBank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        Me.CboBank.BackColor = System.Drawing.Color.White
        Me.CboBank.CharCase = True
        Me.CboBank.conStr = Nothing
        Me.CboBank.DecimalsPlaces = CType(0, Short)
        Me.CboBank.EnableHelpButton = False
        Me.CboBank.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBank.ForeColor = System.Drawing.Color.Black
        Me.CboBank.HasParentCntrl = True
        Me.CboBank.HelpFieldName = Localization.StringTable.EmptyText
        Me.CboBank.HelpImage = Nothing
        Me.CboBank.HelpKeyField = Localization.StringTable.EmptyText
        Me.CboBank.InActiveBackColor = System.Drawing.Color.White
        Me.CboBank.InActiveFont = New System.Drawing.Font(Localization.StringTable.FontFamilySecondary, 9.0!)
        Me.CboBank.InActiveForeColor = System.Drawing.Color.Black
        Me.CboBank.Location = New System.Drawing.Point(63, 72)
        Me.CboBank.MaxValue = 999999999999999.0R
        Me.CboBank.MinValue = 0.0R
        Me.CboBank.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.All
        Me.CboBank.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.CboBank.Name = Localization.StringTable.CachedString694
        Me.CboBank.OpenHelpUp = False
        Me.CboBank.PinCode = False
        Me.CboBank.ReadOnly = True
        Me.CboBank.Size = New System.Drawing.Size(557, 20)
        Me.CboBank.TabIndex = 65
        Me.CboBank.TableName = Localization.StringTable.EmptyText
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.LightCyan
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.Label84)
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.btnfilter)
        Me.PnlParty.Controls.Add(Me.cmbPcat)
        Me.PnlParty.Controls.Add(Me.DgParty)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label80)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = Localization.StringTable.EmptyText
        Me.PnlParty.DbSourceFile = Localization.StringTable.PartyDbFile
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.PnlParty.DbTableName = Localization.StringTable.PartyListText
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgParty
        Me.PnlParty.Location = New System.Drawing.Point(75, 71)
        Me.PnlParty.Name = Localization.StringTable.GetString960
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(557, 416)
        Me.PnlParty.TabIndex = 527
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(402, 388)
        Me.Label84.Name = Localization.StringTable.GetString963
        Me.Label84.Size = New System.Drawing.Size(31, 13)
        Me.Label84.TabIndex = 570
        Me.Label84.Text = Localization.StringTable.HeaderType
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(359, 384)
        Me.btnAll.Name = Localization.StringTable.GetString964
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2007
        Me.btnAll.TabIndex = 569
        Me.btnAll.Text = Localization.StringTable.TextAll
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnfilter
        '
        Me.btnfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnfilter.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfilter.Location = New System.Drawing.Point(306, 384)
        Me.btnfilter.Name = Localization.StringTable.GetString965
        Me.btnfilter.Size = New System.Drawing.Size(51, 22)
        Me.btnfilter.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2007
        Me.btnfilter.TabIndex = 568
        Me.btnfilter.Text = Localization.StringTable.GetString966
        Me.btnfilter.UseVisualStyleBackColor = False
        '
        'cmbPcat
        '
        Me.cmbPcat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPcat.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPcat.FormattingEnabled = True
        Me.cmbPcat.Items.AddRange(New Object() {Localization.StringTable.TextAll, Localization.StringTable.GetString837, Localization.StringTable.CachedString531, Localization.StringTable.CategoryItem4, Localization.StringTable.GetString838, Localization.StringTable.GetString839, Localization.StringTable.GetString840, Localization.StringTable.GetString841, Localization.StringTable.GetString842, Localization.StringTable.GetString843, Localization.StringTable.GetString844, Localization.StringTable.GetString845, Localization.StringTable.GetString846, Localization.StringTable.GetString847, Localization.StringTable.GetString848, Localization.StringTable.GetString849, Localization.StringTable.CategoryItem17, Localization.StringTable.CategoryItem18, Localization.StringTable.GetString850, Localization.StringTable.GetString851, Localization.StringTable.GetString852, Localization.StringTable.GetString853, Localization.StringTable.GetString854})
        Me.cmbPcat.Location = New System.Drawing.Point(439, 385)
        Me.cmbPcat.Name = Localization.StringTable.GetString967
        Me.cmbPcat.Size = New System.Drawing.Size(87, 22)
        Me.cmbPcat.TabIndex = 567
        '
        'DgParty
        '
        Me.DgParty.AllowUserToAddRows = False
        Me.DgParty.AllowUserToResizeRows = False
        Me.DgParty.BackgroundColor = System.Drawing.Color.Azure
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgParty.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DgParty.ColumnHeadersHeight = 25
        Me.DgParty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGSTNO, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgParty.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgParty.Location = New System.Drawing.Point(-1, -2)
        Me.DgParty.MultiSelect = False
        Me.DgParty.Name = Localization.StringTable.GetString968
        Me.DgParty.ReadOnly = True
        Me.DgParty.RowHeadersVisible = False
        Me.DgParty.RowHeadersWidth = 10
        DataGridViewCellStyle8.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgParty.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DgParty.Size = New System.Drawing.Size(557, 381)
        Me.DgParty.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = Localization.StringTable.FieldAcName
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgPName.HeaderText = Localization.StringTable.GetString942
        Me.DgPName.Name = Localization.StringTable.GetString969
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 225
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = Localization.StringTable.FieldAcTypeId
        Me.DgPType.HeaderText = Localization.StringTable.GetString953
        Me.DgPType.Name = Localization.StringTable.GetString970
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = Localization.StringTable.FieldAcType
        Me.DgPTypeStr.HeaderText = Localization.StringTable.HeaderType
        Me.DgPTypeStr.Name = Localization.StringTable.GetString971
        Me.DgPTypeStr.ReadOnly = True
        Me.DgPTypeStr.Width = 75
        '
        'DgPGSTNO
        '
        Me.DgPGSTNO.DataPropertyName = Localization.StringTable.GetString972
        Me.DgPGSTNO.HeaderText = Localization.StringTable.GetString973
        Me.DgPGSTNO.Name = Localization.StringTable.GetString974
        Me.DgPGSTNO.ReadOnly = True
        Me.DgPGSTNO.Width = 130
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = Localization.StringTable.FieldClBal
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPCLBAL.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgPCLBAL.HeaderText = Localization.StringTable.PartyListText
        Me.DgPCLBAL.Name = Localization.StringTable.GetString975
        Me.DgPCLBAL.ReadOnly = True
        '
        'DgPArea
        '
        Me.DgPArea.DataPropertyName = Localization.StringTable.GetString976
        Me.DgPArea.HeaderText = Localization.StringTable.HeaderArea
        Me.DgPArea.Name = Localization.StringTable.GetString977
        Me.DgPArea.ReadOnly = True
        '
        'DgPCity
        '
        Me.DgPCity.DataPropertyName = Localization.StringTable.GetString978
        Me.DgPCity.HeaderText = Localization.StringTable.HeaderCity
        Me.DgPCity.Name = Localization.StringTable.GetString979
        Me.DgPCity.ReadOnly = True
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = Localization.StringTable.FieldAcId
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgPSrNo.HeaderText = Localization.StringTable.HeaderSrNo
        Me.DgPSrNo.Name = Localization.StringTable.GetString980
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'BtnPartyBack
        '
        Me.BtnPartyBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyBack.FlatAppearance.BorderSize = 2
        Me.BtnPartyBack.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyBack.ImageKey = Localization.StringTable.ImageKeyNone
        Me.BtnPartyBack.Location = New System.Drawing.Point(10, 382)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = Localization.StringTable.GetString981
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 21)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2007
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = Localization.StringTable.TextBtnBack
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(189, 385)
        Me.TxtMSearch.Name = Localization.StringTable.GetString982
        Me.TxtMSearch.Size = New System.Drawing.Size(115, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(142, 388)
        Me.Label80.Name = Localization.StringTable.GetString983
        Me.Label80.Size = New System.Drawing.Size(41, 13)
        Me.Label80.TabIndex = 112
        Me.Label80.Text = Localization.StringTable.GetString832
        '
        'lblBalanceFromLedger
        '
        Me.lblBalanceFromLedger.AutoSize = True
        Me.lblBalanceFromLedger.Font = New System.Drawing.Font(Localization.StringTable.FontFamilyMain, 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceFromLedger.ForeColor = System.Drawing.Color.Blue
        Me.lblBalanceFromLedger.Location = New System.Drawing.Point(559, 380)
        Me.lblBalanceFromLedger.Name = Localization.StringTable.StringAt33153
        Me.lblBalanceFromLedger.Size = New System.Drawing.Size(210, 14)
        Me.lblBalanceFromLedger.TabIndex = 168
        Me.lblBalanceFromLedger.Text = Localization.StringTable.StringAt33154
        Me.lblBalanceFromLedger.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartyBalanceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.PnlChkLedgBal)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlSelAcc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.StringAt33155
        Me.Text = Localization.StringTable.StringAt33155
        CType(Me.Dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlChkLedgBal.ResumeLayout(False)
        Me.PnlChkLedgBal.PerformLayout()
        Me.PnlSelAcc.ResumeLayout(False)
        Me.PnlSelAcc.PerformLayout()
        CType(Me.DgLedgerErr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgParty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Dg As System.Windows.Forms.DataGridView
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnView As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnLedger As System.Windows.Forms.Button
    Friend WithEvents LblTotDBBal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblTotCrBal As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblTotClBal As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblTotOpBal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DgDbAcNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLedgBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgClBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAcTypeid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgOpBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAcid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblPartyName As System.Windows.Forms.Label
    Friend WithEvents PnlChkLedgBal As System.Windows.Forms.Panel
    Friend WithEvents PnlSelAcc As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents DgLedgerErr As System.Windows.Forms.DataGridView
    Friend WithEvents DgEntType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgAcDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAcname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDbAcAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCrAcAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLAcId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAcDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgLINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAcType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnBankHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblBANK As System.Windows.Forms.Label
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents CboBank As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbPcat As System.Windows.Forms.ComboBox
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents lblBalanceFromLedger As System.Windows.Forms.Label
End Class
End Namespace
