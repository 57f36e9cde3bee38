Namespace Reports
Partial Public Class ReportForm7
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LedgerPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.ChkWithPCSDTl = New System.Windows.Forms.CheckBox()
        Me.rdPCS = New System.Windows.Forms.RadioButton()
        Me.pnlCrDrAs = New System.Windows.Forms.Panel()
        Me.rdCrDr = New System.Windows.Forms.RadioButton()
        Me.rdPCRCDR = New System.Windows.Forms.RadioButton()
        Me.rdDrCr = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkDepHeadSeq = New System.Windows.Forms.CheckBox()
        Me.ChkDeptwise = New System.Windows.Forms.CheckBox()
        Me.rdDepDeptWsAvg = New System.Windows.Forms.RadioButton()
        Me.rdDepDeptWs = New System.Windows.Forms.RadioButton()
        Me.rdDepAvg = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rdGrh = New System.Windows.Forms.RadioButton()
        Me.rdPrf = New System.Windows.Forms.RadioButton()
        Me.ChkAcAuditTyp = New System.Windows.Forms.ComboBox()
        Me.ChkAuditTyp = New System.Windows.Forms.ComboBox()
        Me.rdABSAYR = New System.Windows.Forms.RadioButton()
        Me.rdACCSBS = New System.Windows.Forms.RadioButton()
        Me.dtpTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.dtpFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rdSUBSUPPLIER = New System.Windows.Forms.RadioButton()
        Me.rdSUBEMP = New System.Windows.Forms.RadioButton()
        Me.rdBRANCH = New System.Windows.Forms.RadioButton()
        Me.rdSALESMAN = New System.Windows.Forms.RadioButton()
        Me.rdSUBCLIENT = New System.Windows.Forms.RadioButton()
        Me.rdSUBACC = New System.Windows.Forms.RadioButton()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.SaleRadioButton = New System.Windows.Forms.RadioButton()
        Me.rdGENERAL = New System.Windows.Forms.RadioButton()
        Me.GrAmtCheckBox = New System.Windows.Forms.CheckBox()
        Me.ProceedButton = New System.Windows.Forms.Button()
        Me.ExitButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LedgerPanel.SuspendLayout()
        Me.pnlCrDrAs.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LedgerPanel
        '
        Me.LedgerPanel.BackColor = System.Drawing.Color.White
        Me.LedgerPanel.Controls.Add(Me.ChkWithPCSDTl)
        Me.LedgerPanel.Controls.Add(Me.rdPCS)
        Me.LedgerPanel.Controls.Add(Me.pnlCrDrAs)
        Me.LedgerPanel.Controls.Add(Me.Panel1)
        Me.LedgerPanel.Controls.Add(Me.rdDepAvg)
        Me.LedgerPanel.Controls.Add(Me.Panel2)
        Me.LedgerPanel.Controls.Add(Me.Label5)
        Me.LedgerPanel.Controls.Add(Me.rdSUBSUPPLIER)
        Me.LedgerPanel.Controls.Add(Me.rdSUBEMP)
        Me.LedgerPanel.Controls.Add(Me.rdBRANCH)
        Me.LedgerPanel.Controls.Add(Me.rdSALESMAN)
        Me.LedgerPanel.Controls.Add(Me.rdSUBCLIENT)
        Me.LedgerPanel.Controls.Add(Me.rdSUBACC)
        Me.LedgerPanel.Controls.Add(Me.SubtitleLabel)
        Me.LedgerPanel.Controls.Add(Me.SaleRadioButton)
        Me.LedgerPanel.Controls.Add(Me.rdGENERAL)
        Me.LedgerPanel.Controls.Add(Me.GrAmtCheckBox)
        Me.LedgerPanel.Controls.Add(Me.ProceedButton)
        Me.LedgerPanel.DbFieldNames = Nothing
        Me.LedgerPanel.DbPassword = Global.Localization.StringTable.DbSettingValue()
        Me.LedgerPanel.DbSourceFile = Global.Localization.StringTable.GetStringSlot2676()
        Me.LedgerPanel.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Ups_Db
        Me.LedgerPanel.DbTableName = Global.Localization.StringTable.DbSettingValue()
        Me.LedgerPanel.DesignChngOn = False
        Me.LedgerPanel.Location = New System.Drawing.Point(2, 34)
        Me.LedgerPanel.Name = Global.Localization.StringTable.CachedString18390()
        Me.LedgerPanel.SetDbFldToQry = False
        Me.LedgerPanel.Size = New System.Drawing.Size(797, 483)
        Me.LedgerPanel.TabIndex = 102
        '
        'ChkWithPCSDTl
        '
        Me.ChkWithPCSDTl.AutoSize = True
        Me.ChkWithPCSDTl.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkWithPCSDTl.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkWithPCSDTl.ForeColor = System.Drawing.Color.Maroon
        Me.ChkWithPCSDTl.Location = New System.Drawing.Point(490, 308)
        Me.ChkWithPCSDTl.Name = Global.Localization.StringTable.CachedStringAt18959()
        Me.ChkWithPCSDTl.Size = New System.Drawing.Size(109, 48)
        Me.ChkWithPCSDTl.TabIndex = 551
        Me.ChkWithPCSDTl.Text = Global.Localization.StringTable.CachedStringAt18960()
        Me.ChkWithPCSDTl.UseVisualStyleBackColor = True
        '
        'rdPCS
        '
        Me.rdPCS.AutoSize = True
        Me.rdPCS.Location = New System.Drawing.Point(185, 231)
        Me.rdPCS.Name = Global.Localization.StringTable.CachedStringAt18961()
        Me.rdPCS.Size = New System.Drawing.Size(83, 17)
        Me.rdPCS.TabIndex = 550
        Me.rdPCS.Text = Global.Localization.StringTable.CachedStringAt18962()
        Me.rdPCS.UseVisualStyleBackColor = True
        '
        'pnlCrDrAs
        '
        Me.pnlCrDrAs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlCrDrAs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCrDrAs.Controls.Add(Me.rdCrDr)
        Me.pnlCrDrAs.Controls.Add(Me.rdPCRCDR)
        Me.pnlCrDrAs.Controls.Add(Me.rdDrCr)
        Me.pnlCrDrAs.Location = New System.Drawing.Point(369, 179)
        Me.pnlCrDrAs.Name = Global.Localization.StringTable.CrDrPanelName()
        Me.pnlCrDrAs.Size = New System.Drawing.Size(105, 79)
        Me.pnlCrDrAs.TabIndex = 547
        Me.pnlCrDrAs.Visible = False
        '
        'rdCrDr
        '
        Me.rdCrDr.AutoSize = True
        Me.rdCrDr.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCrDr.Location = New System.Drawing.Point(8, 31)
        Me.rdCrDr.Name = Global.Localization.StringTable.CachedStringAt18963()
        Me.rdCrDr.Size = New System.Drawing.Size(90, 19)
        Me.rdCrDr.TabIndex = 4
        Me.rdCrDr.Text = Global.Localization.StringTable.CachedStringAt18964()
        Me.rdCrDr.UseVisualStyleBackColor = True
        '
        'rdPCRCDR
        '
        Me.rdPCRCDR.AutoSize = True
        Me.rdPCRCDR.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPCRCDR.Location = New System.Drawing.Point(8, 57)
        Me.rdPCRCDR.Name = Global.Localization.StringTable.CachedString18200()
        Me.rdPCRCDR.Size = New System.Drawing.Size(57, 19)
        Me.rdPCRCDR.TabIndex = 2
        Me.rdPCRCDR.Text = Global.Localization.StringTable.StringAt6590()
        Me.rdPCRCDR.UseVisualStyleBackColor = True
        '
        'rdDrCr
        '
        Me.rdDrCr.AutoSize = True
        Me.rdDrCr.Checked = True
        Me.rdDrCr.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdDrCr.Location = New System.Drawing.Point(8, 5)
        Me.rdDrCr.Name = Global.Localization.StringTable.CachedString18202()
        Me.rdDrCr.Size = New System.Drawing.Size(78, 19)
        Me.rdDrCr.TabIndex = 1
        Me.rdDrCr.TabStop = True
        Me.rdDrCr.Text = Global.Localization.StringTable.CachedString18203()
        Me.rdDrCr.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ChkDepHeadSeq)
        Me.Panel1.Controls.Add(Me.ChkDeptwise)
        Me.Panel1.Controls.Add(Me.rdDepDeptWsAvg)
        Me.Panel1.Controls.Add(Me.rdDepDeptWs)
        Me.Panel1.Location = New System.Drawing.Point(480, 179)
        Me.Panel1.Name = Global.Localization.StringTable.CachedStringAt18965()
        Me.Panel1.Size = New System.Drawing.Size(135, 80)
        Me.Panel1.TabIndex = 549
        Me.Panel1.Visible = False
        '
        'ChkDepHeadSeq
        '
        Me.ChkDepHeadSeq.AutoSize = True
        Me.ChkDepHeadSeq.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDepHeadSeq.Location = New System.Drawing.Point(72, 54)
        Me.ChkDepHeadSeq.Name = Global.Localization.StringTable.CachedStringAt18966()
        Me.ChkDepHeadSeq.Size = New System.Drawing.Size(56, 19)
        Me.ChkDepHeadSeq.TabIndex = 4
        Me.ChkDepHeadSeq.Text = Global.Localization.StringTable.HeadSeqText()
        Me.ChkDepHeadSeq.UseVisualStyleBackColor = True
        '
        'ChkDeptwise
        '
        Me.ChkDeptwise.AutoSize = True
        Me.ChkDeptwise.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDeptwise.Location = New System.Drawing.Point(9, 54)
        Me.ChkDeptwise.Name = Global.Localization.StringTable.CachedStringAt18967()
        Me.ChkDeptwise.Size = New System.Drawing.Size(54, 19)
        Me.ChkDeptwise.TabIndex = 3
        Me.ChkDeptwise.Text = Global.Localization.StringTable.CachedString531()
        Me.ChkDeptwise.UseVisualStyleBackColor = True
        '
        'rdDepDeptWsAvg
        '
        Me.rdDepDeptWsAvg.AutoSize = True
        Me.rdDepDeptWsAvg.Checked = True
        Me.rdDepDeptWsAvg.Location = New System.Drawing.Point(9, 8)
        Me.rdDepDeptWsAvg.Name = Global.Localization.StringTable.CachedStringAt18968()
        Me.rdDepDeptWsAvg.Size = New System.Drawing.Size(84, 17)
        Me.rdDepDeptWsAvg.TabIndex = 1
        Me.rdDepDeptWsAvg.TabStop = True
        Me.rdDepDeptWsAvg.Text = Global.Localization.StringTable.CachedStringAt18969()
        Me.rdDepDeptWsAvg.UseVisualStyleBackColor = True
        '
        'rdDepDeptWs
        '
        Me.rdDepDeptWs.AutoSize = True
        Me.rdDepDeptWs.Location = New System.Drawing.Point(9, 31)
        Me.rdDepDeptWs.Name = Global.Localization.StringTable.CachedStringAt18970()
        Me.rdDepDeptWs.Size = New System.Drawing.Size(78, 17)
        Me.rdDepDeptWs.TabIndex = 2
        Me.rdDepDeptWs.Text = Global.Localization.StringTable.CachedStringAt18971()
        Me.rdDepDeptWs.UseVisualStyleBackColor = True
        '
        'rdDepAvg
        '
        Me.rdDepAvg.AutoSize = True
        Me.rdDepAvg.Location = New System.Drawing.Point(184, 208)
        Me.rdDepAvg.Name = Global.Localization.StringTable.CachedStringAt18972()
        Me.rdDepAvg.Size = New System.Drawing.Size(179, 17)
        Me.rdDepAvg.TabIndex = 548
        Me.rdDepAvg.Text = Global.Localization.StringTable.CachedStringAt18973()
        Me.rdDepAvg.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.rdGrh)
        Me.Panel2.Controls.Add(Me.rdPrf)
        Me.Panel2.Controls.Add(Me.ChkAcAuditTyp)
        Me.Panel2.Controls.Add(Me.ChkAuditTyp)
        Me.Panel2.Controls.Add(Me.rdABSAYR)
        Me.Panel2.Controls.Add(Me.rdACCSBS)
        Me.Panel2.Controls.Add(Me.dtpTo)
        Me.Panel2.Controls.Add(Me.dtpFrom)
        Me.Panel2.Location = New System.Drawing.Point(184, 271)
        Me.Panel2.Name = Global.Localization.StringTable.LazyString2032()
        Me.Panel2.Size = New System.Drawing.Size(289, 111)
        Me.Panel2.TabIndex = 468
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(177, 85)
        Me.Label1.Name = Global.Localization.StringTable.GetCachedString2684()
        Me.Label1.Size = New System.Drawing.Size(11, 15)
        Me.Label1.TabIndex = 301
        Me.Label1.Text = Global.Localization.StringTable.CachedText1480()
        '
        'rdGrh
        '
        Me.rdGrh.AutoSize = True
        Me.rdGrh.Checked = True
        Me.rdGrh.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdGrh.Location = New System.Drawing.Point(14, 84)
        Me.rdGrh.Name = Global.Localization.StringTable.LookupString17109()
        Me.rdGrh.Size = New System.Drawing.Size(64, 19)
        Me.rdGrh.TabIndex = 11
        Me.rdGrh.TabStop = True
        Me.rdGrh.Text = Global.Localization.StringTable.LazyString1982()
        Me.rdGrh.UseVisualStyleBackColor = True
        '
        'rdPrf
        '
        Me.rdPrf.AutoSize = True
        Me.rdPrf.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPrf.Location = New System.Drawing.Point(15, 59)
        Me.rdPrf.Name = Global.Localization.StringTable.LookupString17110()
        Me.rdPrf.Size = New System.Drawing.Size(63, 19)
        Me.rdPrf.TabIndex = 10
        Me.rdPrf.Text = Global.Localization.StringTable.GetString4017()
        Me.rdPrf.UseVisualStyleBackColor = True
        '
        'ChkAcAuditTyp
        '
        Me.ChkAcAuditTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChkAcAuditTyp.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAcAuditTyp.FormattingEnabled = True
        Me.ChkAcAuditTyp.Items.AddRange(New Object() {Global.Localization.StringTable.LookupString17111(), Global.Localization.StringTable.LookupString17112(), Global.Localization.StringTable.LookupString17113(), Global.Localization.StringTable.LookupString17114()})
        Me.ChkAcAuditTyp.Location = New System.Drawing.Point(105, 33)
        Me.ChkAcAuditTyp.Name = Global.Localization.StringTable.LookupString17115()
        Me.ChkAcAuditTyp.Size = New System.Drawing.Size(112, 23)
        Me.ChkAcAuditTyp.TabIndex = 9
        Me.ChkAcAuditTyp.Visible = False
        '
        'ChkAuditTyp
        '
        Me.ChkAuditTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChkAuditTyp.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAuditTyp.FormattingEnabled = True
        Me.ChkAuditTyp.Items.AddRange(New Object() {Global.Localization.StringTable.GetString871(), Global.Localization.StringTable.GetString872(), Global.Localization.StringTable.GetString873(), Global.Localization.StringTable.GetString874(), Global.Localization.StringTable.GetString875(), Global.Localization.StringTable.GetString876(), Global.Localization.StringTable.GetString877(), Global.Localization.StringTable.GetString878(), Global.Localization.StringTable.GetString879(), Global.Localization.StringTable.GetString880(), Global.Localization.StringTable.GetString881(), Global.Localization.StringTable.GetString882()})
        Me.ChkAuditTyp.Location = New System.Drawing.Point(105, 8)
        Me.ChkAuditTyp.Name = Global.Localization.StringTable.GetString908()
        Me.ChkAuditTyp.Size = New System.Drawing.Size(112, 23)
        Me.ChkAuditTyp.TabIndex = 7
        Me.ChkAuditTyp.Visible = False
        '
        'rdABSAYR
        '
        Me.rdABSAYR.AutoSize = True
        Me.rdABSAYR.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdABSAYR.Location = New System.Drawing.Point(15, 34)
        Me.rdABSAYR.Name = Global.Localization.StringTable.LookupString17116()
        Me.rdABSAYR.Size = New System.Drawing.Size(74, 19)
        Me.rdABSAYR.TabIndex = 8
        Me.rdABSAYR.Text = Global.Localization.StringTable.GetString9200()
        Me.rdABSAYR.UseVisualStyleBackColor = True
        '
        'rdACCSBS
        '
        Me.rdACCSBS.AutoSize = True
        Me.rdACCSBS.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdACCSBS.Location = New System.Drawing.Point(15, 9)
        Me.rdACCSBS.Name = Global.Localization.StringTable.GetString9197()
        Me.rdACCSBS.Size = New System.Drawing.Size(66, 19)
        Me.rdACCSBS.TabIndex = 6
        Me.rdACCSBS.Text = Global.Localization.StringTable.GetString9198()
        Me.rdACCSBS.UseVisualStyleBackColor = True
        '
        'dtpTo
        '
        Me.dtpTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtpTo.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpTo.ActiveForeColor = System.Drawing.Color.Red
        Me.dtpTo.AllowBlank = True
        Me.dtpTo.CalOnUp = False
        Me.dtpTo.calVisible = True
        Me.dtpTo.Font = New System.Drawing.Font(Global.Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.ForeColor = System.Drawing.Color.Black
        Me.dtpTo.InActiveBackColor = System.Drawing.Color.White
        Me.dtpTo.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpTo.InActiveForeColor = System.Drawing.Color.Black
        Me.dtpTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtpTo.Location = New System.Drawing.Point(105, 82)
        Me.dtpTo.Mask = Global.Localization.StringTable.DateMask()
        Me.dtpTo.MaxDate = New Date(CType(0, Long))
        Me.dtpTo.MinDate = New Date(CType(0, Long))
        Me.dtpTo.Name = Global.Localization.StringTable.GetCachedString2685()
        Me.dtpTo.ShowCalButton = True
        Me.dtpTo.Size = New System.Drawing.Size(65, 21)
        Me.dtpTo.TabIndex = 6
        Me.dtpTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtpTo.ToolTipText = Global.Localization.StringTable.DateToolTip()
        Me.dtpTo.ValidatingType = GetType(Date)
        '
        'dtpFrom
        '
        Me.dtpFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtpFrom.ActiveFont = New System.Drawing.Font(Global.Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.dtpFrom.AllowBlank = True
        Me.dtpFrom.CalOnUp = False
        Me.dtpFrom.calVisible = True
        Me.dtpFrom.Font = New System.Drawing.Font(Global.Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.ForeColor = System.Drawing.Color.Black
        Me.dtpFrom.InActiveBackColor = System.Drawing.Color.White
        Me.dtpFrom.InActiveFont = New System.Drawing.Font(Global.Localization.StringTable.DateFontName(), 9.0!)
        Me.dtpFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.dtpFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtpFrom.Location = New System.Drawing.Point(194, 82)
        Me.dtpFrom.Mask = Global.Localization.StringTable.DateMask()
        Me.dtpFrom.MaxDate = New Date(CType(0, Long))
        Me.dtpFrom.MinDate = New Date(CType(0, Long))
        Me.dtpFrom.Name = Global.Localization.StringTable.GetCachedString2686()
        Me.dtpFrom.ShowCalButton = True
        Me.dtpFrom.Size = New System.Drawing.Size(65, 21)
        Me.dtpFrom.TabIndex = 7
        Me.dtpFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtpFrom.ToolTipText = Global.Localization.StringTable.DateToolTip()
        Me.dtpFrom.ValidatingType = GetType(Date)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(119, 271)
        Me.Label5.Name = Global.Localization.StringTable.LookupString17117()
        Me.Label5.Size = New System.Drawing.Size(43, 15)
        Me.Label5.TabIndex = 467
        Me.Label5.Text = Global.Localization.StringTable.GetString892()
        '
        'rdSUBSUPPLIER
        '
        Me.rdSUBSUPPLIER.AutoSize = True
        Me.rdSUBSUPPLIER.Location = New System.Drawing.Point(184, 185)
        Me.rdSUBSUPPLIER.Name = Global.Localization.StringTable.CachedStringAt18974()
        Me.rdSUBSUPPLIER.Size = New System.Drawing.Size(149, 17)
        Me.rdSUBSUPPLIER.TabIndex = 290
        Me.rdSUBSUPPLIER.Text = Global.Localization.StringTable.CachedStringAt18975()
        Me.rdSUBSUPPLIER.UseVisualStyleBackColor = True
        '
        'rdSUBEMP
        '
        Me.rdSUBEMP.AutoSize = True
        Me.rdSUBEMP.Location = New System.Drawing.Point(184, 162)
        Me.rdSUBEMP.Name = Global.Localization.StringTable.CachedStringAt18976()
        Me.rdSUBEMP.Size = New System.Drawing.Size(102, 17)
        Me.rdSUBEMP.TabIndex = 289
        Me.rdSUBEMP.Text = Global.Localization.StringTable.CachedStringAt18977()
        Me.rdSUBEMP.UseVisualStyleBackColor = True
        '
        'rdBRANCH
        '
        Me.rdBRANCH.AutoSize = True
        Me.rdBRANCH.Location = New System.Drawing.Point(184, 139)
        Me.rdBRANCH.Name = Global.Localization.StringTable.CachedStringAt18978()
        Me.rdBRANCH.Size = New System.Drawing.Size(131, 17)
        Me.rdBRANCH.TabIndex = 288
        Me.rdBRANCH.Text = Global.Localization.StringTable.CachedStringAt18979()
        Me.rdBRANCH.UseVisualStyleBackColor = True
        '
        'rdSALESMAN
        '
        Me.rdSALESMAN.AutoSize = True
        Me.rdSALESMAN.Location = New System.Drawing.Point(184, 116)
        Me.rdSALESMAN.Name = Global.Localization.StringTable.CachedStringAt18980()
        Me.rdSALESMAN.Size = New System.Drawing.Size(133, 17)
        Me.rdSALESMAN.TabIndex = 287
        Me.rdSALESMAN.Text = Global.Localization.StringTable.LookupString17335()
        Me.rdSALESMAN.UseVisualStyleBackColor = True
        '
        'rdSUBCLIENT
        '
        Me.rdSUBCLIENT.AutoSize = True
        Me.rdSUBCLIENT.Location = New System.Drawing.Point(184, 93)
        Me.rdSUBCLIENT.Name = Global.Localization.StringTable.CachedStringAt18981()
        Me.rdSUBCLIENT.Size = New System.Drawing.Size(98, 17)
        Me.rdSUBCLIENT.TabIndex = 4
        Me.rdSUBCLIENT.Text = Global.Localization.StringTable.GetCachedString2732()
        Me.rdSUBCLIENT.UseVisualStyleBackColor = True
        '
        'rdSUBACC
        '
        Me.rdSUBACC.AutoSize = True
        Me.rdSUBACC.Location = New System.Drawing.Point(184, 70)
        Me.rdSUBACC.Name = Global.Localization.StringTable.CachedStringAt18982()
        Me.rdSUBACC.Size = New System.Drawing.Size(90, 17)
        Me.rdSUBACC.TabIndex = 3
        Me.rdSUBACC.Text = Global.Localization.StringTable.GetCachedString2734()
        Me.rdSUBACC.UseVisualStyleBackColor = True
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(119, 24)
        Me.SubtitleLabel.Name = Global.Localization.StringTable.SubtitleLabelName()
        Me.SubtitleLabel.Size = New System.Drawing.Size(37, 15)
        Me.SubtitleLabel.TabIndex = 286
        Me.SubtitleLabel.Text = Global.Localization.StringTable.SubtitleLabelText()
        '
        'SaleRadioButton
        '
        Me.SaleRadioButton.AutoSize = True
        Me.SaleRadioButton.Checked = True
        Me.SaleRadioButton.Location = New System.Drawing.Point(184, 24)
        Me.SaleRadioButton.Name = Global.Localization.StringTable.CachedStringAt18983()
        Me.SaleRadioButton.Size = New System.Drawing.Size(59, 17)
        Me.SaleRadioButton.TabIndex = 1
        Me.SaleRadioButton.TabStop = True
        Me.SaleRadioButton.Text = Global.Localization.StringTable.CachedString18223()
        Me.SaleRadioButton.UseVisualStyleBackColor = True
        '
        'rdGENERAL
        '
        Me.rdGENERAL.AutoSize = True
        Me.rdGENERAL.Location = New System.Drawing.Point(184, 47)
        Me.rdGENERAL.Name = Global.Localization.StringTable.CachedStringAt18984()
        Me.rdGENERAL.Size = New System.Drawing.Size(84, 17)
        Me.rdGENERAL.TabIndex = 2
        Me.rdGENERAL.Text = Global.Localization.StringTable.GetString14551()
        Me.rdGENERAL.UseVisualStyleBackColor = True
        '
        'GrAmtCheckBox
        '
        Me.GrAmtCheckBox.AutoSize = True
        Me.GrAmtCheckBox.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrAmtCheckBox.Location = New System.Drawing.Point(122, 406)
        Me.GrAmtCheckBox.Name = Global.Localization.StringTable.CachedStringAt18985()
        Me.GrAmtCheckBox.Size = New System.Drawing.Size(355, 19)
        Me.GrAmtCheckBox.TabIndex = 8
        Me.GrAmtCheckBox.Text = Global.Localization.StringTable.CachedStringAt18986()
        Me.GrAmtCheckBox.UseVisualStyleBackColor = True
        '
        'ProceedButton
        '
        Me.ProceedButton.BackColor = System.Drawing.Color.Honeydew
        Me.ProceedButton.Location = New System.Drawing.Point(664, 387)
        Me.ProceedButton.Name = Global.Localization.StringTable.CachedString695()
        Me.ProceedButton.Size = New System.Drawing.Size(80, 52)
        Me.ProceedButton.TabIndex = 20
        Me.ProceedButton.Text = Global.Localization.StringTable.CachedString18199()
        Me.ProceedButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.White
        Me.ExitButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitButton.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(768, 2)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = Global.Localization.StringTable.ExitButtonName()
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button3
        Me.ExitButton.TabIndex = 104
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = Global.Localization.StringTable.ExitButtonText()
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font(Global.Localization.StringTable.DefaultFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = Global.Localization.StringTable.TitleLabelName()
        Me.TitleLabel.Size = New System.Drawing.Size(800, 30)
        Me.TitleLabel.TabIndex = 103
        Me.TitleLabel.Text = Global.Localization.StringTable.CachedStringAt18987()
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReportForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.LedgerPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Global.Localization.StringTable.CachedStringAt18988()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Global.Localization.StringTable.CachedStringAt18988()
        Me.LedgerPanel.ResumeLayout(False)
        Me.LedgerPanel.PerformLayout()
        Me.pnlCrDrAs.ResumeLayout(False)
        Me.pnlCrDrAs.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LedgerPanel As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents ProceedButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents GrAmtCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents SaleRadioButton As System.Windows.Forms.RadioButton
End Class
End Namespace
